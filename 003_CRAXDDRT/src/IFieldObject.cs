/*
 * Declares a COM interface that sets a field object's unbound field source from a string and sets
 * its line spacing. SetLineSpacing matches IFieldElement.SetLineSpacing in DispId and parameters.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF376809-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IFieldObject {
		[DispId(474)]
		void SetUnboundFieldSource([In][MarshalAs(UnmanagedType.BStr)] string pUnboundFieldSource);

		[DispId(503)]
		void SetLineSpacing([In] double LineSpacing, [In] CRLineSpacingType LineSpacingType);
	}
}
