' Lays out and polls a two-pane PMBus monitoring screen. The constructor loads the PFC form and
' hands it back to the caller, and the two LoadPanel overrides build the left machine-info panel
' and the right module panel, each only while its field is Nothing. DeviceSearching runs one
' polling pass: it stops the scan timer, reads which slots are populated, and on the first
' connection pulls coefficients and identity strings. It then selects page 0 for the PFC and one
' page per populated module slot, and writes limits and status into the panel controls. Most bus
' calls return -1 to abort the pass, 1 to apply the value, and anything else to skip that item;
' only a pass that reaches the end restarts Timer_ScanAddr and returns True.
Partial Public Class MachineKindDoubleObjectLayer

#Region "Constructor & Destructor"

    ''' <summary>
    ''' refFormPFC is ByRef, so the caller's variable receives the form that LoadFormPFC stores in
    ''' m_formPFC. LoadFormPFC runs before Initialize, so m_formPFC is set before any later step
    ''' reads it, such as LoadPanelRight.
    ''' </summary>
    Sub New(ByRef refModel As InfoModel, ByRef refFormPFC As FormPFC, ByRef refFormMain As frmMain)
        MyBase.New(refModel)
        InitializeComponent()
        LoadFormPFC(refFormMain)
        refFormPFC = m_formPFC
        Initialize()
    End Sub

#End Region

#Region "Override Function"

    ''' <summary>
    ''' Fixes the control at 1519 by 750 pixels with a 415-pixel left pane and a 2-pixel splitter,
    ''' leaving 1519 - 415 - 2 = 1102 pixels for the right pane.
    ''' </summary>
    Protected Overrides Sub SetMachineKindSize() '繪製範圍設定
        'Set machine kind size and left & right side size
        Me.Width = 1519
        Me.Height = 750
        ' The splitter is unlocked while its size and distance change and is locked again at the
        ' end, so the boundary cannot be dragged afterwards.
        SplitContainer1.IsSplitterFixed = False
        SplitContainer1.Width = Me.Width
        SplitContainer1.Height = Me.Height
        SplitContainer1.SplitterDistance = 415
        SplitContainer1.SplitterWidth = 2
        SplitContainer1.IsSplitterFixed = True
    End Sub

    ''' <summary>
    ''' Creates the left machine-info panel only while m_sideLeft is Nothing, so repeat calls keep
    ''' the existing panel. Panel1 is emptied first, so the new panel is its only control.
    ''' </summary>
    Protected Overrides Sub LoadPanelLeft()
        If IsNothing(m_sideLeft) Then
            SplitContainer1.Panel1.Controls.Clear()
            m_sideLeft = New SideLeftMachineInfoDoubleObjectLayer(GetInfoModel, GetAppCmdSet, GetCoefficientSet)
            SplitContainer1.Panel1.Controls.Add(m_sideLeft)
        End If
    End Sub

    ''' <summary>
    ''' Works like LoadPanelLeft, but Panel2 is not cleared and the right panel receives m_formPFC,
    ''' which LoadFormPFC must already have set.
    ''' </summary>
    Protected Overrides Sub LoadPanelRight()
        If IsNothing(m_sideRight) Then
            m_sideRight = New SideRightDoubleObjectLayer(GetInfoModel, GetAppCmdSet, GetCoefficientSet, m_formPFC)
            SplitContainer1.Panel2.Controls.Add(m_sideRight)
        End If
    End Sub

    ''' <summary>
    ''' Runs one polling pass and returns True only when it reaches the end. Timer_ScanAddr is
    ''' stopped and bIsDeviceSearching is set for the duration; every early Return False leaves the
    ''' timer stopped and the flag set.
    ''' </summary>
    Public Overrides Function DeviceSearching() As Boolean
        frmMain.Timer_ScanAddr.Stop()
        bIsDeviceSearching = True
        ' Lets pending UI messages run with the search flag already set, before bus traffic
        ' starts.
        Application.DoEvents()

        Dim iCheckReturn As Int32 = 0
        With CType(GetAppCmdSet, AppCmdSetMulti)
            'Get slot status
            Dim bitarraySlotStatus As System.Collections.BitArray = Nothing
            ' READ_SLOT_STATUS fills one bit per slot: bit 0 is checked for the PFC and bits 1 to
            ' slotAMT for modules. Both -1 and 0 end the pass. A result of 1 continues; any other
            ' value skips the whole body and goes straight to restarting the timer and returning
            ' True.
            iCheckReturn = .READ_SLOT_STATUS(bitarraySlotStatus)
            If iCheckReturn = -1 Or iCheckReturn = 0 Then
                Application.DoEvents()
                Return False
            ElseIf iCheckReturn = 1 Then
                'Get and set the coefficient for scale value
                Dim refCoefSet As CoefficientSetMulti = CType(GetCoefficientSetToInit, CoefficientSetMulti)
                ' Coefficients are fetched only on the first connection. A single three-element
                ' array is reused for every command, and its three values go to SetMBR in order. A
                ' -1 aborts the pass, while any result other than 1 or -1 leaves that coefficient
                ' unchanged and moves on to the next one.
                If bIsFirstConnecting Then
                    Dim refArrayMbr(2) As Decimal

                    'Set at slot 0
                    '//-------- Get Coefficient
                    '//
                    '//--------1.READ_TEMPERATURE_1
                    iCheckReturn = .COEFFICIENTS_READ_TEMPERATURE_1(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_TEMPERATURE_1.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------2.READ_FAN_SPEED_1
                    iCheckReturn = .COEFFICIENTS_READ_FAN_SPEED_1(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_FAN_SPEED_1.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------3.READ_FAN_SPEED_2
                    iCheckReturn = .COEFFICIENTS_READ_FAN_SPEED_2(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_FAN_SPEED_2.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------4.READ_POUT
                    iCheckReturn = .COEFFICIENTS_READ_POUT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_POUT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------5.READ_VIN
                    iCheckReturn = .COEFFICIENTS_READ_VIN(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_VIN.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------6.VOUT_OV_FAULT_LIMIT
                    iCheckReturn = .COEFFICIENTS_VOUT_OV_FAULT_LIMIT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_OV_FAULT_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------7.IOUT_OC_FAULT_LIMIT
                    iCheckReturn = .COEFFICIENTS_IOUT_OC_FAULT_LIMIT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_IOUT_OC_FAULT_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------8.OT_FAULT_LIMIT
                    iCheckReturn = .COEFFICIENTS_OT_FAULT_LIMIT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_OT_FAULT_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------9.UT_FAULT_LIMIT
                    iCheckReturn = .COEFFICIENTS_UT_FAULT_LIMIT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_UT_FAULT_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------10.VOUT_OV_WARN_LIMIT
                    iCheckReturn = .COEFFICIENTS(refArrayMbr, "VOUT_OV_WARN_LIMIT", False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_OV_WARN_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------11.VOUT_UV_WARN_LIMIT
                    iCheckReturn = .COEFFICIENTS(refArrayMbr, "VOUT_UV_WARN_LIMIT", False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_UV_WARN_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------12.VOUT_UV_FAULT_LIMIT
                    iCheckReturn = .COEFFICIENTS(refArrayMbr, "VOUT_UV_FAULT_LIMIT", False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_UV_FAULT_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If

                    '//--------13.VOUT_COMMAND
                    iCheckReturn = .COEFFICIENTS_VOUT_COMMAND(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_COMMAND.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------14.VOUT_MAX
                    iCheckReturn = .COEFFICIENTS_VOUT_MAX(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_MAX.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------15.VOUT_MIN
                    iCheckReturn = .COEFFICIENTS_VOUT_MIN(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_VOUT_MIN.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------16.IOUT_COMMAND
                    iCheckReturn = .COEFFICIENTS_IOUT_COMMAND(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_IOUT_COMMAND.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------17.IOUT_MAX
                    iCheckReturn = .COEFFICIENTS_IOUT_MAX(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_IOUT_MAX.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------18.IOUT_MIN
                    iCheckReturn = .COEFFICIENTS_IOUT_MIN(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_IOUT_MIN.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------19.READ_VOUT
                    iCheckReturn = .COEFFICIENTS_READ_VOUT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_VOUT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------20.READ_IOUT
                    iCheckReturn = .COEFFICIENTS_READ_IOUT(refArrayMbr, False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_READ_IOUT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If

                    '//--------21.PFC_IIN_LIMIT
                    iCheckReturn = .COEFFICIENTS(refArrayMbr, "PFC_IIN_LIMIT", False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_PFC_IIN_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If
                    '//--------22.PFC_IOUT_LIMIT
                    iCheckReturn = .COEFFICIENTS(refArrayMbr, "PFC_IOUT_LIMIT", False)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        refCoefSet.GET_PFC_IOUT_LIMIT.SetMBR(refArrayMbr(0), refArrayMbr(1), refArrayMbr(2))
                    End If


                End If

                'Set at slot 0 
                Dim refInfoModel As InfoModel = GetInfoModel
                ' slotAMT bounds the module scan below. GetMachineInfo must return a
                ' SideLeftMachineInfoDoubleObjectLayer or this cast throws, since every left-panel
                ' update goes through refSlot.
                Dim slotAMT As Integer = refInfoModel.GetSlotAmount '---Get the slot amount
                Dim refSlot As SideLeftMachineInfoDoubleObjectLayer = CType(GetMachineInfo, SideLeftMachineInfoDoubleObjectLayer)
                ' A clear bit 0 means no PFC: a message box is shown and the pass ends with False
                ' before any module slot is read.
                If bitarraySlotStatus.Item(0) Then
                    If bIsFirstConnecting Then
                        Dim strValue As String = ""
                        ' Identity strings are read once per connection. Each value is stored
                        ' first and then pushed into its control, the same SetValue_ then
                        ' SetControlItem_ pairing used throughout the method.
                        iCheckReturn = .MFR_MODEL_R(strValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_MFR_MODEL(strValue)
                            refSlot.SetControlItem_MFR_MODEL()
                        End If
                        strValue = ""
                        iCheckReturn = .R_MFR_SERIAL(strValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_MFR_SERIAL(strValue)
                            refSlot.SetControlItem_MFR_SERIAL()
                        End If
                        strValue = ""
                        iCheckReturn = .R_MFR_REVS(strValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_MFR_REVS(strValue)
                            refSlot.SetControlItem_MFR_REVS()
                        End If
                    End If

                    ' The counter keeps its value between passes, so the slower readings run on
                    ' every second pass. Starting from 0, pass one makes it 1 and skips them; pass
                    ' two makes it 2, resets it to 0 and reads POUT and both fan speeds.
                    g_iCycleCheckCounting += 1
                    If g_iCycleCheckCounting Mod 2 = 0 Then
                        g_iCycleCheckCounting = 0
                        '//----READ_POUT
                        Dim decValue As Decimal = 0
                        iCheckReturn = .R_READ_POUT(decValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_READ_POUT(decValue)
                            refSlot.SetControlItem_READ_POUT()
                        End If

                        '//----READ_FAN_SPEED_1
                        decValue = 0
                        iCheckReturn = .R_READ_FAN_SPEED_1(decValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_READ_FAN_SPEED_1(decValue)
                            refSlot.SetControlItem_READ_FAN_SPEED_1()
                        End If

                        '//----READ_FAN_SPEED_2
                        decValue = 0
                        iCheckReturn = .R_READ_FAN_SPEED_2(decValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_READ_FAN_SPEED_2(decValue)
                            refSlot.SetControlItem_READ_FAN_SPEED_2()
                        End If
                    End If

                    '---CAPABILITY
                    If bIsFirstConnecting Then
                        Dim varData As String = ""
                        ' The capability reply is a hex string, and each digit expands to four
                        ' binary digits. For example, "B0" becomes "10110000"; index 3 is the
                        ' lowest bit of the first digit, here 1, so isCAPABILITY_SMBALERT becomes
                        ' True. The reply needs at least one digit for index 3 to exist, and
                        ' Convert.ToInt32 throws on a non-hex character.
                        iCheckReturn = .R_CAPABILITY(varData)
                        If iCheckReturn = -1 Then Return False '讀取失敗
                        If iCheckReturn = 1 Then         '讀取成功
                            Dim newHex As String = ""
                            Dim sb As New System.Text.StringBuilder
                            For Each c As Char In varData
                                sb.Append(Convert.ToString(Convert.ToInt32(CStr(c), 16), 2).PadLeft(4, "0"c))
                            Next
                            newHex = sb.ToString()
                            If newHex(3) = "0" Then
                                isCAPABILITY_SMBALERT = False
                            Else
                                isCAPABILITY_SMBALERT = True
                            End If
                        End If
                    End If

                    Application.DoEvents() '--Refresh form frmMain & frmFly
                    '//-------- 切換page至現在選取的page
                    '//
                    '---Set at slot 0 & page 0
                    SwitchIntoNewPage(0)
                    ' SwitchIntoNewPage(0) precedes PAGE(0) and is paired with
                    ' SwitchOutFromNewPage after the block. A -1 from any read in between returns
                    ' before that call is made.
                    iCheckReturn = .PAGE(0)
                    If iCheckReturn = -1 Then Return False
                    If iCheckReturn = 1 Then
                        '//----MODULE_FW_VERSION_R
                        Dim strValue As String = ""
                        ' Firmware version and VIN are read on every pass, not only on the first
                        ' connection; the firmware string is shown as the PFC revision.
                        iCheckReturn = .MODULE_FW_VERSION_R(strValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_PFC_REVS(strValue)
                            refSlot.SetControlItem_PFC_REVS()
                        End If

                        '//----READ_VIN_R
                        Dim decValue As Decimal = 0
                        iCheckReturn = .READ_VIN_R(decValue)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            refSlot.SetValue_READ_VIN(decValue)
                            refSlot.SetControlItem_READ_VIN()
                        End If

                        ' Reuses the counter state set above: it is 0 here only on passes that
                        ' read POUT, so temperature is read on those same passes.
                        If g_iCycleCheckCounting Mod 2 = 0 Then
                            '//----READ_TEMPERATURE_1_R
                            decValue = 0
                            iCheckReturn = .R_READ_TEMPERATURE_1(decValue)
                            If iCheckReturn = -1 Then Return False
                            If iCheckReturn = 1 Then
                                refSlot.SetValue_READ_TEMPERATURE_1(decValue)
                                refSlot.SetControlItem_READ_TEMPERATURE_1()
                            End If
                        End If

                        '//----If user type is developer, configure fly form information
                        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then
                            ' This block runs only when the user level is "Developer" and
                            ' developer mode is on, and VB's And evaluates both operands. The
                            ' first control of m_formPFC must be a SlotOutputPFC or the cast
                            ' throws.
                            Dim refFly As SlotOutputPFC = CType(m_formPFC.Controls(0), SlotOutputPFC)
                            If bIsFirstConnecting Then
                                '//----MODULE_NAME_R
                                Dim strModuleName As String = ""
                                iCheckReturn = .MODULE_NAME_R(strModuleName)
                                If iCheckReturn = -1 Then Return False
                                If iCheckReturn = 1 Then
                                    refFly.SetValue_MODULE_NAME(strModuleName)
                                    refFly.SetControlItem_MODULE_NAME()
                                End If

                                '//----IOUT_MAX
                                refFly.SetValue_IOUT_MAX(9999)
                                ' The fixed 9999 stored just above is pushed to the control; no
                                ' IOUT_MAX read is made for the PFC.
                                refFly.SetControlItem_IOUT_MAX()
                            End If

                            '---Store bitarray* of "module" status, but * is 1~6 or 1~8, and array [*] is 8 bits.
                            Dim bitarrayModuleStatusWord As System.Collections.BitArray = Nothing

                            '---ARRAY is a bitarray array that store 1~6 or 1~8 bitarrays.
                            Dim arrayModuleStatus(6) As System.Collections.BitArray

                            Dim arrayMbr(2) As Decimal
                            ' GET_MODULE_STATUS fills the status word bits, the seven-entry status
                            ' array (indices 0 to 6), and arrayMbr with temperature, VOUT and IOUT
                            ' in that order.
                            iCheckReturn = .GET_MODULE_STATUS(bitarrayModuleStatusWord, arrayModuleStatus, arrayMbr)
                            If iCheckReturn = -1 Then Return False
                            If iCheckReturn = 1 Then
                                refFly.SetValue_READ_TEMPERATURE_1(arrayMbr(0))
                                refFly.SetControlItem_READ_TEMPERATURE_1()
                                refFly.SetValue_VOUT(arrayMbr(1))
                                refFly.SetControlItem_VOUT()
                                refFly.SetValue_IOUT(arrayMbr(2))
                                refFly.SetControlItem_IOUT()
                                Dim colStatus As Color
                                Dim strStatus As String = ""
                                ' The colour and text that the PFC form derives from the status
                                ' word are shown on the left panel as slot 0, output 1.
                                refFly.SetValue_STATUS_WORD(bitarrayModuleStatusWord, colStatus, strStatus)
                                refSlot.SetControlItem_STATUS_WORD(0, 1, colStatus, strStatus)
                            End If

                            ' The setting forms are initialised after the first status values are
                            ' in place, and only on the first connection.
                            If bIsFirstConnecting Then
                                refFly.FormSettingInit()
                                refFly.FormModuleSettingInit()
                            End If
                        End If
                    End If
                    SwitchOutFromNewPage()
                Else
                    MsgBox("PFC is disconnected!", MsgBoxStyle.OkOnly, "Error!")
                    Return False '---Return to timer
                End If

                ' slotCntRight walks physical slot numbers, which also serve as the status bit
                ' index and the page number. slotCntLeft counts modules and indexes the per-module
                ' lists arrayModuleAddr and arrayModuleOccupySlot.
                Dim arrayModuleAddr As System.Collections.ArrayList = refInfoModel.GetModuleCurrentCode
                Dim iRightDownModuleAmount As Integer = refInfoModel.GetRightDownModuleAmount
                Dim iRightUpModuleAmount As Integer = refInfoModel.GetRightUpModuleAmount
                Dim slotCntLeft As Integer = 1 '---定義只掃描Slot個數sloAMT，由1 ~ slotAMT
                Dim arrayModuleOccupySlot As System.Collections.ArrayList = refInfoModel.GetModuleOccupySlot
                Dim objSlot As Object = Nothing

                For slotCntRight As Integer = 1 To slotAMT
                    If slotCntRight <= 8 Then
                        ' Panel objects are taken in reverse order: with 3 right-down modules,
                        ' module 1 gets index 2, module 2 gets index 1 and module 3 gets index 0.
                        ' Slots above 8 use the right-up list, offset by the down count: with 3
                        ' down and 2 up, module 4 gets 2 - (4 - 3) = 1 and module 5 gets 0.
                        objSlot = m_sideRight.GetRightDownModuleObject(iRightDownModuleAmount - slotCntLeft)
                    Else
                        objSlot = m_sideRight.GetRightUpModuleObject(iRightUpModuleAmount - (slotCntLeft - iRightDownModuleAmount))
                    End If

                    Dim refModuleOutput As OutputMulti = Nothing
                    Dim iModuleCode As Integer = CInt(arrayModuleAddr(slotCntLeft - 1))
                    ' Codes 1, 2 and -1 use the slot object as a SlotOutputMulti. Code 3 is a
                    ' SlotOutputN whose first output is filled now and whose second output is
                    ' swapped in after output 1. Any other code leaves refModuleOutput as Nothing.
                    Select Case iModuleCode
                        Case 1
                            refModuleOutput = CType(objSlot, SlotOutputMulti)
                        Case 2
                            refModuleOutput = CType(objSlot, SlotOutputMulti)
                        Case 3
                            Dim refModuleOutN As SlotOutputN = CType(objSlot, SlotOutputN)
                            refModuleOutput = refModuleOutN.GetOutput(0)
                        Case -1 'FF means no measured into this slot.
                            refModuleOutput = CType(objSlot, SlotOutputMulti)
                    End Select

                    ' Absent slots get no page switch and no reads, but the occupancy step below
                    ' still advances both counters.
                    If bitarraySlotStatus.Item(slotCntRight) Then
                        SwitchIntoNewPage(slotCntRight)
                        iCheckReturn = .PAGE(slotCntRight)
                        If iCheckReturn = -1 Then Return False
                        If iCheckReturn = 1 Then
                            ' For code 3, each pass selects phase 1 or 2. For other codes no phase
                            ' is set, iCheckReturn still holds the 1 from PAGE, and the loop exits
                            ' after the first output.
                            For outputCnt As Integer = 1 To 2 '---1~2
                                If iModuleCode = 3 Then
                                    SwitchIntoNewPhase(outputCnt)
                                    iCheckReturn = .PHASE(outputCnt)
                                End If
                                If iCheckReturn = -1 Then Return False
                                If iCheckReturn = 1 Then
                                    '//-------- 獲取此分頁的資訊，依據指令集的不同來改變
                                    '//
                                    '//----IOUT_OC_FAULT_LIMIT_R
                                    Dim decValue As Decimal = 0
                                    ' The over-current fault limit is read for every output on
                                    ' every pass.
                                    iCheckReturn = .IOUT_OC_FAULT_LIMIT_R(decValue)
                                    If iCheckReturn = -1 Then Return False
                                    If iCheckReturn = 1 Then
                                        refModuleOutput.SetValue_IOUT_OCP(decValue)
                                        refModuleOutput.SetControlItem_IOUT_OCP()
                                    End If

                                    ' Name and IOUT_MAX are read only on the first connection;
                                    ' unlike on the PFC, IOUT_MAX here comes from the device.
                                    If bIsFirstConnecting Then
                                        '//----MODULE_NAME_R
                                        Dim strValue As String = ""
                                        iCheckReturn = .MODULE_NAME_R(strValue)
                                        If iCheckReturn = -1 Then Return False
                                        If iCheckReturn = 1 Then
                                            refModuleOutput.SetValue_MODULE_NAME(strValue)
                                            refModuleOutput.SetControlItem_MODULE_NAME()
                                        End If

                                        '//----IOUT_MAX_R
                                        decValue = 0
                                        iCheckReturn = .IOUT_MAX_R(decValue)
                                        If iCheckReturn = -1 Then Return False
                                        If iCheckReturn = 1 Then
                                            refModuleOutput.SetValue_IOUT_MAX(decValue)
                                            refModuleOutput.SetControlItem_IOUT_MAX()
                                        End If
                                    End If

                                    '---Store bitarray* of "module" status, but * is 1~6 or 1~8, and array [*] is 8 bits.
                                    Dim bitarrayModuleStatusWord As System.Collections.BitArray = Nothing

                                    '---ARRAY is a bitarray array that store 1~6 or 1~8 bitarrays.
                                    Dim arrayModuleStatus(6) As System.Collections.BitArray

                                    Dim arrayMbr(2) As Decimal
                                    ' This is the same status call as for the PFC; temperature,
                                    ' VOUT and IOUT go to this output's controls.
                                    iCheckReturn = .GET_MODULE_STATUS(bitarrayModuleStatusWord, arrayModuleStatus, arrayMbr)
                                    If iCheckReturn = -1 Then Return False
                                    If iCheckReturn = 1 Then
                                        refModuleOutput.SetValue_READ_TEMPERATURE_1(arrayMbr(0))
                                        refModuleOutput.SetControlItem_READ_TEMPERATURE_1()
                                        refModuleOutput.SetValue_VOUT(arrayMbr(1))
                                        refModuleOutput.SetControlItem_VOUT()
                                        refModuleOutput.SetValue_IOUT(arrayMbr(2))
                                        refModuleOutput.SetControlItem_IOUT()
                                        Dim colStatus As Color
                                        Dim strStatus As String = ""
                                        refModuleOutput.SetValue_STATUS_WORD(bitarrayModuleStatusWord, colStatus, strStatus)
                                        ' The left-panel entry is addressed by module number and
                                        ' output number, so a code 3 module fills two entries, (n,
                                        ' 1) and (n, 2).
                                        refSlot.SetControlItem_STATUS_WORD(slotCntLeft, outputCnt, colStatus, strStatus)
                                    End If

                                    If bIsFirstConnecting Then
                                        refModuleOutput.FormSettingInit()
                                        refModuleOutput.FormModuleSettingInit()
                                    End If
                                End If

                                ' The phase is left before switching objects. After output 1 the
                                ' second SlotOutputN output is taken, so the reads for output 2
                                ' land there.
                                If iModuleCode = 3 Then
                                    SwitchOutFromNewPhase()
                                    If outputCnt = 1 Then
                                        Dim refModuleOutN As SlotOutputN = CType(objSlot, SlotOutputN)
                                        refModuleOutput = refModuleOutN.GetOutput(1)
                                    ElseIf outputCnt = 2 Then
                                        Exit For
                                    End If
                                Else
                                    Exit For
                                End If
                            Next
                        End If
                        ' Closes the page opened for this slot; a -1 inside the block returns
                        ' before this call.
                        SwitchOutFromNewPage()
                    End If

                    ' A module that spans several slots makes the For skip the rest. Occupancy 2
                    ' at slot 3 sets slotCntRight to 4, and Next moves it to 5; occupancy 1 adds
                    ' nothing. slotCntLeft then moves to the next module entry.
                    slotCntRight += arrayModuleOccupySlot(slotCntLeft - 1) - 1
                    slotCntLeft += 1
                    Application.DoEvents() '--Refresh form frmMain & frmFly
                Next

                '---New module
                If bitarraySlotStatus.Item(15) Then

                Else

                End If
            End If

            ' Reached only when READ_SLOT_STATUS returned something other than -1 or 0 and no read
            ' aborted; the flag is cleared and scanning resumes.
            bIsDeviceSearching = False
            frmMain.Timer_ScanAddr.Start()
            Return True
        End With

    End Function

#End Region

End Class
