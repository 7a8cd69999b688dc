' Stand-in for the report viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer), a
' renderer that can't be had here. It renders nothing: its first tab shows a plain read-only
' listing of the report source (sections, objects, paper, and the server and database logged on to).
' Controls(0).Controls(0) is that TabControl, and drag and drop on the listing reach the viewer.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly m_Panel As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly m_Tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly m_Listing As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .AllowDrop = True}
        Private m_ReportSource As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ShowExportButton As Boolean
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            Dim page As New TabPage
            page.Controls.Add(m_Listing)
            m_Tabs.TabPages.Add(page)
            m_Panel.Controls.Add(m_Tabs)
            Controls.Add(m_Panel)
            AddHandler m_Listing.DragEnter, Sub(s As Object, e As DragEventArgs) OnDragEnter(e)
            AddHandler m_Listing.DragDrop, Sub(s As Object, e As DragEventArgs) OnDragDrop(e)
        End Sub

        Public Property ReportSource As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                m_ReportSource = value
                m_Listing.Text = If(value Is Nothing, String.Empty, Listing(DirectCast(value, ReportDocument), String.Empty))
            End Set
        End Property

        ''' <summary>The listing has no pages to zoom.</summary>
        Public Sub Zoom(ByVal zoomLevel As Integer)
        End Sub

        Private Shared Function Listing(ByVal doc As ReportDocument, ByVal indent As String) As String
            Dim sb As New Text.StringBuilder
            sb.AppendLine(indent & "レポート: " & doc.Name)
            If indent = String.Empty Then sb.AppendLine("サーバー: " & doc.LogonServer & "  データベース: " & doc.LogonDatabase)
            sb.AppendLine(indent & "用紙: " & doc.PrintOptions.PaperSize.ToString() & " / " & doc.PrintOptions.PaperOrientation.ToString())
            For Each sec As Section In doc.ReportDefinition.Sections
                sb.AppendLine(indent & "セクション: " & sec.Name & "  高さ " & sec.Height)
                For Each obj As ReportObject In sec.ReportObjects
                    Dim line As String = String.Format("{0}  {1} {2}  位置 {3},{4}  サイズ {5}x{6}", indent, obj.Kind, obj.Name, obj.Left, obj.Top, obj.Width, obj.Height)
                    If TypeOf obj Is FontObject Then line &= "  " & DirectCast(obj, FontObject).Font.SizeInPoints.ToString("0.##") & "pt"
                    sb.AppendLine(line)
                Next
            Next
            For Each subDoc As ReportDocument In doc.Subreports
                sb.Append(Listing(subDoc, indent & "    "))
            Next
            Return sb.ToString()
        End Function

    End Class

End Namespace
