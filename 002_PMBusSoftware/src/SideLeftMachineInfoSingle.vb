' Left-side machine info panel for a single module: the alarm table gets one channel status at row
' 0, column 0, built from the first module in the model. Outside developer mode it hides the
' channel status area and running status, hides the input-voltage labels and moves the
' power-supply labels to fixed positions; developer mode keeps the base placement of those labels.
Partial Public Class SideLeftMachineInfoSingle
    Inherits SideLeftMachineInfoBase


    Public Sub New(ByRef refModel As PMBus_Software.InfoModel, ByRef refAppCmdSet As PMBus_Software.AppCmdSet, ByRef refCoefficientSet As PMBus_Software.CoefficientSet)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        Me.CreateAllChannelStatus(TableLayoutPanelAlarm)
    End Sub

    ''' <summary>
    ''' Reads only the first entries of the module code and occupied-slot lists, so an empty list
    ''' makes the indexing throw. Row count and height still follow all modules and slots, e.g. 2
    ''' slots and 1 module give 20*2 + 2 = 42 pixels, while row 0 stays 20 pixels whatever jumpSlot
    ''' is.
    ''' </summary>
    Protected Overrides Sub CreateAllChannelStatus(ByRef layoutAlarm As TableLayoutPanel)

        Dim infoModel As InfoModel = Me.GetInfoModel
        Dim arrModuleCurrentCode As ArrayList = infoModel.GetModuleCurrentCode
        Dim arrModuleOccupySlot As ArrayList = infoModel.GetModuleOccupySlot
        Dim iSlotAmount As Integer = infoModel.GetSlotAmount
        Dim iModuleAmount As Integer = infoModel.GetModuleAmount

        ' local variable
        Dim row As Integer = 0
        Dim slotBegin As Integer = 1
        Dim iSlotOccupyAmountMaster As Integer = 1

        Dim moduleNoMaster As Integer = 1
        Dim moduleNoVirtualSlave As Integer = -1

        Dim currentCode As Integer = CInt(arrModuleCurrentCode(0))
        Dim jumpSlot As Integer = CInt(arrModuleOccupySlot(0))
        Dim iSlotOccupyAmount As Integer = 1
        Dim slotOccupyHeight As Integer = 20

        ' Set layoutAlarm
        layoutAlarm.Controls.Clear()
        layoutAlarm.RowCount = iModuleAmount

        'Set fix panel height
        layoutAlarm.Height = (20 * iSlotAmount) + (iModuleAmount + 1)

        '2014.8.19 Set slot height
        layoutAlarm.RowStyles(row) = New RowStyle(SizeType.Absolute, slotOccupyHeight)   'Control height is determined by slot Height


        ' Create channel status
        moduleNoMaster = 1
        moduleNoVirtualSlave = 0 '0-->電流
        CreateChannelStatus(slotBegin, _
                            iSlotOccupyAmountMaster, _
                            moduleNoMaster, _
                            currentCode, _
                            jumpSlot, _
                            moduleNoVirtualSlave, _
                            row, _
                            layoutAlarm)
        SetControlItem_STATUS_WORD(iSlotOccupyAmountMaster, moduleNoMaster, System.Drawing.Color.LightSkyBlue, "None")

    End Sub
    ''' <summary>
    ''' Always maps to row iModuleNo-1 with no developer-mode shift and always uses the single
    ''' output-number display; unlike the multi version there is no Try, so a missing cell throws
    ''' here.
    ''' </summary>
    Public Overrides Sub SetControlItem_STATUS_WORD(ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByVal argbColor As Drawing.Color, ByVal sWord As String)
        Dim iRow As Integer = CInt(iModuleNo - 1)
        Dim iColumn As Integer = CInt(iOutputNo - 1)

        ' Set channelStatus
        Dim channelStatus As ChannelStatusX = CType(Me.TableLayoutPanelAlarm.GetControlFromPosition(iColumn, iRow), ChannelStatusX)

        ' Set output no
        channelStatus.SetControlItem_ChannelOutputNo(True, False)

        ' Set status word
        channelStatus.SetControlItem_STATUS_WORD(argbColor, sWord)
    End Sub

#Region "override"
    Protected Overrides Sub LocatePowerSupplyInfo()
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then  '20150106
            MyBase.LocatePowerSupplyInfo()
        Else
            Me.lbPowerSupplyInformation.Location = New Point(15, 20)
            Me.lbSN.Location = New Point(15, 60)
            Me.lbMFR_SERIAL.Location = New Point(75, 60)
            Me.lbModel.Location = New Point(15, 80)
            Me.lbMFR_MODEL_line1.Location = New Point(75, 80)
            Me.lbMFR_MODEL_line2.Location = New Point(75, 100)
        End If
        
    End Sub
    Protected Overrides Sub ShowChannelStatus()

        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then  '20150106
            SetChannelStatus(True)
        Else
            SetChannelStatus(False)
        End If
    End Sub
    ''' <summary>
    ''' Toggles the label, the cell control at (0,0) and the whole table together; it needs that
    ''' cell to exist, as CreateAllChannelStatus ensures.
    ''' </summary>
    Private Sub SetChannelStatus(ByVal isVisible As Boolean)
        Me.lbChannelStatus.Visible = isVisible
        Dim channelStatus As ChannelStatusX = CType(Me.TableLayoutPanelAlarm.GetControlFromPosition(0, 0), ChannelStatusX)
        channelStatus.Visible = isVisible
        Me.TableLayoutPanelAlarm.Visible = isVisible
    End Sub
    ''' <summary>
    ''' Running status follows developer mode, while the input-voltage labels are hidden in every
    ''' case before the base logic runs.
    ''' </summary>
    Protected Overrides Sub ShowRunningStatus()

        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then  '20150106
            SetRunningStatus(True)
        Else
            SetRunningStatus(False)
        End If
        'show new layout
        Me.lbInputVoltage.Visible = False
        Me.lbREAD_VIN.Visible = False

        MyBase.ShowRunningStatus()
    End Sub
#End Region

End Class
