/*
 * Declares the COM interface of one table. Through it callers set the table's data source,
 * location, log-on and session details, test its connection and count its differences.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF37681A-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IDatabaseTable {
		[DispId(233)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void SetPrivateData([In] int dataTag, [In][MarshalAs(UnmanagedType.Struct)] object data);

		/// <summary>
		/// Unlike IDatabase.SetDataSource under the same DispId, this method takes no table number.
		/// </summary>
		[DispId(234)]
		void SetDataSource([In][MarshalAs(UnmanagedType.Struct)] object data, [Optional][In][MarshalAs(UnmanagedType.Struct)] object dataTag);

		[DispId(318)]
		bool TestConnectivity();

		[DispId(319)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void SetLogOnInfo([In][MarshalAs(UnmanagedType.BStr)] string pServerName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pUserID, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pPassword);

		[DispId(320)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void SetSessionInfo([In][MarshalAs(UnmanagedType.BStr)] string pSessionUserID, [In][MarshalAs(UnmanagedType.BStr)] string pSessionPassword);

		/// <summary>
		/// The count comes back through pDifferences. The optional reserved out parameter is a
		/// VARIANT.
		/// </summary>
		[DispId(651)]
		void CheckDifferences(out int pDifferences, [Optional][Out][MarshalAs(UnmanagedType.Struct)] out object reserved);

		/// <summary>
		/// Location, sub-location and pConnectBufferSting are all required BSTRs here, whereas
		/// SetLogOnInfo leaves most of its arguments optional.
		/// </summary>
		[DispId(654)]
		void SetTableLocation([In][MarshalAs(UnmanagedType.BStr)] string pLocation, [In][MarshalAs(UnmanagedType.BStr)] string pSubLocation, [In][MarshalAs(UnmanagedType.BStr)] string pConnectBufferSting);
	}
}
