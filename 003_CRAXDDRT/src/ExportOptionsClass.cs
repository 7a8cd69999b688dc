/*
 * Exposes a COM object whose two calls the runtime forwards to it; when created with new, the
 * object comes from the CLSID in the Guid attribute, and no state lives on the managed side.
 */
namespace CRAXDDRT
{
  [global::System.Runtime.InteropServices.ComImport, global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None), global::System.Runtime.InteropServices.Guid("C4B00D63-129E-457B-94B5-828336FE25BB")]
  public class ExportOptionsClass : IExportOptions, CRAXDDRT.ExportOptions
  {
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(286)]
    public extern virtual void Reset();
    /// <summary>
    /// Takes no input and returns nothing, so a failure shows up only as an exception raised from a
    /// failing HRESULT.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(287)]
    public extern virtual void PromptForExportOptions();
  }
}
