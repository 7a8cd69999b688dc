' Declares, as WithEvents fields of the form class, the controls the form works with: group boxes,
' buttons, a list view with four column headers, a status strip with one status label, check
' boxes, radio buttons, numeric up-down boxes, text boxes, a checked list box and a combo box. The
' fields hold only references and stay Nothing until a control is assigned to them. Because each
' field is WithEvents, any Handles clause elsewhere in the partial class binds to whatever control
' the field holds, and Visual Basic moves that binding to the new control whenever the field is
' reassigned.
Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "
    Private WithEvents grpCtl As System.Windows.Forms.GroupBox
    Private WithEvents grpSec As System.Windows.Forms.GroupBox
    Private WithEvents grpFnt As System.Windows.Forms.GroupBox
    Private WithEvents grpOut As System.Windows.Forms.GroupBox
    Private WithEvents btnCredit As System.Windows.Forms.Button
    Private WithEvents btnPreview As System.Windows.Forms.Button
    Private WithEvents btnFileDown As System.Windows.Forms.Button
    Private WithEvents btnVersion As System.Windows.Forms.Button
    Private WithEvents btnClose As System.Windows.Forms.Button
    Private WithEvents btnFileAdd As System.Windows.Forms.Button
    Private WithEvents btnHelp As System.Windows.Forms.Button
    Private WithEvents btnFileUp As System.Windows.Forms.Button
    Private WithEvents btnFileDel As System.Windows.Forms.Button
    Private WithEvents Grd As System.Windows.Forms.ListView
    Private WithEvents btnReSize As System.Windows.Forms.Button
    Private WithEvents SS As System.Windows.Forms.StatusStrip
    Private WithEvents chkOverWrite As System.Windows.Forms.CheckBox
    Private WithEvents rdoOutManual As System.Windows.Forms.RadioButton
    Private WithEvents rdoDirectSet As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents numVertical As System.Windows.Forms.NumericUpDown
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents NumHorizontal As System.Windows.Forms.NumericUpDown
    Private WithEvents rdoSmall3 As System.Windows.Forms.RadioButton
    Private WithEvents rdoBig1 As System.Windows.Forms.RadioButton
    Private WithEvents rdoBig2 As System.Windows.Forms.RadioButton
    Private WithEvents rdoSmall2 As System.Windows.Forms.RadioButton
    Private WithEvents rdoBig3 As System.Windows.Forms.RadioButton
    Private WithEvents rdoSmall1 As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents txtPrefixRight As System.Windows.Forms.TextBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents txtPrefixLeft As System.Windows.Forms.TextBox
    Private WithEvents btnOutChange As System.Windows.Forms.Button
    Private WithEvents chkSection As System.Windows.Forms.CheckBox
    Private WithEvents lstSection As System.Windows.Forms.CheckedListBox
    Private WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents TxtPoint As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents rdoFontSize As System.Windows.Forms.RadioButton
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents numFontZoom As System.Windows.Forms.NumericUpDown
    Private WithEvents rdoFontDirect As System.Windows.Forms.RadioButton
    Private WithEvents rdoFontZoom As System.Windows.Forms.RadioButton
    Private WithEvents chkFont As System.Windows.Forms.CheckBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents txtOutPath As System.Windows.Forms.TextBox
    Private WithEvents tss1 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents cmbPaperSize As System.Windows.Forms.ComboBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Nm As System.Windows.Forms.ColumnHeader
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents St As System.Windows.Forms.ColumnHeader
    Private WithEvents Cmt As System.Windows.Forms.ColumnHeader
    Private WithEvents Ed As System.Windows.Forms.ColumnHeader
    Private WithEvents rdoOutAuto As System.Windows.Forms.RadioButton
    Private WithEvents btnOutOpen As System.Windows.Forms.Button
#End Region
End Class
