Public Class frmAbout

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbAppVer.Text = "Application revision release version v03.16"
        ' Chr(13) & Chr(10) is a carriage return and line feed, putting the rights notice on its
        ' own line.
        lbCopyright.Text = "Copyright © 2022 Northwind Power Co." & (Chr(13) & Chr(10) & "All Rights Reserved.")
    End Sub
End Class
