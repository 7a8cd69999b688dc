' Lets code on a worker thread update the status bar, read and write grid cells, ask a Yes/No
' question and animate the wait panel. Each method checks InvokeRequired and, when called off the
' UI thread, calls itself again through Me.Invoke, so the control work runs on the UI thread. The
' two functions go through helper overloads that take one Object and unpack an array from it. The
' column enum supplies the sub-item indexes for GrdSetText and GrdGetText.
Option Strict On
Option Explicit On

Partial Public Class FrmCrResizer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions of the grid's sub-items; callers pass them as intCol to GrdSetText and GrdGetText.
    ''' </summary>
    Private Enum m_ColIdx As Integer
        Row = 0
        Nm = 1
        Ppi = 2
        SRpt = 3
        St = 4
        Ed = 5
        Sts = 6
        Cmt = 7
    End Enum

#Region "UI処理"

    Private Sub RefreshSts(ByVal strText As String)
        If Me.InvokeRequired Then

            ' Invoke blocks until the UI thread has run this same method with the same text, and
            ' then the worker returns.
            Me.Invoke(New Action(Of String)(AddressOf RefreshSts), New Object() {strText})

            Exit Sub
        End If

        Me.tss1.Text = strText
        ' Repaints the status strip now instead of waiting for a later paint message.
        Me.SS.Refresh()
    End Sub

    Private Sub GrdSetText(ByVal intRow As Integer, ByVal intCol As Integer, ByVal strText As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer, Integer, String)(AddressOf GrdSetText), New Object() {intRow, intCol, strText})
            Exit Sub
        End If

        Me.Grd.Items(intRow).SubItems(intCol).Text = strText
    End Sub

    Private Function GrdGetText(ByVal intRow As Integer, ByVal intCol As Integer) As String
        If Me.InvokeRequired Then
            ' Row and column are packed into an array inside another array, because Invoke spreads
            ' its outer array over the delegate's parameters and this Func takes only one;
            ' GrdGetText2 unpacks them and calls back on the UI thread.
            Return CStr(Me.Invoke(New Func(Of Object, String)(AddressOf GrdGetText2), New Object() {New Object() {intRow, intCol}}))
        End If
        Return Me.Grd.Items(intRow).SubItems(intCol).Text
    End Function

    Private Function GrdGetText2(ByVal objPrm As Object) As String
        Dim aryList As Object() = CType(objPrm, Object())
        Return GrdGetText(CInt(aryList(0)), CInt(aryList(1)))
    End Function

    Private Function MsgBoxReturn(ByVal strText As String) As DialogResult
        If Me.InvokeRequired Then
            ' The question text is packed for the same reason as in GrdGetText; the result comes
            ' back from Invoke as Object and is cast again.
            Return CType(Me.Invoke(New Func(Of Object, DialogResult)(AddressOf MsgBoxReturn2), New Object() {New Object() {strText}}), DialogResult)
        End If
        ' MsgBoxResult.Yes and No (6 and 7) have the same values as DialogResult.Yes and No, so
        ' the cast keeps the answer.
        Return CType(MsgBox(strText, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "確認"), DialogResult)
    End Function

    Private Function MsgBoxReturn2(ByVal objPrm As Object) As DialogResult
        Dim aryList As Object() = CType(objPrm, Object())
        Return MsgBoxReturn(CStr(aryList(0)))
    End Function

    Public Sub MyClock(ByVal sender As Object)

        If Me.InvokeRequired Then
            ' The sender argument is never read; Me only fills the one parameter slot.
            Me.Invoke(New Action(Of Object)(AddressOf MyClock), New Object() {Me})
            Exit Sub
        End If

        Me.pnlWait.SuspendLayout()

        ' Label i takes colour i and a square of size i from the two lists on each tick.
        For intCnt As Integer = 0 To m_lstColors.Count - 1
            m_lblWaits(intCnt).BackColor = m_lstColors(intCnt)
            m_lblWaits(intCnt).Size = New Size(m_lstSizes(intCnt), m_lstSizes(intCnt))
        Next

        Me.pnlWait.ResumeLayout()

        ' Rotates by one: colours A,B,C become C,A,B, so on the next tick each label takes its
        ' neighbour's previous colour and the pattern moves along the labels.
        SyncLock (m_lstColors)
            Dim clr As Color = m_lstColors(m_lstColors.Count - 1)
            m_lstColors.RemoveAt(m_lstColors.Count - 1)
            m_lstColors.Insert(0, clr)
        End SyncLock

        SyncLock (m_lstSizes)
            Dim intSize As Integer = m_lstSizes(m_lstSizes.Count - 1)
            m_lstSizes.RemoveAt(m_lstSizes.Count - 1)
            m_lstSizes.Insert(0, intSize)
        End SyncLock

    End Sub

#End Region

End Class
