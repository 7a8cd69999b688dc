/*
 * Declares three vtable-bound COM methods for a parameter field definition, imported with
 * ComImport. editParameterField and renameParameterField take a window handle as an int, and
 * deleteParameterField takes none.
 */
namespace CRAXDDRT {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2B78E40D-E7D0-49bf-8F16-CFD6324DB307")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    public interface IDParameterFieldDefinition {
        
        /// <summary>
        /// The handle crosses as a plain int, because the OLE_HANDLE alias only labels it for the
        /// type library.
        /// </summary>
        void editParameterField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        void renameParameterField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Comes last in the vtable, after the two methods that take a window handle.
        /// </summary>
        void deleteParameterField();
    }
}
