/*
 * Declares an enumerable COM collection of formula fields. A formula can be added from a name and
 * text, which returns its interface, looked up by name, or deleted.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37681E-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IFormulaFieldDefinitions : IEnumerable {
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		[DispId(230)]
		[return: MarshalAs(UnmanagedType.Interface)]
		FormulaFieldDefinition Add([In][MarshalAs(UnmanagedType.BStr)] string FormulaName, [In][MarshalAs(UnmanagedType.BStr)] string Text);

		/// <summary>
		/// The index is a VARIANT, unlike the int index that IDatabaseTables.Delete takes.
		/// </summary>
		[DispId(377)]
		void Delete([In][MarshalAs(UnmanagedType.Struct)] object index);

		/// <summary>
		/// Uses the same DispId 750 as IDatabaseFieldDefinitions.GetItemByName.
		/// </summary>
		[DispId(750)]
		[return: MarshalAs(UnmanagedType.Interface)]
		FormulaFieldDefinition GetItemByName([In][MarshalAs(UnmanagedType.BStr)] string Name);
	}
}
