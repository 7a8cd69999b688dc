' Analyses Crystal Reports files listed in the form's grid, and also handles the grid's sorting,
' copying and saved settings. AnalyzeSub drives one grid row. It loads the file, lets
' AnalyzeObjects walk sections, objects, subreports and data definitions into the shared
' m_dcmColCnt counters, then writes those counters and print, file and summary details back into
' the row. AnalyzeSub clears m_blnCancel, and the error prompts in AnalyzeObjects can set it;
' AnalyzeObjects checks it at each level to stop the walk. IniFileWrite and IniFileRead share a
' fixed eight-line settings file beside the executable, and m_blnEventEnabled gates the grid's
' click and key handlers.
Imports System.IO


Partial Public Class FrmCrAnalyzer
	Inherits System.Windows.Forms.Form

	''' <summary>列ヘッダークリック時</summary>
	''' <param name="sender">sender</param>
	''' <param name="e">列ヘッダークリック時e</param>
	''' <remarks>並べ替え実施</remarks>
	Private Sub Grd_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Grd.ColumnClick

		' Sorting is ignored while m_blnEventEnabled is False; the shown code sets it back to True
		' only in AnalyzeSub's outer error handler.
		If m_blnEventEnabled = False Then Exit Sub

		Cursor.Current = Cursors.WaitCursor

		' Rows are re-added in this SortedList's key order, so each click sorts ascending by the
		' clicked column; keys must be unique because Add throws on a duplicate.
		Dim dct As New System.Collections.Generic.SortedList(Of String, ListViewItem)
		Dim i As Integer

		For i = 0 To Grd.Items.Count - 1								' listviewの要素数
			Dim key As String									' ソートキー

            ' The name, paper, start, end, status and comment columns sort as text; every other
            ' column is parsed as a number.
            Dim k As m_ColIdx = CType(e.Column, m_ColIdx)
			Select Case k
				Case m_ColIdx.Nm, m_ColIdx.Ppi, m_ColIdx.St, m_ColIdx.Ed, m_ColIdx.Sts, m_ColIdx.Cmt
					'文字列型カラム
					key = Grd.Items(i).SubItems(e.Column).Text
				Case Else
					'日付型・整数型カラム
					If Grd.Items(i).SubItems(e.Column).Text.Trim = String.Empty Then
						' An empty cell becomes ten spaces, which sorts before any padded number.
						key = Space(10)
					Else
						' Numbers are right-aligned to width 10 so text order follows numeric
						' order: 5 becomes nine spaces plus 5 and sorts before 12 with eight
						' spaces, since a space sorts before a digit.
						key = CDec(Grd.Items(i).SubItems(e.Column).Text).ToString.PadLeft(10)
					End If

			End Select

			' The name after a tab breaks ties between equal sort values, so such rows are ordered
			' by name and the key stays unique unless a name repeats.
			key = key & vbTab & Grd.Items(i).SubItems(m_ColIdx.Nm).Text
			dct.Add(key, Grd.Items(i))
		Next

		Grd.BeginUpdate()
		' Clearing and re-adding inside BeginUpdate and EndUpdate keeps the list from redrawing
		' once per row.
		Grd.Items.Clear()

		Dim j As Integer							' SortedListソート後の行ループカウンタ

		For j = 0 To dct.Count - 1
			Grd.Items.Add(dct.Values(j))
		Next

		GrdRenumber(0)

		Grd.EndUpdate()

		dct.Clear()
		dct = Nothing

		Cursor.Current = Cursors.Default
    End Sub

	''' <summary>
	''' メニューコピー押下時
	''' </summary>
	''' <param name="sender">object</param>
	''' <param name="e">KeyEventArgs</param>
	''' <remarks>コピー処理</remarks>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown


		If m_blnEventEnabled = False Then Exit Sub

		' コピー対象判定（1：全選択,2：選択範囲のみ)
		Dim intCopyRange As Integer = 0
		' Ctrl+Alt+C must be tested first because it also satisfies the plain Ctrl+C test below;
		' it copies every row, while Ctrl+C copies only the selected rows.
		If sender Is tsmCopyAll OrElse (e.KeyCode = Keys.C AndAlso e.Control AndAlso e.Alt) Then
			intCopyRange = 1
		ElseIf sender Is tsmCopySelection OrElse (e.KeyCode = Keys.C AndAlso e.Control) Then
			intCopyRange = 2
		Else
			Exit Sub
		End If

		' The clipboard text is tab-separated with a CRLF after each line: the column headers
		' first, then the chosen rows in their current display order.
		Dim clpTxt As String = String.Empty			' コピー用テキスト
		Dim intCol As Integer           ' コピー用列ループカウンタ
		Dim intRow As Integer           ' コピー用行ループカウンタ

		' ヘッダー
		For intCol = 0 To Grd.Columns.Count - 1
			If intCol > 0 Then clpTxt = clpTxt & vbTab
			clpTxt = clpTxt & Grd.Columns(intCol).Text
		Next

		clpTxt = clpTxt & vbCrLf

		' 行データ
		For intRow = 0 To Grd.Items.Count - 1
			' With intCopyRange 2 and nothing selected, only the header line is copied.
			If intCopyRange = 1 OrElse Grd.SelectedIndices.Contains(intRow) Then	' 全選択 or 選択行
				For intCol = 0 To Grd.Columns.Count - 1
					If intCol > 0 Then clpTxt = clpTxt & vbTab
					clpTxt = clpTxt & Grd.Items(intRow).SubItems(intCol).Text
				Next
				clpTxt = clpTxt & vbCrLf
			End If
		Next

		Clipboard.SetText(clpTxt)

	End Sub

	''' <summary>
	''' iniファイルの書込み
	''' </summary>
	''' <returns>結果(Boolean)</returns>
	''' <remarks>無し</remarks>
	Private Function IniFileWrite() As Boolean

		Dim strFile As String = String.Empty

		Try
			' The settings file sits in the startup folder and takes the executable's name with
			' .ini, so Analyzer.exe uses Analyzer.ini; IniFileRead builds the same path.
			strFile = IO.Path.Combine(Application.StartupPath, IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".ini")

			Using sw As New StreamWriter(strFile, False)
				' IniFileRead accepts the file only if this first line decrypts back to
				' m_ChekString with the host name of the machine reading it.
				sw.WriteLine(GetEncryptString(m_ChekString, System.Net.Dns.GetHostName))
				' The line order here is the fixed layout IniFileRead expects: check code, server,
				' database, user, password (protected for this user by DPAPI), width, height, folder.
				sw.WriteLine(m_strSvrName)
				sw.WriteLine(m_strDbName)
				sw.WriteLine(m_strUsrName)
				sw.WriteLine(Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(m_strPassword), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)))
				' A maximized window is saved as width and height 0, which IniFileRead turns back
				' into Maximized; a minimized window saves the form's default size instead.
				Select Case Me.WindowState
					Case FormWindowState.Maximized
						sw.WriteLine("0")
						sw.WriteLine("0")
					Case FormWindowState.Normal
						sw.WriteLine(Me.Width)
						sw.WriteLine(Me.Height)
					Case FormWindowState.Minimized
						sw.WriteLine(Me.DefaultSize.Width)
						sw.WriteLine(Me.DefaultSize.Height)
				End Select

				' An empty last line is written when no open-file dialog exists, keeping the
				' layout at eight lines.
				If m_ofd Is Nothing Then
					sw.WriteLine(String.Empty)
				Else
					sw.WriteLine(m_ofd.InitialDirectory)
				End If

				sw.Close()
			End Using

			Return True

		Catch ex As Exception
            MsgBox("設定ファイルの書き込みに失敗しました。" + vbCrLf + strFile, MsgBoxStyle.OkOnly, "確認")
            Return False
        End Try

	End Function

	''' <summary>
	''' iniファイルの読込み
	''' </summary>
	''' <returns>結果（Boolean)</returns>
	''' <remarks>無し</remarks>
	Private Function IniFileRead() As Boolean

		Dim strFile As String = String.Empty

		Try
			strFile = IO.Path.Combine(Application.StartupPath, IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".ini")

			If IO.File.Exists(strFile) Then

				' Lines are read by position 0 to 7; a file with fewer lines throws, and the outer
				' handler turns that into False.
				Dim strData As String() = IO.File.ReadAllLines(strFile)

				' チェックコード不一致の時、初期処理をやめる
				If GetDecryptString(strData(0), System.Net.Dns.GetHostName) <> m_ChekString Then Return False

				' Reaching here means the check line matched; a mismatch returns False before any
				' setting is changed.
				m_strSvrName = strData(1)
				m_strDbName = strData(2)
				m_strUsrName = strData(3)
				Try
					m_strPassword = System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(strData(4)), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
				Catch ex As Exception
					' A file saved before the password was protected holds it as it was typed.
					m_strPassword = strData(4)
				End Try
				' A saved width of 0 restores Maximized and leaves the height line unused;
				' otherwise both strings are converted to the form's size.
				If strData(5) = "0" Then
					Me.WindowState = FormWindowState.Maximized
				Else
					Me.Width = strData(5)
					Me.Height = strData(6)
				End If

				' An empty last line keeps the dialog's current folder.
				If strData(7) <> String.Empty Then m_ofd.InitialDirectory = strData(7)

				btnCredit.Visible = False
				tsmCredit.Visible = False

			Else

				' With no settings file, FrmCaution is shown modally and the method still returns
				' True.
				Using fm As New FrmCaution
					fm.ShowDialog()
					fm.Dispose()
				End Using

			End If

            Return True

        Catch ex As Exception
			' An exception raised after some fields were assigned still returns False, leaving
			' those fields changed.
			Return False
		End Try

	End Function

	''' <summary>
	''' オブジェクトの解析処理(再帰)
	''' </summary>
	''' <param name="Doc">対象Document</param>
	''' <remarks>無し</remarks>
    Private Sub AnalyzeObjects(ByRef Doc As CrystalDecisions.CrystalReports.Engine.ReportDocument)

		' Counts are added to m_dcmColCnt, not reset, so a subreport reached by recursion adds
		' into its parent's totals; AnalyzeSub clears the array once per file.
		If m_blnCancel = True Then Exit Sub

		' Exit Sub anywhere in these loops leaves the whole call once m_blnCancel is set, skipping
		' this document's database counts below.
		For Each ts As CrystalDecisions.CrystalReports.Engine.Section In Doc.ReportDefinition.Sections	' セクションループ
			Try
				If m_blnCancel = True Then Exit Sub

				For Each objReportObject As CrystalDecisions.CrystalReports.Engine.ReportObject In ts.ReportObjects	' オブジェクトループ

                    Try
                        If m_blnCancel = True Then Exit Sub

                        ' Kinds not listed here are counted only in All at the end of the loop
                        ' body.
                        Select Case objReportObject.Kind
                            Case CrystalDecisions.Shared.ReportObjectKind.LineObject                ' 線オブジェクト
                                Dim li As CrystalDecisions.CrystalReports.Engine.LineObject = CType(objReportObject, CrystalDecisions.CrystalReports.Engine.LineObject)
                                m_dcmColCnt(m_ColIdx.Line) += 1
                                ' LineS counts lines that end in a different section from the
                                ' one they start in.
                                If li.EndSectionName <> ts.Name Then m_dcmColCnt(m_ColIdx.LineS) += 1

                                ' Left equal to Right means vertical (LineV), Top equal to Bottom
                                ' means horizontal (LineH). Diagonal lines are only counted in Line.
                                If li.Left = li.Right Then
                                    ' A zero-length line meets both tests and is counted as
                                    ' vertical only.
                                    RefreshSts("縦線:" & li.Name)
                                    m_dcmColCnt(m_ColIdx.LineV) += 1
                                ElseIf li.Top = li.Bottom Then
                                    RefreshSts("横線:" & li.Name)
                                    m_dcmColCnt(m_ColIdx.LineH) += 1
                                End If
                                li = Nothing

                            Case CrystalDecisions.Shared.ReportObjectKind.BoxObject                 ' BOXオブジェクト
                                RefreshSts("ＢＯＸオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Box) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.TextObject                ' テキストボックス
                                RefreshSts("テキストボックス:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Txt) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.FieldHeadingObject        ' フィールドヘッダオブジェクト
                                RefreshSts("フィールドヘッダオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Fix) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.FieldObject               ' フィールドオブジェクト
                                RefreshSts("フィールドオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Fil) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.SubreportObject ' サブレポート
                                RefreshSts("サブレポート:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.SRpt) += 1

                                Dim SubRptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
                                Dim appEx As Exception = Nothing
                                ' The subreport lookup is tried up to four times; the last failure
                                ' is rethrown to the per-object handler, which asks whether to
                                ' continue.
                                For retry As Integer = 0 To 3
                                    Try
                                        SubRptDoc = Doc.Subreports.Item(CType(objReportObject, CrystalDecisions.CrystalReports.Engine.SubreportObject).SubreportName)
                                        appEx = Nothing
                                        Exit For
                                    Catch ex As Exception
                                        appEx = ex
                                    End Try
                                Next
                                If appEx IsNot Nothing Then Throw appEx

                                ' Recursion adds the subreport's sections, objects, tables and
                                ' data-definition counts into the same counters before this object
                                ' is counted in All.
                                AnalyzeObjects(SubRptDoc)                ' サブレポート処理の再帰呼び出し
                                SubRptDoc = Nothing

                            Case CrystalDecisions.Shared.ReportObjectKind.BlobFieldObject                  ' Blob
                                RefreshSts("Blobオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.BFil) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.ChartObject                  ' Chart
                                RefreshSts("チャートオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Chart) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.CrossTabObject                  ' Cross Tab
                                RefreshSts("クロスタブオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Cros) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.MapObject                  ' Map
                                RefreshSts("地図オブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Map) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.OlapGridObject                  ' OLAP
                                RefreshSts("分析キューブオブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Olap) += 1

                            Case CrystalDecisions.Shared.ReportObjectKind.PictureObject ' Picture
                                RefreshSts("画像オブジェクト:" & objReportObject.Name)
                                m_dcmColCnt(m_ColIdx.Pic) += 1

                        End Select

                        ' All is reached only when the object was handled without an exception, so
                        ' a failed object is not counted.
                        m_dcmColCnt(m_ColIdx.All) += 1                ' 処理オブジェクト数

                    Catch ex As Exception
                        ' Answering No sets m_blnCancel, and the next check stops on it; Yes moves
                        ' on to the next object.
                        If MsgBox(ex.Message & vbCrLf & "ドキュメント:" & Doc.Name & vbCrLf & "セクション:" & ts.Name & vbCrLf & "オブジェクト:" & objReportObject.Name & vbCrLf & "このまま処理を続行しますか？" & vbCrLf, vbYesNo, "確認") = MsgBoxResult.No Then m_blnCancel = True ' Cancelフラグ設定
                    End Try
                Next

                RefreshSts("セクション:" & ts.Name)
                ' A section is counted only after its object loop finished without a section-level
                ' exception.
                m_dcmColCnt(m_ColIdx.Sec) += 1

            Catch ex As Exception
                If MsgBox(ex.Message & vbCrLf & "ドキュメント:" & Doc.Name & vbCrLf & "セクション:" & ts.Name & vbCrLf & "このまま処理を続行しますか？" & vbCrLf, vbYesNo, "確認") = MsgBoxResult.No Then m_blnCancel = True ' Cancelフラグ設定
            End Try
        Next

		' Tables, their fields, groups, sorts and formula, parameter, running-total and
		' SQL-expression fields are summed per document, so each subreport's own definitions are
		' added too.
		m_dcmColCnt(m_ColIdx.Tbl) += Doc.Database.Tables.Count
		' DB関係の処理
		For Each ta As CrystalDecisions.CrystalReports.Engine.Table In Doc.Database.Tables					' テーブルループ
			RefreshSts("テーブル:" & ta.Name)
			m_dcmColCnt(m_ColIdx.TblMem) += ta.Fields.Count
		Next
		m_dcmColCnt(m_ColIdx.Grp) += Doc.DataDefinition.Groups.Count
		m_dcmColCnt(m_ColIdx.Sort) += Doc.DataDefinition.SortFields.Count
		m_dcmColCnt(m_ColIdx.FilFmr) += Doc.DataDefinition.FormulaFields.Count
		m_dcmColCnt(m_ColIdx.FilPrm) += Doc.DataDefinition.ParameterFields.Count
		m_dcmColCnt(m_ColIdx.FilSum) += Doc.DataDefinition.RunningTotalFields.Count
		m_dcmColCnt(m_ColIdx.FilSql) += Doc.DataDefinition.SQLExpressionFields.Count

	End Sub

	''' <summary>
	''' AnalyzeObjectsのRASet部を切り出し（行のデバッグ用)
	''' </summary>
	''' <param name="intRow">行インデックス(Integer)</param>
	''' <remarks>無し</remarks>
    Private Sub AnalyzeSub(ByVal intRow As Integer)

		Try
			' Each row starts with the cancel flag cleared, a start time, and empty end time,
			' status and comment cells.
			m_blnCancel = False            ' Cancelフラグ解除↓
			GrdSetText(intRow, m_ColIdx.St, Now.ToString("HH:mm:ss"))
			GrdSetText(intRow, m_ColIdx.Ed, String.Empty)
			GrdSetText(intRow, m_ColIdx.Sts, "分析中")
			GrdSetText(intRow, m_ColIdx.Cmt, String.Empty)

			Array.Clear(m_dcmColCnt, 0, m_dcmColCnt.Length)		' 各種カウント初期化

			Dim strCrystalFilePath As String = GrdGetText(intRow, m_ColIdx.Nm)		' フルパス取得
            ' The file is opened twice: as a ReportDocument for AnalyzeObjects and the print
            ' options, and through m_CRApp for AnalyzeReport. Both are released after the inner
            ' Try, whether it succeeded or not.
            Dim d As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument ' レポートドキュメントオブジェクト
			Dim rpt As CRAXDDRT.Report = Nothing				'　レポート オブジェクト
			Try
				RefreshSts("ファイルを読み込み中です:" & strCrystalFilePath)
				d.Load(strCrystalFilePath)						' レポートファイルロード
				AnalyzeObjects(d)                               '　レポートを解析
				rpt = m_CRApp.OpenReport(strCrystalFilePath, 1)      ' レポートオープン(UnloadするDocumentを引数で返す)
				AnalyzeReport(rpt, rpt)
				Invoke(New Action(Of Control)(Sub(con As Control) con.Controls.Add(Grd)), Me)	' For文を実行するうえで必要な操作
				' The count array index is used directly as the grid column index from 2 onward; a
				' zero count leaves that cell as it was.
				Dim intCol As Integer = 2
				While intCol <= m_dcmColCnt.Length - 1
					If m_dcmColCnt(intCol) > 0 Then GrdSetText(intRow, intCol, m_dcmColCnt(intCol).ToString("#,##0"))
					intCol += 1
				End While

				' プレビューラスト計算
				If m_dcmColCnt(m_ColIdx.FrmCode) = 0 Then
					' FrmRto is FrmCmt divided by FrmCode as a percentage with two decimals, so 15
					' and 60 give 25.00; with FrmCode 0 it is set to 100.00 without dividing.
					GrdSetText(intRow, m_ColIdx.FrmRto, CDec("100.00"))
				Else
					GrdSetText(intRow, m_ColIdx.FrmRto, CDec((m_dcmColCnt(m_ColIdx.FrmCmt) / m_dcmColCnt(m_ColIdx.FrmCode) * 100).ToString("##0.00")))
				End If

				' 用紙の種類
				Dim strPSize As String = String.Empty
				' A report left at the default paper size or orientation takes it from m_defPrt's
				' default page settings and is marked 既定.
				If d.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.DefaultPaperSize Then
					strPSize = m_defPrt.PrinterSettings.DefaultPageSettings.PaperSize.ToString & "(既定)"
				Else
					strPSize = d.PrintOptions.PaperSize.ToString
				End If
				' Only the text after the last dot is kept, upper-cased, with PAPER removed, so a
				' PaperA4 value becomes A4.
				strPSize = strPSize.Split("."c).Last.ToUpper.Replace("PAPER", "")

				' 用紙方向
				Dim strPrintDirection As String = String.Empty
				If d.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.DefaultPaperOrientation Then
					If m_defPrt.PrinterSettings.DefaultPageSettings.Landscape = True Then
						strPrintDirection = "横(既定)"
					Else
						strPrintDirection = "縦(既定)"
					End If
				ElseIf d.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape Then
					strPrintDirection = "横"
				Else
					strPrintDirection = "縦"
				End If
				GrdSetText(intRow, m_ColIdx.Ppi, strPSize & "/" & strPrintDirection)

                ' 上下左右の余白
                GrdSetText(intRow, m_ColIdx.PmUp, (d.PrintOptions.PageMargins.topMargin / 567).ToString("#,##0.00"))
                ' Each margin, the top included, is divided by 567 and shown with two decimals, so
                ' 1134 shows as 2.00.
                GrdSetText(intRow, m_ColIdx.PmDw, (d.PrintOptions.PageMargins.bottomMargin / 567).ToString("#,##0.00"))
                GrdSetText(intRow, m_ColIdx.PmLt, (d.PrintOptions.PageMargins.leftMargin / 567).ToString("#,##0.00"))
                GrdSetText(intRow, m_ColIdx.PmRt, (d.PrintOptions.PageMargins.rightMargin / 567).ToString("#,##0.00"))

				GrdSetText(intRow, m_ColIdx.DtCre, IO.File.GetCreationTime(strCrystalFilePath).ToString)              'FileSystemInfoのフィールドがおかしいため
				GrdSetText(intRow, m_ColIdx.DtUpd, IO.File.GetLastWriteTime(strCrystalFilePath).ToString)			  'FileSystemInfoのフィールドがおかしいため

				' オブジェクトプロパティからリビジョン番号を取得するブロック
				Dim SheetApp As New DSOFile.OleDocumentProperties() ' Document summary information object
				' The summary properties open read-only when the file cannot be written, and the
				' Finally closes them without saving even if a read fails.
				SheetApp.Open(strCrystalFilePath, True, DSOFile.dsoFileOpenOptions.dsoOptionOpenReadOnlyIfNoWriteAccess)
				Try
					GrdSetText(intRow, m_ColIdx.EdtCnt, SheetApp.SummaryProperties.RevisionNumber)
					GrdSetText(intRow, m_ColIdx.TtlTm, CStr(SheetApp.SummaryProperties.TotalEditTime))
				Finally
					SheetApp.Close(False) ' Close document
				End Try
				SheetApp = Nothing

				' End time and 完了 are written only when every step above succeeded; on an
				' exception the comment cell gets the message and the status stays 分析中.
				GrdSetText(intRow, m_ColIdx.Ed, Now.ToString("HH:mm:ss"))
				GrdSetText(intRow, m_ColIdx.Sts, "完了")
				GrdSetText(intRow, m_ColIdx.Cmt, String.Empty)
				RefreshSts("完了しました。" & Chr(34) & GrdGetText(intRow, m_ColIdx.Nm) & Chr(34))

			Catch ex As Exception
				GrdSetText(intRow, m_ColIdx.Cmt, ex.Message)
			End Try

			' This cleanup runs after both success and failure of the inner block, since its
			' handler does not rethrow.
			m_CRApp.CanClose()
			rpt = Nothing
			d.Close()
			d.Dispose()
			d = Nothing

			Invoke(New Action(Of Control)(Sub(con As Control) con.Controls.Add(Grd)), Me)	' For文を実行するうえで必要な操作

		Catch ex As Exception
			' Errors outside the inner block, such as in the first cell updates or the cleanup,
			' land here and set m_blnEventEnabled back to True.
			GrdSetText(intRow, m_ColIdx.Cmt, ex.Message)
			m_blnEventEnabled = True            ' イベント実行制御フラグON
		End Try

	End Sub
End Class
