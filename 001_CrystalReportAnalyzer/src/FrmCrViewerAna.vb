' Loads a Crystal Reports definition file into the viewer control crv, applies database logon
' details when they are given, and shows the form without blocking its caller. Preview releases
' any previous report and gets a new ReportDocument from GetRptDoc. Only when those steps finish
' without an exception does it store the server, database, user and password in fields. Dropping a
' file onto the viewer calls Preview again with those stored fields, so a drop reuses the logon
' from the last completed preview. Closing the form only hides it, so the instance and its stored
' details outlive each close.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

Public Class FrmCrViewerAna
    ''' <summary>
    ''' Read only by Crv_DragDrop; they hold Nothing until the first Preview completes.
    ''' </summary>
    Private m_strSvrName As String
    Private m_strDbName As String
    Private m_strUsrName As String
    Private m_strPassword As String

    '閉じるボタン押下時
    Private Sub FrmCrViewer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'フォームを閉じずに、非表示にする
        e.Cancel = True
        ' Cancelling the close keeps the form and its viewer alive, so Preview can show it again
        ' later.
        Me.Hide()
    End Sub

    ''' --------------------------------------------------------------------
    '''<summary>
    ''' レポートのプレビューを行います。（Ver１）
    '''</summary>
    '''<param name="strFileName">レポート定義ファイル名</param>
    '''--------------------------------------------------------------------
    Public Sub Preview(ByVal strFileName As String, ByVal strSvrName As String, ByVal strDbName As String, ByVal strUsrName As String, ByVal strPassword As String)

        ' Any exception ends in a beep and its message; the form is then not shown and the stored
        ' connection details keep their old values.
        Try
            'マウスカーソル変更
            Cursor.Current = Cursors.WaitCursor
            'Windowsスタイルを使用するか否かを取得
            Dim useWindowsStyle As Boolean = Application.RenderWithVisualStyles
            '前回表示データ破棄
            If Not (crv.ReportSource Is Nothing) Then
                ' The old ReportDocument is closed and disposed before a new one loads, and
                ' ReportSource is cleared, so the viewer never points at a disposed report.
                With CType(crv.ReportSource, ReportDocument)
                    .Close()
                    .Dispose()
                End With
                crv.ReportSource = Nothing
            End If

            'レポートファイルを読込み
            Dim crd As CrystalDecisions.CrystalReports.Engine.ReportDocument = Me.GetRptDoc(strFileName)

            ' crd is Nothing when the name is empty or the file is missing. The viewer then stays
            ' empty, but the form is still shown.
            If Not (crd Is Nothing) Then
                'レポートデータベースログオン
                If strUsrName.Trim() <> String.Empty AndAlso strPassword.Trim() <> String.Empty Then
                    If strDbName.Trim() <> String.Empty AndAlso strSvrName.Trim() <> String.Empty Then
                        '全設定有の場合
                        crd.SetDatabaseLogon(strUsrName, strPassword, strSvrName, strDbName)
                    Else
                        'ユーザー名とパスワードのみ設定可能な場合
                        crd.SetDatabaseLogon(strUsrName, strPassword)
                    End If
                End If

                'レポートをビュワーに表示
                crv.ReportSource = crd
                '倍率調整
                crv.Zoom(2)
                'タブタイトルにファイル名を設定
                CType(Me.crv.Controls(0).Controls(0), TabControl).TabPages(0).Text = strFileName
            End If

            'Windowsスタイルの使用状態が変わった場合
            If Application.RenderWithVisualStyles <> useWindowsStyle Then
                ' Only a switch from styles on to off is reverted; a switch from off to on is left
                ' as it is.
                If useWindowsStyle Then
                    'Windowsスタイルを使用するようにする
                    Application.VisualStyleState = VisualStyles.VisualStyleState.ClientAndNonClientAreasEnabled
                End If
            End If

            'マウスカーソル変更
            Cursor.Current = Cursors.Default

            m_strSvrName = strSvrName
            m_strDbName = strDbName
            m_strUsrName = strUsrName
            m_strPassword = strPassword

            ' Show is non-modal, so Preview returns while the form stays open.
            Me.Show()
        Catch ex As Exception
            Beep()
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' --------------------------------------------------------------------
    '''<summary>
    ''' レポートオブジェクトを取得します。
    '''</summary>
    '''<param name="strFileName">レポート定義ファイル名</param>
    '''--------------------------------------------------------------------
    Public Function GetRptDoc(ByVal strFileName As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        '戻り値
        Dim crd As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing

        ' An empty name returns Nothing without a message; a missing file shows one.
        If strFileName <> String.Empty Then
            If (Not File.Exists(strFileName)) Then
                'ファイルが存在しない場合
                MessageBox.Show("ファイルが存在しません。" + vbCrLf + strFileName, "確認")
            Else
                'レポートオブジェクトを生成
                crd = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                'レポートオブジェクトに定義ファイルパスを設定
                Try
                    crd.Load(strFileName)
                Catch
                    ' A file that can't be loaded is released before its error reaches Preview.
                    crd.Dispose()
                    Throw
                End Try
            End If
        End If

        ' Nothing here means no report, and callers must check for it before use.
        Return crd
    End Function

    'ドラックエンター時
    Private Sub Crv_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles crv.DragEnter
        ' Only file drops are accepted, shown as a copy.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    'ドラックドロップ時
    Private Sub Crv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles crv.DragDrop
        'D&Dされたファイルのパス（string配列）を取得
        Dim ary As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' Only the first of several dropped files is previewed.
        Preview(ary(0), m_strSvrName, m_strDbName, m_strUsrName, m_strPassword)
    End Sub
End Class
