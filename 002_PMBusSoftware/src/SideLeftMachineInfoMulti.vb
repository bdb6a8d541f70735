' Left-side machine info panel for multi-module machines: it lays out the alarm table with one row
' per module, sized by the slots that module occupies, and fills each cell with a channel status
' control. CreateAllChannelStatus builds the rows and then calls SetControlItem_STATUS_WORD, which
' finds cells by module and output number, so both must agree on the extra developer-mode row 0.
' Input voltage is kept as a converted reading in a field, shown by a separate call and logged to
' a history, and the override hooks reset or reveal these labels.
Partial Public Class SideLeftMachineInfoMulti
    Inherits SideLeftMachineInfoBase

    Public Sub New()

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub


    ''' <summary>
    ''' This constructor does not build the alarm table; the derived panels call
    ''' CreateAllChannelStatus after their own InitializeComponent.
    ''' </summary>
    Public Sub New(ByRef refModel As PMBus_Software.InfoModel, ByRef refAppCmdSet As PMBus_Software.AppCmdSet, ByRef refCoefficientSet As PMBus_Software.CoefficientSet)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。


    End Sub

#Region "ChannelStatus"

    ''' <summary>
    ''' Rebuilds the whole alarm table from the model: one row per module in list order, plus a
    ''' leading row 0 in developer mode. Each row is 20 pixels per occupied slot, so occupied-slot
    ''' lists {2,1} give rows of 40 and 20 pixels, with slotBegin going 1 then 3.
    ''' </summary>
    Protected Overrides Sub CreateAllChannelStatus(ByRef layoutAlarm As TableLayoutPanel)
        Dim infoModel As InfoModel = Me.GetInfoModel
        Dim arrModuleCurrentCode As ArrayList = infoModel.GetModuleCurrentCode()
        Dim arrModuleOccupySlot As ArrayList = infoModel.GetModuleOccupySlot()
        Dim iSlotAmount As Integer = infoModel.GetSlotAmount
        Dim iModuleAmount As Integer = infoModel.GetModuleAmount

        ' local variable
        Dim row As Integer = -1
        Dim slotBegin As Integer = -1
        Dim iSlotOccupyAmountMaster As Integer = -1

        Dim moduleNoMaster As Integer = -1
        Dim moduleNoVirtualSlave As Integer = -1

        Dim currentCode As Integer = -1
        Dim jumpSlot As Integer = -1
        Dim iSlotOccupyAmount As Integer = -1
        Dim slotOccupyHeight As Integer = -1

        ' Set layoutAlarm
        layoutAlarm.Controls.Clear()

        ' Developer mode reserves row 0 for an extra channel status numbered as module 0, so every
        ' module row shifts down by one; SetControlItem_STATUS_WORD applies the same shift.
        If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then
            layoutAlarm.RowCount = iModuleAmount + 1

            ' Example: 4 slots and 3 modules give 20*5 + 5 = 105 pixels here, against 20*4 + 4 =
            ' 84 in the normal branch.
            layoutAlarm.Height = (20 * (1 + iSlotAmount)) + (1 + iModuleAmount + 1)
            '(1 + lc_iModuleAmount + 1)-->+1 for title, +1 for last line
            row = 0
            slotBegin = 0
            iSlotOccupyAmountMaster = 0
            moduleNoMaster = 1
            moduleNoVirtualSlave = -2
            jumpSlot = 1
            slotOccupyHeight = 20
            layoutAlarm.RowStyles(row) = New RowStyle(SizeType.Absolute, slotOccupyHeight)   'Control height is determined by slot Height

            currentCode = 0 '0-->電流 '+2 for title
            ' This call passes -2 in the fourth argument and 0 in the sixth, the opposite
            ' positions from the per-module calls below, where the fourth is the module's code and
            ' the sixth the virtual-slave number.
            CreateChannelStatus(slotBegin, _
                                iSlotOccupyAmountMaster, _
                                moduleNoMaster, _
                                moduleNoVirtualSlave, _
                                jumpSlot, _
                                currentCode, _
                                row, _
                                layoutAlarm)
            ' Module number 0 resolves to row 0, column 0 in developer mode and gets the plain
            ' output-number display.
            SetControlItem_STATUS_WORD(iSlotOccupyAmountMaster, moduleNoMaster, System.Drawing.Color.LightSkyBlue, "None")
            row = 1
        Else
            layoutAlarm.RowCount = iModuleAmount
            'Set fix panel height
            layoutAlarm.Height = (20 * iSlotAmount) + (iModuleAmount + 1)

            row = 0
        End If

        slotBegin = 1
        iSlotOccupyAmountMaster = 1
        ' iSlotOccupyAmountMaster works as the 1-based module index, selecting both the
        ' occupied-slot count and the module number passed on; the code and occupied-slot lists
        ' must match in length and order.
        For Each currentCode In arrModuleCurrentCode
            jumpSlot = CInt(arrModuleOccupySlot(iSlotOccupyAmountMaster - 1))
            slotOccupyHeight = 20 * jumpSlot
            layoutAlarm.RowStyles(row) = New RowStyle(SizeType.Absolute, slotOccupyHeight)   'Control height is determined by slot Height
            moduleNoMaster = 1

            ''#Model Layer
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

            ''#Object Layer
            ''#Object Layer is 1 master module composed by 2 modules

            If currentCode = 3 Then
                ' A module with code 3 gets a second channel status in column 1 of the same row
                ' (output number 2, virtual slave 1), besides the column-0 one every module gets.
                moduleNoMaster = 2
                moduleNoVirtualSlave = 1
                CreateChannelStatus(slotBegin, _
                                    iSlotOccupyAmountMaster, _
                                    moduleNoMaster, _
                                    currentCode, _
                                    jumpSlot, _
                                    moduleNoVirtualSlave, _
                                    row, _
                                    layoutAlarm)
                SetControlItem_STATUS_WORD(iSlotOccupyAmountMaster, moduleNoMaster, System.Drawing.Color.LightSkyBlue, "None")

            End If
            ' Advancing only after both cells are made keeps slotBegin at the module's first slot
            ' for both calls.
            slotBegin += jumpSlot
            iSlotOccupyAmountMaster += 1
            row += 1
        Next
    End Sub
    ''' <summary>
    ''' Finds a cell by module and output number and updates its output-number display and status
    ''' word. In developer mode module k sits in row k, otherwise row k-1; output n sits in column
    ''' n-1. Code 3 modules switch on the second output-number flag. Any exception, such as an empty
    ''' cell returning Nothing, is only written to the trace.
    ''' </summary>
    Public Overrides Sub SetControlItem_STATUS_WORD(ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByVal argbColor As Drawing.Color, ByVal sWord As String)
        Dim infoModel As InfoModel = Me.GetInfoModel
        Dim arrModuleCurrentCode As ArrayList = infoModel.GetModuleCurrentCode
        Dim iRow As Integer = -1
        Dim iColumn As Integer = -1
        Dim channelStatus As ChannelStatusX = Nothing
        Try
            If g_UserLevel = "Developer" And g_GW.IsDeveloperMode Then  '20150106
                iRow = iModuleNo
            Else
                iRow = CInt(iModuleNo - 1)
            End If
            iColumn = CInt(iOutputNo - 1)

            ' Set channelStatus
            channelStatus = CType(Me.TableLayoutPanelAlarm.GetControlFromPosition(iColumn, iRow), ChannelStatusX)

            ' Set output no
            If iModuleNo = 0 Then
                channelStatus.SetControlItem_ChannelOutputNo(True, False)

            ElseIf iModuleNo > 0 Then
                Dim currentCode As Integer = CInt(arrModuleCurrentCode(iModuleNo - 1))
                If currentCode = 3 Then
                    channelStatus.SetControlItem_ChannelOutputNo(True, True)
                Else
                    channelStatus.SetControlItem_ChannelOutputNo(True, False)
                End If
            Else
                ' Negative module numbers change nothing.
                Exit Sub
            End If

            ' Set status word
            channelStatus.SetControlItem_STATUS_WORD(argbColor, sWord)

        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
        End Try

    End Sub

#End Region

#Region "READ_VIN"

    ''' <summary>
    ''' Last input-voltage reading after coefficient conversion; only SetValue_READ_VIN changes it.
    ''' </summary>
    Private m_singleREAD_VIN As Single = 0

    Public ReadOnly Property GetValue_READ_VIN() As Single
        Get
            Return m_singleREAD_VIN
        End Get
    End Property
    ''' <summary>
    ''' Converts a raw reading with the m, b and r coefficients of the READ_VIN entry; the
    ''' coefficient set must be a CoefficientSetMulti or the cast throws. The label is not refreshed
    ''' here.
    ''' </summary>
    Public Sub SetValue_READ_VIN(ByVal decREAD_VIN As Decimal)
        Dim CoefficientSetMulti As CoefficientSetMulti = CType(Me.GetCoefficientSet, CoefficientSetMulti)
        Dim m As Integer = CoefficientSetMulti.GET_READ_VIN.GetM
        Dim b As Integer = CoefficientSetMulti.GET_READ_VIN.GetB
        Dim r As Integer = CoefficientSetMulti.GET_READ_VIN.GetR

        Dim singleREAD_VIN As Single = GlobalMethod.HandleCoefficient(decREAD_VIN, m, b, r, False)
        m_singleREAD_VIN = singleREAD_VIN
    End Sub
    Public Sub SetControlItem_READ_VIN()
        Me.lbREAD_VIN.Text = GetValue_READ_VIN.ToString("F2") & "VAC"

        'check sensor value shake
        Dim dblREAD_VIN As Double = Double.Parse(GetValue_READ_VIN.ToString("F2"))
        ' The reading becomes NowInputVoltage and is appended to InputVoltage with the current
        ' time only when IsNotFirstZeroValue accepts it against the previous value.
        If IsNotFirstZeroValue(dblREAD_VIN, NowInputVoltage) Then
            NowInputVoltage = dblREAD_VIN
            InputVoltage.AddValue(dblREAD_VIN, Date.Now)
        End If
    End Sub

#End Region

#Region "override function"

    ''' <summary>
    ''' After the base reset, the input voltage is converted from 0 and the label refreshed, so no
    ''' stale reading stays on screen.
    ''' </summary>
    Protected Overrides Sub ClearAll()
        MyBase.ClearAll()
        Me.SetValue_READ_VIN(0D)
        Me.SetControlItem_READ_VIN()
    End Sub
    Protected Overrides Sub ShowChannelStatus()
        Me.lbChannelStatus.Visible = True

    End Sub
    ''' <summary>
    ''' Running status is switched on before the base handles it, and the input-voltage labels are
    ''' shown afterwards.
    ''' </summary>
    Protected Overrides Sub ShowRunningStatus()
        Me.SetRunningStatus(True)
        MyBase.ShowRunningStatus()
        Me.lbInputVoltage.Visible = True
        Me.lbREAD_VIN.Visible = True

        Dim infoModel As InfoModel = Me.GetInfoModel
        Dim iSlotAmount As Integer = infoModel.GetSlotAmount
        ' Second fan-speed labels appear only above four slots: 8 slots shows them, 4 hides them.
        If iSlotAmount > 4 Then
            Me.lbFanSpeed2.Visible = True
            Me.lbREAD_FAN_SPEED_2.Visible = True
        Else
            Me.lbFanSpeed2.Visible = False
            Me.lbREAD_FAN_SPEED_2.Visible = False
        End If
    End Sub

#End Region

End Class
