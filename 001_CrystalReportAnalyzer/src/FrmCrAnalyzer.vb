' Holds the designer-generated part of a Windows Forms window that works with Crystal Reports. It
' declares the window's menu items, list columns and a waiting panel with its labels, plus the
' state that other parts of the class share: database login strings, a child connection form and a
' viewer form, a timer, and a CRAXDDRT application object. Nine two-column tables pair a Japanese
' display label with a condition-formula type from the CRAXDDRT enums. The constructor fills every
' table first and then calls InitializeComponent to build the controls.
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCrAnalyzer
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form still releases its own resources even if disposing
        ' the component container throws.
        Try
            ' Managed components are released only when disposing is True, which is the explicit
            ' Dispose path; on the finalizer path (False) they are skipped because they may
            ' already have been collected.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This always runs last, after the container, so the Form's handle is torn down only
            ' once its components are gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-held controls; WithEvents lets Handles clauses elsewhere in the class bind to their
    ''' events, and InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents tsmAnalyze As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmCredit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmCopySelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Column headers for a ListView; the names suggest one column for Crystal code and one for VB
    ''' code, but only their declarations are shown here.
    ''' </summary>
    Friend WithEvents CrCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents VbCode As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A waiting panel holding eight numbered labels, lblWait0 through lblWait7, together with
    ''' lblAnalyze.
    ''' </summary>
    Friend WithEvents pnlWait As System.Windows.Forms.Panel
    Friend WithEvents lblWait4 As System.Windows.Forms.Label
    Friend WithEvents lblWait5 As System.Windows.Forms.Label
    Friend WithEvents lblWait6 As System.Windows.Forms.Label
    Friend WithEvents lblWait3 As System.Windows.Forms.Label
    Friend WithEvents lblWait7 As System.Windows.Forms.Label
    Friend WithEvents lblWait2 As System.Windows.Forms.Label
    Friend WithEvents lblWait1 As System.Windows.Forms.Label
    Friend WithEvents lblWait0 As System.Windows.Forms.Label
    Friend WithEvents lblAnalyze As System.Windows.Forms.Label

#Region "定数"
    ''' <summary>
    ''' The leading space lets this constant be appended directly after other text without adding a
    ''' separator.
    ''' </summary>
    Private Const CST_Version As String = " Version 1.0"
#End Region

#Region "フィールド"
    ''' <summary>
    ''' A flag that starts False by default.
    ''' </summary>
    Private m_blnCancel As Boolean

    ''' <summary>
    ''' Starts False, so while it stays False, handlers that test it can ignore events fired during
    ''' setup.
    ''' </summary>
    Private m_blnEventEnabled As Boolean = False

    ''' <summary>
    ''' Created with the form, so the same dialog instance (and whatever folder or filter it last
    ''' used) is reused for every open.
    ''' </summary>
    Private m_ofd As New OpenFileDialog

    Private m_FrmCrConnect As FrmCrConnect
    ''' <summary>
    ''' These login fields start as String.Empty rather than Nothing, so they can be concatenated or
    ''' compared without a null check before the connection form fills them.
    ''' </summary>
    Private m_strSvrName As String = String.Empty
    Private m_strDbName As String = String.Empty
    Private m_strUsrName As String = String.Empty
    Private m_strPassword As String = String.Empty

    Private m_FrmCrViewer As FrmCrViewerAna

    ''' <summary>
    ''' Set in the constructor, not here.
    ''' </summary>
    Private m_ChekString As String

    ''' <summary>
    ''' A new PrintDocument picks up the system default printer in its PrinterSettings, which makes
    ''' it a ready source for the default printer's settings.
    ''' </summary>
    Private m_defPrt As New Drawing.Printing.PrintDocument

    ''' <summary>
    ''' The delegate is bound once when the field is initialised, so each timer created from it
    ''' calls the same MyClock method. A System.Threading.Timer runs its callback on a thread-pool
    ''' thread, not the UI thread.
    ''' </summary>
    Private m_timerDelegate As TimerCallback = AddressOf MyClock
    Private m_timer As Threading.Timer

    Private m_lstColors As New List(Of Color)
    Private m_lstSizes As New List(Of Integer)
    ''' <summary>
    ''' Both arrays are declared without a size, so they are Nothing until something assigns them.
    ''' </summary>
    Private m_lblWaits() As Label
    Private m_dcmColCnt() As Decimal

    ''' <summary>
    ''' Each formula table is declared (n, 1), so it has n+1 rows and two columns. Column 0 holds a
    ''' Japanese label padded with trailing spaces, and column 1 holds the matching CRAXDDRT
    ''' condition-formula enum value boxed as Object. For example, m_objFomuraSec(11, 1) gives 12
    ''' rows.
    ''' </summary>
    Private m_objFomuraSec(11, 1) As Object
    ''' <summary>
    ''' Column 1 is typed Object because this table mixes two enum types. Rows 0 to 7 are
    ''' CRObjectFormatConditionFormulaType and rows 8 and 9 are
    ''' CRCommonFieldFormatConditionFormulaType, so a reader must cast by row and not assume one
    ''' type.
    ''' </summary>
    Private m_objFomuraCmn(9, 1) As Object
    Private m_objFomuraBdr(8, 1) As Object
    Private m_objFomuraYmd(14, 1) As Object
    Private m_objFomuraTme(8, 1) As Object
    Private m_objFomuraNum(14, 1) As Object
    Private m_objFomuraFnt(5, 1) As Object
    ''' <summary>
    ''' The last two tables have a single row each, index 0.
    ''' </summary>
    Private m_objFomuraInd(0, 1) As Object
    Private m_objFomuraLnk(0, 1) As Object

    ''' <summary>
    ''' The COM application object is created during construction, because field initializers run
    ''' before the constructor body.
    ''' </summary>
    Private m_CRApp As CRAXDDRT.Application = New CRAXDDRT.ApplicationClass
#End Region

#Region "コンストラクタ"
    Public Sub New()
        ' The & operator converts each integer to text and joins them, so the field holds the
        ' 15-character digit string "215133000031252", not a sum.
        Me.m_ChekString = 21513 & 30000 & 31252

        ' The rows are not in enum order. Row 1 maps to value 0 and row 2 to value 10, so the row
        ' order sets the display order, while column 1 alone decides which formula type is read.
        ' The twelve rows cover each value from 0 to 11 exactly once.
        Me.m_objFomuraSec(0, 0) = "CSSクラス名                   "
        Me.m_objFomuraSec(0, 1) = CType(11, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(1, 0) = "非表示-ドリルダウン不可       "
        Me.m_objFomuraSec(1, 1) = CType(0, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(2, 0) = "非表示-ドリルダウン可         "
        Me.m_objFomuraSec(2, 1) = CType(10, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(3, 0) = "ページ下部へ出力              "
        Me.m_objFomuraSec(3, 1) = CType(1, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(4, 0) = "出力前に改ページ              "
        Me.m_objFomuraSec(4, 1) = CType(3, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(5, 0) = "出力後に改ページ              "
        Me.m_objFomuraSec(5, 1) = CType(2, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(6, 0) = "出力後にページ番号をリセット  "
        Me.m_objFomuraSec(6, 1) = CType(6, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(7, 0) = "まとめて表示                  "
        Me.m_objFomuraSec(7, 1) = CType(4, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(8, 0) = "空セクションの非表示          "
        Me.m_objFomuraSec(8, 1) = CType(5, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(9, 0) = "続くセクションをアンダーレイ  "
        Me.m_objFomuraSec(9, 1) = CType(7, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(10, 0) = "?                             "
        Me.m_objFomuraSec(10, 1) = CType(9, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)
        Me.m_objFomuraSec(11, 0) = "背景色                        "
        Me.m_objFomuraSec(11, 1) = CType(8, CRAXDDRT.CRSectionAreaFormatConditionFormulaType)

        ' Rows 0 to 7 use values 60 to 66 and 68. Value 67 of the same enum is absent here and
        ' appears instead as the only row of m_objFomuraLnk.
        Me.m_objFomuraCmn(0, 0) = "CSSクラス名                   "
        Me.m_objFomuraCmn(0, 1) = CType(68, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(1, 0) = "非表示                        "
        Me.m_objFomuraCmn(1, 1) = CType(60, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(2, 0) = "横位置                        "
        Me.m_objFomuraCmn(2, 1) = CType(63, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(3, 0) = "オブジェクトごとにまとめて表示"
        Me.m_objFomuraCmn(3, 1) = CType(61, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(4, 0) = "ページ区切りで境界線を閉じる  "
        Me.m_objFomuraCmn(4, 1) = CType(62, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(5, 0) = "複数行に出力                  "
        Me.m_objFomuraCmn(5, 1) = CType(64, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(6, 0) = "ツールヒントテキスト          "
        Me.m_objFomuraCmn(6, 1) = CType(65, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(7, 0) = "テキストの回転                "
        Me.m_objFomuraCmn(7, 1) = CType(66, CRAXDDRT.CRObjectFormatConditionFormulaType)
        Me.m_objFomuraCmn(8, 0) = "重複データの非表示            "
        ' From this row on, the enum type changes to CRCommonFieldFormatConditionFormulaType
        ' (values 80 and 81), while column 1 stays Object.
        Me.m_objFomuraCmn(8, 1) = CType(80, CRAXDDRT.CRCommonFieldFormatConditionFormulaType)
        Me.m_objFomuraCmn(9, 0) = "文字列の表示                  "
        Me.m_objFomuraCmn(9, 1) = CType(81, CRAXDDRT.CRCommonFieldFormatConditionFormulaType)

        ' The nine rows use each value from 40 to 48 once, in label order rather than numeric
        ' order. For example, the left, top, right and bottom lines map to 40, 42, 41 and 43.
        Me.m_objFomuraBdr(0, 0) = "線左                          "
        Me.m_objFomuraBdr(0, 1) = CType(40, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(1, 0) = "線上                          "
        Me.m_objFomuraBdr(1, 1) = CType(42, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(2, 0) = "線右                          "
        Me.m_objFomuraBdr(2, 1) = CType(41, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(3, 0) = "線下                          "
        Me.m_objFomuraBdr(3, 1) = CType(43, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(4, 0) = "幅の調節                      "
        Me.m_objFomuraBdr(4, 1) = CType(47, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(5, 0) = "影付き                        "
        Me.m_objFomuraBdr(5, 1) = CType(44, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(6, 0) = "境界線                        "
        Me.m_objFomuraBdr(6, 1) = CType(46, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(7, 0) = "背景                          "
        Me.m_objFomuraBdr(7, 1) = CType(45, CRAXDDRT.CRBorderConditionFormulaType)
        Me.m_objFomuraBdr(8, 0) = "高さの調節                    "
        Me.m_objFomuraBdr(8, 1) = CType(48, CRAXDDRT.CRBorderConditionFormulaType)

        ' The fifteen rows cover values 120 to 134, each once.
        Me.m_objFomuraYmd(0, 0) = "日付型                        "
        Me.m_objFomuraYmd(0, 1) = CType(123, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(1, 0) = "カレンダーの種類              "
        Me.m_objFomuraYmd(1, 1) = CType(131, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(2, 0) = "形式-月                       "
        Me.m_objFomuraYmd(2, 1) = CType(121, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(3, 0) = "形式-日                       "
        Me.m_objFomuraYmd(3, 1) = CType(122, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(4, 0) = "形式-年                       "
        Me.m_objFomuraYmd(4, 1) = CType(120, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(5, 0) = "形式-年/期間の種類            "
        Me.m_objFomuraYmd(5, 1) = CType(130, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(6, 0) = "順序                          "
        Me.m_objFomuraYmd(6, 1) = CType(124, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(7, 0) = "曜日-種類                     "
        Me.m_objFomuraYmd(7, 1) = CType(125, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(8, 0) = "曜日-区切り                   "
        Me.m_objFomuraYmd(8, 1) = CType(126, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(9, 0) = "曜日-カッコ                   "
        Me.m_objFomuraYmd(9, 1) = CType(134, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(10, 0) = "曜日-位置                     "
        Me.m_objFomuraYmd(10, 1) = CType(127, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(11, 0) = "区切り-前置記号               "
        Me.m_objFomuraYmd(11, 1) = CType(132, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(12, 0) = "区切り-第1区切り              "
        Me.m_objFomuraYmd(12, 1) = CType(128, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(13, 0) = "区切り-第2区切り              "
        Me.m_objFomuraYmd(13, 1) = CType(129, CRAXDDRT.CRDateFieldFormatConditionFormulaType)
        Me.m_objFomuraYmd(14, 0) = "区切り-後置記号               "
        Me.m_objFomuraYmd(14, 1) = CType(133, CRAXDDRT.CRDateFieldFormatConditionFormulaType)

        ' This table and m_objFomuraInd use named enum members instead of CType on integers, so
        ' their numeric values do not appear in this code.
        Me.m_objFomuraTme(0, 0) = "記号の位置                    "
        Me.m_objFomuraTme(0, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crAMPMFormatConditionFormulaType
        Me.m_objFomuraTme(1, 0) = "午前                          "
        Me.m_objFomuraTme(1, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crAMStringConditionFormulaType
        Me.m_objFomuraTme(2, 0) = "時                            "
        Me.m_objFomuraTme(2, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crHourFormatConditionFormulaType
        Me.m_objFomuraTme(3, 0) = "時/分の区切り                 "
        Me.m_objFomuraTme(3, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crHourMinuteSeparatorConditionFormulaType
        Me.m_objFomuraTme(4, 0) = "分                            "
        Me.m_objFomuraTme(4, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crMinuteFormatConditionFormulaType
        Me.m_objFomuraTme(5, 0) = "分/秒の区切り                 "
        Me.m_objFomuraTme(5, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crMinuteSecondSeparatorConditionFormulaType
        Me.m_objFomuraTme(6, 0) = "午後                          "
        Me.m_objFomuraTme(6, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crPMStringConditionFormulaType
        Me.m_objFomuraTme(7, 0) = "秒                            "
        Me.m_objFomuraTme(7, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crSecondFormatConditionFormulaType
        Me.m_objFomuraTme(8, 0) = "12時間制                      "
        Me.m_objFomuraTme(8, 1) = CRAXDDRT.CRTimeFieldFormatConditionFormulaType.crTimeBaseConditionFormulaType

        ' The fifteen rows cover values 100 to 114, each once. Row 13's label uses half-width
        ' katakana, so it may not line up with the full-width labels even though it also has
        ' trailing spaces.
        Me.m_objFomuraNum(0, 0) = "通貨記号を使用可能にする      "
        Me.m_objFomuraNum(0, 1) = CType(104, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(1, 0) = "ページごとに1記号             "
        Me.m_objFomuraNum(1, 1) = CType(110, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(2, 0) = "位置                          "
        Me.m_objFomuraNum(2, 1) = CType(111, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(3, 0) = "通貨記号                      "
        Me.m_objFomuraNum(3, 1) = CType(109, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(4, 0) = "ゼロを表示しない              "
        Me.m_objFomuraNum(4, 1) = CType(105, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(5, 0) = "小数点区切り                  "
        Me.m_objFomuraNum(5, 1) = CType(108, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(6, 0) = "小数点以下の桁数              "
        Me.m_objFomuraNum(6, 1) = CType(100, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(7, 0) = "桁区切りを使用する            "
        Me.m_objFomuraNum(7, 1) = CType(106, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(8, 0) = "端数処理                      "
        Me.m_objFomuraNum(8, 1) = CType(101, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(9, 0) = "記号                          "
        Me.m_objFomuraNum(9, 1) = CType(107, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(10, 0) = "負数の表示形式                "
        Me.m_objFomuraNum(10, 1) = CType(103, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(11, 0) = "先頭のゼロを表示する          "
        Me.m_objFomuraNum(11, 1) = CType(102, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(12, 0) = "符号を逆にして表示する        "
        Me.m_objFomuraNum(12, 1) = CType(112, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(13, 0) = "ﾌｨｰﾙﾄﾞｸﾘｯﾋﾟﾝｸﾟを有効にする    "
        Me.m_objFomuraNum(13, 1) = CType(114, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)
        Me.m_objFomuraNum(14, 0) = "0の値を示す記号               "
        Me.m_objFomuraNum(14, 1) = CType(113, CRAXDDRT.CRNumericFieldFormatConditionFormulaType)

        ' The six rows cover values 180 to 185. Colour (180) comes fourth so that font name, style
        ' and size are listed first.
        Me.m_objFomuraFnt(0, 0) = "フォント名                    "
        Me.m_objFomuraFnt(0, 1) = CType(181, CRAXDDRT.CRFontColorConditionFormulaType)
        Me.m_objFomuraFnt(1, 0) = "スタイル                      "
        Me.m_objFomuraFnt(1, 1) = CType(182, CRAXDDRT.CRFontColorConditionFormulaType)
        Me.m_objFomuraFnt(2, 0) = "サイズ                        "
        Me.m_objFomuraFnt(2, 1) = CType(183, CRAXDDRT.CRFontColorConditionFormulaType)
        Me.m_objFomuraFnt(3, 0) = "色                            "
        Me.m_objFomuraFnt(3, 1) = CType(180, CRAXDDRT.CRFontColorConditionFormulaType)
        Me.m_objFomuraFnt(4, 0) = "取り消し線                    "
        Me.m_objFomuraFnt(4, 1) = CType(184, CRAXDDRT.CRFontColorConditionFormulaType)
        Me.m_objFomuraFnt(5, 0) = "下線                          "
        Me.m_objFomuraFnt(5, 1) = CType(185, CRAXDDRT.CRFontColorConditionFormulaType)

        Me.m_objFomuraInd(0, 0) = "テキストの形式                "
        Me.m_objFomuraInd(0, 1) = CRAXDDRT.CRStringFieldConditionFormulaType.crTextInterpretationConditionFormulaType

        ' This single row holds value 67 of CRObjectFormatConditionFormulaType, the one value left
        ' out of m_objFomuraCmn.
        Me.m_objFomuraLnk(0, 0) = "ハイパーリンク                "
        Me.m_objFomuraLnk(0, 1) = CType(67, CRAXDDRT.CRObjectFormatConditionFormulaType)

        InitializeComponent()
    End Sub
#End Region

End Class
