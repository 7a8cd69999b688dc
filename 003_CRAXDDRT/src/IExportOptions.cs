/*
 * Declares a two-method COM interface that resets export options or prompts for them. Neither call
 * takes arguments or returns a value.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37682F-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IExportOptions {
		[DispId(286)]
		void Reset();

		[DispId(287)]
		void PromptForExportOptions();
	}
}
