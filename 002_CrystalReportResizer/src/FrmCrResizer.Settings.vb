' Handles the result grid and the program's settings file. Clicking a column header rebuilds the
' grid in ascending order of that column. Ctrl+C, Ctrl+Alt+C or the two copy menu items put the
' grid on the clipboard as tab-separated text. IniFileWrite saves the form's options as one value
' per line, and IniFileRead reads them back by fixed line position. Because of that, the order of
' lines is the file format the two methods share.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net

Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form

#Region "コントロールイベント"

    ''' <summary>
    ''' 一覧の項目をクリック
    ''' </summary>
    Private Sub Grd_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Grd.ColumnClick

        ' The wait cursor is reset to Default at the end, but only if no step in between throws.
        Cursor.Current = Cursors.WaitCursor

        ' A SortedList orders its keys by string comparison, so clicking a header always gives
        ' ascending order, never descending.
        Dim slIns As New SortedList(Of String, ListViewItem)

        Dim strIns As String

        For Idx As Integer = 0 To Grd.Items.Count - 1
            Select Case e.Column
                Case m_ColIdx.Row, m_ColIdx.SRpt
                    ' Numeric columns are right-aligned to width 10 so that text order matches
                    ' number order: "9" becomes "         9" and "12" becomes "        12", so 9
                    ' comes before 12. Text that CDec cannot convert throws here.
                    strIns = CDec(Grd.Items(Idx).SubItems(e.Column).Text).ToString.PadLeft(10)
                Case Else
                    strIns = Grd.Items(Idx).SubItems(e.Column).Text
            End Select

            '2番目のソートキーを追加
            strIns &= vbTab & Grd.Items(Idx).SubItems(m_ColIdx.Nm).Text
            ' Two rows tie on the clicked column only if their names also match, and then Add
            ' throws ArgumentException because the key is already present.
            slIns.Add(strIns, Grd.Items(Idx))

        Next

        '一覧に追加
        Grd.BeginUpdate()
        ' The ListViewItem objects are detached here and added back in key order, so their
        ' subitems are kept as they were.
        Grd.Items.Clear()
        For Idx As Integer = 0 To slIns.Count - 1
            Grd.Items.Add(slIns.Values(Idx))

        Next

        ' Called after the rows are reordered, starting from 0, and inside BeginUpdate so the grid
        ' redraws once.
        GrdRenumber(0)
        Grd.EndUpdate()

        slIns.Clear()
        slIns = Nothing

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' キー押下時の動作
    ''' ・Ctrl+Alt+c以外はコントロール名で判定
    ''' （ろくでもないアプリケーションによってフォームのKeyPreviewが書き換えられることに対処）
    ''' </summary>
    Private Sub Grd_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd.KeyDown

        ' While m_blnEventEnabled is False, neither the keys nor the menu items do anything.
        If m_blnEventEnabled = False Then
            Exit Sub
        End If

        Dim intMode As Integer = 0       '0:機能無し 1:全コピー 2:選択部分コピー

        ' Ctrl+Alt+C is tested first because the next test only needs Ctrl without Alt. The mode
        ' depends either on the sender being the menu item or on the keys held.
        If sender Is tsmCopyAll OrElse _
            (e.KeyCode = Keys.C AndAlso _
             e.Control = True AndAlso e.Alt = True) Then
            intMode = 1

        ElseIf sender Is tsmCopySelection OrElse _
            (e.KeyCode = Keys.C AndAlso _
             e.Control = True AndAlso e.Alt = False) Then
            intMode = 2

        End If

        ' Any other key leaves the clipboard untouched.
        If intMode = 0 Then
            Exit Sub
        End If

        ' The header line is always written, so the text is never empty. With no rows selected in
        ' selection mode, only the headers are copied.
        Dim strLine As String = String.Empty

        For Col As Integer = 0 To Grd.Columns.Count - 1
            If Col > 0 Then
                strLine &= vbTab      '第一カラム以降はヘッダ間にタブを追加
            End If

            'ヘッダ部分
            strLine &= Grd.Columns.Item(Col).Text

        Next

        strLine &= vbCrLf

        For Row As Integer = 0 To Grd.Items.Count - 1
            ' Rows are checked in grid order, so a selection copy keeps the display order and not
            ' the order in which the rows were clicked.
            If intMode = 1 OrElse Grd.SelectedIndices.Contains(Row) = True Then
                '全コピーモードorセルが選択されている、の場合
                'データ部分
                For Col As Integer = 0 To Grd.Columns.Count - 1
                    If Col > 0 Then
                        strLine &= vbTab     '第一カラム以降はヘッダ間にタブを追加
                    End If

                    ' A row with fewer subitems than there are columns throws here.
                    strLine &= Grd.Items(Row).SubItems(Col).Text

                Next
                strLine &= vbCrLf

            End If

        Next

        'クリップボード
        Clipboard.SetText(strLine)

    End Sub

#End Region

    ''' <summary>
    ''' 設定ファイル書き込み処理
    ''' </summary>
    Private Function IniFileWrite() As Boolean

        ' Declared outside Try so that the error message can show the path.
        Dim strPath As String = String.Empty

        Try
            ' The file sits next to the executable and has the executable's base name with ".ini".
            strPath = Path.Combine(Application.StartupPath, Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".ini")

            ' False overwrites the whole file, so every save writes all 32 lines from scratch.
            Using sw As New StreamWriter(strPath, False)

                'チェック文字列
                sw.WriteLine(GetEncryptString(m_ChekString, System.Net.Dns.GetHostName))

                '比率
                sw.WriteLine(rdoBig1.Checked.ToString)
                sw.WriteLine(rdoBig2.Checked.ToString)
                sw.WriteLine(rdoBig3.Checked.ToString)

                sw.WriteLine(rdoSmall1.Checked.ToString)
                sw.WriteLine(rdoSmall2.Checked.ToString)
                sw.WriteLine(rdoSmall3.Checked.ToString)

                sw.WriteLine(rdoDirectSet.Checked.ToString)
                sw.WriteLine(NumHorizontal.Value.ToString)
                sw.WriteLine(numVertical.Value.ToString)

                'フォント情報
                sw.WriteLine(rdoFontZoom.Checked.ToString)
                sw.WriteLine(rdoFontDirect.Checked.ToString)
                sw.WriteLine(rdoFontSize.Checked.ToString)
                sw.WriteLine(numFontZoom.Value.ToString)
                sw.WriteLine(TxtPoint.Text)

                sw.WriteLine(chkFont.Checked.ToString)
                sw.WriteLine(btnFont.Text)

                '用紙設定
                sw.WriteLine(cmbPaperSize.Text)
                sw.WriteLine(cmbPaperOrient.Text)

                'パラメータ
                sw.WriteLine(rdoOutAuto.Checked.ToString)
                sw.WriteLine(rdoOutManual.Checked.ToString)
                sw.WriteLine(txtOutPath.Text)
                sw.WriteLine(chkOverWrite.Checked.ToString)
                sw.WriteLine(txtPrefixLeft.Text)
                sw.WriteLine(txtPrefixRight.Text)
                sw.WriteLine(m_strSvrName)
                sw.WriteLine(m_strDbName)
                sw.WriteLine(m_strUsrName)
                ' The password is kept protected for this user by DPAPI, not as it was typed.
                sw.WriteLine(Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(m_strPassword), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)))

                'ウィンドウステータス
                Select Case Me.WindowState
                    Case System.Windows.Forms.FormWindowState.Maximized
                        ' Writing "0" as the width is the sign that IniFileRead reads as
                        ' maximized.
                        sw.WriteLine("0")
                        sw.WriteLine("0")
                    Case System.Windows.Forms.FormWindowState.Normal
                        sw.WriteLine(Me.Width)
                        sw.WriteLine(Me.Height)
                    Case System.Windows.Forms.FormWindowState.Minimized
                        ' A minimized size is not worth restoring, so the form's default size is
                        ' stored in its place.
                        sw.WriteLine(Me.DefaultSize.Width)
                        sw.WriteLine(Me.DefaultSize.Height)
                End Select

                'フォルダ
                If m_ofd Is Nothing Then
                    ' An empty line keeps the line count at 32. IniFileRead leaves the folder as
                    ' it is when this line is empty.
                    sw.WriteLine(String.Empty)
                Else
                    sw.WriteLine(m_ofd.InitialDirectory)
                End If

                sw.Close()

            End Using

            Return True

        Catch ex As Exception
            MsgBox("設定ファイルの書き込みに失敗しました。" & vbCrLf & strPath, , "確認")
            Return False

        End Try

    End Function

    ''' <summary>
    ''' 設定ファイル読み込み処理
    ''' </summary>
    Private Function IniFileRead() As Boolean

        Dim strPath As String = String.Empty

        Try
            strPath = Path.Combine(Application.StartupPath, Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".ini")

            '設定ファイルがあれば・・・
            If File.Exists(strPath) = True Then
                Dim aryText() As String = File.ReadAllLines(strPath)

                ' If this check fails, the method returns before any control is changed.
                If GetDecryptString(aryText(0), System.Net.Dns.GetHostName) <> m_ChekString Then
                    Return False

                End If

                '比率
                rdoBig1.Checked = aryText(1)
                rdoBig2.Checked = aryText(2)
                rdoBig3.Checked = aryText(3)

                rdoSmall1.Checked = aryText(4)
                rdoSmall2.Checked = aryText(5)
                rdoSmall3.Checked = aryText(6)

                rdoDirectSet.Checked = aryText(7)
                ' CInt throws on non-integer text. Assigning a value outside the control's range
                ' also throws.
                NumHorizontal.Value = CInt(aryText(8))
                numVertical.Value = CInt(aryText(9))

                'フォント情報
                rdoFontZoom.Checked = aryText(10)
                rdoFontDirect.Checked = aryText(11)
                rdoFontSize.Checked = aryText(12)
                numFontZoom.Value = CInt(aryText(13))
                TxtPoint.Text = aryText(14)

                chkFont.Checked = aryText(15)
                btnFont.Text = aryText(16)

                '用紙設定
                cmbPaperSize.Text = aryText(17)
                cmbPaperOrient.Text = aryText(18)

                'パラメータ
                rdoOutAuto.Checked = aryText(19)
                rdoOutManual.Checked = aryText(20)
                txtOutPath.Text = aryText(21)
                chkOverWrite.Checked = aryText(22)
                txtPrefixLeft.Text = aryText(23)
                txtPrefixRight.Text = aryText(24)
                m_strSvrName = aryText(25)
                m_strDbName = aryText(26)
                m_strUsrName = aryText(27)
                Try
                    m_strPassword = System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(aryText(28)), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
                Catch ex As Exception
                    ' A file saved before the password was protected holds it as it was typed.
                    m_strPassword = aryText(28)
                End Try

                'ウィンドウステータス
                If aryText(29) = "0" Then
                    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
                Else
                    ' Both lines are strings converted implicitly to Integer.
                    Me.Width = aryText(29)
                    Me.Height = aryText(30)

                End If

                'フォルダ
                If aryText(31) <> String.Empty Then
                    m_ofd.InitialDirectory = aryText(31)
                End If

                '配布先は印刷不可・・・
                btnCredit.Visible = False
                tsmCredit.Visible = False

            Else
                ' When no settings file exists, a caution dialog is shown and the method still
                ' returns True, with the form's defaults left in place.
                Using fc As New FrmCaution
                    fc.ShowDialog()
                    fc.Dispose()
                End Using
            End If

            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function

End Class
