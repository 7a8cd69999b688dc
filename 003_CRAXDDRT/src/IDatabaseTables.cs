/*
 * Declares an enumerable COM collection of tables. Tables are added by location or as stored
 * procedures, and removed by integer index. Only pLocation is required for either kind of add, and
 * every later argument may be omitted.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF376819-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IDatabaseTables : IEnumerable {
		/// <summary>
		/// The enumerator at DispId -4 arrives as IEnumVARIANT, and the custom marshaler turns it
		/// into the IEnumerator that foreach uses.
		/// </summary>
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// The ten parameters come in a fixed order, from location through password, so positional
		/// callers must keep that order.
		/// </summary>
		[DispId(230)]
		void Add([In][MarshalAs(UnmanagedType.BStr)] string pLocation, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pSubLocation, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pConnectInfo, [Optional][In][MarshalAs(UnmanagedType.Struct)] object tableType, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDllName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pServerName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pServerType, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pUserID, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pPassword);

		/// <summary>
		/// Takes a plain int rather than a VARIANT, so a table is removed by position.
		/// </summary>
		[DispId(377)]
		void Delete([In] int index);

		/// <summary>
		/// Takes the same parameters as Add, in the same order, plus a trailing paramValueInfos.
		/// </summary>
		[DispId(731)]
		void AddStoredProcedure([In][MarshalAs(UnmanagedType.BStr)] string pLocation, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pSubLocation, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pConnectInfo, [Optional][In][MarshalAs(UnmanagedType.Struct)] object tableType, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDllName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pServerName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pServerType, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pUserID, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pPassword, [Optional][In][MarshalAs(UnmanagedType.Struct)] object paramValueInfos);
	}
}
