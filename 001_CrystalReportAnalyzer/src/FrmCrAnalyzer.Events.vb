' Handles the analyzer window's user events: it sets up the color and size tables and the grid on
' load, keeps the list of .rpt files (added by dialog, desktop prompt or drag-and-drop, then
' deleted or reordered), previews one file with the connection settings, and runs the analysis.
' Most handlers share m_blnEventEnabled as a re-entry lock: they test it, clear it while working
' and restore it in Finally. The analysis runs in three steps: btnAnalyze_Click on the UI thread,
' then AnalyzeMain on a background thread calling AnalyzeSub per row, then Analyze_End back on the
' UI thread through Invoke. Settings are read from the ini file after the form is shown, and
' written on close only when btnCredit is hidden.
Imports System.IO
Imports System.Threading

Partial Public Class FrmCrAnalyzer
    Inherits System.Windows.Forms.Form

#Region "ロードイベント"

    ''' <summary>
    ''' ロードイベント
    ''' </summary>
    ''' <param name="sender">イベント送出者</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub My_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'タイトルバーに版数を付加する
        Me.Text = Me.Text & CST_Version

        '背景のウェイトアクション部品を配列にまとめる
        m_lblWaits = New Label() {lblWait0, lblWait1, lblWait2, lblWait3, lblWait4, lblWait5, lblWait6, lblWait7}

        '変換色を一覧に追加
        m_lstColors.Add(Drawing.Color.FromArgb(246, 245, 245))
        ' Together with the entry above, eight colors darken step by step from near white, the
        ' same count as the wait labels in m_lblWaits.
        m_lstColors.Add(Drawing.Color.FromArgb(236, 217, 229))
        m_lstColors.Add(Drawing.Color.FromArgb(227, 191, 213))
        m_lstColors.Add(Drawing.Color.FromArgb(211, 146, 186))
        m_lstColors.Add(Drawing.Color.FromArgb(199, 110, 165))
        m_lstColors.Add(Drawing.Color.FromArgb(182, 60, 135))
        m_lstColors.Add(Drawing.Color.FromArgb(147, 38, 95))
        m_lstColors.Add(Drawing.Color.FromArgb(103, 21, 47))

        'サイズ番号を一覧に追加
        m_lstSizes.Add(3)
        ' With the entry above, the size numbers are the eight consecutive values 3 to 10.
        m_lstSizes.Add(4)
        m_lstSizes.Add(5)
        m_lstSizes.Add(6)
        m_lstSizes.Add(7)
        m_lstSizes.Add(8)
        m_lstSizes.Add(9)
        m_lstSizes.Add(10)

        'グリッドカラム幅指定
        Grd.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' The header-size autofit runs first and the name column is then set to a fixed 300
        ' pixels; in the other order the autofit would undo that width. This column holds the text
        ' later passed to Preview as the file path.
        Grd.Columns(m_ColIdx.Nm).Width = 300

        'グリッドカラム数に合わせ配列を生成
        ReDim m_dcmColCnt(GetType(m_ColIdx).GetFields.Count - 1)

        ' The dialog is set up once and reused by every add. Multiselect lets one OK return
        ' several files, and RestoreDirectory puts the process's current directory back after the
        ' dialog closes.
        With m_ofd
            .Multiselect = True
            .Filter = "RPTファイル(*.rpt)|*.rpt"
            .FilterIndex = 1
            .Title = "分析するクリスタルレポートファイルを選択してください"
            .RestoreDirectory = True
            .CheckFileExists = True
            .CheckPathExists = True
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        End With

        'デスクトップのrptファイルをリストに追加する
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)) = True Then
            ' GetFiles without a SearchOption matches only files directly on the desktop, not in
            ' subfolders, and the user is asked only when at least one file matches.
            Dim lstFile As String() = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "*.rpt")
            If lstFile.Count > 0 Then
                If MsgBox("デスクトップにある""*.rpt""ファイルを変換リストに追加しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    '一覧追加処理
                    GrdAddFiles(lstFile)
                End If
            End If
        End If
        ' The flag is set last, so the guarded handlers open only once the lists, grid, column
        ' array and dialog above are ready.
        Me.m_blnEventEnabled = True
    End Sub
#End Region

#Region "システムボタン押下処理"
    ''' <summary>
    ''' フォーム表示直後処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub FrmCrAnalyzer_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' The ini file is read here in Shown rather than in Load, so it runs once the window has
        ' first been displayed.
        IniFileRead()
    End Sub

    ''' <summary>
    ''' フォーム終了イベント
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub FrmCrAnalyzer_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        'ライセンス登録済みの場合
        If btnCredit.Visible = False Then
            ' btnCredit is hidden only by btnCredit_Click after the key matched and IniFileWrite
            ' succeeded, so the hidden button is the registered state that allows saving.
            IniFileWrite()
        End If

        If m_ofd IsNot Nothing Then m_ofd.Dispose()
        ' The viewer is created only after the connection form in btnPreview_Click, so a
        ' non-Nothing viewer means both forms exist and both are closed here.
        If m_FrmCrViewer IsNot Nothing Then
            m_FrmCrConnect.Close()
            m_FrmCrConnect.Dispose()
            m_FrmCrViewer.Close()
            m_FrmCrViewer.Dispose()
        End If
        ' The delegate is dropped and the timer disposed before the reference is cleared, so no
        ' further wait-display callbacks are scheduled.
        m_timerDelegate = Nothing
        If m_timer IsNot Nothing Then m_timer.Dispose()
        m_timer = Nothing
        m_ofd = Nothing
        m_FrmCrViewer = Nothing
        m_FrmCrConnect = Nothing
        m_defPrt.Dispose()
        m_defPrt = Nothing
    End Sub

#End Region

#Region "コントロール押下処理（ファイル一覧）"
    ''' <summary>
    ''' ファイル一覧追加/削除処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnFileAddDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFileDel.Click, btnFileAdd.Click, tsmFileAdd.Click, tsmFileDel.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            m_blnEventEnabled = False
            ' Add and delete share one handler and pick the mode by comparing the sender by
            ' reference; any sender other than the two add controls takes the delete branch.
            If Object.ReferenceEquals(sender, Me.btnFileAdd) OrElse Object.ReferenceEquals(sender, Me.tsmFileAdd) Then
                'ファイル追加:ダイアログがOK且つ、選択されている場合はリストに追加
                If Me.m_ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' FileNames is read only after OK, and the count check keeps GrdAddFiles from
                    ' being called with an empty array.
                    If Me.m_ofd.FileNames.Count > 0 Then GrdAddFiles(Me.m_ofd.FileNames)
                End If

            Else
                'ファイル削除:選択されているアイテムを全て削除
                Grd.BeginUpdate()
                ' Looping from the end keeps the indices not yet checked valid after each
                ' RemoveAt. Example: with rows 1 and 3 of 0 to 4 selected, row 3 is removed first,
                ' so row 1 is still at index 1 when it is reached.
                For i As Integer = Grd.Items.Count - 1 To 0 Step -1
                    If Grd.SelectedIndices.Contains(i) Then
                        Grd.Items.RemoveAt(i)
                    End If
                Next
                ' Removed rows leave gaps in the numbering, so the rows are renumbered the same
                ' way as after a reorder.
                GrdRenumber(0)
                Grd.EndUpdate()
            End If

        Catch ex As Exception
            '例外メッセージ出力
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub

    ''' <summary>
    ''' ファイル一覧の順序変更処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnFileUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFileDown.Click, btnFileUp.Click, tsmFileUp.Click, tsmFileDown.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            m_blnEventEnabled = False
            Grd.BeginUpdate()

            '選択されているindexを保存します
            Dim idx As Integer() = New Integer(Grd.SelectedIndices.Count - 1) {}
            ' The selection is copied into an array before any row moves, because RemoveAt and
            ' Insert change the live SelectedIndices while the loop runs.
            Grd.SelectedIndices.CopyTo(idx, 0)

            'シフト方向の設定:Up(方向値:-1)Down(1)
            Dim sft As Integer
            ' sft is added to a row's index: Up moves a row to i - 1 and Down to i + 1.
            If Object.ReferenceEquals(sender, Me.btnFileUp) OrElse Object.ReferenceEquals(sender, Me.tsmFileUp) Then
                sft = -1
            Else
                sft = 1
            End If

            'シフト処理
            Dim isSft As Boolean = False
            ' Up scans top to bottom and Down scans bottom to top, so each moved row lands beside
            ' a row that is not selected. Example: rows 2 and 3 moved up, row 2 goes to 1, then
            ' row 3 goes to 2, and the block ends at 1 and 2.
            If Object.ReferenceEquals(sender, Me.btnFileUp) OrElse Object.ReferenceEquals(sender, Me.tsmFileUp) Then
                '順方向の場合
                For i As Integer = 0 To Grd.Items.Count - 1
                    ' The first selected row found is the topmost one. If it is already row 0, the
                    ' loop ends before anything moves, isSft stays False and the selection is left
                    ' as it was.
                    If Array.IndexOf(idx, i) >= 0 Then
                        '先頭行の上で上シフトなら中断
                        If i = 0 Then Exit For
                        ' The row is cloned before RemoveAt, so its text and subitems survive and
                        ' can be inserted at the new index.
                        Dim obj As ListViewItem = DirectCast(Me.Grd.Items.Item(i).Clone(), ListViewItem)
                        Me.Grd.Items.RemoveAt(i)
                        Me.Grd.Items.Insert(i + sft, obj)
                        isSft = True
                    End If
                Next
            Else
                '逆方向の場合
                For i As Integer = Grd.Items.Count - 1 To 0 Step -1
                    ' The first selected row found here is the bottommost. If it is already the
                    ' last row, nothing moves and the block stays in place.
                    If Array.IndexOf(idx, i) >= 0 Then
                        '最終行の下で下シフトなら中断
                        If i = Grd.Items.Count - 1 Then Exit For
                        Dim obj As ListViewItem = DirectCast(Me.Grd.Items.Item(i).Clone(), ListViewItem)
                        Me.Grd.Items.RemoveAt(i)
                        Me.Grd.Items.Insert(i + sft, obj)
                        isSft = True
                    End If
                Next
            End If

            '処理正常終了時のみ、選択インデックスをシフト
            If isSft Then
                ' Either every selected row moved or none did, so shifting each saved index by sft
                ' matches the rows' new positions.
                Grd.SelectedIndices.Clear()
                For Each i As Integer In idx
                    Grd.SelectedIndices.Add(i + sft)
                Next
            End If

            '番号付け
            GrdRenumber(0)

            Grd.EndUpdate()
            ' Select gives focus back to the list, so the moved selection shows and the next click
            ' can repeat the move.
            Grd.Select()

        Catch ex As Exception
            '例外メッセージ出力
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub
#End Region

#Region "コントロールボタン押下処理（操作）"

    ''' <summary>
    ''' プレビューボタン押下処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click, tsmPreview.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            m_blnEventEnabled = False

            'プレビュー画面
            If m_FrmCrConnect Is Nothing Then m_FrmCrConnect = New FrmCrConnect()

            '同じデータ元サーバを使用する場合はスキップ
            If m_FrmCrConnect.chk1.Checked = False Then
                ' When chk1 is unchecked, the dialog opens prefilled with the last accepted
                ' values. When it is checked, those stored values are reused without asking.
                m_FrmCrConnect.txtSvrName.Text = m_strSvrName
                m_FrmCrConnect.txtDbName.Text = m_strDbName
                m_FrmCrConnect.txtUsrName.Text = m_strUsrName
                m_FrmCrConnect.txtPassword.Text = m_strPassword

                'ダイアログOK時、値を取り込む
                If m_FrmCrConnect.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' Values are copied back only on OK. Cancel keeps the earlier settings and
                    ' skips the preview, and the Finally still restores the flag on that early
                    ' exit. The fields keep the text as typed, and Trim is applied only when they
                    ' are passed to Preview.
                    m_strSvrName = m_FrmCrConnect.txtSvrName.Text
                    m_strDbName = m_FrmCrConnect.txtDbName.Text
                    m_strUsrName = m_FrmCrConnect.txtUsrName.Text
                    m_strPassword = m_FrmCrConnect.txtPassword.Text
                Else
                    'キャンセル時、終了
                    Exit Sub
                End If
            End If

            'プレビュー表示
            If m_FrmCrViewer Is Nothing Then m_FrmCrViewer = New FrmCrViewerAna()
            ' With no selection, an empty path is previewed. Otherwise the first selected row is
            ' used, so with several rows selected only one file is shown.
            If Grd.SelectedIndices.Count = 0 Then
                'ファイル未選択時：空プレビュー
                m_FrmCrViewer.Preview(String.Empty, m_strSvrName.Trim, m_strDbName.Trim, m_strUsrName.Trim, m_strPassword.Trim)
            Else
                'ファイル選択時:1ファイルのみプレビュー
                m_FrmCrViewer.Preview(Grd.SelectedItems(0).SubItems(m_ColIdx.Nm).Text, m_strSvrName.Trim, m_strDbName.Trim, m_strUsrName.Trim, m_strPassword.Trim)
            End If

        Catch ex As Exception
            '例外メッセージ出力
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try

    End Sub

    ''' <summary>
    ''' 分析処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnAnalyze_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click, tsmAnalyze.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            If Grd.Items.Count = 0 Then
                Grd.Select()
                MessageBox.Show("分析するファイルを指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '実行確認
            If MessageBox.Show("分析を実行してよろしいですか？", "実行確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' The flag stays False for the whole analysis. Analyze_End sets it back once the
            ' worker has finished, so the early exits above leave it enabled and the guarded
            ' handlers ignore clicks while analysis runs.
            m_blnEventEnabled = False

            'ウェイト表示開始
            pnlWait.Visible = True
            'タイマーモジュール生成
            m_timer = New System.Threading.Timer(Me.m_timerDelegate, Me, 0, 100)
            'ボタン等を無効化
            pnlBtn.Enabled = False
            ' The button panel and context menu are disabled as well as the flag, so their
            ' controls show greyed during analysis until Analyze_End enables them again.
            cmsBtn.Enabled = False

            '処理開始
            m_blnCancel = False
            ' The cancel flag is reset before the thread starts, so a value left from an earlier
            ' run does not carry into this one. The wait cursor set here is put back in
            ' Analyze_End.
            Cursor.Current = Cursors.WaitCursor

            '分析結果列をクリア
            Grd.BeginUpdate()
            For i As Integer = 0 To Grd.Items.Count - 1
                ' For every row, columns from index 2 up to the last column counted from m_ColIdx
                ' at load are cleared, and columns 0 and 1 are kept. Example: with 10 fields, j
                ' runs from 2 to 9.
                For j As Integer = 2 To m_dcmColCnt.Length - 1
                    Me.GrdSetText(i, j, Nothing)
                Next
            Next
            Grd.EndUpdate()
            Grd.Select()

            'ステータスバー更新
            RefreshSts("準備中です...")

            '処理スレッドスタート
            Dim AnalyzeThread As New Thread(AddressOf Me.AnalyzeMain)
            ' As a background thread it does not keep the process alive after the window closes,
            ' and every UI change it makes goes through Invoke.
            AnalyzeThread.IsBackground = True
            AnalyzeThread.Start()

        Catch ex As Exception
            '例外メッセージ出力
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 分析メイン処理（別スレッド）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AnalyzeMain()
        ' Rows are analyzed in list order. Before each AnalyzeSub call the selection is cleared
        ' and set to row i on the UI thread, and Invoke waits for that, so row i is selected while
        ' it is analyzed. When all rows are done, Analyze_End is run on the UI thread.
        For i As Integer = 0 To Grd.Items.Count - 1
            '選択行をクリア
            With Grd.SelectedIndices
                ' The Control argument is never used; it only fills the Action signature passed to
                ' Invoke.
                Grd.Invoke(New Action(Of Control)(Sub(Ctl As Control) .Clear()), Grd)
            End With
            '分析中の行を選択
            With Grd.SelectedIndices
                ' i is passed as the Invoke argument, so the lambda gets this iteration's row
                ' index as Idx.
                Grd.Invoke(New Action(Of Integer)(Sub(Idx As Integer) .Add(Idx)), i)
            End With
            '分析処理
            AnalyzeSub(i)
        Next

        '分析後処理
        Me.Invoke(New Action(Of Control)(Sub(Ctl As Control) Me.Analyze_End()), Me)
    End Sub

    ''' <summary>
    ''' 終了時UI処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Analyze_End()

        'グリッドカラム幅指定
        Grd.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Grd.EndUpdate()
        Grd.Select()

        'ウェイト表示タイマー停止
        m_timer.Dispose()
        ' Clearing the reference after Dispose means FormClosing later finds Nothing and skips
        ' disposing the timer again.
        m_timer = Nothing
        'ウェイト表示終了
        pnlWait.Visible = False
        'メッセージ表示
        MessageBox.Show("分析が完了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        'ボタンを有効化
        pnlBtn.Enabled = True
        cmsBtn.Enabled = True
        '処理終了
        Cursor.Current = Cursors.Default
        ' MessageBox.Show blocks until it is dismissed, so the buttons, menu and guarded handlers
        ' stay locked until the user closes the completion message.
        m_blnEventEnabled = True
    End Sub

#End Region

#Region "メニューボタン押下処理（ヘルプ）"

    ''' <summary>
    ''' ライセンス登録ボタン押下処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnCredit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCredit.Click, tsmCredit.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            m_blnEventEnabled = False
            'ライセンス登録
            Dim LicString As String = InputBox("ライセンスキーを入力して下さい。", "ライセンス登録")
            ' The entry must equal m_ChekString. On a mismatch, Exit Sub still runs the Finally,
            ' which restores the flag.
            If LicString <> m_ChekString Then
                MsgBox("ライセンスキーが正しくありません。", , "確認")
                Exit Sub
            End If

            'ライセンスを有効とみなす
            If IniFileWrite() Then
                'ライセンス登録ボタンを非表示
                btnCredit.Visible = False
                ' The register controls are hidden only when IniFileWrite returns True, so a
                ' failed write leaves the form unregistered and FormClosing will not save.
                tsmCredit.Visible = False
                Me.Refresh()
                MsgBox("認証されました。", MsgBoxStyle.Information, "確認")
            End If

        Catch ex As Exception
            '例外メッセージ出力
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub

    ''' <summary>
    ''' バージョン表示ボタン押下処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnVersion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVersion.Click, tsmVersion.Click
        ' The flag is only tested here; showing the modal message needs no lock held.
        If m_blnEventEnabled = False Then Exit Sub

        'バージョン表示ボタン押下処理
        MsgBox("Crystal Report Analyzer" & vbCrLf & CST_Version.Trim & vbCrLf & "Copyright(c) 2015 Example Works", MsgBoxStyle.Information, "確認")
    End Sub

    ''' <summary>
    ''' ヘルプボタン押下処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click, tsmHelp.Click
        ' The path is built as StartupPath, Help, the executable name without extension, then
        ' index.htm. For an executable named Analyzer.exe started from C:\App, that gives
        ' C:\App\Help\Analyzer\index.htm. Process.Start opens it with the program the shell
        ' associates with .htm.
        Try
            'Helpフォルダ配下の実行ファイル名のHelpIndexファイル名を作成
            Dim strHlpFileName As String =
                Application.StartupPath _
                & Path.DirectorySeparatorChar _
                & "Help" _
                & Path.DirectorySeparatorChar _
                & Path.GetFileNameWithoutExtension(Application.ExecutablePath) _
                & Path.DirectorySeparatorChar _
                & "index.htm"

            If File.Exists(strHlpFileName) = True Then
                System.Diagnostics.Process.Start(strHlpFileName)
            Else
                ' The message includes the full path built above, so the user can see where the
                ' help file was looked for.
                MsgBox("ヘルプファイルが見つかりません。" & vbCrLf & strHlpFileName)
            End If

        Catch ex As Exception
            '例外メッセージ出力
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタン押下処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click, tsmClose.Click
        If m_blnEventEnabled = False Then Exit Sub
        ' Close raises FormClosing, which saves settings when registered and disposes the owned
        ' forms, dialog and timer.
        Me.Close()
    End Sub

#End Region

#Region "オブジェクトイベント"

    ''' <summary>
    ''' グリッドドラッグオーバー処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Grd_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Grd.DragEnter
        ' While the flag is False, drags show the no-drop effect, matching the early exit in
        ' Grd_DragDrop.
        If m_blnEventEnabled = False Then
            e.Effect = DragDropEffects.None
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' ドラッグされたデータ形式を調べ、ファイルのときはコピーとする
            e.Effect = DragDropEffects.Copy
        Else
            ' ファイル以外は受け付けない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' グリッドドラッグドロップ処理
    ''' </summary>
    ''' <param name="sender">送出オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Grd_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Grd.DragDrop
        If m_blnEventEnabled = False Then Exit Sub
        Dim strFiles() As String
        '一覧追加処理
        strFiles = DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' FileDrop data is an array of paths. Unlike the dialog, no *.rpt filter is applied before
        ' GrdAddFiles.
        GrdAddFiles(strFiles)
    End Sub

#End Region

End Class
