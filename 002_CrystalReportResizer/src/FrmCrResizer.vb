' A Windows form for the Crystal Reports resizer, split as a partial class: this part declares the
' designer's context menu, wait panel and labels, plus the state the form keeps between
' operations. That state includes a cancel flag, error messages, the chosen font, reusable file,
' folder and font dialogs, database connection details, a preview form, a timer, colour and size
' lists, zoom factors, paper settings, an overwrite flag and a sample report. The constructor
' builds the controls through InitializeComponent before any other setup, and Dispose releases the
' designer components before the base form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The context menu and its items are declared WithEvents, so Handles clauses elsewhere in the
    ''' class can bind their Click events to handler methods.
    ''' </summary>
    Friend WithEvents cmsBtn As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmFileAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmFileDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmFileUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmFileDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmResize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmCredit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCopySelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmCopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Row As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The wait panel holds eight labels, lblWait0 through lblWait7, which are separate from the
    ''' m_lblWaits array declared below.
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
    Friend WithEvents Label15 As System.Windows.Forms.Label

    ''' <summary>
    ''' The leading space lets the constant be appended directly to other text without adding a
    ''' separator.
    ''' </summary>
    Private Const CST_Version As String = " Version 1.0"
    'ベース文字列
    Private m_strBaseString As String = "あいうｱｲｳＡＢＣABCａｂｃabc　 '.""－─■/)"
    '処理中止要求
    Private m_blnCancel As Boolean
    'エラーメッセージ　全体
    Private m_strErrMsgAll As String
    'エラーメッセージ　行
    Private m_strErrMsgRow As String
    'フォント
    Private m_fntNew As Font
    'イベント実行 制限
    Private m_blnEventEnabled As Boolean = False
    'フォルダー選択ダイアログ
    Private m_fbd As FolderBrowserDialog = New FolderBrowserDialog
    'ファイル選択　フォーム
    Private m_ofd As OpenFileDialog = New OpenFileDialog
    'フォント選択　ダイアログ
    Private m_fd As FontDialog = New FontDialog
    'DB接続情報入力画面
    Private m_FrmCrConnect As FrmCrConnect
    'DB情報
    Private m_strSvrName As String = String.Empty   'サーバー名
    ''' <summary>
    ''' The connection fields start as String.Empty rather than Nothing, so comparing or
    ''' concatenating them needs no null check.
    ''' </summary>
    Private m_strDbName As String = String.Empty    'データベース名
    Private m_strUsrName As String = String.Empty   'ユーザー名
    Private m_strPassword As String = String.Empty  'パスワード
    'プレビュー
    Private m_FrmCrViewer As FrmCrViewerRiz
    '改行チェック用文字列
    Private m_ChekString As String = 21513.ToString & 30000.ToString & 31252.ToString
    'デフォルトプリント
    Private m_defPrt As Printing.PrintDocument = New Drawing.Printing.PrintDocument
    'タイマー
    Private m_timerDelegate As New System.Threading.TimerCallback(AddressOf MyClock)
    ''' <summary>
    ''' m_timer stays Nothing until a Threading.Timer is created with m_timerDelegate, whose MyClock
    ''' callback runs on a thread-pool thread rather than the UI thread.
    ''' </summary>
    Private m_timer As System.Threading.Timer
    '色リスト
    Private m_lstColors As New List(Of Color)
    'サイズリスト
    Private m_lstSizes As New List(Of Integer)
    'ウェイト用ラベル
    Private m_lblWaits() As Label
    '倍率　横
    Private m_dblZoomW As Double = 0.0
    '倍率　縦
    Private m_dblZoomH As Double = 0.0
    '用紙設定　サイズ
    Private m_intPaperSize As Integer
    '用紙設定　印刷の向き
    Private m_intPaperOrient As Integer
    '上書き保存
    Private m_blnOverWrite As Boolean
    'レポートドキュメント　サンプル用
    Private m_RptDocSumple As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing

    'クラスインスタンス
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs even if disposing the
        ' components throws.
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer;
            ' components stays Nothing when the designer adds no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the form's window handle and its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
