''' <summary>
''' Asks how setup logs in to the new SQL Server instance; the password goes into Utils.password.
''' </summary>
Public Class frmSelect

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Utils.password = txtPassword.Text
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
