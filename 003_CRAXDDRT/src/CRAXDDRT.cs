/*
 * Declares managed views of COM interfaces so .NET code can call an existing COM component through
 * its runtime callable wrapper. Each interface is matched by its Guid, and every method is a
 * bodiless InternalCall stub that the runtime forwards to the COM object's vtable, slot by slot in
 * declaration order. Arguments cross as VARIANTs (object marked Struct), BSTRs (string), or plain
 * integers and enums. The collection interfaces expose the COM enumerator as an IEnumerator so
 * foreach works. No state is kept on the managed side.
 */
namespace CRAXDDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    /// <summary>
    /// The Guid must equal the interface's IID, because casting the wrapper to this type performs
    /// QueryInterface with it; a mismatch makes the cast throw InvalidCastException. FNonExtensible
    /// tells IDispatch clients that no members are added at run time.
    /// </summary>
    [ComImport, Guid("AF376824-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGraphObject
    {
        /// <summary>
        /// This get_/set_ pair shares DispId 0x2d2 and SpecialName, so together they form one
        /// indexed property. C# cannot declare parameterized properties, so the accessors appear as
        /// methods. For example, set_SpecifiedGroups(0, v) followed by get_SpecifiedGroups(0)
        /// targets the same element.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x2d2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_SpecifiedGroups([In] int index);
        [DispId(0x2d2), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_SpecifiedGroups([In] int index, [In, MarshalAs(UnmanagedType.Struct)] object pSpecifedGroupArray);
        /// <summary>
        /// Same indexed-property pattern under DispId 760, except that the key is a VARIANT rather
        /// than an int, so the caller's value reaches the component with its own type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(760)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ConditionFormula([In, MarshalAs(UnmanagedType.Struct)] object FormulaType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(760)]
        void set_ConditionFormula([In, MarshalAs(UnmanagedType.Struct)] object FormulaType, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
    }
    [ComImport, Guid("AF376820-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGroupNameFieldDefinitions : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator. The `new` modifier hides IEnumerable.GetEnumerator, so
        /// foreach binds to this COM slot.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
    }
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376852-6120-4E28-96DD-63FD2DC27B7A"), ComImport]
    public interface IObjectSummaryFieldDefinitions : IEnumerable
    {
        /// <summary>
        /// Being declared first, the enumerator takes the first slot after IDispatch's. Moving it
        /// would shift Add and Delete onto the wrong vtable entries.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// The field arrives as a VARIANT, so whatever object the caller passes is wrapped as-is;
        /// the component decides what it accepts.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.Struct)] object summaryField);
        /// <summary>
        /// Removal is by integer position. DispId 0x179 is also used for Delete on the other
        /// collections here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x179)]
        void Delete([In] int index);
    }
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF37682E-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IPage
    {
        /// <summary>
        /// The rendered result comes back as a VARIANT, and resultType selects what the component
        /// places in it. The caller must inspect the returned object's runtime type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x101)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RenderEPF([In] CRRenderResultType resultType);
        /// <summary>
        /// Every argument is passed by value. baseURL is marshaled as a BSTR, so a null string
        /// arrives as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x102)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RenderHTML([In] bool includeDrillDownLinks, [In] CRHTMLPageStyle pageStyle, [In] CRHTMLToolbarStyle toolbarStyle, [In, MarshalAs(UnmanagedType.BStr)] string baseURL, [In] CRRenderResultType resultType);
    }
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF37682C-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IPageGenerator
    {
        /// <summary>
        /// The group path travels as a VARIANT; the returned int is whatever page number the
        /// component reports.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfb)]
        int GetPageNumberForGroup([In, MarshalAs(UnmanagedType.Struct)] object GroupPath);
        /// <summary>
        /// Each drill call returns a new interface pointer, which the runtime wraps in its own
        /// callable wrapper. The page number and the two offsets are 32-bit values passed by value.
        /// </summary>
        [DispId(0xfc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PageGenerator DrillOnGraph([In] int PageNumber, [In] int xOffset, [In] int yOffset);
        /// <summary>
        /// The callee writes the result into pPageNumber. Because the parameter is `out`, the value
        /// held by the caller's variable is not sent across.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0xfd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SearchForText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In] CRSearchDirection direction, out int pPageNumber);
        /// <summary>
        /// pastRootLevels is a 16-bit short, so it is limited to -32768 through 32767. maxNodeCount
        /// is a VARIANT, so its type is left to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf6)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RenderTotallerETF([In, MarshalAs(UnmanagedType.Struct)] object rootGroupPath, [In] int startingChildNumber, [In] short pastRootLevels, [In, MarshalAs(UnmanagedType.Struct)] object maxNodeCount, [In] CRRenderResultType resultType);
        /// <summary>
        /// This takes the same tree arguments as the previous method, plus openGroupPath, a
        /// drill-link flag and a BSTR base URL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf7)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RenderTotallerHTML([In, MarshalAs(UnmanagedType.Struct)] object rootGroupPath, [In] int startingChildNumber, [In] short pastRootLevels, [In, MarshalAs(UnmanagedType.Struct)] object maxNodeCount, [In, MarshalAs(UnmanagedType.Struct)] object openGroupPath, [In] bool includeDrillDownLinks, [In, MarshalAs(UnmanagedType.BStr)] string baseURL, [In] CRRenderResultType resultType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1c8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PageGenerator DrillOnMap([In] int PageNumber, [In] int xOffset, [In] int yOffset);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1c9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PageGenerator DrillOnSubreport([In] int PageNumber, [In] int xOffset, [In] int yOffset);
        [DispId(0x103), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Export(CRRenderResultType resultType);
        /// <summary>
        /// Omitting DrillDownLevel passes Type.Missing, which the runtime marshals as the standard
        /// "parameter not found" VARIANT, so the component can tell the argument was not supplied.
        /// </summary>
        [DispId(0x1cb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PageGenerator CreateSubreportPageGenerator([In, MarshalAs(UnmanagedType.Struct)] object GroupPath, [Optional, MarshalAs(UnmanagedType.Struct), In] object DrillDownLevel);
        /// <summary>
        /// pPageNumber is an in/out VARIANT by reference. The caller's value is sent to the
        /// component, and whatever it writes back replaces the caller's variable. The bool return
        /// is the component's result.
        /// </summary>
        [DispId(0x223), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool FindText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In] CRSearchDirection direction, [Out, MarshalAs(UnmanagedType.Struct), In] ref object pPageNumber);
    }
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF37682D-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IPages : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
    }
    [Guid("AF376812-6120-4E28-96DD-63FD2DC27B7A"), ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IParameterFieldDefinition
    {
        /// <summary>
        /// Both setters are hidden from type browsers but still callable. ValueType is optional and
        /// follows the Type.Missing rule described above.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x12f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetCurrentValue([In, MarshalAs(UnmanagedType.Struct)] object CurrentValue, [Optional, In, MarshalAs(UnmanagedType.Struct)] object ValueType);
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x130), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetDefaultValue([MarshalAs(UnmanagedType.Struct), In] object DefaultValue, [Optional, MarshalAs(UnmanagedType.Struct), In] object ValueType);
        /// <summary>
        /// Indexes in this interface are shorts, so only positions up to 32767 can be addressed.
        /// Index validation happens inside the component.
        /// </summary>
        [DispId(0x18d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetNthDefaultValue([In] short index);
        [DispId(0x18a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetNthDefaultValue([In] short index, [In, MarshalAs(UnmanagedType.Struct)] object nthDefaultValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x18b)]
        void AddDefaultValue([In, MarshalAs(UnmanagedType.Struct)] object DefaultValue);
        [DispId(0x18c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteNthDefaultValue([In] short index);
        [DispId(0x1be), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetNthCurrentValue([In] short index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1bf)]
        void AddCurrentValue([In, MarshalAs(UnmanagedType.Struct)] object CurrentValue);
        /// <summary>
        /// The component fills all three out parameters: start and end come back as VARIANTs, and
        /// pRangeInfo as the range enum.
        /// </summary>
        [DispId(0x1c0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetNthCurrentRange([In] short index, [MarshalAs(UnmanagedType.Struct)] out object pStart, [MarshalAs(UnmanagedType.Struct)] out object pEnd, out CRRangeInfo pRangeInfo);
        [DispId(0x1c1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddCurrentRange([In, MarshalAs(UnmanagedType.Struct)] object start, [In, MarshalAs(UnmanagedType.Struct)] object end, [In] CRRangeInfo rangeInfo);
        /// <summary>
        /// This takes no arguments and clears both current values and ranges in one call, so no
        /// index bookkeeping is needed on the managed side.
        /// </summary>
        [DispId(0x1c2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearCurrentValueAndRange();
    }
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), ComImport, Guid("AF37681F-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IParameterFieldDefinitions : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// ComAliasName only records the type-library alias of the enum parameter. At run time the
        /// enum crosses as its underlying integer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ParameterFieldDefinition Add([In, MarshalAs(UnmanagedType.BStr)] string parameterName, [In, ComAliasName("CRAXDDRT.CRFieldValueType")] CRFieldValueType ValueType);
        /// <summary>
        /// Unlike the int-indexed Delete methods elsewhere, this index is a VARIANT, so the
        /// caller's value keeps its own type when it crosses to the component.
        /// </summary>
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
        /// <summary>
        /// SubreportName is optional; omitting it sends the "parameter not found" VARIANT described
        /// above.
        /// </summary>
        [DispId(750), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ParameterFieldDefinition GetItemByName([In, MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct), In, Optional] object SubreportName);
    }
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF37685A-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IParameterValueInfos : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// The value object is passed as an interface pointer, so it must be a COM-visible object,
        /// such as one obtained from the component itself.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] ParameterValueInfo pValueInfo);
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In] int index);
    }
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376858-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IParameterValues : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// This follows the same Add/Delete contract as the value-info collection, with the same
        /// DispIds 230 and 0x179.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] ParameterValue pValue);
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In] int index);
    }
}
