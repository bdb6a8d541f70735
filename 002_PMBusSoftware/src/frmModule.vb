''' <summary>
''' A Windows Forms dialog for viewing and editing the settings of one slot/output of a multi-output
''' unit: module name, serial and firmware strings, protection limits, VOUT/IOUT ranges and PFC
''' limits. The form never talks to the device through its own state; every value passes through the
''' OutputMulti cache held in m_refSlotOutput, which the public Init reads from the device,
''' InitRealTime copies into the controls on Load, and btnApply_Click writes back through the
''' cache's AppCmdSetMulti command set. Any edit or key press enables Apply, and Apply writes only
''' the fields whose control differs from the cached value. Slot number decides the field set: slot
''' 0 gets the warning, UV-fault and PFC fields, while higher slots get the OV fault limit, OCP and
''' the VOUT/IOUT max/min fields; the OT and UT limits apply to every slot. The five Res buttons
''' send a fault-response query through the global gateway and print the returned bits.
''' </summary>
Public Class frmModule
    ''' <summary>
    ''' The cache this form reads from and writes to, set only by the second constructor. Every
    ''' method other than the designer constructor and the key and value handlers dereferences it,
    ''' so the form must be built with an OutputMulti before Load runs.
    ''' </summary>
    Private m_refSlotOutput As OutputMulti = Nothing

#Region " Windows 表單設計工具產生的程式碼 "
    ''' <summary>
    ''' Designer constructor; m_refSlotOutput stays Nothing here, so Load would fail on the first
    ''' access to the cache.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        '此為 Windows Form 設計工具所需的呼叫。
        InitializeComponent()

        '在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub
    ''' <summary>
    ''' The parameter is typed OutputBase but must really be an OutputMulti, because the whole form
    ''' depends on the multi-output getters, setters and command set.
    ''' </summary>
    Public Sub New(ByRef refSlotOutput As OutputBase)
        MyBase.New()
        '此為 Windows Form 設計工具所需的呼叫。
        InitializeComponent()
        '在 InitializeComponent() 呼叫之後加入任何初始設定。
        Try
            ' DirectCast throws InvalidCastException when the object is not an OutputMulti, and a
            ' Nothing argument also ends in the Catch block below, when GetSlotNo is called in the
            ' next line.
            m_refSlotOutput = DirectCast(refSlotOutput, OutputMulti)
            ' Builds the caption from the slot and output numbers; for example, slot 2 output 1
            ' gives " ModuleSetting - Channel 2 Output 1".
            Me.Text = " ModuleSetting - Channel " + m_refSlotOutput.GetSlotNo.ToString + " Output " + m_refSlotOutput.GetOutputNo.ToString
        Catch ex As Exception
            ' On failure the exception text is shown and the constructor returns with the form
            ' built but m_refSlotOutput possibly still Nothing, so any later use of the cache
            ' would throw.
            MsgBox(ex.ToString)
            Exit Sub
        End Try
    End Sub


#End Region

#Region "VAL Control"
    ''' <summary>
    ''' Each handler in this region only enables Apply, which is how the form marks unsaved edits.
    ''' Apply itself then decides field by field what really changed by comparing against the cache,
    ''' so a spurious enable does no more than allow an empty Apply.
    ''' </summary>
    Private Sub tbMODULE_NAME_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMODULE_NAME.TextChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub tbMODULE_SERIAL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMODULE_SERIAL.TextChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub tbMODULE_FW_VERSION_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMODULE_FW_VERSION.TextChanged
        Me.btnApply.Enabled = True
    End Sub


    ''' <summary>
    ''' ValueChanged also fires when code sets Value, as the SetControlItem_* methods do during
    ''' Load, and that is why frmModule_Load disables Apply again at its end.
    ''' </summary>
    Private Sub nudVout_OV_Fault_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudVout_OV_Fault_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudIout_OC_Fault_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudIout_OC_Fault_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudOT_Fault_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOT_Fault_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudUT_Fault_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudUT_Fault_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub


    Private Sub nudVout_OV_Warn_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudVout_OV_Warn_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudVout_UV_Warn_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudVout_UV_Warn_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudVout_UV_Fault_Limit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudVout_UV_Fault_Limit.ValueChanged
        Me.btnApply.Enabled = True
    End Sub


    Private Sub nudVOUT_MAX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudVOUT_MAX.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudVOUT_MIN_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudVOUT_MIN.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudIOUT_MAX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudIOUT_MAX.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudIOUT_MIN_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudIOUT_MIN.ValueChanged
        Me.btnApply.Enabled = True
    End Sub

    Private Sub nudPFC_IIN_LIMIT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPFC_IIN_LIMIT.ValueChanged
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudPFC_IOUT_LIMIT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPFC_IOUT_LIMIT.ValueChanged
        Me.btnApply.Enabled = True
    End Sub

    ''' <summary>
    ''' KeyPress handlers cover typing that has not yet changed the value or text, so Apply becomes
    ''' available as soon as a key is pressed in any field.
    ''' </summary>
    Private Sub tbMODULE_NAME_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMODULE_NAME.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub tbMODULE_SERIAL_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMODULE_SERIAL.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub tbMODULE_FW_VERSION_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMODULE_FW_VERSION.KeyPress
        Me.btnApply.Enabled = True
    End Sub


    ''' <summary>
    ''' A NumericUpDown commits typed text to Value only on validation, so without this handler a
    ''' typed but uncommitted number would leave Apply disabled.
    ''' </summary>
    Private Sub nudVout_OV_Fault_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudVout_OV_Fault_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudIout_OC_Fault_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudIout_OC_Fault_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudOT_Fault_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudOT_Fault_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudUT_Fault_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudUT_Fault_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub


    Private Sub nudVout_OV_Warn_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudVout_OV_Warn_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudVout_UV_Warn_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudVout_UV_Warn_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudVout_UV_Fault_Limit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudVout_UV_Fault_Limit.KeyPress
        Me.btnApply.Enabled = True
    End Sub


    Private Sub nudVOUT_MAX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudVOUT_MAX.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudVOUT_MIN_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudVOUT_MIN.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudIOUT_MAX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudIOUT_MAX.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudIOUT_MIN_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudIOUT_MIN.KeyPress
        Me.btnApply.Enabled = True
    End Sub


    Private Sub nudPFC_IIN_LIMIT_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudPFC_IIN_LIMIT.KeyPress
        Me.btnApply.Enabled = True
    End Sub
    Private Sub nudPFC_IOUT_LIMIT_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudPFC_IOUT_LIMIT.KeyPress
        Me.btnApply.Enabled = True
    End Sub

#End Region

#Region "btn Control"

    ''' <summary>
    ''' Writes each edited field to the device and then to the cache. For every field the cached
    ''' value is compared with the control; only a difference triggers a write, and the cache is
    ''' updated only when the write returns 1. Fields are grouped by slot: OT and UT always, OV
    ''' fault and VOUT/IOUT max/min only for slots above 0, warn/UV fault and PFC only for slot 0. A
    ''' failed write leaves the cache unchanged and shows nothing, except for IOUT_MAX.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim is_modified As Boolean = False
        Dim is_retry_ok As Integer = 0
        Dim str_value As String = ""
        ' The same command set object serves every write below; DirectCast throws if the cache's
        ' command set is not an AppCmdSetMulti.
        Dim set_cmd_set As AppCmdSetMulti = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)

        '---Module Name---'
        str_value = m_refSlotOutput.GetValue_MODULE_NAME
        ' String comparison is case and whitespace sensitive, so any change in capitalisation or
        ' spacing counts as an edit and is written.
        If str_value <> tbMODULE_NAME.Text Then
            str_value = tbMODULE_NAME.Text
            ' The write returns a status in which 1 means success; any other value skips the cache
            ' update, so the cache keeps the last value confirmed by the device.
            is_retry_ok = set_cmd_set.MODULE_NAME_W(str_value)
            If is_retry_ok = 1 Then
                m_refSlotOutput.SetValue_MODULE_NAME(str_value)

                ' Reloads the text box from the cache after the cache update, so the box shows
                ' exactly what was stored.
                m_refSlotOutput.SetControlItem_MODULE_NAME()
            End If
        End If

        '---Module Serial---'
        str_value = m_refSlotOutput.GetValue_MODULE_SERIAL
        If str_value <> tbMODULE_SERIAL.Text Then
            str_value = tbMODULE_SERIAL.Text
            is_retry_ok = set_cmd_set.MODULE_SERIAL_W(str_value)
            If is_retry_ok = 1 Then
                m_refSlotOutput.SetValue_MODULE_SERIAL(str_value)
            End If
        End If

        '---Module FW---'
        str_value = m_refSlotOutput.GetValue_MODULE_FW_VERSION
        If str_value <> tbMODULE_FW_VERSION.Text Then
            str_value = tbMODULE_FW_VERSION.Text
            is_retry_ok = set_cmd_set.MODULE_FW_VERSION_W(str_value)
            If is_retry_ok = 1 Then
                m_refSlotOutput.SetValue_MODULE_FW_VERSION(str_value)
            End If
        End If

        ' Reused by every numeric field below: decCLNValue holds the displayed value and decValue
        ' the converted register value sent to the device.
        Dim decValue As New Decimal(0)
        Dim decCLNValue As New Decimal(0)

        '---Vout_OV_Fault_Limit---'
        If m_refSlotOutput.GetSlotNo > 0 Then
            ' Cached and displayed values are compared as Decimal; for example, a cached 12.5
            ' against a control showing 12.50 counts as equal and sends nothing.
            decCLNValue = CDec(m_refSlotOutput.GetValue_VOUT_OVP)
            If decCLNValue <> nudVout_OV_Fault_Limit.Value Then
                decCLNValue = CDec(nudVout_OV_Fault_Limit.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_OV_FAULT_LIMIT.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_OV_FAULT_LIMIT.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_OV_FAULT_LIMIT.GetR
                ' The displayed value is turned back into the raw register value with this field's
                ' M, B and R coefficients. It passes through Single on the way. The flag is False for
                ' every field here except OT and UT, whose limits may be negative.
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                ' The converted value, not the displayed one, is what gets written and then stored
                ' in the cache on success.
                is_retry_ok = set_cmd_set.VOUT_OV_FAULT_LIMIT_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_VOUT_OVP(decValue)
                End If
            End If
        End If

        '---OT_Fault_Limit---'
        decCLNValue = CDec(m_refSlotOutput.GetValue_OT_FAULT_LIMIT)
        ' OT is handled for every slot, unlike the voltage and current fields around it.
        If decCLNValue <> nudOT_Fault_Limit.Value Then
            decCLNValue = CDec(nudOT_Fault_Limit.Value)

            Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_OT_FAULT_LIMIT.GetM
            Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_OT_FAULT_LIMIT.GetB
            Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_OT_FAULT_LIMIT.GetR
            decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, True)

            Dim decHexNum As New Decimal(0)
            ' A negative result is stored as its 16-bit two's-complement pattern so the write gets
            ' an unsigned value; for example, -5 becomes 65536 - 5 = 65531, while 0 or 25 pass
            ' through unchanged.
            If decValue < CDec(0) Then
                decHexNum = CDec(65536) - (decValue * -1)
            Else
                decHexNum = decValue
            End If
            ' The cache receives the same encoded pattern that was written, not the signed value.
            is_retry_ok = set_cmd_set.OT_FAULT_LIMIT_W(decHexNum)
            If is_retry_ok = 1 Then
                m_refSlotOutput.SetValue_OT_FAULT_LIMIT(decHexNum)
            End If
        End If

        '---UT_Fault_Limit---'
        decCLNValue = CDec(m_refSlotOutput.GetValue_UT_FAULT_LIMIT)
        If decCLNValue <> nudUT_Fault_Limit.Value Then
            decCLNValue = CDec(nudUT_Fault_Limit.Value)

            Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_UT_FAULT_LIMIT.GetM
            Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_UT_FAULT_LIMIT.GetB
            Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_UT_FAULT_LIMIT.GetR
            decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, True)

            Dim decHexNum As New Decimal(0)
            ' Same 16-bit encoding as for OT: -40 is sent and cached as 65496.
            If decValue < CDec(0) Then
                decHexNum = CDec(65536) - (decValue * -1)
            Else
                decHexNum = decValue
            End If
            is_retry_ok = set_cmd_set.UT_FAULT_LIMIT_W(decHexNum)
            If is_retry_ok = 1 Then
                m_refSlotOutput.SetValue_UT_FAULT_LIMIT(decHexNum)
            End If
        End If

        ' Slot 0 only: the OV warning, UV warning and UV fault limits, whose controls SetVisible
        ' shows only for slot 0.
        If m_refSlotOutput.GetSlotNo = 0 Then
            '---Vout_OV_Warn_Limit---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_VOUT_OV_WARN_LIMIT)
            If decCLNValue <> nudVout_OV_Warn_Limit.Value Then
                decCLNValue = CDec(nudVout_OV_Warn_Limit.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_OV_WARN_LIMIT.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_OV_WARN_LIMIT.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_OV_WARN_LIMIT.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.VOUT_OV_WARN_LIMIT_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_VOUT_OV_WARN_LIMIT(decValue)
                End If
            End If

            '---Vout_UV_Warn_Limit---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_VOUT_UV_WARN_LIMIT)
            If decCLNValue <> nudVout_UV_Warn_Limit.Value Then
                decCLNValue = CDec(nudVout_UV_Warn_Limit.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_UV_WARN_LIMIT.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_UV_WARN_LIMIT.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_UV_WARN_LIMIT.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.VOUT_UV_WARN_LIMIT_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_VOUT_UV_WARN_LIMIT(decValue)
                End If
            End If

            '---Vout_UV_Fault_Limit---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_VOUT_UV_FAULT_LIMIT)
            If decCLNValue <> nudVout_UV_Fault_Limit.Value Then
                decCLNValue = CDec(nudVout_UV_Fault_Limit.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_UV_FAULT_LIMIT.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_UV_FAULT_LIMIT.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_UV_FAULT_LIMIT.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.VOUT_UV_FAULT_LIMIT_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_VOUT_UV_FAULT_LIMIT(decValue)
                End If
            End If
        End If

        ' Slots above 0 only: output voltage and current ranges, matching the controls SetVisible
        ' shows for those slots.
        If m_refSlotOutput.GetSlotNo > 0 Then
            '---Vout_MAX---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_VOUT_MAX)
            If decCLNValue <> nudVOUT_MAX.Value Then
                decCLNValue = CDec(nudVOUT_MAX.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_MAX.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_MAX.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_MAX.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.VOUT_MAX_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_VOUT_MAX(decValue)
                End If
            End If

            '---Vout_MIN---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_VOUT_MIN)
            If decCLNValue <> nudVOUT_MIN.Value Then
                decCLNValue = CDec(nudVOUT_MIN.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_MIN.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_MIN.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_MIN.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.VOUT_MIN_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_VOUT_MIN(decValue)
                End If
            End If

            '---Iout_MAX---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_IOUT_MAX)
            If decCLNValue <> nudIOUT_MAX.Value Then
                decCLNValue = CDec(nudIOUT_MAX.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_IOUT_MAX.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_IOUT_MAX.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_IOUT_MAX.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.IOUT_MAX_W(decValue)
                If is_retry_ok = 1 Then
                    ' IOUT_MAX differs from every other field: it reports the outcome in a message
                    ' box for both success and failure, and it does not store the new value in the
                    ' cache.
                    MsgBox("Setting IOUT_MAX successfully!" & ControlChars.NewLine & _
                           "The new value will be applied after restarting the PSU.", , "Prompt")
                Else
                    MsgBox("Setting IOUT_MAX unsuccessfully!", , "Error!")
                End If
            End If

            '---Iout_MIN---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_IOUT_MIN)
            If decCLNValue <> nudIOUT_MIN.Value Then
                decCLNValue = CDec(nudIOUT_MIN.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_IOUT_MIN.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_IOUT_MIN.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_IOUT_MIN.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.IOUT_MIN_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_IOUT_MIN(decValue)
                End If
            End If
        End If

        ' Slot 0 only: the two PFC limits, shown on the PFC tab that SetVisible keeps only for
        ' slot 0.
        If m_refSlotOutput.GetSlotNo = 0 Then
            '---Iin_Limit---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_PFC_IIN_LIMIT)
            If decCLNValue <> nudPFC_IIN_LIMIT.Value Then
                decCLNValue = CDec(nudPFC_IIN_LIMIT.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_PFC_IIN_LIMIT.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_PFC_IIN_LIMIT.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_PFC_IIN_LIMIT.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.PFC_IIN_LIMIT_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_PFC_IIN_LIMIT(decValue)
                End If
            End If

            '---Iout_Limit---'
            decCLNValue = CDec(m_refSlotOutput.GetValue_PFC_IOUT_LIMIT)
            If decCLNValue <> nudPFC_IOUT_LIMIT.Value Then
                decCLNValue = CDec(nudPFC_IOUT_LIMIT.Value)

                Dim Coeff_M As Integer = m_refSlotOutput.GetCoefficientSet.GET_PFC_IOUT_LIMIT.GetM
                Dim Coeff_B As Integer = m_refSlotOutput.GetCoefficientSet.GET_PFC_IOUT_LIMIT.GetB
                Dim Coeff_R As Integer = m_refSlotOutput.GetCoefficientSet.GET_PFC_IOUT_LIMIT.GetR
                decValue = GlobalMethod.HandleCoefficientInverse(CSng(decCLNValue), Coeff_M, Coeff_B, Coeff_R, False)

                is_retry_ok = set_cmd_set.PFC_IOUT_LIMIT_W(decValue)
                If is_retry_ok = 1 Then
                    m_refSlotOutput.SetValue_PFC_IOUT_LIMIT(decValue)
                End If
            End If
        End If

        ' Apply is disabled even when some writes failed; the failed fields still differ from the
        ' cache, so editing any field and applying again retries them.
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes without writing, so any unapplied edits are dropped; the cache keeps its last
    ''' confirmed values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' OK runs Apply only when there are unsaved edits, then closes in either case; a failed write
    ''' inside Apply does not stop the form from closing.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If btnApply.Enabled = True Then
            btnApply_Click(sender, e)
        End If

        Me.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Copies the cached module name into its text box; the other SetControlItem_* methods below
    ''' follow the same cache-to-control pattern.
    ''' </summary>
    Private Sub SetControlItem_MODULE_NAME()
        Me.tbMODULE_NAME.Text = m_refSlotOutput.GetValue_MODULE_NAME
    End Sub

    Public Sub SetControlItem_MODULE_SERIAL()
        Me.tbMODULE_SERIAL.Text = m_refSlotOutput.GetValue_MODULE_SERIAL
    End Sub
    Public Sub SetControlItem_MODULE_FW_VERSION()
        Me.tbMODULE_FW_VERSION.Text = m_refSlotOutput.GetValue_MODULE_FW_VERSION
    End Sub


    Public Sub SetControlItem_VOUT_OVP()
        ' Setting Value fires ValueChanged and so enables Apply. NumericUpDown throws
        ' ArgumentOutOfRangeException when the cached value lies outside the control's Minimum and
        ' Maximum.
        Me.nudVout_OV_Fault_Limit.Value = CDec(m_refSlotOutput.GetValue_VOUT_OVP)
    End Sub
    Public Sub SetControlItem_IOUT_OCP()
        Me.nudIout_OC_Fault_Limit.Value = CDec(m_refSlotOutput.GetValue_IOUT_OCP)
    End Sub
    Public Sub SetControlItem_OT_FAULT_LIMIT()
        ' OT and UT values are cached in the 16-bit encoded form written by Apply, so a cached
        ' negative limit reaches this control as a large positive number.
        Me.nudOT_Fault_Limit.Value = CDec(m_refSlotOutput.GetValue_OT_FAULT_LIMIT)
    End Sub
    Public Sub SetControlItem_UT_FAULT_LIMIT()
        Me.nudUT_Fault_Limit.Value = CDec(m_refSlotOutput.GetValue_UT_FAULT_LIMIT)
    End Sub


    Public Sub SetControlItem_VOUT_OV_WARN_LIMIT()
        Me.nudVout_OV_Warn_Limit.Value = CDec(m_refSlotOutput.GetValue_VOUT_OV_WARN_LIMIT)
    End Sub
    Public Sub SetControlItem_VOUT_UV_WARN_LIMIT()
        Me.nudVout_UV_Warn_Limit.Value = CDec(m_refSlotOutput.GetValue_VOUT_UV_WARN_LIMIT)
    End Sub
    Public Sub SetControlItem_VOUT_UV_FAULT_LIMIT()
        Me.nudVout_UV_Fault_Limit.Value = CDec(m_refSlotOutput.GetValue_VOUT_UV_FAULT_LIMIT)
    End Sub


    Public Sub SetControlItem_VOUT_MAX()
        Me.nudVOUT_MAX.Value = CDec(m_refSlotOutput.GetValue_VOUT_MAX)
    End Sub
    Public Sub SetControlItem_VOUT_MIN()
        Me.nudVOUT_MIN.Value = CDec(m_refSlotOutput.GetValue_VOUT_MIN)
    End Sub
    Public Sub SetControlItem_IOUT_MAX()
        Me.nudIOUT_MAX.Value = CDec(m_refSlotOutput.GetValue_IOUT_MAX)
    End Sub
    Public Sub SetControlItem_IOUT_MIN()
        Me.nudIOUT_MIN.Value = CDec(m_refSlotOutput.GetValue_IOUT_MIN)
    End Sub

    Public Sub SetControlItem_PFC_IIN_LIMIT()
        Me.nudPFC_IIN_LIMIT.Value = CDec(m_refSlotOutput.GetValue_PFC_IIN_LIMIT)
    End Sub
    Public Sub SetControlItem_PFC_IOUT_LIMIT()
        Me.nudPFC_IOUT_LIMIT.Value = CDec(m_refSlotOutput.GetValue_PFC_IOUT_LIMIT)
    End Sub

    ''' <summary>
    ''' Fills the cache from the device in four steps. A step that stops early on a -1 status does
    ''' not stop the later steps, because each step is its own method. Init touches only the cache;
    ''' the controls are filled later by InitRealTime during Load.
    ''' </summary>
    Public Sub Init()
        InitBasicInfo()
        InitProtection()
        InitDerating()
        InitPFC()
    End Sub
    ''' <summary>
    ''' Reads the serial and firmware strings into the cache; the module name is not read here, so
    ''' the name box shows whatever the cache already held.
    ''' </summary>
    Private Sub InitBasicInfo()
        Dim is_retry_ok As Integer = 0
        Dim get_cmd_set As AppCmdSetMulti = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)

        ' "NONE" is the value passed in before the read; when the status is 0 or 1 the cache
        ' receives whatever string the read left in the variable.
        Dim str_value As String = "NONE"
        is_retry_ok = get_cmd_set.MODULE_SERIAL_R(str_value)
        ' -1 stops the method, which skips the firmware read; 0 and 1 both count as usable, and
        ' any other status is silently ignored.
        If is_retry_ok = -1 Then
            Exit Sub
        ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
            m_refSlotOutput.SetValue_MODULE_SERIAL(str_value)
        Else

        End If

        Dim str_fw_value As String = "NONE"
        is_retry_ok = get_cmd_set.MODULE_FW_VERSION_R(str_fw_value)
        If is_retry_ok = -1 Then
            Exit Sub
        ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
            m_refSlotOutput.SetValue_MODULE_FW_VERSION(str_fw_value)
        Else

        End If

    End Sub
    ''' <summary>
    ''' Reads the protection limits into the cache following the same slot split as Apply. OT is not
    ''' read here; InitRealTime reads it live. A -1 on any read skips all reads after it in this
    ''' method.
    ''' </summary>
    Private Sub InitProtection()
        Dim is_retry_ok As Integer = 0
        Dim get_cmd_set As AppCmdSetMulti = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)

        If m_refSlotOutput.GetSlotNo > 0 Then
            Dim dec_val As New Decimal(0)
            is_retry_ok = get_cmd_set.VOUT_OV_FAULT_LIMIT_R(dec_val)
            If is_retry_ok = -1 Then
                Exit Sub
            ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
                m_refSlotOutput.SetValue_VOUT_OVP(dec_val)
            Else

            End If
        End If

        ' Despite its name this variable receives the UT limit, and it is read for every slot.
        Dim dec_ot_val As New Decimal(0)
        is_retry_ok = get_cmd_set.UT_FAULT_LIMIT_R(dec_ot_val)
        If is_retry_ok = -1 Then
            Exit Sub
        ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
            m_refSlotOutput.SetValue_UT_FAULT_LIMIT(dec_ot_val)
        Else

        End If

        ' Slot 0 only: the three limits whose controls SetVisible shows only for slot 0.
        If m_refSlotOutput.GetSlotNo = 0 Then
            Dim dec_val As New Decimal(0)
            is_retry_ok = get_cmd_set.VOUT_OV_WARN_LIMIT_R(dec_val)
            If is_retry_ok = -1 Then
                Exit Sub
            ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
                m_refSlotOutput.SetValue_VOUT_OV_WARN_LIMIT(dec_val)
            Else

            End If


            Dim dec_uv_warn_val As New Decimal(0)
            is_retry_ok = get_cmd_set.VOUT_UV_WARN_LIMIT_R(dec_uv_warn_val)
            If is_retry_ok = -1 Then
                Exit Sub
            ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
                m_refSlotOutput.SetValue_VOUT_UV_WARN_LIMIT(dec_uv_warn_val)
            Else

            End If

            Dim dec_uv_fault_val As New Decimal(0)
            is_retry_ok = get_cmd_set.VOUT_UV_FAULT_LIMIT_R(dec_uv_fault_val)
            If is_retry_ok = -1 Then
                Exit Sub
            ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
                m_refSlotOutput.SetValue_VOUT_UV_FAULT_LIMIT(dec_uv_fault_val)
            Else

            End If
        End If
    End Sub
    Private Sub InitDerating()

    End Sub
    ''' <summary>
    ''' Slot 0 only: caches the two PFC limits from the device; a -1 on the first read skips the
    ''' second.
    ''' </summary>
    Private Sub InitPFC()
        Dim is_retry_ok As Integer = 0
        Dim get_cmd_set As AppCmdSetMulti = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)

        If m_refSlotOutput.GetSlotNo = 0 Then
            Dim dec_val As New Decimal(0)
            is_retry_ok = get_cmd_set.PFC_IIN_LIMIT_R(dec_val)
            If is_retry_ok = -1 Then
                Exit Sub
            ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
                m_refSlotOutput.SetValue_PFC_IIN_LIMIT(dec_val)
            Else

            End If


            Dim dec_iout_val As New Decimal(0)
            is_retry_ok = get_cmd_set.PFC_IOUT_LIMIT_R(dec_iout_val)
            If is_retry_ok = -1 Then
                Exit Sub
            ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
                m_refSlotOutput.SetValue_PFC_IOUT_LIMIT(dec_iout_val)
            Else

            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows and hides controls by slot number. Slots above 0 lose the PFC tab and see the OV
    ''' fault, OCP and max/min fields; slot 0 loses the Derating tab and sees the warning, UV fault
    ''' and PFC fields. A negative slot number matches neither branch, so blValue keeps its default
    ''' False and no tab is removed.
    ''' </summary>
    Private Sub SetVisible()
        Dim blValue As Boolean
        If m_refSlotOutput.GetSlotNo > 0 Then
            blValue = False
            ' Removing a page from the tab control's Controls collection takes it out of the tab
            ' strip.
            Me.tcAdvancedSetting.Controls.Remove(Me.tpPFC)

        ElseIf m_refSlotOutput.GetSlotNo = 0 Then
            blValue = True
            Me.tcAdvancedSetting.Controls.Remove(Me.tpDerating)
        End If

        Me.lbVout_OV_Fault_Limit.Visible = Not (blValue)
        Me.nudVout_OV_Fault_Limit.Visible = Not (blValue)
        Me.btnResVout_OV_Fault_Limit.Visible = Not (blValue)

        ' The OCP row appears only for slots above 0 and only when the output supports OCP.
        ' Boolean And evaluates both sides, so IsSupportOCP runs for each of the three controls.
        Me.lbIout_OC_Fault_Limit.Visible = (Not (blValue) And m_refSlotOutput.IsSupportOCP())
        Me.nudIout_OC_Fault_Limit.Visible = (Not (blValue) And m_refSlotOutput.IsSupportOCP())
        Me.btnResIout_OC_Fault_Limit.Visible = (Not (blValue) And m_refSlotOutput.IsSupportOCP())

        Me.lbVout_OV_Warn_Limit.Visible = blValue
        Me.lbVout_UV_Warn_Limit.Visible = blValue
        Me.lbVout_UV_Fault_Limit.Visible = blValue

        Me.nudVout_OV_Warn_Limit.Visible = blValue
        Me.nudVout_UV_Warn_Limit.Visible = blValue
        Me.nudVout_UV_Fault_Limit.Visible = blValue
        Me.btnResVout_UV_Fault_Limit.Visible = blValue

        Me.lbVOUT_MAX.Visible = Not (blValue)
        Me.lbVOUT_MIN.Visible = Not (blValue)
        Me.lbIOUT_MAX.Visible = Not (blValue)
        Me.lbIOUT_MIN.Visible = Not (blValue)

        Me.nudVOUT_MAX.Visible = Not (blValue)
        Me.nudVOUT_MIN.Visible = Not (blValue)
        Me.nudIOUT_MAX.Visible = Not (blValue)
        Me.nudIOUT_MIN.Visible = Not (blValue)

        Me.lbPFC_IIN_LIMIT.Visible = (blValue)
        Me.lbPFC_IOUT_LIMIT.Visible = (blValue)
        Me.nudPFC_IIN_LIMIT.Visible = (blValue)
        Me.nudPFC_IOUT_LIMIT.Visible = (blValue)

    End Sub
    ''' <summary>
    ''' Decides which fields the user may edit. Most fields are editable only in the developer case,
    ''' while some controls are fixed to a set state whatever the user level is.
    ''' </summary>
    Private Sub SetEnabled()
        Dim blValue As Boolean
        ' Both conditions must hold: the global user level must equal the string "Developer"
        ' exactly, and the gateway must report developer mode.
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then
            blValue = True
        Else
            blValue = False
        End If
        Me.tbMODULE_NAME.Enabled = blValue
        Me.tbMODULE_SERIAL.Enabled = blValue
        Me.tbMODULE_FW_VERSION.Enabled = blValue

        Me.nudVout_OV_Fault_Limit.Enabled = blValue
        ' The OCP field stays read-only for every user, and Apply has no OCP write.
        Me.nudIout_OC_Fault_Limit.Enabled = False

        Me.nudOT_Fault_Limit.Enabled = blValue
        Me.nudUT_Fault_Limit.Enabled = blValue

        Me.nudVout_OV_Warn_Limit.Enabled = blValue
        Me.nudVout_UV_Warn_Limit.Enabled = blValue
        Me.nudVout_UV_Fault_Limit.Enabled = blValue

        ' All five Res buttons are disabled here for every user, so their handlers run only if
        ' something else enables the buttons.
        Me.btnResVout_OV_Fault_Limit.Enabled = False
        Me.btnResIout_OC_Fault_Limit.Enabled = False
        Me.btnResOT_Fault_Limit.Enabled = False
        Me.btnResUT_Fault_Limit.Enabled = False
        Me.btnResVout_UV_Fault_Limit.Enabled = False

        Me.nudVOUT_MAX.Enabled = blValue
        Me.nudVOUT_MIN.Enabled = blValue
        ' IOUT_MAX is the one value field left editable for every user; Apply reports its result
        ' in a message box.
        Me.nudIOUT_MAX.Enabled = True
        Me.nudIOUT_MIN.Enabled = blValue

        Me.nudPFC_IIN_LIMIT.Enabled = blValue
        Me.nudPFC_IOUT_LIMIT.Enabled = blValue
    End Sub
    Private Sub frmModule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: InitRealTime sets control values, which fires ValueChanged and enables
        ' Apply. SetVisible and SetEnabled then shape the layout, and the last line clears the
        ' Apply flag that loading raised.
        InitRealTime()

        SetVisible()
        SetEnabled()
        btnApply.Enabled = False    '確認後關閉btnApply
    End Sub

    ''' <summary>
    ''' Selects the slot's page on the device when needed, then fills every control from the cache.
    ''' The OT limit is the exception and is read live from the device. A failed PAGE or PHASE call
    ''' returns before any control is filled, leaving the designer defaults on screen.
    ''' </summary>
    Private Sub InitRealTime()
        Dim is_retry_ok As Integer = 0
        Dim get_cmd_set As AppCmdSetMulti = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)

        ' The model entry is chosen by the index currently selected for the model name; the slot
        ' amount comes from that entry.
        Dim Info_Model As InfoModel = DirectCast(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim intSlotNum As Integer = Info_Model.GetSlotAmount
        ' More than one slot means PAGE must be sent first. A single slot needs no paging. Any
        ' other count only shows a message, and the controls are still filled afterwards.
        Select Case intSlotNum
            Case Is > 1  '避免Slot 0 有時會Return False (R 0x02)
                ' PAGE selects this slot number; here both -1 and 0 count as failure, which is
                ' stricter than the read checks elsewhere, where 0 is accepted.
                is_retry_ok = get_cmd_set.PAGE(m_refSlotOutput.GetSlotNo)
                If is_retry_ok = -1 Or is_retry_ok = 0 Then
                    Exit Sub
                ElseIf is_retry_ok = 1 And m_refSlotOutput.GetSlotNo > 0 Then
                    Dim arrModuleCurrentCode As ArrayList = Info_Model.GetModuleCurrentCode()
                    Dim intCount As Integer = arrModuleCurrentCode.Count '可能有多個Output

                    ' iModuleClickedForModuleNo is 1-based, hence the -1; for example, module 2
                    ' reads element 1 of the list.
                    Dim ModuleCurrentCode As Integer = CInt(arrModuleCurrentCode(iModuleClickedForModuleNo - 1))
                    ' Only a module whose current code is 3 needs a PHASE command, using
                    ' iModuleClickedForPhase; a failed PHASE also returns before any control is
                    ' filled.
                    If ModuleCurrentCode = 3 Then
                        is_retry_ok = get_cmd_set.PHASE(iModuleClickedForPhase)
                        If is_retry_ok = -1 Or is_retry_ok = 0 Then
                            Exit Sub
                        ElseIf is_retry_ok = 1 Then

                        End If

                    End If

                End If
            Case 1

            Case Else
                MsgBox("INCORRECT SLOT AMOUNT", , "Error!")
        End Select

        ' From here on the controls are filled from the cache, so they show whatever Init, or an
        ' earlier Apply, left there.
        Me.SetControlItem_MODULE_NAME()
        Me.SetControlItem_MODULE_SERIAL()
        Me.SetControlItem_MODULE_FW_VERSION()

        '--------Protection-----------'
        If m_refSlotOutput.GetSlotNo > 0 Then
            Me.SetControlItem_VOUT_OVP()
            Me.SetControlItem_IOUT_OCP()
        End If


        Dim dec_ot_val As New Decimal(0)
        ' OT is re-read from the device at each Load and cached before being shown; a -1 returns
        ' here and leaves every later control at its designer default.
        is_retry_ok = get_cmd_set.OT_FAULT_LIMIT_R(dec_ot_val)
        If is_retry_ok = -1 Then
            Exit Sub
        ElseIf is_retry_ok = 1 Or is_retry_ok = 0 Then
            m_refSlotOutput.SetValue_OT_FAULT_LIMIT(dec_ot_val)
            Me.SetControlItem_OT_FAULT_LIMIT()
        Else

        End If


        ' UT is shown from the cache filled by InitProtection, not read again.
        Me.SetControlItem_UT_FAULT_LIMIT()

        If m_refSlotOutput.GetSlotNo = 0 Then
            Me.SetControlItem_VOUT_OV_WARN_LIMIT()
            Me.SetControlItem_VOUT_UV_WARN_LIMIT()
            Me.SetControlItem_VOUT_UV_FAULT_LIMIT()
        End If

        If m_refSlotOutput.GetSlotNo > 0 Then
            Me.SetControlItem_VOUT_MAX()
            Me.SetControlItem_VOUT_MIN()
            Me.SetControlItem_IOUT_MAX()
            Me.SetControlItem_IOUT_MIN()
        End If

        If m_refSlotOutput.GetSlotNo = 0 Then
            Me.SetControlItem_PFC_IIN_LIMIT()
            Me.SetControlItem_PFC_IOUT_LIMIT()
        End If
    End Sub
    ''' <summary>
    ''' Queries the OV fault response byte through the global gateway and shows its bits. The
    ''' adapter address is parsed as hex from sAdapAddr, and Convert.ToByte throws on a non-hex
    ''' string or a value above FF. A non-empty result string means an error and nothing is decoded.
    ''' </summary>
    Private Sub btnResVout_OV_Fault_Limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResVout_OV_Fault_Limit.Click
        Dim bitArrayMask As BitArray = Nothing
        Dim strErrorResult As String = ""

        ' bitArrayMask starts as Nothing and is read only after this call returns an empty error
        ' string, so the call is relied on to fill it.
        strErrorResult = g_GW.MEG2K1X1Function.VOUT_OV_FAULT_RESPONSE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), bitArrayMask, False, False)
        If strErrorResult <> "" Then
            MsgBox("Error :" & strErrorResult, , "Management System")
            Exit Sub
        Else
            Dim strPrompt As String = "Response(Bits7:6)="
            ' Bits are printed from index 7 down to 0 in three groups; for example, with indexes
            ' 7, 5, 4, 3 and 0 set the prompt reads Response=10, RetrySetting=111, DelayTime=001.
            If bitArrayMask(7) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(6) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "RetrySetting(Bits5:3)="
            If bitArrayMask(5) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(4) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(3) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "DelayTime(Bits2:0)="
            If bitArrayMask(2) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(1) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(0) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            MsgBox(strPrompt, , "VOUT_OV_FAULT_RESPONSE")
        End If
    End Sub
    ''' <summary>
    ''' Same query and decoding as the OV response button, but for the UV fault response; it is the
    ''' only Res button that SetVisible shows for slot 0.
    ''' </summary>
    Private Sub btnResVout_UV_Fault_Limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResVout_UV_Fault_Limit.Click
        Dim bitArrayMask As BitArray = Nothing
        Dim strErrorResult As String = ""

        strErrorResult = g_GW.MEG2K1X1Function.VOUT_UV_FAULT_RESPONSE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), bitArrayMask, False, False)
        If strErrorResult <> "" Then
            MsgBox("Error :" & strErrorResult, , "Management System")
            Exit Sub
        Else
            Dim strPrompt As String = "Response(Bits7:6)="
            If bitArrayMask(7) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(6) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "RetrySetting(Bits5:3)="
            If bitArrayMask(5) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(4) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(3) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "DelayTime(Bits2:0)="
            If bitArrayMask(2) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(1) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(0) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            MsgBox(strPrompt, , "VOUT_UV_FAULT_RESPONSE")
        End If
    End Sub

    ''' <summary>
    ''' Same query and bit layout for the OC fault response; its button is visible only under the
    ''' same OCP condition as the OCP field.
    ''' </summary>
    Private Sub btnResIout_OC_Fault_Limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResIout_OC_Fault_Limit.Click
        Dim bitArrayMask As BitArray = Nothing
        Dim strErrorResult As String = ""

        strErrorResult = g_GW.MEG2K1X1Function.IOUT_OC_FAULT_RESPONSE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), bitArrayMask, False, False)
        If strErrorResult <> "" Then
            MsgBox("Error :" & strErrorResult, , "Management System")
            Exit Sub
        Else
            Dim strPrompt As String = "Response(Bits7:6)="
            If bitArrayMask(7) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(6) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "RetrySetting(Bits5:3)="
            If bitArrayMask(5) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(4) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(3) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "DelayTime(Bits2:0)="
            If bitArrayMask(2) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(1) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(0) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            MsgBox(strPrompt, , "IOUT_OC_FAULT_RESPONSE")
        End If
    End Sub

    ''' <summary>
    ''' Same query and bit layout for the OT fault response; this handler neither pages nor uses the
    ''' cache, only the gateway and sAdapAddr.
    ''' </summary>
    Private Sub btnResOT_Fault_Limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResOT_Fault_Limit.Click
        Dim bitArrayMask As BitArray = Nothing
        Dim strErrorResult As String = ""

        strErrorResult = g_GW.MEG2K1X1Function.OT_FAULT_RESPONSE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), bitArrayMask, False, False)
        If strErrorResult <> "" Then
            MsgBox("Error :" & strErrorResult, , "Management System")
            Exit Sub
        Else
            Dim strPrompt As String = "Response(Bits7:6)="
            If bitArrayMask(7) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(6) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "RetrySetting(Bits5:3)="
            If bitArrayMask(5) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(4) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(3) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "DelayTime(Bits2:0)="
            If bitArrayMask(2) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(1) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(0) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            MsgBox(strPrompt, , "OT_FAULT_RESPONSE")
        End If
    End Sub
    ''' <summary>
    ''' Same query and bit layout for the UT fault response, shown under the UT_FAULT_RESPONSE
    ''' title.
    ''' </summary>
    Private Sub btnResUT_Fault_Limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResUT_Fault_Limit.Click
        Dim bitArrayMask As BitArray = Nothing
        Dim strErrorResult As String = ""

        strErrorResult = g_GW.MEG2K1X1Function.UT_FAULT_RESPONSE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), bitArrayMask, False, False)
        If strErrorResult <> "" Then
            MsgBox("Error :" & strErrorResult, , "Management System")
            Exit Sub
        Else
            Dim strPrompt As String = "Response(Bits7:6)="
            If bitArrayMask(7) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(6) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "RetrySetting(Bits5:3)="
            If bitArrayMask(5) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(4) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(3) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            strPrompt = strPrompt & ControlChars.NewLine & "DelayTime(Bits2:0)="
            If bitArrayMask(2) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(1) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If
            If bitArrayMask(0) = True Then
                strPrompt = strPrompt & "1"
            Else
                strPrompt = strPrompt & "0"
            End If

            MsgBox(strPrompt, , "UT_FAULT_RESPONSE")
        End If
    End Sub
End Class
