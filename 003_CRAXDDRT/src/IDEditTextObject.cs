/*
 * Declares how .NET code calls an unmanaged COM object that edits text in place; no managed class
 * implements it here. The interface is imported with ComImport and is IUnknown-only, so each call
 * binds to a vtable slot by its position, not by name or DISPID. Adding, removing or reordering
 * members shifts every later slot and routes calls to the wrong native method. Clipboard, undo and
 * clear operations come as can/perform pairs. A second group, startTracking, tracking, dropField
 * and stopTracking, takes window, client-rectangle and screen-position values.
 */
namespace CRAXDDRT {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID must equal the IID the native object answers in QueryInterface, or casting a COM
    /// object to this interface throws InvalidCastException.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2B78E410-E7D0-49bf-8F16-CFD6324DB307")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    public interface IDEditTextObject {
        
        /// <summary>
        /// PreserveSig is not set, so a failing HRESULT from this or any other method here is
        /// thrown as an exception, and a declared return value is the native out-retval parameter.
        /// </summary>
        void deactivateTextObject([System.Runtime.InteropServices.InAttribute()] bool blSave);
        
        void setFocus();
        
        /// <summary>
        /// The four ints are a client rectangle in left, top, right, bottom order, followed by
        /// magNum and magDen; startTracking repeats this layout after its window handle, and the
        /// order must match the native signature exactly.
        /// </summary>
        void changeZoom([System.Runtime.InteropServices.InAttribute()] int clientLeft, [System.Runtime.InteropServices.InAttribute()] int clientTop, [System.Runtime.InteropServices.InAttribute()] int clientRight, [System.Runtime.InteropServices.InAttribute()] int clientBottom, [System.Runtime.InteropServices.InAttribute()] short magNum, [System.Runtime.InteropServices.InAttribute()] short magDen);

        /// <summary>
        /// Returns two values through out parameters instead of a return value; the string comes
        /// back as a BSTR that the marshaler converts to a .NET string and frees.
        /// </summary>
        void canUndo(
                    out bool pBool, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ppCommandDescription);

        void canRedo(
                    out bool pBool, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ppCommandDescription);

        void performUndo();
        
        void performRedo();
        
        bool canCopy();
        
        void performCopy();
        
        bool canCut();
        
        void performCut();
        
        /// <summary>
        /// canPaste and performPaste take the same short value.
        /// </summary>
        bool canPaste([System.Runtime.InteropServices.InAttribute()] short cf);
        
        void performPaste([System.Runtime.InteropServices.InAttribute()] short cf);
        
        /// <summary>
        /// ComAliasName only records the type-library alias; the handle crosses as a plain 32-bit
        /// int.
        /// </summary>
        void performInsertFiles([System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// The native interface pointer is wrapped in a runtime callable wrapper; setFontDesc
        /// passes one back the same way.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CSFontDescription getFontDesc();

        void setFontDesc([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CSFontDescription pFont);

        void toggleSelectionBold();
        
        void toggleSelectionUnderline();
        
        void toggleSelectionItalics();
        
        CRAlignment getSelectionAlignment();
        
        void setSelectionAlignment([System.Runtime.InteropServices.InAttribute()] CRAlignment alignment);
        
        void setSize([System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height);

        void startTracking([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd, [System.Runtime.InteropServices.InAttribute()] int clientLeft, [System.Runtime.InteropServices.InAttribute()] int clientTop, [System.Runtime.InteropServices.InAttribute()] int clientRight, [System.Runtime.InteropServices.InAttribute()] int clientBottom, [System.Runtime.InteropServices.InAttribute()] short magNum, [System.Runtime.InteropServices.InAttribute()] short magDen);

        void tracking([System.Runtime.InteropServices.InAttribute()] int xScreenPos, [System.Runtime.InteropServices.InAttribute()] int yScreenPos);

        /// <summary>
        /// UnmanagedType.Struct marshals the object as a VARIANT, so any value the marshaler can
        /// convert to a VARIANT is accepted.
        /// </summary>
        void dropField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Field);
        
        void stopTracking();

        void formatText([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Uses the same two-out pattern as canUndo, with the field name returned as a BSTR.
        /// </summary>
        void hasEmbeddedFieldSelected(
                    out bool pBool, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pFieldName);

        void formatEmbeddedField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);

        bool canClear();
        
        void performClear();
        
        void dropSpecialVarField([System.Runtime.InteropServices.InAttribute()] CRSpecialVarType specialVarType);
    }
}
