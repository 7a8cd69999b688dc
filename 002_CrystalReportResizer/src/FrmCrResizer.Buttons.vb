' Handles the resizer form's buttons, menu items and option controls, and drives the batch
' resizing of the Crystal Reports files listed in the grid. btnReSize_Click checks the inputs,
' copies the zoom, font, paper and overwrite choices into form fields, and starts ReSizeMain on a
' background thread. ReSizeMain selects each grid row through Invoke and hands it to ReSizeRow,
' which loads, resizes, adjusts print options and saves one file; ReSize_End is then marshalled
' back to the UI thread to restore the controls. The shared flag m_blnEventEnabled is cleared
' while a handler or a run is busy, so most other handlers return at once, and it is set again in
' Finally blocks or at the end of ReSize_End.
Option Strict On
Option Explicit On 
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Threading

Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form


#Region "ボタンイベント"
    ''' <summary>
    ''' Shared by the button and its menu item: asks for connection details unless the connection
    ''' form's chk1 is ticked, then opens the viewer for the selected row, or an empty viewer when
    ''' no row is selected.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click, tsmPreview.Click
        ' Returns without action while another handler or a resize run holds the flag.
        If m_blnEventEnabled = False Then Exit Sub

        Try
            m_blnEventEnabled = False

            '接続情報設定
            If m_FrmCrConnect Is Nothing Then m_FrmCrConnect = New FrmCrConnect()
            ' When chk1 is ticked the dialog is skipped and the stored connection fields are used
            ' as they stand.
            If m_FrmCrConnect.chk1.Checked = False Then
                ' The dialog is pre-filled from the last accepted values, and those fields are
                ' overwritten only on OK, so a cancel keeps the earlier connection.
                m_FrmCrConnect.txtSvrName.Text = m_strSvrName
                m_FrmCrConnect.txtDbName.Text = m_strDbName
                m_FrmCrConnect.txtUsrName.Text = m_strUsrName
                m_FrmCrConnect.txtPassword.Text = m_strPassword
                If m_FrmCrConnect.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    m_strSvrName = m_FrmCrConnect.txtSvrName.Text
                    m_strDbName = m_FrmCrConnect.txtDbName.Text
                    m_strUsrName = m_FrmCrConnect.txtUsrName.Text
                    m_strPassword = m_FrmCrConnect.txtPassword.Text
                Else
                    '接続情報指定キャンセルの場合
                    Exit Try
                End If
            End If

            'C/Rビュアー表示
            If m_FrmCrViewer Is Nothing Then m_FrmCrViewer = New FrmCrViewerRiz()
            ' With nothing selected the viewer gets empty original and converted paths; the
            ' connection values are trimmed on every call.
            If Grd.SelectedIndices.Count = 0 Then
                m_FrmCrViewer.Preview(String.Empty, String.Empty, m_strSvrName.Trim(), m_strDbName.Trim(), m_strUsrName.Trim(), _
                                      m_strPassword.Trim(), Nothing)
                Exit Try
            End If
            ' Only the first selected row is used; its name column holds the original report path.
            Dim strPathOrg As String = Grd.SelectedItems(0).SubItems(m_ColIdx.Nm).Text

            Dim strPathNew As String = String.Empty
            ' The converted path is passed only when the selected row is marked complete, so that
            ' it points at a file produced in this session.
            If Grd.SelectedItems(0).SubItems(m_ColIdx.Sts).Text = "完了" Then strPathNew = GetFileNewPath(strPathOrg)
            '変換後のファイルが存在する場合のみ
            m_FrmCrViewer.Preview(strPathOrg, strPathNew, m_strSvrName.Trim(), m_strDbName.Trim(), m_strUsrName.Trim(), _
                                  m_strPassword.Trim(), Nothing)
            Exit Try

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown; Finally still releases the flag.
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Each check below returns before the flag is cleared, so a failed validation leaves the form
    ''' usable; the flag is taken only after the user confirms.
    ''' </summary>
    Private Sub btnReSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReSize.Click, tsmResize.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            If Grd.Items.Count = 0 Then
                Grd.Select()
                MessageBox.Show("変換するファイルを指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The output folder has to exist only when manual output is chosen.
            If rdoOutManual.Checked = True Then
                If Directory.Exists(txtOutPath.Text) = False Then
                    txtOutPath.Select()
                    txtOutPath.SelectAll()
                    MessageBox.Show("有効な出力フォルダを指定して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            'ファイル名にできない文字列が含まれていないか
            If txtPrefixLeft.Text <> String.Empty Then
                ' The prefixes are held to the same rule as a file name: any character that
                ' Path.GetInvalidFileNameChars lists is rejected.
                If txtPrefixLeft.Text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
                    txtPrefixLeft.Select()
                    txtPrefixLeft.SelectAll()
                    MessageBox.Show("ファイル名に使用できない文字が指定されています。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            If txtPrefixRight.Text <> String.Empty Then
                If txtPrefixRight.Text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
                    txtPrefixRight.Select()
                    txtPrefixRight.SelectAll()
                    MessageBox.Show("ファイル名に使用できない文字が指定されています。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            ' Limiting the resize to sections needs at least one ticked section.
            If chkSection.Checked = True AndAlso lstSection.CheckedIndices.Count = 0 Then
                lstSection.Select()
                MessageBox.Show("対象のセクションを1つ以上選択して下さい。", "指定エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '実行確認
            If MessageBox.Show("リサイズを実行してよろしいですか？", "実行確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' From here the flag stays cleared until ReSize_End runs after the last row; the timer
            ' created next fires m_timerDelegate at once and then every 100 ms with the form as
            ' its state, until ReSize_End disposes it.
            m_blnEventEnabled = False

            '待機中パネル表示
            pnlWait.Visible = True

            'タイマースタート
            m_timer = New Threading.Timer(m_timerDelegate, Me, 0, 100)

            'コントロールを使用不能にする
            pnlBtn.Enabled = False
            grpCtl.Enabled = False
            grpFnt.Enabled = False
            grpSec.Enabled = False
            grpOut.Enabled = False
            cmsBtn.Enabled = False

            '新しいフォント作成
            If chkFont.Checked Then
                ' Any font left from an earlier run is disposed before the new one is built.
                If m_fntNew IsNot Nothing Then
                    m_fntNew.Dispose()
                    m_fntNew = Nothing
                End If

                ' A new FontStyle starts at Regular (0) and the styles found in the caption are
                ' OR-ed onto it.
                Dim fntStyle As New FontStyle
                ' The font is rebuilt from the caption btnFont_Click writes, split on commas:
                ' element 0 is the family, element 1 the size with a pt suffix, and later elements
                ' may be style words, so "name,10.5pt,太字" gives 10.5 points and Bold.
                Dim strFont() As String = btnFont.Text.Split(Chr(44))
                If Array.IndexOf(strFont, "太字") <> -1 Then fntStyle = fntStyle Or FontStyle.Bold
                If Array.IndexOf(strFont, "傾斜") <> -1 Then fntStyle = fntStyle Or FontStyle.Italic
                If Array.IndexOf(strFont, "下線") <> -1 Then fntStyle = fntStyle Or FontStyle.Underline
                m_fntNew = New Font(strFont(0), CSng(strFont(1).Replace("pt", String.Empty)), fntStyle)
            Else
                m_fntNew = Nothing
            End If

            'その他の設定
            m_dblZoomW = CDbl(NumHorizontal.Value / 100)
            ' Both spinners hold percentages, so 150 in either becomes a factor of 1.5 for that
            ' axis.
            m_dblZoomH = CDbl(numVertical.Value / 100)
            ' -1 (変更なし) keeps each report's paper size; any other value, the printer's default 0
            ' among them, is applied in ReSizeRow.
            m_intPaperSize = CInt(cmbPaperSize.SelectedValue)
            ' Indexes 1 and 2 pass straight through as orientation values 1 and 2; index 0 or no
            ' selection (-1) gives -1, which ReSizeRow leaves alone because it applies only values
            ' above 0.
            Select Case cmbPaperOrient.SelectedIndex
                Case 1
                    m_intPaperOrient = 1
                Case 2
                    m_intPaperOrient = 2
                Case Else
                    m_intPaperOrient = -1
            End Select
            m_blnOverWrite = chkOverWrite.Checked

            ' Per-run state is reset: the cancel flag, the collected error text and the sample
            ' document ReSize_End may preview.
            m_blnCancel = False
            m_strErrMsgAll = String.Empty
            m_RptDocSumple = Nothing

            Cursor.Current = Cursors.WaitCursor
            Grd.Select()

            RefreshSts("準備中です...")

            Dim ReSizeThread As Thread = Nothing
            ReSizeThread = New Thread(AddressOf ReSizeMain)
            ' A background thread does not keep the process alive, so closing the application does
            ' not wait for the remaining rows.
            ReSizeThread.IsBackground = True

            ' The handler returns at once while the worker runs; the controls stay disabled until
            ' ReSize_End.
            ReSizeThread.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: grid operations go through Invoke so they execute on the UI
    ''' thread, and each row is selected and scrolled into view before ReSizeRow handles it
    ''' synchronously, so rows are processed one at a time in grid order.
    ''' </summary>
    Private Sub ReSizeMain()
        For intRow As Integer = 0 To Grd.Items.Count - 1
            'アイテム選択
            Grd.Invoke(New Action(Of Control)(Sub(c As Control)
                                                  c.Select()
                                                  Grd.SelectedIndices.Clear()
                                                  Grd.SelectedIndices.Add(intRow)
                                              End Sub), Grd)
            'スクロール
            Grd.Invoke(New Action(Of Integer)(Sub(i As Integer)
                                                  Grd.EnsureVisible(i)
                                              End Sub), intRow)

            ' Failures inside ReSizeRow are caught there and recorded on the row, so the loop
            ' moves on to the next one.
            ReSizeRow(intRow)
        Next

        '表示更新・終了時UI処理
        Me.Invoke(New Action(Of Control)(Sub(c As Control)
                                             ' After the last row the final refresh and ReSize_End
                                             ' are marshalled to the UI thread.
                                             c.Refresh()
                                             Me.ReSize_End()
                                         End Sub), Me)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once per run: stops the progress timer, hides the wait panel, reports
    ''' whether any row failed, re-enables the controls and finally releases the flag.
    ''' </summary>
    Private Sub ReSize_End()
        Grd.EndUpdate()
        Grd.Select()

        'タイマー削除
        m_timer.Dispose()
        m_timer = Nothing
        pnlWait.Visible = False

        ' ReSizeRow assigns a failed row's message to m_strErrMsgAll, so any non-empty value means
        ' at least one row failed.
        If m_strErrMsgAll <> String.Empty Then
            MsgBox("処理は完了しましたがエラーがありました。", MsgBoxStyle.OkOnly, "確認")
        Else
            MsgBox("処理が完了しました。", MsgBoxStyle.OkOnly, "確認")
        End If

        'コントロールを使用可能にする
        grpCtl.Enabled = True
        grpFnt.Enabled = True
        grpSec.Enabled = True
        grpOut.Enabled = True
        pnlBtn.Enabled = True
        cmsBtn.Enabled = True

        Cursor.Current = Cursors.Default

        ' While the credit button is visible ReSizeRow writes no files and keeps a clone of row
        ' 0's converted document; AndAlso asks the question only in that state, and the clone is
        ' previewed with 変換後 in place of a converted path.
        If btnCredit.Visible = True AndAlso MsgBox("ライセンスが未登録の為ファイル出力は行われません。" & vbCrLf & _
                        "先頭ファイルの変換後のプレビューを表示しますか？" & vbCrLf & _
                        "そこからの印刷も可能です。", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "確認") = MsgBoxResult.Yes Then

            If m_FrmCrViewer Is Nothing Then m_FrmCrViewer = New FrmCrViewerRiz()
            m_FrmCrViewer.Preview(Grd.Items(0).SubItems(m_ColIdx.Nm).Text, _
                    "変換後", m_strSvrName.Trim(), m_strDbName.Trim(), m_strUsrName.Trim(), m_strPassword.Trim(), m_RptDocSumple)
            ' The reference is dropped after the handover so the next run starts without a sample.
            m_RptDocSumple = Nothing
        End If

        m_blnEventEnabled = True
    End Sub

    ''' <summary>
    ''' Handles one grid row: stamps start time and status, loads the report, calls ReSizeObjects,
    ''' applies paper size and orientation, saves to the path from GetFileNewPath or keeps a sample
    ''' clone, then writes the end time and one outcome: 変換中止 for a load or resize exception, 保存失敗
    ''' when every save attempt failed, otherwise 完了 with the output path.
    ''' </summary>
    Private Sub ReSizeRow(ByVal intRow As Integer)
        Dim cht As Hashtable

        ' The cancel flag is reset per row, so a failure in one row does not stop later rows.
        m_blnCancel = False
        Try
            m_strErrMsgRow = String.Empty

            ' The end time and comment are cleared so values from a previous run do not linger on
            ' the row.
            GrdSetText(intRow, m_ColIdx.St, Now.ToString("HH:mm:ss"))
            GrdSetText(intRow, m_ColIdx.Ed, String.Empty)
            GrdSetText(intRow, m_ColIdx.Sts, "変換中")
            GrdSetText(intRow, m_ColIdx.Cmt, String.Empty)

            'ファイル名取得
            Dim strPath As String = GrdGetText(intRow, m_ColIdx.Nm)
            'ReportDocumentオブジェクトを作成
            Dim rptDoc As New ReportDocument
            ' cht is a scratch table passed to ReSizeObjects and cleared once the row is done.
            cht = New Hashtable
            Dim strPathNew As String = GetFileNewPath(strPath)
            Try
                RefreshSts("ファイルを読み込み中です:" & strPath)
                rptDoc.Load(strPath)

                ' If m_blnCancel is set when ReSizeObjects returns, paper settings and saving are
                ' skipped and the row is reported as stopped.
                ReSizeObjects(rptDoc, cht, False)
                If m_blnCancel = True Then Exit Try

                '用紙サイズ変更
                If m_intPaperSize >= 0 Then
                    ' Any value of 0 or more is applied. For a report on the default paper size
                    ' the orientation is read from the default printer's Landscape setting,
                    ' otherwise the report's current orientation is kept, and that orientation is
                    ' written back after the new size.
                    Try
                        Dim Orient As PaperOrientation
                        If rptDoc.PrintOptions.PaperSize = PaperSize.DefaultPaperSize Then
                            ' A new PrintDocument reads the default printer's settings.
                            Dim pdcTmp As New System.Drawing.Printing.PrintDocument
                            If pdcTmp.PrinterSettings.DefaultPageSettings.Landscape Then
                                Orient = PaperOrientation.Landscape
                            Else
                                Orient = PaperOrientation.Portrait
                            End If
                            pdcTmp = Nothing
                        Else
                            Orient = rptDoc.PrintOptions.PaperOrientation
                        End If
                        rptDoc.PrintOptions.PaperSize = CType(m_intPaperSize, PaperSize)
                        rptDoc.PrintOptions.PaperOrientation = Orient
                    Catch ex As Exception
                        ' A paper-size failure only adds a comment; the row still goes on to
                        ' saving.
                        GrdSetText(intRow, m_ColIdx.Cmt, "用紙サイズを設定出来ませんでした。:" & ex.Message)
                    End Try
                End If

                ' An explicit orientation choice is applied last, overriding whatever the
                ' paper-size step set.
                If m_intPaperOrient > 0 Then
                    rptDoc.PrintOptions.PaperOrientation = CType(m_intPaperOrient, PaperOrientation)
                End If

                RefreshSts("ファイルを保存しています:" & strPathNew)

                '保存先確認
                Dim blnSave As Boolean = True
                ' The overwrite prompt appears only when chkOverWrite is ticked and the target
                ' exists; answering No skips the save, and with no error recorded the row still
                ' ends as 完了.
                If m_blnOverWrite = True AndAlso File.Exists(strPathNew) = True Then
                    Dim dlgRtn As System.Windows.Forms.DialogResult = MsgBoxReturn("出力ファイルと同名のファイルが既に存在しています。" & vbCrLf & "上書きしてよろしいですか？" & vbCrLf & """" & strPathNew & """")
                    If dlgRtn = Windows.Forms.DialogResult.No Then blnSave = False
                End If
                If blnSave = True Then
                    ' With the credit button visible nothing is saved; only row 0 is cloned as the
                    ' preview sample.
                    If btnCredit.Visible = True Then
                        If intRow = 0 Then
                            m_RptDocSumple = CType(rptDoc.Clone, ReportDocument)
                        End If
                    Else
                        ' Up to four SaveAs attempts are made (i = 0 to 3); a success clears the
                        ' row error and leaves the loop, and if all four fail the last exception
                        ' message stays in m_strErrMsgRow.
                        For i As Integer = 0 To 3
                            Try
                                rptDoc.SaveAs(strPathNew)
                                m_strErrMsgRow = String.Empty
                                Exit For
                            Catch ex As Exception
                                m_strErrMsgRow = ex.Message
                            End Try
                        Next
                    End If
                End If

            Catch ex As Exception
                ' A load or resize exception marks the row as stopped; the comment written here is
                ' replaced below by the 変換中止 text.
                m_strErrMsgRow = ex.Message
                m_blnCancel = True
                GrdSetText(intRow, m_ColIdx.Cmt, ex.Message)
            End Try

            GrdSetText(intRow, m_ColIdx.Ed, Now.ToString("HH:mm:ss"))
            ' A stop takes precedence over a save failure when choosing the row's status.
            If m_blnCancel = True Then
                m_strErrMsgAll = m_strErrMsgRow
                GrdSetText(intRow, m_ColIdx.Sts, "×")
                GrdSetText(intRow, m_ColIdx.Cmt, "変換中止:" & m_strErrMsgRow)
                RefreshSts("変換中止:" & m_strErrMsgRow & """" & GrdGetText(intRow, m_ColIdx.Nm) & """")
            ElseIf m_strErrMsgRow <> String.Empty Then
                m_strErrMsgAll = m_strErrMsgRow
                GrdSetText(intRow, m_ColIdx.Sts, "×")
                GrdSetText(intRow, m_ColIdx.Cmt, "保存失敗:" & m_strErrMsgRow)
                RefreshSts("保存失敗:" & m_strErrMsgRow & """" & GrdGetText(intRow, m_ColIdx.Nm) & """")
            Else
                GrdSetText(intRow, m_ColIdx.Sts, "完了")
                GrdSetText(intRow, m_ColIdx.Cmt, "出力先:" & strPathNew)
                RefreshSts("完了しました。""" & strPathNew & """")
            End If

            ' The inner Try catches every exception, so the document is closed and disposed after
            ' the outcome is recorded.
            If Not rptDoc Is Nothing Then
                rptDoc.Close()
                rptDoc.Dispose()
            End If
            rptDoc = Nothing

            cht.Clear()
            cht = Nothing

            ' The row is scrolled into view again on the UI thread after its columns change.
            Me.Invoke(New Action(Of Control)(Sub(c As Control)
                                                 Grd.EnsureVisible(intRow)
                                             End Sub), Me)

        Catch ex As Exception
            ' Only errors outside the inner Try reach here; the row keeps whatever status was last
            ' written, which can be 変換中.
            GrdSetText(intRow, m_ColIdx.Cmt, ex.Message)
            RefreshSts(ex.Message & ":" & GrdGetText(intRow, m_ColIdx.Nm) & """")
        End Try
    End Sub
#End Region

#Region "クレジット"
    ''' <summary>
    ''' The entered key must equal m_ChekString exactly; the credit button and menu item are hidden
    ''' only when IniFileWrite reports success, and that is what lets ReSizeRow save files
    ''' afterwards.
    ''' </summary>
    Private Sub btnCredit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCredit.Click, tsmCredit.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            m_blnEventEnabled = False

            Dim strRegist As String = InputBox("ライセンスキーを入力して下さい。", "ライセンス登録")
            If strRegist <> m_ChekString Then
                MsgBox("ライセンスキーが正しくありません。", MsgBoxStyle.OkOnly, "確認")
                ' Exit Sub inside Try still runs Finally, so the flag is restored.
                Exit Sub
            End If

            '書き込み
            If IniFileWrite() = True Then
                btnCredit.Visible = False
                tsmCredit.Visible = False
                Me.Refresh()
                MsgBox("認証されました。", MsgBoxStyle.Information, "確認")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub
#End Region

#Region "バージョン"
    Private Sub btnVersion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVersion.Click, tsmVersion.Click
        If m_blnEventEnabled = False Then Exit Sub
        ' Shows the product name with the trimmed CST_Version.
        MsgBox("Crystal Report Resizer" & vbCrLf & _
                CST_Version.Trim & vbCrLf & _
                "Copyright(c) 2015 Example Works - K.Sato", MsgBoxStyle.Information, "確認")
    End Sub
#End Region

#Region "ヘルプ"
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click, tsmHelp.Click
        Dim strHelpPath As String
        Try
            ' The page is looked up at StartupPath\Help\<executable name without
            ' extension>\index.htm and opened with the shell's default handler; this handler does
            ' not check the flag.
            strHelpPath = Application.StartupPath & _
                    Path.DirectorySeparatorChar & "Help" & Path.DirectorySeparatorChar & _
                    Path.GetFileNameWithoutExtension(Application.ExecutablePath) & Path.DirectorySeparatorChar & _
                    "index.htm"
            If File.Exists(strHelpPath) = True Then
                Process.Start(strHelpPath)
            Else
                MsgBox("ヘルプファイルが見つかりません。" & vbCrLf & strHelpPath)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "閉じる"
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click, tsmClose.Click
        ' Closing is refused while the flag is cleared, which includes the whole of a resize run.
        If m_blnEventEnabled = False Then Exit Sub
        Me.Close()
    End Sub
#End Region

#Region "出力先フォルダ"
    Private Sub btnOutChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutChange.Click
        If m_blnEventEnabled = False Then Exit Sub

        Try
            m_blnEventEnabled = False
            Using fbd As New FolderBrowserDialog
                fbd.Description = "出力先のフォルダを指定してください。"
                fbd.RootFolder = Environment.SpecialFolder.Desktop
                ' The browser starts at the current output folder when it exists, otherwise at a
                ' fixed system folder; txtOutPath changes only on OK.
                If Directory.Exists(txtOutPath.Text) = True Then
                    fbd.SelectedPath = txtOutPath.Text
                Else
                    fbd.SelectedPath = "C:\Windows"
                End If
                fbd.ShowNewFolderButton = True
                If fbd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    txtOutPath.Text = fbd.SelectedPath
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub

    Private Sub btnOutOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutOpen.Click
        If m_blnEventEnabled = False Then Exit Sub

        Try
            m_blnEventEnabled = False

            If Directory.Exists(txtOutPath.Text) = True Then
                ' The folder is opened in the shell only after it is confirmed to exist.
                Process.Start(txtOutPath.Text)
            Else
                MsgBox("指定されたフォルダを確認出来ません。", MsgBoxStyle.OkOnly, "確認")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub
#End Region

#Region "フォント変更"
    ''' <summary>
    ''' Shows the shared FontDialog m_fd; a cancel or dialog error exits through Finally and leaves
    ''' the caption and font unchanged.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFont.Click
        If m_blnEventEnabled = False Then Exit Sub
        Try
            m_blnEventEnabled = False
            Try
                If m_fd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "確認")
                Exit Sub
            End Try
            ' The button shows the chosen face at a fixed 9 points; the chosen size appears only
            ' in the caption.
            btnFont.Font = New Font(m_fd.Font.Name, 9, m_fd.Font.Style)
            ' The caption is name, size with pt, then 太字, 傾斜 and 下線 in that order, so bold italic
            ' 12 points gives name,12pt,太字,傾斜, the format btnReSize_Click parses back into a font.
            btnFont.Text = m_fd.Font.Name & "," & _
                           m_fd.Font.Size.ToString() & "pt" & _
                           IIf(m_fd.Font.Bold, ",太字", "").ToString & _
                           IIf(m_fd.Font.Italic, ",傾斜", "").ToString & _
                           IIf(m_fd.Font.Underline, ",下線", "").ToString()
            m_fntNew = m_fd.Font
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            m_blnEventEnabled = True
        End Try
    End Sub
#End Region

#Region "ラジオチェック"
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSmall3.CheckedChanged, rdoBig1.CheckedChanged, rdoBig2.CheckedChanged, _
                                                                                                        rdoSmall2.CheckedChanged, rdoBig3.CheckedChanged, rdoSmall1.CheckedChanged
        ' Each preset radio's Tag holds a percentage, and both spinners take that value, so a Tag
        ' of 80 sets 80 for horizontal and vertical alike.
        NumHorizontal.Value = CInt(CType(sender, RadioButton).Tag)
        numVertical.Value = NumHorizontal.Value
    End Sub

    Private Sub chkSection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSection.CheckedChanged
        ' Fills the section list with the section names of the first row's report, in
        ' ReportDefinition order.
        lstSection.Enabled = chkSection.Checked
        If chkSection.Checked = True Then
            RefreshSts("セクション情報を取得中です...")
            Dim strPath As String = Grd.Items(0).SubItems(m_ColIdx.Nm).Text  '先頭ファイル決定
            lstSection.Items.Clear()
            ' On a missing or unreadable file a placeholder item is added and the box is unticked,
            ' which re-enters this handler with Checked False and only disables the list and
            ' clears the status.
            If File.Exists(strPath) = False Then
                MsgBox("ファイルが見つかりません。" & vbCrLf & """" & strPath & """", MsgBoxStyle.OkOnly, "確認")
                lstSection.Items.Add("取得出来ません。")
                chkSection.Checked = False
            Else
                Cursor.Current = Cursors.WaitCursor
                Try
                    ' Using disposes the document even when Load throws.
                    Using rptDoc As New ReportDocument
                        rptDoc.Load(strPath)
                        For intSection As Integer = 0 To rptDoc.ReportDefinition.Sections.Count - 1
                            lstSection.Items.Add(rptDoc.ReportDefinition.Sections(intSection).Name)
                        Next
                        rptDoc.Close()
                        rptDoc.Dispose()
                    End Using
                Catch ex As Exception
                    ' A file that can't be read is answered like a missing one.
                    Cursor.Current = Cursors.Default
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "確認")
                    lstSection.Items.Add("取得出来ません。")
                    chkSection.Checked = False
                End Try
                Cursor.Current = Cursors.Default
            End If
        End If
        ' The status line is cleared whether the box was ticked or unticked.
        RefreshSts("")
    End Sub

    ''' <summary>
    ''' Ticking opens the font dialog at once; unticking resets the button to the form's font and
    ''' 変更なし and clears m_fntNew, so no font change is made.
    ''' </summary>
    Private Sub chkFont_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFont.CheckedChanged
        If m_blnEventEnabled = False Then Exit Sub
        m_blnEventEnabled = False
        btnFont.Enabled = chkFont.Checked
        If chkFont.Checked = False Then
            btnFont.Font = Font
            btnFont.Text = "変更なし"
            m_fntNew = Nothing
        Else
            ' btnFont_Click is guarded by the same flag, so it is set back before the call.
            m_blnEventEnabled = True
            btnFont_Click(Nothing, Nothing)
            ' A cancelled dialog leaves no font chosen, so the box is unticked again.
            If btnFont.Text = "変更なし" Then chkFont.Checked = False
        End If
        m_blnEventEnabled = True
    End Sub

    Private Sub rdoFontDirect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFontDirect.CheckedChanged
        ' This and the following radio handlers tie the enabled state of dependent inputs to the
        ' radio's Checked value.
        numFontZoom.Enabled = rdoFontDirect.Checked
    End Sub

    Private Sub rdoFontSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFontSize.CheckedChanged
        TxtPoint.Enabled = rdoFontSize.Checked
    End Sub

    Private Sub rdoDirectSet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDirectSet.CheckedChanged
        Label6.Enabled = rdoDirectSet.Checked
        Label9.Enabled = rdoDirectSet.Checked
        Label10.Enabled = rdoDirectSet.Checked
        Label11.Enabled = rdoDirectSet.Checked
        NumHorizontal.Enabled = rdoDirectSet.Checked
        numVertical.Enabled = rdoDirectSet.Checked
    End Sub

    Private Sub rdoOutManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOutManual.CheckedChanged
        ' The path box and folder button are usable only for manual output, matching the existence
        ' check in btnReSize_Click.
        txtOutPath.Enabled = rdoOutManual.Checked
        btnOutChange.Enabled = rdoOutManual.Checked
    End Sub
#End Region

#Region "チェック"
    Private Sub TxtPoint_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtPoint.Validating

        ' Setting e.Cancel keeps focus in TxtPoint until the text passes IsNumeric, which accepts
        ' values such as 10.5 as well as whole numbers.
        If Not IsNumeric(TxtPoint.Text) Then
            e.Cancel = True
            TxtPoint.SelectAll()
            MessageBox.Show("数値を入力して下さい")
        End If
    End Sub
#End Region

#Region "ドラッグ＆ドロップ"
    ''' <summary>
    ''' ドラッグ＆ドロップ
    ''' </summary>
    Private Sub Grd_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd.DragEnter
        ' Drops are refused while the flag is cleared, so no files are added during a run; only
        ' file-drop data shows the copy effect.
        If m_blnEventEnabled = False Then
            e.Effect = DragDropEffects.None
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Grd_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd.DragDrop
        Dim files As String()
        ' The dropped paths go straight to GrdAddFiles; DragEnter has already limited the effect
        ' to file drops.
        files = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        GrdAddFiles(files)
    End Sub
#End Region

End Class
