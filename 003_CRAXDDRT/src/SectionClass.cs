using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;

namespace CRAXDDRT
{
    [Guid("97C789B0-C0EB-41BB-BF6B-DB428D5A25DD")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class SectionsClass : ISections, Sections, IEnumerable
    {
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Section Add([In, Optional, MarshalAs(UnmanagedType.Struct)] object index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
    }

    [Guid("709D068F-3678-4397-A211-7C06CED522FD")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class SubreportLinksClass : ISubreportLinks, SubreportLinks, IEnumerable
    {
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Adds a new subreport link.
        /// </summary>
        /// <returns>Newly created subreport link object.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SubreportLink Add([In, MarshalAs(UnmanagedType.Struct)] object MainReportField, [In, MarshalAs(UnmanagedType.Struct)] object SubreportField);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern void Delete([In] int index);
    }

    [Guid("18460AF2-1D5A-4ABD-832F-7ABE1D2D65C2")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class SpecialVarFieldDefinitionClass : ISpecialVarFieldDefinition, SpecialVarFieldDefinition, IFieldDefinition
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

        extern short IFieldDefinition.NumberOfBytes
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
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        extern object IFieldDefinition.PreviousValue
        {
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }


        extern object IFieldDefinition.NextValue
        {
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
    }

    [Guid("B9DC47C0-05B8-4CD2-B0A4-762C39547047")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("CRAXDDRT.ISectionEvent\0\0")]
    [ComImport]
    public class SectionClass : ISection, Section, ISectionEvent_Event, IDSection
    {
        /// <summary>
        /// Name of the section
        /// </summary>
        public virtual extern string Name
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Report objects of the section
        /// </summary>
        public virtual extern ReportObjects ReportObjects
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Adds Field Object to the section
        /// </summary>
        /// <param name="Field">Field</param>
        /// <param name="Left">X coordinate for upper left corner of the field</param>
        /// <param name="Top">Y coordinate for upper left corner of the field</param>
        /// <returns>A FieldObject object.</returns>
        [DispId(462)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FieldObject AddFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] int Left, [In] int Top);

        /// <summary>
        /// Adds Text Object to the section
        /// </summary>
        /// <param name="pText">Text</param>
        /// <param name="Left">X coordinate for upper left corner of the text</param>
        /// <param name="Top">Y coordinate for upper left corner of the text</param>
        /// <param name="formatText">Format of the text</param>
        /// <returns>A TextObject object.</returns>
        [DispId(463)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextObject AddTextObject([In, MarshalAs(UnmanagedType.BStr)] string pText, [In] int Left, [In] int Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object formatText);

        /// <summary>
        /// Adds blob field object to the section
        /// </summary>
        /// <param name="Field">Field</param>
        /// <param name="Left">X coordinate for upper left corner of the blob field</param>
        /// <param name="Top">Y coordinate for upper left corner of the blob field</param>
        /// <returns>A BlobFieldObject object.</returns>
        [DispId(553)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BlobFieldObject AddBlobFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] int Left, [In] int Top);

        /// <summary>
        /// Adds special variable field object to the section
        /// </summary>
        /// <param name="specialVarType">Special variable type</param>
        /// <param name="Left">X coordinate for upper left corner of the special variable field</param>
        /// <param name="Top">Y coordinate for upper left corner of the special variable field</param>
        /// <returns>A FieldObject object.</returns>
        [DispId(555)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FieldObject AddSpecialVarFieldObject([In] CRSpecialVarType specialVarType, [In] int Left, [In] int Top);

        /// <summary>
        /// Adds subreport object to the section
        /// </summary>
        /// <param name="pSubreportName">Name of the subreport</param>
        /// <param name="Left">X coordinate for upper left corner of the subreport</param>
        /// <param name="Top">Y coordinate for upper left corner of the subreport</param>
        /// <returns>A SubreportObject object.</returns>
        [DispId(560)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SubreportObject AddSubreportObject([In, MarshalAs(UnmanagedType.BStr)] string pSubreportName, [In] int Left, [In] int Top);

        /// <summary>
        /// Imports a subreport from an external file into the current report and returns a <see cref="SubreportObject"/> for it.
        /// </summary>
        /// <param name="subreportFileName">Path to the report file whose contents should be imported as a subreport</param>
        /// <param name="Left">X coordinate for upper left corner of the subreport</param>
        /// <param name="Top">Y coordinate for upper left corner of the subreport</param>
        /// <returns>A newly-created <see cref="SubreportObject"/>.</returns>
        [DispId(561)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SubreportObject ImportSubreport([In, MarshalAs(UnmanagedType.BStr)] string subreportFileName, [In] int Left, [In] int Top);
        
        /// <summary>
        /// Deletes a report object.
        /// </summary>
        /// <param name="reportObject">Report object to be deleted.</param>
        [DispId(554)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DeleteObject([In, MarshalAs(UnmanagedType.Struct)] object reportObject);

        /// <summary>
        /// Adds Line Object to the section
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the line</param>
        /// <param name="Top">Y coordinate for upper left corner of the line</param>
        /// <param name="Right">X coordinate for bottom right corner of the line</param>
        /// <param name="Bottom">Y coordinate for bottom right corner of the line</param>
        /// <param name="pEndSection">End section</param>
        /// <returns>A LineObject object.</returns>
        [DispId(558)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern LineObject AddLineObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pEndSection);

        /// <summary>
        /// Adds Box Object to the section
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the box</param>
        /// <param name="Top">Y coordinate for upper left corner of the box</param>
        /// <param name="Right">X coordinate for bottom right corner of the box</param>
        /// <param name="Bottom">Y coordinate for bottom right corner of the box</param>
        /// <param name="pEndSection">End section</param>
        /// <returns>A BoxObject object.</returns>
        [DispId(559)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BoxObject AddBoxObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pEndSection);

        /// <summary>
        /// Adds Cross-Tab Object to the section
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the cross-tab object</param>
        /// <param name="Top">Y coordinate for upper left corner of the cross-tab object</param>
        /// <returns>A CrossTabObject object.</returns>
        [DispId(557)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CrossTabObject AddCrossTabObject([In] int Left, [In] int Top);

        /// <summary>
        /// Adds Picture Object to the section
        /// </summary>
        /// <param name="pImageFilePath">Path of the image file</param>
        /// <param name="Left">X coordinate for upper left corner of the picture</param>
        /// <param name="Top">Y coordinate for upper left corner of the picture</param>
        /// <returns>A OleObject object</returns>
        [DispId(556)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OleObject AddPictureObject([In, MarshalAs(UnmanagedType.BStr)] string pImageFilePath, [In] int Left, [In] int Top);

        /// <summary>
        /// Adds Graph Object to the section
        /// </summary>
        /// <param name="graphDataType">Data type of the graph</param>
        /// <param name="Left">X coordinate for upper left corner of the graph object</param>
        /// <param name="Top">Y coordinate for upper left corner of the graph object</param>
        /// <param name="pCrossTabObject">Cross-Tab Object</param>
        /// <returns>A GraphObject object.</returns>
        [DispId(562)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GraphObject AddGraphObject([In] CRGraphDataType graphDataType, [In] int Left, [In] int Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pCrossTabObject);

        /// <summary>
        /// Adds a summary field object to the section
        /// </summary>
        /// <param name="Field">Field on which the summary field is built.</param>
        /// <param name="SummaryType">Summary type</param>
        /// <param name="Left">X coordinate for upper left corner of the summary field</param>
        /// <param name="Top">Y coordinate for upper left corner of the summary field</param>
        /// <param name="secondSummaryFieldOrFactor">Second summary field or factor.</param>
        /// <returns>A FieldObject object</returns>
        [DispId(479)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FieldObject AddSummaryFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] CRSummaryType SummaryType, [In] int Left, [In] int Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object secondSummaryFieldOrFactor);

        /// <summary>
        /// Adds unbound field
        /// </summary>
        /// <param name="ValueType">Value type</param>
        /// <param name="Left">X coordinate for upper left corner of the field</param>
        /// <param name="Top">Y coordinate for upper left corner of the field</param>
        /// <returns>A FieldObject object.</returns>
        [DispId(532)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FieldObject AddUnboundFieldObject([In, ComAliasName("CRAXDDRT.CRFieldValueType")] CRFieldValueType ValueType, [In] int Left, [In] int Top);

        /// <summary>
        /// Gets long description of the section
        /// </summary>
        /// <returns>
        /// Long section description
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string getLongDescription();

        /// <summary>
        /// Gets short description of the section
        /// </summary>
        /// <returns>
        /// Short section description
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string getShortDescription();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string getAbbreviation();

        /// <summary>
        /// Inserts a report field object
        /// </summary>
        /// <param name="pFieldDefinition">Field definition</param>
        /// <param name="Left">X coordinate for upper left corner of the field</param>
        /// <param name="Top">Y coordinate for upper left corner of the field</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertFieldObject([In, MarshalAs(UnmanagedType.Interface)] IFieldDefinition pFieldDefinition, [In] int Left, [In] int Top);

        /// <summary>
        /// Gets the minimum height of the section
        /// </summary>
        /// <returns>Minimum section height</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int getMinimumSectionHeight();

        /// <summary>
        /// Checks if a summary field can be inserted into the section.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool canInsertSummaryField();

        /// <summary>
        /// Checks if a chart of the given type can be inserted into the section.
        /// </summary>
        /// <param name="GraphType">Graph type</param>
        /// <param name="groupN">Grouping level</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool canInsertChart([In] CRGraphDataType GraphType, short groupN);

        /// <summary>
        /// Changes section height
        /// </summary>
        /// <param name="sectionHeight">New height of the section</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void changeSectionHeight([In] int sectionHeight);

        /// <summary>
        /// Inserts text object in the section.
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertTextObject([In] int Left, [In] int Top);

        /// <summary>
        /// Inserts special variable field object in the section.
        /// </summary>
        /// <param name="specialVarType">Special variable type</param>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertSpecialVarObject([In] CRSpecialVarType specialVarType, [In] int Left, [In] int Top);

        /// <summary>
        /// Deletes the report object from the report
        /// </summary>
        /// <param name="pReportObject">Report object to be deleted</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DeleteObject([In, MarshalAs(UnmanagedType.Interface)] IReportObject pReportObject);

        /// <summary>
        /// Inserts line object in the section
        /// </summary>
        /// <param name="topX">X coordinate for upper left corner of the line</param>
        /// <param name="topY">Y coordinate for upper left corner of the line</param>
        /// <param name="bottomX">X coordinate for bottom right corner of the line</param>
        /// <param name="bottomY">Y coordinate for bottom right corner of the line</param>
        /// <param name="pEndSection">End section</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertLineObject([In] int topX, [In] int topY, [In] int bottomX, [In] int bottomY, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection);

        /// <summary>
        /// Inserts box object in the section
        /// </summary>
        /// <param name="topX">X coordinate for upper left corner of the box</param>
        /// <param name="topY">Y coordinate for upper left corner of the box</param>
        /// <param name="bottomX">X coordinate for bottom right corner of the box</param>
        /// <param name="bottomY">Y coordinate for bottom right corner of the box</param>
        /// <param name="pEndSection">End section</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertBoxObject([In] int topX, [In] int topY, [In] int bottomX, [In] int bottomY, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection);

        /// <summary>
        /// Inserts OLE object in the section
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertOleObject([In] int Left, [In] int Top);

        /// <summary>
        /// Inserts cross-tab object in the section
        /// </summary>
        /// <param name="hWnd">Window handle</param>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertCrossTab([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top);

        /// <summary>
        /// Inserts a subreport object at the specified location on the section.
        /// </summary>
        /// <param name="hWnd">Window handle</param>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        /// <param name="designers">A collection of designers.</param>
        /// <param name="pVBComponents">A collection of VB components.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertSubreport([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top, [In, MarshalAs(UnmanagedType.Struct)] object designers, [In, MarshalAs(UnmanagedType.IDispatch)] object pVBComponents);

        /// <summary>
        /// Gets the full name of the section
        /// </summary>
        /// <returns>
        /// Full name of the section
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string getFullName();

        /// <summary>
        /// Inserts a new section below
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertSectionBelow();

        /// <summary>
        /// Merges the section below
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void mergeSectionBelow();

        /// <summary>
        /// Deletes the section
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void deleteSection();

        /// <summary>
        /// Shows or hides the section
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void showHideSection();

        /// <summary>
        /// Pastes an object to the section
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        /// <param name="Right">X coordinate for bottom right corner of the object</param>
        /// <param name="Bottom">Y coordinate for bottom right corner of the object</param>
        /// <param name="pEndSection">End section</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void pasteObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int endRight, [In] int endBottom);

        /// <summary>
        /// Inserts an unbound field
        /// </summary>
        /// <param name="Left">X coordinate for upper left corner of the field</param>
        /// <param name="Top">Y coordinate for upper left corner of the field</param>
        /// <param name="unboundFieldType">Unbound field type</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertUnboundField([In] int Left, [In] int Top, [In, ComAliasName("CRAXDDRT.CRFieldValueType")] CRFieldValueType unboundFieldType);

        /// <summary>
        /// Inserts hyper-link.
        /// </summary>
        /// <param name="hWnd">Handle to window</param>
        /// <param name="Left">X coordinate for upper left corner of the field</param>
        /// <param name="Top">Y coordinate for upper left corner of the field</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertHyperLinks([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top);

        /// <summary>
        /// Inserts a subreport object at the specified location on the section.
        /// </summary>
        /// <param name="hWnd">Window handle</param>
        /// <param name="Left">X coordinate for upper left corner of the object</param>
        /// <param name="Top">Y coordinate for upper left corner of the object</param>
        /// <param name="reports">A collection of reports.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void insertSubreport2([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top, [In, MarshalAs(UnmanagedType.Struct)] object reports);
    }

    [Guid("E0745657-5C03-44C8-9E6D-572559EB34CE")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class SortFieldsClass : ISortFields, SortFields, IEnumerable
    {
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] IFieldDefinition pFieldDefinition, [In] CRSortDirection SortDirection);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        public virtual extern void Delete([In] int index);
    }
}
