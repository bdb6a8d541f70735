' Polls a multi-slot power shelf, made of a PFC stage and power modules, and shows the readings in
' three places: a left info panel, a hidden PFC form and the per-slot module controls on the right
' panel. The constructor gives the base the multi command and coefficient sets, creates the PFC
' form and hands it back to the caller. The panel overrides put the machine-info panel on the left
' and the module panel on the right, and the right panel shares that PFC form. DeviceSearching is
' one poll pass: it reads a slot-presence bit array, loads scaling coefficients and identity
' strings on a first connection, then polls the PFC on page 0 and each module on the page of its
' slot.
Imports System.Drawing

Public Class MachineKindImageObjectLayer
    Inherits MachineKindMulti

    Private m_formDemo As FormDemo
#Region "Initialize"
    Public Sub New(ByRef refModel As InfoModel, ByRef refFormPFC As FormPFC, ByRef refFormMain As frmMain, ByRef refFormDemo As FormDemo)
        ' MachineKindMulti's constructor passes the model to its base along with a new
        ' AppCmdSetMulti and a new CoefficientSetMulti, which the polling code later uses as those
        ' types.
        MyBase.New(refModel)
        Me.m_formDemo = Nothing
        InitializeComponent()
        LoadFormPFC(refFormMain)
        ' LoadFormPFC creates the FormPFC if none exists. ByRef hands the caller that same
        ' instance, which DeviceSearching fills through its first control.
        refFormPFC = Me.m_formPFC
        ' Runs after LoadFormPFC, so m_formPFC is already set for code that reads it, such as
        ' LoadPanelRight.
        Call Me.Initialize()
    End Sub

    Private Sub LoadFormDemo(ByRef refFormMain As frmMain)
        ' Any existing demo form is disposed before a new one is created, so m_formDemo holds at
        ' most one instance; the new form is hidden and then ShowAll is called on it.
        If Not IsNothing(Me.m_formDemo) Then
            Me.m_formDemo.Dispose()
            Me.m_formDemo = Nothing
        End If
        Me.m_formDemo = New FormDemo(refFormMain)
        Me.m_formDemo.Hide()
        Me.m_formDemo.ShowAll()
    End Sub
#End Region
#Region "Satck Method Override"
    Protected Overrides Sub SetMachineKindSize()
        ' Width grows 125 px per slot from a 519 px base. For example, 4 slots give 519 + 500 =
        ' 1019 px, which leaves 1019 - 415 - 2 = 602 px for the right panel after the splitter
        ' settings below.
        Me.Width = 519 + 125 * GetInfoModel.GetSlotAmount
        Me.Height = 650

        ' The splitter is unfixed while its size and position are set, then fixed again at the end
        ' so the user cannot drag the 415 px boundary of the left panel.
        Me.SplitContainer1.IsSplitterFixed = False
        Me.SplitContainer1.Width = Me.Width
        Me.SplitContainer1.Height = Me.Height
        Me.SplitContainer1.SplitterDistance = 415
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.IsSplitterFixed = True
    End Sub

    Protected Overrides Sub LoadPanelLeft()
        ' The panel is built only once, and Panel1 is cleared first so this panel is its only
        ' control. It is created as the same type that DeviceSearching casts GetMachineInfo() to.
        If IsNothing(Me.m_sideLeft) Then
            Me.SplitContainer1.Panel1.Controls.Clear()
            Me.m_sideLeft = New SideLeftMachineInfoImageObjectLayer(GetInfoModel, _
                                                 GetAppCmdSet, GetCoefficientSet)
            Me.SplitContainer1.Panel1.Controls.Add(Me.m_sideLeft)
        End If
    End Sub

    Protected Overrides Sub LoadPanelRight()
        ' The panel is built only once and receives m_formPFC, so LoadFormPFC must have run first.
        ' DeviceSearching takes module controls from this panel through GetRightDownModuleObject.
        If IsNothing(Me.m_sideRight) Then
            Me.m_sideRight = New SideRightImageObjectLayer(GetInfoModel, _
                                                 GetAppCmdSet, GetCoefficientSet, Me.m_formPFC)
            Me.SplitContainer1.Panel2.Controls.Add(Me.m_sideRight)
        End If
    End Sub
#End Region


#Region "Override Function for Device Searching"
    ''' <summary>
    ''' Returns False if the slot status read gives -1 or 0, if any later read gives -1, or if the
    ''' PFC bit is clear. Returns True after a full pass, and also when the status read gives any
    ''' value other than -1, 0 or 1, in which case nothing is polled. Any early False return leaves
    ''' the scan timer stopped and bIsDeviceSearching set, because only the final lines undo them.
    ''' </summary>
    Public Overrides Function DeviceSearching() As Boolean
        ' The scan timer of frmMain is halted for the whole pass and started again only at the
        ' normal end.
        frmMain.Timer_ScanAddr.Stop()

        ' The flag is set and DoEvents lets the UI handle pending messages before the device reads
        ' begin.
        GlobalData.bIsDeviceSearching = True
        Application.DoEvents()

        Dim iReturn As Integer = 0


        ' The command set from the base is used as AppCmdSetMulti, the type MachineKindMulti gave
        ' it.
        Dim l_AppCmdSetMulti As AppCmdSetMulti = GetAppCmdSet
        Dim pic As BitArray = Nothing

        ' pic receives presence bits: bit 0 is the PFC, bits from 1 up are tested per slot by page
        ' number, and bit 15 is also tested near the end.
        iReturn = l_AppCmdSetMulti.READ_SLOT_STATUS(pic)
        ' Here a result of 0 ends the pass just as -1 does; in the reads that follow, only -1
        ' aborts.
        If iReturn = -1 Or iReturn = 0 Then
            Application.DoEvents()
            Return False
        End If

        If iReturn = 1 Then
            ' On a first connection, each coefficient read fills TempValues(0), (1) and (2), and
            ' SetMBR stores those three in the matching coefficient entry. A result of -1 aborts,
            ' 1 stores, and any other result leaves the stored entry as it was. Because of this,
            ' values a previous command left in the reused array are never stored under the wrong
            ' name.
            Dim l_CoefficientSetMulti As CoefficientSetMulti = GetCoefficientSetToInit()
            If GlobalData.bIsFirstConnecting Then
                Dim TempValues(2) As Decimal

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_TEMPERATURE_1(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_TEMPERATURE_1.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_FAN_SPEED_1(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_FAN_SPEED_1.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_FAN_SPEED_2(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_FAN_SPEED_2.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_POUT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_POUT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_VIN(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_VIN.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_VOUT_OV_FAULT_LIMIT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_OV_FAULT_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_IOUT_OC_FAULT_LIMIT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_IOUT_OC_FAULT_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_OT_FAULT_LIMIT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_OT_FAULT_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_UT_FAULT_LIMIT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_UT_FAULT_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                ' These limits go through the generic COEFFICIENTS call, which takes the command
                ' name as a string, instead of a dedicated method.
                iReturn = l_AppCmdSetMulti.COEFFICIENTS(TempValues, "VOUT_OV_WARN_LIMIT", False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_OV_WARN_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS(TempValues, "VOUT_UV_WARN_LIMIT", False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_UV_WARN_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS(TempValues, "VOUT_UV_FAULT_LIMIT", False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_UV_FAULT_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_VOUT_COMMAND(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_COMMAND.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_VOUT_MAX(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_MAX.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_VOUT_MIN(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_VOUT_MIN.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_IOUT_COMMAND(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_IOUT_COMMAND.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_IOUT_MAX(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_IOUT_MAX.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_IOUT_MIN(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_IOUT_MIN.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_VOUT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_VOUT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS_READ_IOUT(TempValues, False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_READ_IOUT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS(TempValues, "PFC_IIN_LIMIT", False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_PFC_IIN_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If

                iReturn = l_AppCmdSetMulti.COEFFICIENTS(TempValues, "PFC_IOUT_LIMIT", False)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    l_CoefficientSetMulti.GET_PFC_IOUT_LIMIT.SetMBR(TempValues(0), TempValues(1), TempValues(2))
                End If
            End If

            Dim l_InfoModel As InfoModel = GetInfoModel()
            Dim iSlotAmount As Integer = l_InfoModel.GetSlotAmount
            ' CType throws InvalidCastException if GetMachineInfo returns a panel of another type.
            Dim l_MachineInfo As SideLeftMachineInfoImageObjectLayer = CType(GetMachineInfo(), SideLeftMachineInfoImageObjectLayer)

            ' All page-0 work needs the PFC to be present. If bit 0 is clear, the user gets a
            ' message box and the pass ends with False before any module is polled.
            If pic(0) = True Then
                '// FUNCTION_SET
                If GlobalData.bIsFirstConnecting Then
                    ' Model, serial and revision strings are read only on a first connection. The
                    ' same string variable is reset to empty before each read.
                    Dim R_STRING_FW As String = ""
                    iReturn = l_AppCmdSetMulti.MFR_MODEL_R(R_STRING_FW)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_MFR_MODEL(R_STRING_FW)
                        l_MachineInfo.SetControlItem_MFR_MODEL()
                    End If

                    R_STRING_FW = ""
                    iReturn = l_AppCmdSetMulti.R_MFR_SERIAL(R_STRING_FW)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_MFR_SERIAL(R_STRING_FW)
                        l_MachineInfo.SetControlItem_MFR_SERIAL()
                    End If

                    R_STRING_FW = ""
                    iReturn = l_AppCmdSetMulti.R_MFR_REVS(R_STRING_FW)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_MFR_REVS(R_STRING_FW)
                        l_MachineInfo.SetControlItem_MFR_REVS()
                    End If
                End If


                ' This counter makes output power, both fan speeds and the PFC temperature poll
                ' only every second pass. From 0 it becomes 1, which is odd, so the reads are
                ' skipped and the counter stays 1. On the next pass it becomes 2, which is even,
                ' so it is reset to 0 and the reads run. The reset to 0 means the later Mod 2 test
                ' for temperature is true on the same passes.
                g_iCycleCheckCounting += 1
                If g_iCycleCheckCounting Mod 2 = 0 Then
                    g_iCycleCheckCounting = 0
                    Dim R_READ_POUT As Decimal = 0
                    iReturn = l_AppCmdSetMulti.R_READ_POUT(R_READ_POUT)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_READ_POUT(R_READ_POUT)
                        l_MachineInfo.SetControlItem_READ_POUT()
                    End If

                    Dim R_READ_FAN_SPEED_1 As Decimal = 0
                    iReturn = l_AppCmdSetMulti.R_READ_FAN_SPEED_1(R_READ_FAN_SPEED_1)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_READ_FAN_SPEED_1(R_READ_FAN_SPEED_1)
                        l_MachineInfo.SetControlItem_READ_FAN_SPEED_1()
                    End If

                    Dim R_READ_FAN_SPEED_2 As Decimal = 0
                    iReturn = l_AppCmdSetMulti.R_READ_FAN_SPEED_2(R_READ_FAN_SPEED_2)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_READ_FAN_SPEED_2(R_READ_FAN_SPEED_2)
                        l_MachineInfo.SetControlItem_READ_FAN_SPEED_2()
                    End If
                End If

                If GlobalData.bIsFirstConnecting Then
                    Dim R_STRING_CAPABILITY As String = ""
                    ' The capability string is read only once per first connection and sets
                    ' isCAPABILITY_SMBALERT, which keeps its value on later passes.
                    iReturn = l_AppCmdSetMulti.R_CAPABILITY(R_STRING_CAPABILITY)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        Dim sResult As New System.Text.StringBuilder
                        ' Each hex digit becomes four binary characters, for example "A" gives
                        ' "1010" and "3" gives "0011", so "A3" becomes "10100011". Capability(3)
                        ' is then the lowest bit of the first digit, here "0", which clears
                        ' isCAPABILITY_SMBALERT. The string needs at least one digit for index 3
                        ' to exist, and a non-hex character makes Convert.ToInt32 throw.
                        For Each hex As Char In R_STRING_CAPABILITY
                            sResult.Append(Convert.ToString(Convert.ToInt32(hex, 16), 2).PadLeft(4, "0"))
                        Next
                        Dim Capability As String = sResult.ToString
                        If Capability(3) = "0" Then
                            isCAPABILITY_SMBALERT = False
                        Else
                            isCAPABILITY_SMBALERT = True
                        End If
                    End If
                End If


                Application.DoEvents()

                '//Module//
                '/////////////////////PAGE0///////////////////////////
                GlobalMethod.SwitchIntoNewPage(0)

                ' Page 0 addresses the PFC. SwitchIntoNewPage(0) above pairs with
                ' SwitchOutFromNewPage after this block, which runs whether or not PAGE returned
                ' 1.
                iReturn = l_AppCmdSetMulti.PAGE(0)
                If iReturn = -1 Then
                    Return False
                ElseIf iReturn = 1 Then
                    Dim R_STRING_FW As String = ""
                    ' The PFC firmware version and input voltage are read on every pass, unlike
                    ' the identity strings above.
                    iReturn = l_AppCmdSetMulti.MODULE_FW_VERSION_R(R_STRING_FW)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_PFC_REVS(R_STRING_FW)
                        l_MachineInfo.SetControlItem_PFC_REVS()
                    End If

                    Dim R_READ_VIN As Decimal = 0
                    iReturn = l_AppCmdSetMulti.READ_VIN_R(R_READ_VIN)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        l_MachineInfo.SetValue_READ_VIN(R_READ_VIN)
                        l_MachineInfo.SetControlItem_READ_VIN()
                    End If

                    ' This test uses the counter as the block above left it, so the temperature
                    ' read follows the same every-second-pass rhythm.
                    If g_iCycleCheckCounting Mod 2 = 0 Then
                        Dim R_READ_TEMPERATURE_1 As Decimal = 0
                        iReturn = l_AppCmdSetMulti.R_READ_TEMPERATURE_1(R_READ_TEMPERATURE_1)
                        If iReturn = -1 Then
                            Return False
                        ElseIf iReturn = 1 Then
                            l_MachineInfo.SetValue_READ_TEMPERATURE_1(R_READ_TEMPERATURE_1)
                            l_MachineInfo.SetControlItem_READ_TEMPERATURE_1()
                        End If
                    End If

                    ' PFC slot details are polled only when the user level is exactly "Developer"
                    ' and developer mode is on. The first control of m_formPFC must be a
                    ' SlotOutputPFC for this assignment to succeed.
                    If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then
                        Dim l_SlotPFC As SlotOutputPFC = Me.m_formPFC.Controls.Item(0)
                        If GlobalData.bIsFirstConnecting Then
                            Dim R_STRING_NAME As String = ""
                            iReturn = l_AppCmdSetMulti.MODULE_NAME_R(R_STRING_NAME)
                            If iReturn = -1 Then
                                Return False
                            ElseIf iReturn = 1 Then
                                l_SlotPFC.SetValue_MODULE_NAME(R_STRING_NAME)
                                l_SlotPFC.SetControlItem_MODULE_NAME()
                            End If

                            ' The PFC slot's IOUT_MAX is set to a fixed 9999 instead of being read
                            ' from the device.
                            l_SlotPFC.SetValue_IOUT_MAX(9999)
                            l_SlotPFC.SetControlItem_IOUT_MAX()
                        End If
                        Dim Pin As BitArray = Nothing
                        Dim Pcs As BitArray() = New BitArray(6) {}
                        Dim TempVoutIout(2) As Decimal

                        ' GET_MODULE_STATUS fills Pin with status bits and TempVoutIout with
                        ' temperature, output voltage and output current at indexes 0, 1 and 2,
                        ' the order the setters below use.
                        iReturn = l_AppCmdSetMulti.GET_MODULE_STATUS(Pin, Pcs, TempVoutIout)
                        If iReturn = -1 Then
                            Return False
                        ElseIf iReturn = 1 Then
                            l_SlotPFC.SetValue_READ_TEMPERATURE_1(TempVoutIout(0))
                            l_SlotPFC.SetControlItem_READ_TEMPERATURE_1()

                            l_SlotPFC.SetValue_VOUT(TempVoutIout(1))
                            l_SlotPFC.SetControlItem_VOUT()

                            l_SlotPFC.SetValue_IOUT(TempVoutIout(2))
                            l_SlotPFC.SetControlItem_IOUT()

                            Dim sStatusWordColor As Color
                            Dim sStatusWordEvent As String = ""
                            ' SetValue_STATUS_WORD turns Pin into a colour and an event text
                            ' through its ByRef outputs. The left panel then shows them for the
                            ' PFC, phase 1.
                            l_SlotPFC.SetValue_STATUS_WORD(Pin, sStatusWordColor, sStatusWordEvent)
                            l_MachineInfo.SetControlItem_STATUS_WORD(eFormSlot.FormPFC, ePhaseNO.Phase_1, sStatusWordColor, sStatusWordEvent)
                        End If

                        If GlobalData.bIsFirstConnecting Then
                            ' Form setting initialisation runs only on a first connection, after
                            ' the status read above has filled the slot.
                            l_SlotPFC.FormSettingInit()
                            l_SlotPFC.FormModuleSettingInit()
                        End If
                    End If
                End If

                GlobalMethod.SwitchOutFromNewPage()
            Else
                MsgBox("PFC is disconnected!", MsgBoxStyle.OkOnly, "Error!")
                Return False
            End If

            '//Power_Module
            Dim l_ModuleCurrentCode As ArrayList = l_InfoModel.GetModuleCurrentCode
            ' The model's lists are indexed by module number (iSlotNo - 1), not by physical slot:
            ' the current module code and the number of slots each module occupies.
            Dim iModuleAmount As Integer = l_InfoModel.GetModuleAmount
            Dim iSlotNo As Integer = 1
            Dim l_ModuleOccupySlot As ArrayList = l_InfoModel.GetModuleOccupySlot

            ' iCurrentSlot walks physical slots while iSlotNo counts modules. Example with 3 slots
            ' and modules occupying 2 and 1 slots: the first pass covers slot 1 and module 1, the
            ' slot then becomes 2 and Next makes it 3 for module 2.
            For iCurrentSlot As Integer = 1 To iSlotAmount
                ' Module objects on the right panel are taken in reverse order. With 3 modules,
                ' module 1 uses index 2 and module 3 uses index 0.
                Dim SlotModule_Field As Object = Me.m_sideRight.GetRightDownModuleObject(iModuleAmount - iSlotNo)

                Dim sMo As OutputMulti = Nothing

                Dim iModuleCode As Integer = CInt(l_ModuleCurrentCode.Item(iSlotNo - 1))
                ' ZUXD160, ZUXD600 and code -1 each use a single SlotOutputMulti. ZUXD1200 is a
                ' SlotOutputN whose output 0 is filled first. Any other code leaves sMo as
                ' Nothing.
                Select Case iModuleCode
                    Case eOutputCode.ZUXD160
                        sMo = CType(SlotModule_Field, SlotOutputMulti)
                    Case eOutputCode.ZUXD600
                        sMo = CType(SlotModule_Field, SlotOutputMulti)
                    Case eOutputCode.ZUXD1200
                        Dim sSlotOutputN As SlotOutputN = CType(SlotModule_Field, SlotOutputN)
                        sMo = sSlotOutputN.GetOutput(0)
                    Case -1
                        sMo = CType(SlotModule_Field, SlotOutputMulti)
                End Select

                ' A module is polled only when the presence bit of its first slot is set, and it
                ' is polled on the page numbered by that slot.
                If pic(iCurrentSlot) = True Then
                    GlobalMethod.SwitchIntoNewPage(iCurrentSlot)
                    iReturn = l_AppCmdSetMulti.PAGE(iCurrentSlot)
                    If iReturn = -1 Then
                        Return False
                    ElseIf iReturn = 1 Then
                        ' For modules other than ZUXD1200 no PHASE command is sent, so iReturn
                        ' still holds the PAGE result of 1 and the body runs once before Exit For.
                        ' ZUXD1200 modules run phases 1 and 2, each bracketed by
                        ' SwitchIntoNewPhase and SwitchOutFromNewPhase.
                        For phase As Integer = 1 To 2
                            If iModuleCode = eOutputCode.ZUXD1200 Then
                                GlobalMethod.SwitchIntoNewPhase(phase)
                                iReturn = l_AppCmdSetMulti.PHASE(phase)
                            End If

                            If iReturn = -1 Then
                                Return False
                            ElseIf iReturn = 1 Then
                                Dim R_IOUT_OC_FAULT_LIMIT_Module As Decimal = 0

                                ' The overcurrent fault limit is read on every pass; name and
                                ' IOUT_MAX below are read only on a first connection.
                                iReturn = l_AppCmdSetMulti.IOUT_OC_FAULT_LIMIT_R(R_IOUT_OC_FAULT_LIMIT_Module)
                                If iReturn = -1 Then
                                    Return False
                                ElseIf iReturn = 1 Then
                                    sMo.SetValue_IOUT_OCP(R_IOUT_OC_FAULT_LIMIT_Module)
                                    sMo.SetControlItem_IOUT_OCP()
                                End If

                                If GlobalData.bIsFirstConnecting Then
                                    Dim R_STRING_MODEL As String = ""
                                    iReturn = l_AppCmdSetMulti.MODULE_NAME_R(R_STRING_MODEL)
                                    If iReturn = -1 Then
                                        Return False
                                    ElseIf iReturn = 1 Then
                                        sMo.SetValue_MODULE_NAME(R_STRING_MODEL)
                                        sMo.SetControlItem_MODULE_NAME()
                                    End If

                                    Dim R_IOUT_MAX As Decimal = 0
                                    iReturn = l_AppCmdSetMulti.IOUT_MAX_R(R_IOUT_MAX)
                                    If iReturn = -1 Then
                                        Return False
                                    ElseIf iReturn = 1 Then
                                        sMo.SetValue_IOUT_MAX(R_IOUT_MAX)
                                        sMo.SetControlItem_IOUT_MAX()
                                    End If
                                End If


                                Dim Pin As BitArray = Nothing
                                Dim Pcs As BitArray() = New BitArray(6) {}
                                Dim TempVoutIout(2) As Decimal

                                ' The same index layout as the PFC status read applies: 0 is
                                ' temperature, 1 is voltage, 2 is current.
                                iReturn = l_AppCmdSetMulti.GET_MODULE_STATUS(Pin, Pcs, TempVoutIout)
                                If iReturn = -1 Then
                                    Return False
                                ElseIf iReturn = 1 Then
                                    sMo.SetValue_READ_TEMPERATURE_1(TempVoutIout(0))
                                    sMo.SetControlItem_READ_TEMPERATURE_1()

                                    sMo.SetValue_VOUT(TempVoutIout(1))
                                    sMo.SetControlItem_VOUT()

                                    sMo.SetValue_IOUT(TempVoutIout(2))
                                    sMo.SetControlItem_IOUT()

                                    Dim sStatusWordColor As Color
                                    Dim sStatusWordEvent As String = ""
                                    sMo.SetValue_STATUS_WORD(Pin, sStatusWordColor, sStatusWordEvent)
                                    ' The left panel receives status by module number and phase,
                                    ' not by physical slot; modules other than ZUXD1200 always
                                    ' report phase 1.
                                    l_MachineInfo.SetControlItem_STATUS_WORD(iSlotNo, phase, sStatusWordColor, sStatusWordEvent)
                                End If

                                If GlobalData.bIsFirstConnecting Then
                                    sMo.FormSettingInit()
                                    sMo.FormModuleSettingInit()
                                    Dim bIs_isNot_ZUXD1200 As Boolean = False
                                End If
                            End If

                            ' After phase 1 of a ZUXD1200, sMo moves to output 1 so that phase 2
                            ' fills the module's second output.
                            If iModuleCode = eOutputCode.ZUXD1200 Then
                                GlobalMethod.SwitchOutFromNewPhase()
                                If phase = 1 Then
                                    Dim sSlotOutputN As SlotOutputN = CType(SlotModule_Field, SlotOutputN)
                                    sMo = sSlotOutputN.GetOutput(1)
                                Else
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        Next

                    End If
                    GlobalMethod.SwitchOutFromNewPage()
                Else

                End If

                ' Skips the extra slots a wide module covers. VB allows changing the For variable,
                ' and Next then adds 1, so a module occupying 1 slot leaves iCurrentSlot unchanged
                ' here.
                iCurrentSlot = iCurrentSlot + (l_ModuleOccupySlot.Item(iSlotNo - 1) - 1)
                iSlotNo += 1

                Application.DoEvents()
            Next

            If pic(15) = True Then


            Else



            End If

        End If
        ' Reached after a full poll, or when the status read returned a value other than -1, 0 or
        ' 1. The flag is cleared and the scan timer restarted before True is returned.
        GlobalData.bIsDeviceSearching = False

        frmMain.Timer_ScanAddr.Start()
        Return True
    End Function

#End Region



End Class
