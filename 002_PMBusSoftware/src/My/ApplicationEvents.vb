Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Login first. Account GUI shows ManageAccount and ends with it; System GUI creates the
        ''' gateway and goes on to the main form. No good login ends the program.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim account As New UserAccount
            Dim login As New frmLogin(account)
            login.ShowDialog()
            If Not login.LoginOK Then
                e.Cancel = True
            ElseIf login.rbAccountGUI.Checked Then
                Dim manage As New ManageAccount(account)
                manage.ShowDialog()
                e.Cancel = True
            Else
                g_GW = New PMBus_Middleware.C_IO
            End If
        End Sub

    End Class

End Namespace
