/*
 * Declares a COM interop interface whose activation call takes a window, a client rectangle and a
 * magNum and magDen pair in one step. It returns a separate IDEditTextObject, unlike
 * IDTextObject's activateTextObject, which returns nothing.
 */
namespace CRAXDDRT
{
    using System.Runtime.CompilerServices;
    using System;
    using System.Runtime.InteropServices;

    [Guid("2B78E40F-E7D0-49BF-8F16-CFD6324DB307"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    public interface IDTextObject2
    {
        /// <summary>
        /// Because the HRESULT is converted to an exception, the native retval interface pointer
        /// becomes the return value, wrapped as IDEditTextObject.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDEditTextObject activateTextObject([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd, [In] int clientLeft, [In] int clientTop, [In] int clientRight, [In] int clientBottom, [In] short magNum, [In] short magDen);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool isTextObjectInCrossTab();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CrossTabObject getTextObjectInCrossTabParent();
    }
}
