/*
 * Declares managed wrappers for COM coclasses that cover report page rendering, page generation
 * and drill-down, parameter field definitions, parameter value collections and alert-instance
 * collections. Each class has ComImport and a Guid CLSID, so an instance is bound to a native
 * object. Every extern InternalCall member is routed by the runtime to the matching COM interface
 * method, with no managed body. ClassInterfaceType.None means no class interface is generated, so
 * members are reached through the interfaces each class lists. Page generators lead to further
 * page generators through the drill and subreport methods, and the collection classes expose
 * enumeration through IEnumVARIANT.
 */
namespace CRAXDDRT {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Coclass for a single page. Both render methods return a VARIANT unmarshalled into object, so
    /// callers must check or cast the result's runtime type against the CRRenderResultType they
    /// requested.
    /// </summary>
    [ComImport()]
    [Guid("058C2BA0-7161-48DA-8037-8183B2A08A80")]
    [ClassInterface(ClassInterfaceType.None)]
    public class PageClass : IPage, Page {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(257)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object RenderEPF([In()] CRRenderResultType resultType);
        
        /// <summary>
        /// The five arguments are pushed positionally to the COM method, so their order must match
        /// the native signature exactly. baseURL crosses as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(258)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object RenderHTML([In()] bool includeDrillDownLinks, [In()] CRHTMLPageStyle pageStyle, [In()] CRHTMLToolbarStyle toolbarStyle, [In()] [MarshalAs(UnmanagedType.BStr)] string baseURL, [In()] CRRenderResultType resultType);
    }
    
    /// <summary>
    /// Coclass for a page generator. DrillOnGraph, DrillOnMap, DrillOnSubreport and
    /// CreateSubreportPageGenerator each return a new PageGenerator interface, so navigation builds
    /// a chain of separate COM objects, each held by its own runtime callable wrapper.
    /// </summary>
    [ComImport()]
    [Guid("35E6F6C2-1A87-43C8-A516-FCBC135D3969")]
    [ClassInterface(ClassInterfaceType.None)]
    public class PageGeneratorClass : IPageGenerator, PageGenerator {
        
        /// <summary>
        /// GroupPath crosses as a VARIANT, so the native side decides which shapes it accepts. The
        /// page number comes back as the COM return value, and a failing HRESULT surfaces as a
        /// COMException.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        public virtual extern int GetPageNumberForGroup([In()] [MarshalAs(UnmanagedType.Struct)] object GroupPath);
        
        /// <summary>
        /// The page number and x/y offsets are plain ints. MarshalAs(Interface) wraps the returned
        /// pointer as a PageGenerator, and DrillOnMap and DrillOnSubreport follow the same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(252)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageGenerator DrillOnGraph([In()] int PageNumber, [In()] int xOffset, [In()] int yOffset);
        
        /// <summary>
        /// FHidden only hides this method from type browsers; it stays callable. The page number is
        /// returned through an out int, whereas FindText reports it through a ref VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(253)]
        public virtual extern void SearchForText([In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] CRSearchDirection direction, out int pPageNumber);
        
        /// <summary>
        /// pastRootLevels is a 16-bit short, so it cannot carry values above 32767. maxNodeCount
        /// and rootGroupPath travel as VARIANTs rather than fixed types.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(246)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object RenderTotallerETF([In()] [MarshalAs(UnmanagedType.Struct)] object rootGroupPath, [In()] int startingChildNumber, [In()] short pastRootLevels, [In()] [MarshalAs(UnmanagedType.Struct)] object maxNodeCount, [In()] CRRenderResultType resultType);
        
        /// <summary>
        /// Takes the same tree arguments as RenderTotallerETF, plus openGroupPath, a drill-down
        /// flag and a BSTR base URL. The extra arguments sit between maxNodeCount and resultType,
        /// so argument order differs from the ETF call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(247)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object RenderTotallerHTML([In()] [MarshalAs(UnmanagedType.Struct)] object rootGroupPath, [In()] int startingChildNumber, [In()] short pastRootLevels, [In()] [MarshalAs(UnmanagedType.Struct)] object maxNodeCount, [In()] [MarshalAs(UnmanagedType.Struct)] object openGroupPath, [In()] bool includeDrillDownLinks, [In()] [MarshalAs(UnmanagedType.BStr)] string baseURL, [In()] CRRenderResultType resultType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(456)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageGenerator DrillOnMap([In()] int PageNumber, [In()] int xOffset, [In()] int yOffset);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(457)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageGenerator DrillOnSubreport([In()] int PageNumber, [In()] int xOffset, [In()] int yOffset);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(259)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Export(CRRenderResultType resultType);
        
        /// <summary>
        /// DrillDownLevel carries the Optional attribute, so callers may omit it. The result is
        /// wrapped as a new PageGenerator, independent of this one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(459)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageGenerator CreateSubreportPageGenerator([In()] [MarshalAs(UnmanagedType.Struct)] object GroupPath, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object DrillDownLevel);
        
        /// <summary>
        /// pPageNumber is marked both In and Out. The VARIANT the caller passes is sent to the
        /// native call and may be replaced by it, so the caller's variable can hold a different
        /// value or type afterwards. The bool comes back as the COM return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(547)]
        public virtual extern bool FindText([In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] CRSearchDirection direction, [In()] [Out()] [MarshalAs(UnmanagedType.Struct)] ref object pPageNumber);
    }
    
    /// <summary>
    /// Collection coclass that only exposes enumeration of its pages.
    /// </summary>
    [ComImport()]
    [Guid("7667C392-4A45-40DF-9AB0-3E6DEDEADEF7")]
    [ClassInterface(ClassInterfaceType.None)]
    public class PagesClass : IPages, Pages, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. EnumeratorToEnumVariantMarshaler converts the native
        /// IEnumVARIANT into a managed IEnumerator, which lets foreach iterate the collection. The
        /// other collection classes below use the same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Implements four interfaces. The IFieldDefinition members are explicit implementations, so
    /// they are reachable only through an IFieldDefinition reference. Default values, current
    /// values and current ranges are all addressed by a short index.
    /// </summary>
    [ComImport()]
    [Guid("225A4E74-C9FA-4E89-B7B6-ED6264BDD89D")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ParameterFieldDefinitionClass : IParameterFieldDefinition, ParameterFieldDefinition, IFieldDefinition, IDParameterFieldDefinition {
        
        /// <summary>
        /// Hidden with FHidden but still callable. ValueType is Optional and travels as a VARIANT,
        /// as in SetDefaultValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(303)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void SetCurrentValue([In()] [MarshalAs(UnmanagedType.Struct)] object CurrentValue, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object ValueType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(304)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void SetDefaultValue([In()] [MarshalAs(UnmanagedType.Struct)] object DefaultValue, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object ValueType);
        
        /// <summary>
        /// index is a short, so values above 32767 cannot be passed. The native side decides the
        /// valid range, and an out-of-range index surfaces as a COMException from the failing
        /// HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(397)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetNthDefaultValue([In()] short index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(394)]
        public virtual extern void SetNthDefaultValue([In()] short index, [In()] [MarshalAs(UnmanagedType.Struct)] object nthDefaultValue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(395)]
        public virtual extern void AddDefaultValue([In()] [MarshalAs(UnmanagedType.Struct)] object DefaultValue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(396)]
        public virtual extern void DeleteNthDefaultValue([In()] short index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(446)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetNthCurrentValue([In()] short index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(447)]
        public virtual extern void AddCurrentValue([In()] [MarshalAs(UnmanagedType.Struct)] object CurrentValue);
        
        /// <summary>
        /// Fills three outputs in one call: start and end as VARIANTs and the range descriptor as a
        /// CRRangeInfo enum. Callers must check the runtime types of pStart and pEnd.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(448)]
        public virtual extern void GetNthCurrentRange([In()] short index, [MarshalAs(UnmanagedType.Struct)] out object pStart, [MarshalAs(UnmanagedType.Struct)] out object pEnd, out CRRangeInfo pRangeInfo);
        
        /// <summary>
        /// Takes the same three pieces that GetNthCurrentRange returns, so a range read out can be
        /// passed straight back in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(449)]
        public virtual extern void AddCurrentRange([In()] [MarshalAs(UnmanagedType.Struct)] object start, [In()] [MarshalAs(UnmanagedType.Struct)] object end, [In()] CRRangeInfo rangeInfo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(450)]
        public virtual extern void ClearCurrentValueAndRange();
        
        /// <summary>
        /// Read-only explicit getters. Each getter is itself InternalCall and maps to a COM
        /// property get, so reading one makes a native call every time.
        /// </summary>
        extern CRFieldKind IFieldDefinition.Kind {
            [MethodImpl(MethodImplOptions.InternalCall)]
                get;
        }
        
        /// <summary>
        /// ComAliasName only records that the type library used the CRAXDDRT.CRFieldValueType
        /// alias; it does not change how the enum is marshalled.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("CRAXDDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("CRAXDDRT.CRFieldValueType")]
                get;
        }
        
        extern short IFieldDefinition.NumberOfBytes {
            [MethodImpl(MethodImplOptions.InternalCall)]
                get;
        }
        
        extern string IFieldDefinition.Name {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
                get;
        }
        
        extern object IFieldDefinition.Value {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
                get;
        }
        
        extern Report IFieldDefinition.Parent {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
                get;
        }
        
        extern object IFieldDefinition.PreviousValue {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
                get;
        }
        
        extern object IFieldDefinition.NextValue {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
                get;
        }
        
        /// <summary>
        /// hWnd is typed as an OLE_HANDLE alias and carried as a 32-bit int, so a window handle has
        /// to be converted to int before the call. renameParameterField takes its handle the same
        /// way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void editParameterField([In()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void renameParameterField([In()] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void deleteParameterField();
    }
    
    /// <summary>
    /// Collection of parameter field definitions. Add returns the new definition as an interface,
    /// and Delete takes its index as a VARIANT, unlike the int index used by the parameter value
    /// collections.
    /// </summary>
    [ComImport()]
    [Guid("D6019C47-1D3B-43C3-83EA-300C047FB45B")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ParameterFieldDefinitionsClass : IParameterFieldDefinitions, ParameterFieldDefinitions, System.Collections.IEnumerable {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ParameterFieldDefinition Add([In()] [MarshalAs(UnmanagedType.BStr)] string parameterName, [In()] [System.Runtime.InteropServices.ComAliasNameAttribute("CRAXDDRT.CRFieldValueType")] CRFieldValueType ValueType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern void Delete([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Name crosses as a BSTR. SubreportName is Optional and sent as a VARIANT when supplied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(750)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ParameterFieldDefinition GetItemByName([In()] [MarshalAs(UnmanagedType.BStr)] string Name, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object SubreportName);
    }
    
    /// <summary>
    /// FCanCreate marks this coclass as creatable in the type library; of the classes here, only
    /// this one and ParameterValuesClass carry the flag. Add takes an interface pointer to an
    /// existing ParameterValueInfo, and Delete takes an int index.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("C2E9B951-60F5-4230-B9BA-692B7C0E8D85")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport()]
    public class ParameterValueInfosClass : IParameterValueInfos, ParameterValueInfos, System.Collections.IEnumerable {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.Interface)] ParameterValueInfo pValueInfo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern void Delete([In()] int index);
    }
    
    /// <summary>
    /// Same pattern as ParameterValueInfosClass, but it holds ParameterValue interfaces. Add passes
    /// the caller's object across as an interface pointer.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("780F0537-CC28-42DB-85A8-576A28248A38")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ParameterValuesClass : IParameterValues, ParameterValues, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.Interface)] ParameterValue pValue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern void Delete([In()] int index);
    }
    
    /// <summary>
    /// Enumeration-only collection of alert instances, walked through the IEnumVARIANT bridge on
    /// GetEnumerator.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("42D4A4AA-9F48-42AD-8C1F-802198EE68BA")]
    [ComImport()]
    public class ReportAlertInstancesClass : IReportAlertInstances, ReportAlertInstances, System.Collections.IEnumerable {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
