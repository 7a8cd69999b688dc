/*
 * Declares a COM interop interface for a report section in the designer. It returns the section's
 * descriptive strings and inserts field, text, line, box, OLE, cross-tab, subreport and other
 * objects at coordinates within the section. It also changes the section's height or its place
 * among neighbouring sections. Calls bind to native vtable slots in declaration order, so that
 * order must be preserved.
 */
namespace CRAXDDRT
{
    using System.Runtime.CompilerServices;
    using stdole;
    using System;
    using System.Runtime.InteropServices;

    [ComImport, Guid("2B78E402-E7D0-49BF-8F16-CFD6324DB307"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IDSection
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getLongDescription();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getShortDescription();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getAbbreviation();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertFieldObject([In, MarshalAs(UnmanagedType.Interface)] IFieldDefinition pFieldDefinition, [In] int Left, [In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall)]
        int getMinimumSectionHeight();
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canInsertSummaryField();
        /// <summary>
        /// groupN carries no In attribute, but as a short passed by value it is still marshaled in
        /// only, exactly like the marked parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool canInsertChart([In] CRGraphDataType GraphType, short groupN);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void changeSectionHeight([In] int sectionHeight);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertTextObject([In] int Left, [In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSpecialVarObject([In] CRSpecialVarType specialVarType, [In] int Left, [In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteObject([In, MarshalAs(UnmanagedType.Interface)] IReportObject pReportObject);
        /// <summary>
        /// Line and box insertion take two corner points plus an end Section, so a shape can begin
        /// in this section and finish in another. The end section crosses as a COM interface
        /// pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertLineObject([In] int topX, [In] int topY, [In] int bottomX, [In] int bottomY, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertBoxObject([In] int topX, [In] int topY, [In] int bottomX, [In] int bottomY, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertOleObject([In] int Left, [In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertCrossTab([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top);
        /// <summary>
        /// designers is marshaled as a VARIANT, so any value that fits in one can be passed.
        /// pVBComponents must be an object the marshaler can expose through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSubreport([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top, [In, MarshalAs(UnmanagedType.Struct)] object designers, [In, MarshalAs(UnmanagedType.IDispatch)] object pVBComponents);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getFullName();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSectionBelow();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void mergeSectionBelow();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void deleteSection();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void showHideSection();
        /// <summary>
        /// Pasting takes the same bounds, end section and end point shape as changeObjectBounds, so
        /// the pasted object can span sections in the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void pasteObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, MarshalAs(UnmanagedType.Interface)] Section pEndSection, [In] int endRight, [In] int endBottom);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertUnboundField([In] int Left, [In] int Top, [ComAliasName("CRAXDDRT.CRFieldValueType"), In] CRFieldValueType unboundFieldType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertHyperLinks([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top);
        /// <summary>
        /// Unlike insertSubreport, this variant passes only reports as a VARIANT with no IDispatch
        /// argument. Both take the window handle as an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void insertSubreport2([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd, [In] int Left, [In] int Top, [In, MarshalAs(UnmanagedType.Struct)] object reports);
    }
}
