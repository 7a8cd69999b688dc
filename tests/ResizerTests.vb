Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalReportResizer

Public Class ResizerTests

    ''' <summary>Only the kinds that the Resizer scales, so that no object asks whether to go on.</summary>
    Private Const Definition As String =
        "<Report Name='resize' PaperSize='PaperA4' PaperOrientation='Landscape'>" &
        "<Section Name='ReportHeaderSection1' Height='2000'>" &
        "<Object Kind='TextObject' Name='Title' Left='200' Top='100' Width='4000' Height='400' FontName='IPAGothic' FontSize='16' />" &
        "<Object Kind='BoxObject' Name='Frame' Left='100' Top='60' Right='6000' Bottom='1300' TopLineStyle='SingleLine' BottomLineStyle='DoubleLine' />" &
        "<Object Kind='LineObject' Name='Rule' Left='100' Top='1400' Right='6000' Bottom='1400' LineStyle='DashLine' />" &
        "<Object Kind='LineObject' Name='Column' Left='3000' Top='1500' Right='3000' Bottom='400' EndSection='DetailSection1' />" &
        "</Section><Section Name='DetailSection1' Height='1000'>" &
        "<Object Kind='FieldHeadingObject' Name='Heading' Left='200' Top='0' Width='2000' Height='300' FontName='IPAGothic' FontSize='10' />" &
        "<Object Kind='FieldObject' Name='Amount' Left='200' Top='400' Width='2000' Height='300' FontName='IPAGothic' FontSize='10' />" &
        "<Object Kind='SubreportObject' Name='NotesObject' SubreportName='Notes' Left='2400' Top='100' Width='3000' Height='800' />" &
        "<Object Kind='CrossTabObject' Name='Summary' Left='6000' Top='0' Width='1000' Height='200' />" &
        "</Section><Section Name='ReportFooterSection1' Height='1002'>" &
        "<Object Kind='TextObject' Name='Note' Left='0' Top='3' Width='1000' Height='999' FontName='IPAGothic' FontSize='10' />" &
        "<Object Kind='BoxObject' Name='NoteFrame' Left='0' Top='0' Right='1000' Bottom='990' TopLineStyle='SingleLine' BottomLineStyle='DoubleLine' />" &
        "</Section><Subreport Name='Notes'><Section Name='ReportHeaderSection1' Height='600'>" &
        "<Object Kind='TextObject' Name='NoteTitle' Left='100' Top='50' Width='3000' Height='300' FontName='IPAGothic' FontSize='10' />" &
        "</Section></Subreport></Report>"

    Private Shared Function NewResizer(ByVal zoom As Double) As FrmCrResizer
        Dim frm As New FrmCrResizer()
        SetPrivate(frm, "m_dblZoomW", zoom)
        SetPrivate(frm, "m_dblZoomH", zoom)
        SetPrivate(frm, "m_blnEventEnabled", True)
        CreateHandles(frm, "Grd")
        Return frm
    End Function

    Private Shared Function Resized(ByVal frm As FrmCrResizer) As ReportDocument
        Dim doc As New ReportDocument()
        doc.Load(MakeReport(Definition, "resize"))
        CallPrivate(frm, "ReSizeObjects", doc, New Hashtable(), False)
        Return doc
    End Function

    Private Shared Function Obj(Of T As ReportObject)(ByVal doc As ReportDocument, ByVal name As String) As T
        Return doc.ReportDefinition.Sections.SelectMany(Function(s) s.ReportObjects).OfType(Of T).First(Function(o) o.Name = name)
    End Function

    Private Shared Function Bounds(ByVal o As ReportObject) As Integer()
        Return {o.Left, o.Top, o.Width, o.Height}
    End Function

    Private Shared Function Heights(ByVal doc As ReportDocument) As Integer()
        Return doc.ReportDefinition.Sections.Select(Function(s) s.Height).ToArray()
    End Function

    Private Shared Function Rows(ByVal frm As FrmCrResizer) As ListView
        Return GetPrivate(frm, "Grd")
    End Function

    Private Shared Function TwoRowsSecondSelected(ByVal frm As FrmCrResizer) As ListView
        Dim grd As ListView = Rows(frm)
        grd.Items.Add(New ListViewItem({"1", "/r/a.rpt", "", "", "", "", "", ""}))
        grd.Items.Add(New ListViewItem({"2", "/r/b.rpt", "", "", "", "", "", ""}))
        grd.SelectedIndices.Add(1)
        Return grd
    End Function

    ''' <summary>Resizes the one row of the report unlicensed, on the given paper, and returns the converted clone.</summary>
    Private Shared Function ConvertedUnlicensed(ByVal frm As FrmCrResizer, ByVal paper As PaperSize, ByVal rpt As String) As ReportDocument
        ShowInHost(GetPrivate(frm, "btnCredit"))
        SetPrivate(frm, "m_intPaperSize", CInt(paper))
        SetPrivate(frm, "m_intPaperOrient", -1)
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {rpt}})
        CallPrivate(frm, "ReSizeRow", 0)
        Return GetPrivate(frm, "m_RptDocSumple")
    End Function

    <Fact>
    Public Sub HalfScalesObjectsLinesBoxesSectionsAndTheSubreportAndShrinksFonts()
        Dim doc As ReportDocument = Resized(NewResizer(0.5))
        Assert.Equal({100, 50, 2000, 200}, Bounds(Obj(Of TextObject)(doc, "Title")))
        Dim frame As BoxObject = Obj(Of BoxObject)(doc, "Frame")
        Assert.Equal({50, 30, 3000, 650}, {frame.Left, frame.Top, frame.Right, frame.Bottom})
        Dim rule As LineObject = Obj(Of LineObject)(doc, "Rule")
        Assert.Equal({50, 700, 3000, 700}, {rule.Left, rule.Top, rule.Right, rule.Bottom})
        Assert.Equal(LineStyle.DashLine, rule.LineStyle)
        Dim column As LineObject = Obj(Of LineObject)(doc, "Column")
        Assert.Equal({1500, 750, 1500, 200}, {column.Left, column.Top, column.Right, column.Bottom})
        Assert.Equal({100, 0, 1000, 150}, Bounds(Obj(Of FieldHeadingObject)(doc, "Heading")))
        Assert.Equal({1200, 50, 1500, 400}, Bounds(Obj(Of SubreportObject)(doc, "NotesObject")))
        Assert.Equal({6000, 0, 1000, 200}, Bounds(Obj(Of ReportObject)(doc, "Summary")))
        ' The footer's scaled height (501) is above the note's bottom (502): the engine refuses it and
        ' the section takes the lowest bottom with borders, the frame's 495 + 40 + 80.
        Assert.Equal({1000, 500, 615}, Heights(doc))
        Dim notes As ReportDocument = doc.Subreports("Notes")
        Assert.Equal({50, 25, 1500, 150}, Bounds(Obj(Of TextObject)(notes, "NoteTitle")))
        Assert.Equal({300}, Heights(notes))
        Assert.InRange(Obj(Of TextObject)(doc, "Title").Font.Size, 6.0F, 9.0F)
        Assert.InRange(Obj(Of FieldObject)(doc, "Amount").Font.Size, 3.5F, 6.0F)
    End Sub

    <Fact>
    Public Sub DoubleScalesUpAndGrowsFonts()
        Dim doc As ReportDocument = Resized(NewResizer(2))
        Assert.Equal({400, 200, 8000, 800}, Bounds(Obj(Of TextObject)(doc, "Title")))
        Dim column As LineObject = Obj(Of LineObject)(doc, "Column")
        Assert.Equal({6000, 3000, 6000, 800}, {column.Left, column.Top, column.Right, column.Bottom})
        Assert.Equal({4000, 2000, 2004}, Heights(doc))
        Assert.InRange(Obj(Of TextObject)(doc, "Title").Font.Size, 28.0F, 36.0F)
    End Sub

    <Theory>
    <InlineData("rdoFontDirect", 8.0F, 12.8F)>
    <InlineData("rdoFontSize", 12.0F, 12.0F)>
    Public Sub FontsFollowThePercentageOrTheGivenSize(ByVal mode As String, ByVal amount As Single, ByVal title As Single)
        Dim frm As FrmCrResizer = NewResizer(1)
        DirectCast(GetPrivate(frm, "rdoFontZoom"), RadioButton).Checked = False
        DirectCast(GetPrivate(frm, mode), RadioButton).Checked = True
        DirectCast(GetPrivate(frm, "numFontZoom"), NumericUpDown).Value = 80
        DirectCast(GetPrivate(frm, "TxtPoint"), TextBox).Text = "12"
        Dim doc As ReportDocument = Resized(frm)
        Assert.Equal(amount, Obj(Of FieldObject)(doc, "Amount").Font.Size, 3)
        Assert.Equal(title, Obj(Of TextObject)(doc, "Title").Font.Size, 3)
    End Sub

    <Fact>
    Public Sub SectionModeScalesOnlyTheTickedSections()
        Dim frm As FrmCrResizer = NewResizer(0.5)
        Dim rpt As String = MakeReport(Definition, "resize")
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {rpt}})
        DirectCast(GetPrivate(frm, "chkSection"), CheckBox).Checked = True
        DirectCast(GetPrivate(frm, "lstSection"), CheckedListBox).SetItemChecked(1, True)
        Dim doc As New ReportDocument()
        doc.Load(rpt)
        CallPrivate(frm, "ReSizeObjects", doc, New Hashtable(), False)
        Assert.Equal({2000, 500, 1002}, Heights(doc))
        Assert.Equal({300}, Heights(doc.Subreports("Notes")))
    End Sub

    <Fact>
    Public Sub AddShowsPaperAndSubreportsAndOffersSectionsForOneFileOnly()
        Dim frm As FrmCrResizer = NewResizer(1)
        Dim chk As CheckBox = GetPrivate(frm, "chkSection")
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {SampleReport("small")}})
        Assert.True(chk.Enabled)
        chk.Checked = True
        Assert.Equal({"ReportHeaderSection1", "DetailSection1"}, DirectCast(GetPrivate(frm, "lstSection"), CheckedListBox).Items.Cast(Of String))
        CallPrivate(frm, "GrdAddFiles", New Object() {New String() {SampleReport("rich")}})
        Assert.False(chk.Enabled Or chk.Checked)
        Dim items As ListView.ListViewItemCollection = Rows(frm).Items
        Assert.Equal({"A4/縦", "0"}, {items(0).SubItems(2).Text, items(0).SubItems(3).Text})
        Assert.EndsWith("(既定)/縦(既定)", items(1).SubItems(2).Text)
        Assert.Equal("1", items(1).SubItems(3).Text)
    End Sub

    <Fact>
    Public Sub PresetsSetBothPercentagesAndTheOutputPathTakesPrefixAndSuffix()
        Dim frm As FrmCrResizer = NewResizer(1)
        Dim big As RadioButton = GetPrivate(frm, "rdoBig1")
        big.Checked = True
        Assert.Equal(big.Tag.ToString(), DirectCast(GetPrivate(frm, "NumHorizontal"), NumericUpDown).Value.ToString())
        Assert.Equal(big.Tag.ToString(), DirectCast(GetPrivate(frm, "numVertical"), NumericUpDown).Value.ToString())
        DirectCast(GetPrivate(frm, "txtPrefixLeft"), TextBox).Text = "new_"
        DirectCast(GetPrivate(frm, "txtPrefixRight"), TextBox).Text = "_v2"
        Assert.Equal(Path.Combine("/in", "new_sales_v2.rpt"), CallPrivate(frm, "GetFileNewPath", "/in/sales.rpt"))
        DirectCast(GetPrivate(frm, "rdoOutManual"), RadioButton).Checked = True
        DirectCast(GetPrivate(frm, "txtOutPath"), TextBox).Text = "/out"
        Assert.Equal(Path.Combine("/out", "new_sales_v2.rpt"), CallPrivate(frm, "GetFileNewPath", "/in/sales.rpt"))
    End Sub

    <Fact>
    Public Sub UnlicensedRowWritesNoFileAndThePreviewListsTheConvertedFirstReport()
        Dim frm As FrmCrResizer = NewResizer(0.5)
        DirectCast(GetPrivate(frm, "txtPrefixLeft"), TextBox).Text = "new_"
        Dim rpt As String = MakeReport(Definition, "resize")
        Dim converted As ReportDocument = ConvertedUnlicensed(frm, PaperSize.PaperA3, rpt)
        Assert.Equal("完了", Rows(frm).Items(0).SubItems(6).Text)
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(rpt), "new_resize.rpt")))
        Assert.Equal(PaperSize.PaperA3, converted.PrintOptions.PaperSize)
        Assert.Equal(PaperOrientation.Landscape, converted.PrintOptions.PaperOrientation)
        Dim viewer As New FrmCrViewerRiz()
        viewer.Preview(rpt, "変換後", "", "", "", "", converted)
        Dim tabs As TabControl = DirectCast(GetPrivate(viewer, "crvNew"), Control).Controls(0).Controls(0)
        Assert.Equal("変換後", tabs.TabPages(0).Text)
        Assert.Contains("TextObject Title  位置 100,50  サイズ 2000x200", tabs.TabPages(0).Controls(0).Text)
        viewer.Dispose()
    End Sub

    <Fact>
    Public Sub UnlicensedRowAppliesThePrintersDefaultPaper()
        Dim converted As ReportDocument = ConvertedUnlicensed(NewResizer(1), PaperSize.DefaultPaperSize, MakeReport(Definition, "resize"))
        Assert.Equal(PaperSize.DefaultPaperSize, converted.PrintOptions.PaperSize)
        Assert.Equal(PaperOrientation.Landscape, converted.PrintOptions.PaperOrientation)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheConvertedFileOnlyWhenTheSelectedRowIsDone()
        Dim frm As FrmCrResizer = NewResizer(1)
        Dim rpt As String = MakeReport(Definition, "resize")
        DirectCast(GetPrivate(frm, "txtPrefixLeft"), TextBox).Text = "new_"
        File.Copy(rpt, Path.Combine(Path.GetDirectoryName(rpt), "new_resize.rpt"))
        Dim grd As ListView = Rows(frm)
        grd.Items.Add(New ListViewItem({"1", rpt, "", "", "", "", "", ""}))
        grd.Items.Add(New ListViewItem({"2", rpt, "", "", "", "", "完了", ""}))
        ' The focus rests on the done row while the batch's selection is on the other.
        grd.FocusedItem = grd.Items(1)
        grd.SelectedIndices.Add(0)
        Dim viewer As Form = PressPreview(frm, New FrmCrConnect())
        Assert.NotNull(DirectCast(GetPrivate(viewer, "crvOld"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource)
        Assert.Null(DirectCast(GetPrivate(viewer, "crvNew"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource)
        viewer.Dispose()
    End Sub

    <Fact>
    Public Sub CopySelectionPutsTheHeaderAndTheSelectedRowOnTheClipboard()
        Dim frm As FrmCrResizer = NewResizer(1)
        Dim grd As ListView = TwoRowsSecondSelected(frm)
        DirectCast(GetPrivate(frm, "tsmCopySelection"), ToolStripMenuItem).PerformClick()
        Dim lines As String() = Clipboard.GetText().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(2, lines.Length)
        Assert.StartsWith("2" & vbTab & "/r/b.rpt", lines(1))
    End Sub

    <Fact>
    Public Sub RowMoveLeavesTheRunningIndicatorHidden()
        Dim frm As FrmCrResizer = NewResizer(1)
        Dim grd As ListView = TwoRowsSecondSelected(frm)
        Dim wait As Control = GetPrivate(frm, "pnlWait")
        ShowInHost(wait)
        CallPrivate(frm, "btnFileUpDown_Click", GetPrivate(frm, "btnFileUp"), EventArgs.Empty)
        Assert.Equal("/r/b.rpt", grd.Items(0).SubItems(1).Text)
        Assert.False(wait.Visible)
    End Sub

    <Fact>
    Public Sub CloseWorksAfterTheConvertedPreviewAlone()
        Dim frm As FrmCrResizer = NewResizer(1)
        ShowInHost(GetPrivate(frm, "btnCredit"))
        SetPrivate(frm, "m_FrmCrViewer", New FrmCrViewerRiz())
        CallPrivate(frm, "FrmCrResizer_FormClosing", frm, New FormClosingEventArgs(CloseReason.UserClosing, False))
        Assert.Null(GetPrivate(frm, "m_FrmCrViewer"))
    End Sub

End Class
