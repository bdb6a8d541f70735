''' <summary>
''' Builds one configuration byte from five checked-list boxes, one for each of bits 4 down to 0,
''' sends it through g_GW.MEG2K1X1Function.ON_OFF_CONFIG and then closes the form. Each list's
''' ItemCheck handler clears the other items whenever one is checked, so a list holds at most one
''' checked item. The apply handler then insists on at least one per list, so exactly one item is
''' checked in each. The byte is also kept in sStateON_OFF_CONFIG as a "0x"-prefixed hex string.
''' Cancel closes the form without sending anything.
''' </summary>
Public Class frmON_OFF_CONFIG
    Private Sub btnApplyOK_ON_OFF_CONFIG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyOK_ON_OFF_CONFIG.Click
        ' Lists are checked from bit 4 down to bit 0. The first empty list shows the message and
        ' stops, so nothing is stored or sent.
        If chkLstBit4.CheckedItems.Count < 1 Then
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

        If chkLstBit1.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        End If

        If chkLstBit0.CheckedItems.Count < 1 Then
            MsgBox("You must check at least one item for every bit.")
            Exit Sub
        Else 'All bit were selected
            ' Eight elements cover the whole byte. Bits 5 to 7 are never assigned, so they stay
            ' False and are always 0 in the result.
            Dim bits(7) As Boolean 'true =1; false=0


            ' Item 0 checked clears the bit. Since exactly one item is checked, any other item
            ' checked sets it.
            If chkLstBit4.GetItemChecked(0) = True Then
                bits(4) = False

            Else
                bits(4) = True

            End If

            If chkLstBit3.GetItemChecked(0) = True Then
                bits(3) = False

            Else
                bits(3) = True

            End If

            If chkLstBit2.GetItemChecked(0) = True Then
                bits(2) = False

            Else
                bits(2) = True

            End If

            If chkLstBit1.GetItemChecked(0) = True Then
                bits(1) = False

            Else
                bits(1) = True

            End If

            If chkLstBit0.GetItemChecked(0) = True Then
                bits(0) = False

            Else
                bits(0) = True

            End If



            ' BitArray puts array index 0 at the least significant bit when copied to a byte. For
            ' example, with only bits 4 and 0 True the byte is 0x11.
            Dim mybits As New BitArray(bits)

            ' Declare needed variables
            Dim mybyte(0) As Byte

            mybits.CopyTo(mybyte, 0)

            sStateON_OFF_CONFIG = "0x" + mybyte(0).ToString("X2")
            Dim result As String = ""
            Dim ByteData As String = ""

            ByteData = mybyte(0).ToString("X2")
            ' sAdapAddr is parsed as hex. 0x80 and 0x00 are passed as bytes, and the data as a
            ' two-digit hex string with no prefix. A non-empty return is shown as error text.
            result = g_GW.MEG2K1X1Function.ON_OFF_CONFIG(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), ByteData, False, True)

            If result <> "" Then
                MsgBox("Error :" & result, MsgBoxStyle.OkOnly, "Management System")
            End If
            ' The form closes whether or not an error was reported.
            Me.Close()
        End If

    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL_ON_OFF_CONFIG.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the new state is applied. Unchecking the other items raises ItemCheck
    ''' again with Unchecked, which the If skips, so the handler does not cascade.
    ''' </summary>
    Private Sub chkLstBit4_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit4.ItemCheck
        If (e.NewValue = System.Windows.Forms.CheckState.Checked) Then

            For I As Integer = 0 To chkLstBit4.Items.Count - 1
                ' e.Index is skipped so the item being checked keeps its new state.
                If Not (I = e.Index) Then chkLstBit4.SetItemChecked(I, False)
            Next I
        End If
    End Sub

    Private Sub chkLstBit3_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit3.ItemCheck
        If (e.NewValue = System.Windows.Forms.CheckState.Checked) Then

            For I As Integer = 0 To chkLstBit3.Items.Count - 1
                If Not (I = e.Index) Then chkLstBit3.SetItemChecked(I, False)
            Next I
        End If
    End Sub

    Private Sub chkLstBit2_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit2.ItemCheck
        If (e.NewValue = System.Windows.Forms.CheckState.Checked) Then

            For I As Integer = 0 To chkLstBit2.Items.Count - 1
                If Not (I = e.Index) Then chkLstBit2.SetItemChecked(I, False)
            Next I
        End If
    End Sub

    Private Sub chkLstBit1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit1.ItemCheck
        If (e.NewValue = System.Windows.Forms.CheckState.Checked) Then

            For I As Integer = 0 To chkLstBit1.Items.Count - 1
                If Not (I = e.Index) Then chkLstBit1.SetItemChecked(I, False)
            Next I
        End If
    End Sub

    Private Sub chkLstBit0_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkLstBit0.ItemCheck
        If (e.NewValue = System.Windows.Forms.CheckState.Checked) Then

            For I As Integer = 0 To chkLstBit0.Items.Count - 1
                If Not (I = e.Index) Then chkLstBit0.SetItemChecked(I, False)
            Next I
        End If
    End Sub
End Class
