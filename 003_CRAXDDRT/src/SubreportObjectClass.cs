/*
 * Declares managed wrappers for four COM classes: a subreport object, a summary field definition,
 * a collection of summary field definitions and a collection of table links. Each class is marked
 * ComImport with a fixed Guid, so it binds to a native COM object by that class id. Every member
 * is extern, and the runtime supplies each body by forwarding the call to the matching slot on the
 * native interface. No state is kept in managed code, since all values live in the native object.
 * Strings cross as BSTRs and object arguments as VARIANTs, and both collections expose DispId -4
 * so foreach works on them.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRAXDDRT
{
    /// <summary>
    /// Because of ClassInterfaceType.None no class interface is generated. Members declared public
    /// can be called on the class directly, but the IReportObject properties below are explicit and
    /// need a cast to that interface.
    /// </summary>
    [ComImport]
    [Guid("DB128CB3-8F3B-45E6-BF15-053CE6E9158C")]
    [ClassInterface(ClassInterfaceType.None)]
    public class SubreportObjectClass : ISubreportObject, SubreportObject, IReportObject, IDReportObject, IDSubreportObject
    {
        /// <summary>
        /// None of these declarations use PreserveSig, so a failure HRESULT from the native object
        /// is thrown as an exception instead of being returned. The Report comes back as an
        /// interface pointer, and DispId 159 is the id used by late-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(159)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Report OpenSubreport();
        /// <summary>
        /// The result comes back through the out bool rather than a return value. A second
        /// declaration of the same name is mapped explicitly to IDSubreportObject further down, so
        /// which one runs depends on the reference type the caller holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(720)]
        public virtual extern void ReimportSubreport(out bool pReimported);

        /// <summary>
        /// Explicit implementation, so Name is only reachable through an IReportObject reference.
        /// The text is marshalled as a BSTR in both directions.
        /// </summary>
        extern string IReportObject.Name
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
			// The setter's value is marked In, so it is only sent to the native object and never
			// copied back.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Kind has only a getter, so the object kind cannot be changed through this interface.
        /// </summary>
        extern CRObjectKind IReportObject.Kind
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// Left, Top, Width and Height are plain ints passed straight to the native object, which
        /// decides what values it accepts.
        /// </summary>
        extern int IReportObject.Left
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern int IReportObject.Top
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern int IReportObject.Width
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern int IReportObject.Height
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        /// <summary>
        /// Each of the four edges has its own CRLineStyle property, so changing one edge leaves the
        /// other three alone.
        /// </summary>
        extern CRLineStyle IReportObject.LeftLineStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern CRLineStyle IReportObject.RightLineStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;

			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern CRLineStyle IReportObject.TopLineStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern CRLineStyle IReportObject.BottomLineStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        /// <summary>
        /// HasDropShadow is a bool read and written directly on the native object.
        /// </summary>
        extern bool IReportObject.HasDropShadow
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        /// <summary>
        /// The value is a raw 32-bit uint. ComAliasName only records the OLE_COLOR type for
        /// type-library purposes and does not change how the value is passed.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        extern uint IReportObject.BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In][param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// BorderColor follows the same OLE_COLOR uint rule as BackColor.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        extern uint IReportObject.BorderColor
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// Parent has only a getter and returns the containing Section as an interface, so an
        /// object cannot be moved by assigning it here.
        /// </summary>
        extern Section IReportObject.Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Suppress, CloseAtPageBreak and KeepTogether are independent bool flags, each stored on
        /// the native object.
        /// </summary>
        extern bool IReportObject.Suppress
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern bool IReportObject.CloseAtPageBreak
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        extern bool IReportObject.KeepTogether
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
            set;
        }

        /// <summary>
        /// Indexed property keyed by a FormulaType passed as a VARIANT, which reads or writes a
        /// BSTR formula string. Callers must write it as ((IReportObject)obj)[type].
        /// </summary>
        extern string IReportObject.this[[MarshalAs(UnmanagedType.Struct), In] object FormulaType]
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// CssClass is a BSTR string in both directions, the same as Name.
        /// </summary>
        extern string IReportObject.CssClass
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In][param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The four edges come back through separate out parameters rather than a struct, so the
        /// caller must supply all four variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void getFullRect(out int pLeft, out int pTop, out int pRight, out int pBottom);
        /// <summary>
        /// getContentRect has the same four-edge out shape as getFullRect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void getContentRect(out int pLeft, out int pTop, out int pRight, out int pBottom);
        /// <summary>
        /// Takes the new edges plus an end section and end coordinates. Those last three arguments
        /// are given even when the object does not span sections.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void changeObjectBounds([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Interface), In] Section pEndSection, [In] int endX, [In] int endY);
        /// <summary>
        /// The window handle crosses as a 32-bit int, tagged OLE_HANDLE for the type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void formatObject([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// The device handle is passed as an OLE_HANDLE int. The two shorts and two int offsets go
        /// straight to the native drawing call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void drawObject([In, ComAliasName("stdole.OLE_HANDLE")] int hDC, [In] short num, [In] short den, [In] int xOffset, [In] int yOffset);
        /// <summary>
        /// Takes a target section with offsets, followed by an end section with its own offsets.
        /// This mirrors the end arguments of changeObjectBounds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void moveObject([MarshalAs(UnmanagedType.Interface), In] Section pNewSection, [In] int newXOffset, [In] int newYOffset, [MarshalAs(UnmanagedType.Interface), In] Section pNewEndSection, [In] int newXEndOffset, [In] int newYEndOffset);
        /// <summary>
        /// canMove and canResize only report a bool and change nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool canMove();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool canResize();
        /// <summary>
        /// The three setLineBox setters each take a single int and change one dimension.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void setLineBoxWidth([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void setLineBoxHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void setLineBoxTop([In] int Top);
        /// <summary>
        /// formatChart, formatCrossTab and formatSubreport each take a window handle in the same
        /// OLE_HANDLE form as formatObject.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void formatChart([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void formatCrossTab([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void formatSubreport([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern CRAlignment getAlignment();
        /// <summary>
        /// The font comes back as a stdole IFontDisp interface. The two return attributes combine
        /// the type-library alias with interface marshalling.
        /// </summary>
        [return: ComAliasName("stdole.IFontDisp")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.IFontDisp getFont();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void setAlignment([In] CRAlignment alignment);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void setFont([MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp"), In] stdole.IFontDisp pDispFont);
        /// <summary>
        /// Reports whether a move in the given direction is possible. moveObjectOrder below
        /// performs the move.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool canMoveObjectOrder([In] CRObjectMoveDirection direction);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void moveObjectOrder([In] CRObjectMoveDirection direction);
        /// <summary>
        /// The baseline is returned as a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int getObjectBaseline();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void copyToClipboard();
        /// <summary>
        /// The tooltip text is returned as a BSTR converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string getToolTipText();
        /// <summary>
        /// isConnectedToRepository returns a bool, and disconnectRepository takes no arguments and
        /// returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool isConnectedToRepository();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void disconnectRepository();
        /// <summary>
        /// updateSubreportLinks takes a window handle in the same OLE_HANDLE form as the format
        /// methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void updateSubreportLinks([In, ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// Explicit mapping of ReimportSubreport for IDSubreportObject, kept separate from the
        /// public DispId 720 version above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IDSubreportObject.ReimportSubreport(out bool pReimported);
        /// <summary>
        /// Reports whether a reimport is possible, without performing it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool canReimportSubreport();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void closeSubreport();
    }

    /// <summary>
    /// Native summary field definition bound by its own class id. The two setters are public, and
    /// the IFieldDefinition properties need a cast to that interface.
    /// </summary>
    [Guid("59D5E778-8412-4CFE-8D54-924188E68C38"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class SummaryFieldDefinitionClass : ISummaryFieldDefinition, SummaryFieldDefinition, IFieldDefinition
    {
        /// <summary>
        /// The summarized field is passed as a VARIANT, so the native object decides which kinds of
        /// value it accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(700)]
        public virtual extern void SetSummarizedField([In, MarshalAs(UnmanagedType.Struct)] object SummarizedField);

        /// <summary>
        /// The secondary summarized field is a separate call with its own DispId, 701.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(701)]
        public virtual extern void SetSecondarySummarizedField([In, MarshalAs(UnmanagedType.Struct)] object secondarySummariedField);

        /// <summary>
        /// Kind has only a getter and cannot be set through this interface.
        /// </summary>
        extern CRFieldKind IFieldDefinition.Kind { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; }

        /// <summary>
        /// The ComAliasName on both the property and its getter records CRFieldValueType in the
        /// type library. The value itself is the enum.
        /// </summary>
        [ComAliasName("CRAXDDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: ComAliasName("CRAXDDRT.CRFieldValueType")]
            get;
        }

        /// <summary>
        /// NumberOfBytes is returned as a short.
        /// </summary>
        extern short IFieldDefinition.NumberOfBytes { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; }
        extern string IFieldDefinition.Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Value, PreviousValue and NextValue come back as VARIANTs unboxed to object, so callers
        /// must cast to the expected type.
        /// </summary>
        extern object IFieldDefinition.Value { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        /// <summary>
        /// Parent returns the owning Report as an interface and has no setter.
        /// </summary>
        extern Report IFieldDefinition.Parent { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        extern object IFieldDefinition.PreviousValue { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        extern object IFieldDefinition.NextValue { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; }
    }

    /// <summary>
    /// Native collection of summary field definitions. Implementing IEnumerable lets foreach walk
    /// it through GetEnumerator.
    /// </summary>
    [Guid("A938D7F0-AE43-46E2-8834-7449B2FB122A"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class SummaryFieldDefinitionsClass : ISummaryFieldDefinitions, SummaryFieldDefinitions, IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard new-enum id. The custom marshaler wraps the native enumerator
		/// so it appears as a managed IEnumerator.
		/// </summary>
		[DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// Creates a summary at the given group level for a field passed as a VARIANT. The fourth
		/// argument is Optional and can be left out by callers.
		/// </summary>
		[DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern SummaryFieldDefinition Add([In] int groupLevel, [In, MarshalAs(UnmanagedType.Struct)] object Field, [In] CRSummaryType SummaryType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object secondSummaryFieldOrFactor);

		/// <summary>
		/// 0x179 is 377 in decimal, the same dispatch id as TableLinksClass.Delete. Here the index
		/// is a VARIANT rather than an int.
		/// </summary>
		[DispId(0x179), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
    }

    /// <summary>
    /// Native collection of table links, enumerable with foreach in the same way as
    /// SummaryFieldDefinitionsClass.
    /// </summary>
    [Guid("9F85BEC1-0960-4136-95D4-51EFE57E8B6A"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class TableLinksClass : ITableLinks, TableLinks, IEnumerable
    {
        /// <summary>
        /// Uses the same DispId -4 enumerator marshalling as the summary collection.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Links a source table to a destination table. The field lists on each side are VARIANTs,
        /// followed by join type, lookup type, a partial-match flag and a short index number, and
        /// the new TableLink is returned as an interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern TableLink Add([In][MarshalAs(UnmanagedType.Interface)] DatabaseTable psrcTable, [MarshalAs(UnmanagedType.Interface), In] DatabaseTable pDestTable, [In, MarshalAs(UnmanagedType.Struct)] object srcFields, [MarshalAs(UnmanagedType.Struct), In] object destFields, [In] CRLinkJoinType JoinType, [In] CRLinkLookUpType LookupType, [In] bool PartialMatchEnabled, [In] short indexInUse);

        /// <summary>
        /// Unlike SummaryFieldDefinitionsClass.Delete, which takes a VARIANT, this Delete takes a
        /// plain int index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(377)]
        public virtual extern void Delete([In] int index);
    }
}
