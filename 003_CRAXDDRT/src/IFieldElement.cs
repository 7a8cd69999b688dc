/*
 * Declares one COM method that sets an element's line spacing from a double and a spacing type.
 * IFieldObject exposes the same call under DispId 503.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37680A-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IFieldElement {
		[DispId(503)]
		void SetLineSpacing([In] double LineSpacing, [In] CRLineSpacingType LineSpacingType);
	}
}
