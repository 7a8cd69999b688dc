/*
 * Declares the COM interop contracts through which managed code drives a report component: the
 * report itself, objects placed on it, collections of objects, alerts and alert instances,
 * running-total definitions, and an event interface with managed delegates that mirror it. Every
 * member is runtime-implemented. Calls go straight to the COM object, either through the vtable
 * for dual interfaces or through IDispatch::Invoke with the listed DispIds. Data crosses the
 * boundary in three forms: strings as BSTRs, loosely typed values as VARIANTs, and returned
 * objects as interface pointers wrapped in managed types. The interfaces declare no fields, so all
 * state lives in the COM object.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRAXDDRT
{
    /// <summary>
    /// Event source declared as a pure dispinterface, so the component raises each event through
    /// IDispatch::Invoke with the DispId given, not through a vtable slot; only the DispIds and
    /// parameter shapes must match, not the declaration order. FHidden keeps the type out of
    /// type-library browsers.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("AF376802-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IReportEvent {
        // Methods:
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void NoData(ref bool pCancel);
        /// <summary>
        /// PreserveSig on these void members stops any HRESULT from being turned into a managed
        /// exception. The page number is passed by value, so a handler can read it but cannot
        /// change what the component sees.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(2)]
        void BeforeFormatPage(int PageNumber);
        /// <summary>
        /// Has the same shape as BeforeFormatPage but DispId 3, so one handler method with an int
        /// parameter can serve both through the matching delegates declared further down.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void AfterFormatPage(int PageNumber);
        /// <summary>
        /// reportFieldArray is a VARIANT passed by reference, so a handler may replace it and the
        /// component reads the new value after the call returns. databaseFieldArray is passed by
        /// value, and useDefault is a ref flag that is written back the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(484)]
        void FieldMapping([MarshalAs(UnmanagedType.Struct)] ref object reportFieldArray, [MarshalAs(UnmanagedType.Struct)] object databaseFieldArray, ref bool useDefault);
    }

    /// <summary>
    /// Has no InterfaceType attribute, so the runtime treats it as dual and binds early-bound calls
    /// by vtable slot. Each getter and setter takes a slot in the order declared, so members must
    /// not be reordered, while late-bound callers use the DispIds. FNonExtensible means no members
    /// are added at run time through IDispatch.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376808-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IReportObject {
        // Properties:
        [DispId(-800)]
        string Name {
            // The name travels as a BSTR in both directions. -800 is the standard stock dispatch
            // ID for a Name property, which lets generic late-bound tools find it.
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-800)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-800)]
            [param: MarshalAs(UnmanagedType.BStr), In]
            set;
        }
        /// <summary>
        /// Only a getter is declared, so Kind is read-only here and an assignment to it from
        /// managed code does not compile.
        /// </summary>
        [DispId(101)]
        CRObjectKind Kind {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(101)]
            get;
        }
        /// <summary>
        /// Left, Top, Width and Height are plain 32-bit integers passed through without conversion,
        /// so their units are whatever the component uses. The [In] on each setter means the value
        /// flows only toward COM.
        /// </summary>
        [DispId(102)]
        int Left {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(102)]
            get;
            [DispId(102), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(103)]
        int Top {
            [DispId(103), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(103)]
            [param: In]
            set;
        }
        [DispId(104)]
        int Width {
            [DispId(104), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(104), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(105)]
        int Height {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(105)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(105)]
            [param: In]
            set;
        }
        /// <summary>
        /// The four border styles use DispIds 106 through 109 and share one enum type. Each has its
        /// own getter and setter pair, so changing one side leaves the other three untouched.
        /// </summary>
        [DispId(106)]
        CRLineStyle LeftLineStyle {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(106)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(106)]
            [param: In]
            set;
        }
        [DispId(107)]
        CRLineStyle RightLineStyle {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(107)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(107)]
            [param: In]
            set;
        }
        [DispId(108)]
        CRLineStyle TopLineStyle {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(108)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(108)]
            [param: In]
            set;
        }
        [DispId(109)]
        CRLineStyle BottomLineStyle {
            [DispId(109), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(109), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(111)]
        bool HasDropShadow {
            [DispId(111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        /// <summary>
        /// OLE_COLOR is carried as an unsigned 32-bit value. ComAliasName only records the
        /// type-library alias and does not change marshaling. For a plain RGB color the low byte is
        /// red, so pure red is 0x000000FF and pure blue is 0x00FF0000.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(112)]
        uint BackColor {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(112)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(112), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Uses the same OLE_COLOR encoding as BackColor.
        /// </summary>
        [DispId(113), ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor {
            [DispId(113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// The getter returns an interface pointer wrapped as Section. No setter is declared, so an
        /// object cannot be moved to another section through this member.
        /// </summary>
        [DispId(100)]
        Section Parent {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Suppress, CloseAtPageBreak and KeepTogether are bool members of a COM interface, so by
        /// default they marshal as VARIANT_BOOL, where true is -1 on the COM side.
        /// </summary>
        [DispId(114)]
        bool Suppress {
            [DispId(114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(115)]
        bool CloseAtPageBreak {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(115)]
            get;
            [DispId(115), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }
        [DispId(116)]
        bool KeepTogether {
            [DispId(116), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(116)]
            [param: In]
            set;
        }
        /// <summary>
        /// This is a parameterized property. IndexerName gives it the COM-side name
        /// ConditionFormula, while C# reaches it as obj[formulaType]. The key is a VARIANT, so any
        /// value the component accepts can be passed. The formula text is read and written as a
        /// BSTR.
        /// </summary>
        [DispId(760), IndexerName("ConditionFormula")]
        string this[[In, MarshalAs(UnmanagedType.Struct)] object FormulaType] {
            [DispId(760), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(760), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: MarshalAs(UnmanagedType.BStr), In]
            set;
        }
        /// <summary>
        /// CssClass is read and written as a BSTR, like Name, under DispId 549.
        /// </summary>
        [DispId(549)]
        string CssClass {
            [DispId(549), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(549)]
            [param: MarshalAs(UnmanagedType.BStr), In]
            set;
        }
    }

    /// <summary>
    /// Only enumeration is declared. DispId -4 is the standard DISPID_NEWENUM, and the custom
    /// marshaler wraps the IEnumVARIANT the component returns in a .NET IEnumerator, so foreach
    /// works. The new modifier hides IEnumerable.GetEnumerator so this marshaled version is the one
    /// called. Items arrive typed as object.
    /// </summary>
    [ComImport, Guid("AF376807-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IReportObjects : IEnumerable {
        // Methods:
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Enumerates the same way as IReportObjects, and also allows alerts to be added and deleted.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF37685C-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IReportAlerts : IEnumerable {
        // Methods:
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Every string argument is sent as a BSTR. MessageFormula is optional, so C# callers may
        /// leave it out. The new alert comes back as an interface pointer wrapped as ReportAlert.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ReportAlert Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string DefaultMessage, [In] bool IsEnabled, [In, MarshalAs(UnmanagedType.BStr)] string ConditionFormula, [MarshalAs(UnmanagedType.BStr), In, Optional] string MessageFormula);
        /// <summary>
        /// The index is a VARIANT rather than an int, so the call accepts whatever key type the
        /// component supports.
        /// </summary>
        [DispId(377), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
    }

    /// <summary>
    /// Declares enumeration only, with no add or delete, so instances can only be listed through
    /// this interface.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF37685E-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IReportAlertInstances : IEnumerable {
        // Methods:
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Each field setter sends its argument by value as a VARIANT. The component decides which
    /// field objects it accepts, and a wrong one surfaces as the COM error it returns.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("AF376816-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IRunningTotalFieldDefinition {
        // Methods:
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(700)]
        void SetSummarizedField([MarshalAs(UnmanagedType.Struct), In] object SummarizedField);
        /// <summary>
        /// The secondary field is sent the same way as the primary one in SetSummarizedField, at
        /// DispId 701.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(701)]
        void SetSecondarySummarizedField([MarshalAs(UnmanagedType.Struct), In] object secondarySummariedField);
        /// <summary>
        /// Takes no arguments, unlike its counterpart SetEvaluateConditionField at DispId 702,
        /// which takes a field.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(541)]
        void SetNoEvaluateCondition();
        /// <summary>
        /// Takes no arguments, unlike its counterpart SetResetConditionField at DispId 703.
        /// </summary>
        [DispId(542), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetNoResetCondition();
        [DispId(702), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetEvaluateConditionField([MarshalAs(UnmanagedType.Struct), In] object pEvaluateConditionField);
        [DispId(703), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetResetConditionField([In, MarshalAs(UnmanagedType.Struct)] object pResetConditionField);
    }

    /// <summary>
    /// The main report contract. It is dual, so its vtable order is fixed as declared. Unlike the
    /// other dual interfaces here, it lacks FNonExtensible. Save and SwapGroups carry TypeLibFunc
    /// FHidden, which hides them from browsers but leaves them callable.
    /// </summary>
    [ComImport, Guid("AF376800-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IReport {
        // Methods:
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(184)]
        void Save([MarshalAs(UnmanagedType.BStr), In] string pReportFileName);
        /// <summary>
        /// Any optional VARIANT left out in C# is sent as Type.Missing, which reaches COM as
        /// VT_ERROR with DISP_E_PARAMNOTFOUND, and the component applies its own default. For
        /// example, PrintOut(false) sets promptUser and sends the other four as missing.
        /// </summary>
        [DispId(185), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintOut([Optional, In, MarshalAs(UnmanagedType.Struct)] object promptUser, [In, Optional, MarshalAs(UnmanagedType.Struct)] object numberOfCopy, [Optional, In, MarshalAs(UnmanagedType.Struct)] object collated, [Optional, MarshalAs(UnmanagedType.Struct), In] object startPageN, [Optional, In, MarshalAs(UnmanagedType.Struct)] object stopPageN);
        /// <summary>
        /// All three strings are required BSTRs, with no optional parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(186)]
        void SelectPrinter([MarshalAs(UnmanagedType.BStr), In] string pDriverName, [In, MarshalAs(UnmanagedType.BStr)] string pPrinterName, [MarshalAs(UnmanagedType.BStr), In] string pPortName);
        /// <summary>
        /// promptUser follows the same omitted-VARIANT rule as in PrintOut.
        /// </summary>
        [DispId(259), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Export([MarshalAs(UnmanagedType.Struct), In, Optional] object promptUser);
        [DispId(323), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CancelPrinting();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(325)]
        void DiscardSavedData();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(341)]
        void ReadRecords();
        /// <summary>
        /// startRowN goes in by value, while pRowN is by reference so the component can write a
        /// value back for the caller to read. The result is a VARIANT unpacked into object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(292)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetNextRows([In] int startRowN, [In] ref int pRowN);
        /// <summary>
        /// The subreport is looked up by a BSTR name and returned as an interface pointer wrapped
        /// as Report.
        /// </summary>
        [DispId(159), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Report OpenSubreport([In, MarshalAs(UnmanagedType.BStr)] string pSubreportName);
        /// <summary>
        /// The group number is a 16-bit short. pConditionField is marshaled as IDispatch, so it
        /// must be an object that can be exposed through IDispatch.
        /// </summary>
        [DispId(380), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddGroup([In] short GroupNumber, [MarshalAs(UnmanagedType.IDispatch), In] object pConditionField, [In] CRGroupCondition Condition, [In] CRSortDirection SortDirection);
        /// <summary>
        /// The window handle is passed as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(381)]
        void SetDialogParentWindow([In] int hWnd);
        /// <summary>
        /// arraySize is an [Optional] int with no default value, so leaving it out in C# sends 0.
        /// The variable is created under pName, which is the same key that GetReportVariableValue
        /// and SetReportVariableValue take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(471)]
        void AddReportVariable([In] CRReportVariableValueType type, [MarshalAs(UnmanagedType.BStr), In] string pName, [Optional, In] int arraySize, [In, Optional, MarshalAs(UnmanagedType.Struct)] object reserved);
        /// <summary>
        /// The value comes back as a VARIANT unpacked into object, so the caller casts it to the
        /// managed type that matches the variable.
        /// </summary>
        [DispId(472), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetReportVariableValue([MarshalAs(UnmanagedType.BStr), In] string pName);
        /// <summary>
        /// The new value is sent as a VARIANT under the same name used in AddReportVariable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(473)]
        void SetReportVariableValue([MarshalAs(UnmanagedType.BStr), In] string pName, [MarshalAs(UnmanagedType.Struct), In] object var);
        /// <summary>
        /// Takes the same 16-bit group number used by AddGroup.
        /// </summary>
        [DispId(550), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteGroup([In] short GroupNumber);
        /// <summary>
        /// Returns nothing. PrinterSetupEx at DispId 791 takes the same handle and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(481)]
        void PrinterSetup([In] int hWnd);
        /// <summary>
        /// bindSubReports is an optional VARIANT, sent as missing when omitted.
        /// </summary>
        [DispId(482), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AutoSetUnboundFieldSource([In] CRBindingMatchType matchType, [Optional, MarshalAs(UnmanagedType.Struct), In] object bindSubReports);
        /// <summary>
        /// Unlike Save, which takes only a path, this also takes the file format enum.
        /// </summary>
        [DispId(483), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveAs([MarshalAs(UnmanagedType.BStr), In] string pFilePath, [In] CRReportFileFormat fileFormat);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(751), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SwapGroups([In] short sourceGroupN, [In] short targetGroupN);
        /// <summary>
        /// Both sizes are 16-bit shorts, so values must fit in -32768 to 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(778)]
        void SetUserPaperSize([In] short length, [In] short Width);
        /// <summary>
        /// Takes the same five optional VARIANTs as PrintOut, plus an optional BSTR file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(779)]
        void PrintOutEx([Optional, In, MarshalAs(UnmanagedType.Struct)] object promptUser, [In, Optional, MarshalAs(UnmanagedType.Struct)] object numberOfCopy, [In, Optional, MarshalAs(UnmanagedType.Struct)] object collated, [Optional, In, MarshalAs(UnmanagedType.Struct)] object startPageN, [In, Optional, MarshalAs(UnmanagedType.Struct)] object stopPageN, [Optional, In, MarshalAs(UnmanagedType.BStr)] string printFileName);
        /// <summary>
        /// Same input as PrinterSetup, but returns an int result.
        /// </summary>
        [DispId(791), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int PrinterSetupEx([In] int hWnd);
    }

    /// <summary>
    /// One delegate exists for each IReportEvent method, with identical parameters, so handlers of
    /// these types match the calls the component makes. ComVisible(false) keeps the delegates out
    /// of the COM type information.
    /// </summary>
    [ComVisible(false)]
    public delegate void IReportEvent_NoDataEventHandler(ref bool pCancel);
    [ComVisible(false)]
    public delegate void IReportEvent_BeforeFormatPageEventHandler(int PageNumber);
    [ComVisible(false)]
    public delegate void IReportEvent_AfterFormatPageEventHandler(int PageNumber);
    /// <summary>
    /// Keeps ref on reportFieldArray and useDefault, so values a handler assigns flow back just as
    /// they do through the interface method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IReportEvent_FieldMappingEventHandler([MarshalAs(UnmanagedType.Struct)] ref object reportFieldArray, [MarshalAs(UnmanagedType.Struct)] object databaseFieldArray, ref bool useDefault);
}
