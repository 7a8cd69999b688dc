/*
 * Wraps one COM object that sits in a report Section and carries layout, appearance, formatting
 * and editing calls. When created with new, the runtime makes the object from the class's Guid,
 * and every member is forwarded to it; the class holds no fields. The IReportObject members (name,
 * position, size, borders, colors, parent, flags, formulas) are implemented explicitly, so code
 * must cast to IReportObject to reach them. The other members are public virtual methods. Their
 * query methods such as canMove, canHighlight or canMoveObjectOrder are separate calls that
 * nothing here checks before the matching action.
 */
namespace CRAXDDRT
{
  /// <summary>
  /// ClassInterfaceType.None means the class adds no interface of its own. Callers work through the
  /// listed interfaces, and new creates the COM object from this Guid.
  /// </summary>
  [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None), global::System.Runtime.InteropServices.Guid("33DA1CC6-267E-4128-A782-A1F23F53E696"), global::System.Runtime.InteropServices.ComImport]
  public class FieldObjectClass : IFieldObject, CRAXDDRT.FieldObject, CRAXDDRT.IDFieldObject, CRAXDDRT.IReportObject, CRAXDDRT.IDReportObject
  {
    /// <summary>
    /// Because this is an explicit implementation, it is reachable only through an IReportObject
    /// reference. The getter's BSTR comes back as a managed string, and the setter sends the value
    /// as a BSTR for the call.
    /// </summary>
    extern string CRAXDDRT.IReportObject.Name {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
      set;
    }

    /// <summary>
    /// There is no setter, so the kind can be read but not changed through this wrapper.
    /// </summary>
    extern CRObjectKind CRAXDDRT.IReportObject.Kind
    {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;
    }

    /// <summary>
    /// Left, Top, Width and Height are plain ints passed straight to the COM object, which sets
    /// their units and limits. Each setter is its own COM call, so moving and resizing by
    /// properties takes up to four calls, whereas changeObjectBounds passes all edges at once.
    /// </summary>
    extern int CRAXDDRT.IReportObject.Left {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    /// <summary>
    /// Written independently of Left, so setting Top alone leaves the horizontal position as the
    /// COM object had it.
    /// </summary>
    extern int CRAXDDRT.IReportObject.Top {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern int CRAXDDRT.IReportObject.Width {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern int CRAXDDRT.IReportObject.Height {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    /// <summary>
    /// Each edge has its own CRLineStyle property, so a full border needs four setter calls, one
    /// per edge.
    /// </summary>
    extern CRAXDDRT.CRLineStyle CRAXDDRT.IReportObject.LeftLineStyle {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern CRAXDDRT.CRLineStyle CRAXDDRT.IReportObject.RightLineStyle {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern CRAXDDRT.CRLineStyle CRAXDDRT.IReportObject.TopLineStyle {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern CRAXDDRT.CRLineStyle CRAXDDRT.IReportObject.BottomLineStyle {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    /// <summary>
    /// A plain bool flag read and written with its own COM call.
    /// </summary>
    extern bool CRAXDDRT.IReportObject.HasDropShadow {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    /// <summary>
    /// The OLE_COLOR alias marks a 32-bit unsigned value passed through as is. The managed side
    /// does no conversion to or from System.Drawing colors.
    /// </summary>
    [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
    extern uint CRAXDDRT.IReportObject.BackColor {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
      set;
    }

    /// <summary>
    /// Uses the same OLE_COLOR handling as BackColor; the two colors are separate properties.
    /// </summary>
    [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
    extern uint CRAXDDRT.IReportObject.BorderColor {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
      set;
    }

    /// <summary>
    /// Read-only, returning the containing Section as an interface pointer. Changing the section
    /// goes through moveObject, which takes the new Section, not through this property.
    /// </summary>
    extern CRAXDDRT.Section CRAXDDRT.IReportObject.Parent {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
      get;
    }

    /// <summary>
    /// Suppress, CloseAtPageBreak and KeepTogether are independent bool flags, each read and
    /// written with its own COM call.
    /// </summary>
    extern bool CRAXDDRT.IReportObject.Suppress {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern bool CRAXDDRT.IReportObject.CloseAtPageBreak {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    extern bool CRAXDDRT.IReportObject.KeepTogether {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In]
      set;
    }

    /// <summary>
    /// An indexer keyed by a VARIANT: whatever object is passed as FormulaType, such as a boxed int
    /// or enum value, is marshaled as a VARIANT, and the formula text travels as a BSTR. Because
    /// the implementation is explicit, C# callers write ((IReportObject)obj)[key].
    /// </summary>
    extern string CRAXDDRT.IReportObject.this[[global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object FormulaType] {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
      set;
    }

    /// <summary>
    /// A BSTR string handled like Name; the setter sends the whole string in one call.
    /// </summary>
    extern string CRAXDDRT.IReportObject.CssClass {
      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
      get;

      [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
      set;
    }

    /// <summary>
    /// The source goes in as a BSTR and nothing comes back, so a rejected source shows up only as
    /// an exception from a failing HRESULT. Unlike the IReportObject members above, this member is
    /// public and carries a DispId.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(474)]
    public extern virtual void SetUnboundFieldSource([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string pUnboundFieldSource);

    /// <summary>
    /// Shares DispId 503 and the same parameter shape with FieldElementClass.SetLineSpacing; the
    /// double and the enum pass by value.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall), global::System.Runtime.InteropServices.DispId(503)]
    public extern virtual void SetLineSpacing([global::System.Runtime.InteropServices.In] double LineSpacing, [global::System.Runtime.InteropServices.In] CRAXDDRT.CRLineSpacingType LineSpacingType);

    /// <summary>
    /// The COM call fills all four out ints, so callers need not initialize them; getContentRect
    /// has the same four-slot shape.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void getFullRect(out int pLeft, out int pTop, out int pRight, out int pBottom);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void getContentRect(out int pLeft, out int pTop, out int pRight, out int pBottom);

    /// <summary>
    /// Takes the four edges rather than a size, plus an end Section and an endX/endY pair. The
    /// Section goes as an interface pointer, so passing null sends a null pointer, whose handling
    /// is up to the COM object.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void changeObjectBounds([global::System.Runtime.InteropServices.In] int Left, [global::System.Runtime.InteropServices.In] int Top, [global::System.Runtime.InteropServices.In] int Right, [global::System.Runtime.InteropServices.In] int Bottom, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] CRAXDDRT.Section pEndSection, [global::System.Runtime.InteropServices.In] int endX, [global::System.Runtime.InteropServices.In] int endY);

    /// <summary>
    /// canBeSummarized, canBeSubtotalled and canBeGrandTotalled are three separate queries, each a
    /// COM round trip. Nothing here caches their answers, so every check repeats the call.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canBeSummarized();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canBeSubtotalled();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canBeGrandTotalled();

    /// <summary>
    /// Returns a BSTR surfaced as a managed string.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
    public extern virtual string getFieldFormattedName();
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool isSummaryField();

    /// <summary>
    /// Takes and returns nothing. This class does not check isSummaryField first, so calling it on
    /// any other kind of field is left to the COM object to handle.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void editSummaryField();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canHighlight();

    /// <summary>
    /// Not gated on canHighlight in this class; the query and the change are independent calls.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void changeHighlight();

    /// <summary>
    /// hWnd is an OLE_HANDLE carried in an int, so a managed window handle must be converted to int
    /// before the call.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void formatObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

    /// <summary>
    /// hDC is an int handle like hWnd. num and den are shorts, so int values must be cast to 16
    /// bits first, while xOffset and yOffset pass as given.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void drawObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hDC, [global::System.Runtime.InteropServices.In] short num, [global::System.Runtime.InteropServices.In] short den, [global::System.Runtime.InteropServices.In] int xOffset, [global::System.Runtime.InteropServices.In] int yOffset);

    /// <summary>
    /// Takes a start Section with X/Y offsets and an end Section with its own offsets. Both
    /// sections go as interface pointers, so start and end are set in one call rather than by two
    /// moves.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void moveObject([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] CRAXDDRT.Section pNewSection, [global::System.Runtime.InteropServices.In] int newXOffset, [global::System.Runtime.InteropServices.In] int newYOffset, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] CRAXDDRT.Section pNewEndSection, [global::System.Runtime.InteropServices.In] int newXEndOffset, [global::System.Runtime.InteropServices.In] int newYEndOffset);

    /// <summary>
    /// canMove and canResize are queries only; moveObject, changeObjectBounds and the size setters
    /// do not consult them in this class.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canMove();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canResize();

    /// <summary>
    /// setLineBoxWidth, setLineBoxHeight and setLineBoxTop each take one int and are separate
    /// calls; this class has no left-edge counterpart among them.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void setLineBoxWidth([global::System.Runtime.InteropServices.In] int Width);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void setLineBoxHeight([global::System.Runtime.InteropServices.In] int Height);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void setLineBoxTop([global::System.Runtime.InteropServices.In] int Top);

    /// <summary>
    /// formatChart, formatCrossTab and formatSubreport share formatObject's shape of one OLE_HANDLE
    /// int. Which of them applies to a given object is up to the COM object.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void formatChart([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void formatCrossTab([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void formatSubreport([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_HANDLE")] int hWnd);

    /// <summary>
    /// getAlignment and setAlignment use the same CRAlignment enum, so a value read here can be
    /// written back unchanged.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual CRAXDDRT.CRAlignment getAlignment();

    /// <summary>
    /// Returns the font as stdole.IFontDisp, an interface to a COM font object rather than a
    /// System.Drawing.Font. setFont takes the same type, so a font read here can be passed back.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface), global::System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")]
    public extern virtual stdole.IFontDisp getFont();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void setFont([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface), global::System.Runtime.InteropServices.ComAliasName("stdole.IFontDisp")] stdole.IFontDisp pDispFont);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void setAlignment([global::System.Runtime.InteropServices.In] CRAXDDRT.CRAlignment alignment);

    /// <summary>
    /// Takes one CRFieldFormatCommandID value and returns nothing; this class has no matching
    /// getter.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void setNumericFieldFormat([global::System.Runtime.InteropServices.In] CRAXDDRT.CRFieldFormatCommandID commandID);

    /// <summary>
    /// canMoveObjectOrder and moveObjectOrder take the same CRObjectMoveDirection, so the checked
    /// direction can be passed unchanged to the move. The move itself does not call the check.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool canMoveObjectOrder([global::System.Runtime.InteropServices.In] CRAXDDRT.CRObjectMoveDirection direction);

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void moveObjectOrder([global::System.Runtime.InteropServices.In] CRAXDDRT.CRObjectMoveDirection direction);

    /// <summary>
    /// Returns a single int from the COM object; the managed side fixes no unit for it.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual int getObjectBaseline();

    /// <summary>
    /// Takes no arguments; what data is placed on the clipboard, and in what form, is handled by
    /// the COM object.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void copyToClipboard();

    /// <summary>
    /// Returns a BSTR surfaced as a managed string.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
    public extern virtual string getToolTipText();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool isConnectedToRepository();

    /// <summary>
    /// Takes and returns nothing. isConnectedToRepository is a separate query and is not checked
    /// before this call here.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual void disconnectRepository();

    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool isFieldObjectInCrossTab();

    /// <summary>
    /// Returns a CrossTabObject as an interface pointer. This class does not tie it to
    /// isFieldObjectInCrossTab, so what comes back when that query is false is left to the COM
    /// object.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
    public extern virtual CRAXDDRT.CrossTabObject getFieldObjectInCrossTabParent();
    /// <summary>
    /// A further summary query beside isSummaryField; each is its own COM call with no shared state
    /// in this class.
    /// </summary>
    [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public extern virtual bool isPercentageSummaryField();
  }
}
