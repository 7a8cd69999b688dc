/*
 * Declares one COM method that checks a formula and returns, through out parameters, a flag and an
 * error string as a BSTR.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37680F-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IFormulaFieldDefinition {
		[DispId(352)]
		void Check(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppErrorString);
	}
}
