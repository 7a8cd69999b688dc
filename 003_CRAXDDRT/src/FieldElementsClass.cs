/*
 * Wraps an ordered COM collection. Items are inserted at a given position and removed by int
 * index, and foreach enumerates them through GetEnumerator; every call is forwarded by the runtime
 * to the COM object.
 */
namespace CRAXDDRT
{
  [global::System.Runtime.InteropServices.ComImport, global::System.Runtime.InteropServices.Guid("464B711F-38BC-40B6-B2E2-F8BF5FF44119"), global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
  public class FieldElementsClass : IFieldElements, CRAXDDRT.FieldElements, System.Collections.IEnumerable
  {
    /// <summary>
    /// This uses the same new-enum DispId and marshaler as FieldDefinitionsClass, so foreach yields
    /// each item the COM enumerator returns, converted from its VARIANT.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(-4)]
    [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public extern virtual System.Collections.IEnumerator GetEnumerator();

    /// <summary>
    /// position comes before the item and picks where the VARIANT goes. The valid range, and
    /// whether counting starts at zero or one, is set by the COM object; Delete's index follows the
    /// same rule.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(230)]
    public extern virtual void Add([global::System.Runtime.InteropServices.In] int position, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object Field);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(377)]
    public extern virtual void Delete([global::System.Runtime.InteropServices.In] int index);
  }
}
