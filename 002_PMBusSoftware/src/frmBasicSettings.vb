''' <summary>
''' Form that pushes threshold values typed into its text boxes to a device through
''' g_GW.MEG2K1X1Function, with one call per limit. The output-threshold handler reads each box and
''' converts the text to Decimal. It then sends the value along with the adapter address parsed from
''' the shared hexadecimal string sAdapAddr and two fixed byte arguments. Each call returns an empty
''' string on success or error text, which is shown in a message box. A connection error clicks
''' frmMain's disconnect button, and the input and PFC handlers have empty bodies.
''' </summary>
Public Class frmBasicSettings

    ''' <summary>
    ''' Sends the output limits one at a time in a fixed order. A failed step is reported and the
    ''' next one still runs, except for the connection case below. A limit that is not a number is
    ''' reported and ends the sends there.
    ''' </summary>
    Private Sub btnSend_OutputThreshold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend_OutputThreshold.Click
        ' Disabling the group box keeps its button from being clicked again while the seven sends
        ' run in sequence. The last line of the handler turns it back on after normal completion
        ' and after a caught cast error.
        gbOutputThresholds.Enabled = False
        Dim sRes As String
        Try

        ' The String-to-Decimal assignment is an implicit conversion, so text such as "abc" or an
        ' empty box throws InvalidCastException and jumps to the Catch. Limits earlier in the list
        ' have then already been sent, and later ones are not.
        Dim IOUT_OC_FAULT_LIMIT As Decimal = txtIOUT_OC_FAULT_LIMIT.Text

        ' sAdapAddr is parsed as hexadecimal, so "5A" becomes 90. The literals "80" and "02" parse
        ' to 128 and 2, and every limit call passes them unchanged.
        sRes = g_GW.MEG2K1X1Function.IOUT_OC_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    IOUT_OC_FAULT_LIMIT)
        ' An empty return string means the call succeeded, and any other text is the error to
        ' show.
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
        Else

        End If

        Dim VOUT_OV_WARN_LIMIT As Decimal = txtVOUT_OV_WARN_LIMIT.Text

        sRes = g_GW.MEG2K1X1Function.VOUT_OV_WARN_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    VOUT_OV_WARN_LIMIT)
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
            ' Only this step checks for a connection error. A message containing "Connection"
            ' (case-sensitive) clicks the main form's disconnect button and returns at once, so
            ' the five remaining limits are not sent.
            If sRes.Contains("Connection") Then
                frmMain.btnDisConn.PerformClick()
                Exit Sub
            End If
        Else

        End If

        Dim VOUT_OV_FAULT_LIMIT As Decimal = txtVOUT_OV_FAULT_LIMIT.Text

        sRes = g_GW.MEG2K1X1Function.VOUT_OV_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    VOUT_OV_FAULT_LIMIT)
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
        Else

        End If

        Dim VOUT_UV_WARN_LIMIT As Decimal = txtVOUT_UV_WARN_LIMIT.Text

        sRes = g_GW.MEG2K1X1Function.VOUT_UV_WARN_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    VOUT_UV_WARN_LIMIT)
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
        Else

        End If

        Dim VOUT_UV_FAULT_LIMIT As Decimal = txtVOUT_UV_FAULT_LIMIT.Text

        sRes = g_GW.MEG2K1X1Function.VOUT_UV_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    VOUT_UV_FAULT_LIMIT)
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
        Else

        End If

        Dim OT_FAULT_LIMIT As Decimal = txtOT_FAULT_LIMIT.Text

        sRes = g_GW.MEG2K1X1Function.OT_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    OT_FAULT_LIMIT)
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
        Else

        End If

        Dim UT_FAULT_LIMIT As Decimal = txtUT_FAULT_LIMIT.Text

        sRes = g_GW.MEG2K1X1Function.UT_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), _
                                    Convert.ToByte("02", 16), _
                                    UT_FAULT_LIMIT)
        If (sRes <> "") Then
            MsgBox("Error :" & sRes, MsgBoxStyle.OkOnly, "Management System")
        Else

        End If

        Catch ex As InvalidCastException
            ' After the cast error message is shown, execution continues past End Try, so the
            ' group box is enabled again.
            MsgBox("Error :" & ex.Message, MsgBoxStyle.OkOnly, "Management System")
        End Try
        gbOutputThresholds.Enabled = True
    End Sub

    ''' <summary>
    ''' Clicking this button does nothing because the handler body is empty.
    ''' </summary>
    Private Sub btnSend_InputThreshold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend_InputThreshold.Click

    End Sub

    ''' <summary>
    ''' Clicking this button does nothing because the handler body is empty.
    ''' </summary>
    Private Sub btnSend_PFCThreshold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend_PFCThreshold.Click

    End Sub
End Class
