Imports CrystalReportAnalyzer

Public Class AnalyzerTests

    ''' <summary>A report in the Crystal syntax, for the formula analysis' reference report.</summary>
    Private Class CrystalSyntaxReport
        Implements CRAXDDRT.Report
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
        Return frm
    End Function

    <Fact>
    Public Sub FormulaAnalysisCountsLinesCodeCommentWordsAndBranches()
        Dim frm As FrmCrAnalyzer = NewAnalyzer()
        CallPrivate(frm, "Analyze_Fomura_Sub", New CrystalSyntaxReport(), "x = ""a b"" // note" & vbCrLf & vbTab & "If y Then 1 Else 0", False)
        Dim cnt As Decimal() = GetPrivate(frm, "m_dcmColCnt")
        ' statements, Crystal, Basic, words, branches, lines, characters, code, comment
        Assert.Equal(New Decimal() {2, 2, 0, 9, 1, 2, 35, 28, 7}, cnt.Skip(36).Take(9).ToArray())
    End Sub

End Class
