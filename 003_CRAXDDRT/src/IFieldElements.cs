/*
 * Declares an enumerable COM collection of field elements. An insert takes an integer position and
 * a VARIANT field, and a delete takes an integer index.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37680B-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IFieldElements : IEnumerable {
		/// <summary>
		/// foreach reaches the collection through this member, which DispId -4 marks as the
		/// enumerator.
		/// </summary>
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		[DispId(230)]
		void Add([In] int position, [In][MarshalAs(UnmanagedType.Struct)] object Field);

		[DispId(377)]
		void Delete([In] int index);
	}
}
