namespace CRAXDDRT
{
  using System;
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  using System.Collections;

  [Guid("AF37677C-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRSpecialVarType : int
  {
    crSVTPrintDate = 0,
    crSVTPrintTime = 1,
    crSVTModificationDate = 2,
    crSVTModificationTime = 3,
    crSVTDataDate = 4,
    crSVTDataTime = 5,
    crSVTRecordNumber = 6,
    crSVTPageNumber = 7,
    crSVTGroupNumber = 8,
    crSVTTotalPageCount = 9,
    crSVTReportTitle = 10,
    crSVTReportComments = 11,
    crSVTRecordSelection = 12,
    crSVTGroupSelection = 13,
    crSVTFilename = 14,
    crSVTFileAuthor = 15,
    crSVTFileCreationDate = 16,
    crSVTPageNofM = 17,
  }

  public enum CRStringFieldConditionFormulaType : int
  {
    crTextInterpretationConditionFormulaType = 200,
  }

  public enum CRSubreportConditionFormulaType : int
  {
    crCaptionConditionFormulaType = 220,
    crDrillDownTabTextConditionFormulaType = 221,
  }

  [Guid("AF37677D-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRSummaryType : int
  {
    crSTSum = 0,
    crSTAverage = 1,
    crSTSampleVariance = 2,
    crSTSampleStandardDeviation = 3,
    crSTMaximum = 4,
    crSTMinimum = 5,
    crSTCount = 6,
    crSTPopVariance = 7,
    crSTPopStandardDeviation = 8,
    crSTDistinctCount = 9,
    crSTDCorrelation = 10,
    crSTDCovariance = 11,
    crSTDWeightedAvg = 12,
    crSTDMedian = 13,
    crSTDPercentile = 14,
    crSTDNthLargest = 15,
    crSTDNthSmallest = 16,
    crSTDMode = 17,
    crSTDNthMostFrequent = 18,
    crSTDPercentage = 19,
  }

  public enum CRTableDifferences : int
  {
    crTDOK = 0,
    crTDDatabaseNotFound = 1,
    crTDServerNotFound = 2,
    crTDServerNotOpened = 4,
    crTDAliasChanged = 8,
    crTDIndexesChanged = 16,
    crTDDriverChanged = 32,
    crTDDictionaryChanged = 64,
    crTDFileTypeChanged = 128,
    crTDRecordSizeChanged = 256,
    crTDAccessChanged = 512,
    crTDParametersChanged = 1024,
    crTDLocationChanged = 2048,
    crTDDatabaseOtherChanges = 4096,
    crTDNumberFieldChanged = 65536,
    crTDFieldOtherChanges = 131072,
    crTDFieldNameChanged = 262144,
    crTDFieldDescChanged = 524288,
    crTDFieldTypeChanged = 1048576,
    crTDFieldSizeChanged = 2097152,
    crTDNativeFieldTypeChanged = 4194304,
    crTDNativeFieldOffsetChanged = 8388608,
    crTDNativeFieldSizeChanged = 16777216,
    crTDFieldDecimalPlacesChanged = 33554432,
  }

  [Guid("AF3767B4-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRTextFormat : int
  {
    crStandardText = 0,
    crRTFText = 1,
    crHTMLText = 2,
  }

  [Guid("AF376777-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRTimeBase : int
  {
    cr12Hour = 0,
    cr24Hour = 1,
  }

  public enum CRTimeFieldFormatConditionFormulaType : int
  {
    crTimeBaseConditionFormulaType = 160,
    crAMPMFormatConditionFormulaType = 161,
    crHourFormatConditionFormulaType = 162,
    crMinuteFormatConditionFormulaType = 163,
    crSecondFormatConditionFormulaType = 164,
    crPMStringConditionFormulaType = 165,
    crAMStringConditionFormulaType = 166,
    crMinuteSecondSeparatorConditionFormulaType = 167,
    crHourMinuteSeparatorConditionFormulaType = 168,
  }

  [Guid("AF376782-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRTopBottomNGroupSortOrder : int
  {
    crAllGroupsUnsorted = 0,
    crAllGroupsSorted = 1,
    crTopNGroups = 2,
    crBottomNGroups = 3,
    crUnknownGroupsSortOrder = 10,
  }

  [Guid("AF3767B8-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRValueFormatType : int
  {
    crIncludeFieldValues = 1,
    crIncludeHiddenFields = 2,
    crAllowComplexFieldFormatting = 4,
  }

  [Guid("AF3767A1-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRViewingAngle : int
  {
    crStandardView = 1,
    crTallView = 2,
    crTopView = 3,
    crDistortedView = 4,
    crShortView = 5,
    crGroupEyeView = 6,
    crGroupEmphasisView = 7,
    crFewSeriesView = 8,
    crFewGroupsView = 9,
    crDistortedStdView = 10,
    crThickGroupsView = 11,
    crShorterView = 12,
    crThickSeriesView = 13,
    crThickStdView = 14,
    crBirdsEyeView = 15,
    crMaxView = 16,
  }

  [Guid("2B78E3B6-E7D0-49BF-8F16-CFD6324DB307")]
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  public enum CRWorkingEnvironment : int
  {
    crVB = 0,
    crVS7 = 1,
  }

  [Guid("AF376773-6120-4E28-96DD-63FD2DC27B7A")]
  public enum CRYearType : int
  {
    crShortYear = 0,
    crLongYear = 1,
    crNoYear = 2,
  }

  [ComImport]
  [Guid("7ED05A6C-C14C-4478-8C7F-2A758479D344")]
  [ClassInterface(ClassInterfaceType.None)]
  public class ConnectionPropertiesClass : INameValuePairs,
    ConnectionProperties, IEnumerable
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-4)]    
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]    
    public virtual extern System.Collections.IEnumerator GetEnumerator();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(230)]    
    public virtual extern void Add([MarshalAs(UnmanagedType.BStr), In] string Name, [MarshalAs(UnmanagedType.Struct), In] object Value);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(377)]    
    public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In] object index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(782)]    
    public virtual extern void DeleteAll();

  }
  
  [ComImport]
  [ClassInterface(ClassInterfaceType.None)]
  [Guid("82F376AA-71FC-4139-B24C-06EF1A57FF4C")]
  public class CrossTabGroupClass : ICrossTabGroup, CrossTabGroup
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [DispId(572)]    
    [return: MarshalAs(UnmanagedType.Interface)]    
    public virtual extern IFieldDefinition get_Field();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [DispId(572)]    
    public virtual extern void set_Field([MarshalAs(UnmanagedType.Struct), In] object ppField);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [DispId(722)]    
    [return: MarshalAs(UnmanagedType.Struct)]    
    public virtual extern object get_SpecifiedGroups();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [DispId(722)]    
    public virtual extern void set_SpecifiedGroups([MarshalAs(UnmanagedType.Struct), In] ref object pSpecifedGroupArray);

  }
  
  /// <summary>
  ///    <para>A collection of CrossTab groups.</para>
  /// </summary>
  [ComImport]
  [Guid("BF0BFA20-2CFE-4B67-933C-19AC59151879")]
  [ClassInterface(ClassInterfaceType.None)]
  public class CrossTabGroupsClass : ICrossTabGroups, CrossTabGroups, IEnumerable
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-4)]    
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]    
    public virtual extern System.Collections.IEnumerator GetEnumerator();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(230)]    
    [return: MarshalAs(UnmanagedType.Interface)]    
    public virtual extern CrossTabGroup Add([MarshalAs(UnmanagedType.Struct), In] object Field);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(377)]    
    public virtual extern void Delete([In] int index);

  }
  
  [ComImport]
  [ClassInterface(ClassInterfaceType.None)]
  [Guid("284814E5-674C-493A-96AE-B98480D400EF")]
  public class CrossTabObjectClass : ICrossTabObject, CrossTabObject, IDCrossTabObject
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void getCursorHitInfo([In] int xOffset, [In] int yOffset, [MarshalAs(UnmanagedType.Interface)] out IReportObject ppReportObject, out CRGridObjectCursorHitType hit);

    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern Boolean canDoTopN();

  }
  
  [ComImport]
  [Guid("9D0D967C-E5DF-493D-9258-15964F49F6AC")]
  [ClassInterface(ClassInterfaceType.None)]
  public class DatabaseClass : IDatabase, Database
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(228)]    
    public virtual extern void LogOnServer([MarshalAs(UnmanagedType.BStr), In] string pDllName, [MarshalAs(UnmanagedType.BStr), In] string pServerName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pDatabaseName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pUserID, [MarshalAs(UnmanagedType.Struct), In, Optional] object pPassword);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(229)]    
    public virtual extern void LogOffServer([MarshalAs(UnmanagedType.BStr), In] string pDllName, [MarshalAs(UnmanagedType.BStr), In] string pServerName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pDatabaseName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pUserID, [MarshalAs(UnmanagedType.Struct), In, Optional] object pPassword);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(234)]    
    public virtual extern void SetDataSource([MarshalAs(UnmanagedType.Struct), In] object data, [MarshalAs(UnmanagedType.Struct), In, Optional] object dataTag, [MarshalAs(UnmanagedType.Struct), In, Optional] object tableNumber);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(322)]    
    public virtual extern void Verify();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(539)]    
    public virtual extern void AddOLEDBSource([MarshalAs(UnmanagedType.BStr)] string pConnectionString, [MarshalAs(UnmanagedType.BStr)] string pTableName);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(540)]    
    public virtual extern void AddADOCommand([MarshalAs(UnmanagedType.Struct)] object pConnection, [MarshalAs(UnmanagedType.Struct)] object pCommand);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(545)]    
    public virtual extern void LogOnServerEx([MarshalAs(UnmanagedType.BStr), In] string pDllName, [MarshalAs(UnmanagedType.BStr), In] string pServerName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pDatabaseName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pUserID, [MarshalAs(UnmanagedType.Struct), In, Optional] object pPassword, [MarshalAs(UnmanagedType.Struct), In, Optional] object pServerType, [MarshalAs(UnmanagedType.Struct), In, Optional] object pConnectionString);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(725)]    
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]    
    public virtual extern void LogOnServerWithPrivateInfo([MarshalAs(UnmanagedType.BStr), In] string pDllName, [MarshalAs(UnmanagedType.Struct), In] object privateInfo);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(721)]    
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]    
    public virtual extern void ConvertDatabaseDriver([MarshalAs(UnmanagedType.BStr), In] string pDllName, [In] Boolean blDoImmediateConvert);

  }
  
  [ComImport]
  [Guid("F1CC42B5-7C21-4BE2-A8CA-9F548723ECF7")]
  [ClassInterface(ClassInterfaceType.None)]
  public class DatabaseFieldDefinitionClass : IDatabaseFieldDefinition, DatabaseFieldDefinition, IFieldDefinition, IDDatabaseFieldDefinition
  {
    extern CRFieldKind IFieldDefinition.Kind
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }

    [ComAliasName("CRAXDDRT.CRFieldValueType")]    
    extern CRFieldValueType IFieldDefinition.ValueType
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: ComAliasName("CRAXDDRT.CRFieldValueType")]
      get;
    }

    extern Int16 IFieldDefinition.NumberOfBytes
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }

    extern string IFieldDefinition.Name
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.BStr)]
      get;
    }

    extern object IFieldDefinition.Value
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Struct)]
      get;
    }

    extern Report IFieldDefinition.Parent
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }

    extern object IFieldDefinition.PreviousValue
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Struct)]
      get;
    }

    extern object IFieldDefinition.NextValue
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Struct)]
      get;
    }

    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void browseData([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);

  }
  
  [ComImport]
  [Guid("122DF702-9049-4C89-876E-DC0D5275937E")]
  [ClassInterface(ClassInterfaceType.None)]
  public class DatabaseFieldDefinitionsClass : IDatabaseFieldDefinitions, DatabaseFieldDefinitions, IEnumerable
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-4)]    
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]    
    public virtual extern System.Collections.IEnumerator GetEnumerator();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(750)]    
    [return: MarshalAs(UnmanagedType.Interface)]    
    public virtual extern DatabaseFieldDefinition GetItemByName([MarshalAs(UnmanagedType.BStr), In] string Name);

  }
  
  [ComImport]
  [ClassInterface(ClassInterfaceType.None)]
  [Guid("DA957640-C10D-48D2-874D-7CD84E5A4570")]
  public class DatabaseTableClass : IDatabaseTable, DatabaseTable, IDDatabaseTable
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(233)]    
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]    
    public virtual extern void SetPrivateData([In] int dataTag, [MarshalAs(UnmanagedType.Struct), In] object data);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(234)]    
    public virtual extern void SetDataSource([MarshalAs(UnmanagedType.Struct), In] object data, [MarshalAs(UnmanagedType.Struct), In, Optional] object dataTag);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(318)]    
    public virtual extern Boolean TestConnectivity();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(319)]    
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]    
    public virtual extern void SetLogOnInfo([MarshalAs(UnmanagedType.BStr), In] string pServerName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pDatabaseName, [MarshalAs(UnmanagedType.Struct), In, Optional] object pUserID, [MarshalAs(UnmanagedType.Struct), In, Optional] object pPassword);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(320)]    
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]    
    public virtual extern void SetSessionInfo([MarshalAs(UnmanagedType.BStr), In] string pSessionUserID, [MarshalAs(UnmanagedType.BStr), In] string pSessionPassword);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(651)]    
    public virtual extern void CheckDifferences(out int pDifferences, [MarshalAs(UnmanagedType.Struct), Optional] out object reserved);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(654)]    
    public virtual extern void SetTableLocation([MarshalAs(UnmanagedType.BStr), In] string pLocation, [MarshalAs(UnmanagedType.BStr), In] string pSubLocation, [MarshalAs(UnmanagedType.BStr), In] string pConnectBufferSting);

    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern int getParentTable();

  }
}
