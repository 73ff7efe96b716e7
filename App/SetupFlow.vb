''' <summary>
''' The setup flow: product details, removing an earlier install, installation type, SQL Server.
''' </summary>
Public Module SetupFlow
    ''' <summary>
    ''' Runs the setup screens in turn; returns False where the flow stops.
    ''' </summary>
    Public Function Run() As Boolean
        Dim selection As Integer

        Try
            Utils.ProductInfomation = Utils.ReadProductDetails()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        If Utils.ProductInfomation.UninstallProduct AndAlso Not New UninstallProduct().RemoveProduct(Utils.ProductInfomation.Name) Then
            Return False
        End If

        Using f As New frmInstallationType(Utils.ProductInfomation.Name)
            f.ShowDialog()
            selection = f.Selection
        End Using
        If selection = -1 Then Return False

        ' 2 is a client, which connects to a server that is already running.
        If Utils.ProductInfomation.SQLRequired AndAlso selection <> 2 Then
            Using s As New frmSelect
                If s.ShowDialog() <> DialogResult.OK Then Return False
                Using f As New frmSQLInstall
                    ' Setup starts once the form is up, so that its exit can close the form.
                    AddHandler f.Shown, Sub() f.InitForm(s)
                    f.ShowDialog()
                    Return f.Installed
                End Using
            End Using
        End If
        Return True
    End Function
End Module
