/*
 * Declares a managed proxy for a COM report object. Every method and property getter is extern
 * with InternalCall, so no logic runs in managed code. Writing `new ReportClass()` makes the
 * runtime create the registered COM class whose CLSID is the Guid below, and every later call
 * crosses into that object. Strings travel as BSTRs, object parameters as VARIANTs and window
 * handles as plain ints, and many results come back through out parameters. Several names are
 * overloaded with different parameter lists, so the argument types a caller passes decide which
 * COM entry point runs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRAXDDRT
{
	/// <summary>
	/// With ClassInterfaceType.None no class interface is generated, so COM sees the object only
	/// through the interfaces listed on the class. The ComSourceInterfaces string is a
	/// null-separated list ended by a double null, and here it names a single event interface. If
	/// the CLSID is not registered, construction throws a COMException.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("CRAXDDRT.IReportEvent\0\0")]
	[Guid("1F05AB72-8A70-4270-846F-6CB40FB0B9ED")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	public class ReportClass : IReport, Report, IReportEvent_Event, IDReport
	{
		/// <summary>
		/// FHidden only hides this member from type-library browsers; it can still be called. A
		/// null argument binds here rather than to the Save(object) overload, because string is the
		/// more specific type.
		/// </summary>
		[DispId(184)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Save([In][MarshalAs(UnmanagedType.BStr)] string pReportFileName);
		/// <summary>
		/// Each omitted optional object argument is passed by C# as Type.Missing, which marshals as
		/// a "parameter not found" VARIANT. The COM side then applies its own default. For example,
		/// PrintOut(false) sends promptUser as false and the other four as missing.
		/// </summary>
		[DispId(185)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrintOut([In][Optional][MarshalAs(UnmanagedType.Struct)] object promptUser, [In][Optional][MarshalAs(UnmanagedType.Struct)] object numberOfCopy, [In][Optional][MarshalAs(UnmanagedType.Struct)] object collated, [In][Optional][MarshalAs(UnmanagedType.Struct)] object startPageN, [In][Optional][MarshalAs(UnmanagedType.Struct)] object stopPageN);
		/// <summary>
		/// All three strings marshal as BSTRs, and a null .NET string arrives as a null BSTR rather
		/// than an empty one.
		/// </summary>
		[DispId(186)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SelectPrinter([In][MarshalAs(UnmanagedType.BStr)] string pDriverName, [In][MarshalAs(UnmanagedType.BStr)] string pPrinterName, [In][MarshalAs(UnmanagedType.BStr)] string pPortName);
		/// <summary>
		/// Like PrintOut, an omitted promptUser becomes a missing VARIANT and is not sent as false.
		/// </summary>
		[DispId(259)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Export([In][Optional][MarshalAs(UnmanagedType.Struct)] object promptUser);
		[DispId(323)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void CancelPrinting();
		[DispId(325)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void DiscardSavedData();
		[DispId(341)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ReadRecords();
		/// <summary>
		/// pRowN is passed by reference, so the caller must set it before the call and can read
		/// whatever the COM side writes back. The rows return as a single VARIANT whose layout is
		/// decided by the COM object.
		/// </summary>
		[DispId(292)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetNextRows([In] int startRowN, [In] ref int pRowN);
		/// <summary>
		/// The result is typed as the Report interface, not ReportClass, so only the members of
		/// that interface are reachable without a further cast.
		/// </summary>
		[DispId(159)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Report OpenSubreport([In][MarshalAs(UnmanagedType.BStr)] string pSubreportName);
		/// <summary>
		/// pConditionField must be exposable through IDispatch. The two enums marshal as their
		/// underlying integer values.
		/// </summary>
		[DispId(380)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AddGroup([In] short GroupNumber, [In][MarshalAs(UnmanagedType.IDispatch)] object pConditionField, [In] CRGroupCondition Condition, [In] CRSortDirection SortDirection);
		/// <summary>
		/// The window handle travels as a 32-bit int, the same as every hWnd parameter in this
		/// class.
		/// </summary>
		[DispId(381)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetDialogParentWindow([In] int hWnd);
		/// <summary>
		/// The optional int and the optional object behave differently when omitted. arraySize
		/// becomes 0, its default, while reserved becomes a missing VARIANT.
		/// </summary>
		[DispId(471)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AddReportVariable([In] CRReportVariableValueType type, [In][MarshalAs(UnmanagedType.BStr)] string pName, [In][Optional] int arraySize, [In][Optional][MarshalAs(UnmanagedType.Struct)] object reserved);
		/// <summary>
		/// Read and write of a report variable go through GetReportVariableValue and
		/// SetReportVariableValue, keyed by pName. Values cross as VARIANTs, so a boxed int arrives
		/// as VT_I4 and a string as VT_BSTR.
		/// </summary>
		[DispId(472)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetReportVariableValue([In][MarshalAs(UnmanagedType.BStr)] string pName);
		[DispId(473)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetReportVariableValue([In][MarshalAs(UnmanagedType.BStr)] string pName, [In][MarshalAs(UnmanagedType.Struct)] object var);
		/// <summary>
		/// Overload trap: DeleteGroup(2) binds to the DeleteGroup(int hWnd) overload, because an
		/// int literal matches int better than short. To delete group 2 through this overload, pass
		/// (short)2.
		/// </summary>
		[DispId(550)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void DeleteGroup([In] short GroupNumber);
		/// <summary>
		/// A call through a ReportClass reference lands on this public overload. A call through an
		/// IDReport reference goes to the explicit IDReport.PrinterSetup instead, which carries no
		/// DispId.
		/// </summary>
		[DispId(481)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrinterSetup([In] int hWnd);
		[DispId(482)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AutoSetUnboundFieldSource([In] CRBindingMatchType matchType, [In][Optional][MarshalAs(UnmanagedType.Struct)] object bindSubReports);
		/// <summary>
		/// This is the two-argument form; the parameterless SaveAs() is a separate COM entry point.
		/// </summary>
		[DispId(483)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SaveAs([In][MarshalAs(UnmanagedType.BStr)] string pFilePath, [In] CRReportFileFormat fileFormat);
		/// <summary>
		/// Hidden from browsers like the string Save; both group numbers are shorts, so int
		/// arguments need a cast.
		/// </summary>
		[DispId(751)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SwapGroups([In] short sourceGroupN, [In] short targetGroupN);
		[DispId(778)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetUserPaperSize([In] short length, [In] short Width);
		/// <summary>
		/// Takes the same five optional VARIANTs as PrintOut, plus an optional string. An omitted
		/// printFileName is passed as null, not as a missing VARIANT, because only object-typed
		/// optional parameters receive Type.Missing.
		/// </summary>
		[DispId(779)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrintOutEx([In][Optional][MarshalAs(UnmanagedType.Struct)] object promptUser, [In][Optional][MarshalAs(UnmanagedType.Struct)] object numberOfCopy, [In][Optional][MarshalAs(UnmanagedType.Struct)] object collated, [In][Optional][MarshalAs(UnmanagedType.Struct)] object startPageN, [In][Optional][MarshalAs(UnmanagedType.Struct)] object stopPageN, [In][Optional][MarshalAs(UnmanagedType.BStr)] string printFileName);
		/// <summary>
		/// Returns its result directly. The PrinterSetupEx(int, out int) overload delivers the same
		/// kind of value through an out parameter instead.
		/// </summary>
		[DispId(791)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int PrinterSetupEx([In] int hWnd);
		/// <summary>
		/// This and the other get*DefaultSize members return width and height only through out
		/// ints. The caller need not initialise them and receives whatever the COM side writes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getFieldDefaultSize([In][MarshalAs(UnmanagedType.Interface)] IFieldDefinition pFieldDefinition, out int pWidth, out int pHeight);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getTextObjectDefaultSize(out int pWidth, out int pHeight);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getSpecialVarDefaultSize([In] CRSpecialVarType specialVarType, out int pWidth, out int pHeight);
		/// <summary>
		/// The flag and a single description come back through out parameters. canUndoEx returns
		/// the descriptions as one VARIANT instead.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void canUndo(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppCommandDescription);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void canRedo(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppCommandDescription);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void performUndo();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void performRedo();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void formatSections([In][MarshalAs(UnmanagedType.Interface)] Section pSection);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void insertGroup();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void insertGrandTotal([In][MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void insertSubtotal([In][MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void insertSummary([In][MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void editReportRecordSortOrder([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void editGroupSortOrder([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.Interface)] IReportObject pReportObject);
		/// <summary>
		/// This is one of the few designer calls that returns a value. pData must be
		/// IDispatch-capable, and designers travels as a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool reportExpert([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.IDispatch)] object pData, [In][MarshalAs(UnmanagedType.Struct)] object designers);
		/// <summary>
		/// Its eight out values match, in the same order, the eight inputs of setReportViewOptions.
		/// A caller can read all eight, change one, and pass all eight back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getReportViewOptions(out bool pShowRuler, out bool pShowGrid, out bool pSnapToGrid, out int pGridSize, out bool pShowFieldView, out bool pShowHiddenSection, out bool pShowFieldsAlphabetically, out bool pShowTablesAlphabetically);
		/// <summary>
		/// Second DeleteGroup overload. It takes a window handle, not a group number, and is the
		/// one chosen for any plain int argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void DeleteGroup([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getPictureSize([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, out int pWidth, out int pHeight, out bool pCancel);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void cancelInsertOleObject();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getOleSize(out int pWidth, out int pHeight, out bool pCancel);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getCrossTabDefaultSize(out int pWidth, out int pHeight);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void insertChart([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.Interface)] CrossTabObject pCrossTabObject);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getSubreportDefaultSize(out int pWidth, out int pHeight);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setPrintDate();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeSummaryInfo([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setDatabaseLocation([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.IDispatch)] object pData);
		/// <summary>
		/// Returns a bool straight from the COM object, with no caching on this side; each call
		/// makes a fresh round trip.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool canEnableLogOffServer();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void LogOnServer();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void LogOffServer();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setAliasName([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool canDoDatabaseVisualLink();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool canDoDatabaseSetAliasName();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void doDatabaseVisualLink([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeReportOptions([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void fileOptions([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeGroupExpert([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int getNSummaryFieldsInGroup();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void editRecordSelectionFormula([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void editGroupSelectionFormula([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getDesignerStartOptions(out bool pAddViewer, out bool pSetViewerStartPage, out bool pPromptToAddViewer);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setDesignerStartOptions([In] bool promptToAddViewer);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void verifyDatabase([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.IDispatch)] object pData);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void newFormula([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changePageSetup([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void addDatabase([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.IDispatch)] object pData);
		/// <summary>
		/// objectList is a VARIANT, so a .NET object[] passed here marshals as a SAFEARRAY of
		/// VARIANTs. The same applies to every objectList parameter below.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void deleteReportObjects([In][MarshalAs(UnmanagedType.Struct)] object objectList);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void formatReportObjects([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		/// <summary>
		/// The font crosses as the IFontDisp interface from the stdole library, not as a .NET font
		/// type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeMultipleObjectFont([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")] stdole.IFontDisp pFont);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeMultipleObjectAlignment([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In] CRAlignment alignment);
		/// <summary>
		/// Nothing in this class ties this call to endChangingReportObjects. Any required pairing
		/// is enforced, if at all, by the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void startChangingReportObjects([In] CRChangeObjectType changeType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void endChangingReportObjects();
		/// <summary>
		/// Takes a start section with x/y offsets and a separate end section with its own offsets,
		/// all passed as ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void moveOneReportObject([In][MarshalAs(UnmanagedType.Interface)] IReportObject pObject, [In][MarshalAs(UnmanagedType.Interface)] Section pSection, [In] int xOffset, [In] int yOffset, [In][MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int xEndOffset, [In] int yEndOffset);
		/// <summary>
		/// The four ints give the new rectangle, followed by the start and end sections and the end
		/// offsets.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void resizeOneReportObject([In][MarshalAs(UnmanagedType.Interface)] IReportObject pObject, [In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In][MarshalAs(UnmanagedType.Interface)] Section pSection, [In][MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int xEndOffset, [In] int yEndOffset);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void showSQLQuery([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void canShowSQLQuery(out bool pShowSQLQuery);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void newParameterField([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void deleteGroupByGroupSection([In][MarshalAs(UnmanagedType.Interface)] Section pSection);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void selectExpert([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
		/// <summary>
		/// Explicit interface implementation, reachable only through an IDReport reference. It
		/// shares its name and signature with the public PrinterSetup but is a separate entry.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IDReport.PrinterSetup([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void reenterReportExpert([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In][MarshalAs(UnmanagedType.IDispatch)] object pVBComponents, [In][MarshalAs(UnmanagedType.Struct)] object designers);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void styleExpert([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void storeProcParam([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void canStoreProcParam(out bool pStoreProcParam);
		/// <summary>
		/// The storage object crosses as a raw IUnknown. The same applies to Save(object).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void doSaveCopyAs([In][MarshalAs(UnmanagedType.IUnknown)] object pStgSave);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void newRunningTotalField([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool needSQLExpressions();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void newSQLExpressionField([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ConvertDatabaseDriver();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void addDataEnvironment([In][MarshalAs(UnmanagedType.IDispatch)] object pData, [In][MarshalAs(UnmanagedType.BStr)] string pString);
		/// <summary>
		/// The ComAliasName only records the type-library name of the enum; the value still
		/// marshals as its integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getUnboundFieldDefaultSize([In][ComAliasName("CRAXDDRT.CRFieldValueType")] CRFieldValueType unboundFieldType, out int pWidth, out int pHeight);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void insertRunningTotal([In][MarshalAs(UnmanagedType.Interface)] FieldObject pFieldObject);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void findTextInDesigner([In][MarshalAs(UnmanagedType.Interface)] IReportObject pObject, [In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool canFindTextInDesigner();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeReportHierarchicalOptions([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		/// <summary>
		/// Returns a raw IUnknown as object. The caller must cast it to whatever interface it
		/// expects.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object getReportInfoStream();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool enableInsertSummary();
		/// <summary>
		/// Parameterless overload of SaveAs, separate from SaveAs(string, CRReportFileFormat).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SaveAs();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void registerCRVBDesigner([In] bool checkIfRegistered, [In][MarshalAs(UnmanagedType.BStr)] string registerKey);
		/// <summary>
		/// Descriptions arrive as a VARIANT, typically an array. performUndoEx and performRedoEx
		/// then take a count of steps.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void canUndoEx(out bool pBool, [MarshalAs(UnmanagedType.Struct)] out object ppCommandDescriptions);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void canRedoEx(out bool pBool, [MarshalAs(UnmanagedType.Struct)] out object ppCommandDescriptions);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void performUndoEx([In] int Count);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void performRedoEx([In] int Count);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool isOLAPReport();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeMultipleObjectFontName([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In][MarshalAs(UnmanagedType.BStr)] string pFontName);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeMultipleObjectFontSize([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In] short pFontSize);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void changeMultipleObjectFontStyle([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In] CRChangeFontStyle style, [In] bool bl);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setReportAlerts([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		/// <summary>
		/// Search results come back through the out int `results`, and options is passed as a raw
		/// int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void findTextInDesignerInVS([In][MarshalAs(UnmanagedType.Interface)] IReportObject pStartObject, [In][MarshalAs(UnmanagedType.Interface)] IReportObject pCurrentObject, [In] bool skipEndOfDoc, [In][MarshalAs(UnmanagedType.BStr)] string pSearchString, [In] int options, out int results);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void MarkAll([In][MarshalAs(UnmanagedType.BStr)] string pSearchString, [In] int options, out int results);
		/// <summary>
		/// Save overload for an IUnknown storage; string arguments bind to the other Save instead.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Save([In][MarshalAs(UnmanagedType.IUnknown)] object pStgSave);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setWorkingEnvironment([In] CRWorkingEnvironment workingEnv);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void EnumFontFamilies([MarshalAs(UnmanagedType.Struct)] out object fontfaceNames);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void EnumFontSizes([In][MarshalAs(UnmanagedType.BStr)] string faceName, [MarshalAs(UnmanagedType.Struct)] out object fontSizes);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetCssClass([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		/// <summary>
		/// Returns an OLE_HANDLE as an int; the caller gets a handle value, not a managed object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: ComAliasName("stdole.OLE_HANDLE")]
		public virtual extern int getStorage();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool IsFileVersionCompatible();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void doFullSave();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void handsOffStorage();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void formulaWorkshop([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd);
		/// <summary>
		/// out-parameter twin of PrinterSetupEx(int), which returns its int directly.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrinterSetupEx([In][ComAliasName("stdole.OLE_HANDLE")] int hWnd, out int retVal);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool getSaveDataWithReport();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setSaveDataWithReport([In] bool bl);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void updateUseDummyData();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setDialogFont([In][MarshalAs(UnmanagedType.BStr)] string faceName, [In] short fontSize);
		/// <summary>
		/// Input order matches getReportViewOptions, so values can round-trip between the two
		/// without reordering.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void setReportViewOptions([In] bool bShowRuler, [In] bool bShowGrid, [In] bool bSnapToGrid, [In] int lGridSize, [In] bool bShowFieldView, [In] bool bShowHiddenSection, [In] bool bShowFieldsAlphabetically, [In] bool bShowTablesAlphabetically);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void copyMultiObjectsToClipboard([In][MarshalAs(UnmanagedType.Struct)] object objectList, [In][MarshalAs(UnmanagedType.Struct)] object sectionOffsetList);
		/// <summary>
		/// All six arguments are VARIANTs, so arrays and coordinates must be boxed or packed as
		/// arrays before the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void pasteMultiObjectsFromClipboard([In][MarshalAs(UnmanagedType.Struct)] object sectionList, [In][MarshalAs(UnmanagedType.Struct)] object endSectionList, [In][MarshalAs(UnmanagedType.Struct)] object contentRectList, [In][MarshalAs(UnmanagedType.Struct)] object undroppableObjectIndexList, [In][MarshalAs(UnmanagedType.Struct)] object docPtX, [In][MarshalAs(UnmanagedType.Struct)] object docPtY);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void getZoomModeOption(out int retVal);
		/// <summary>
		/// Only a getter is declared here. Each read of Sections is a COM call that returns an
		/// interface reference.
		/// </summary>
		public virtual extern Sections Sections
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}
		public virtual extern FormulaFieldDefinitions FormulaFields
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}
		public virtual extern GroupNameFieldDefinitions GroupNameFields
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}
		public virtual extern SQLExpressionFieldDefinitions SQLExpressionFields
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}
		/// <summary>
		/// No setter is declared on this class, so assigning RecordSelectionFormula through a
		/// ReportClass reference does not compile. The value arrives as a BSTR.
		/// </summary>
		public virtual extern string RecordSelectionFormula
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}
		public virtual extern string GroupSelectionFormula
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}
		/// <summary>
		/// Read-only int fetched from the COM object on every access.
		/// </summary>
		public virtual extern int LastGetFormulaSyntax
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
	}
}
