/*
 * Wraps a COM object whose single call, SetLineSpacing, the runtime forwards to it with no managed
 * state.
 */
namespace CRAXDDRT
{
  [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None), global::System.Runtime.InteropServices.Guid("5ADDD4E6-2E48-4C3B-997A-413621D9A5CF"), global::System.Runtime.InteropServices.ComImport]
  public class FieldElementClass : IFieldElement, CRAXDDRT.FieldElement
  {
    /// <summary>
    /// Both values pass by value unchanged; any range check on the spacing is left to the COM
    /// object.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(503)]
    public extern virtual void SetLineSpacing([global::System.Runtime.InteropServices.In] double LineSpacing, [global::System.Runtime.InteropServices.In] CRLineSpacingType LineSpacingType);
  }
}
