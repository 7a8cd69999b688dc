/*
 * Declares COM interop interfaces through which managed code calls native report-designer objects
 * for running-total fields, SQL expression fields, subreport objects and text objects. None of
 * them is implemented here. The runtime builds a wrapper that forwards each call across COM,
 * converting strings to BSTR, passing handles as 32-bit integers and turning failing HRESULTs into
 * exceptions. The native side dispatches by vtable slot, so the order of methods in each interface
 * is part of the contract and must match the type library.
 */
namespace CRAXDDRT
{
    using System.Runtime.CompilerServices;
    using stdole;
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interface is declared dual, so calls bind through the vtable in declaration order while
    /// IDispatch clients can still reach the same methods. The hidden and non-extensible flags
    /// mirror the type library: the interface is kept from user display, and late binding is
    /// limited to the listed members.
    /// </summary>
    [ComImport, Guid("2B78E408-E7D0-49BF-8F16-CFD6324DB307"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    public interface IDRunningTotalFieldDefinition
    {
        /// <summary>
        /// The window handle travels as a plain int under the OLE_HANDLE alias, and the In
        /// direction means nothing is copied back after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void editRunningTotalField([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void renameRunningTotalField([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void deleteRunningTotalField();
    }

    /// <summary>
    /// Edit, rename and delete here take the same argument shapes as the running-total interface
    /// above, so code driving one can follow the same call pattern for the other.
    /// </summary>
    [ComImport, Guid("2B78E40E-E7D0-49BF-8F16-CFD6324DB307"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IDSQLExpressionFieldDefinition
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void editSQLExpressionField([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void renameSQLExpressionField([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void deleteSQLExpressionField();
    }

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("2B78E40A-E7D0-49BF-8F16-CFD6324DB307"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    public interface IDSubreportObject
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void updateSubreportLinks([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The result comes back through an out bool rather than a return value, so the caller must
        /// supply a variable. Under default COM marshaling the value crosses as a VARIANT_BOOL and
        /// is converted to true or false on return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ReimportSubreport(out bool pReimported);
        /// <summary>
        /// The method returns bool because the runtime rewrites the native signature: the HRESULT
        /// is checked and thrown on failure, and the trailing retval argument becomes this return
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canReimportSubreport();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void closeSubreport();
    }

    /// <summary>
    /// Members map to vtable slots in the order written, so a new member belongs at the end.
    /// Inserting one mid-list shifts every later slot and sends calls to the wrong native method.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), Guid("2B78E405-E7D0-49BF-8F16-CFD6324DB307"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IDTextObject
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool isCurrentEditing();
        /// <summary>
        /// The rectangle is passed as four separate ints (left, top, right, bottom) rather than as
        /// one structure, so argument order must be kept exactly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void startEditing([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd, [In] int clientLeft, [In] int clientTop, [In] int clientRight, [In] int clientBottom);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void endEditing();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void startInsertingEmbeddedField([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [ComAliasName("stdole.OLE_HANDLE"), In] int hDC, [In] short num, [In] short den, [In] int clientLeft, [In] int clientTop, [In] int clientRight, [In] int clientBottom);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void endInsertingEmbeddedField();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void activateTextObject([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void deactivateTextObject();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleOnChar([In] short nChar);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleOnKeyDown([In] short nChar, [In] bool shiftDown, [In] bool controlDown, [In] bool altDown);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleLButtonDown([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd, [In] short nFlags, [In] int pointX, [In] int pointY);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleLButtonUp([In] short nFlags, [In] int pointX, [In] int pointY);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleMouseMove([In] short nFlags, [In] int pointX, [In] int pointY);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleDoubleClick([In] short nFlags, [In] int pointX, [In] int pointY);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handleOnScroll([In] short num, [In] short den, [In] int clientLeft, [In] int clientTop, [In] int clientRight, [In] int clientBottom);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getSelection(out int pStart, out int pEnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getCurrentSelectionOffset(out int pXOffset, out int pYOffset);
        /// <summary>
        /// The returned BSTR is converted to a managed string and the native buffer is released by
        /// the marshaler, so the caller holds only the managed copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getSelectedText();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void performPaste([MarshalAs(UnmanagedType.BStr), In] string pText);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertEmbeddedField([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd, [MarshalAs(UnmanagedType.Interface), In] IFieldDefinition pFieldDefinition);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSpecialVarField([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd, [In] CRSpecialVarType specialVarType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setSelectionByPoint([In] int pointX, [In] int pointY);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void copyTextToClipboard();
        /// <summary>
        /// Two results come back through out parameters, a bool and a name marshaled from a BSTR,
        /// because a COM method can expose only one retval argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getSelectedEmbeddedField(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppFieldName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatEmbededField([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool isTextObjectInCrossTab();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool hasEmbeddedFieldSelected();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getSelectedEmbededFieldRect(out int pLeft, out int pTop, out int pRight, out int pBottom);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeEmbeddedFieldSize([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CrossTabObject getTextObjectInCrossTabParent();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertFromFile([ComAliasName("stdole.OLE_HANDLE"), In] int hWnd);
    }
}
