''' <summary>
''' Edits configuration bytes that are shown as hex text in labels, and sends fan speed values. Each
''' Select handler drops the label's first two characters and expands the remaining hex digits into
''' a bit string. It then pre-checks the items of a new dialog's checklists to match those bits and
''' shows the dialog modally. The label text is copied into a shared state variable before the
''' dialog opens, and whatever that variable holds after the dialog closes becomes the label's new
''' text. The Apply handlers send an up-down control's value, with the adapter address, through the
''' gateway object and report any error string it returns.
''' </summary>
Public Class frmCommonSettings
    Private Sub btnSelectCAPABILITY_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectCAPABILITY.Click
        Dim frmCapa As New frmCAPABILITY()
        ' The first two characters are dropped before hex parsing; text shorter than two
        ' characters makes Substring throw.
        Dim sBoxText As String = lbCAPABILITY.Text.Substring(2)
        Dim hexStr As New System.Text.StringBuilder
        Dim binary As String

        '1.Change "sBoxTest" to string of binary digits
        For Each c As Char In sBoxText
            ' Each hex digit becomes exactly four bits, padded on the left. For example, "0xA3"
            ' leaves "A3": 'A' is 10, giving "1010", and '3' gives "11", padded to "0011", so the
            ' result is "10100011". Any non-hex character makes Convert.ToInt32 throw.
            hexStr.Append(Convert.ToString(Convert.ToInt32(c, 16), 2).PadLeft(4, "0"))
        Next
        binary = hexStr.ToString()

        ' Index 0 is the most significant bit, so string index i is bit 7-i of the byte. Each
        ' single-bit list checks item 0 for a clear bit and item 1 for a set bit.
        If binary(0) = "0" Then frmCapa.chkLstBit7.SetItemChecked(0, True) Else frmCapa.chkLstBit7.SetItemChecked(1, True)
        ' Bits 6 and 5 are read as a pair: 00 checks item 0 and 01 checks item 1.
        If binary(1) = "0" And binary(2) = "0" Then
            frmCapa.chkLstBit6_5.SetItemChecked(0, True)
        ElseIf binary(1) = "0" And binary(2) = "1" Then
            frmCapa.chkLstBit6_5.SetItemChecked(1, True)
        ElseIf binary(1) = "1" And binary(2) = "0" Then
        ElseIf binary(1) = "1" And binary(2) = "1" Then
        End If
        If binary(3) = "0" Then frmCapa.chkLstBit4.SetItemChecked(0, True) Else frmCapa.chkLstBit4.SetItemChecked(1, True)
        If binary(4) = "0" Then frmCapa.chkLstBit3.SetItemChecked(0, True) Else frmCapa.chkLstBit3.SetItemChecked(1, True)
        If binary(5) = "0" Then
        Else
        End If
        If binary(6) = "0" Then
        Else
        End If
        If binary(7) = "0" Then
        Else
        End If

        ' The dialog works on this shared variable, so it must be set before ShowDialog for the
        ' dialog to see the current value.
        sStateCAPABILITY = lbCAPABILITY.Text
        ' ShowDialog blocks until the dialog closes, so the next line reads the variable only
        ' after the user is finished.
        frmCapa.ShowDialog()
        lbCAPABILITY.Text = sStateCAPABILITY
    End Sub
    
    Private Sub btnSelectON_OFF_CONFIG_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectON_OFF_CONFIG.Click
        Dim frmONOFF As New frmON_OFF_CONFIG()
        Dim sBoxText As String = lbON_OFF_CONFIG.Text.Substring(2)
        Dim hexStr As New System.Text.StringBuilder
        Dim binary As String

        '1.Change "sBoxTest" to string of binary digits
        For Each c As Char In sBoxText
            hexStr.Append(Convert.ToString(Convert.ToInt32(c, 16), 2).PadLeft(4, "0"))
        Next
        binary = hexStr.ToString()

        '2.Use ChecklistBox's item-checked to apply state
        If binary(3) = "0" Then frmONOFF.chkLstBit4.SetItemChecked(0, True) Else frmONOFF.chkLstBit4.SetItemChecked(1, True)
        If binary(4) = "0" Then frmONOFF.chkLstBit3.SetItemChecked(0, True) Else frmONOFF.chkLstBit3.SetItemChecked(1, True)
        If binary(5) = "0" Then frmONOFF.chkLstBit2.SetItemChecked(0, True) Else frmONOFF.chkLstBit2.SetItemChecked(1, True)
        If binary(6) = "0" Then frmONOFF.chkLstBit1.SetItemChecked(0, True) Else frmONOFF.chkLstBit1.SetItemChecked(1, True)
        If binary(7) = "0" Then frmONOFF.chkLstBit0.SetItemChecked(0, True) Else frmONOFF.chkLstBit0.SetItemChecked(1, True)

        sStateON_OFF_CONFIG = lbON_OFF_CONFIG.Text
        frmONOFF.ShowDialog()
        lbON_OFF_CONFIG.Text = sStateON_OFF_CONFIG
    End Sub

    Private Sub btnSelectFAN_CONFIG_1_2_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFAN_CONFIG_1_2.Click
        Dim frmFAN As New frmFAN_CONFIG_1_2()
        Dim sBoxText As String = lbFAN_CONFIG_1_2.Text.Substring(2)
        Dim hexStr As New System.Text.StringBuilder
        Dim binary As String

        For Each c As Char In sBoxText
            hexStr.Append(Convert.ToString(Convert.ToInt32(c, 16), 2).PadLeft(4, "0"))
        Next
        binary = hexStr.ToString()

        If binary(0) = "0" Then frmFAN.chkLstBit7.SetItemChecked(0, True) Else frmFAN.chkLstBit7.SetItemChecked(1, True)
        If binary(1) = "0" Then frmFAN.chkLstBit6.SetItemChecked(0, True) Else frmFAN.chkLstBit6.SetItemChecked(1, True)
        ' The two-bit field's value 0 to 3 is used directly as the item index; for example, bits
        ' "10" check item 2.
        If binary(2) = "0" And binary(3) = "0" Then
            frmFAN.chkLstBit5_4.SetItemChecked(0, True)
        ElseIf binary(2) = "0" And binary(3) = "1" Then
            frmFAN.chkLstBit5_4.SetItemChecked(1, True)
        ElseIf binary(2) = "1" And binary(3) = "0" Then
            frmFAN.chkLstBit5_4.SetItemChecked(2, True)
        ElseIf binary(2) = "1" And binary(3) = "1" Then
            frmFAN.chkLstBit5_4.SetItemChecked(3, True)
        End If
        If binary(4) = "0" Then frmFAN.chkLstBit3.SetItemChecked(0, True) Else frmFAN.chkLstBit3.SetItemChecked(1, True)
        If binary(5) = "0" Then frmFAN.chkLstBit2.SetItemChecked(0, True) Else frmFAN.chkLstBit2.SetItemChecked(1, True)
        ' Bits 1 and 0 form a second two-bit field, mapped the same way as bits 5 and 4.
        If binary(6) = "0" And binary(7) = "0" Then
            frmFAN.chkLstBit1_0.SetItemChecked(0, True)
        ElseIf binary(6) = "0" And binary(7) = "1" Then
            frmFAN.chkLstBit1_0.SetItemChecked(1, True)
        ElseIf binary(6) = "1" And binary(7) = "0" Then
            frmFAN.chkLstBit1_0.SetItemChecked(2, True)
        ElseIf binary(6) = "1" And binary(7) = "1" Then
            frmFAN.chkLstBit1_0.SetItemChecked(3, True)
        End If

        sStateFAN_CONFIG_1_2 = lbFAN_CONFIG_1_2.Text
        frmFAN.ShowDialog()
        lbFAN_CONFIG_1_2.Text = sStateFAN_CONFIG_1_2
    End Sub

    Private Sub btnApplyFAN_COMMAND_1_Click(sender As System.Object, e As System.EventArgs) Handles btnApplyFAN_COMMAND_1.Click
        Dim ErrMsg As String = ""
        Dim fan1 As Decimal = nudFAN_COMMAND_1.Value
        ' The adapter address is parsed as a hex byte, and the constants 0x80 and 0x02 are passed
        ' unchanged with the up-down value. An empty returned string means no error.
        ErrMsg = g_GW.MEG2K1X1Function.FAN_COMMAND_1(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("02", 16), fan1, False, True)
        If ErrMsg <> "" Then
            MsgBox("Error :" & ErrMsg, , "Management System")
            Exit Sub
        End If
    End Sub
    Private Sub btnApplyFAN_COMMAND_2_Click(sender As System.Object, e As System.EventArgs) Handles btnApplyFAN_COMMAND_2.Click
        Dim ErrMsg As String = ""
        Dim fan2 As Decimal = nudFAN_COMMAND_2.Value
        ' Same sequence as the fan 1 handler, but it uses the second up-down control and the
        ' FAN_COMMAND_2 call.
        ErrMsg = g_GW.MEG2K1X1Function.FAN_COMMAND_2(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("02", 16), fan2, False, True)
        If ErrMsg <> "" Then
            MsgBox("Error :" & ErrMsg, , "Management System")
            Exit Sub
        End If
    End Sub

End Class
