' Resizes Crystal Reports layouts by separate horizontal and vertical zoom factors, and keeps the
' grid of report files to process. ReSizeObjects walks each section of a report and scales every
' supported object's position and size. It then resets fonts by the chosen rule, recurses into
' subreports and finally sets the section height, using GetNewFont and GetBorderHeight for font
' sizes and border allowances. The zoom factors, the fixed font, the measuring string and the
' cancel flag are form fields that these steps share. GrdAddFiles preloads .rpt files to fill the
' grid, and a password-based string encryption pair shares one key derivation routine.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form

#Region "内部処理"
    ''' <summary>
    ''' オブジェクトのリサイズ
    ''' </summary>
    ''' <param name="Doc">処理対象レポート(リファレンス渡し)</param>
    ''' <param name="hshFtSz">流用フォント格納配列</param>
    ''' <param name="blnSectionAll">セクションをすべて処理する場合はTrue</param>
    Private Sub ReSizeObjects(ByRef Doc As ReportDocument, ByRef hshFtSz As Hashtable, ByVal blnSectionAll As Boolean)
        ' The font hashtable is passed down through the recursion, so a font size worked out once
        ' in the main report is reused in every subreport.
        Dim Sec As Section

        ' Each section runs in its own Try, so an error in one section prompts the user and, on
        ' Yes, moves on to the next section.
        For Each Sec In Doc.ReportDefinition.Sections
            Dim objFnt As Drawing.Font
            Try
                ' The section filter applies only to the top-level call. FindString returns the
                ' first item that starts with the name, and -1 when none does. GetItemChecked then
                ' throws, and the section-level handler reports it.
                If Doc.IsSubreport = False AndAlso blnSectionAll = False Then If chkSection.Checked Then If lstSection.GetItemChecked(lstSection.FindString(Sec.Name)) = False Then Continue For

                RefreshSts("セクション:" & Sec.Name)
                ' ContainerHeight ends up as the lowest end point of the objects in the section;
                ' it is used only if setting the scaled section height fails.
                Dim ContainerHeight As Integer = 0          'セクション内オブジェクト最大高さ
                Dim EndPosTemp As Integer = 0               '終点Y座標の退避用
                ' A per-object Try lets a single bad object be reported and skipped without
                ' abandoning the rest of the section.
                For Each RObj As ReportObject In Sec.ReportObjects
                    Try
                        Select Case RObj.Kind
                            Case ReportObjectKind.LineObject                            '線
                                Dim objL As LineObject
                                Dim lsTemp As LineStyle
                                Dim blnFg As Boolean
                                objL = DirectCast(RObj, CrystalDecisions.CrystalReports.Engine.LineObject)
                                lsTemp = objL.LineStyle
                                ' Captured before any coordinate changes; it is True when the line
                                ' ends in a section other than the current one.
                                blnFg = objL.EndSectionName <> Sec.Name
                                If objL.Left = objL.Right Then                          '縦線の場合
                                    RefreshSts("縦線:" & objL.Name)
                                    ' The scaled Bottom is saved, the line is collapsed to a point
                                    ' at Top while Left and Right move, and then Bottom is
                                    ' restored. Left and Right are therefore only changed while
                                    ' the line has no length.
                                    objL.Top = objL.Top * m_dblZoomH
                                    objL.Bottom = objL.Bottom * m_dblZoomH
                                    EndPosTemp = objL.Bottom
                                    objL.Bottom = objL.Top
                                    objL.Left = objL.Left * m_dblZoomW
                                    objL.Right = objL.Left
                                    objL.Bottom = EndPosTemp
                                ElseIf objL.Top = objL.Bottom Then                      '横線の場合
                                    RefreshSts("横線:" & objL.Name)
                                    ' Mirrors the vertical case: Right is saved and collapsed onto
                                    ' Left while Top and Bottom move, then Right is restored.
                                    objL.Left = objL.Left * m_dblZoomW
                                    objL.Right = objL.Right * m_dblZoomW
                                    EndPosTemp = objL.Right
                                    objL.Right = objL.Left
                                    objL.Top = objL.Top * m_dblZoomH
                                    objL.Bottom = objL.Top
                                    objL.Right = EndPosTemp
                                End If
                                objL.LineStyle = lsTemp                                 '線の種類の変更がぶつかる為、再設定
                                ' Only lines whose end section name differs from the current
                                ' section push up the fallback height, measured at their scaled
                                ' Bottom.
                                If blnFg AndAlso ContainerHeight < objL.Bottom Then ContainerHeight = objL.Bottom       '自身を含む線の場合のみ、セクションの高さに寄与する
                                objL = Nothing
                                lsTemp = Nothing
                            Case ReportObjectKind.BoxObject                             '四角
                                Dim RBox As BoxObject
                                RBox = DirectCast(RObj, CrystalDecisions.CrystalReports.Engine.BoxObject)
                                RefreshSts("ＢＯＸオブジェクト:" & RBox.Name)
                                RBox.Top = RBox.Top * m_dblZoomH
                                RBox.Left = RBox.Left * m_dblZoomW
                                RBox.Bottom = RBox.Bottom * m_dblZoomH
                                RBox.Right = RBox.Right * m_dblZoomW
                                ' The box's end point adds an allowance for its top and bottom
                                ' borders. For example, Bottom 1000 with a single top line and a
                                ' double bottom line gives 1000 + 40 + 80 = 1120.
                                EndPosTemp = RBox.Bottom + GetBorderHeight(RBox.Border.TopLineStyle) + GetBorderHeight(RBox.Border.BottomLineStyle)
                                If ContainerHeight < EndPosTemp Then ContainerHeight = EndPosTemp          '四角の高さは一番下の線を除く必要がない
                                RBox = Nothing
                            Case ReportObjectKind.TextObject                            'テキスト
                                Dim RText As CrystalDecisions.CrystalReports.Engine.TextObject
                                Dim sngFntSzNew As Single
                                RText = DirectCast(RObj, CrystalDecisions.CrystalReports.Engine.TextObject)
                                RefreshSts("テキストボックス:" & RText.Name)
                                ' Each scaled coordinate is rounded back to an integer. For
                                ' example, Top 500 at a vertical zoom of 1.2 becomes 600, and
                                ' Width 1000 at a horizontal zoom of 0.75 becomes 750.
                                RText.Top = RText.Top * m_dblZoomH
                                RText.Left = RText.Left * m_dblZoomW
                                RText.Height = RText.Height * m_dblZoomH
                                RText.Width = RText.Width * m_dblZoomW
                                RefreshSts("テキストボックス:" & RText.Name & "フォント再設定")
                                ' There are three font modes: one fixed font for everything, or
                                ' the original font with a new size taken from the zoom, a
                                ' percentage or a typed point size.
                                If chkFont.Checked Then                                 '固定されたフォントを設定する場合
                                    RText.ApplyFont(m_fntNew)
                                Else                                                    'フォントを設定しない、または倍率や直接指定で設定する場合
                                    objFnt = RText.Font
                                    If rdoFontZoom.Checked Then                         '倍率で再設定が必要な場合
                                        ' Zoom mode uses only the horizontal factor, and the size
                                        ' comes from GetNewFont's measured, cached result.
                                        sngFntSzNew = GetNewFont(RText.Font, hshFtSz, m_dblZoomW).Size
                                    ElseIf rdoFontDirect.Checked Then                   '直接指定で再設定が必要な場合
                                        ' The percentage is applied to the current size; 80 turns
                                        ' a 10 pt font into 8 pt.
                                        sngFntSzNew = RText.Font.Size * Convert.ToSingle(numFontZoom.Value / 100)
                                    ElseIf rdoFontSize.Checked Then                   '値を直接指定で再設定が必要な場合
                                        ' The text is converted to Single implicitly, so
                                        ' non-numeric input throws and goes to the per-object
                                        ' prompt.
                                        sngFntSzNew = TxtPoint.Text
                                    End If
                                    ' Name and style are kept and only the size changes. If no
                                    ' size option is checked, the size stays 0, which the Font
                                    ' constructor rejects.
                                    RText.ApplyFont(New System.Drawing.Font(objFnt.Name, sngFntSzNew, objFnt.Style))
                                    objFnt = Nothing
                                End If
                                ' The object's bottom edge plus the border allowances, as for
                                ' boxes.
                                EndPosTemp = RText.Top + RText.Height + GetBorderHeight(RText.Border.TopLineStyle) + GetBorderHeight(RText.Border.BottomLineStyle)
                                If ContainerHeight < EndPosTemp Then ContainerHeight = EndPosTemp
                                RText = Nothing
                            ' Field headings and fields follow exactly the text object steps:
                            ' scale, reset the font, then record the end point.
                            Case ReportObjectKind.FieldHeadingObject                    'フィールドヘッダ
                                Dim RField As CrystalDecisions.CrystalReports.Engine.FieldHeadingObject
                                Dim sngFntSzNew As Single
                                RField = DirectCast(RObj, CrystalDecisions.CrystalReports.Engine.FieldHeadingObject)
                                RefreshSts("フィールドヘッダオブジェクト:" & RField.Name)
                                RField.Top = RField.Top * m_dblZoomH
                                RField.Left = RField.Left * m_dblZoomW
                                RField.Height = RField.Height * m_dblZoomH
                                RField.Width = RField.Width * m_dblZoomW
                                RefreshSts("フィールドヘッダオブジェクト:" & RField.Name & "フォント再設定")
                                If chkFont.Checked Then                                 '固定されたフォントを設定する場合
                                    RField.ApplyFont(m_fntNew)
                                Else
                                    objFnt = RField.Font
                                    If rdoFontZoom.Checked Then                         '倍率フォント再設定が必要な場合
                                        sngFntSzNew = GetNewFont(RField.Font, hshFtSz, m_dblZoomW).Size
                                    ElseIf rdoFontDirect.Checked Then                   '直接指定で再設定が必要な場合
                                        sngFntSzNew = RField.Font.Size * Convert.ToSingle(numFontZoom.Value / 100)
                                    ElseIf rdoFontSize.Checked Then                   '値を直接指定で再設定が必要な場合
                                        sngFntSzNew = TxtPoint.Text
                                    End If
                                    RField.ApplyFont(New System.Drawing.Font(objFnt.Name, sngFntSzNew, objFnt.Style))
                                    objFnt = Nothing
                                End If
                                EndPosTemp = RField.Top + RField.Height + GetBorderHeight(RField.Border.TopLineStyle) + GetBorderHeight(RField.Border.BottomLineStyle)
                                If ContainerHeight < EndPosTemp Then ContainerHeight = EndPosTemp
                                RField = Nothing
                            ' The status text here reuses the field-heading wording, although this
                            ' branch handles plain fields.
                            Case ReportObjectKind.FieldObject                           'フィールド
                                Dim RField As CrystalDecisions.CrystalReports.Engine.FieldObject
                                Dim sngFntSzNew As Single
                                RField = DirectCast(RObj, CrystalDecisions.CrystalReports.Engine.FieldObject)
                                RefreshSts("フィールドオブジェクト:" & RField.Name)
                                RField.Top = RField.Top * m_dblZoomH
                                RField.Left = RField.Left * m_dblZoomW
                                RField.Height = RField.Height * m_dblZoomH
                                RField.Width = RField.Width * m_dblZoomW
                                RefreshSts("フィールドヘッダオブジェクト:" & RField.Name & "フォント再設定")
                                If chkFont.Checked Then                                 '固定されたフォントを設定する場合
                                    RField.ApplyFont(m_fntNew)
                                Else
                                    objFnt = RField.Font
                                    If rdoFontZoom.Checked Then                         '倍率フォント再設定が必要な場合
                                        sngFntSzNew = GetNewFont(RField.Font, hshFtSz, m_dblZoomW).Size
                                    ElseIf rdoFontDirect.Checked Then                   '直接指定で再設定が必要な場合
                                        sngFntSzNew = RField.Font.Size * Convert.ToSingle(numFontZoom.Value / 100)
                                    ElseIf rdoFontSize.Checked Then                   '値を直接指定で再設定が必要な場合
                                        sngFntSzNew = TxtPoint.Text
                                    End If
                                    RField.ApplyFont(New System.Drawing.Font(objFnt.Name, sngFntSzNew, objFnt.Style))
                                    objFnt = Nothing
                                End If
                                EndPosTemp = RField.Top + RField.Height + GetBorderHeight(RField.Border.TopLineStyle) + GetBorderHeight(RField.Border.BottomLineStyle)
                                If ContainerHeight < EndPosTemp Then ContainerHeight = EndPosTemp
                                RField = Nothing
                            Case ReportObjectKind.SubreportObject                       'サブレポート
                                Dim RSub As SubreportObject
                                Dim DocSub As ReportDocument = Nothing
                                Dim errS As Exception = Nothing
                                RSub = DirectCast(RObj, CrystalDecisions.CrystalReports.Engine.SubreportObject)
                                RefreshSts("サブレポート:" & RSub.Name)
                                ' The subreport frame is scaled within the parent section before
                                ' its own contents are resized.
                                RSub.Top = RSub.Top * m_dblZoomH
                                RSub.Left = RSub.Left * m_dblZoomW
                                RSub.Height = RSub.Height * m_dblZoomH
                                RSub.Width = RSub.Width * m_dblZoomW
                                'サブレポートコントロールの生成に失敗することがある為、リトライを導入する
                                For trycom As Integer = 0 To 3
                                    Try
                                        DocSub = Doc.Subreports(RSub.SubreportName)
                                        errS = Nothing
                                        Exit For
                                    Catch errT As Exception
                                        errS = errT
                                    End Try
                                Next

                                ' Only when all four attempts failed is the last error rethrown,
                                ' which lands in the per-object prompt.
                                If errS IsNot Nothing Then Throw errS
                                ' blnSectionAll = True, together with IsSubreport, means the
                                ' section checklist is ignored inside subreports.
                                ReSizeObjects(DocSub, hshFtSz, True)                  '再帰的サブレポートのセクション移動呼出し
                                ' Uses the already scaled frame, so the fallback height reflects
                                ' the new size.
                                If ContainerHeight < RObj.Top + RObj.Height Then ContainerHeight = RObj.Top + RObj.Height
                                RSub = Nothing
                                DocSub = Nothing
                            ' Cross-tab objects are deliberately left as they are and add nothing
                            ' to the fallback height.
                            Case ReportObjectKind.CrossTabObject                        'クロス集計表（確認済み）
                            Case Else
                                ' Unknown kinds are reported. No sets the cancel flag and leaves
                                ' this call, while Yes leaves the object unscaled but still counts
                                ' its current bottom.
                                If MsgBoxReturn("現在のツールのバージョンではレポートオブジェクト'" & RObj.Kind.ToString & "'には対応していません。" & vbCrLf & _
                                          "ドキュメント:" & Doc.Name & vbCrLf & _
                                          "セクション:" & Sec.Name & vbCrLf & _
                                          "オブジェクト:" & RObj.Name & vbCrLf & _
                                          "このまま処理を続行しますか？" & vbCrLf) = DialogResult.No Then
                                    m_blnCancel = True
                                    Exit Sub
                                End If
                                RefreshSts("オブジェクト:" & RObj.Name)
                                If ContainerHeight < RObj.Top + RObj.Height Then ContainerHeight = RObj.Top + RObj.Height
                        End Select
                    Catch ex As Exception
                        ' The message is kept in m_strErrMsgRow, and No stops this call with the
                        ' cancel flag set.
                        m_strErrMsgRow = ex.Message
                        If MsgBoxReturn(m_strErrMsgRow & vbCrLf & _
                          "ドキュメント:" & Doc.Name & vbCrLf & _
                          "セクション:" & Sec.Name & vbCrLf & _
                          "オブジェクト:" & RObj.Name & vbCrLf & _
                          "このまま処理を続行しますか？" & vbCrLf) = DialogResult.No Then
                            m_blnCancel = True
                            Exit Sub
                        End If
                    End Try
                Next

                ' The section height is scaled independently of its contents; 1000 at a vertical
                ' zoom of 0.8 becomes 800.
                Dim intHeight As Integer = Sec.Height * m_dblZoomH
                Try
                    Sec.Height = intHeight
                Catch ex As Exception
                    ' If the engine refuses the scaled height, the lowest object end point found
                    ' above is used instead.
                    Sec.Height = ContainerHeight
                End Try

            Catch ex As Exception
                ' Errors outside the object loop, including the checklist lookup and the height
                ' fallback, end up here.
                m_strErrMsgRow = ex.Message
                If MsgBoxReturn(m_strErrMsgRow & vbCrLf & _
                  "ドキュメント:" & Doc.Name & vbCrLf & _
                  "セクション:" & Sec.Name & vbCrLf & _
                  "このまま処理を続行しますか？" & vbCrLf) = DialogResult.No Then
                    m_blnCancel = True
                    Exit Sub
                End If
            End Try
        Next
    End Sub
    ''' <summary>
    ''' 出力ファイル名取得
    ''' </summary>
    ''' <param name="strFileIn">入力元ファイル名フルパス</param>
    ''' <returns>出力ファイル名フルパス</returns>
    Private Function GetFileNewPath(ByVal strFileIn As String) As String
        ' The folder is the input file's folder or the typed output folder. The name is wrapped in
        ' the prefix and suffix texts and keeps its extension.
        GetFileNewPath = String.Empty
        If rdoOutAuto.Checked Then                                                                              '出力先を入力元と同じとする場合
            GetFileNewPath = Path.GetDirectoryName(strFileIn)
        Else
            GetFileNewPath = txtOutPath.Text
        End If
        ' For example, input D:\in\Sales.rpt with prefix "new_" and suffix "_s" in automatic mode
        ' gives D:\in\new_Sales_s.rpt.
        GetFileNewPath = Path.Combine(GetFileNewPath, txtPrefixLeft.Text & Path.GetFileNameWithoutExtension(strFileIn) & txtPrefixRight.Text & Path.GetExtension(strFileIn))
    End Function
    ''' <summary>
    ''' 新規フォント作成処理
    ''' </summary>
    ''' <param name="objFnt">基準となるフォント(多くの場合は旧フォント)(リファレンス渡しだが書き換えない)</param>
    ''' <param name="hshFtSz">フォントの流用定義(リファレンス渡し)</param>
    ''' <param name="dblZoomW">現在の倍率(リファレンス渡しだが書き換えない)</param>
    ''' <returns></returns>
    Private Function GetNewFont(ByRef objFnt As Drawing.Font, ByRef hshFtSz As Hashtable, ByRef dblZoomW As Double) As Drawing.Font
        ' A Hashtable returns Nothing for a missing key, and Font compares by value, so equal
        ' fonts hit the same cache entry and are measured once.
        GetNewFont = CType(hshFtSz.Item(objFnt), Drawing.Font)
        If GetNewFont Is Nothing Then
            RefreshSts("フォントサイズ計算中...")
            GetNewFont = CType(objFnt.Clone, System.Drawing.Font)

            ' Width is measured on the form's screen Graphics, so the result follows the display,
            ' not the printer. One Graphics serves every step and is released at the end.
            Dim objGraphics As Graphics = CreateGraphics()
            ' The base string's width in the original font is the reference that the new size is
            ' fitted against.
            Dim sngW As Single = objGraphics.MeasureString(m_strBaseString, GetNewFont).Width
            ' For a zoom of 1.2 and a width of 100, the target width is 120.
            Dim sngPerfectW As Single = (sngW * dblZoomW)                 '理想的な幅
            Dim sngSize As Single = GetNewFont.Size

            If dblZoomW < 1 Then                                                                    '縮小の場合
                ' Shrinking lowers the size in 0.1 steps until the measured width is no more than
                ' the target.
                Do While sngW > sngPerfectW
                    sngSize -= 0.1                                                                  '少なめに0.1刻みに対応とする
                    ' Keeps the size from dropping below zero; the size restarts at 0.1.
                    If sngSize < 0 Then sngSize = 0.1
                    GetNewFont = New Drawing.Font(GetNewFont.Name, sngSize, GetNewFont.Style, GetNewFont.Unit, GetNewFont.GdiCharSet)
                    sngW = objGraphics.MeasureString(m_strBaseString, GetNewFont).Width
                Loop
            Else                                                                                    '拡大の場合
                ' Growing raises the size until the width first exceeds the target. A zoom of
                ' exactly 1 also lands here and grows by at least one step.
                Do Until sngW > sngPerfectW
                    sngSize += 0.1
                    GetNewFont = New System.Drawing.Font(GetNewFont.Name, sngSize, GetNewFont.Style, GetNewFont.Unit, GetNewFont.GdiCharSet)
                    sngW = objGraphics.MeasureString(m_strBaseString, GetNewFont).Width
                Loop
                ' Backs off the last step, giving the largest tried size whose width does not
                ' exceed the target. If 12.1 pt first passes 120, the result is 12.0 pt.
                GetNewFont = New System.Drawing.Font(GetNewFont.Name, sngSize - 0.1, GetNewFont.Style, GetNewFont.Unit, GetNewFont.GdiCharSet)
            End If

            objGraphics.Dispose()

            ' The key cannot already exist, because the lookup above found nothing for it.
            hshFtSz.Add(objFnt, GetNewFont)
        End If
    End Function
    ''' <summary>
    ''' 枠の高さ取得
    ''' </summary>
    ''' <param name="objStyle">取得したい枠の線タイプ</param>
    ''' <returns>算出した枠の高さ</returns>
    Private Function GetBorderHeight(ByVal objStyle As LineStyle) As Integer
        ' Single, dash and dot borders count 40, double counts 80, and no line or any other style
        ' counts 0.
        Select Case objStyle
            Case LineStyle.NoLine
                Return 0
            Case LineStyle.SingleLine
                Return 40
            Case LineStyle.DashLine
                Return 40
            Case LineStyle.DotLine
                Return 40
            Case LineStyle.DoubleLine
                Return 80
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' ファイル一覧にファイルを追加
    ''' </summary>
    ''' <param name="strFiles"></param>
    Private Sub GrdAddFiles(strFiles() As String)
        ' Declared outside the Try so the catch block can close and dispose a report that was
        ' loaded when the error struck.
        Dim cr As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try
            Dim tmpFile, strSize, strPaperSize, strPrintDirection As String
            Dim intIndex, intLoop, intSubs As Integer
            Dim flgRptExists As Boolean

            Grd.SelectedIndices.Clear()
            Me.Refresh()
            Cursor.Current = Cursors.WaitCursor
            flgRptExists = False
            For Each tmpFile In strFiles
                ' Files without a .rpt extension, compared case-insensitively, are skipped
                ' silently.
                If Path.GetExtension(tmpFile).ToLower = ".rpt" Then
                    Cursor.Current = Cursors.WaitCursor
                    intIndex = -1
                    ' A file already in the grid, matched by path without regard to case, is only
                    ' reselected, not loaded again.
                    For intLoop = 0 To Grd.Items.Count - 1
                        If Grd.Items.Item(intLoop).SubItems(m_ColIdx.Nm).Text.ToLower = tmpFile.ToLower Then
                            intIndex = intLoop
                            Exit For
                        End If
                    Next
                    If intIndex = -1 Then
                        RefreshSts("レポートをプリロードしています""" & tmpFile & """")
                        cr = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                        ' The report is loaded only to read its page settings and subreport count,
                        ' and it is released straight afterwards.
                        cr.Load(tmpFile)
                        '' 用紙情報の解析
                        RefreshSts("現在の用紙情報を取得中です""" & tmpFile & """")
                        strPaperSize = String.Empty
                        ' A default paper size is taken from the default printer and marked as the
                        ' default.
                        If cr.PrintOptions.PaperSize = PaperSize.DefaultPaperSize Then
                            strPaperSize = m_defPrt.PrinterSettings.DefaultPageSettings.PaperSize.ToString & "(既定)"
                        Else
                            strPaperSize = cr.PrintOptions.PaperSize.ToString
                        End If
                        ' Keeps the text after the last dot, upper-cases it and removes PAPER, so
                        ' an enum value named PaperA4 shows as A4.
                        strPaperSize = strPaperSize.Split("."c).Last.ToUpper.Replace("PAPER", "")

                        strPrintDirection = String.Empty
                        ' Orientation follows the same rule: a default orientation comes from the
                        ' default printer's landscape setting.
                        If cr.PrintOptions.PaperOrientation = PaperOrientation.DefaultPaperOrientation Then
                            If m_defPrt.PrinterSettings.DefaultPageSettings.Landscape Then
                                strPrintDirection = "横(既定)"
                            Else
                                strPrintDirection = "縦(既定)"
                            End If
                        Else
                            If cr.PrintOptions.PaperOrientation = PaperOrientation.Landscape Then
                                strPrintDirection = "横"
                            Else
                                strPrintDirection = "縦"
                            End If
                        End If
                        strSize = strPaperSize & "/" & strPrintDirection

                        intSubs = cr.Subreports.Count
                        cr.Close()
                        cr.Dispose()
                        cr = Nothing

                        ' The first column is left empty and filled by GrdRenumber; the last four
                        ' columns start blank.
                        Grd.Items.Add(New ListViewItem({String.Empty, tmpFile, strSize, intSubs, String.Empty, String.Empty, String.Empty, String.Empty}))
                        ' Only the new last row needs a number, so renumbering starts there.
                        GrdRenumber(Grd.Items.Count - 1)
                        ' The open dialog will next start in this file's folder.
                        m_ofd.InitialDirectory = Path.GetDirectoryName(tmpFile)
                        intIndex = Grd.Items.Count - 1
                    End If
                    ' Both new and already listed files end up selected, which shows the user what
                    ' the call covered.
                    Grd.SelectedIndices.Add(intIndex)
                    flgRptExists = True
                End If
            Next
            Grd.Select()
            RefreshSts(String.Empty)
            ' A warning appears only when not one .rpt file was among the inputs.
            If flgRptExists = False Then MsgBox("拡張子が""" & ".rpt""のクリスタルレポートファイルを最低でも1つ以上含めて下さい。", , "確認")

            ' Section-level selection only makes sense for a single report, so with several rows
            ' the option is turned off and its list cleared.
            If Grd.Items.Count = 1 Then
                chkSection.Enabled = True
            Else
                chkSection.Enabled = False
                chkSection.Checked = False
                lstSection.Items.Clear()
            End If
        Catch ex As Exception
            ' Any exception ends the whole batch: files after the failing one are not added, the
            ' report being read is released and the message names the failure.
            If cr IsNot Nothing Then
                cr.Close()
                cr.Dispose()
            End If
            MsgBox(ex.Message)
            Exit Sub
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' グリッドの行番号付け直し
    ''' </summary>
    ''' <param name="intRowSt"></param>
    Private Sub GrdRenumber(Optional ByVal intRowSt As Integer = 0)
        Dim intLoop As Integer
        For intLoop = intRowSt To Grd.Items.Count - 1
            ' Row numbers are 1-based: the row at index 0 shows 1.
            Grd.Items.Item(intLoop).SubItems(m_ColIdx.Row).Text = intLoop + 1
        Next
    End Sub
    ''' <summary>
    ''' 暗号化
    ''' </summary>
    ''' <param name="sourceString">変換対象文字列</param>
    ''' <param name="password">暗号化キー文字列</param>
    ''' <returns></returns>
    Private Function GetEncryptString(ByVal sourceString As String, ByVal password As String) As String
        ' Uses RijndaelManaged's default key and block sizes, and takes the key and IV from the
        ' password rather than from random values.
        Dim rijndael As New RijndaelManaged()
        Dim key As Byte() = Nothing
        Dim iv As Byte() = Nothing

        ' パスワードから共有キーと初期化ベクタを作成
        GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)
        rijndael.Key = key
        rijndael.IV = iv

        ' The text is taken as UTF-8 bytes; the encrypted bytes are returned as Base64 so the
        ' result is plain text.
        Dim strBytes As Byte() = Encoding.UTF8.GetBytes(sourceString)

        Dim encryptBytes As Byte()
        Dim encryptor As ICryptoTransform = rijndael.CreateEncryptor()
        encryptBytes = encryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
        encryptor.Dispose()
        ' GetDecryptString reverses this only when it is given the same password.
        Return Convert.ToBase64String(encryptBytes)
    End Function
    ''' <summary>
    ''' 複合化
    ''' </summary>
    ''' <param name="sourceString">変換対象文字列</param>
    ''' <param name="password">複合化キー文字列</param>
    ''' <returns></returns>
    Private Function GetDecryptString(sourceString As String, password As String) As String
        Dim rijndael As New RijndaelManaged()
        Dim key As Byte() = Nothing
        Dim iv As Byte() = Nothing

        ' パスワードから共有キーと初期化ベクタを作成
        GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)
        rijndael.Key = key
        rijndael.IV = iv

        ' 複合化する
        Dim strBytes As Byte() = Convert.FromBase64String(sourceString)

        Dim decryptBytes As Byte()
        Dim decryptor As ICryptoTransform = rijndael.CreateDecryptor()
        ' The key and IV are derived the same way as in encryption, so the original UTF-8 text
        ' comes back when the password matches.
        decryptBytes = decryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
        decryptor.Dispose()
        Return Encoding.UTF8.GetString(decryptBytes)
    End Function
    Private Sub GenerateKeyFromPassword(password As String, keySize As Integer, ByRef key As Byte(), blockSize As Integer, ByRef iv As Byte())

        ' The salt is a fixed string, so one password always yields the same key and IV; that is
        ' what lets decryption reproduce the encryption key.
        Dim salt As Byte() = Encoding.UTF8.GetBytes("TanakaTaro")
        ' Rfc2898DeriveBytesオブジェクトを作成する
        Dim deriveBytes As New Rfc2898DeriveBytes(password, salt)
        ' PBKDF2 with 1000 iterations stretches the password before any bytes are drawn.
        deriveBytes.IterationCount = 1000

        ' GetBytes continues one derived stream, so the key takes the first keySize/8 bytes and
        ' the IV the following blockSize/8 bytes. With the default sizes of 256 and 128 bits, that
        ' is 32 and 16 bytes.
        key = deriveBytes.GetBytes(keySize \ 8)
        iv = deriveBytes.GetBytes(blockSize \ 8)
    End Sub
#End Region

    Private Sub tsmCopy_Click(sender As Object, e As EventArgs) Handles tsmCopySelection.Click, tsmCopyAll.Click
        ' Both menu items share this handler and pass key event data with no key.
        Grd_KeyDown(sender, New KeyEventArgs(Keys.None))
    End Sub

End Class
