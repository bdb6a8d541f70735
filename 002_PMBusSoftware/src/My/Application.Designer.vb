Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The default instance of frmMain is the main form, because the layouts reach
        ''' frmMain.Timer_ScanAddr through it.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PMBus_Software.frmMain
        End Sub

    End Class

End Namespace
