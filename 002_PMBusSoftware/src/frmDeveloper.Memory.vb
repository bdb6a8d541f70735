' Button handlers that send store, restore and password commands through the shared
' g_GW.MEG2K1X1Function gateway to the device at the hex address in sAdapAddr. Each handler shows
' any non-empty error string in a message box and stops. The code commands send the text of their
' matching text box as payload, and the store-all and restore-all commands send none. The password
' handler is the one that chains calls: it sends the password, waits about half a second, reads a
' status, and uses bit 6 to set the shared isDevPwdPassed flag and enable the manufacturer send
' button.
Partial Public Class frmDeveloper
    Inherits System.Windows.Forms.Form

    Private Sub btnRESTORE_DEFAULT_CODE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRESTORE_DEFAULT_CODE.Click
        Dim strErr As String = ""
        Dim sendData As String

        ' The text box value is passed on unchanged; nothing here checks its length or format.
        sendData = txtRESTORE_DEFAULT_CODE.Text

        ' sAdapAddr and the literal byte strings are parsed as base 16, so a non-hex sAdapAddr
        ' makes Convert.ToByte throw before anything is sent, and a value above FF overflows.
        strErr = g_GW.MEG2K1X1Function.RESTORE_DEFAULT_CODE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), sendData, False, True)

        ' An empty string from the gateway means success; any other text is shown and the handler
        ' exits.
        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

    End Sub

    Private Sub btnSTORE_USER_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTORE_USER_ALL.Click
        Dim strErr As String = ""

        ' Unlike the code commands, this call carries no payload and passes False for both
        ' trailing flags.
        strErr = g_GW.MEG2K1X1Function.STORE_USER_ALL(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("0A", 16), False, False)

        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

    End Sub

    Private Sub btnSTORE_USER_CODE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTORE_USER_CODE.Click
        Dim strErr As String = ""
        Dim sendData As String

        sendData = txtSTORE_USER_CODE.Text

        strErr = g_GW.MEG2K1X1Function.STORE_USER_CODE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), sendData, False, True)

        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

    End Sub


    Private Sub btnRESTORE_USER_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRESTORE_USER_ALL.Click
        Dim strErr As String = ""

        strErr = g_GW.MEG2K1X1Function.RESTORE_USER_ALL(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("0A", 16), False, False)

        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

    End Sub

    Private Sub btnRESTORE_USER_CODE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRESTORE_USER_CODE.Click
        Dim strErr As String = ""
        Dim sendData As String
        sendData = txtRESTORE_USER_CODE.Text

        strErr = g_GW.MEG2K1X1Function.RESTORE_USER_CODE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), sendData, False, True)

        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

    End Sub

    Private Sub btnMANUFACTURER_Read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMANUFACTURER_Read.Click

    End Sub

    Private Sub btnSend_PASSWORD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend_PASSWORD.Click
        ' The slot count of the model chosen by GetModelNameSelectedIndex decides whether the
        ' password command may be sent.
        Dim objInfoModel As InfoModel = GlobalData.listInfoModel.Item(GetModelNameSelectedIndex)
        Dim iModelNum As Integer = objInfoModel.GetSlotAmount

        ' A model with exactly one slot is refused before any device traffic.
        If iModelNum = 1 Then
            MessageBox.Show("Single Output Model: PASSWORD not supported now.")
            Exit Sub
        End If
        Dim strErr As String = ""
        Dim sendData As String
        ' Left as Nothing here; STATUS_CML is expected to supply the bits read at index 6 below.
        Dim bitRead As BitArray = Nothing

        sendData = txtPassword.Text
        ' Unlike the other commands in this file, PASSWORD passes True for the first trailing
        ' flag.
        strErr = g_GW.MEG2K1X1Function.PASSWORD(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sendData, True, True)

        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

        ' Five passes of 100 ms give the device about 500 ms after the password before its status
        ' is read, and DoEvents keeps the form repainting during the wait on the UI thread.
        For index As Integer = 0 To 4 Step 1
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next

        strErr = g_GW.MEG2K1X1Function.STATUS_CML(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), bitRead, False, False)

        If strErr <> "" Then
            MsgBox("Error :" & strErr, MsgBoxStyle.OkOnly, "Management System")
            Exit Sub
        End If

        ' A set bit 6 leaves isDevPwdPassed False and the manufacturer send button untouched; a
        ' clear bit marks the password as accepted and enables that button.
        If bitRead(6) Then
            isDevPwdPassed = False
        Else
            isDevPwdPassed = True
            btnMANUFACTURER_Send.Enabled = True
        End If

    End Sub
End Class
