' Stand-in for the report engine (CrystalDecisions.CrystalReports.Engine), which can't be had here.
' It reads and writes its own .rpt files: an OLE compound file holding the summary-information
' property set and a "Definition" stream with the report definition as XML (see stubs/samples).
' The classes wrap that XML, so a change made through them is what SaveAs and Clone carry on.
' Only the members that the Analyzer, the Resizer and the other stand-ins call are here.
Imports CrystalDecisions.Shared
Imports OpenMcdf

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Implements IDisposable

        Friend Const DefinitionStream As String = "Definition"
        Friend Const SummaryStream As String = ChrW(5) & "SummaryInformation"

        Private m_Def As XElement
        Private m_Summary As Byte()
        Private m_FileName As String
        Private m_IsSubreport As Boolean
        Friend LogonServer As String = String.Empty
        Friend LogonDatabase As String = String.Empty

        Public Sub New()
        End Sub

        Friend Sub New(ByVal def As XElement, ByVal summary As Byte(), ByVal fileName As String, ByVal isSubreport As Boolean)
            m_Def = def
            m_Summary = summary
            m_FileName = fileName
            m_IsSubreport = isSubreport
        End Sub

        Public Sub Load(ByVal filename As String)
            Using root As RootStorage = RootStorage.OpenRead(filename)
                Using s As CfbStream = root.OpenStream(DefinitionStream)
                    m_Def = XElement.Load(s)
                End Using
                Dim sum As CfbStream = Nothing
                If root.TryOpenStream(SummaryStream, sum) Then
                    Using ms As New MemoryStream
                        sum.CopyTo(ms)
                        sum.Dispose()
                        m_Summary = ms.ToArray()
                    End Using
                End If
            End Using
            m_FileName = filename
        End Sub

        ''' <summary>Writes the definition as it stands now, with the summary the file was loaded with.</summary>
        Public Sub SaveAs(ByVal filename As String)
            Using root As RootStorage = RootStorage.Create(filename)
                Using s As CfbStream = root.CreateStream(DefinitionStream)
                    m_Def.Save(s)
                End Using
                If m_Summary IsNot Nothing Then
                    Using s As CfbStream = root.CreateStream(SummaryStream)
                        s.Write(m_Summary, 0, m_Summary.Length)
                    End Using
                End If
            End Using
        End Sub

        Public Function Clone() As Object
            Return New ReportDocument(New XElement(m_Def), m_Summary, m_FileName, m_IsSubreport)
        End Function

        Public Sub Close()
            m_Def = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return If(m_Def.@Name, Path.GetFileNameWithoutExtension(m_FileName))
            End Get
        End Property

        Public ReadOnly Property IsSubreport As Boolean
            Get
                Return m_IsSubreport
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return New ReportDefinition(m_Def)
            End Get
        End Property

        Public ReadOnly Property Subreports As Subreports
            Get
                Return New Subreports(m_Def.Elements("Subreport").Select(Function(e) New ReportDocument(e, Nothing, m_FileName, True)).ToList())
            End Get
        End Property

        Public ReadOnly Property Database As Database
            Get
                Return New Database(m_Def)
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return New DataDefinition(m_Def)
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return New PrintOptions(m_Def)
            End Get
        End Property

        ''' <summary>0 for the Crystal syntax; anything else is the Basic syntax.</summary>
        Friend ReadOnly Property FormulaSyntax As Integer
            Get
                Return Number(m_Def, "FormulaSyntax")
            End Get
        End Property

        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String)
            SetDatabaseLogon(user, password, LogonServer, LogonDatabase)
        End Sub

        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String, ByVal server As String, ByVal database As String)
            LogonServer = server
            LogonDatabase = database
        End Sub

        Friend Shared Function Number(ByVal e As XElement, ByVal name As String) As Integer
            Return CInt(Val(e.Attribute(name)?.Value))
        End Function

        ''' <summary>Formula text with CRLF line ends, as the report designer keeps it.</summary>
        Friend Shared Function FormulaText(ByVal e As XElement) As String
            If e Is Nothing Then Return String.Empty
            Return e.Value.Replace(vbLf, vbCrLf)
        End Function

        Friend Shared Function ConditionFormula(ByVal e As XElement, ByVal formulaType As Integer) As String
            Return FormulaText(e.Elements("Formula").FirstOrDefault(Function(f) Number(f, "Type") = formulaType))
        End Function

        Friend Shared Function Parse(Of T)(ByVal e As XElement, ByVal name As String) As T
            Dim text As String = e.Attribute(name)?.Value
            If String.IsNullOrEmpty(text) Then Return Nothing
            Return CType([Enum].Parse(GetType(T), text), T)
        End Function
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_Def As XElement

        Friend Sub New(ByVal def As XElement)
            m_Def = def
        End Sub

        Public ReadOnly Property Sections As ReadOnlyCollection(Of Section)
            Get
                Return m_Def.Elements("Section").Select(Function(e) New Section(e)).ToList().AsReadOnly()
            End Get
        End Property
    End Class

    Public Class Subreports
        Inherits ReadOnlyCollection(Of ReportDocument)

        Friend Sub New(ByVal list As IList(Of ReportDocument))
            MyBase.New(list)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportDocument
            Get
                Dim found As ReportDocument = Me.FirstOrDefault(Function(d) d.Name = name)
                If found Is Nothing Then Throw New ArgumentException("サブレポートがありません: " & name)
                Return found
            End Get
        End Property
    End Class

    Public Class Database
        Private ReadOnly m_Def As XElement

        Friend Sub New(ByVal def As XElement)
            m_Def = def
        End Sub

        Public ReadOnly Property Tables As ReadOnlyCollection(Of Table)
            Get
                Return m_Def.Elements("Table").Select(Function(e) New Table(e)).ToList().AsReadOnly()
            End Get
        End Property
    End Class

    Public Class Table
        Private ReadOnly m_E As XElement

        Friend Sub New(ByVal e As XElement)
            m_E = e
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_E.@Name
            End Get
        End Property

        Public ReadOnly Property Fields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_E, "Field")
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Private ReadOnly m_Def As XElement

        Friend Sub New(ByVal def As XElement)
            m_Def = def
        End Sub

        Public ReadOnly Property Groups As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "Group")
            End Get
        End Property

        Public ReadOnly Property SortFields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "SortField")
            End Get
        End Property

        Public ReadOnly Property FormulaFields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "FormulaField")
            End Get
        End Property

        Public ReadOnly Property ParameterFields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "ParameterField")
            End Get
        End Property

        Public ReadOnly Property RunningTotalFields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "RunningTotalField")
            End Get
        End Property

        Public ReadOnly Property SQLExpressionFields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "SQLExpressionField")
            End Get
        End Property

        Friend ReadOnly Property GroupNameFields As ReadOnlyCollection(Of FieldDefinition)
            Get
                Return FieldDefinition.List(m_Def, "GroupNameField")
            End Get
        End Property

        Friend ReadOnly Property RecordSelectionFormula As String
            Get
                Return ReportDocument.FormulaText(m_Def.Element("RecordSelectionFormula"))
            End Get
        End Property

        Friend ReadOnly Property GroupSelectionFormula As String
            Get
                Return ReportDocument.FormulaText(m_Def.Element("GroupSelectionFormula"))
            End Get
        End Property
    End Class

    ''' <summary>A table field, group, sort field or formula, parameter, running-total, SQL-expression or group-name field.</summary>
    Public Class FieldDefinition
        Private ReadOnly m_E As XElement

        Friend Sub New(ByVal e As XElement)
            m_E = e
        End Sub

        Friend Shared Function List(ByVal parent As XElement, ByVal name As String) As ReadOnlyCollection(Of FieldDefinition)
            Return parent.Elements(name).Select(Function(e) New FieldDefinition(e)).ToList().AsReadOnly()
        End Function

        Public ReadOnly Property Name As String
            Get
                Return m_E.@Name
            End Get
        End Property

        ''' <summary>The formula text of a formula, SQL-expression or group-name field.</summary>
        Public ReadOnly Property Text As String
            Get
                Return ReportDocument.FormulaText(m_E)
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Private ReadOnly m_Def As XElement

        Friend Sub New(ByVal def As XElement)
            m_Def = def
        End Sub

        Public Property PaperSize As PaperSize
            Get
                Return ReportDocument.Parse(Of PaperSize)(m_Def, "PaperSize")
            End Get
            Set(ByVal value As PaperSize)
                m_Def.SetAttributeValue("PaperSize", value.ToString())
            End Set
        End Property

        Public Property PaperOrientation As PaperOrientation
            Get
                Return ReportDocument.Parse(Of PaperOrientation)(m_Def, "PaperOrientation")
            End Get
            Set(ByVal value As PaperOrientation)
                m_Def.SetAttributeValue("PaperOrientation", value.ToString())
            End Set
        End Property

        Public ReadOnly Property PageMargins As PageMargins
            Get
                Return New PageMargins With {
                    .topMargin = ReportDocument.Number(m_Def, "TopMargin"),
                    .bottomMargin = ReportDocument.Number(m_Def, "BottomMargin"),
                    .leftMargin = ReportDocument.Number(m_Def, "LeftMargin"),
                    .rightMargin = ReportDocument.Number(m_Def, "RightMargin")}
            End Get
        End Property
    End Class

    Public Class Section
        Friend ReadOnly E As XElement

        Friend Sub New(ByVal e As XElement)
            Me.E = e
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return E.@Name
            End Get
        End Property

        ''' <summary>Height in twips; a height above the bottom of the lowest object in the section is refused.</summary>
        Public Property Height As Integer
            Get
                Return ReportDocument.Number(E, "Height")
            End Get
            Set(ByVal value As Integer)
                Dim lowest As Integer = ReportObjects.Select(Function(o) o.BottomInSection).DefaultIfEmpty(0).Max()
                If value < lowest Then Throw New ArgumentOutOfRangeException("Height", value, "セクションの高さがオブジェクトの下端 (" & lowest & ") より小さくなります。")
                E.SetAttributeValue("Height", value)
            End Set
        End Property

        Public ReadOnly Property ReportObjects As ReadOnlyCollection(Of ReportObject)
            Get
                Return E.Elements("Object").Select(Function(o) ReportObject.Create(o)).ToList().AsReadOnly()
            End Get
        End Property

        Friend Function ConditionFormula(ByVal formulaType As Integer) As String
            Return ReportDocument.ConditionFormula(E, formulaType)
        End Function
    End Class

    Public Class Border
        Private ReadOnly m_E As XElement

        Friend Sub New(ByVal e As XElement)
            m_E = e
        End Sub

        Public ReadOnly Property TopLineStyle As LineStyle
            Get
                Return ReportDocument.Parse(Of LineStyle)(m_E, "TopLineStyle")
            End Get
        End Property

        Public ReadOnly Property BottomLineStyle As LineStyle
            Get
                Return ReportDocument.Parse(Of LineStyle)(m_E, "BottomLineStyle")
            End Get
        End Property
    End Class

    ''' <summary>An object of a section; positions and sizes are in twips from the section's top left.</summary>
    Public Class ReportObject
        Friend ReadOnly E As XElement

        Friend Sub New(ByVal e As XElement)
            Me.E = e
        End Sub

        Friend Shared Function Create(ByVal e As XElement) As ReportObject
            Select Case ReportDocument.Parse(Of ReportObjectKind)(e, "Kind")
                Case ReportObjectKind.LineObject
                    Return New LineObject(e)
                Case ReportObjectKind.BoxObject
                    Return New BoxObject(e)
                Case ReportObjectKind.TextObject
                    Return New TextObject(e)
                Case ReportObjectKind.FieldHeadingObject
                    Return New FieldHeadingObject(e)
                Case ReportObjectKind.FieldObject
                    Return New FieldObject(e)
                Case ReportObjectKind.SubreportObject
                    Return New SubreportObject(e)
                Case Else
                    Return New ReportObject(e)
            End Select
        End Function

        Public ReadOnly Property Kind As ReportObjectKind
            Get
                Return ReportDocument.Parse(Of ReportObjectKind)(E, "Kind")
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return E.@Name
            End Get
        End Property

        Public Property Left As Integer
            Get
                Return ReportDocument.Number(E, "Left")
            End Get
            Set(ByVal value As Integer)
                E.SetAttributeValue("Left", value)
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return ReportDocument.Number(E, "Top")
            End Get
            Set(ByVal value As Integer)
                E.SetAttributeValue("Top", value)
            End Set
        End Property

        Public Overridable Property Width As Integer
            Get
                Return ReportDocument.Number(E, "Width")
            End Get
            Set(ByVal value As Integer)
                E.SetAttributeValue("Width", value)
            End Set
        End Property

        Public Overridable Property Height As Integer
            Get
                Return ReportDocument.Number(E, "Height")
            End Get
            Set(ByVal value As Integer)
                E.SetAttributeValue("Height", value)
            End Set
        End Property

        Public ReadOnly Property Border As Border
            Get
                Return New Border(E)
            End Get
        End Property

        Friend Overridable ReadOnly Property BottomInSection As Integer
            Get
                Return Top + Height
            End Get
        End Property

        Friend Function ConditionFormula(ByVal formulaType As Integer) As String
            Return ReportDocument.ConditionFormula(E, formulaType)
        End Function
    End Class

    ''' <summary>A line or a box: it runs from Left, Top to Right, Bottom, and may end in another section.</summary>
    Public Class DrawingObject
        Inherits ReportObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub

        Public Property Right As Integer
            Get
                Return ReportDocument.Number(E, "Right")
            End Get
            Set(ByVal value As Integer)
                E.SetAttributeValue("Right", value)
            End Set
        End Property

        Public Property Bottom As Integer
            Get
                Return ReportDocument.Number(E, "Bottom")
            End Get
            Set(ByVal value As Integer)
                E.SetAttributeValue("Bottom", value)
            End Set
        End Property

        Public Overrides Property Width As Integer
            Get
                Return Right - Left
            End Get
            Set(ByVal value As Integer)
                Right = Left + value
            End Set
        End Property

        Public Overrides Property Height As Integer
            Get
                Return Bottom - Top
            End Get
            Set(ByVal value As Integer)
                Bottom = Top + value
            End Set
        End Property

        Public ReadOnly Property EndSectionName As String
            Get
                Return If(E.@EndSection, E.Parent.@Name)
            End Get
        End Property

        Friend Overrides ReadOnly Property BottomInSection As Integer
            Get
                Return If(EndSectionName = E.Parent.@Name, Bottom, Top)
            End Get
        End Property
    End Class

    Public Class LineObject
        Inherits DrawingObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub

        Public Property LineStyle As LineStyle
            Get
                Return ReportDocument.Parse(Of LineStyle)(E, "LineStyle")
            End Get
            Set(ByVal value As LineStyle)
                E.SetAttributeValue("LineStyle", value.ToString())
            End Set
        End Property
    End Class

    Public Class BoxObject
        Inherits DrawingObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub
    End Class

    ''' <summary>An object that shows text in a font: text, field heading and field objects.</summary>
    Public MustInherit Class FontObject
        Inherits ReportObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub

        Public ReadOnly Property Font As Font
            Get
                Dim style As FontStyle = ReportDocument.Parse(Of FontStyle)(E, "FontStyle")
                Return New Font(If(E.@FontName, "MS UI Gothic"), CSng(Val(If(E.@FontSize, "9"))), style)
            End Get
        End Property

        Public Sub ApplyFont(ByVal font As Font)
            E.SetAttributeValue("FontName", font.Name)
            E.SetAttributeValue("FontSize", font.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture))
            E.SetAttributeValue("FontStyle", font.Style.ToString())
        End Sub
    End Class

    Public Class TextObject
        Inherits FontObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub
    End Class

    Public Class FieldHeadingObject
        Inherits FontObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub
    End Class

    Public Class FieldObject
        Inherits FontObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub
    End Class

    Public Class SubreportObject
        Inherits ReportObject

        Friend Sub New(ByVal e As XElement)
            MyBase.New(e)
        End Sub

        Public ReadOnly Property SubreportName As String
            Get
                Return E.@SubreportName
            End Get
        End Property
    End Class

End Namespace
