''' <summary>
''' Builds and updates the alarm grid for a machine with more than one slot, and shows its converted
''' input-voltage reading. CreateAllChannelStatus lays out one table row per module from the
''' selected model's module-code and slot-occupancy lists. SetControlItem_STATUS_WORD and
''' ClearAllInfo find cells by the same row and column rules, so the three methods must change
''' together. In developer mode an extra row 0 holds the whole-machine channel and every module row
''' moves down by one. SetValue_READ_VIN stores a coefficient-adjusted voltage that
''' SetControlItem_READ_VIN formats into its label.
''' </summary>
Public Class EntireMachineInfoMulti
    Inherits EntireMachineInfo
    ''' <summary>
    ''' Last adjusted input voltage, written only by SetValue_READ_VIN and read back through
    ''' GetValue_READ_VIN; it starts at 0.
    ''' </summary>
    Private m_singleREAD_VIN As Single = 0

    Public Sub New(ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
    End Sub
    Protected Overrides Sub CreateAllChannelStatus()
        Dim m_alModuleCode As ArrayList
        Dim m_alModuleoccupySlot As ArrayList

        Dim m_secondRow As Integer

        Dim m_InfoModel As InfoModel = GlobalData.listInfoModel.Item(GetModelNameSelectedIndex)
        '取得所有Sub System
        m_alModuleCode = m_InfoModel.GetModuleCurrentCode
        ' The module count sets the number of table rows, with one more row in developer mode.
        m_secondRow = m_alModuleCode.Count '第2行的高度
        '取得各Sub System所占的與槽數量Set
        m_alModuleoccupySlot = m_InfoModel.GetModuleOccupySlot


        Dim iModuleNo As Integer = 0    '隱藏通道，針對Total STATUS_WORD、Power Supply MFR_STATUS
        Dim iOutputNo As Integer = 0    '隱藏通道，始終為1
        Dim iModuleCmdCode As Integer = 0
        Dim iModuleOutputSlotAmount As Integer = 0
        Dim iRowCount As Integer = 0
        Dim iRowSpanHeight As Integer = 0

        Dim iTotalSlotAmount As Integer = m_InfoModel.GetSlotAmount
        TableLayoutPanelAlarm.Controls.Clear()

        '若為Developer身份，則隱藏通道為整機 (Total)
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True Then
            TableLayoutPanelAlarm.RowCount = m_secondRow + 1
            ' Developer height adds one 20-pixel slot for the whole-machine row; for example, 4
            ' slots and 2 modules give 20*5 + 4 = 104 here, against 20*4 + 3 = 83 in the other
            ' branch.
            TableLayoutPanelAlarm.Height = 20 * (1 + iTotalSlotAmount) + (1 + m_secondRow + 1)

            iRowCount = 0
            iModuleNo = 0
            iOutputNo = 0
            ' Row 0 gets a single 20-pixel channel built with module 0, output 0, code -2 and one
            ' slot, which the parameter docs below describe as the whole-machine status.
            iModuleCmdCode = -2
            iModuleOutputSlotAmount = 1
            iRowSpanHeight = 20
            '設定第1行第1列的單一一顆LED
            TableLayoutPanelAlarm.RowStyles(iRowCount) = New RowStyle(SizeType.Absolute, iRowSpanHeight)
            CreateChannelStatus(iOutputNo, iModuleNo, 1, iModuleCmdCode, iModuleOutputSlotAmount, 0, iRowCount)

            '設定第1行剩餘兩列的LED
            iRowCount = 1
        Else
            '設定總行數為所有Sub System的總行數
            TableLayoutPanelAlarm.RowCount = m_secondRow
            TableLayoutPanelAlarm.Height = 20 * iTotalSlotAmount + (m_secondRow + 1)
            iRowCount = 0
        End If


        ' Output numbers count slots cumulatively, so modules occupying 2 and 1 slots start at
        ' outputs 1 and 3.
        iOutputNo = 1
        iModuleNo = 1
        For Each iModuleCmdCode In m_alModuleCode
            ' The occupy-slot list is read in step with the module-code list, indexed by module
            ' number minus one.
            iModuleOutputSlotAmount = m_alModuleoccupySlot.Item(iModuleNo - 1) '取得所佔用的槽位
            ' Row height grows with the slots a module takes, for example 40 pixels for a two-slot
            ' module.
            iRowSpanHeight = 20 * iModuleOutputSlotAmount
            TableLayoutPanelAlarm.RowStyles(iRowCount) = New RowStyle(SizeType.Absolute, iRowSpanHeight)
            CreateChannelStatus(iOutputNo, iModuleNo, 1, iModuleCmdCode, iModuleOutputSlotAmount, 0, iRowCount)
            ' Code 3 modules get a second channel in column 1 of the same row; ClearAllInfo relies
            ' on this when it clears column 1.
            If iModuleCmdCode = 3 Then '如果是power supply則佔用3個Row
                CreateChannelStatus(iOutputNo, iModuleNo, 2, iModuleCmdCode, iModuleOutputSlotAmount, 1, iRowCount)
            End If
            iOutputNo += iModuleOutputSlotAmount
            iModuleNo += 1
            iRowCount += 1
        Next
    End Sub


    ''' <summary>
    ''' 設定個通道狀態值的顯示
    ''' </summary>
    ''' <param name="iModuleNo">0:代表是整機狀態，從1開始為該Sub System的狀態</param>
    ''' <param name="iOutputNo">0:代表是整機狀態 從1開始為該通道的狀態</param>
    ''' <param name="argbColor">異常狀態的顏色</param>
    ''' <param name="sWord">STATUS_WORD的異常資訊</param>
    ''' <remarks></remarks>
    Public Overrides Sub SetControlItem_STATUS_WORD(ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, argbColor As Color, ByVal sWord As String)
        Dim m_alModuleCode As ArrayList
        Dim m_InfoModel As InfoModel = GlobalData.listInfoModel.Item(GetModelNameSelectedIndex)
        m_alModuleCode = m_InfoModel.GetModuleCurrentCode
        '取得所有Sub System
        Dim channelStatus As ChannelStatus = Nothing
        If iModuleNo = 0 Then
            channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(0, 0)
            channelStatus.SetControlItem_ChannelOutputNo(True, False)
        ElseIf iModuleNo > 0 Then
            If g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True Then
                ' The column is the output number minus one, and the row is the module number,
                ' because row 0 holds the whole-machine channel.
                channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(iOutputNo - 1, iModuleNo)
            Else
                channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(iOutputNo - 1, iModuleNo - 1)
            End If

            ' Code 3 sets both output-number flags and codes 1 or 2 set only the first; any other
            ' code leaves the flags as they were before the status word is written.
            Dim imoduleCmdCode As Integer = m_alModuleCode(iModuleNo - 1)
            If imoduleCmdCode = 3 Then
                channelStatus.SetControlItem_ChannelOutputNo(True, True)
            ElseIf imoduleCmdCode = 1 Or imoduleCmdCode = 2 Then
                channelStatus.SetControlItem_ChannelOutputNo(True, False)
            End If
        Else
            ' Negative module numbers change nothing.
            Exit Sub
        End If
        channelStatus.SetControlItem_STATUS_WORD(argbColor, sWord)
    End Sub
    ''' <summary>
    ''' 取得READ_VIN值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetValue_READ_VIN() As Single
        Get
            Return m_singleREAD_VIN
        End Get
    End Property
    ''' <summary>
    ''' 設定READ_VIN值
    ''' </summary>
    ''' <param name="decREAD_VIN"></param>
    ''' <remarks></remarks>
    Public Sub SetValue_READ_VIN(ByVal decREAD_VIN As Decimal)
        Dim m As Integer
        Dim b As Integer
        Dim R As Integer

        Dim CoefficientSet As CoefficientSetMulti = Me.GetCoefficientSet

        '間接線性調整
        m = CoefficientSet.GET_READ_VIN.GetM
        b = CoefficientSet.GET_READ_VIN.GetB
        R = CoefficientSet.GET_READ_VIN.GetR

        ' The raw reading goes to HandleCoefficient with the m, b and R values from the
        ' input-voltage entry of the coefficient set, which is treated as a CoefficientSetMulti.
        m_singleREAD_VIN = HandleCoefficient(decREAD_VIN, m, b, R, False)
    End Sub
    ''' <summary>
    ''' 更新READ_VIN標籤資料
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetControlItem_READ_VIN()
        ' Shows two decimals and a VAC suffix, so 230.5 displays as "230.50VAC".
        lbREAD_VIN.Text = (GetValue_READ_VIN.ToString("F2") & "VAC")
    End Sub

    ''' <summary>
    ''' 清除該顯示的機器資訊
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ClearAllInfo()
        MyBase.ClearAllInfo()

        ' Zero passes through the same coefficient path, so the label shows whatever
        ' HandleCoefficient returns for 0.
        SetValue_READ_VIN(0)
        SetControlItem_READ_VIN()

        Dim m_alModuleCode As ArrayList
        Dim m_InfoModel As InfoModel = GlobalData.listInfoModel.Item(GetModelNameSelectedIndex)
        m_alModuleCode = m_InfoModel.GetModuleCurrentCode

        ' Starting at 1 lets developer mode clear module rows from row 1, while the other branch
        ' subtracts one to start at row 0.
        Dim iRowCount As Integer = 1
        Dim channelStatus As ChannelStatus = Nothing

        Dim iModuleCode As Integer
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True Then
            channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(0, 0)
            channelStatus.SetControlItem_ChannelOutputNo(False, False)
            channelStatus.SetControlItem_STATUS_WORD(Color.White, "")
            For Each iModuleCode In m_alModuleCode
                channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(0, iRowCount)
                channelStatus.SetControlItem_ChannelOutputNo(False, False)
                channelStatus.SetControlItem_STATUS_WORD(Color.White, "")
                If iModuleCode = 3 Then
                    channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(1, iRowCount)
                    channelStatus.SetControlItem_ChannelOutputNo(False, False)
                    channelStatus.SetControlItem_STATUS_WORD(Color.White, "")
                End If
                iRowCount += 1
            Next
        Else
            For Each iModuleCode In m_alModuleCode
                channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(0, iRowCount - 1)
                channelStatus.SetControlItem_ChannelOutputNo(False, False)
                channelStatus.SetControlItem_STATUS_WORD(Color.White, "")
                If iModuleCode = 3 Then
                    channelStatus = Me.TableLayoutPanelAlarm.GetControlFromPosition(1, iRowCount - 1)
                    channelStatus.SetControlItem_ChannelOutputNo(False, False)
                    channelStatus.SetControlItem_STATUS_WORD(Color.White, "")
                End If
                iRowCount += 1
            Next

        End If

    End Sub
    ''' <summary>
    ''' 是否顯示通道資訊標籤
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ShowChannelStatus()

    End Sub


    ''' <summary>
    ''' 畫面上顯示的running status
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ShowRunningStatus()
        ' Running status is turned on in every mode, unlike the single-slot view.
        SetRunningStatus(True)

        MyBase.ShowRunningStatus()
        lbInputVoltage.Visible = True
        lbREAD_VIN.Visible = True

        Dim m_InfoModel As InfoModel = GlobalData.listInfoModel.Item(GetModelNameSelectedIndex)
        Dim m_slotAmount As Integer = m_InfoModel.GetSlotAmount

        '若槽數大於4時，則將FAN SPEED2顯示出來
        If m_slotAmount > 4 Then
            lbFanSpeed2.Visible = True
            lbREAD_FAN_SPEED_2.Visible = True
        Else
            lbFanSpeed2.Visible = False
            lbREAD_FAN_SPEED_2.Visible = False
        End If

    End Sub

End Class
