' Reads the PMBus status registers of the selected power unit and paints one indicator label per
' status bit: red when the bit is set and green (RGB 0,192,0) when it is clear. miAlarmsInit first
' handles page selection on multi-slot models, plus phase selection for module code 3. It then
' reads STATUS_WORD and, only if that read succeeds, the byte-wide status registers in a fixed
' order, stopping at the first read that fails. The read button reruns that routine, and the clear
' button sends CLEAR_FAULT and reruns it on success. Every device call shares the adapter address
' in sAdapAddr and the module, page and phase indexes held elsewhere on the form.
Partial Public Class frmAlarms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each status read returns a string that the code treats as success when empty and as an error
    ''' text to show otherwise. A register's BitArray is indexed only on its empty-string path.
    ''' Lights of any register that is skipped or not reached keep whatever colour an earlier run
    ''' gave them.
    ''' </summary>
    Public Sub miAlarmsInit()
        ' One variable is reused for every read and overwritten by each call, so each Else branch
        ' reports the failure of the read just made.
        Dim sStatus As String = ""
        ' Every BitArray starts as Nothing and is indexed only after its read reports success. The
        ' read call must therefore leave the array filled whenever it returns an empty string.
        Dim arrayStatus_Word As BitArray = Nothing
        Dim arrayStatus_Vout As BitArray = Nothing
        Dim arrayStatus_Iout As BitArray = Nothing
        Dim arrayStatus_Input As BitArray = Nothing
        Dim arrayStatus_Temperature As BitArray = Nothing
        Dim arrayStatus_Cml As BitArray = Nothing
        Dim arrayStatus_Mfr_Specific As BitArray = Nothing
        Dim arrayStatus_Fans_1_2 As BitArray = Nothing
        Dim arrayStatus_Other As BitArray = Nothing

        ' The model record is found by the index of the currently selected model name. Its slot
        ' amount decides whether page and phase are set first and whether the INPUT and OTHER
        ' registers are read at all.
        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)

        ' Example: a model with 4 slots takes the multi-slot branch, a model with 1 slot sends
        ' commands without any page write, and 0 or a negative count reaches the error message.
        Dim iSlotAmount As Integer = infoModel.GetSlotAmount
        If iSlotAmount > 1 Then
            ' GetAppCmdSet must return an AppCmdSetMulti on multi-slot models; otherwise CType
            ' raises InvalidCastException before any command is sent.
            Dim appMulti As AppCmdSetMulti = CType(GetAppCmdSet, AppCmdSetMulti)
            Dim iValue As Integer = 0
            ' PAGE is sent for the clicked module's page, and its integer result decides whether
            ' reading may go on.
            iValue = appMulti.PAGE(iModuleClickedForPage)
            ' A result of -1 or 0 ends the routine before any status read, so no light changes.
            ' Example: with a result of 1 and page 2, the module code is checked next; with a
            ' result of 1 and page 0, or with any other value such as 2, control goes straight to
            ' the status reads.
            If iValue = -1 Or iValue = 0 Then
                Return
            ElseIf iValue = 1 And iModuleClickedForPage > 0 Then 'Can only check the phase byte if the module page has been set
                Dim listModulesID As ArrayList = infoModel.GetModuleCurrentCode
                Dim liststModulesID As Integer = listModulesID.Count
                ' iModuleClickedForModuleNo is 1-based, so 1 is subtracted to index the module
                ' code list. A module number of 0, or one above the list count, makes the
                ' ArrayList throw ArgumentOutOfRangeException.
                Dim iModuleID As Integer = CType(listModulesID(iModuleClickedForModuleNo - 1), Integer)
                ' Only a module whose code is 3 gets a PHASE write. Every other code is read with
                ' just the page set.
                If iModuleID = 3 Then 'MODULE with phase selection
                    ' PHASE is handled like PAGE: -1 or 0 aborts the whole refresh, and 1 or any
                    ' other value lets the status reads below run.
                    iValue = appMulti.PHASE(iModuleClickedForPhase)
                    If iValue = -1 Or iValue = 0 Then
                        Return
                    ElseIf iValue = 1 Then 'Can perform Read from here.
                    End If
                End If
            End If
        ElseIf iSlotAmount = 1 Then
            'No action for PowerBus Adapter, just perform the PMBus command.
        Else
            ' Reached only when the slot amount is below 1.
            MsgBox("INCORRECT SLOT AMOUNT", , "Error!")
        End If

        ' STATUS_WORD gates every other read. The adapter address comes from the hex text in
        ' sAdapAddr. "80" parses to 128 and "03" parses to 3. Every other status read passes 1 in
        ' the third position, and CLEAR_FAULT passes 10. The two trailing False flags are passed
        ' unchanged to every call in this form.
        sStatus = g_GW.MEG2K1X1Function.STATUS_WORD(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("03", 16), arrayStatus_Word, False, False)
        ' If this read fails, control jumps to the last Else, which shows the message and leaves
        ' every light on the form unchanged.
        If sStatus = "" Then

            ' This word is indexed from 0 to 15, so the returned array must hold at least 16
            ' entries, or BitArray throws ArgumentOutOfRangeException. Each bit drives a pair of
            ' labels, and both labels of a pair always receive the same colour.
            If arrayStatus_Word.Item(0) = True Then
                lbLight_None_Above.BackColor = Color.Red
                lbLight_None_Above2.BackColor = Color.Red
            Else
                ' Green is built as RGB 0,192,0 rather than a named colour. Every clear-bit branch
                ' in this file uses the same value, so a colour change has to be made in all of
                ' them.
                lbLight_None_Above.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_None_Above2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(1) = True Then 'CML
                lbLight_CML.BackColor = Color.Red
                lbLight_CML2.BackColor = Color.Red
            Else
                lbLight_CML.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_CML2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(2) = True Then 'TEMPERATURE
                lbLight_Temperature.BackColor = Color.Red
                lbLight_Temperature2.BackColor = Color.Red
            Else
                lbLight_Temperature.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Temperature2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(3) = True Then 'Undervoltage
                lbLight_Undervoltage.BackColor = Color.Red
                lbLight_Undervoltage2.BackColor = Color.Red
            Else
                lbLight_Undervoltage.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Undervoltage2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(4) = True Then 'Overcurrent
                lbLight_Overcurrent.BackColor = Color.Red
                lbLight_Overcurrent2.BackColor = Color.Red
            Else
                lbLight_Overcurrent.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Overcurrent2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(5) = True Then 'Ovewervoltage
                lbLight_Overvoltage.BackColor = Color.Red
                lbLight_Overvoltage2.BackColor = Color.Red
            Else
                lbLight_Overvoltage.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Overvoltage2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(6) = True Then 'Output off due to fault or inhibit
                lbLight_OFF.BackColor = Color.Red
                lbLight_OFF2.BackColor = Color.Red
            Else
                lbLight_OFF.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_OFF2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(7) = True Then 'BUSY
                lbLight_Busy.BackColor = Color.Red
                lbLight_Busy2.BackColor = Color.Red
            Else
                lbLight_Busy.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Busy2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            ' The mapping is fixed by index alone: bit 8 drives the Unknown pair and bit 9 the
            ' Other pair. Reordering labels means changing the index in each If, not the order of
            ' the blocks.
            If arrayStatus_Word.Item(8) = True Then 'UNKNOWN
                lbLight_Unknown.BackColor = Color.Red
                lbLight_Unknown2.BackColor = Color.Red
            Else
                lbLight_Unknown.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Unknown2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(9) = True Then 'OTHER
                lbLight_Other.BackColor = Color.Red
                lbLight_Other2.BackColor = Color.Red
            Else
                lbLight_Other.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_Other2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(10) = True Then 'FANS Leg
                lbLight_FANS.BackColor = Color.Red
                lbLight_FANS2.BackColor = Color.Red
            Else
                lbLight_FANS.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_FANS2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            ' As everywhere in this routine, a set bit paints red and a clear bit paints green. No
            ' bit is inverted, including this one whose name ends in #.
            If arrayStatus_Word.Item(11) = True Then 'POWER_GOOD#
                lbLight_POWER_GOOD.BackColor = Color.Red
                lbLight_POWER_GOOD2.BackColor = Color.Red
            Else
                lbLight_POWER_GOOD.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_POWER_GOOD2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(12) = True Then 'MFR_SPECIFIC Leg 
                lbLight_MFR.BackColor = Color.Red
                lbLight_MFR2.BackColor = Color.Red
            Else
                lbLight_MFR.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_MFR2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(13) = True Then 'INPUT Leg
                lbLight_INPUT.BackColor = Color.Red
                lbLight_INPUT2.BackColor = Color.Red
            Else
                lbLight_INPUT.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_INPUT2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(14) = True Then 'IOUT/POUT Leg
                lbLight_IOUT.BackColor = Color.Red
                lbLight_IOUT2.BackColor = Color.Red
            Else
                lbLight_IOUT.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_IOUT2.BackColor = Color.FromArgb(0, 192, 0)
            End If
            If arrayStatus_Word.Item(15) = True Then 'VOUT Fault Leg
                lbLight_VOUT.BackColor = Color.Red
                lbLight_VOUT2.BackColor = Color.Red
            Else
                lbLight_VOUT.BackColor = Color.FromArgb(0, 192, 0)
                lbLight_VOUT2.BackColor = Color.FromArgb(0, 192, 0)
            End If


            'Output Information
            sStatus = g_GW.MEG2K1X1Function.STATUS_VOUT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Vout, False, False)
            If sStatus = "" Then
                ' The byte-wide registers from here on are indexed 0 to 7, so each returned array
                ' needs at least 8 entries. The lights of these registers are single labels, not
                ' pairs.
                If arrayStatus_Vout.Item(0) = True Then 'Error tracking is active
                    lbLight_ErrorTrack.BackColor = Color.Red
                Else
                    lbLight_ErrorTrack.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(1) = True Then 'TOFF_MAX fault has occurred
                    lbLight_TOFF_MAXFault.BackColor = Color.Red
                Else
                    lbLight_TOFF_MAXFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(2) = True Then 'TON_MAX fault has occurred
                    lbLight_TON_MAXFault.BackColor = Color.Red
                Else
                    lbLight_TON_MAXFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(3) = True Then 'VOUT_MAX or VID_MAX warning
                    lbLight_VOUT_MAXWarn.BackColor = Color.Red
                Else
                    lbLight_VOUT_MAXWarn.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(4) = True Then 'An UNDER_VOLTAGE fault has occurred
                    lbLight_UVFault_VOUT.BackColor = Color.Red
                Else
                    lbLight_UVFault_VOUT.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(5) = True Then 'An UNDER_VOLTAGE warning has occurred
                    lbLight_UVWarn_VOUT.BackColor = Color.Red
                Else
                    lbLight_UVWarn_VOUT.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(6) = True Then 'An OV warning has occurred
                    lbLight_OVWarn_VOUT.BackColor = Color.Red
                Else
                    lbLight_OVWarn_VOUT.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Vout.Item(7) = True Then 'An OV fault has occurred
                    lbLight_OVFault_VOUT.BackColor = Color.Red
                Else
                    lbLight_OVFault_VOUT.BackColor = Color.FromArgb(0, 192, 0)
                End If
            Else
                ' Returning here skips IOUT, INPUT, TEMPERATURE, CML, MFR_SPECIFIC, FANS and
                ' OTHER. The STATUS_WORD pairs already repainted keep their new colours, while the
                ' later lights keep their old ones.
                MsgBox("Error :" & sStatus, , "Management System")
                Return
            End If

            sStatus = g_GW.MEG2K1X1Function.STATUS_IOUT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Iout, False, False)
            ' Same pattern as VOUT: all eight bits are painted on success, and a failure stops the
            ' refresh before any later register.
            If sStatus = "" Then
                If arrayStatus_Iout.Item(0) = True Then 'Output POWER over-warning threshold has been exceeded
                    lbLight_POUT_OVWarn.BackColor = Color.Red
                Else
                    lbLight_POUT_OVWarn.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Iout.Item(1) = True Then 'Output POWER over-protection threshold has been exceeded
                    lbLight_POUT_OPFault.BackColor = Color.Red
                Else
                    lbLight_POUT_OPFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Iout.Item(2) = True Then 'Power limiting is the mode of reduced output power relative to nominal of feeding fault or overcurrent
                    lbLight_PowerLimiting.BackColor = Color.Red
                Else
                    lbLight_PowerLimiting.BackColor = Color.FromArgb(0, 192, 0)
                End If
                ' The light is still painted from the bit like every other, even though the
                ' existing note says the feature is unavailable, so it normally stays green.
                If arrayStatus_Iout.Item(3) = True Then 'CURRENT_SHARE_FAULT Not available on this chassis
                    lbLight_CurrentShareF.BackColor = Color.Red
                Else
                    lbLight_CurrentShareF.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Iout.Item(4) = True Then 'An UNIT_CURRENT fault has occurred
                    lbLight_UCFault.BackColor = Color.Red
                Else
                    lbLight_UCFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Iout.Item(5) = True Then 'An OC warning has occurred
                    lbLight_OCWarn.BackColor = Color.Red
                Else
                    lbLight_OCWarn.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Iout.Item(6) = True Then 'OC_FAULT_LV#
                    lbLight_OCLowVolt.BackColor = Color.Red
                Else
                    lbLight_OCLowVolt.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Iout.Item(7) = True Then 'An OC fault has occurred 
                    lbLight_OCFault.BackColor = Color.Red
                Else
                    lbLight_OCFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
            Else
                MsgBox("Error :" & sStatus, , "Management System")
                Return
            End If

            'Input Information
            If iSlotAmount > 1 Then
                ' INPUT is read only on multi-slot models. With a single slot, none of the INPUT
                ' lights is touched and an INPUT failure cannot stop the refresh.
                sStatus = g_GW.MEG2K1X1Function.STATUS_INPUT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Input, False, False)
                If sStatus = "" Then
                    If arrayStatus_Input.Item(0) = True Then 'Input Average Power greater than 102.5%
                        lbLight_PIN_OPWarn.BackColor = Color.Red
                    Else
                        lbLight_PIN_OPWarn.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(1) = True Then 'Input Current has exceeded threshold
                        lbLight_IIN_OCWarn.BackColor = Color.Red
                    Else
                        lbLight_IIN_OCWarn.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(2) = True Then 'Input Current has exceeded input fault threshold
                        lbLight_IIN_OCFault.BackColor = Color.Red
                    Else
                        lbLight_IIN_OCFault.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(3) = True Then 'Insufficient Power or Low Line Condition
                        lbLight_OFF_Insufficient.BackColor = Color.Red
                    Else
                        lbLight_OFF_Insufficient.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(4) = True Then 'An input undervoltage fault has occurred
                        lbLight_UVFault_INPUT.BackColor = Color.Red
                    Else
                        lbLight_UVFault_INPUT.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(5) = True Then 'An input undervoltage warning has occurred
                        lbLight_UVWarn_INPUT.BackColor = Color.Red
                    Else
                        lbLight_UVWarn_INPUT.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(6) = True Then 'An input overvoltage warning has occured
                        lbLight_OVWarn_INPUT.BackColor = Color.Red
                    Else
                        lbLight_OVWarn_INPUT.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Input.Item(7) = True Then 'An input overvoltage fault has occurred
                        lbLight_OVFault_INPUT.BackColor = Color.Red
                    Else
                        lbLight_OVFault_INPUT.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                Else
                    ' A failed INPUT read ends the routine before TEMPERATURE, so the temperature
                    ' and later lights keep their previous colours.
                    MsgBox("Error :" & sStatus, , "Management System")
                    Return
                End If
            End If

            'TEMPERATURE (only one byte manual 5.2.13, monitoring function manual)
            sStatus = g_GW.MEG2K1X1Function.STATUS_TEMPERATURE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Temperature, False, False)
            ' TEMPERATURE is read for every slot count, so its eight lights are refreshed whenever
            ' VOUT, IOUT and, on multi-slot models, INPUT have succeeded.
            If sStatus = "" Then
                If arrayStatus_Temperature.Item(0) = True Then 'Warn+Fault treated as same fault
                    ' The four lowest temperature bits drive labels named by number (Label17,
                    ' Label18, Label19, Label23). The trailing notes on each line are the only
                    ' record of what each one shows.
                    lbLight_Label17.BackColor = Color.Red 'Module or ambient temperature delta too high between pair of channels
                Else
                    lbLight_Label17.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(1) = True Then
                    lbLight_Label18.BackColor = Color.Red 'Module or ambient temp greater than ramp from OT, IF test condition B has occurred
                Else
                    lbLight_Label18.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(2) = True Then
                    lbLight_Label19.BackColor = Color.Red 'Module or ambient temperature is too high
                Else
                    lbLight_Label19.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(3) = True Then
                    lbLight_Label23.BackColor = Color.Red 'Module or ambient temperature is too low
                Else
                    lbLight_Label23.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(4) = True Then
                    lbLight_UTFault.BackColor = Color.Red 'An UNDER_TEMPERATURE FAULT has occurred
                Else
                    lbLight_UTFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(5) = True Then
                    lbLight_UTWarn.BackColor = Color.Red 'An UNDER_TEMPERATURE WARNING has occurred
                Else
                    lbLight_UTWarn.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(6) = True Then
                    lbLight_OTWarn.BackColor = Color.Red 'An OVER_TEMPERATURE WARNING has occurred
                Else
                    lbLight_OTWarn.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Temperature.Item(7) = True Then
                    lbLight_OTFault.BackColor = Color.Red 'An OVER_TEMPERATURE FAULT has occurred
                Else
                    lbLight_OTFault.BackColor = Color.FromArgb(0, 192, 0)
                End If
            Else
                ' A temperature failure returns before CML and MFR_SPECIFIC are read.
                MsgBox("Error :" & sStatus, , "Management System")
                Return
            End If

            'CML
            If iModuleClickedForPage > 0 Then ' prevents access to invisible controls
                ' With page 0 this read is skipped entirely, so the CML lights stay as they were
                ' and MFR_SPECIFIC is read next.
                sStatus = g_GW.MEG2K1X1Function.STATUS_CML(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Cml, False, False)
                If sStatus = "" Then
                    If arrayStatus_Cml.Item(0) = True Then 'A memory/logic fault has been detected by any MAIN or IO function
                        lbLight_OtherMemFaults.BackColor = Color.Red
                    Else
                        lbLight_OtherMemFaults.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Cml.Item(1) = True Then 'A Communication related fault is detected
                        lbLight_OtherCommFaults.BackColor = Color.Red
                    Else
                        lbLight_OtherCommFaults.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Cml.Item(2) = True Then 'Peripheral device fault has occurred
                        lbLight_Label3.BackColor = Color.Red
                    Else
                        lbLight_Label3.BackColor = Color.FromArgb(0, 192, 0)
                    End If


                    If arrayStatus_Cml.Item(3) = True Then 'MCU has detected a FATAL fault condition resulting in unit turning OFF
                        lbLight_ProcessorFault.BackColor = Color.Red
                    Else
                        lbLight_ProcessorFault.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    ' The bit is still mapped and painted even though the note says firmware no
                    ' longer sets it, so its light stays green unless the device reports it.
                    If arrayStatus_Cml.Item(4) = True Then 'NVM(Non-Volatile Memory Fault has occured (no longer supported in firmware)
                        lbLight_NVMFault.BackColor = Color.Red
                    Else
                        lbLight_NVMFault.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Cml.Item(5) = True Then 'A Protocol PEC Faiiure has been detected. Packet is not acknowledged, not executed, fault reported. 
                        lbLight_PEC_Failed.BackColor = Color.Red
                    Else
                        lbLight_PEC_Failed.BackColor = Color.FromArgb(0, 192, 0)
                    End If

                    If arrayStatus_Cml.Item(6) = True Then 'Packet has invalid data. Packet is not acknowledged, but is executed if possible, fault reported
                        lbLight_InvalidData.BackColor = Color.Red
                    Else
                        lbLight_InvalidData.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                    If arrayStatus_Cml.Item(7) = True Then 'Invalid or unsupported command. Packet is not acknowledged, not exceuted, fault reported
                        lbLight_InvalidCmd.BackColor = Color.Red
                    Else
                        lbLight_InvalidCmd.BackColor = Color.FromArgb(0, 192, 0)
                    End If
                Else 'End CML
                    ' A CML failure returns before MFR_SPECIFIC, FANS and OTHER are read.
                    MsgBox("Error :" & sStatus, , "Management System")
                    Return

                End If
            End If
            'MFR_SPECIFIC
            sStatus = g_GW.MEG2K1X1Function.STATUS_MFR_SPECIFIC(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Mfr_Specific, False, False)

            ' MFR_SPECIFIC is read for every slot count. Both FANS and OTHER are nested inside its
            ' success branch, so a failure here also leaves the fan and OTHER lights untouched.
            If sStatus = "" Then
                ' The first four bits drive numbered labels (Label177, Label178, Label179,
                ' Label183) and are painted even though the notes mark them as having no leg.
                If arrayStatus_Mfr_Specific.Item(0) = True Then 'NO LEG
                    lbLight_Label177.BackColor = Color.Red
                Else
                    lbLight_Label177.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Mfr_Specific.Item(1) = True Then 'NO LEG
                    lbLight_Label178.BackColor = Color.Red
                Else
                    lbLight_Label178.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Mfr_Specific.Item(2) = True Then 'NO LEG
                    lbLight_Label179.BackColor = Color.Red
                Else
                    lbLight_Label179.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Mfr_Specific.Item(3) = True Then 'NO LEG
                    lbLight_Label183.BackColor = Color.Red
                Else
                    lbLight_Label183.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Mfr_Specific.Item(4) = True Then 'Output Leg
                    lbLight_DCDC_OLP.BackColor = Color.Red
                Else
                    lbLight_DCDC_OLP.BackColor = Color.FromArgb(0, 192, 0)
                End If
                ' This bit only feeds the AC_BROWNOUT light. It does not change the INPUT lights
                ' painted earlier.
                If arrayStatus_Mfr_Specific.Item(5) = True Then 'Input Leg, doesn't affect Input Information PMBus command, but causes input Stat_Mfr_specific Bit5 to assert
                    lbLight_AC_BROWNOUT.BackColor = Color.Red
                Else
                    lbLight_AC_BROWNOUT.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Mfr_Specific.Item(6) = True Then 'Input Leg
                    lbLight_AC_LOSS.BackColor = Color.Red
                Else
                    lbLight_AC_LOSS.BackColor = Color.FromArgb(0, 192, 0)
                End If
                If arrayStatus_Mfr_Specific.Item(7) = True Then 'Output Leg                           *****shows single color if bit is high
                    lbLight_IOUTMaxMin.BackColor = Color.Red
                Else
                    lbLight_IOUTMaxMin.BackColor = Color.FromArgb(0, 192, 0)
                End If

                'FANS_1_2 (limited information from the manual. Manual specifies that to read fans, issue FAN_COMMAND_1 command)
                If iModuleClickedForPage > 0 Then 'read fan commands only to each module
                    ' Fan status is read only for a module page above 0, matching the CML
                    ' condition. With page 0, control moves straight to the OTHER check.
                    sStatus = g_GW.MEG2K1X1Function.STATUS_FANS_1_2(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Fans_1_2, False, False)

                    If sStatus = "" Then
                        If arrayStatus_Fans_1_2.Item(0) = True Then 'Output Leg                           *****shows single color if bit is high
                            lbLight_AirflowWarn_FANS_1_2.BackColor = Color.Red
                        Else
                            lbLight_AirflowWarn_FANS_1_2.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Fans_1_2.Item(1) = True Then 'Output Leg                           *****shows single color if bit is high
                            lbLight_AirflowFault_FANS_1_2.BackColor = Color.Red
                        Else
                            lbLight_AirflowFault_FANS_1_2.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        ' From bit 2 upward the fans alternate: even indexes drive fan 2 lights
                        ' and odd indexes drive fan 1. For example, bit 4 is Fan2Warn and bit 5 is
                        ' Fan1Warn. Swapping a pair means swapping both indexes.
                        If arrayStatus_Fans_1_2.Item(2) = True Then
                            lbLight_Fan2_OverSpeed.BackColor = Color.Red
                        Else
                            lbLight_Fan2_OverSpeed.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Fans_1_2.Item(3) = True Then
                            lbLight_Fan1_OverSpeed.BackColor = Color.Red
                        Else
                            lbLight_Fan1_OverSpeed.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Fans_1_2.Item(4) = True Then 'Output Leg                           *****shows single color if bit is high
                            lbLight_Fan2Warn.BackColor = Color.Red
                        Else
                            lbLight_Fan2Warn.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Fans_1_2.Item(5) = True Then 'Output Leg                           *****shows single color if bit is high
                            lbLight_Fan1Warn.BackColor = Color.Red
                        Else
                            lbLight_Fan1Warn.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Fans_1_2.Item(6) = True Then 'Output Leg                           *****shows single color if bit is high
                            lbLight_Fan2Fault.BackColor = Color.Red
                        Else
                            lbLight_Fan2Fault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Fans_1_2.Item(7) = True Then 'Output Leg                           *****shows single color if bit is high
                            lbLight_Fan1Fault.BackColor = Color.Red
                        Else
                            lbLight_Fan1Fault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                    Else
                        ' A fan read failure returns before OTHER, so the OTHER lights keep their
                        ' previous colours.
                        MsgBox("Error :" & sStatus, , "Management System")
                        Return

                    End If 'End FANS
                End If
                'OTHER (VSEL 5.2.25 for specifying pmbus error checking at the CPU processor level)
                If iSlotAmount > 1 Then ' this page is not accessible from the dfw page
                    ' OTHER is read only on multi-slot models and only after MFR_SPECIFIC
                    ' succeeded. It is the last register in the refresh.
                    sStatus = g_GW.MEG2K1X1Function.STATUS_OTHER(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("01", 16), arrayStatus_Other, False, False)

                    If sStatus = "" Then
                        If arrayStatus_Other.Item(0) = True Then 'Output Leg - Stage 1 PMBUS Fault Leg
                            lbLight_FirstALERT.BackColor = Color.Red
                        Else
                            lbLight_FirstALERT.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Other.Item(1) = True Then 'Output Leg - ORing Fet defective
                            lbLight_O_ORingFault.BackColor = Color.Red
                        Else
                            lbLight_O_ORingFault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        ' Chamber B sits at the lower index of each pair: bit 2 is B and bit 3 is
                        ' A for the ORing lights, and bit 4 is B and bit 5 is A for the FCB
                        ' lights.
                        If arrayStatus_Other.Item(2) = True Then 'Input Chamber B - ORing Fet defective
                            lbLight_IB_ORingFault.BackColor = Color.Red
                        Else
                            lbLight_IB_ORingFault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Other.Item(3) = True Then 'Input Chamber A - ORing Fet defective
                            lbLight_IA_ORingFault.BackColor = Color.Red
                        Else
                            lbLight_IA_ORingFault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Other.Item(4) = True Then 'Input Chamber B - FCB fault
                            lbLight_IB_FCBFault.BackColor = Color.Red
                        Else
                            lbLight_IB_FCBFault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Other.Item(5) = True Then 'Input Chamber A - FCB fault
                            lbLight_IA_FCBFault.BackColor = Color.Red
                        Else
                            lbLight_IA_FCBFault.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        ' Reserved bits 6 and 7 still have their own lights and are painted red
                        ' whenever the device sets them.
                        If arrayStatus_Other.Item(6) = True Then 'Reserved
                            lbLight_OTHER_Reserved6.BackColor = Color.Red
                        Else
                            lbLight_OTHER_Reserved6.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                        If arrayStatus_Other.Item(7) = True Then 'Reserved
                            lbLight_OTHER_Reserved7.BackColor = Color.Red
                        Else
                            lbLight_OTHER_Reserved7.BackColor = Color.FromArgb(0, 192, 0)
                        End If
                    Else
                        MsgBox("Error :" & sStatus, , "Management System")
                        Return

                    End If 'end OTHER
                End If
            Else
                ' No Return is needed here, because nothing follows in the routine once
                ' MFR_SPECIFIC has failed.
                MsgBox("Error :" & sStatus, , "Management System")
            End If 'end MFR_SPECIFIC
        Else
            ' A STATUS_WORD failure is the only path on which the routine shows an error after
            ' changing no light at all.
            MsgBox("Error :" & sStatus, , "Management System")
        End If 'end STATUS_WORD
    End Sub
    ''' <summary>
    ''' Each click runs the full page, phase and status sequence again from the start, so the lights
    ''' always reflect a fresh set of reads.
    ''' </summary>
    Private Sub btnREAD_FAULTS_Click(sender As Object, e As EventArgs) Handles btnREAD_FAULTS.Click
        miAlarmsInit()
    End Sub
    ''' <summary>
    ''' Sends CLEAR_FAULT (send byte) to the page and phase selected at load, then reads again.
    ''' </summary>
    Private Sub btnCLEAR_FAULTS_Click(sender As Object, e As EventArgs) Handles btnCLEAR_FAULTS.Click
        ' CLEAR_FAULT takes the same hex-parsed address and 128, with 10 in the third position,
        ' and fills no BitArray. Only its returned string is checked.
        Dim sStatus As String = g_GW.MEG2K1X1Function.CLEAR_FAULT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("0A", 16), False, False)
        ' The reread runs only after a successful clear. On failure the message is shown and the
        ' lights keep the colours they had before the clear.
        If sStatus = "" Then
            miAlarmsInit()
        Else
            MsgBox("Error :" & sStatus, , "Management System")
        End If
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Closing the form sends no device command, and any lights already painted are simply
        ' discarded with it.
        Me.Close()
    End Sub
End Class
