''' <summary>
''' Base for the left panel: power supply information at the top, channel status in the middle and
''' running status at the bottom. Subclasses build the channel rows and choose what is shown.
''' </summary>
Public Class SideLeftMachineInfoBase
    Inherits System.Windows.Forms.UserControl

    Public Sub New()

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    ''' <summary>
    ''' Stores the shared model, command set and coefficient set. Channel rows are not built here;
    ''' each subclass calls CreateAllChannelStatus after its own InitializeComponent.
    ''' </summary>
    Public Sub New(ByRef refModel As InfoModel, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        m_model = refModel
        m_appCmdSet = refAppCmdSet
        m_coefficientSet = refCoefficientSet

    End Sub

#Region "variable"
#Region "m_model"
    Private m_model As InfoModel = Nothing
    Protected ReadOnly Property GetInfoModel() As InfoModel
        Get
            Return m_model
        End Get
    End Property
#End Region
#Region "m_appCmdSet"
    Private m_coefficientSet As CoefficientSet = Nothing
    Private m_appCmdSet As AppCmdSet = Nothing
    Protected ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return Me.m_appCmdSet
        End Get
    End Property
    Protected ReadOnly Property GetCoefficientSet() As CoefficientSet
        Get
            Return Me.m_coefficientSet
        End Get
    End Property
#End Region
#Region "chart queue"
    Private GeneralQueueSize As Integer = 39

    ' The Now values start at -99.9, the queues' empty mark, so the zero that ClearAll shows
    ' before the first reading is kept out of the charts (see IsNotFirstZeroValue).
    Protected InputVoltage As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)
    Protected OutputPowerQueue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)
    Protected TemperatureQueue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)
    Protected FanSpeed1Queue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)
    Protected FanSpeed2Queue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)

    Protected NowInputVoltage As Double = -99.9
    Protected NowOutputPower As Double = -99.9
    Protected NowTemperature As Double = -99.9
    Protected NowFanSpeed1 As Double = -99.9
    Protected NowFanSpeed2 As Double = -99.9
#End Region
#End Region

#Region "scale"
    ''' <summary>
    ''' The panel keeps the fixed pixel size MachineKind gives the left side (415 wide, 650 or 750
    ''' high). The subclass designers were saved at different font sizes (6x12 and 9x18), so font
    ''' scaling would shrink one family and grow the other; it is therefore not applied here.
    ''' </summary>
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
    End Sub
    Protected Overrides ReadOnly Property ScaleChildren() As Boolean
        Get
            Return False
        End Get
    End Property
#End Region

#Region "ChannelStatus"
    ''' <summary>
    ''' Empty hook; the subclasses fill layoutAlarm with one row per module.
    ''' </summary>
    Protected Overridable Sub CreateAllChannelStatus(ByRef layoutAlarm As TableLayoutPanel)
    End Sub

    ''' <summary>
    ''' Puts one ChannelStatusX into cell (iColumn, iRow). A row stands for a whole module, and the
    ''' subclass sizes it to 20 pixels per occupied slot, so the control fills its cell instead of
    ''' spanning table rows. iCurrentCode and iOccupySlot are the module's current code and slot
    ''' count; the strip itself only needs slot, module and output.
    ''' </summary>
    Protected Sub CreateChannelStatus(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, _
                                      ByVal iCurrentCode As Integer, ByVal iOccupySlot As Integer, _
                                      ByVal iColumn As Integer, ByVal iRow As Integer, ByRef layoutAlarm As TableLayoutPanel)
        Dim channelStatus As New ChannelStatusX(iSlotNo, iModuleNo, iOutputNo, Me.GetAppCmdSet)
        channelStatus.Margin = New Padding(0)
        channelStatus.Dock = DockStyle.Fill
        layoutAlarm.Controls.Add(channelStatus, iColumn, iRow)
    End Sub

    ''' <summary>
    ''' Empty hook; the subclasses know which cell belongs to a module and output.
    ''' </summary>
    Public Overridable Sub SetControlItem_STATUS_WORD(ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByVal argbColor As Color, ByVal sWord As String)
    End Sub
#End Region

#Region "MFR_MODEL"
    Private m_sMFR_MODEL As String = ""

    Public ReadOnly Property GetValue_MFR_MODEL() As String
        Get
            Return m_sMFR_MODEL
        End Get
    End Property
    Public Sub SetValue_MFR_MODEL(ByVal sMFR_MODEL As String)
        m_sMFR_MODEL = sMFR_MODEL
    End Sub
    ''' <summary>
    ''' The model name is split at its first space: the base name goes on line 1 and the module codes
    ''' after it on line 2. "MEG-2K1X4 A1-A1-B2 S0" gives "MEG-2K1X4" and "A1-A1-B2 S0"; a name
    ''' without a space leaves line 2 empty.
    ''' </summary>
    Public Sub SetControlItem_MFR_MODEL()
        Dim asModel() As String = GetValue_MFR_MODEL.Split(New Char() {" "c}, 2)
        Me.lbMFR_MODEL_line1.Text = asModel(0)
        If asModel.Length > 1 Then
            Me.lbMFR_MODEL_line2.Text = asModel(1)
        Else
            Me.lbMFR_MODEL_line2.Text = ""
        End If
    End Sub
#End Region

#Region "MFR_SERIAL"
    Private m_sMFR_SERIAL As String = ""

    Public ReadOnly Property GetValue_MFR_SERIAL() As String
        Get
            Return m_sMFR_SERIAL
        End Get
    End Property
    Public Sub SetValue_MFR_SERIAL(ByVal sMFR_SERIAL As String)
        m_sMFR_SERIAL = sMFR_SERIAL
    End Sub
    Public Sub SetControlItem_MFR_SERIAL()
        Me.lbMFR_SERIAL.Text = GetValue_MFR_SERIAL
    End Sub
#End Region

#Region "MFR_REVS"
    Private m_sMFR_REVS As String = ""

    Public ReadOnly Property GetValue_MFR_REVS() As String
        Get
            Return m_sMFR_REVS
        End Get
    End Property
    Public Sub SetValue_MFR_REVS(ByVal sMFR_REVS As String)
        m_sMFR_REVS = sMFR_REVS
    End Sub
    Public Sub SetControlItem_MFR_REVS()
        Me.lbMFR_REVS.Text = GetValue_MFR_REVS
    End Sub
#End Region

#Region "PFC_REVS"
    Private m_sPFC_REVS As String = ""

    Public ReadOnly Property GetValue_PFC_REVS() As String
        Get
            Return m_sPFC_REVS
        End Get
    End Property
    ''' <summary>
    ''' The firmware version of the front-end converter (page 0).
    ''' </summary>
    Public Sub SetValue_PFC_REVS(ByVal sPFC_REVS As String)
        m_sPFC_REVS = sPFC_REVS
    End Sub
    Public Sub SetControlItem_PFC_REVS()
        Me.lbPFC_REVS.Text = GetValue_PFC_REVS
    End Sub
#End Region

#Region "READ_POUT"
    Private m_singleREAD_POUT As Single = 0

    Public ReadOnly Property GetValue_READ_POUT() As Single
        Get
            Return m_singleREAD_POUT
        End Get
    End Property
    Public Sub SetValue_READ_POUT(ByVal decREAD_POUT As Decimal)
        Dim m As Integer = Me.GetCoefficientSet.GET_READ_POUT.GetM
        Dim b As Integer = Me.GetCoefficientSet.GET_READ_POUT.GetB
        Dim r As Integer = Me.GetCoefficientSet.GET_READ_POUT.GetR

        m_singleREAD_POUT = GlobalMethod.HandleCoefficient(decREAD_POUT, m, b, r, False)
    End Sub
    ''' <summary>
    ''' Shows the value with two decimals and queues that same shown value for the chart.
    ''' </summary>
    Public Sub SetControlItem_READ_POUT()
        Me.lbREAD_POUT.Text = GetValue_READ_POUT.ToString("F2") & "W"

        Dim dblREAD_POUT As Double = Double.Parse(GetValue_READ_POUT.ToString("F2"))
        If IsNotFirstZeroValue(dblREAD_POUT, NowOutputPower) Then
            NowOutputPower = dblREAD_POUT
            OutputPowerQueue.AddValue(dblREAD_POUT, Date.Now)
        End If
    End Sub
#End Region

#Region "READ_TEMPERATURE_1"
    Private m_singleREAD_TEMPERATURE_1 As Single = 0

    Public ReadOnly Property GetValue_READ_TEMPERATURE_1() As Single
        Get
            Return m_singleREAD_TEMPERATURE_1
        End Get
    End Property
    ''' <summary>
    ''' As in OutputBase, the raw word is a signed 16-bit value (65535 is -1), and the conversion
    ''' allows a negative result.
    ''' </summary>
    Public Sub SetValue_READ_TEMPERATURE_1(ByVal decREAD_TEMPERATURE_1 As Decimal)
        Dim dec1 As Decimal
        If decREAD_TEMPERATURE_1 > 32767 Then
            dec1 = -(65536 - decREAD_TEMPERATURE_1)
        Else
            dec1 = decREAD_TEMPERATURE_1
        End If
        Dim m As Integer = Me.GetCoefficientSet.GET_READ_TEMPERATURE_1.GetM
        Dim b As Integer = Me.GetCoefficientSet.GET_READ_TEMPERATURE_1.GetB
        Dim r As Integer = Me.GetCoefficientSet.GET_READ_TEMPERATURE_1.GetR

        m_singleREAD_TEMPERATURE_1 = GlobalMethod.HandleCoefficient(dec1, m, b, r, True)
    End Sub
    Public Sub SetControlItem_READ_TEMPERATURE_1()
        Me.lbREAD_TEMPERATURE_1.Text = GetValue_READ_TEMPERATURE_1.ToString("F2") & "ºC"

        Dim dblREAD_TEMPERATURE_1 As Double = Double.Parse(GetValue_READ_TEMPERATURE_1.ToString("F2"))
        If IsNotFirstZeroValue(dblREAD_TEMPERATURE_1, NowTemperature) Then
            NowTemperature = dblREAD_TEMPERATURE_1
            TemperatureQueue.AddValue(dblREAD_TEMPERATURE_1, Date.Now)
        End If
    End Sub
#End Region

#Region "READ_FAN_SPEED_1"
    Private m_singleREAD_FAN_SPEED_1 As Single = 0

    Public ReadOnly Property GetValue_READ_FAN_SPEED_1() As Single
        Get
            Return m_singleREAD_FAN_SPEED_1
        End Get
    End Property
    Public Sub SetValue_READ_FAN_SPEED_1(ByVal decREAD_FAN_SPEED_1 As Decimal)
        Dim m As Integer = Me.GetCoefficientSet.GET_READ_FAN_SPEED_1.GetM
        Dim b As Integer = Me.GetCoefficientSet.GET_READ_FAN_SPEED_1.GetB
        Dim r As Integer = Me.GetCoefficientSet.GET_READ_FAN_SPEED_1.GetR

        m_singleREAD_FAN_SPEED_1 = GlobalMethod.HandleCoefficient(decREAD_FAN_SPEED_1, m, b, r, False)
    End Sub
    Public Sub SetControlItem_READ_FAN_SPEED_1()
        Me.lbREAD_FAN_SPEED_1.Text = GetValue_READ_FAN_SPEED_1.ToString("F1") & "RPM"

        Dim dblREAD_FAN_SPEED_1 As Double = Double.Parse(GetValue_READ_FAN_SPEED_1.ToString("F1"))
        If IsNotFirstZeroValue(dblREAD_FAN_SPEED_1, NowFanSpeed1) Then
            NowFanSpeed1 = dblREAD_FAN_SPEED_1
            FanSpeed1Queue.AddValue(dblREAD_FAN_SPEED_1, Date.Now)
        End If
    End Sub
#End Region

#Region "READ_FAN_SPEED_2"
    Private m_singleREAD_FAN_SPEED_2 As Single = 0

    Public ReadOnly Property GetValue_READ_FAN_SPEED_2() As Single
        Get
            Return m_singleREAD_FAN_SPEED_2
        End Get
    End Property
    Public Sub SetValue_READ_FAN_SPEED_2(ByVal decREAD_FAN_SPEED_2 As Decimal)
        Dim m As Integer = Me.GetCoefficientSet.GET_READ_FAN_SPEED_2.GetM
        Dim b As Integer = Me.GetCoefficientSet.GET_READ_FAN_SPEED_2.GetB
        Dim r As Integer = Me.GetCoefficientSet.GET_READ_FAN_SPEED_2.GetR

        m_singleREAD_FAN_SPEED_2 = GlobalMethod.HandleCoefficient(decREAD_FAN_SPEED_2, m, b, r, False)
    End Sub
    Public Sub SetControlItem_READ_FAN_SPEED_2()
        Me.lbREAD_FAN_SPEED_2.Text = GetValue_READ_FAN_SPEED_2.ToString("F1") & "RPM"

        Dim dblREAD_FAN_SPEED_2 As Double = Double.Parse(GetValue_READ_FAN_SPEED_2.ToString("F1"))
        If IsNotFirstZeroValue(dblREAD_FAN_SPEED_2, NowFanSpeed2) Then
            NowFanSpeed2 = dblREAD_FAN_SPEED_2
            FanSpeed2Queue.AddValue(dblREAD_FAN_SPEED_2, Date.Now)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Same rule as OutputBase.IsNotFirstZeroValue: only a new 0.0 against a stored -99.9 is
    ''' refused.
    ''' </summary>
    Protected Function IsNotFirstZeroValue(ByVal newValue As Double, ByVal nowValue As Double) As Boolean
        If newValue = 0.0 And nowValue = (-99.9) Then
            IsNotFirstZeroValue = False
        Else
            IsNotFirstZeroValue = True
        End If
    End Function

#Region "show"
    ''' <summary>
    ''' Called on every connect, before the first device search: old readings are cleared, then the
    ''' three parts are laid out for the current user level.
    ''' </summary>
    Public Sub ShowAll(ByVal isShow As Boolean)
        If isShow Then
            ClearAll()
            LocatePowerSupplyInfo()
            ShowChannelStatus()
            ShowRunningStatus()
        End If
        Me.PanelAll.Visible = isShow
    End Sub

    ''' <summary>
    ''' Empties the texts and sets the readings to 0 without the coefficients, so no conversion
    ''' message can appear here. Channel status strips are left as they are.
    ''' </summary>
    Protected Overridable Sub ClearAll()
        SetValue_MFR_MODEL("")
        SetControlItem_MFR_MODEL()
        SetValue_MFR_SERIAL("")
        SetControlItem_MFR_SERIAL()
        SetValue_MFR_REVS("")
        SetControlItem_MFR_REVS()
        SetValue_PFC_REVS("")
        SetControlItem_PFC_REVS()

        m_singleREAD_POUT = 0
        SetControlItem_READ_POUT()
        m_singleREAD_TEMPERATURE_1 = 0
        SetControlItem_READ_TEMPERATURE_1()
        m_singleREAD_FAN_SPEED_1 = 0
        SetControlItem_READ_FAN_SPEED_1()
        m_singleREAD_FAN_SPEED_2 = 0
        SetControlItem_READ_FAN_SPEED_2()
    End Sub

    ''' <summary>
    ''' The designer positions are the full layout. Only units with more than one slot have a
    ''' front-end converter, so only they show the PFC revision.
    ''' </summary>
    Protected Overridable Sub LocatePowerSupplyInfo()
        Dim isShowPFC As Boolean = Me.GetInfoModel.GetSlotAmount > 1
        Me.lbPFCRevision.Visible = isShowPFC
        Me.lbPFC_REVS.Visible = isShowPFC
    End Sub

    Protected Overridable Sub ShowChannelStatus()
        Me.lbChannelStatus.Visible = True
        Me.TableLayoutPanelAlarm.Visible = True
    End Sub

    Protected Sub SetRunningStatus(ByVal isVisible As Boolean)
        Me.PanelRunningStatus.Visible = isVisible
    End Sub

    ''' <summary>
    ''' Shows the rows every layout has. Input voltage and the second fan are left to the
    ''' subclasses.
    ''' </summary>
    Protected Overridable Sub ShowRunningStatus()
        Me.lbOutputPower.Visible = True
        Me.lbREAD_POUT.Visible = True
        Me.lbTemperature.Visible = True
        Me.lbREAD_TEMPERATURE_1.Visible = True
        Me.lbFanSpeed1.Visible = True
        Me.lbREAD_FAN_SPEED_1.Visible = True
    End Sub
#End Region

#Region "chart"
    ''' <summary>
    ''' Opens the shared Manage_Form chart of one reading with a copy of its queue. The Y axis is
    ''' padded by 3 on each side, as in OutputBase. ParameterUpdateTimer keeps the open charts fed.
    ''' </summary>
    Private Sub ShowChart(ByVal frmChart As ParameterChart, ByVal sTitle As String, ByVal queue As MonitorValueQueue)
        frmChart.Text = sTitle
        FeedChart(frmChart, queue)

        ParameterUpdateTimer.Start()
        frmChart.Show()
    End Sub

    Private Sub UpdateChart(ByVal frmChart As ParameterChart, ByVal queue As MonitorValueQueue)
        If frmChart.Visible Then FeedChart(frmChart, queue)
    End Sub

    Private Sub FeedChart(ByVal frmChart As ParameterChart, ByVal queue As MonitorValueQueue)
        frmChart.ValueQueue = queue.GetValueQueue
        frmChart.TimeQueue = queue.GetTimeQueue
        frmChart.SetYRange(queue.MinValue - 3.0, queue.MaxValue + 3.0)
    End Sub

    Private Sub lbREAD_VIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_VIN.Click
        ShowChart(Manage_Form.FrmInputVoltageChart, " Input Voltage", InputVoltage)
    End Sub

    Private Sub lbREAD_POUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_POUT.Click
        ShowChart(Manage_Form.FrmOutputPowerChart, " Output Power", OutputPowerQueue)
    End Sub

    Private Sub lbREAD_TEMPERATURE_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_TEMPERATURE_1.Click
        ShowChart(Manage_Form.FrmTemperatureChart, " Temperature", TemperatureQueue)
    End Sub

    Private Sub lbREAD_FAN_SPEED_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_FAN_SPEED_1.Click
        ShowChart(Manage_Form.FrmFanSpeed1Chart, " Fan Speed 1", FanSpeed1Queue)
    End Sub

    Private Sub lbREAD_FAN_SPEED_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_FAN_SPEED_2.Click
        ShowChart(Manage_Form.FrmFanSpeed2Chart, " Fan Speed 2", FanSpeed2Queue)
    End Sub

    ''' <summary>
    ''' Feeds every chart that is open. A closed chart is replaced by a hidden new one in
    ''' Manage_Form, which is skipped until it is opened again.
    ''' </summary>
    Private Sub ParameterUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParameterUpdateTimer.Tick
        UpdateChart(Manage_Form.FrmInputVoltageChart, InputVoltage)
        UpdateChart(Manage_Form.FrmOutputPowerChart, OutputPowerQueue)
        UpdateChart(Manage_Form.FrmTemperatureChart, TemperatureQueue)
        UpdateChart(Manage_Form.FrmFanSpeed1Chart, FanSpeed1Queue)
        UpdateChart(Manage_Form.FrmFanSpeed2Chart, FanSpeed2Queue)
    End Sub
#End Region

End Class
