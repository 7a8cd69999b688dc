Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalReportAnalyzer

Public Class AnalyzerTests

    ''' <summary>A report in the given formula syntax, for the formula analysis' reference report.</summary>
    Private Class SyntaxReport
        Implements CRAXDDRT.Report
        Public Sub New(ByVal syntax As Integer)
            LastGetFormulaSyntax = syntax
        End Sub
        Public ReadOnly Property Sections As CRAXDDRT.Sections Implements CRAXDDRT.Report.Sections
        Public ReadOnly Property FormulaFields As CRAXDDRT.FormulaFieldDefinitions Implements CRAXDDRT.Report.FormulaFields
        Public ReadOnly Property GroupNameFields As CRAXDDRT.GroupNameFieldDefinitions Implements CRAXDDRT.Report.GroupNameFields
        Public ReadOnly Property SQLExpressionFields As CRAXDDRT.SQLExpressionFieldDefinitions Implements CRAXDDRT.Report.SQLExpressionFields
        Public ReadOnly Property RecordSelectionFormula As String Implements CRAXDDRT.Report.RecordSelectionFormula
        Public ReadOnly Property GroupSelectionFormula As String Implements CRAXDDRT.Report.GroupSelectionFormula
        Public ReadOnly Property LastGetFormulaSyntax As Integer Implements CRAXDDRT.Report.LastGetFormulaSyntax
    End Class

    Private Shared Function NewAnalyzer() As FrmCrAnalyzer
        Dim frm As New FrmCrAnalyzer()
        SetPrivate(frm, "m_dcmColCnt", New Decimal(49) {})
        SetPrivate(frm, "m_blnEventEnabled", True)
        CreateHandles(frm, "Grd")
        Return frm
    End Function

    Private Shared Function Rows(ByVal frm As FrmCrAnalyzer) As ListView.ListViewItemCollection
        Return DirectCast(GetPrivate(frm, "Grd"), ListView).Items
    End Function

    Private Shared Function AnalyzedRow(ByVal rpt As String) As ListViewItem
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {rpt}})
        CallPrivate(frm, "AnalyzeSub", 0)
        Return Rows(frm)(0)
    End Function

    Private Const Formula As String = "x = ""a b"" // note" & vbCrLf & vbTab & "If y Then 1 Else 0"

    ''' <summary>// starts a comment in the Crystal syntax (0) only, and -- in SQL; in both a single
    ''' quote opens a string.</summary>
    <Theory>
    <InlineData(0, False, Formula, "2,2,0,9,1,2,35,28,7")>
    <InlineData(1, False, Formula, "2,0,2,12,1,2,35,35,0")>
    <InlineData(0, False, "x = 'a // b' // it's", "1,1,0,3,0,1,20,13,7")>
    <InlineData(1, True, "x = 'a b' -- it's", "0,0,0,3,0,1,17,10,7")>
    Public Sub FormulaAnalysisCountsLinesCodeCommentWordsAndBranches(ByVal syntax As Integer, ByVal sql As Boolean, ByVal text As String, ByVal expected As String)
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        CallPrivate(frm, "Analyze_Fomura_Sub", New SyntaxReport(syntax), text, sql)
        Dim cnt As Decimal() = GetPrivate(frm, "m_dcmColCnt")
        ' statements, Crystal, Basic, words, branches, lines, characters, code, comment
        Assert.Equal(expected, String.Join(",", cnt.Skip(36).Take(9)))
    End Sub

    <Fact>
    Public Sub StartAddsTheVersionToTheTitleAndTheCautionHasItsText()
        ' A desktop with no .rpt files: no offer to add them.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")))
        Dim frm As New FrmCrAnalyzer()
        CallPrivate(frm, "My_Load", frm, EventArgs.Empty)
        Assert.Equal("Crystal Report Analyzer Version 1.0", frm.Text)
        Dim resizer As New CrystalReportResizer.FrmCrResizer()
        CallPrivate(resizer, "My_Load", resizer, EventArgs.Empty)
        Assert.Equal("Crystal Report Resizer Version 1.0", resizer.Text)
        Assert.Contains("ライセンス", DirectCast(GetPrivate(New FrmCaution(), "txt"), TextBox).Text)
        Assert.Contains("ライセンス", DirectCast(GetPrivate(New CrystalReportResizer.FrmCaution(), "txt"), TextBox).Text)
    End Sub

    <Fact>
    Public Sub AddTakesOnlyRptFilesAndSelectsOneAlreadyListed()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {"/r/a.rpt", "/r/b.RPT", "/r/c.txt"}})
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {"/r/A.rpt"}})
        Assert.Equal({"/r/a.rpt", "/r/b.RPT"}, Rows(frm).Cast(Of ListViewItem).Select(Function(r) r.SubItems(1).Text))
        Assert.Equal({0}, DirectCast(GetPrivate(frm, "Grd"), ListView).SelectedIndices.Cast(Of Integer))
    End Sub

    <Fact>
    Public Sub RemoveMoveAndSortKeepTheRowsNumbered()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        Dim grd As ListView = GetPrivate(frm, "Grd")
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {"/r/c.rpt", "/r/a.rpt", "/r/x.rpt", "/r/b.rpt"}})
        grd.SelectedIndices.Clear()
        grd.SelectedIndices.Add(2)
        CallPrivate(frm, "btnFileAddDel_Click", GetPrivate(frm, "btnFileDel"), EventArgs.Empty)
        grd.SelectedIndices.Add(2)
        CallPrivate(frm, "btnFileUpDown_Click", GetPrivate(frm, "tsmFileUp"), EventArgs.Empty)
        Assert.Equal({"1 /r/c.rpt", "2 /r/b.rpt", "3 /r/a.rpt"}, grd.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & " " & r.SubItems(1).Text))
        CallPrivate(frm, "Grd_ColumnClick", grd, New ColumnClickEventArgs(1))
        Assert.Equal({"1 /r/a.rpt", "2 /r/b.rpt", "3 /r/c.rpt"}, grd.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & " " & r.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub CopyPutsTheHeaderAndTheSelectedOrAllRowsOnTheClipboard()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        Dim grd As ListView = GetPrivate(frm, "Grd")
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {"/r/a.rpt", "/r/b.rpt"}})
        grd.SelectedIndices.Clear()
        grd.SelectedIndices.Add(1)
        DirectCast(GetPrivate(frm, "tsmCopySelection"), ToolStripMenuItem).PerformClick()
        Dim lines As String() = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(2, lines.Length)
        Assert.StartsWith("行" & vbTab & "ファイル名" & vbTab, lines(0))
        Assert.StartsWith("2" & vbTab & "/r/b.rpt" & vbTab, lines(1))
        CallPrivate(frm, "Grd_KeyDown", grd, New KeyEventArgs(Keys.C Or Keys.Control Or Keys.Alt))
        Assert.Equal(3, Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Length)
    End Sub

    <Fact>
    Public Sub PreviewListsTheReportAndLogsOnOnlyWithUserAndPassword()
        Dim rpt As String = SampleReport("small")
        Dim viewer As New FrmCrViewerAna()
        viewer.Preview(rpt, "srv1", "db1", "user", "pw")
        Dim crv As Control = GetPrivate(viewer, "crv")
        Dim page As TabPage = DirectCast(crv.Controls(0).Controls(0), TabControl).TabPages(0)
        Assert.Equal(rpt, page.Text)
        Assert.Contains("サーバー: srv1  データベース: db1", page.Controls(0).Text)
        Assert.Contains("TextObject Title  位置 200,100  サイズ 4000x400  14pt", page.Controls(0).Text)
        viewer.Preview(rpt, "srv2", "db2", "user", "")
        Assert.Contains("サーバー:   データベース: " & Environment.NewLine, page.Controls(0).Text)
        viewer.Dispose()
    End Sub

    <Fact>
    Public Sub PreviewShowsTheSelectedRowWhereverTheFocusRests()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        Dim grd As ListView = GetPrivate(frm, "Grd")
        Dim rpt As String = SampleReport("small")
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {rpt, SampleReport("rich")}})
        grd.FocusedItem = grd.Items(1)
        grd.SelectedIndices.Clear()
        grd.SelectedIndices.Add(0)
        Dim viewer As Form = PressPreview(frm, New FrmCrConnect())
        Assert.Equal(rpt, DirectCast(GetPrivate(viewer, "crv"), Control).Controls(0).Controls(0).Controls(0).Text)
        viewer.Dispose()
    End Sub

    <Fact>
    Public Sub AnalyzeObjectsCountsEveryKindWithTheSubreportsContents()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        Dim doc As New ReportDocument()
        doc.Load(SampleReport("rich"))
        CallPrivate(frm, "AnalyzeObjects", New Object() {doc})
        Dim cnt As Decimal() = GetPrivate(frm, "m_dcmColCnt")
        ' tables, fields, sections, groups, sorts, formula, parameter, running-total and SQL fields,
        ' objects, lines, across sections, vertical, horizontal, boxes, text, headings, fields,
        ' subreports, blob, chart, cross-tab, map, OLAP grid, picture
        Assert.Equal(New Decimal() {3, 7, 5, 1, 2, 3, 1, 1, 1, 18, 4, 1, 1, 2, 1, 2, 2, 2, 1, 1, 1, 1, 1, 1, 1}, cnt.Skip(2).Take(25).ToArray())
    End Sub

    <Fact>
    Public Sub AnalyzeReportCountsFormulasUnderTheMainReportsSyntaxAndSqlApart()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        Dim rpt As CRAXDDRT.Report = DirectCast(GetPrivate(frm, "m_CRApp"), CRAXDDRT.Application).OpenReport(SampleReport("rich"), 1)
        CallPrivate(frm, "AnalyzeReport", rpt, rpt)
        Dim cnt As Decimal() = GetPrivate(frm, "m_dcmColCnt")
        ' statements, Crystal, Basic, words, branches, lines, characters, code, comment
        Assert.Equal(New Decimal() {10, 10, 0, 46, 3, 11, 354, 295, 59}, cnt.Skip(36).Take(9).ToArray())
    End Sub

    <Fact>
    Public Sub AnalyzeSubEndsInDoneWithRevisionEditTimePaperAndMargins()
        Dim row As ListViewItem = AnalyzedRow(SampleReport("rich"))
        Assert.Equal({"7", "125"}, {row.SubItems(27).Text, row.SubItems(28).Text})
        Assert.EndsWith("(既定)/縦(既定)", row.SubItems(31).Text)
        Assert.Equal({"1.00", "1.50", "0.50", "2.00"}, Enumerable.Range(32, 4).Select(Function(i) row.SubItems(i).Text))
        Assert.Equal({"10", "20.00"}, {row.SubItems(36).Text, row.SubItems(45).Text})
        Assert.NotEqual(String.Empty, row.SubItems(47).Text)
        Assert.Equal("完了", row.SubItems(48).Text)
    End Sub

    <Fact>
    Public Sub AnalyzeSubLeavesAnUnreadableFileAnalysingWithTheError()
        Dim rpt As String = MakeReport("<Report />", "broken")
        File.WriteAllText(rpt, "not a compound file")
        Dim row As ListViewItem = AnalyzedRow(rpt)
        Assert.Equal("分析中", row.SubItems(48).Text)
        Assert.NotEqual(String.Empty, row.SubItems(49).Text)
    End Sub

    <Fact>
    Public Sub CloseUnlicensedWritesNoIni()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        ShowInHost(GetPrivate(frm, "btnCredit"))
        CallPrivate(frm, "FrmCrAnalyzer_FormClosing", frm, New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".ini")))
    End Sub

    <Fact>
    Public Sub EachProgramHasItsHelpPageWhereHelpLooks()
        ' The built programs lie beside the tests, as they were copied there.
        For Each exe As String In {"CrystalReportAnalyzer", "CrystalReportResizer"}
            Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help", exe, "index.htm")), exe)
        Next
    End Sub

End Class
