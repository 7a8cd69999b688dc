/*
 * Declares an IUnknown-only COM interface imported for a graph object. Five change methods each
 * take a window handle passed as a 32-bit int, and is3DChart returns a boolean query. Calls bind
 * by vtable position, so member order must stay as declared.
 */
namespace CRAXDDRT {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2B78E409-E7D0-49bf-8F16-CFD6324DB307")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    public interface IDGraphObject {
        
        /// <summary>
        /// The five change methods share a single signature, so swapping two of them would still
        /// compile but would call the wrong native method.
        /// </summary>
        void changeAmigoChartType([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        void changeAmigoChartOptions([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        void changeAmigoChartGrid([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        void changeAmigoChartViewingAngle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        void changeAmigoChartTitle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        /// <summary>
        /// The bool is the native out-retval value; a failing HRESULT throws instead of returning
        /// false.
        /// </summary>
        bool is3DChart();
    }
}
