''' <summary>
''' Shows one output's fan speed next to the DC output display inherited from OutputSingle, and
''' charts its recent history. A raw reading goes into SetValue_READ_FAN_SPEED_1, which scales it
''' with the fan-speed coefficients. SetControlItem_READ_FAN_SPEED_1 then displays the value and
''' appends it to FanQueue, so the setter must run first in each update. Clicking the speed label
''' opens a ParameterChart on FanQueue's value and time queues and starts the inherited
''' ParameterUpdateTimer. Each tick of that timer re-feeds the chart and rescales its Y axis.
''' </summary>
Public Class SlotOutputSingle
    Inherits OutputSingle

    Dim m_frmFan As New ParameterChart
    ''' <summary>
    ''' FanQueue is built with this size, and its value and time queues feed the chart window.
    ''' </summary>
    Dim GeneralQueueSize As Integer = 39
    Public FanQueue As New MonitorValueQueue(GeneralQueueSize)
    ''' <summary>
    ''' Holds the last speed added to FanQueue, which IsNotFirstZeroValue compares against before
    ''' the next add.
    ''' </summary>
    Public NowFanS As Double

    Dim m_singleREAD_FAN_SPEED_1 As Single = 0.0
    Dim IsNotOpenFanChart As Boolean = True

    Public Sub New()

        ' 設計工具需要這個呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub


    Public Sub New(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, _
                   ByVal iOutputNo As Integer, _
                   ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(iSlotNo, iModuleNo, iOutputNo, refAppCmdSet, refCoefficientSet)
        InitializeComponent()
        Call StyleAdjust()
    End Sub

    Private Sub StyleAdjust()
        RightSidePnl_DC.Location = New Point(100, 50)
        ' The progress bar grows to three times its width and one and a half times its height.
        ' With Option Strict Off, the half-height Double is rounded into an Integer, so a height
        ' of 25 gives 12.5, which rounds to an iYAug of 12.
        Dim iXAug As Integer = pgbREAD_IOUT_DC.Size.Width * 2
        Dim iYAug As Integer = pgbREAD_IOUT_DC.Size.Height * 0.5
        pgbREAD_IOUT_DC.Size = New Size(pgbREAD_IOUT_DC.Size.Width + iXAug, pgbREAD_IOUT_DC.Size.Height + iYAug)
        pgbIntervalDC.Size = New Size(pgbIntervalDC.Size.Width, pgbIntervalDC.Size.Height + iYAug)
        ' The label moves right by a fifth of the added width. For example, a bar 100 wide adds
        ' 200, so the label shifts 40. The other labels shift by the full amounts so they stay at
        ' the bar's enlarged edges.
        lbREAD_IOUT_DC.Location = New Point(lbREAD_IOUT_DC.Location.X + iXAug / 5, lbREAD_IOUT_DC.Location.Y)
        LabelCurrentZero.Location = New Point(LabelCurrentZero.Location.X, LabelCurrentZero.Location.Y + iYAug)
        lbIOUT_MAX_DC.Location = New Point(lbIOUT_MAX_DC.Location.X + iXAug, lbIOUT_MAX_DC.Location.Y + iYAug)
        lbOC_FL_DC.Location = New Point(lbOC_FL_DC.Location.X + iXAug, lbOC_FL_DC.Location.Y + iYAug)
    End Sub


    Public Sub SetControlItem_STATUS_WORD(ByVal argbColor As Color, ByVal sWord As String)
        lnklbSTATUS_WORD.LinkColor = argbColor
        lnklbSTATUS_WORD.Text = sWord
    End Sub

    Public ReadOnly Property GetValue_READ_FAN_SPEED_1() As Single
        Get
                Return m_singleREAD_FAN_SPEED_1
        End Get
    End Property

    Public Sub SetValue_READ_FAN_SPEED_1(ByVal decREAD_FAN_SPEED_1 As Decimal)
        Dim iMValue As Integer = GetCoefficientSet.GET_READ_FAN_SPEED_1.GetM
        Dim iBValue As Integer = GetCoefficientSet.GET_READ_FAN_SPEED_1.GetB
        Dim iRValue As Integer = GetCoefficientSet.GET_READ_FAN_SPEED_1.GetR
        ' The scaled result is cached for both the getter and the label. The M, B and R values
        ' come from this output's CoefficientSet.
        Dim singleValue As Single = HandleCoefficient(decREAD_FAN_SPEED_1, iMValue, iBValue, iRValue, False)
        m_singleREAD_FAN_SPEED_1 = singleValue
    End Sub

    Public Sub SetControlItem_READ_FAN_SPEED_1()
        lbREAD_FAN_SPEED_1.Text = GetValue_READ_FAN_SPEED_1.ToString("F1") + "RPM"
        ' Parsing the "F1" text rounds the value to one decimal, so the queue stores exactly what
        ' the label shows.
        Dim dblTemp As Double = Double.Parse(GetValue_READ_FAN_SPEED_1.ToString("F1"))
        If IsNotFirstZeroValue(dblTemp, NowFanS) Then
            NowFanS = dblTemp
            Call Me.FanQueue.AddValue(dblTemp, DateTime.Now)
        End If
    End Sub

    '================================================================================
    '                       Link Clicked Event Handler
    '================================================================================
    Private Sub lnklbSTATUS_WORD_LinkClicked(ByVal sender As System.Object, _
                                             ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                    Handles lnklbSTATUS_WORD.LinkClicked
        ' These are set before AlarmClick so they hold this slot, module and output when it runs.
        iModuleClickedForPage = GetSlotNo
        iModuleClickedForModuleNo = GetModuleNo
        iModuleClickedForPhase = GetOutputNo
        Call AlarmClick(GetAppCmdSet)
    End Sub
    '================================================================================
    '                       Lable Clicked Event Handler
    '================================================================================
    Private Sub lbREAD_FAN_SPEED_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles lbREAD_FAN_SPEED_1.Click

        If IsNotOpenFanChart Then
            IsNotOpenFanChart = False
            ' A chart window that was closed is disposed, so a new one is made before reuse.
            If IsNothing(m_frmFan) Or m_frmFan.IsDisposed Then
                m_frmFan = New ParameterChart
            End If
            m_frmFan.Text = " Fan Speed"
            m_frmFan.ValueQueue = Me.FanQueue.GetValueQueue
            m_frmFan.TimeQueue = Me.FanQueue.GetTimeQueue
            Me.ParameterUpdateTimer.Start()
            ' The Y range is padded by 3 on each side. For example, speeds between 4800 and 5200
            ' give a range of 4797 to 5203.
            Dim MaxValue As Double = FanQueue.MaxValue + 3
            Dim MinValue As Double = FanQueue.MinValue - 3
            Call m_frmFan.SetYRange(MinValue, MaxValue)
            m_frmFan.Show()
            IsNotOpenFanChart = True
        End If
    End Sub

    ''' <summary>
    ''' The base timer refreshes the V/I/T charts; this keeps the fan chart fed the same way.
    ''' </summary>
    Private Sub FanChartUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParameterUpdateTimer.Tick
        ' The queues are re-assigned on every tick. The range is set only while the window still
        ' exists.
        m_frmFan.ValueQueue = FanQueue.GetValueQueue
        m_frmFan.TimeQueue = FanQueue.GetTimeQueue
        If m_frmFan.IsDisposed = False Then m_frmFan.SetYRange(FanQueue.MinValue - 3.0, FanQueue.MaxValue + 3.0)
    End Sub

End Class
