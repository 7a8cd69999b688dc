''' <summary>
''' Closes this caution form when its close button is clicked.
''' </summary>
Public Class FrmCaution
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
