''' <summary>
''' Closes the dialog with OK from the continue button or Cancel from the cancel button, so the
''' caller can read the choice from DialogResult.
''' </summary>
Public Class FrmCrConnect

    '続行ボタン押下時
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    'キャンセルボタン押下時
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
