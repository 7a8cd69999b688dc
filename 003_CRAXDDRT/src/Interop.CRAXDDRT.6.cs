#pragma warning disable

namespace CRAXDDRT
{
    /// <summary>
    /// The Guid is the CLSID the runtime uses to create the COM object when this class is
    /// constructed with new, so changing it binds the wrapper to a different COM class, or to none,
    /// in which case construction throws a COMException. ClassInterfaceType.None means no class
    /// interface is generated, so late-bound callers reach members only through the listed
    /// interfaces. Because none of the methods is PreserveSig, a failing HRESULT from any call is
    /// turned into a managed exception rather than returned.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport, global::System.Runtime.InteropServices.Guid("DE2F9255-C85D-4D7F-96F6-18D8D2890B65"), global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class TextObjectClass : global::CRAXDDRT.ITextObject, global::CRAXDDRT.TextObject, global::CRAXDDRT.IDTextObject, global::CRAXDDRT.IReportObject, global::CRAXDDRT.IDReportObject, global::CRAXDDRT.IDTextObject2
    {
        /// <summary>
        /// The text goes over as a BSTR that the marshaler allocates for the call and frees
        /// afterwards. DispId 236 is the dispatch id that IDispatch callers use to reach this
        /// member, so altering it would send late-bound calls to a different member or to none.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(236)]
        public virtual extern void SetText([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string pText);

        /// <summary>
        /// Two values cross together: the spacing as an 8-byte double and the spacing type as the
        /// enum's value. How the two combine is decided by the COM object. DispId 503 serves
        /// late-bound callers in the same way as the id on SetText.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(503)]
        public virtual extern void SetLineSpacing([global::System.Runtime.InteropServices.In] double LineSpacing, [global::System.Runtime.InteropServices.In] global::CRAXDDRT.CRLineSpacingType LineSpacingType);

        /// <summary>
        /// No marshaling attribute is given for the result, so COM interop's default for bool
        /// applies and it is read back as a VARIANT_BOOL and converted to true or false.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool isCurrentEditing();

        /// <summary>
        /// The window handle travels as a 32-bit int, as the OLE_HANDLE alias records; the alias is
        /// type-library metadata and does not change marshaling. The client rectangle is four
        /// separate ints in left, top, right, bottom order, so swapping two arguments compiles
        /// cleanly but passes a different rectangle. Nothing in this class pairs this call with
        /// endEditing; any order the COM object expects has to be kept by the caller.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void startEditing([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd, [global::System.Runtime.InteropServices.In] int clientLeft, [global::System.Runtime.InteropServices.In] int clientTop, [global::System.Runtime.InteropServices.In] int clientRight, [global::System.Runtime.InteropServices.In] int clientBottom);

        /// <summary>
        /// Takes no arguments, so it acts only on whatever editing state the COM object holds for
        /// this instance.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void endEditing();

        /// <summary>
        /// Unlike startEditing, this call passes both a window handle and a device-context handle,
        /// plus the num and den pair as 16-bit values. Values outside -32768 to 32767 cannot be
        /// passed without an explicit, truncating cast at the call site.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void startInsertingEmbeddedField([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hDC, [global::System.Runtime.InteropServices.In] short num, [global::System.Runtime.InteropServices.In] short den, [global::System.Runtime.InteropServices.In] int clientLeft, [global::System.Runtime.InteropServices.In] int clientTop, [global::System.Runtime.InteropServices.In] int clientRight, [global::System.Runtime.InteropServices.In] int clientBottom);

        /// <summary>
        /// Takes no arguments and acts on the insertion state held by the COM object, not on any
        /// state kept here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void endInsertingEmbeddedField();

        /// <summary>
        /// Overload with only a window handle and no return value; the overload declared further
        /// down adds a client rectangle and a num/den-style magnification pair and returns an
        /// IDEditTextObject. C# chooses between them by argument count alone.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void activateTextObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Takes no window handle, unlike activateTextObject, so it relies on the COM object to
        /// know which activation it ends.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void deactivateTextObject();

        /// <summary>
        /// The character code is a 16-bit short, so a caller holding a char must cast it; for
        /// example 'A' passes as (short)65, while codes above 32767 arrive as negative numbers.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleOnChar([global::System.Runtime.InteropServices.In] short nChar);

        /// <summary>
        /// Each modifier key is a separate bool, and each is marshaled by default as a
        /// VARIANT_BOOL. The key code shares the 16-bit limit of handleOnChar.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleOnKeyDown([global::System.Runtime.InteropServices.In] short nChar, [global::System.Runtime.InteropServices.In] bool shiftDown, [global::System.Runtime.InteropServices.In] bool controlDown, [global::System.Runtime.InteropServices.In] bool altDown);

        /// <summary>
        /// Of the mouse handlers only this one takes a window handle; the up, move and double-click
        /// handlers pass only flags and a point. The flags are a 16-bit short and the point is two
        /// 32-bit ints.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleLButtonDown([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd, [global::System.Runtime.InteropServices.In] short nFlags, [global::System.Runtime.InteropServices.In] int pointX, [global::System.Runtime.InteropServices.In] int pointY);

        /// <summary>
        /// Same flags-and-point shape as handleMouseMove and handleDoubleClick, without a window
        /// handle.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleLButtonUp([global::System.Runtime.InteropServices.In] short nFlags, [global::System.Runtime.InteropServices.In] int pointX, [global::System.Runtime.InteropServices.In] int pointY);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleMouseMove([global::System.Runtime.InteropServices.In] short nFlags, [global::System.Runtime.InteropServices.In] int pointX, [global::System.Runtime.InteropServices.In] int pointY);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleDoubleClick([global::System.Runtime.InteropServices.In] short nFlags, [global::System.Runtime.InteropServices.In] int pointX, [global::System.Runtime.InteropServices.In] int pointY);

        /// <summary>
        /// Scrolling passes the num and den pair and the new client rectangle, in left, top, right,
        /// bottom order, but no window handle.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void handleOnScroll([global::System.Runtime.InteropServices.In] short num, [global::System.Runtime.InteropServices.In] short den, [global::System.Runtime.InteropServices.In] int clientLeft, [global::System.Runtime.InteropServices.In] int clientTop, [global::System.Runtime.InteropServices.In] int clientRight, [global::System.Runtime.InteropServices.In] int clientBottom);

        /// <summary>
        /// Both offsets come back through out parameters that the COM side writes; the call has no
        /// return value. A caller writes getSelection(out var s, out var e) and reads both values
        /// after the call returns.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void getSelection(out int pStart, out int pEnd);

        /// <summary>
        /// Returns two offsets through out parameters in the same way as getSelection.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void getCurrentSelectionOffset(out int pXOffset, out int pYOffset);

        /// <summary>
        /// The returned BSTR is converted to a managed string and the marshaler frees the native
        /// copy; a null BSTR comes back as null.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getSelectedText();

        /// <summary>
        /// The text to paste is supplied by the caller as a BSTR argument; this declaration reads
        /// nothing from the clipboard itself.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void performPaste([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string pText);

        /// <summary>
        /// The field definition crosses as a COM interface pointer taken from the caller's wrapper
        /// object; a managed null goes over as a null pointer, and what the COM side does with it
        /// is not visible here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void insertEmbeddedField([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::CRAXDDRT.IFieldDefinition pFieldDefinition);

        /// <summary>
        /// The special variable is chosen by a CRSpecialVarType value and passed by value next to
        /// the window handle.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void insertSpecialVarField([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd, [global::System.Runtime.InteropServices.In] global::CRAXDDRT.CRSpecialVarType specialVarType);

        /// <summary>
        /// The point is two 32-bit ints in the same coordinate arguments the mouse handlers use.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void setSelectionByPoint([global::System.Runtime.InteropServices.In] int pointX, [global::System.Runtime.InteropServices.In] int pointY);

        /// <summary>
        /// Takes no arguments; the separate copyToClipboard further down is a different COM member
        /// with the same shape.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void copyTextToClipboard();

        /// <summary>
        /// Both results arrive through out parameters: a flag marshaled as VARIANT_BOOL and a name
        /// as a BSTR that may come back null. hasEmbeddedFieldSelected returns a flag without the
        /// name.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void getSelectedEmbeddedField(out bool pBool, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] out string ppFieldName);

        /// <summary>
        /// The member name is used as the COM type declares it; renaming it here would break
        /// binding to the COM member.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void formatEmbededField([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Public declaration reached through a TextObjectClass or ITextObject-style reference;
        /// calls through an IDTextObject2 reference bind instead to the explicit implementation
        /// near the end of the class.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool isTextObjectInCrossTab();

        /// <summary>
        /// Returns only a flag, so callers that also need the field name use
        /// getSelectedEmbeddedField.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool hasEmbeddedFieldSelected();

        /// <summary>
        /// The rectangle comes back as four out ints in left, top, right, bottom order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void getSelectedEmbededFieldRect(out int pLeft, out int pTop, out int pRight, out int pBottom);

        /// <summary>
        /// A single 32-bit width is sent; no height or position crosses with it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void changeEmbeddedFieldSize([global::System.Runtime.InteropServices.In] int Width);

        /// <summary>
        /// The returned interface pointer is wrapped in a runtime-callable wrapper typed as
        /// CrossTabObject; a null pointer comes back as null. IDTextObject2 callers reach the
        /// explicit copy declared near the end of the class instead.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::CRAXDDRT.CrossTabObject getTextObjectInCrossTabParent();

        /// <summary>
        /// Only the window handle crosses the boundary; no file name is passed.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void insertFromFile([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Explicit implementation, so Name is reachable only through an IReportObject reference,
        /// as in ((IReportObject)obj).Name, and not on a TextObjectClass variable. The getter's
        /// BSTR is converted and freed by the marshaler, and the setter sends a new BSTR.
        /// </summary>
        extern string global::CRAXDDRT.IReportObject.Name { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Read-only: only a getter is declared, so assigning Kind through IReportObject does not
        /// compile.
        /// </summary>
        extern global::CRAXDDRT.CRObjectKind global::CRAXDDRT.IReportObject.Kind { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// Left, Top, Width and Height are separate 32-bit properties, so moving and resizing
        /// through them takes one COM call per value; changeObjectBounds sends a whole rectangle at
        /// once.
        /// </summary>
        extern int global::CRAXDDRT.IReportObject.Left { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern int global::CRAXDDRT.IReportObject.Top { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern int global::CRAXDDRT.IReportObject.Width { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern int global::CRAXDDRT.IReportObject.Height { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Each of the four border sides has its own CRLineStyle property, all reachable only
        /// through IReportObject.
        /// </summary>
        extern global::CRAXDDRT.CRLineStyle global::CRAXDDRT.IReportObject.LeftLineStyle { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern global::CRAXDDRT.CRLineStyle global::CRAXDDRT.IReportObject.RightLineStyle { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern global::CRAXDDRT.CRLineStyle global::CRAXDDRT.IReportObject.TopLineStyle { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern global::CRAXDDRT.CRLineStyle global::CRAXDDRT.IReportObject.BottomLineStyle { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Marshaled as VARIANT_BOOL in both directions, like the other bool properties below.
        /// </summary>
        extern bool global::CRAXDDRT.IReportObject.HasDropShadow { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// The colour is a 32-bit unsigned OLE_COLOR, so a caller converting from a managed Color
        /// must pack it into that form before assigning.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        extern uint global::CRAXDDRT.IReportObject.BackColor { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Same OLE_COLOR packing as BackColor.
        /// </summary>
        [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        extern uint global::CRAXDDRT.IReportObject.BorderColor { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Read-only; the section comes back as an interface pointer wrapped for managed use.
        /// </summary>
        extern global::CRAXDDRT.Section global::CRAXDDRT.IReportObject.Parent { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] get; }

        extern bool global::CRAXDDRT.IReportObject.Suppress { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern bool global::CRAXDDRT.IReportObject.CloseAtPageBreak { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        extern bool global::CRAXDDRT.IReportObject.KeepTogether { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// Explicit indexer on IReportObject: the key is an object sent as a VARIANT
        /// (UnmanagedType.Struct on object), and the value is a BSTR string in both directions.
        /// Callers index through the interface, as in ((IReportObject)obj)[key].
        /// </summary>
        extern string global::CRAXDDRT.IReportObject.this[[global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object FormulaType] { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Read and written as a BSTR through IReportObject only.
        /// </summary>
        extern string global::CRAXDDRT.IReportObject.CssClass { [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] get; [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Returns four out ints; getContentRect below has the same signature but is a separate COM
        /// member, so the two can report different rectangles.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void getFullRect(out int pLeft, out int pTop, out int pRight, out int pBottom);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void getContentRect(out int pLeft, out int pTop, out int pRight, out int pBottom);

        /// <summary>
        /// Takes the new rectangle as four ints, then an end section and an end point; the section
        /// is passed as an interface pointer.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void changeObjectBounds([global::System.Runtime.InteropServices.In] int Left, [global::System.Runtime.InteropServices.In] int Top, [global::System.Runtime.InteropServices.In] int Right, [global::System.Runtime.InteropServices.In] int Bottom, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::CRAXDDRT.Section pEndSection, [global::System.Runtime.InteropServices.In] int endX, [global::System.Runtime.InteropServices.In] int endY);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void formatObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// The device-context handle is passed as a 32-bit int next to the num and den pair as
        /// shorts and the x and y offsets as 32-bit ints.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void drawObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hDC, [global::System.Runtime.InteropServices.In] short num, [global::System.Runtime.InteropServices.In] short den, [global::System.Runtime.InteropServices.In] int xOffset, [global::System.Runtime.InteropServices.In] int yOffset);

        /// <summary>
        /// Takes a start section with x and y offsets and an end section with its own offsets, the
        /// same start-and-end shape as changeObjectBounds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void moveObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::CRAXDDRT.Section pNewSection, [global::System.Runtime.InteropServices.In] int newXOffset, [global::System.Runtime.InteropServices.In] int newYOffset, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::CRAXDDRT.Section pNewEndSection, [global::System.Runtime.InteropServices.In] int newXEndOffset, [global::System.Runtime.InteropServices.In] int newYEndOffset);

        /// <summary>
        /// canMove and canResize only return flags; nothing in this class consults them before
        /// moveObject or changeObjectBounds, so a caller that wants that check has to make it
        /// first.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool canMove();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool canResize();

        /// <summary>
        /// setLineBoxWidth, setLineBoxHeight and setLineBoxTop each send one 32-bit value in a
        /// separate COM call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void setLineBoxWidth([global::System.Runtime.InteropServices.In] int Width);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void setLineBoxHeight([global::System.Runtime.InteropServices.In] int Height);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void setLineBoxTop([global::System.Runtime.InteropServices.In] int Top);

        /// <summary>
        /// formatChart, formatCrossTab and formatSubreport share formatObject's shape, a single
        /// window handle, and are declared on this text object as well.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void formatChart([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void formatCrossTab([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void formatSubreport([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// getAlignment and setAlignment pass a CRAlignment by value in each direction.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern global::CRAXDDRT.CRAlignment getAlignment();

        /// <summary>
        /// The font comes back as an stdole IFontDisp interface wrapped for managed use.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface), global::System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")]
        public virtual extern global::stdole.IFontDisp getFont();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void setAlignment([global::System.Runtime.InteropServices.In] global::CRAXDDRT.CRAlignment alignment);

        /// <summary>
        /// The font is sent as an IFontDisp interface pointer taken from the caller's wrapper.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void setFont([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface), global::System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")] global::stdole.IFontDisp pDispFont);

        /// <summary>
        /// canMoveObjectOrder returns a flag for a CRObjectMoveDirection; moveObjectOrder does not
        /// call it, so the caller decides whether to check first.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool canMoveObjectOrder([global::System.Runtime.InteropServices.In] global::CRAXDDRT.CRObjectMoveDirection direction);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void moveObjectOrder([global::System.Runtime.InteropServices.In] global::CRAXDDRT.CRObjectMoveDirection direction);

        /// <summary>
        /// Returns the baseline as a single 32-bit int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int getObjectBaseline();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void copyToClipboard();

        /// <summary>
        /// Returned as a BSTR converted to a managed string, null if the COM side returns a null
        /// BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getToolTipText();

        /// <summary>
        /// isConnectedToRepository returns a VARIANT_BOOL flag, and disconnectRepository takes no
        /// arguments.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool isConnectedToRepository();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void disconnectRepository();

        /// <summary>
        /// Overload of activateTextObject that also sends the client rectangle and the magNum and
        /// magDen pair as shorts, and returns an IDEditTextObject wrapper; a null pointer comes
        /// back as null.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::CRAXDDRT.IDEditTextObject activateTextObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd, [global::System.Runtime.InteropServices.In] int clientLeft, [global::System.Runtime.InteropServices.In] int clientTop, [global::System.Runtime.InteropServices.In] int clientRight, [global::System.Runtime.InteropServices.In] int clientBottom, [global::System.Runtime.InteropServices.In] short magNum, [global::System.Runtime.InteropServices.In] short magDen);

        /// <summary>
        /// Explicit IDTextObject2 implementation: a call through an IDTextObject2 reference binds
        /// here, while the same-named public method serves every other reference type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern bool global::CRAXDDRT.IDTextObject2.isTextObjectInCrossTab();

        /// <summary>
        /// Explicit IDTextObject2 counterpart of the public getTextObjectInCrossTabParent; which of
        /// the two runs depends only on the static type of the caller's reference.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        extern global::CRAXDDRT.CrossTabObject global::CRAXDDRT.IDTextObject2.getTextObjectInCrossTabParent();
    }

    /// <summary>
    /// Values run from 1 to 22 with no gaps and no member for 0, so default(CRFieldValueType) or an
    /// unassigned field holds 0, which matches no name and for which Enum.IsDefined returns false.
    /// An int from the COM side outside 1 to 22 still casts without error but likewise has no name.
    /// </summary>
    public enum CRFieldValueType
    {
        /// <summary>
        /// The integer kinds come in signed and unsigned pairs for 8, 16 and 32 bits, occupying 1
        /// through 6.
        /// </summary>
        crInt8sField = 1,
        crInt8uField = 2,
        crInt16sField = 3,
        crInt16uField = 4,
        crInt32sField = 5,
        crInt32uField = 6,
        /// <summary>
        /// crNumberField and crCurrencyField follow the integer kinds as separate values.
        /// </summary>
        crNumberField = 7,
        crCurrencyField = 8,
        crBooleanField = 9,
        /// <summary>
        /// Date, time and the combined date-time kind are separate members; crDateTimeField sits at
        /// 16, not beside crDateField and crTimeField.
        /// </summary>
        crDateField = 10,
        crTimeField = 11,
        crStringField = 12,
        /// <summary>
        /// The two memo kinds are distinct values, 13 and 14.
        /// </summary>
        crTransientMemoField = 13,
        crPersistentMemoField = 14,
        crBlobField = 15,
        crDateTimeField = 16,
        /// <summary>
        /// The bitmap, icon, picture, OLE and chart kinds occupy 17 through 21.
        /// </summary>
        crBitmapField = 17,
        crIconField = 18,
        crPictureField = 19,
        crOleField = 20,
        crChartField = 21,
        /// <summary>
        /// crUnknownField is the highest named value, 22.
        /// </summary>
        crUnknownField = 22
    }
}
