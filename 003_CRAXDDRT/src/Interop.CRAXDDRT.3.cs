/*
 * Declares four COM interfaces imported from a type library, each found by its GUID through
 * QueryInterface and called through its IUnknown vtable, not IDispatch. Method order in each
 * declaration must match the native vtable slots, so reordering or inserting members breaks calls.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace CRAXDDRT
{
    [ComImport]
    [Guid("2B78E401-E7D0-49BF-8F16-CFD6324DB307")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IDArea
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void showHideArea();
    }

    [ComImport]
    [Guid("2B78E40B-E7D0-49BF-8F16-CFD6324DB307")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IDCrossTabObject
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getCursorHitInfo([In] int xOffset, [In] int yOffset, [MarshalAs(UnmanagedType.Interface)] out IReportObject ppReportObject, out CRGridObjectCursorHitType hit);

        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canDoTopN();
    }

    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("2B78E407-E7D0-49BF-8F16-CFD6324DB307")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    public interface IDDatabaseFieldDefinition
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void browseData([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
    }

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    [Guid("B5D7967C-F798-453B-AE0B-9909F8C80F66")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IDDatabaseTable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        int getParentTable();
    }
}
