' Shows a single-output machine as a fixed split form, with a machine-info panel on the left and a
' module panel on the right, and polls the device through DeviceSearching. Each panel is built
' only once, from the InfoModel, command set and coefficient set the form holds. DeviceSearching
' stops the address-scan timer and reads the capability register. While
' GlobalData.bIsFirstConnecting is True, it also loads conversion coefficients, manufacturer
' strings and IOUT_MAX. On every second call it reads power, temperature, fan, output and status
' values into both panels; the right panel must be loaded first, because DeviceSearching fetches
' slot 0 from m_sideRight.
Imports System.Text
Public Class MachineKindSingle : Inherits MachineKindBase
    Public Sub New(ByRef refModel As InfoModel)
        ' Each form builds its own AppCmdSetSingle and CoefficientSetSingle for the base
        ' constructor.
        MyBase.New(refModel, New AppCmdSetSingle, New CoefficientSetSingle)
        InitializeComponent()
        Initialize()
    End Sub
    ''' <summary>
    ''' Set this form size
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetMachineKindSize()
        ' The form has a fixed size of 1019 by 650, and the split container is sized to fill it.
        Me.Width = 1019
        Me.Height = 650

        Me.SplitContainer1.IsSplitterFixed = False
        Me.SplitContainer1.Width = Me.Width
        Me.SplitContainer1.Height = Me.Height

        ' The left panel is 415 pixels wide with a 2-pixel splitter; IsSplitterFixed is set back
        ' to True afterwards so the user cannot drag the split.
        Me.SplitContainer1.SplitterDistance = 415
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.IsSplitterFixed = True
    End Sub

    ''' <summary>
    ''' Load left side form
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadPanelLeft()
        ' Built only on the first call; Panel1 is emptied before adding, so the info panel is its
        ' only control.
        If IsNothing(m_sideLeft) Then
            Me.SplitContainer1.Panel1.Controls.Clear()
            m_sideLeft = New SideLeftMachineInfoSingle(Me.GetInfoModel, Me.GetAppCmdSet, Me.GetCoefficientSet)
            Me.SplitContainer1.Panel1.Controls.Add(m_sideLeft)
        End If
    End Sub

    ''' <summary>
    ''' Load right side form
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadPanelRight()
        ' Built only on the first call; unlike the left side, Panel2 is not cleared before adding.
        If IsNothing(m_sideRight) Then
            m_sideRight = New SideRightSingle(Me.GetInfoModel, Me.GetAppCmdSet, Me.GetCoefficientSet)
            Me.SplitContainer1.Panel2.Controls.Add(m_sideRight)
        End If
    End Sub

    ''' <summary>
    ''' Timer event of getting register value in Respective Machine Kind
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DeviceSearching() As Boolean
        ' The timer is restarted and bIsDeviceSearching cleared only at the end of a full pass, so
        ' each Return False below leaves the timer stopped and the flag True.
        Global.PMBus_Software.frmMain.Timer_ScanAddr.Stop()
        GlobalData.bIsDeviceSearching = True
        Dim ret As Integer = 0
        Dim sRegValue As String = ""
        Dim sTmpString As String
        Dim Cmd As AppCmdSetSingle = Me.GetAppCmdSet()
        ret = Cmd.R_CAPABILITY(sRegValue)
        ' A result of -1 or 0 ends the search with False; any value other than -1, 0 and 1 skips
        ' every read and falls through to the restart and True.
        If ret = -1 Or ret = 0 Then
            Return False
        ElseIf ret = 1 Then
            Dim sb As StringBuilder = New StringBuilder()
            For Each c As Char In sRegValue
                ' Each hex character of the register becomes four binary digits padded on the
                ' left, so "B0" gives "10110000"; a character that is not hex makes Convert throw
                ' out of this method.
                sb.Append(Convert.ToString(Convert.ToInt32(c, 16), 2).PadLeft(4, "0"c))
            Next
            ' The Chars(3) test below reads the lowest bit of the first hex digit; in "10110000"
            ' it is 1, so SMBALERT capability is set True.
            sTmpString = sb.ToString()

            'capability
            If sTmpString.Chars(3) = "0"c Then
                GlobalModule.isCAPABILITY_SMBALERT = False
            Else
                GlobalModule.isCAPABILITY_SMBALERT = True
            End If

            'If bIsFirstConnection = True, set Power Limit register's Tab and the DynamicCommand items
            Dim coefficientSet As CoefficientSetSingle = Me.GetCoefficientSetToInit()
            ' For each coefficient, -1 aborts the whole search, 1 stores the three returned values
            ' through SetMBR, and any other result skips only that coefficient.
            If GlobalData.bIsFirstConnecting = True Then
                ' Indexes 0 to 2 hold the three values for SetMBR; the same array is reused by
                ' every coefficient read below.
                Dim coefficientValue(2) As Decimal

                'Coefficients of READ_TEMPERATURE_1
                ret = Cmd.COEFFICIENTS_READ_TEMPERATURE_1(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_READ_TEMPERATURE_1().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of READ_FAN_SPEED_1
                ret = Cmd.COEFFICIENTS_READ_FAN_SPEED_1(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_READ_FAN_SPEED_1().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of READ_FAN_SPEED_2
                ret = Cmd.COEFFICIENTS_READ_FAN_SPEED_2(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_READ_FAN_SPEED_2().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of READ_POUT
                ret = Cmd.COEFFICIENTS_READ_POUT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_READ_POUT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of VOUT_OV_FAULT_LIMIT
                ret = Cmd.COEFFICIENTS_VOUT_OV_FAULT_LIMIT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_VOUT_OV_FAULT_LIMIT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of IOUT_OC_FAULT_LIMIT
                ret = Cmd.COEFFICIENTS_IOUT_OC_FAULT_LIMIT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_IOUT_OC_FAULT_LIMIT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of OT_FAULT_LIMIT
                ret = Cmd.COEFFICIENTS_OT_FAULT_LIMIT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_OT_FAULT_LIMIT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of UT_FAULT_LIMIT
                ret = Cmd.COEFFICIENTS_UT_FAULT_LIMIT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_UT_FAULT_LIMIT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of VOUT_COMMAND
                ret = Cmd.COEFFICIENTS_VOUT_COMMAND(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_VOUT_COMMAND().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of VOUT_MAX
                ret = Cmd.COEFFICIENTS_VOUT_MAX(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_VOUT_MAX().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of VOUT_MIN
                ret = Cmd.COEFFICIENTS_VOUT_MIN(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_VOUT_MIN().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of IOUT_COMMAND
                ret = Cmd.COEFFICIENTS_IOUT_COMMAND(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_IOUT_COMMAND().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of IOUT_MAX
                ret = Cmd.COEFFICIENTS_IOUT_MAX(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_IOUT_MAX().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of IOUT_MIN
                ret = Cmd.COEFFICIENTS_IOUT_MIN(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_IOUT_MIN().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of READ_VOUT
                ret = Cmd.COEFFICIENTS_READ_VOUT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_READ_VOUT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If

                'Coefficients of READ_IOUT
                ret = Cmd.COEFFICIENTS_READ_IOUT(coefficientValue, False)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    coefficientSet.GET_READ_IOUT().SetMBR(coefficientValue(0), coefficientValue(1), coefficientValue(2))
                End If
            End If

            'Left form 
            Dim sideLeftModuleInfo As SideLeftMachineInfoSingle = Me.GetMachineInfo()

            'Right Down Slot 0
            Dim rightDownSlotNOutput As SlotOutputSingle = m_sideRight.GetRightDownModuleObject(0)

            'read MFR_MODEL
            If GlobalData.bIsFirstConnecting = True Then
                ' Model, serial and revision strings are read only on a first connection, and -1
                ' from any of them aborts the search.
                Dim sRegValueX As String = ""
                ret = Cmd.MFR_MODEL_R(sRegValueX)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_MFR_MODEL(sRegValueX)
                    sideLeftModuleInfo.SetControlItem_MFR_MODEL()
                End If
            End If
            'read MFR_SERIAL
            If GlobalData.bIsFirstConnecting = True Then
                Dim sRegValueX As String = ""
                ret = Cmd.R_MFR_SERIAL(sRegValueX)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_MFR_SERIAL(sRegValueX)
                    sideLeftModuleInfo.SetControlItem_MFR_SERIAL()
                End If
            End If
            'read MFR_REVS
            If GlobalData.bIsFirstConnecting = True Then
                Dim sRegValueX As String = ""
                ret = Cmd.R_MFR_REVS(sRegValueX)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_MFR_REVS(sRegValueX)
                    sideLeftModuleInfo.SetControlItem_MFR_REVS()
                End If
            End If

            '------------------------------------------------------------------------------------------------quickly
            'read READ_POUT 
            GlobalModule.g_iCycleCheckCounting = GlobalModule.g_iCycleCheckCounting + 1
            ' The shared counter rises on every call, and the telemetry block runs only when it is
            ' even, then resets to 0. Starting from 0, calls give 1 (skip), 2 (read and reset), 1
            ' (skip), and so on.
            If GlobalModule.g_iCycleCheckCounting Mod 2 = 0 Then
                GlobalModule.g_iCycleCheckCounting = 0
                Dim decValue As Decimal = 0
                ret = Cmd.R_READ_POUT(decValue)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_READ_POUT(decValue)
                    sideLeftModuleInfo.SetControlItem_READ_POUT()
                End If

                'read READ_TEMPERATURE_1 
                Dim decValue1 As Decimal = 0
                ret = Cmd.R_READ_TEMPERATURE_1(decValue1)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_READ_TEMPERATURE_1(decValue1)
                    sideLeftModuleInfo.SetControlItem_READ_TEMPERATURE_1()

                    ' Temperature and fan speed 1 go to both panels; fan speed 2 goes only to the
                    ' left panel, and VOUT and IOUT only to the right.
                    rightDownSlotNOutput.SetValue_READ_TEMPERATURE_1(decValue1)
                    rightDownSlotNOutput.SetControlItem_READ_TEMPERATURE_1()
                End If

                'read READ_FAN_SPEED_1 
                Dim decValue2 As Decimal = 0
                ret = Cmd.R_READ_FAN_SPEED_1(decValue2)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_READ_FAN_SPEED_1(decValue2)
                    sideLeftModuleInfo.SetControlItem_READ_FAN_SPEED_1()

                    rightDownSlotNOutput.SetValue_READ_FAN_SPEED_1(decValue2)
                    rightDownSlotNOutput.SetControlItem_READ_FAN_SPEED_1()
                End If

                'read READ_FAN_SPEED_2 
                Dim decValue3 As Decimal = 0
                ret = Cmd.R_READ_FAN_SPEED_2(decValue3)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    sideLeftModuleInfo.SetValue_READ_FAN_SPEED_2(decValue3)
                    sideLeftModuleInfo.SetControlItem_READ_FAN_SPEED_2()

                End If

                'read READ_VOUT 
                Dim dValueOut1 As Decimal = 0
                ret = Cmd.R_READ_VOUT(dValueOut1)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    rightDownSlotNOutput.SetValue_VOUT(dValueOut1)
                    rightDownSlotNOutput.SetControlItem_VOUT()
                End If

                'read READ_IOUT 
                Dim dValueOut2 As Decimal = 0
                ret = Cmd.R_READ_IOUT(dValueOut2)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    rightDownSlotNOutput.SetValue_IOUT(dValueOut2)
                    rightDownSlotNOutput.SetControlItem_IOUT()
                End If

                'read STATUS_WORD
                Dim arrRegData As Collections.BitArray = Nothing
                Dim foreColor As Color
                Dim strError As String
                ' SetValue_STATUS_WORD receives the bit array together with foreColor and
                ' strError, and the same two variables then feed the status displays of both
                ' panels.
                ret = Cmd.R_STATUS_WORD(arrRegData)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    strError = ""
                    rightDownSlotNOutput.SetValue_STATUS_WORD(arrRegData, foreColor, strError)
                    rightDownSlotNOutput.SetControlItem_STATUS_WORD(foreColor, strError)
                    sideLeftModuleInfo.SetControlItem_STATUS_WORD(1, 1, foreColor, strError)
                End If
            End If

            ' Runs on every pass that got past the capability read, including calls that skipped
            ' the telemetry block.
            Me.m_sideRight.ShowRightDownModuleObject(0, True)

            ' Lets the form handle pending window messages between register reads so the UI keeps
            ' responding during a long poll.
            Application.DoEvents()

            '----------------------------------------------------------------------------- IOUT_OC_FAULT_LIMIT_R
            Dim dIout_OCP As Decimal = 0
            ' The over-current limit is read on every pass, not only on a first connection.
            ret = Cmd.IOUT_OC_FAULT_LIMIT_R(dIout_OCP)
            If ret = -1 Then
                Return False
            ElseIf ret = 1 Then
                rightDownSlotNOutput.SetValue_IOUT_OCP(dIout_OCP)
                rightDownSlotNOutput.SetControlItem_IOUT_OCP()
            End If
            '----------------------------------------------------------------------------- IOUT_MAX_R
            If GlobalData.bIsFirstConnecting = True Then
                ' Like the coefficients, IOUT_MAX is read only on a first connection.
                Dim dIOUT_MAX As Decimal = 0
                ret = Cmd.IOUT_MAX_R(dIOUT_MAX)
                If ret = -1 Then
                    Return False
                ElseIf ret = 1 Then
                    rightDownSlotNOutput.SetValue_IOUT_MAX(dIOUT_MAX)
                    rightDownSlotNOutput.SetControlItem_IOUT_MAX()
                End If
            End If

            If GlobalData.bIsFirstConnecting = True Then
                ' Runs after the over-current limit and IOUT_MAX have been handed to the slot-0
                ' object.
                rightDownSlotNOutput.FormSettingInit()
            End If

            Application.DoEvents()
        End If

        ' This method never clears GlobalData.bIsFirstConnecting, so the first-connection reads
        ' repeat on every call until other code resets it.
        GlobalData.bIsDeviceSearching = False
        Global.PMBus_Software.frmMain.Timer_ScanAddr.Start()
        Return True
    End Function
End Class
