''' <summary>
''' Builds a capability byte from four checked lists, each acting as a single-choice group, and
''' sends it through g_GW.MEG2K1X1Function.CAPABILITY. The ItemCheck handlers keep at most one item
''' checked per list, and the Apply handler first requires each list to have one. It then maps the
''' first item to a 0 bit and any other item to a 1 bit, packs the bits into a byte, stores its hex
''' text in sStateCAPABILITY, sends it, reports any error text and closes the dialog.
''' </summary>
Public Class frmCAPABILITY

    Private Sub btnAPPLY_CAPABILITY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAPPLY_CAPABILITY.Click

        '2011_10_06 add, apply button click to fill check list
        '2011_10_11 modify , add only last one checked can be checked on the item
        If chkLstBit7.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit6_5.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit4.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If
        If chkLstBit3.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If

        ' Upper bound 7 gives eight elements, 0 to 7. Bits 0 to 2 are never assigned, so they stay
        ' False.
        Dim bitArray(7) As Boolean

        If chkLstBit7.GetItemChecked(0) Then
            bitArray(7) = False
        Else
            bitArray(7) = True
        End If

        ' Bit 6 is False in both branches; only bit 5 depends on this list.
        If chkLstBit6_5.GetItemChecked(0) Then
            bitArray(6) = False
            bitArray(5) = False
        Else
            bitArray(6) = False
            bitArray(5) = True
        End If

        If chkLstBit4.GetItemChecked(0) Then
            bitArray(4) = False
        Else
            bitArray(4) = True
        End If

        If chkLstBit3.GetItemChecked(0) Then
            bitArray(3) = False
        Else
            bitArray(3) = True
        End If

        '2011_10_06 add , change the bool array to byre
        Dim ba = New System.Collections.BitArray(bitArray)
        Dim bb = New Byte(0) {}
        ' CopyTo puts BitArray index 0 in the least significant bit, so bitArray(n) becomes bit n.
        ' For example, with no first item checked, bits 7, 5, 4 and 3 are set, giving 128+32+16+8
        ' = 184 = 0xB8. With every first item checked, the result is 0x00.
        ba.CopyTo(bb, 0)
        ' The value is stored before sending, so sStateCAPABILITY is updated even when the send
        ' reports an error.
        sStateCAPABILITY = "0x" & bb(0).ToString("X2")

        Dim ReportCapability As String = ""
        Dim CapabilityCode As String = ""
        CapabilityCode = bb(0).ToString("X2")
        ' The code is passed as two hex digits without the "0x" prefix. The call returns an empty
        ' string on success and error text otherwise.
        ReportCapability = g_GW.MEG2K1X1Function.CAPABILITY(Convert.ToByte("57", 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), CapabilityCode, False, True)

        If ReportCapability <> "" Then
            MsgBox("Error :" & ReportCapability, , "Management System")
        End If

        Me.Close()

    End Sub

    Private Sub btnCANCEL_CAPABILITY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL_CAPABILITY.Click
        Me.Close()
    End Sub

    Private Sub chkLstBit7_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit7.ItemCheck
        ' ItemCheck fires before the clicked item changes, so unchecking every other item leaves
        ' only the new one checked. The nested SetItemChecked calls raise ItemCheck with
        ' Unchecked, so this branch is not re-entered.
        If e.NewValue = CheckState.Checked Then
            Dim i As Integer = 0
            For i = 0 To chkLstBit7.Items.Count - 1
                If Not i = e.Index Then
                    Me.chkLstBit7.SetItemChecked(i, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit6_5_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit6_5.ItemCheck
        If e.NewValue = CheckState.Checked Then
            Dim i As Integer = 0
            For i = 0 To chkLstBit6_5.Items.Count - 1
                If Not i = e.Index Then
                    Me.chkLstBit6_5.SetItemChecked(i, False)
                End If
            Next
        End If
    End Sub

    Private Sub chkLstBit4_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit4.ItemCheck
        If e.NewValue = CheckState.Checked Then
            Dim i As Integer = 0
            For i = 0 To chkLstBit4.Items.Count - 1
                If Not i = e.Index Then
                    Me.chkLstBit4.SetItemChecked(i, False)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This follows the same single-choice pattern as the other three lists.
    ''' </summary>
    Private Sub chkLstBit3_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit3.ItemCheck
        If e.NewValue = CheckState.Checked Then
            Dim i As Integer = 0
            For i = 0 To chkLstBit3.Items.Count - 1
                If Not i = e.Index Then
                    Me.chkLstBit3.SetItemChecked(i, False)
                End If
            Next
        End If
    End Sub
End Class
