' Shows two Crystal Reports side by side for comparison: crvOld loads from a file and crvNew from
' a file or from a ReportDocument the caller built. Preview loads both panes through Preview_Sub,
' saves the logon details and shows the form. Dropping a file on either pane reloads only that
' pane, using the saved logon. Closing hides the form instead of destroying it and releases both
' documents, so the same instance can be previewed again.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class FrmCrViewerRiz

#Region "プライベート変数"

    ''' <summary>サーバ名</summary>
    Private m_strSvrName As String

    ''' <summary>データベース名</summary>
    Private m_strDbName As String

    ''' <summary>ユーザ名</summary>
    Private m_strUsrName As String

    ''' <summary>パスワード</summary>
    Private m_strPassword As String

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' Frmviewer_FormClosing handles the same event, so both handlers run on each close.
    ''' </summary>
    Private Sub FrmCrViewer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        e.Cancel = True
        Me.Hide()
    End Sub

#End Region

#Region "パブリックメソッド"

    ''' <summary>
    ''' プレビュー
    ''' </summary>
    ''' <param name="strFileNameOld">レポートファイル名(旧)</param>
    ''' <param name="strFileNameNew">レポートファイル名(新)</param>
    ''' <param name="strSvrName">サーバ名</param>
    ''' <param name="strDbName">データベース名</param>
    ''' <param name="strUsrName">ユーザ名</param>
    ''' <param name="strPassword">パスワード</param>
    ''' <param name="RptDocSample">クリエータ起動時に事前に作成するオブジェクト(旧) </param>
    Public Sub Preview(ByVal strFileNameOld As String, ByVal strFileNameNew As String, _
                       ByVal strSvrName As String, ByVal strDbName As String, _
                       ByVal strUsrName As String, ByVal strPassword As String, _
                       Optional ByVal RptDocSample As ReportDocument = Nothing)

        ' Only the new pane can receive a pre-built document; the old pane is always loaded from
        ' its file name.
        Preview_Sub(Me.crvOld, strFileNameOld, strSvrName, strDbName, strUsrName, strPassword)
        Preview_Sub(Me.crvNew, strFileNameNew, strSvrName, strDbName, strUsrName, strPassword, RptDocSample)

        ' The logon is stored only after both panes load; if loading throws, nothing is stored and
        ' the form is not shown.
        Me.m_strSvrName = strSvrName
        Me.m_strDbName = strDbName
        Me.m_strUsrName = strUsrName
        Me.m_strPassword = strPassword

        Me.Show()
    End Sub

    ''' <summary>
    ''' プレビュー(実装)
    ''' </summary>
    ''' <param name="crv">ビューワオブジェクト</param>
    ''' <param name="strFileName">レポートファイル名</param>
    ''' <param name="strSvrName">サーバ名</param>
    ''' <param name="strDbName">データベース名</param>
    ''' <param name="strUsrName">ユーザ名</param>
    ''' <param name="strPassword">パスワード</param>
    ''' <param name="RptDocSample">クリエータ起動時に事前に作成するオブジェクト(旧) </param>
    Public Sub Preview_Sub(ByVal crv As CrystalDecisions.Windows.Forms.CrystalReportViewer, _
                           ByVal strFileName As String, _
                           ByVal strSvrName As String, ByVal strDbName As String, _
                           ByVal strUsrName As String, ByVal strPassword As String, _
                           Optional ByVal RptDocSample As ReportDocument = Nothing)

        Cursor.Current = Cursors.WaitCursor
        ' Records the visual style state before the viewer is set up, so it can be turned back on
        ' below if it was switched off meanwhile.
        Dim useWindowsStyle As Boolean = Application.RenderWithVisualStyles
        ' Closes and disposes the pane's previous document before replacing it; the cast requires
        ' that the source is a ReportDocument.
        If (Not crv.ReportSource Is Nothing) Then
            Dim rptDoc As ReportDocument = DirectCast(crv.ReportSource, ReportDocument)
            rptDoc.Close()
            rptDoc.Dispose()
            rptDoc = Nothing
            crv.ReportSource = Nothing
        End If

        Dim rptDataDocument As ReportDocument = Nothing

        ' A pre-built document takes precedence, and strFileName is then not used for loading.
        If RptDocSample Is Nothing Then
            rptDataDocument = GetRptDoc(strFileName)
        Else
            rptDataDocument = RptDocSample
        End If

        ' GetRptDoc returns Nothing for an empty or missing file; the pane then stays empty
        ' because its source was cleared above.
        If rptDataDocument IsNot Nothing Then

            ' The logon is set only when user and password are both non-blank; the four-argument
            ' form is used only when server and database are also non-blank, otherwise just user
            ' and password are given.
            If strUsrName.Trim <> String.Empty AndAlso _
                strPassword.Trim <> String.Empty Then
                If strDbName.Trim <> String.Empty AndAlso _
                    strSvrName.Trim <> String.Empty Then
                    rptDataDocument.SetDatabaseLogon(strUsrName, strPassword, strSvrName, strDbName)
                Else
                    rptDataDocument.SetDatabaseLogon(strUsrName, strPassword)
                End If
            End If

            crv.ReportSource = rptDataDocument
            crv.Zoom(2)
            If RptDocSample Is Nothing Then
                ' Renames the viewer's first tab to the file path, or to a fixed label for a
                ' pre-built document; the cast depends on the viewer's first child holding a
                ' TabControl as its first child.
                CType(crv.Controls(0).Controls(0), TabControl).TabPages(0).Text = strFileName
            Else
                CType(crv.Controls(0).Controls(0), TabControl).TabPages(0).Text = "変換後"
            End If
        End If

        If Application.RenderWithVisualStyles <> useWindowsStyle Then
            If useWindowsStyle Then
                Application.VisualStyleState = VisualStyles.VisualStyleState.ClientAndNonClientAreasEnabled
            End If
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' レポートドキュメントオブジェクトを取得する
    ''' </summary>
    ''' <param name="strFileName">レポートファイル名</param>
    ''' <returns>ReportDocument オブジェクト</returns>     
    Public Function GetRptDoc(ByVal strFileName As String) As ReportDocument
        Dim rptDoc As ReportDocument = Nothing
        ' Nothing and empty names both compare equal to String.Empty here and return Nothing
        ' without a message; errors from Load propagate once the new document is released.
        If strFileName <> String.Empty Then
            ' A missing file shows a message and returns Nothing instead of throwing.
            If System.IO.File.Exists(strFileName) = False Then
                MessageBox.Show("ファイルが存在しません。" + vbCrLf + strFileName, "確認")
            Else
                rptDoc = New ReportDocument
                Try
                    rptDoc.Load(strFileName)
                Catch
                    ' A file that can't be loaded is released before its error goes on.
                    rptDoc.Dispose()
                    Throw
                End Try
            End If
        End If
        Return rptDoc
    End Function

#End Region
    ''' <summary>
    ''' フォームクローズ
    ''' </summary>
    Private Sub Frmviewer_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Both panes are emptied after hiding, so the next Preview starts with no documents open.
        e.Cancel = True
        Me.Hide()

        If (Not Me.crvOld.ReportSource Is Nothing) Then
            Dim rptDoc As ReportDocument = DirectCast(Me.crvOld.ReportSource, ReportDocument)
            rptDoc.Close()
            rptDoc.Dispose()
            rptDoc = Nothing
            Me.crvOld.ReportSource = Nothing
        End If
        If (Not Me.crvNew.ReportSource Is Nothing) Then
            Dim rptDoc As ReportDocument = DirectCast(Me.crvNew.ReportSource, ReportDocument)
            rptDoc.Close()
            rptDoc.Dispose()
            rptDoc = Nothing
            Me.crvNew.ReportSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' dragdrop時のドロップ操作の種類を見て、どの操作が行われるか決める
    ''' </summary>
    Private Sub Crv_DragEnter(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.DragEventArgs) _
                Handles crvOld.DragEnter, crvNew.DragEnter

        'コントロールにドラッグされているデータがファイルか調べる
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            'ドラッグされているデータがファイルならば、
            'ドラッグ操作をコピーとする
            e.Effect = DragDropEffects.Copy

        Else
            'ファイル以外の時は、ドラッグ＆ドロップできないようにする
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' DragDrop
    ''' </summary>
    Private Sub Crv_DragDrop(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.DragEventArgs) _
                Handles crvOld.DragDrop, crvNew.DragDrop

        'ドロップされたデータ形式を調べ、ファイル名の配列を取得する 
        Dim files As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        ' Only the first dropped file is used, and it is always loaded from file, even in the new
        ' pane. A file that can't be loaded leaves the pane empty and shows its message.
        Try
            ' The pane that raised the event is the only one reloaded, with the logon saved by the
            ' last Preview call.
            If sender Is Me.crvOld Then
                Me.Preview_Sub(Me.crvOld, files(0), Me.m_strSvrName, Me.m_strDbName, Me.m_strUsrName, Me.m_strPassword)
            Else
                Me.Preview_Sub(Me.crvNew, files(0), Me.m_strSvrName, Me.m_strDbName, Me.m_strUsrName, Me.m_strPassword)
            End If
        Catch ex As Exception
            ' Preview_Sub resets the cursor only at its end, which is skipped when it throws.
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
