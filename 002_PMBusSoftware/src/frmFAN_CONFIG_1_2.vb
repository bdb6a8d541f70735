' Builds one configuration byte from six groups of check boxes, sends it through the adapter
' gateway and keeps its hex form in a shared variable. Each checklist acts like a radio group,
' because its ItemCheck handler clears the other items whenever one is checked. The Apply handler
' first requires a checked item in every group. It then maps each checked index to bit values,
' packs the eight Booleans into a byte and passes that byte as a two-digit hex string with the
' adapter address. A non-empty string from the call is shown as an error, and the form then
' closes.
Imports System.Math
Public Class frmFAN_CONFIG_1_2

    Private Sub btnAPPLY_FAN_CONFIG_1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAPPLY_FAN_CONFIG_1_2.Click
        ' Without these checks an empty group would still produce bits: a single-bit group would
        ' read as 1 and a two-bit group would keep the array default of 0.
        If chkLstBit7.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit6.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit5_4.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit3.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit2.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit1_0.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If

        Dim sArrBit(7) As Boolean 'MEG2K1X1DLL.SendByte Input Array
        Dim sTemp1 As String
        Dim sTemp2 As String

        '**********************************************
        'Bit7
        '**********************************************
        If chkLstBit7.GetItemChecked(0) = True Then
            ' In every single-bit group, item 0 means 0 and any other checked item means 1.
            sArrBit(7) = False
        Else
            sArrBit(7) = True
        End If

        'Bit6
        If chkLstBit6.GetItemChecked(0) = True Then
            sArrBit(6) = False
        Else
            sArrBit(6) = True
        End If

        'Bit5_4
        If chkLstBit5_4.GetItemChecked(0) = True Then
            ' The item index 0 to 3 is the two-bit field value written in binary, so item 2 gives
            ' bit5 = 1 and bit4 = 0.
            sArrBit(5) = False
            sArrBit(4) = False
        ElseIf chkLstBit5_4.GetItemChecked(1) = True Then
            sArrBit(5) = False
            sArrBit(4) = True
        ElseIf chkLstBit5_4.GetItemChecked(2) = True Then
            sArrBit(5) = True
            sArrBit(4) = False
        ElseIf chkLstBit5_4.GetItemChecked(3) = True Then
            sArrBit(5) = True
            sArrBit(4) = True
        End If

        'Bit3
        If chkLstBit3.GetItemChecked(0) = True Then
            sArrBit(3) = False
        Else
            sArrBit(3) = True
        End If

        'Bit2
        If chkLstBit2.GetItemChecked(0) = True Then
            sArrBit(2) = False
        Else
            sArrBit(2) = True
        End If

        'Bit1_0
        If chkLstBit1_0.GetItemChecked(0) = True Then
            sArrBit(1) = False
            sArrBit(0) = False
        ElseIf chkLstBit1_0.GetItemChecked(1) = True Then
            sArrBit(1) = False
            sArrBit(0) = True
        ElseIf chkLstBit1_0.GetItemChecked(2) = True Then
            sArrBit(1) = True
            sArrBit(0) = False
        ElseIf chkLstBit1_0.GetItemChecked(3) = True Then
            sArrBit(1) = True
            sArrBit(0) = True
        End If

        'Bool() to BitArray
        Dim bitArrSend As System.Collections.BitArray
        ' Array index n becomes bit n of the packed value, so index 0 is the least significant
        ' bit; for example, only bits 7 and 2 set gives 0x84.
        bitArrSend = New System.Collections.BitArray(sArrBit)

        'BitArray to Byte()
        Dim sArrSend(0) As Byte
        ' CopyTo fills the single byte from the eight Booleans; the line below stores that byte
        ' with a "0x" prefix in the shared state before anything is sent, so it changes even if
        ' the send later fails.
        bitArrSend.CopyTo(sArrSend, 0)

        '存到global變數
        sStateFAN_CONFIG_1_2 = "0x" & sArrSend(0).ToString("X2")


        'Byte() to Hex String
        sTemp1 = ""
        sTemp2 = ""
        ' The gateway takes the byte as two uppercase hex digits without a prefix, such as "84";
        ' the address comes from the shared sAdapAddr parsed as hex, followed by two fixed byte
        ' arguments.
        sTemp2 = sArrSend(0).ToString("X2")

        ''LV_Function 
        sTemp1 = g_GW.MEG2K1X1Function.FAN_CONFIG_1_2( _
            Convert.ToByte(sAdapAddr, 16), _
            Convert.ToByte("80", 16), _
            Convert.ToByte("00", 16), _
            sTemp2, False, True)

        'chk if error
        If sTemp1 <> "" Then
            ' The gateway signals failure by returning message text, and an empty string means
            ' success.
            MsgBox("Error :" + sTemp1, , "Management System")
        End If
        ' The form closes whether or not an error was reported, so the user must reopen it to
        ' retry.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing here sends nothing and leaves the shared state string unchanged.
    ''' </summary>
    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL_FAN_CONFIG_1_2.Click
        Me.Close()
    End Sub

    Private Sub chkLstBit7_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit7.ItemCheck
        If e.NewValue = CheckState.Checked Then
            ' SetItemChecked raises ItemCheck again for each cleared item, but with Unchecked as
            ' the new value, so this branch does not run again and the loop does not recurse.
            For index As Integer = 0 To chkLstBit7.Items.Count - 1
                If index <> e.Index Then
                    chkLstBit7.SetItemChecked(index, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit6_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit6.ItemCheck
        If e.NewValue = CheckState.Checked Then
            ' Same one-of-many rule as the bit 7 group, applied to the bit 6 list.
            For index As Integer = 0 To chkLstBit6.Items.Count - 1
                If index <> e.Index Then
                    chkLstBit6.SetItemChecked(index, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit5_4_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit5_4.ItemCheck
        If e.NewValue = CheckState.Checked Then
            ' In the two-bit groups this keeps exactly one of the four codes selected, so the
            ' ElseIf chain in Apply sees only one match.
            For index As Integer = 0 To chkLstBit5_4.Items.Count - 1
                If index <> e.Index Then
                    chkLstBit5_4.SetItemChecked(index, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit3_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit3.ItemCheck
        If e.NewValue = CheckState.Checked Then
            For index As Integer = 0 To chkLstBit3.Items.Count - 1
                If index <> e.Index Then
                    chkLstBit3.SetItemChecked(index, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit2_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit2.ItemCheck
        If e.NewValue = CheckState.Checked Then
            For index As Integer = 0 To chkLstBit2.Items.Count - 1
                If index <> e.Index Then
                    chkLstBit2.SetItemChecked(index, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit1_0_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit1_0.ItemCheck
        If e.NewValue = CheckState.Checked Then
            ' Keeping one choice here means the bit 1 and bit 0 mapping in Apply never depends on
            ' which of several checked items comes first.
            For index As Integer = 0 To chkLstBit1_0.Items.Count - 1
                If index <> e.Index Then
                    chkLstBit1_0.SetItemChecked(index, False)
                End If
            Next
        End If
    End Sub
End Class
