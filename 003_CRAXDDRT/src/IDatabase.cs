/*
 * Declares a COM dual interface for logging on to and off database servers, setting the data
 * source, adding OLE DB and ADO sources, and checking the database. The runtime forwards each call
 * to an unmanaged component by its DispId. Guid and ComImport bind this declaration to an
 * interface that already exists, so every signature and DispId must match it exactly. Strings
 * cross as BSTRs and object parameters as VARIANTs.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDDRT {
	[Guid("AF376818-6120-4E28-96DD-63FD2DC27B7A")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IDatabase {
		/// <summary>
		/// LogOnServer and LogOffServer take the same five parameters. Callers may omit the last
		/// three, which are optional VARIANTs.
		/// </summary>
		[DispId(228)]
		void LogOnServer([In][MarshalAs(UnmanagedType.BStr)] string pDllName, [In][MarshalAs(UnmanagedType.BStr)] string pServerName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pUserID, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pPassword);

		[DispId(229)]
		void LogOffServer([In][MarshalAs(UnmanagedType.BStr)] string pDllName, [In][MarshalAs(UnmanagedType.BStr)] string pServerName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pUserID, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pPassword);

		/// <summary>
		/// Shares DispId 234 with IDatabaseTable.SetDataSource, which has no tableNumber argument.
		/// </summary>
		[DispId(234)]
		void SetDataSource([In][MarshalAs(UnmanagedType.Struct)] object data, [Optional][In][MarshalAs(UnmanagedType.Struct)] object dataTag, [Optional][In][MarshalAs(UnmanagedType.Struct)] object tableNumber);

		[DispId(322)]
		void Verify();

		[DispId(539)]
		void AddOLEDBSource([MarshalAs(UnmanagedType.BStr)] string pConnectionString, [MarshalAs(UnmanagedType.BStr)] string pTableName);

		[DispId(540)]
		void AddADOCommand([MarshalAs(UnmanagedType.Struct)] object pConnection, [MarshalAs(UnmanagedType.Struct)] object pCommand);

		/// <summary>
		/// Adds optional server type and connection string VARIANTs to the LogOnServer parameters.
		/// </summary>
		[DispId(545)]
		void LogOnServerEx([In][MarshalAs(UnmanagedType.BStr)] string pDllName, [In][MarshalAs(UnmanagedType.BStr)] string pServerName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pUserID, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pPassword, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pServerType, [Optional][In][MarshalAs(UnmanagedType.Struct)] object pConnectionString);

		/// <summary>
		/// Hidden in the type library, like ConvertDatabaseDriver below.
		/// </summary>
		[DispId(725)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void LogOnServerWithPrivateInfo([In][MarshalAs(UnmanagedType.BStr)] string pDllName, [In][MarshalAs(UnmanagedType.Struct)] object privateInfo);

		[DispId(721)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void ConvertDatabaseDriver([In][MarshalAs(UnmanagedType.BStr)] string pDllName, [In] bool blDoImmediateConvert);
	}
}
