/*
 * Declares a vtable-bound COM interface on a field object, imported with ComImport and
 * IUnknown-only, so member order must match the native layout. Most members are boolean queries.
 * The others act on the field, return its formatted name as a BSTR-marshaled string, return its
 * cross-tab parent as a COM interface, or set a numeric format from an enum command.
 */
namespace CRAXDDRT {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2B78E404-E7D0-49bf-8F16-CFD6324DB307")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    public interface IDFieldObject {
        
        bool canBeSummarized();
        
        bool canBeSubtotalled();
        
        bool canBeGrandTotalled();
        
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getFieldFormattedName();
        
        bool isSummaryField();
        
        void editSummaryField();
        
        bool canHighlight();
        
        void changeHighlight();
        
        bool isFieldObjectInCrossTab();

        /// <summary>
        /// The returned pointer is wrapped in a runtime callable wrapper typed as CrossTabObject.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CrossTabObject getFieldObjectInCrossTabParent();
        
        bool isPercentageSummaryField();

        /// <summary>
        /// The enum crosses as its underlying integer value.
        /// </summary>
        void setNumericFieldFormat([System.Runtime.InteropServices.InAttribute()] CRFieldFormatCommandID commandID);
    }
}
