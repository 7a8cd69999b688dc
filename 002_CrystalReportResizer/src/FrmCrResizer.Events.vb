' Event handlers for the form that builds a list of Crystal Reports .rpt files in Grd, with paper
' size and orientation choices, an output folder, and file, folder and font dialogs. Load fills
' the wait-animation colour and size lists, the paper-size choices and the dialog defaults, and
' can queue .rpt files found on the desktop. Shown restores saved settings and FormClosing saves
' them, then disposes dialogs, child forms, the timer and m_defPrt. The add, delete and move
' handlers share the m_blnEventEnabled flag: it is cleared while one runs and is first set at the
' end of Load, so clicks before Load finishes are ignored. Each edit ends with GrdRenumber(0).
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form

    Private WithEvents Sts As System.Windows.Forms.ColumnHeader
    Private WithEvents pnlBtn As System.Windows.Forms.Panel
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Ppi As System.Windows.Forms.ColumnHeader
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents btnFont As System.Windows.Forms.Button
    Private WithEvents SRpt As System.Windows.Forms.ColumnHeader
    Private WithEvents cmbPaperOrient As System.Windows.Forms.ComboBox
    Private WithEvents Label4 As System.Windows.Forms.Label

    Private Sub My_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CST_Version is appended to the caption set at design time.
        Me.Text = Me.Text & Me.CST_Version

        '波形アニメーション用カラーリスト
        Me.m_lblWaits = New System.Windows.Forms.Label() {Me.lblWait0, Me.lblWait1, Me.lblWait2, Me.lblWait3, Me.lblWait4, Me.lblWait5, Me.lblWait6, Me.lblWait7}
        ' m_lstColors and m_lstSizes each receive eight entries, the same number as the labels in
        ' m_lblWaits.
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(211, 226, 206)) '89%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(176, 210, 167)) '70%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(115, 186, 96)) '48%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(58, 193, 22)) '30%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(54, 181, 20)) '28%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(50, 170, 19)) '26%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(48, 163, 18)) '24%
        Me.m_lstColors.Add(System.Drawing.Color.FromArgb(9, 126, 25)) '8%

        ' Sizes rise by one from 3 to 10, in the same order as the colours above.
        Me.m_lstSizes.Add(3)
        Me.m_lstSizes.Add(4)
        Me.m_lstSizes.Add(5)
        Me.m_lstSizes.Add(6)
        Me.m_lstSizes.Add(7)
        Me.m_lstSizes.Add(8)
        Me.m_lstSizes.Add(9)
        Me.m_lstSizes.Add(10)

        'ComboBoxへの代入データーの作成
        Dim lstSource As New ArrayList()

        '冒頭に空白の選択値として『変更なし』を追加
        lstSource.Add(New DictionaryEntry(-1, "変更なし"))
        ' The keys are PaperSize enum values; the -1 entry added before them is not a PaperSize
        ' and stands for "no change".
        lstSource.Add(New DictionaryEntry(PaperSize.DefaultPaperSize, "プリンタ規定"))
        lstSource.Add(New DictionaryEntry(PaperSize.Paper10x14, "Paper10x14"))
        lstSource.Add(New DictionaryEntry(PaperSize.Paper11x17, "Paper11x17"))
        lstSource.Add(New DictionaryEntry(PaperSize.PaperA3, "PaperA3"))
        lstSource.Add(New DictionaryEntry(PaperSize.PaperA4, "PaperA4"))
        lstSource.Add(New DictionaryEntry(PaperSize.PaperA4Small, "PaperA4Small"))
        lstSource.Add(New DictionaryEntry(PaperSize.PaperA5, "PaperA5"))
        lstSource.Add(New DictionaryEntry(PaperSize.PaperB4, "PaperB4"))
        lstSource.Add(New DictionaryEntry(PaperSize.PaperB5, "PaperB5"))

        '選択値として用紙サイズを代入
        Me.cmbPaperSize.DataSource = lstSource
        ' With ValueMember "Key", SelectedValue returns the PaperSize value or -1, while the text
        ' shown comes from "Value".
        Me.cmbPaperSize.ValueMember = "Key"
        Me.cmbPaperSize.DisplayMember = "Value"
        ' cmbPaperOrient gets no items here, so its items must already exist or setting index 0
        ' throws.
        Me.cmbPaperOrient.SelectedIndex = 0

        '初期値は、デスクトップに設定
        Me.txtOutPath.Text = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

        'フォルダーダイアログの初期値設定
        With Me.m_fbd
            .Description = "出力先のフォルダを指定してください。"
            .RootFolder = Environment.SpecialFolder.Desktop
            ' If the desktop folder does not exist, the dialog starts at C:\Windows instead.
            If Directory.Exists(Me.txtOutPath.Text) Then
                .SelectedPath = Me.txtOutPath.Text
            Else
                .SelectedPath = "C:\Windows"
            End If
        End With

        'オープンファイルダイアログの初期値設定
        With Me.m_ofd
            ' Multiselect lets FileNames hold several paths, and the add handler passes them all
            ' to GrdAddFiles.
            .Multiselect = True
            .Filter = "RPTファイル(*.rpt)|*.rpt"
            .FilterIndex = 1
            .Title = "変換するクリスタルレポートファイルを選択してください"
            .RestoreDirectory = True
            .CheckFileExists = True
            .CheckPathExists = True
            If Directory.Exists(Me.txtOutPath.Text) Then
                .InitialDirectory = Me.txtOutPath.Text
            Else
                .InitialDirectory = "C:\Windows"
            End If
        End With

        'フォントダイアログの初期値設定
        With Me.m_fd
            ' The font dialog opens with the font currently shown on btnFont.
            .Font = Me.btnFont.Font
            .Color = SystemColors.ControlText
            .FontMustExist = True
            .AllowVerticalFonts = True
            .ShowColor = False
            .ShowEffects = True
            .FixedPitchOnly = False
            .AllowVectorFonts = True
        End With

        'カレントディレクトリのの rptファイルを検索
        If Directory.Exists(Me.txtOutPath.Text) Then

            ' Only the top level of the folder is searched; subfolders are not scanned.
            Dim lstFiles As String() = Directory.GetFiles(Me.txtOutPath.Text, "*.rpt")

            If lstFiles.Count > 0 Then

                ' The question is asked only when at least one .rpt file was found, and nothing is
                ' added on No.
                If MsgBox("デスクトップにある""*.rpt""ファイルを変換リストに追加しますか？", vbYesNo) = vbYes Then

                    Call GrdAddFiles(lstFiles)

                End If

            End If

        End If

        '変換リストでのクリック有効化
        Me.m_blnEventEnabled = True

    End Sub

    ''' <summary>
    ''' This runs after Load has set its defaults, so any value IniFileRead restores replaces them.
    ''' </summary>
    Private Sub FrmCrResizer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '前回終了時の状態を復元
        Call Me.IniFileRead()
    End Sub

    Private Sub FrmCrResizer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'クレジット表示中でなければINIファイルを保存
        If Not Me.btnCredit.Visible Then Call Me.IniFileWrite()

        'オブジェクト破棄
        If Not Me.m_fbd Is Nothing Then Me.m_fbd.Dispose()
        If Not Me.m_ofd Is Nothing Then Me.m_ofd.Dispose()

        ' Each child form is closed before it is disposed.
        If Not Me.m_FrmCrConnect Is Nothing Then
            Me.m_FrmCrConnect.Close()
            Me.m_FrmCrConnect.Dispose()
        End If
        If Not Me.m_FrmCrViewer Is Nothing Then
            Me.m_FrmCrViewer.Close()
            Me.m_FrmCrViewer.Dispose()
        End If

        Me.m_timerDelegate = Nothing
        If Not Me.m_timer Is Nothing Then Me.m_timer.Dispose()
        Me.m_timer = Nothing
        Me.m_fbd = Nothing
        Me.m_ofd = Nothing
        Me.m_FrmCrViewer = Nothing
        Me.m_FrmCrConnect = Nothing
        ' m_defPrt is disposed without a Nothing check, so it must be set by the time the form
        ' closes.
        Me.m_defPrt.Dispose()
        Me.m_defPrt = Nothing

    End Sub


    ''' <summary>
    ''' Four controls share this handler; comparing sender with the add button or menu item chooses
    ''' between adding and deleting.
    ''' </summary>
    Private Sub btnFileAddDel_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnFileAdd.Click, _
                                                                         btnFileDel.Click, _
                                                                         tsmFileAdd.Click, _
                                                                         tsmFileDel.Click

        '処理中の場合は後続処理を中止
        If Not Me.m_blnEventEnabled Then Exit Sub

        ' The flag makes repeat clicks do nothing until this handler ends, and Finally resets it
        ' even after an error.
        Try
            'このイベントのストップ
            Me.m_blnEventEnabled = False

            'クリックされたのが追加ボタンか
            If sender Is Me.btnFileAdd OrElse sender Is Me.tsmFileAdd Then

                '追加ボタン

                'ファイルを選択するダイアログを開く
                If Me.m_ofd.ShowDialog() = DialogResult.OK Then

                    'ユーザーがファイルを選択してOKボタンを押した場合
                    If Me.m_ofd.FileNames.Count > 0 Then

                        '選択されたファイルを変換リストに追加
                        Call Me.GrdAddFiles(Me.m_ofd.FileNames)

                    End If

                End If

            Else

                'クリックされたのは削除ボタン

                '描画更新の停止
                Me.Grd.BeginUpdate()

                '選択行数の数だけループ
                For intCntr As Integer = Me.Grd.Items.Count - 1 To 0 Step -1
                    ' Removing from the last index down keeps the lower indices valid; with rows 1
                    ' and 3 of 5 selected, row 3 goes first and then row 1.
                    If Me.Grd.SelectedIndices.Contains(intCntr) Then Me.Grd.Items.RemoveAt(intCntr)
                Next

                ' Row numbers are rebuilt from the first row, because a deletion leaves gaps.
                Me.GrdRenumber(0)

                '描画更新開始
                Me.Grd.EndUpdate()

            End If

            ' Section settings apply only when exactly one file is listed; with zero or several
            ' rows they are turned off and cleared. This check also runs when the add dialog is
            ' cancelled.
            If Me.Grd.Items.Count = 1 Then

                '単一ファイルが追加された場合は、セクション設定を有効化
                Me.chkSection.Enabled = True

            Else

                '複数のファイルを変換リストに追加した場合
                Me.chkSection.Enabled = False
                Me.chkSection.Checked = False
                Me.lstSection.Items.Clear()

            End If

        Catch ex As Exception

            ' Errors are shown to the user and not rethrown.
            MsgBox(ex.Message)

        Finally
            'このイベントのスタート
            Me.m_blnEventEnabled = True
        End Try

    End Sub

    ''' <summary>
    ''' The sender decides the direction; all four controls move every selected row by one position.
    ''' </summary>
    Private Sub btnFileUpDown_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnFileUp.Click, _
                                                                         btnFileDown.Click, _
                                                                         tsmFileUp.Click, _
                                                                         tsmFileDown.Click

        '処理中の場合は後続処理を中止
        If Not Me.m_blnEventEnabled Then Exit Sub

        Try
            'このイベントのストップ
            Me.m_blnEventEnabled = False

            '描画更新の停止
            Me.Grd.BeginUpdate()

            ' The selected indices are copied first because removing and inserting items changes
            ' the live selection.
            Dim intSelIdx As Integer() = New Integer(Me.Grd.SelectedIndices.Count - 1) {}
            Me.Grd.SelectedIndices.CopyTo(intSelIdx, 0)
            Dim intIndexDiff As Integer

            ' Up moves a row to index minus one and down to index plus one.
            If sender Is Me.btnFileUp OrElse sender Is Me.tsmFileUp Then
                intIndexDiff = -1
            Else
                intIndexDiff = 1
            End If

            Dim blnMoved As Boolean = False

            'クリックされたのが上へボタンか
            If sender Is Me.btnFileUp OrElse sender Is Me.tsmFileUp Then

                '上へボタン

                '選択行数の数だけループ
                For intCntr As Integer = 0 To Me.Grd.Items.Count - 1

                    ' Up scans from the top so each row moves into a slot that has already been
                    ' settled; with rows 1 and 2 selected, row 1 goes to 0 and then row 2 goes to
                    ' 1. If row 0 is selected, the loop stops at once and nothing moves.
                    If intSelIdx.Contains(intCntr) Then

                        '選択中の行インデックスの場合
                        If intCntr = 0 Then
                            '一番上の行の場合後続判定を無意味なものとするため、
                            'ループを抜ける
                            Exit For
                        End If

                        'clone
                        Dim itmMove As ListViewItem = CType(Me.Grd.Items(intCntr).Clone(), System.Windows.Forms.ListViewItem)
                        '宛先に同じプロパティでインサート
                        Me.Grd.Items.RemoveAt(intCntr)
                        ' The clone is inserted after the original item is removed, one position
                        ' up from where it was.
                        Me.Grd.Items.Insert(intCntr + intIndexDiff, itmMove)

                        blnMoved = True

                    End If
                Next

            Else

                '下へボタン

                '選択行数の数だけループ
                For intCntr As Integer = Me.Grd.Items.Count - 1 To 0 Step -1
                    ' Down scans from the bottom, the mirror of the up case; if the last row is
                    ' selected, nothing moves.
                    If intSelIdx.Contains(intCntr) Then

                        '選択中の行インデックスの場合
                        If intCntr = Me.Grd.Items.Count - 1 Then
                            '一番下の行の場合後続判定を無意味なものとするため、
                            'ループを抜ける
                            Exit For
                        End If

                        'clone
                        Dim itmMove As ListViewItem = CType(Me.Grd.Items(intCntr).Clone(), System.Windows.Forms.ListViewItem)
                        '宛先に同じプロパティでインサート
                        Me.Grd.Items.RemoveAt(intCntr)
                        Me.Grd.Items.Insert(intCntr + intIndexDiff, itmMove)

                        blnMoved = True

                    End If
                Next

            End If

            ' The selection is shifted only when rows moved; for example {1,2} moved up becomes
            ' {0,1}.
            If blnMoved Then
                Me.Grd.SelectedIndices.Clear()
                For Each i As Integer In intSelIdx
                    Me.Grd.SelectedIndices.Add(i + intIndexDiff)
                Next
            End If


            Me.GrdRenumber(0)

            '描画更新開始
            Me.Grd.EndUpdate()
            ' Focus returns to the list so the moved selection stays highlighted.
            Me.Grd.Select()

        Catch ex As Exception

            ' Errors are shown as a message, and the flag is still reset below.
            MsgBox(ex.Message)

        Finally
            'このイベントのスタート
            Me.m_blnEventEnabled = True
        End Try

    End Sub

End Class
