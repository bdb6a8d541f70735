''' <summary>
''' Base of the whole-unit status forms that frmSideLeft embeds: power supply information, a
''' channel status table whose cells hold ChannelStatus forms, and running status.
''' </summary>
Public Class EntireMachineInfo

    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    ''' <summary>
    ''' The subclasses do not build their channel rows themselves, so it is done here. Their
    ''' CreateAllChannelStatus reads the selected model from GlobalData.listInfoModel.
    ''' </summary>
    Public Sub New(ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        m_appCmdSet = refAppCmdSet
        m_coefficientSet = refCoefficientSet

        CreateAllChannelStatus()
    End Sub

#Region "variable"
    Private m_coefficientSet As CoefficientSet = Nothing
    Private m_appCmdSet As AppCmdSet = Nothing
    Protected ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return m_appCmdSet
        End Get
    End Property
    Protected ReadOnly Property GetCoefficientSet() As CoefficientSet
        Get
            Return m_coefficientSet
        End Get
    End Property
#End Region

#Region "ChannelStatus"
    ''' <summary>
    ''' Empty hook; the subclasses fill TableLayoutPanelAlarm with one row per module.
    ''' </summary>
    Protected Overridable Sub CreateAllChannelStatus()
    End Sub

    ''' <summary>
    ''' Puts one ChannelStatus form into cell (iColumn, iRow) of TableLayoutPanelAlarm. A row stands
    ''' for a whole module and is sized by the subclass, so the form fills its cell; iCode and
    ''' iRowSpan are the module's code and slot count.
    ''' </summary>
    Protected Sub CreateChannelStatus(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, _
                                      ByVal iCode As Integer, ByVal iRowSpan As Integer, _
                                      ByVal iColumn As Integer, ByVal iRow As Integer)
        Dim channelStatus As New ChannelStatus(iSlotNo, iModuleNo, iOutputNo, GetAppCmdSet)
        ' A form must stop being top-level before it can go into a table cell.
        channelStatus.TopLevel = False
        channelStatus.Margin = New Padding(0)
        channelStatus.Dock = DockStyle.Fill
        TableLayoutPanelAlarm.Controls.Add(channelStatus, iColumn, iRow)
        channelStatus.Show()
    End Sub

    ''' <summary>
    ''' Empty hook; the subclasses know which cell belongs to a module and output.
    ''' </summary>
    Public Overridable Sub SetControlItem_STATUS_WORD(ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByVal argbColor As Color, ByVal sWord As String)
    End Sub
#End Region

#Region "show"
    ''' <summary>
    ''' Clears the shown values, then lays out the three parts for the current user level.
    ''' </summary>
    Public Sub ShowAll()
        ClearAllInfo()
        LocatePowerSupplyInfo()
        ShowChannelStatus()
        ShowRunningStatus()
    End Sub

    Public Overridable Sub ClearAllInfo()
        lbMFR_SERIAL.Text = ""
        lbMFR_MODEL_line1.Text = ""
        lbMFR_MODEL_line2.Text = ""
        lbREAD_FAN_SPEED_2.Text = "0.0RPM"
    End Sub

    ''' <summary>
    ''' The designer positions are the full layout, so the base has nothing to move.
    ''' </summary>
    Protected Overridable Sub LocatePowerSupplyInfo()
    End Sub

    Protected Overridable Sub ShowChannelStatus()
        lbChannelStatus.Visible = True
        TableLayoutPanelAlarm.Visible = True
    End Sub

    Protected Sub SetRunningStatus(ByVal isVisible As Boolean)
        PanelRunningStatus.Visible = isVisible
    End Sub

    ''' <summary>
    ''' Input voltage and the second fan are shown or hidden by the subclasses.
    ''' </summary>
    Protected Overridable Sub ShowRunningStatus()
        lbRunningStatus.Visible = True
    End Sub
#End Region

End Class
