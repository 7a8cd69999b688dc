namespace CRAXDDRT
{
    using System.Collections;

    // The interfaces and enums below are the ones that the declarations of this folder and the
    // Analyzer name but that no file held. Each carries only the members that a caller uses.

    public interface Application
    {
        Report OpenReport(string pFileName, object OpenMethod = null);
        bool CanClose();
    }

    public interface Report
    {
        Sections Sections { get; }
        FormulaFieldDefinitions FormulaFields { get; }
        GroupNameFieldDefinitions GroupNameFields { get; }
        SQLExpressionFieldDefinitions SQLExpressionFields { get; }
        string RecordSelectionFormula { get; }
        string GroupSelectionFormula { get; }
        int LastGetFormulaSyntax { get; }
    }

    public interface Sections : IEnumerable { }

    public interface Section
    {
        string Name { get; }
        ReportObjects ReportObjects { get; }
    }

    public interface ReportObjects : IEnumerable { }

    public interface SubreportObject
    {
        Report OpenSubreport();
    }

    public interface FormulaFieldDefinitions : IEnumerable { }

    public interface FormulaFieldDefinition
    {
        string Text { get; }
    }

    public interface GroupNameFieldDefinitions : IEnumerable { }

    public interface GroupNameFieldDefinition
    {
        string GroupNameConditionFormula { get; }
    }

    public interface SQLExpressionFieldDefinitions : IEnumerable { }

    public interface SQLExpressionFieldDefinition
    {
        string Text { get; }
    }

    public interface BlobFieldObject { }
    public interface BoxObject { }
    public interface ConnectionProperties { }
    public interface CrossTabGroup { }
    public interface CrossTabGroups { }
    public interface CrossTabObject { }
    public interface CSFontDescription { }
    public interface Database { }
    public interface DatabaseFieldDefinition { }
    public interface DatabaseFieldDefinitions { }
    public interface DatabaseTable { }
    public interface DatabaseTables { }
    public interface ExportOptions { }
    public interface FieldDefinitions { }
    public interface FieldElement { }
    public interface FieldElements { }
    public interface FieldObject { }
    public interface GraphObject { }
    public interface LineObject { }
    public interface OleObject { }
    public interface Page { }
    public interface PageGenerator { }
    public interface Pages { }
    public interface ParameterFieldDefinition { }
    public interface ParameterFieldDefinitions { }
    public interface ParameterValue { }
    public interface ParameterValueInfo { }
    public interface ParameterValueInfos { }
    public interface ParameterValues { }
    public interface ReportAlert { }
    public interface ReportAlertInstances { }
    public interface RunningTotalFieldDefinition { }
    public interface RunningTotalFieldDefinitions { }
    public interface SortFields { }
    public interface SpecialVarFieldDefinition { }
    public interface SubreportLink { }
    public interface SubreportLinks { }
    public interface SummaryFieldDefinition { }
    public interface SummaryFieldDefinitions { }
    public interface TableLink { }
    public interface TableLinks { }
    public interface TextObject { }

    public interface ICrossTabObject { }
    public interface IDatabaseFieldDefinition { }
    public interface IGroupNameFieldDefinition { }
    public interface INameValuePairs { }
    public interface IReportEvent_Event { }
    public interface IRunningTotalFieldDefinitions { }
    public interface ISection { }
    public interface ISectionEvent_Event { }
    public interface ISections { }
    public interface ISortFields { }
    public interface ISpecialVarFieldDefinition { }
    public interface ISQLExpressionFieldDefinition { }
    public interface ISubreportLinks { }
    public interface ISubreportObject { }
    public interface ISummaryFieldDefinition { }
    public interface ISummaryFieldDefinitions { }
    public interface ITableLinks { }
    public interface ITextObject { }

    public enum CRAlignment : int { }
    public enum CRBindingMatchType : int { }
    public enum CRChangeFontStyle : int { }
    public enum CRChangeObjectType : int { }
    public enum CRFieldFormatCommandID : int { }
    public enum CRFieldKind : int { }
    public enum CRGraphDataType : int { }
    public enum CRGridObjectCursorHitType : int { }
    public enum CRGroupCondition : int { }
    public enum CRHTMLPageStyle : int { }
    public enum CRHTMLToolbarStyle : int { }
    public enum CRLineSpacingType : int { }
    public enum CRLineStyle : int { }
    public enum CRLinkJoinType : int { }
    public enum CRLinkLookUpType : int { }
    public enum CRObjectKind : int { }
    public enum CRObjectMoveDirection : int { }
    public enum CRRangeInfo : int { }
    public enum CRRenderResultType : int { }
    public enum CRReportFileFormat : int { }
    public enum CRReportVariableValueType : int { }
    public enum CRSearchDirection : int { }
    public enum CRSortDirection : int { }

    // Condition formula types that the Analyzer's formula tables cast their numbers to.
    public enum CRSectionAreaFormatConditionFormulaType : int { }
    public enum CRObjectFormatConditionFormulaType : int { }
    public enum CRCommonFieldFormatConditionFormulaType : int { }
    public enum CRBorderConditionFormulaType : int { }
    public enum CRDateFieldFormatConditionFormulaType : int { }
    public enum CRNumericFieldFormatConditionFormulaType : int { }
    public enum CRFontColorConditionFormulaType : int { }
}

namespace stdole
{
    public interface IFontDisp { }
}
