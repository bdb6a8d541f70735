''' <summary>
''' Shows the status view for a machine with one slot: CreateAllChannelStatus builds a single
''' 20-pixel row for the first module, adding a column-1 channel when that module's code is 3.
''' Status words always go to cell (0,0), whatever module and output numbers are passed. Outside
''' developer mode the channel status panel and running status are hidden and the power-supply
''' labels move to fixed positions, while input-voltage labels are hidden in every mode.
''' </summary>
Public Class EntireMachineInfoSingle
    Inherits EntireMachineInfo
    Public Sub New(ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
    End Sub
    ''' <summary>
    ''' 產生該Sub System的通道狀態，包含上方的圖號、及下方的狀態圖片
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub CreateAllChannelStatus()
        Dim m_alSubSystemCode As ArrayList
        Dim m_alModuleoccupySlot As ArrayList

        Dim m_secondRow As Integer
        Dim m_rowSpanHeight As Integer
        Dim m_channelNo As Integer
        Dim m_moduleNo As Integer
        Dim m_iCode As Integer
        Dim m_iOccupySlot As Integer
        Dim m_rowspan As Integer
        Dim m_rowNo As Integer


        Dim m_InfoModel As InfoModel = GlobalData.listInfoModel.Item(GetModelNameSelectedIndex)

        '取得所有Sub System
        m_alSubSystemCode = m_InfoModel.GetModuleCurrentCode
        m_secondRow = m_alSubSystemCode.Count
        m_iOccupySlot = m_InfoModel.GetSlotAmount
        '取得各Sub System所占的與槽數量Set
        m_alModuleoccupySlot = m_InfoModel.GetModuleOccupySlot

        m_rowNo = 0
        m_channelNo = 1
        m_moduleNo = 1
        ' Only the first module's code and slot span are used, so the model's lists must have at
        ' least one entry.
        m_iCode = m_alSubSystemCode.Item(0)
        m_rowspan = m_alModuleoccupySlot.Item(0) '取得所佔用的槽位
        m_rowSpanHeight = 20

        TableLayoutPanelAlarm.Controls.Clear()

        '建立Sub System第2行
        TableLayoutPanelAlarm.RowCount = m_secondRow
        ' For one slot and one module this gives 20*1 + 2 = 22 pixels.
        TableLayoutPanelAlarm.Height = 20 * m_iOccupySlot + (m_secondRow + 1)

        TableLayoutPanelAlarm.RowStyles(m_rowNo) = New RowStyle(SizeType.Absolute, m_rowSpanHeight)
        CreateChannelStatus(m_channelNo, m_moduleNo, 1, m_iCode, m_rowspan, 0, m_rowNo)
        If m_iCode = 3 Then '如果是power supply則佔用3個Row
            CreateChannelStatus(m_channelNo, m_moduleNo, 2, m_iCode, m_rowspan, 1, m_rowNo)
        End If

    End Sub
    ''' <summary>
    ''' 設定個通道狀態值的顯示
    ''' </summary>
    ''' <param name="iModuleNo">0:代表是整機狀態 從1開始為該通道的狀態</param>
    ''' <param name="iOutputNo">隱藏參數，設定為1就好</param>
    ''' <param name="argbColor"></param>
    ''' <param name="sWord">STATUS_WORD的異常資訊</param>
    ''' <remarks>只能設定第1列狀態，因為只會有一個Sub System</remarks>
    Public Overrides Sub SetControlItem_STATUS_WORD(ByVal iModuleNo As Integer, iOutputNo As Integer, ByVal argbColor As System.Drawing.Color, ByVal sWord As String)
        ' Both number arguments are ignored; the only channel is at column 0, row 0.
        Dim channelStatus As ChannelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(0, 0)
        channelStatus.SetControlItem_ChannelOutputNo(True, False)
        channelStatus.SetControlItem_STATUS_WORD(argbColor, sWord)
    End Sub
    ''' <summary>
    ''' 清除畫面顯示值
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ClearAllInfo()
        MyBase.ClearAllInfo()
        ' Clearing writes a white color and empty text into cell (0,0); the two 1 arguments have
        ' no effect.
        SetControlItem_STATUS_WORD(1, 1, Color.White, "")
    End Sub


    ''' <summary>
    ''' 將輸入電壓隱藏，再重繪power supply information、channel status
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LocatePowerSupplyInfo()
        ' Developer mode keeps the base layout and skips the fixed positions below.
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True Then
            MyBase.LocatePowerSupplyInfo()
            Exit Sub
        End If

        ' Model lines sit 20 pixels apart under the serial row, with values at x = 75 next to
        ' their captions at x = 15.
        lbPowerSupplyInformation.Location = New Point(15, 20)
        lbSN.Location = New Point(15, 60)
        lbMFR_SERIAL.Location = New Point(75, 60)

        lbModel.Location = New Point(15, 80)
        lbMFR_MODEL_line1.Location = New Point(75, 80)
        lbMFR_MODEL_line2.Location = New Point(75, 100)
    End Sub

    ''' <summary>
    ''' 通道狀態是否顯示
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ShowChannelStatus()
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True Then
            SetChannelStatus(True)
        Else
            SetChannelStatus(False)
        End If
    End Sub
    Private Sub SetChannelStatus(ByVal isVisible As Boolean)
        lbChannelStatus.Visible = isVisible
        ' Only the channel at (0,0) is toggled directly; hiding the whole panel also covers any
        ' column-1 channel.
        Dim channelStatus As ChannelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(0, 0)
        channelStatus.Visible = isVisible
        TableLayoutPanelAlarm.Visible = isVisible
    End Sub

    ''' <summary>
    ''' 畫面上顯示的running status
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ShowRunningStatus()
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True Then
            SetRunningStatus(True)
        Else
            SetRunningStatus(False)
        End If


        ' These labels are hidden in every mode, unlike the multi-slot view.
        lbInputVoltage.Visible = False
        lbREAD_VIN.Visible = False

        MyBase.ShowRunningStatus()
    End Sub

End Class
