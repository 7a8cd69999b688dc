' Walks a Crystal Reports document and each subreport it contains. It collects the formulas
' attached to sections, report objects, formula fields, group-name fields and SQL expression
' fields, plus the record and group selection formulas. For each formula it adds line, character,
' code, comment, word and branch-keyword counts into the shared m_dcmColCnt array, indexed by
' m_ColIdx. AnalyzeReport drives the walk and hands each formula through Analyze_Fomura to
' Analyze_Fomura_Sub, which does the counting, while the shared m_blnCancel flag stops every level
' once the user declines to continue after an error. Other members add .rpt files to the ListView
' Grd, marshal status-bar, grid and progress-animation updates onto the UI thread, and encrypt or
' decrypt strings with a key derived from a password.
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class FrmCrAnalyzer
    Inherits System.Windows.Forms.Form

#Region "解析とレポート作成"

    '--------------------------------------------------------------------------------
    ' 関数名  : AnalyzeReport
    ' 機能    : レポート解析
    ' 返り値  : なし
    ' 引数    : DocMst  As CRAXDDRT.Report 参照元のレポート
    '           Doc     As CRAXDDRT.Report チェック対象のレポート
    ' 備考    : （レポート解析を再帰的にコールするため分離してある）
    '--------------------------------------------------------------------------------
    Private Sub AnalyzeReport(
                ByVal DocMst As CRAXDDRT.Report,
                ByRef Doc As CRAXDDRT.Report)

        ' Checked on entry so that a cancel set in the parent report's loop also stops a recursive
        ' subreport call before it reads anything.
        If m_blnCancel = True Then Exit Sub

        ' Holds the name of the field list being read in the last Try, so its error message can
        ' say which list failed.
        Dim strErrLoc As String

        'セクションオブジェクトをチェック
        For Each objSct As CRAXDDRT.Section In Doc.Sections

            ' An error in one section is shown to the user; Yes moves on to the next section, No
            ' sets m_blnCancel so the next check leaves the method.
            Try

                '中止クリック?
                If m_blnCancel = True Then Exit Sub

                'ステータスバー変更
                RefreshSts("セクション式:" & objSct.Name)

                'セクション式
                Analyze_Fomura(DocMst, objSct, m_objFomuraSec)

                'セクションオブジェクトを回してループ
                For Each objRptObj As Object In objSct.ReportObjects
                    ' A failure on one report object, including opening a subreport, is confined
                    ' to that object, and the remaining objects of the section are still read.
                    Try

                        '中止クリック?
                        If m_blnCancel = True Then Exit Sub

                        'オブジェクト種類
                        Dim strObjKind As String = String.Empty
                        ' kind is read late-bound; lines (3) and boxes (4) map to an empty string,
                        ' so no condition formulas are read for them, and a kind outside 1 to 11
                        ' also stays empty.
                        Select Case objRptObj.kind
                            Case 1 '(crFieldObject)             'データベースフィールドオブジェクト
                                strObjKind = "crFieldObject"
                            Case 2 '(crTextObject)              'テキストオブジェクト
                                strObjKind = "crTextObject"
                            Case 3 '(crLineObject)              'ラインオブジェクト
                                strObjKind = ""
                            Case 4 '(crBoxObject)               'ボックスオブジェクト
                                strObjKind = ""
                            Case 5 '(crSubreportObject)         'サブレポートオブジェクト
                                strObjKind = "crSubreportObject"
                            Case 6 '(crOleObject)               'OLEオブジェクト
                                strObjKind = "crOleObject"
                            Case 7 '(crGraphObject)             'グラフオブジェクト
                                strObjKind = "crGraphObject"
                            Case 8 ' (crCrossTabObject)        'クロス集計オブジェクト
                                strObjKind = "crCrossTabObject"
                            Case 9 '(CrBlobFieldObject)         'CrBlobFieldオブジェクト
                                strObjKind = "crBlobFieldObject"
                            Case 10 '(crMapObject)              'マップオブジェクト
                                strObjKind = "crMapObject"
                            Case 11 '(crOlapGridObject)         'OLAPグリッドオブジェクト
                                strObjKind = "crOlapGridObject"
                        End Select

                        'ステータスバー変更
                        RefreshSts(strObjKind & "式:" & objRptObj.name)

                        '条件式
                        If strObjKind <> "" Then

                            '共通
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraCmn, strObjKind)
                            '境界線
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraBdr, strObjKind)
                            '数式型
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraNum, strObjKind)
                            '日付型
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraYmd, strObjKind)
                            '時間型
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraTme, strObjKind)
                            'フォント
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraFnt, strObjKind)
                            '個別・その他
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraInd, strObjKind)
                            'リンク
                            Analyze_Fomura(DocMst, objRptObj, m_objFomuraLnk, strObjKind)

                        End If

                        'サブレポートの場合、再帰的に解析
                        If objRptObj.kind = 5 Then

                            ' OpenSubreport gives the subreport its own Report, which is walked
                            ' with the same DocMst, so formula syntax keeps coming from the main
                            ' report at every depth.
                            Dim objSubRpt As CRAXDDRT.SubreportObject
                            objSubRpt = objRptObj
                            AnalyzeReport(DocMst, objSubRpt.OpenSubreport())

                        End If

                    Catch ex As Exception

                        ' Answering No sets the cancel flag; the Exit Sub checks then end this
                        ' call and, in turn, every enclosing recursive call.
                        If MsgBox(ex.Message & vbCrLf &
                        "ドキュメント:" & CObj(Doc).Name & vbCrLf &
                        "セクション:" & objSct.Name & vbCrLf &
                        "オブジェクト:" & objRptObj.Name & vbCrLf &
                        "このまま処理を続行しますか？" & vbCrLf, MsgBoxStyle.YesNo, "確認") = vbNo Then
                            m_blnCancel = True
                        End If

                    End Try
                Next

            Catch ex As Exception

                If MsgBox(ex.Message & vbCrLf &
                       "ドキュメント:" & CObj(Doc).Name & vbCrLf &
                       "セクション:" & objSct.Name & vbCrLf &
                       "このまま処理を続行しますか？" & vbCrLf, MsgBoxStyle.YesNo, "確認") = vbNo Then
                    m_blnCancel = True
                End If

            End Try

        Next objSct

        strErrLoc = String.Empty

        Try

            ' strErrLoc is set before each list so the catch can name it; one failure skips every
            ' remaining list of this document, the selection formulas included.
            strErrLoc = "式フィールド"
            '式フィールドオブジェクトをチェック
            For Each objFldFml As CRAXDDRT.FormulaFieldDefinition In Doc.FormulaFields
                Analyze_Fomura_Sub(DocMst, objFldFml.Text)
            Next

            strErrLoc = "グループ名フィールド"
            'グループ名フィールドオブジェクトをチェック
            For Each objFldFml As CRAXDDRT.GroupNameFieldDefinition In Doc.GroupNameFields
                Analyze_Fomura_Sub(DocMst, objFldFml.GroupNameConditionFormula)
            Next

            strErrLoc = "SQL式フィールド"
            'SQL式フィールドオブジェクトをチェック
            For Each objFldFml As CRAXDDRT.SQLExpressionFieldDefinition In Doc.SQLExpressionFields
                ' True marks SQL syntax, so -- is the comment mark and the line adds to FrmRows
                ' but not to Fomura, CrCode or VbCode.
                Analyze_Fomura_Sub(DocMst, objFldFml.Text, True)
            Next

            'レポート及びグループ選択式
            Analyze_Fomura_Sub(DocMst, Doc.RecordSelectionFormula)
            ' Both selection formulas are counted the same way as fields; an empty one stops at
            ' the guards of Analyze_Fomura_Sub.
            Analyze_Fomura_Sub(DocMst, Doc.GroupSelectionFormula)

        Catch ex As Exception

            If MsgBox(ex.Message & vbCrLf &
                "エラー箇所：" & strErrLoc & vbCrLf &
                "このまま処理を続行しますか？" & vbCrLf, MsgBoxStyle.YesNo, "確認") = vbNo Then
                m_blnCancel = True
            End If

        End Try


    End Sub

    '--------------------------------------------------------------------------------
    ' 関数名  : Analyze_Fomura
    ' 機能    : 各種条件式解析
    ' 返り値  : なし
    ' 引数    : DocMst          : 参照元のレポート
    '           ObjRpt          ：対象オブジェクト
    '           enmArray(,)     ：条件式の種類一覧
    '           strFiledType="" ：オブジェクト種類
    '--------------------------------------------------------------------------------
    Private Sub Analyze_Fomura(ByVal DocMst As CRAXDDRT.Report,
                               ByVal ObjRpt As Object,
                               ByVal enmArray(,) As Object,
                               Optional ByVal strFiledType As String = "")

        ' enmArray has one row per condition-formula kind; only column 1 is read here, as the
        ' index passed to ConditionFormula.
        For fldIdx As Integer = 0 To enmArray.GetUpperBound(0)

            ' The outer catch swallows any error while counting, so one bad formula never stops
            ' the remaining rows.
            Try
                'http://msdn.microsoft.com/ja-jp/library/ms226563.aspx
                Dim conditionFormula As String = String.Empty
                ' An index that the object does not support turns into an empty formula, which the
                ' next check skips.
                Try
                    '条件式 'ConditionFormula
                    conditionFormula = ObjRpt.ConditionFormula(CInt(enmArray(fldIdx, 1)))
                Catch ex As Exception
                    conditionFormula = String.Empty
                End Try

                ' Nothing or empty formulas are skipped so they add no rows to any counter.
                If conditionFormula Is Nothing OrElse conditionFormula = String.Empty Then Continue For

                Analyze_Fomura_Sub(DocMst, conditionFormula)

            Catch ex As Exception

            End Try

        Next

    End Sub

    '--------------------------------------------------------------------------------
    ' 関数名  : Analyze_Fomura_Sub
    ' 機能    : 各種コマンド解析
    '--------------------------------------------------------------------------------
    Private Sub Analyze_Fomura_Sub(ByVal DocMst As CRAXDDRT.Report,
        ByVal strFomura As String, Optional ByVal blnSqlSyntax As Boolean = False)

        ' Nothing and empty formulas change no counter.
        If strFomura Is Nothing Then Exit Sub
        If strFomura = String.Empty Then Exit Sub

        '行単位で解析
        For Each strLine As String In strFomura.Split(vbCr)

            ' Tabs become spaces before Trim so indentation never counts as characters; Split on
            ' vbCr leaves a vbLf at the start of the next piece, which Trim also removes.
            strLine = strLine.Replace(vbTab, Space(1)).Trim

            If strLine = String.Empty Then Continue For
            ' Only non-blank lines are counted as FrmRows, SQL lines included.
            m_dcmColCnt(m_ColIdx.FrmRows) += 1

            'SQL構文は:- -、式は/ / 。　

            ' In SQL and the Crystal syntax a single quote opens a string. Such a literal becomes a
            ' double-quoted one of the same length, so that the comment search below skips it.
            If blnSqlSyntax OrElse DocMst.LastGetFormulaSyntax = 0 Then strLine = System.Text.RegularExpressions.Regex.Replace(strLine, "'[^']*'|""[^""]*""", Function(m) If(m.Value.StartsWith("'"), Chr(34) & m.Value.Substring(1, m.Length - 2).Replace(Chr(34), "X") & Chr(34), m.Value))

            'コメントアウトに変換
            If blnSqlSyntax Then

                ' -- becomes the Basic comment mark ' plus X, so the quote loop below finds the
                ' comment start; the X keeps the length, e.g. "a -- b" and "a 'X b" are both 6
                ' characters.
                strLine = strLine.Replace("--", "'X")

            Else

                ' The syntax is read from DocMst, not Doc, so formulas in subreports are counted
                ' under the main report's syntax. SQL lines add to neither CrCode nor VbCode, nor
                ' to Fomura.
                If DocMst.LastGetFormulaSyntax = 0 Then
                    ' Same length-keeping swap for //; Basic syntax already uses ' and needs none.
                    strLine = strLine.Replace("//", "'X")
                    m_dcmColCnt(m_ColIdx.Fomura) += 1
                    m_dcmColCnt(m_ColIdx.CrCode) += 1
                Else
                    m_dcmColCnt(m_ColIdx.Fomura) += 1
                    m_dcmColCnt(m_ColIdx.VbCode) += 1
                End If

            End If

            ' str_code collects the line up to the comment mark, with its quotes put back;
            ' str_comment gets the rest, starting at the mark.
            Dim str_code As String = String.Empty
            Dim str_comment As String = String.Empty

            ' Splitting on the double quote leaves even indexes outside string literals and odd
            ' indexes inside them, e.g. a = "x y" ' c gives {a = , x y,  ' c}.
            Dim strCode() As String = strLine.Split(Chr(34))
            Dim idxPos As Integer

            'カウント対象をコード部にする
            For intIdx As Integer = 0 To strCode.Length - 1 Step 1
                ' A quote is put back before every piece after the first so str_code keeps the
                ' length of the line prefix it stands for.
                If intIdx > 0 Then
                    str_code += Chr(34)
                End If
                ' (intIdx + 1) Mod 2 <> 0 picks the even pieces, outside literals, where an
                ' apostrophe starts a comment; the first one found ends the code part.
                If (intIdx + 1) Mod 2 <> 0 Then
                    idxPos = strCode(intIdx).IndexOf("'")
                    If idxPos <> -1 Then
                        str_code += strCode(intIdx).Remove(idxPos)
                        ' Trace for a = "x y" ' c (13 characters): str_code becomes a = "xXy" plus
                        ' a space, 10 characters, and str_comment is ' c, 3 characters.
                        str_comment = strLine.Remove(0, str_code.Length)
                        Exit For
                    End If
                Else
                    ' Spaces inside a literal become X so the whole literal counts as one word
                    ' below, e.g. "x y" is one word, not two.
                    strCode(intIdx) = strCode(intIdx).Replace(Space(1), "X")
                End If
                str_code += strCode(intIdx)
            Next

            ' Every rewrite above keeps the length, so for each line FrmCode plus FrmCmt equals
            ' FrmChrs.
            m_dcmColCnt(m_ColIdx.FrmChrs) += strLine.Length
            m_dcmColCnt(m_ColIdx.FrmCode) += str_code.Length
            m_dcmColCnt(m_ColIdx.FrmCmt) += str_comment.Length

            If str_code <> String.Empty Then
                ' Operators are padded and brackets and commas become spaces so each name, number
                ' and operator is its own word; If(a=b,1,2) yields If, a, =, b, 1 and 2, adding 6
                ' to FmrFct and 1 to FrmIf.
                str_code = str_code.Replace("+", " + ")
                str_code = str_code.Replace("-", " - ")
                str_code = str_code.Replace("/", " / ")
                str_code = str_code.Replace("*", " * ")
                str_code = str_code.Replace("^", " ^ ")
                str_code = str_code.Replace("=", " = ")
                str_code = str_code.Replace("&", " & ")
                str_code = str_code.Replace("{", Space(1)).Replace("}", Space(1))
                str_code = str_code.Replace("(", Space(1)).Replace(")", Space(1))
                str_code = str_code.Replace(",", Space(1))

                For Each strword As String In str_code.Split(Space(1))
                    If strword.Trim = String.Empty Then Continue For
                    ' Each non-empty word, operators and numbers included, adds one to FmrFct.
                    m_dcmColCnt(m_ColIdx.FmrFct) += 1
                    ' The empty branches fall through to the keyword counter. Any other word
                    ' leaves through Continue For after it has been counted in FmrFct. The
                    ' compare ignores case.
                    If strword.Trim.ToUpper = "IF" Then
                    ElseIf strword.Trim.ToUpper = "SELECT" Then
                    ElseIf strword.Trim.ToUpper = "IIF" Then
                    ElseIf strword.Trim.ToUpper = "SWITCH" Then
                    ElseIf strword.Trim.ToUpper = "CHOOSE" Then
                    Else
                        Continue For
                    End If
                    ' Reached only for If, Select, IIf, Switch and Choose, so FrmIf counts branch
                    ' keywords.
                    m_dcmColCnt(m_ColIdx.FrmIf) += 1
                Next

            End If

        Next

    End Sub

#End Region

#Region "グリッド操作"

    '--------------------------------------------------------------------------------
    ' 関数名  : GrdAddFiles
    ' 機能    : クリスタルレポートファイルをグリッドに追加
    '--------------------------------------------------------------------------------
    Private Sub GrdAddFiles(ByVal strFiles() As String)

        Try

            ' Cleared first so that afterwards only the files passed in, new or already listed,
            ' are selected.
            Grd.SelectedIndices.Clear()
            Me.Refresh()

            Cursor.Current = Cursors.WaitCursor

            Dim blnMsg As Boolean = False
            Dim ppd As New System.Drawing.Printing.PrintDocument

            'アイテム追加
            For Each strFile As String In strFiles

                '拡張子一致チェック
                If IO.Path.GetExtension(strFile).ToLower <> ".rpt" Then
                    ' Paths whose extension is not .rpt, compared without case, are skipped and do
                    ' not set blnMsg.
                    Continue For
                End If

                '待機カーソル表示
                Cursor.Current = Cursors.WaitCursor

                'グリッド確認
                Dim intLineIdx As Integer = -1
                ' Full paths are compared without case; a file already listed is reselected
                ' instead of being added twice.
                For intLoop As Integer = 0 To Grd.Items.Count - 1
                    If Grd.Items(intLoop).SubItems(m_ColIdx.Nm).Text.ToLower = strFile.ToLower Then
                        intLineIdx = intLoop
                        Exit For
                    End If
                Next

                '追加
                If intLineIdx = -1 Then

                    'グリッド初期化
                    Dim intColCnt As Integer = GetType(m_ColIdx).GetFields.Count - 1
                    ' intColCnt is one less than the number of public fields of the enum type, and
                    ' the array holds intColCnt + 1 strings, at least one per m_ColIdx index.
                    Dim objItem(intColCnt) As String

                    'ファイルアドレスを記載
                    objItem(m_ColIdx.Nm) = strFile
                    Grd.Items.Add(New ListViewItem(objItem))

                    'カレントディレクトリを記録
                    m_ofd.InitialDirectory = IO.Path.GetDirectoryName(strFile)

                    ' The new row is the last one, and its Row text is its 1-based position, the
                    ' same rule GrdRenumber applies.
                    intLineIdx = Grd.Items.Count - 1

                    'ラインを分かりやすく。更新
                    Grd.Items(intLineIdx).SubItems(m_ColIdx.Row).Text = Grd.Items.Count

                    'トップアイテム設定
                    Grd.TopItem = Grd.Items(intLineIdx)
                End If

                ' Runs for listed and new files alike, so every .rpt path passed in ends up
                ' selected.
                Grd.SelectedIndices.Add(intLineIdx)

                ' Set for each .rpt path, new or already listed, so the warning shows only when no
                ' .rpt path was passed.
                blnMsg = True

            Next

            Grd.Select()

            RefreshSts("")

            '該当データ無しの場合 
            If blnMsg = False Then
                MsgBox("拡張子が"".rpt""のクリスタルレポートファイルを最低でも1つ以上含めて下さい。", MsgBoxStyle.OkOnly, "確認")
            End If

        Catch ex As Exception
        Finally
            ' Restores the cursor even when the empty catch has swallowed an error.
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    '--------------------------------------------------------------------------------
    ' 関数名  : GrdRenumber
    ' 機能    : 行数を再設定
    '--------------------------------------------------------------------------------
    Private Sub GrdRenumber(Optional ByVal intRowSt As Integer = 0)

        '行数を再設定
        For intLop As Integer = intRowSt To Grd.Items.Count - 1
            ' Row numbers are 1-based; pass the first changed index to renumber only the rows from
            ' there to the end.
            Grd.Items(intLop).SubItems(m_ColIdx.Row).Text = intLop + 1
        Next

    End Sub

#End Region

#Region "コピー関連"

    Private Sub tsmCopy_Click(sender As Object, e As EventArgs) Handles tsmCopySelection.Click, tsmCopyAll.Click
        ' Both copy menu items reuse the grid's key handler with Keys.None, passing on the sender
        ' that was clicked.
        Grd_KeyDown(sender, New KeyEventArgs(Keys.None))
    End Sub

#End Region

#Region "ステータス・スレッド関連"

    '--------------------------------------------------------------------------------
    ' 関数名  : RefreshSts
    ' 機能    : ステータスバー更新
    '--------------------------------------------------------------------------------
    Private Sub RefreshSts(ByVal strText As String)

        ' From a worker thread the call re-enters itself on the UI thread and waits; SS.Refresh
        ' paints the bar at once, even while the UI thread is busy.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf RefreshSts), New Object() {strText})
        Else
            tss1.Text = strText
            SS.Refresh()
        End If

    End Sub

    '--------------------------------------------------------------------------------
    ' 関数名  : GrdSetText
    ' 機能    : グリッド更新
    ' 備考    : シングルスレッド時に使用
    '--------------------------------------------------------------------------------
    Private Sub GrdSetText(ByVal intRow As Integer, intCol As Integer, ByVal strText As String)

        If Me.InvokeRequired Then
            ' Invoke blocks the worker until the cell has been written on the UI thread.
            Me.Invoke(New Action(Of Integer, Integer, String)(AddressOf GrdSetText), New Object() {intRow, intCol, strText})
        Else
            Grd.Items(intRow).SubItems(intCol).Text = strText
        End If

    End Sub
    '--------------------------------------------------------------------------------
    ' 関数名  : GrdGetText
    ' 機能    : グリッド値取得
    ' 備考    : シングルスレッド時に使用
    '--------------------------------------------------------------------------------
    Private Function GrdGetText(ByVal intRow As Integer, intCol As Integer) As String

        If Me.InvokeRequired Then
            ' Invoke spreads the outer array as the argument list, so GrdGetText2 gets the inner
            ' {row, col} array as its single Object and calls GrdGetText again on the UI thread.
            Return Me.Invoke(
                New Func(Of Object, String)(AddressOf GrdGetText2), New Object() {New Object() {intRow, intCol}})
        Else
            Return Grd.Items(intRow).SubItems(intCol).Text
        End If

    End Function

    ''' <summary>
    ''' Unpacks the row and column and returns the cell text to the waiting Invoke.
    ''' </summary>
    Private Function GrdGetText2(ByVal objPrm As Object) As String
        Dim objPrm2() As Object = objPrm
        Return GrdGetText(CInt(objPrm2(0)), CInt(objPrm2(1)))
    End Function

    '--------------------------------------------------------------------------------
    ' 関数名  : MyClock
    ' 機能    : プログレスバー制御
    '--------------------------------------------------------------------------------
    Public Sub MyClock(ByVal sender As Object)

        If Me.InvokeRequired Then
            'オーナー指定無しを直接コールすると、メインスレッド上で実行してしまう為
            Me.Invoke(New Action(Of Object)(AddressOf MyClock), New Object() {Me})
            Exit Sub
        End If

        pnlWait.SuspendLayout()

        ' Each label takes the colour and square size at its index, so m_lblWaits and m_lstSizes
        ' need at least as many entries as m_lstColors.
        For intLoop As Integer = 0 To m_lstColors.Count - 1

            m_lblWaits(intLoop).BackColor = m_lstColors(intLoop)
            m_lblWaits(intLoop).Size = New Size(m_lstSizes(intLoop), m_lstSizes(intLoop))

        Next

        pnlWait.ResumeLayout()

        'シフト１カウント分
        SyncLock m_lstColors
            ' Both lists rotate right by one, so on every tick the pattern moves one label along,
            ' e.g. colours {A, B, C} become {C, A, B}.
            Dim clrLast As Color = m_lstColors(m_lstColors.Count - 1)
            m_lstColors.RemoveAt(m_lstColors.Count - 1)
            m_lstColors.Insert(0, clrLast)
        End SyncLock
        SyncLock m_lstSizes
            Dim intLast As Integer = m_lstSizes(m_lstSizes.Count - 1)
            m_lstSizes.RemoveAt(m_lstSizes.Count - 1)
            m_lstSizes.Insert(0, intLast)
        End SyncLock

    End Sub

#End Region

#Region "暗号＆複合"

    ''' <summary>
    ''' Encrypts the UTF-8 bytes of sourceString with Rijndael at its default sizes and returns
    ''' Base64; GetDecryptString reverses it when given the same password.
    ''' </summary>
    Private Function GetEncryptString(sourceString As String, password As String) As String

        'Rijndaelオブジェクトの作成
        Dim rijndael As New RijndaelManaged()

        '鍵を生成する
        Dim key() As Byte = Nothing
        Dim iv() As Byte = Nothing
        ' Key and IV both come from the password alone, so decryption can rebuild exactly the same
        ' pair.
        GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)
        '鍵を設定する
        rijndael.Key = key
        rijndael.IV = iv

        '文字列をバイト型配列に変換する
        Dim strBytes As Byte() = Encoding.UTF8.GetBytes(sourceString)

        '暗号化する
        Dim encBytes As Byte()
        Dim encryptor As ICryptoTransform = rijndael.CreateEncryptor()
        encBytes = encryptor.TransformFinalBlock(
            strBytes, 0, strBytes.Length)
        encryptor.Dispose()

        'Base64で文字列に変換して結果を返す
        Return Convert.ToBase64String(encBytes)

    End Function

    ''' <summary>
    ''' Convert.FromBase64String throws when sourceString is not Base64, and nothing here catches
    ''' it.
    ''' </summary>
    Private Function GetDecryptString(sourceString As String, password As String) As String

        'Rijndaelオブジェクトの作成
        Dim rijndael As New RijndaelManaged()

        '鍵を生成する
        Dim key() As Byte = Nothing
        Dim iv() As Byte = Nothing
        ' Must use the same derivation as encryption; any change to sizes, salt or iteration count
        ' stops earlier output from decrypting.
        GenerateKeyFromPassword(password, rijndael.KeySize, key, rijndael.BlockSize, iv)
        '鍵を設定する
        rijndael.Key = key
        rijndael.IV = iv

        'Base64で文字列をバイト型配列に戻す
        Dim encBytes As Byte() = Convert.FromBase64String(sourceString)

        '複号化する
        Dim decBytes As Byte()
        Dim decryptor As ICryptoTransform = rijndael.CreateDecryptor()
        decBytes = decryptor.TransformFinalBlock(
            encBytes, 0, encBytes.Length)
        decryptor.Dispose()

        '複号化されたものを文字列に変換
        Return Encoding.UTF8.GetString(decBytes)

    End Function

    ''' <summary>
    ''' Derives bytes with PBKDF2 from the password and a fixed salt; the key takes the first
    ''' keySize \ 8 bytes and the IV the next blockSize \ 8, e.g. 32 and then 16 at Rijndael's
    ''' default 256-bit key and 128-bit block.
    ''' </summary>
    Private Sub GenerateKeyFromPassword(password As String, keySize As Integer, ByRef key() As Byte, blockSize As Integer, ByRef iv() As Byte)

        'ソルト（8バイト以上）
        Dim salt As Byte() = Encoding.UTF8.GetBytes("NorretraTalvivio")
        'Rfc2898DeriveBytesオブジェクトを作成する
        Dim deriveBytes As New Rfc2898DeriveBytes(password, salt)
        '反復処理回数を指定する デフォルトで1000回
        deriveBytes.IterationCount = 1000

        'キーを取得する
        key = deriveBytes.GetBytes(keySize \ 8)

        '初期化ベクタを生成する
        iv = deriveBytes.GetBytes(blockSize \ 8)

    End Sub

#End Region

    'グリッド列
    Private Enum m_ColIdx As Integer
        ''' <summary>
        ''' Each value is both a subitem index of Grd and an index of m_dcmColCnt; GrdAddFiles sizes
        ''' new rows from the member count, so values must stay 0-based and without gaps.
        ''' </summary>
        Row = 0
        Nm = 1
        Tbl = 2
        TblMem = 3
        Sec = 4
        Grp = 5
        Sort = 6
        FilFmr = 7
        FilPrm = 8
        FilSum = 9
        FilSql = 10
        All = 11
        Line = 12
        LineS = 13
        LineV = 14
        LineH = 15
        Box = 16
        Txt = 17
        Fix = 18
        Fil = 19
        SRpt = 20
        BFil = 21
        Chart = 22
        Cros = 23
        Map = 24
        Olap = 25
        Pic = 26
        EdtCnt = 27
        TtlTm = 28
        DtCre = 29
        DtUpd = 30
        Ppi = 31
        PmUp = 32
        PmDw = 33
        PmLt = 34
        PmRt = 35
        ''' <summary>
        ''' Fomura counts non-SQL formula lines, and CrCode and VbCode split that same count by
        ''' syntax, so Fomura equals CrCode plus VbCode.
        ''' </summary>
        Fomura = 36
        CrCode = 37
        VbCode = 38
        FmrFct = 39
        FrmIf = 40
        ''' <summary>
        ''' FrmRows, FrmChrs, FrmCode and FrmCmt also take SQL expression lines, unlike Fomura.
        ''' </summary>
        FrmRows = 41
        FrmChrs = 42
        FrmCode = 43
        FrmCmt = 44
        FrmRto = 45
        St = 46
        Ed = 47
        Sts = 48
        Cmt = 49
    End Enum

End Class
