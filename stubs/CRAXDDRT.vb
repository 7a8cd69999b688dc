' Stand-in for the report designer runtime's application class (CRAXDDRT.ApplicationClass), a COM
' server that can't be had here. OpenReport loads a .rpt through the report engine stand-in and
' hands back a report model that implements the interop's interfaces (003_CRAXDDRT). Kind, Name and
' ConditionFormula(type number) are public for the callers that reach them late-bound.
Imports Engine = CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CRAXDDRT

    Public Class ApplicationClass
        Implements Application

        Public Function OpenReport(ByVal pFileName As String, Optional ByVal OpenMethod As Object = Nothing) As Report Implements Application.OpenReport
            Dim doc As New Engine.ReportDocument
            doc.Load(pFileName)
            Return New StandInReport(doc)
        End Function

        Public Function CanClose() As Boolean Implements Application.CanClose
            Return True
        End Function
    End Class

    Friend Class StandInReport
        Implements Report

        Private ReadOnly m_Doc As Engine.ReportDocument

        Friend Sub New(ByVal doc As Engine.ReportDocument)
            m_Doc = doc
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_Doc.Name
            End Get
        End Property

        Public ReadOnly Property Sections As Sections Implements Report.Sections
            Get
                Return New StandInList(m_Doc.ReportDefinition.Sections.Select(Function(s) New StandInSection(s, m_Doc)))
            End Get
        End Property

        Public ReadOnly Property FormulaFields As FormulaFieldDefinitions Implements Report.FormulaFields
            Get
                Return New StandInList(m_Doc.DataDefinition.FormulaFields.Select(Function(f) New StandInField(f)))
            End Get
        End Property

        Public ReadOnly Property GroupNameFields As GroupNameFieldDefinitions Implements Report.GroupNameFields
            Get
                Return New StandInList(m_Doc.DataDefinition.GroupNameFields.Select(Function(f) New StandInField(f)))
            End Get
        End Property

        Public ReadOnly Property SQLExpressionFields As SQLExpressionFieldDefinitions Implements Report.SQLExpressionFields
            Get
                Return New StandInList(m_Doc.DataDefinition.SQLExpressionFields.Select(Function(f) New StandInField(f)))
            End Get
        End Property

        Public ReadOnly Property RecordSelectionFormula As String Implements Report.RecordSelectionFormula
            Get
                Return m_Doc.DataDefinition.RecordSelectionFormula
            End Get
        End Property

        Public ReadOnly Property GroupSelectionFormula As String Implements Report.GroupSelectionFormula
            Get
                Return m_Doc.DataDefinition.GroupSelectionFormula
            End Get
        End Property

        Public ReadOnly Property LastGetFormulaSyntax As Integer Implements Report.LastGetFormulaSyntax
            Get
                Return m_Doc.FormulaSyntax
            End Get
        End Property
    End Class

    Friend Class StandInList
        Inherits List(Of Object)
        Implements Sections, ReportObjects, FormulaFieldDefinitions, GroupNameFieldDefinitions, SQLExpressionFieldDefinitions

        Friend Sub New(ByVal items As IEnumerable(Of Object))
            MyBase.New(items)
        End Sub
    End Class

    Friend Class StandInField
        Implements FormulaFieldDefinition, GroupNameFieldDefinition, SQLExpressionFieldDefinition

        Private ReadOnly m_Field As Engine.FieldDefinition

        Friend Sub New(ByVal field As Engine.FieldDefinition)
            m_Field = field
        End Sub

        Public ReadOnly Property Text As String Implements FormulaFieldDefinition.Text, SQLExpressionFieldDefinition.Text, GroupNameFieldDefinition.GroupNameConditionFormula
            Get
                Return m_Field.Text
            End Get
        End Property
    End Class

    Friend Class StandInSection
        Implements Section

        Private ReadOnly m_Section As Engine.Section
        Private ReadOnly m_Doc As Engine.ReportDocument

        Friend Sub New(ByVal section As Engine.Section, ByVal doc As Engine.ReportDocument)
            m_Section = section
            m_Doc = doc
        End Sub

        Public ReadOnly Property Name As String Implements Section.Name
            Get
                Return m_Section.Name
            End Get
        End Property

        Public ReadOnly Property ReportObjects As ReportObjects Implements Section.ReportObjects
            Get
                Return New StandInList(m_Section.ReportObjects.Select(Function(o) StandInObject.Create(o, m_Doc)))
            End Get
        End Property

        ''' <summary>Section area formulas are types 0 to 11; any other type fails.</summary>
        Public Function ConditionFormula(ByVal formulaType As Integer) As String
            If formulaType < 0 OrElse formulaType > 11 Then Throw New ArgumentException("セクションにない条件式の種類です: " & formulaType)
            Return m_Section.ConditionFormula(formulaType)
        End Function
    End Class

    Friend Class StandInObject
        Private ReadOnly m_Object As Engine.ReportObject

        Friend Sub New(ByVal obj As Engine.ReportObject)
            m_Object = obj
        End Sub

        Friend Shared Function Create(ByVal obj As Engine.ReportObject, ByVal doc As Engine.ReportDocument) As StandInObject
            If obj.Kind = ReportObjectKind.SubreportObject Then Return New StandInSubreportObject(obj, doc)
            Return New StandInObject(obj)
        End Function

        ''' <summary>1 field, 2 text (a field heading too), 3 line, 4 box, 5 subreport, 6 OLE (picture),
        ''' 7 graph, 8 cross-tab, 9 blob field, 10 map, 11 OLAP grid.</summary>
        Public ReadOnly Property Kind As Integer
            Get
                Select Case m_Object.Kind
                    Case ReportObjectKind.FieldObject : Return 1
                    Case ReportObjectKind.TextObject, ReportObjectKind.FieldHeadingObject : Return 2
                    Case ReportObjectKind.LineObject : Return 3
                    Case ReportObjectKind.BoxObject : Return 4
                    Case ReportObjectKind.SubreportObject : Return 5
                    Case ReportObjectKind.PictureObject : Return 6
                    Case ReportObjectKind.ChartObject : Return 7
                    Case ReportObjectKind.CrossTabObject : Return 8
                    Case ReportObjectKind.BlobFieldObject : Return 9
                    Case ReportObjectKind.MapObject : Return 10
                    Case Else : Return 11
                End Select
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return m_Object.Name
            End Get
        End Property

        ''' <summary>Every object has the border (40-48) and object format (60-68) formulas; text and
        ''' fields add font (180-185) and text format (200); fields add the field formats. Any other
        ''' type fails.</summary>
        Public Function ConditionFormula(ByVal formulaType As Integer) As String
            Dim has As Boolean
            Select Case formulaType
                Case 40 To 48, 60 To 68
                    has = True
                Case 180 To 185, 200
                    has = Kind = 1 OrElse Kind = 2
                Case 80 To 81, 100 To 114, 120 To 134, 160 To 168
                    has = Kind = 1
            End Select
            If Not has Then Throw New ArgumentException("オブジェクトにない条件式の種類です: " & formulaType)
            Return m_Object.ConditionFormula(formulaType)
        End Function
    End Class

    Friend Class StandInSubreportObject
        Inherits StandInObject
        Implements SubreportObject

        Private ReadOnly m_Name As String
        Private ReadOnly m_Doc As Engine.ReportDocument

        Friend Sub New(ByVal obj As Engine.ReportObject, ByVal doc As Engine.ReportDocument)
            MyBase.New(obj)
            m_Name = DirectCast(obj, Engine.SubreportObject).SubreportName
            m_Doc = doc
        End Sub

        Public Function OpenSubreport() As Report Implements SubreportObject.OpenSubreport
            Return New StandInReport(m_Doc.Subreports(m_Name))
        End Function
    End Class

End Namespace
