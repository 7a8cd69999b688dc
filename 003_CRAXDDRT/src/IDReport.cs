/*
 * Declares a managed view of a native COM interface for driving a report designer from .NET code.
 * Its operations cover sizing new objects, undo and redo, inserting groups and totals, opening
 * dialogs parented to a window, editing several objects at once, clipboard copy and paste, and
 * saving to storage. The interface derives directly from IUnknown, so every call goes through the
 * native vtable in declaration order rather than through IDispatch name lookup. No method has a
 * managed body; the runtime forwards each call to the COM object. No member uses PreserveSig, so a
 * failing HRESULT surfaces as a managed exception, and any declared return value comes from the
 * trailing retval slot.
 */
namespace CRAXDDRT {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID must match the interface ID the native object accepts in QueryInterface; if it does
    /// not, casting a COM object to this type throws InvalidCastException. InterfaceIsIUnknown
    /// makes the member order below the vtable layout, so inserting, removing or reordering any
    /// member shifts every later slot and sends calls to the wrong native method. The TypeLibType
    /// flags are metadata only and do not change how calls are made.
    /// </summary>
    [ComImport, Guid("2B78E400-E7D0-49BF-8F16-CFD6324DB307"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation)]
    public interface IDReport {
        
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getFieldDefaultSize([In, MarshalAs(UnmanagedType.Interface)] IFieldDefinition pFieldDefinition, out int pWidth, out int pHeight);
        /// <summary>
        /// Like the other default-size getters, this returns width and height together through out
        /// parameters from one native call; unlike the field, special-variable and unbound-field
        /// variants, it takes no input describing the object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getTextObjectDefaultSize(out int pWidth, out int pHeight);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getSpecialVarDefaultSize([In] CRSpecialVarType specialVarType, out int pWidth, out int pHeight);
        /// <summary>
        /// One call yields both whether a step exists and its description as a string marshaled
        /// from a BSTR. The Ex variants further down return descriptions as a VARIANT and pair with
        /// step-counted undo and redo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void canUndo(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppCommandDescription);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void canRedo(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppCommandDescription);
        /// <summary>
        /// performUndo and performRedo take no arguments and return nothing, so in this interface
        /// only canUndo and canRedo report beforehand whether a step is available; a native failure
        /// arrives only as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void performUndo();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void performRedo();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatSections([In, MarshalAs(UnmanagedType.Interface)] Section pSection);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertGroup();
        /// <summary>
        /// Grand total, subtotal, summary and running-total insertion each take a single
        /// FieldObject and return nothing, so success is signalled only by the absence of an
        /// exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertGrandTotal([In, MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSubtotal([In, MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSummary([In, MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
        /// <summary>
        /// Many methods take hWnd as an int tagged with the stdole.OLE_HANDLE alias. It is a 32-bit
        /// value, so a handle held as IntPtr has to be converted before the call. ComAliasName only
        /// records the type library name and performs no conversion.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void editReportRecordSortOrder([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void editGroupSortOrder([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.Interface)] IReportObject pReportObject);
        /// <summary>
        /// reportExpert returns its bool through the retval slot. designers is marshaled as a
        /// VARIANT (UnmanagedType.Struct on object), so it can carry any variant-compatible value.
        /// pData must be an object the marshaler can expose as IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool reportExpert([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.IDispatch)] object pData, [In, MarshalAs(UnmanagedType.Struct)] object designers);
        /// <summary>
        /// The eight out values come in the same order as the parameters of setReportViewOptions,
        /// so a caller can read the current settings, change one, and write all eight back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getReportViewOptions(out bool pShowRuler, out bool pShowGrid, out bool pSnapToGrid, out int pGridSize, out bool pShowFieldView, out bool pShowHiddenSection, out bool pShowFieldsAlphabetically, out bool pShowTablesAlphabetically);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteGroup([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Besides the two dimensions, the picture and OLE size queries return a cancel flag
        /// through a third out parameter; getPictureSize takes a parent window, getOleSize does
        /// not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getPictureSize([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, out int pWidth, out int pHeight, out bool pCancel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void cancelInsertOleObject();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getOleSize(out int pWidth, out int pHeight, out bool pCancel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getCrossTabDefaultSize(out int pWidth, out int pHeight);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertChart([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.Interface)] CrossTabObject pCrossTabObject);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getSubreportDefaultSize(out int pWidth, out int pHeight);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setPrintDate();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeSummaryInfo([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setDatabaseLocation([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.IDispatch)] object pData);
        /// <summary>
        /// This query returns its answer as the method result, while canShowSQLQuery and
        /// canStoreProcParam below return theirs through an out parameter, so the two shapes are
        /// called differently from C#.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canEnableLogOffServer();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LogOnServer();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LogOffServer();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setAliasName([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canDoDatabaseVisualLink();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canDoDatabaseSetAliasName();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void doDatabaseVisualLink([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeReportOptions([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void fileOptions([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeGroupExpert([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Returns a plain 32-bit count; no argument selects which group is counted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        int getNSummaryFieldsInGroup();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void editRecordSelectionFormula([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void editGroupSelectionFormula([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Three flags are read here, but setDesignerStartOptions below accepts only the prompt
        /// flag, so the other two cannot be written back through this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getDesignerStartOptions(out bool pAddViewer, out bool pSetViewerStartPage, out bool pPromptToAddViewer);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setDesignerStartOptions([In] bool promptToAddViewer);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void verifyDatabase([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.IDispatch)] object pData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void newFormula([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changePageSetup([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void addDatabase([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.IDispatch)] object pData);
        /// <summary>
        /// objectList is passed as a VARIANT, the same untyped convention used by the other
        /// multi-object methods for formatting, fonts, alignment and the clipboard, so the compiler
        /// does not check what the list contains.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void deleteReportObjects([In, MarshalAs(UnmanagedType.Struct)] object objectList);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formatReportObjects([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The font goes across as a stdole.IFontDisp interface pointer rather than as separate
        /// name, size and style values; the FontName, FontSize and FontStyle variants below change
        /// one attribute at a time.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeMultipleObjectFont([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] stdole.IFontDisp pFont);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeMultipleObjectAlignment([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In] CRAlignment alignment);
        /// <summary>
        /// startChangingReportObjects and endChangingReportObjects pass no token linking one to the
        /// other, so any pairing between them is kept only in the native object's own state.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void startChangingReportObjects([In] CRChangeObjectType changeType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void endChangingReportObjects();
        /// <summary>
        /// A move gives a start section with x and y offsets and an end section with end offsets; a
        /// resize adds the Left, Top, Right and Bottom bounds before the same section and
        /// end-offset arguments. All coordinates are signed 32-bit ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void moveOneReportObject([In, MarshalAs(UnmanagedType.Interface)] IReportObject pObject, [In, MarshalAs(UnmanagedType.Interface)] Section pSection, [In] int xOffset, [In] int yOffset, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int xEndOffset, [In] int yEndOffset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void resizeOneReportObject([In, MarshalAs(UnmanagedType.Interface)] IReportObject pObject, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, MarshalAs(UnmanagedType.Interface)] Section pSection, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int xEndOffset, [In] int yEndOffset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void showSQLQuery([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void canShowSQLQuery(out bool pShowSQLQuery);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void newParameterField([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void deleteGroupByGroupSection([In, MarshalAs(UnmanagedType.Interface)] Section pSection);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void selectExpert([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrinterSetup([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Takes the same window and designers VARIANT as reportExpert, but passes its IDispatch
        /// argument as pVBComponents and returns no bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void reenterReportExpert([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In, MarshalAs(UnmanagedType.IDispatch)] object pVBComponents, [In, MarshalAs(UnmanagedType.Struct)] object designers);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void styleExpert([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void storeProcParam([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void canStoreProcParam(out bool pStoreProcParam);
        /// <summary>
        /// The storage argument is typed only as IUnknown, so the marshaler passes the object's
        /// IUnknown pointer with no type check on the managed side; Save below takes it the same
        /// way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void doSaveCopyAs([In, MarshalAs(UnmanagedType.IUnknown)] object pStgSave);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void newRunningTotalField([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool needSQLExpressions();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void newSQLExpressionField([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ConvertDatabaseDriver();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void addDataEnvironment([In, MarshalAs(UnmanagedType.IDispatch)] object pData, [In, MarshalAs(UnmanagedType.BStr)] string pString);
        /// <summary>
        /// The enum value crosses as its underlying integer, and ComAliasName ties it to its type
        /// library name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getUnboundFieldDefaultSize([In, ComAliasName("CRAXDDRT.CRFieldValueType")] CRFieldValueType unboundFieldType, out int pWidth, out int pHeight);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertRunningTotal([In, MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void findTextInDesigner([In, MarshalAs(UnmanagedType.Interface)] IReportObject pObject, [In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canFindTextInDesigner();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeReportHierarchicalOptions([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The result comes back as a bare IUnknown object; the caller must cast it to a specific
        /// COM interface to use it, and that cast issues a QueryInterface that can fail.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object getReportInfoStream();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool enableInsertSummary();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAs();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void registerCRVBDesigner([In] bool checkIfRegistered, [In, MarshalAs(UnmanagedType.BStr)] string registerKey);
        /// <summary>
        /// The descriptions arrive as a VARIANT in an object whose runtime type depends on what the
        /// native side fills in, so callers must test its type before indexing it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void canUndoEx(out bool pBool, [Out, MarshalAs(UnmanagedType.Struct)] out object ppCommandDescriptions);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void canRedoEx(out bool pBool, [Out, MarshalAs(UnmanagedType.Struct)] out object ppCommandDescriptions);
        /// <summary>
        /// Count is a signed 32-bit value with no bound declared here; zero, negative or oversized
        /// counts are left to the native implementation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void performUndoEx([In] int Count);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void performRedoEx([In] int Count);
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool isOLAPReport();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeMultipleObjectFontName([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In, MarshalAs(UnmanagedType.BStr)] string pFontName);
        /// <summary>
        /// Font size is passed as a 16-bit short, the same width setDialogFont uses for its size.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeMultipleObjectFontSize([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In] short pFontSize);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeMultipleObjectFontStyle([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In] CRChangeFontStyle style, [In] bool bl);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setReportAlerts([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The search options are a raw int with no enum attached, so their bit meanings are not
        /// declared here; the outcome comes back only through the results out parameter, as it does
        /// for MarkAll.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void findTextInDesignerInVS([In, MarshalAs(UnmanagedType.Interface)] IReportObject pStartObject, [In, MarshalAs(UnmanagedType.Interface)] IReportObject pCurrentObject, [In] bool skipEndOfDoc, [In, MarshalAs(UnmanagedType.BStr)] string pSearchString, [In] int options, out int results);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkAll([In, MarshalAs(UnmanagedType.BStr)] string pSearchString, [In] int options, out int results);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Save([In, MarshalAs(UnmanagedType.IUnknown)] object pStgSave);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setWorkingEnvironment([In] CRWorkingEnvironment workingEnv);
        /// <summary>
        /// The face names arrive as a VARIANT in an untyped object; one of those names is what
        /// EnumFontSizes below expects as faceName.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EnumFontFamilies([Out, MarshalAs(UnmanagedType.Struct)] out object fontfaceNames);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EnumFontSizes([In, MarshalAs(UnmanagedType.BStr)] string faceName, [Out, MarshalAs(UnmanagedType.Struct)] out object fontSizes);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetCssClass([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The result is an int carrying the OLE_HANDLE alias, not an interface pointer, so it
        /// cannot be cast to a COM interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("stdole.OLE_HANDLE")]
        int getStorage();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsFileVersionCompatible();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void doFullSave();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void handsOffStorage();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void formulaWorkshop([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Unlike PrinterSetup, which returns nothing, this variant also reports a 32-bit result
        /// through retVal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrinterSetupEx([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, out int retVal);
        /// <summary>
        /// This getter and setSaveDataWithReport below read and write the same single bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool getSaveDataWithReport();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setSaveDataWithReport([In] bool bl);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void updateUseDummyData();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setDialogFont([In, MarshalAs(UnmanagedType.BStr)] string faceName, [In] short fontSize);
        /// <summary>
        /// The eight arguments match the order of getReportViewOptions' out parameters. Several
        /// neighbouring arguments share the bool type, so swapping two of them compiles without
        /// warning and silently changes a different setting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setReportViewOptions([In] bool bShowRuler, [In] bool bShowGrid, [In] bool bSnapToGrid, [In] int lGridSize, [In] bool bShowFieldView, [In] bool bShowHiddenSection, [In] bool bShowFieldsAlphabetically, [In] bool bShowTablesAlphabetically);
        /// <summary>
        /// Objects and section offsets are passed as two separate VARIANTs, and any correspondence
        /// between their entries is not checked on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void copyMultiObjectsToClipboard([In, MarshalAs(UnmanagedType.Struct)] object objectList, [In, MarshalAs(UnmanagedType.Struct)] object sectionOffsetList);
        /// <summary>
        /// All six paste arguments are untyped VARIANTs, so the compiler checks none of their
        /// shapes or lengths.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void pasteMultiObjectsFromClipboard([In, MarshalAs(UnmanagedType.Struct)] object sectionList, [In, MarshalAs(UnmanagedType.Struct)] object endSectionList, [In, MarshalAs(UnmanagedType.Struct)] object contentRectList, [In, MarshalAs(UnmanagedType.Struct)] object undroppableObjectIndexList, [In, MarshalAs(UnmanagedType.Struct)] object docPtX, [In, MarshalAs(UnmanagedType.Struct)] object docPtY);
        /// <summary>
        /// The zoom mode comes back through an out int rather than a return value, so callers need
        /// a local variable to receive it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void getZoomModeOption(out int retVal);
    }
}
