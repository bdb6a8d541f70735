''' <summary>
''' Log window form: the clear button empties the log text box, and the checkbox copies its checked
''' state into the shared bSimplicity flag on every change.
''' </summary>
Public Class frmLOG

    Private Sub btnClear_FrmLog_Click(sender As System.Object, e As System.EventArgs) Handles btnClear_FrmLog.Click
        txtFrmLog.Clear()
    End Sub

    Private Sub chkSimplicity_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSimplicity.CheckedChanged
        If chkSimplicity.Checked Then
            bSimplicity = True
        Else
            bSimplicity = False
        End If
    End Sub

End Class
