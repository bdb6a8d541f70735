' Shows one output of a PMBus power module, with command codes in the region names, and turns raw
' register words into scaled values using the M, B and R coefficients from the shared
' CoefficientSet. Each register has a SetValue_ method that converts and stores the value, and
' most have a SetControlItem_ method that copies the stored value to labels and the current
' progress bar. Limits depend on each other: VOUT_MIN is clamped to VOUT_MAX and VOUT_COMMAND to
' both, and the same holds for IOUT_MIN, IOUT_COMMAND and IOUT_MAX, so the maximum must be set
' first. IOUT_MAX also keeps the over-current limit at or above itself. Voltage, current and
' temperature readings go into rolling queues, which charts opened by clicking a label display and
' a timer refreshes. STATUS_WORD bits become a status colour and text.
Imports System.Windows.Forms.DataVisualization.Charting

Public Partial Class OutputBase

    ''' <summary>
    ''' Parameterless constructor for the designer. It leaves slot, module and output at -1 and sets
    ''' no command or coefficient sets, so the conversion methods cannot be used on an instance
    ''' built this way.
    ''' </summary>
    Sub New()
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Stores the slot, module and output numbers and the shared command and coefficient sets. It
    ''' creates the settings form and marks the output as having no over-current limit of its own
    ''' yet. Each setter shows an error box and keeps the previous value if its argument is out of
    ''' range or Nothing.
    ''' </summary>
    Sub New(ByVal iSlotNo As Integer,
            ByVal iModuleNo As Integer,
            ByVal iOutputNo As Integer,
            ByRef refAppCmdSet As AppCmdSet,
            ByRef refCoefficientSet As CoefficientSet)
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' Slot must be 0 to 15. Module must be 0 to 15. Output must be 1 or 2.
        SetSlotNo(iSlotNo)
        SetModuleNo(iModuleNo)
        SetOutputNo(iOutputNo)

        SetAppCmdSet(refAppCmdSet)
        SetCoefficientSet(refCoefficientSet)

        ' The settings form gets this panel so it can read the panel's values. The form is created
        ' here, but its Init runs only in FormSettingInit.
        m_frmSetting = New frmSetting(Me)
        ' FormSettingInit enables this label again. Until then, clicking it cannot open a settings
        ' form that has not been filled in.
        lbSetting_DC.Enabled = False    '設定為False, 確保所指設定選項是已設定(讀取資料庫)完成的.

        ' With OCP unsupported, SetValue_IOUT_MAX copies IOUT_MAX into the over-current limit
        ' until a real IOUT_OC_FAULT_LIMIT is read.
        IsSupportOCP(False) '未設定IOUT OCP, 表示不支援OCP功能

    End Sub

#Region "Private Member"

    ''' <summary>
    ''' -1 marks a number that was never accepted by its setter.
    ''' </summary>
    Private m_iSlotNo As Integer = -1
    Private m_iModuleNo As Integer = -1
    Private m_iOutputNo As Integer = -1

    Private m_refAppCmdSet As AppCmdSet = Nothing
    ''' <summary>
    ''' Coefficient set holding the M, B and R values for each register. The conversion methods read
    ''' it through GetCoefficientSet, so it must be set before any SetValue_ call.
    ''' </summary>
    Protected f As CoefficientSet = Nothing   'f 系統參數 單位轉換係數

    Protected Const DEFAULT_VALUE As Integer = 9999
    ''' <summary>
    ''' Same factor as the 10000 that the progress bar code below uses to turn amps into bar units.
    ''' </summary>
    Protected Const PROGRESS_BAR_SCALE_ZOOM As Integer = 10000

    ''' <summary>
    ''' Created in the constructor. SettingClick creates it again if it is Nothing.
    ''' </summary>
    Private m_frmSetting As frmSetting = Nothing

    '=======================================================================================
    '200AB GUI Update 
    '=======================================================================================
    Private m_frmVoltage As ParameterChart = New ParameterChart
    ''' <summary>
    ''' The three chart forms exist from the start, so the update timer can always assign queues to
    ''' them. A click handler creates a new one when the old one has been disposed.
    ''' </summary>
    Private m_frmCurrent As ParameterChart = New ParameterChart
    Private m_frmTemperature As ParameterChart = New ParameterChart

    ''' <summary>
    ''' Capacity of each monitor queue. Field initializers run in textual order, so this value is
    ''' set before the queues below are built from it.
    ''' </summary>
    Private GeneralQueueSize As Integer = 39

    ''' <summary>
    ''' Rolling history of readings with timestamps, filled by the SetControlItem_ methods and read
    ''' by the chart forms.
    ''' </summary>
    Public VoltageQueue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)
    Public TemperatureQueue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)
    Public CurrentQueue As MonitorValueQueue = New MonitorValueQueue(GeneralQueueSize)

    ''' <summary>
    ''' Last value added to each queue. IsNotFirstZeroValue compares new readings against it.
    ''' </summary>
    Public NowVoltage As Double
    Public NowCurrent As Double
    Public NowTemperature As Double

#End Region

    Public ReadOnly Property GetSlotNo As Integer
        Get
            Return m_iSlotNo
        End Get
    End Property

    ''' <summary>
    ''' Accepts 0 to 15 inclusive. The error box shows the current slot and output numbers, which
    ''' are still -1 during construction.
    ''' </summary>
    Private Sub SetSlotNo(ByVal iSlotNo As Integer)
        If 0 <= iSlotNo And iSlotNo <= 15 Then
            m_iSlotNo = iSlotNo
        Else
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & "OutputBase::SetSlotNo()", , "Error!")
        End If
    End Sub

    Public ReadOnly Property GetModuleNo As Integer
        Get
            Return m_iModuleNo
        End Get
    End Property

    Private Sub SetModuleNo(ByVal iModuleNo As Integer)
        If 0 <= iModuleNo And iModuleNo <= 15 Then
            m_iModuleNo = iModuleNo
        Else
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & "OutputBase::SetModuleNo()", , "Error!")
        End If
    End Sub

    Public ReadOnly Property GetOutputNo As Integer
        Get
            Return m_iOutputNo
        End Get
    End Property

    Private Sub SetOutputNo(ByVal iOutputNo As Integer)
        ' Lower bound is strict: 0 is rejected, so only 1 and 2 pass.
        If 0 < iOutputNo And iOutputNo <= 2 Then
            m_iOutputNo = iOutputNo
        Else
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & "OutputBase::SetOutputNo()", , "Error!")
        End If
    End Sub

    Public ReadOnly Property GetAppCmdSet As AppCmdSet
        Get
            Return m_refAppCmdSet
        End Get
    End Property

    Private Sub SetAppCmdSet(ByRef refAppCmdSet As AppCmdSet)
        ' A Nothing command set is reported and not stored, so GetAppCmdSet keeps returning the
        ' previous reference.
        If IsNothing(refAppCmdSet) Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & "OutputBase::SetAppCmdSet()", , "Error!")
        Else
            m_refAppCmdSet = refAppCmdSet
        End If
    End Sub

    Public ReadOnly Property GetCoefficientSet As CoefficientSet
        Get
            Return f
        End Get
    End Property

    ''' <summary>
    ''' Protected so derived panels can swap coefficient sets. A Nothing argument leaves the current
    ''' set in place.
    ''' </summary>
    Protected Sub SetCoefficientSet(ByRef refCoefficientSet As CoefficientSet)
        If IsNothing(refCoefficientSet) Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & "OutputBase::SetCoefficientSet()", , "Error!")
        Else
            f = refCoefficientSet
        End If
    End Sub

    ''' <summary>
    ''' Runs the settings form's Init and only then enables the settings label, so the form is
    ''' filled before a user can open it.
    ''' </summary>
    Public Sub FormSettingInit()
        m_frmSetting.Init()
        lbSetting_DC.Enabled = True
    End Sub

#Region "READ_TEMPERATURE_1(0x8D)"
    Private m_singleREAD_TEMPERATURE_1 As Single = 0.0

    Public ReadOnly Property GetValue_READ_TEMPERATURE_1 As Single
        Get
            Return m_singleREAD_TEMPERATURE_1
        End Get
    End Property

    ''' <summary>
    ''' Raw words above 32767 are treated as 16-bit two's complement before scaling. For example,
    ''' 65526 becomes -(65536 - 65526) = -10, while 300 stays 300. The True flag passed to
    ''' HandleCoefficient is used only for this and the other temperature registers.
    ''' </summary>
    Public Sub SetValue_READ_TEMPERATURE_1(ByVal decREAD_TEMPERATURE_1 As Decimal)
        Dim dec1 As Decimal
        If decREAD_TEMPERATURE_1 > 32767 Then
            dec1 = -(65536 - decREAD_TEMPERATURE_1)
        Else
            dec1 = decREAD_TEMPERATURE_1
        End If
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_READ_TEMPERATURE_1.GetM
        Dim iB As Integer = GetCoefficientSet.GET_READ_TEMPERATURE_1.GetB
        Dim iR As Integer = GetCoefficientSet.GET_READ_TEMPERATURE_1.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(dec1, iM, iB, iR, True)
        '========================================================================
        m_singleREAD_TEMPERATURE_1 = single1
    End Sub

    Public Sub SetControlItem_READ_TEMPERATURE_1()
        ' The label shows two decimals with a degree sign. The queue below receives the same
        ' two-decimal value.
        lbREAD_TEMPERATURE_1_DC.Text = GetValue_READ_TEMPERATURE_1.ToString("F2") + "ºC"

        '========================================================================
        '200AB GUI Update 
        '========================================================================

        '=========================================================================
        '20120503 add a judgment about 0.0 and -99.9 because doubleparse will be confused
        '=========================================================================

        Dim ConvertTemperature As Double = Double.Parse(GetValue_READ_TEMPERATURE_1.ToString("F2"))

        ' Formatting with F2 and parsing back rounds the reading to two decimals, so 25.4567 is
        ' stored as 25.46. The value is queued unless it is 0.0 while NowTemperature holds -99.9.
        If IsNotFirstZeroValue(ConvertTemperature, NowTemperature) = True Then
            NowTemperature = ConvertTemperature
            TemperatureQueue.AddValue(ConvertTemperature, DateTime.Now)

        End If
    End Sub

#End Region

#Region "VOUT_MAX(0x24)"
    Private m_singleVOUT_MAX As Single = 0.0

    Public ReadOnly Property GetValue_VOUT_MAX As Single
        Get
            Return m_singleVOUT_MAX
        End Get
    End Property

    ''' <summary>
    ''' A raw value of 0 is reported and replaced with the raw word 9999 before scaling. This gives
    ''' VOUT_MIN and VOUT_COMMAND a non-zero upper bound to clamp against.
    ''' </summary>
    Public Sub SetValue_VOUT_MAX(ByVal decVOUT_MAX As Decimal)
        If decVOUT_MAX = 0 Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " VOUT_MAX actual value " & decVOUT_MAX.ToString("F2") & "V", , "Error!")
            decVOUT_MAX = 9999
        End If
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_VOUT_MAX.GetM
        Dim iB As Integer = GetCoefficientSet.GET_VOUT_MAX.GetB
        Dim iR As Integer = GetCoefficientSet.GET_VOUT_MAX.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decVOUT_MAX, iM, iB, iR, False)
        '========================================================================
        m_singleVOUT_MAX = single1
    End Sub

#End Region

#Region "VOUT_MIN(0x2B)"
    Private m_singleVOUT_MIN As Single = 0.0

    Public ReadOnly Property GetValue_VOUT_MIN As Single
        Get
            Return m_singleVOUT_MIN
        End Get
    End Property

    ''' <summary>
    ''' Call this after SetValue_VOUT_MAX, because the result is clamped to the stored maximum. If
    ''' the converted minimum is 13.0 V and VOUT_MAX is 12.0 V, 12.0 is stored.
    ''' </summary>
    Public Sub SetValue_VOUT_MIN(ByVal decVOUT_MIN As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_VOUT_MIN.GetM
        Dim iB As Integer = GetCoefficientSet.GET_VOUT_MIN.GetB
        Dim iR As Integer = GetCoefficientSet.GET_VOUT_MIN.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decVOUT_MIN, iM, iB, iR, False)
        '========================================================================
        If (single1 > GetValue_VOUT_MAX) Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " VOUT_MAX < VOUT_MIN " & Chr(13) & Chr(10) & " VOUT_MIN actual value " & single1.ToString("F2") & "V", , "Error!")
            single1 = GetValue_VOUT_MAX
        End If
        '========================================================================
        m_singleVOUT_MIN = single1
    End Sub

#End Region

#Region "VOUT_COMMAND(0x21)"
    Private m_singleVOUT_COMMAND As Single = 0.0

    Public ReadOnly Property GetValue_VOUT_COMMAND As Single
        Get
            Return m_singleVOUT_COMMAND
        End Get
    End Property

    ''' <summary>
    ''' Clamps the commanded voltage into the range VOUT_MIN to VOUT_MAX, checking the minimum
    ''' first. With a minimum of 3.0 and a maximum of 12.0, 2.5 becomes 3.0 and 12.6 becomes 12.0.
    ''' Both limits must already be stored.
    ''' </summary>
    Public Sub SetValue_VOUT_COMMAND(ByVal decVOUT_COMMAND As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_VOUT_COMMAND.GetM
        Dim iB As Integer = GetCoefficientSet.GET_VOUT_COMMAND.GetB
        Dim iR As Integer = GetCoefficientSet.GET_VOUT_COMMAND.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decVOUT_COMMAND, iM, iB, iR, False)
        '========================================================================
        If single1 < GetValue_VOUT_MIN Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " VOUT < VOUT_MIN " & Chr(13) & Chr(10) & " VOUT actual value " & single1.ToString("F2") & "V", , "Error!")
            single1 = GetValue_VOUT_MIN
        ElseIf single1 > GetValue_VOUT_MAX Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " VOUT_MAX < VOUT " & Chr(13) & Chr(10) & " VOUT actual value " & single1.ToString("F2") & "V", , "Error!")
            single1 = GetValue_VOUT_MAX
        End If
        '========================================================================
        m_singleVOUT_COMMAND = single1
    End Sub

#End Region

#Region "VOUT(0x8B)"
    Private m_singleVOUT As Single = 0.0

    Public ReadOnly Property GetValue_VOUT As Single
        Get
            Return m_singleVOUT
        End Get
    End Property

    ''' <summary>
    ''' Converts the measured output voltage with the READ_VOUT coefficients. No range check is
    ''' applied.
    ''' </summary>
    Public Sub SetValue_VOUT(ByVal decVOUT As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_READ_VOUT.GetM
        Dim iB As Integer = GetCoefficientSet.GET_READ_VOUT.GetB
        Dim iR As Integer = GetCoefficientSet.GET_READ_VOUT.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decVOUT, iM, iB, iR, False)
        '========================================================================
        m_singleVOUT = single1
    End Sub

    Public Sub SetControlItem_VOUT()
        ' The label shows the value rounded to two decimals with a V suffix.
        lbREAD_VOUT_DC.Text = GetValue_VOUT.ToString("F2") + "V"

        '========================================================================
        '200AB GUI Update 
        '========================================================================

        '=========================================================================
        '20120503 add a judgment about 0.0 and -99.9 because doubleparse will be confused
        '=========================================================================

        Dim ConvertVoltage As Double = Double.Parse(GetValue_VOUT.ToString("F2"))

        ' Skips a zero reading while NowVoltage holds -99.9. The Now fields are public and start
        ' at 0, so this filter acts only once something has stored -99.9 there.
        If IsNotFirstZeroValue(ConvertVoltage, NowVoltage) = True Then
            NowVoltage = ConvertVoltage
            VoltageQueue.AddValue(ConvertVoltage, DateTime.Now)

        End If
    End Sub

#End Region

#Region "IOUT_MAX(0xE4)"
    Private m_singleIOUT_MAX As Single = 0.0

    Public ReadOnly Property GetValue_IOUT_MAX As Single
        Get
            Return m_singleIOUT_MAX
        End Get
    End Property

    ''' <summary>
    ''' A raw 0 is reported and replaced by 99.99 A after conversion, not before as with VOUT_MAX.
    ''' </summary>
    Public Sub SetValue_IOUT_MAX(ByVal decIOUT_MAX As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_IOUT_MAX.GetM
        Dim iB As Integer = GetCoefficientSet.GET_IOUT_MAX.GetB
        Dim iR As Integer = GetCoefficientSet.GET_IOUT_MAX.GetR
        '========================================================================
        Dim single1 As Single = 0.0
        If decIOUT_MAX = 0 Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " IOUT_MAX actual value " & decIOUT_MAX.ToString("F2") & "A", , "Error!")
            single1 = 99.99
        Else
            single1 = GlobalMethod.HandleCoefficient(decIOUT_MAX, iM, iB, iR, False)
        End If
        '========================================================================
        m_singleIOUT_MAX = single1
        ' Without a limit read from the device, the over-current limit follows IOUT_MAX. The
        ' Single overload of SetValue_IOUT_OCP leaves IsSupportOCP False, so later IOUT_MAX
        ' updates keep overwriting it.
        If IsSupportOCP() = False Then
            SetValue_IOUT_OCP(single1)
            SetControlItem_IOUT_OCP()
        End If

        ' A device limit below IOUT_MAX is reported and then raised to IOUT_MAX, so the bar
        ' maximum is never smaller than the overload point.
        If single1 > GetValue_IOUT_OCP() Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " IOUT_MAX > IOUT_OC_FAULT_LIMIT " & Chr(13) & Chr(10) & " IOUT_OC_FAULT_LIMIT actual value " & GetValue_IOUT_OCP.ToString("F2") & "A", , "Error!")
            SetValue_IOUT_OCP(single1)
            SetControlItem_IOUT_OCP()
        End If
    End Sub

    ''' <summary>
    ''' The interval marker depends on IOUT_MAX, so it is moved each time this label is refreshed.
    ''' </summary>
    Public Sub SetControlItem_IOUT_MAX()
        lbIOUT_MAX_DC.Text = GetValue_IOUT_MAX.ToString("F2") + "A"
        SetControlItem_ProgressBarInterval()
    End Sub

    ''' <summary>
    ''' Places the marker at the fraction IOUT_MAX / IOUT_OCP of the bar's width, one pixel to the
    ''' left. With the bar at x = 10 and 200 px wide, IOUT_MAX 10 A and IOUT_OCP 12.5 A, the marker
    ''' goes to 10 + 200 * 0.8 - 1 = 169.
    ''' </summary>
    Public Sub SetControlItem_ProgressBarInterval()
        Dim xLocation As Integer = pgbREAD_IOUT_DC.Location.X
        Dim yLocation As Integer = pgbREAD_IOUT_DC.Location.Y
        Dim iWidth As Integer = pgbREAD_IOUT_DC.Width
        Dim single1 As Single = xLocation + (iWidth * (GetValue_IOUT_MAX / GetValue_IOUT_OCP)) - 1

        pgbIntervalDC.Location = New Point(single1, yLocation)
    End Sub

#End Region

#Region "IOUT_MIN(0xE5)"
    Private m_singleIOUT_MIN As Single = 0.0

    Public ReadOnly Property GetValue_IOUT_MIN As Single
        Get
            Return m_singleIOUT_MIN
        End Get
    End Property

    ''' <summary>
    ''' Clamped to IOUT_MAX, so call this after SetValue_IOUT_MAX. A converted 15 A against a 10 A
    ''' maximum is stored as 10 A.
    ''' </summary>
    Public Sub SetValue_IOUT_MIN(ByVal decIOUT_MIN As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_IOUT_MIN.GetM
        Dim iB As Integer = GetCoefficientSet.GET_IOUT_MIN.GetB
        Dim iR As Integer = GetCoefficientSet.GET_IOUT_MIN.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decIOUT_MIN, iM, iB, iR, False)
        '========================================================================
        If single1 > GetValue_IOUT_MAX Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " IOUT_MAX < IOUT_MIN " & Chr(13) & Chr(10) & " IOUT_MIN actual value " & single1.ToString("F2") & "A", , "Error!")
            single1 = GetValue_IOUT_MAX
        End If
        '========================================================================
        m_singleIOUT_MIN = single1
    End Sub

#End Region

#Region "IOUT_COMMAND(0x46)"
    Private m_singleIOUT_COMMAND As Single = 0.0

    Public ReadOnly Property GetValue_IOUT_COMMAND As Single
        Get
            Return m_singleIOUT_COMMAND
        End Get
    End Property

    ''' <summary>
    ''' Clamps the current command into the range IOUT_MIN to IOUT_MAX, checking the minimum first,
    ''' the same way as VOUT_COMMAND.
    ''' </summary>
    Public Sub SetValue_IOUT_COMMAND(ByVal decIOUT_COMMAND As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_IOUT_COMMAND.GetM
        Dim iB As Integer = GetCoefficientSet.GET_IOUT_COMMAND.GetB
        Dim iR As Integer = GetCoefficientSet.GET_IOUT_COMMAND.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decIOUT_COMMAND, iM, iB, iR, False)
        '========================================================================
        If single1 < GetValue_IOUT_MIN Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " IOUT < IOUT_MIN " & Chr(13) & Chr(10) & " IOUT actual value " & single1.ToString("F2") & "A", , "Error!")
            single1 = GetValue_IOUT_MIN
        ElseIf single1 > GetValue_IOUT_MAX Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " IOUT_MAX < IOUT " & Chr(13) & Chr(10) & " IOUT actual value " & single1.ToString("F2") & "A", , "Error!")
            single1 = GetValue_IOUT_MAX
        End If
        '========================================================================
        m_singleIOUT_COMMAND = single1
    End Sub

#End Region

#Region "IOUT_OCP(0x4A)"
    ''' <summary>
    ''' False until the Decimal overload of SetValue_IOUT_OCP stores a limit read from the device.
    ''' While False, SetValue_IOUT_MAX copies IOUT_MAX into the limit.
    ''' </summary>
    Private m_isSupportOCP As Boolean = False
    Private m_singleIOUT_OCP As Single = 0.0

    ''' <summary>
    ''' The public function reads the flag, and the private Sub overload with the same name writes
    ''' it.
    ''' </summary>
    Public Function IsSupportOCP() As Boolean
        Return m_isSupportOCP
    End Function

    Private Sub IsSupportOCP(ByVal value As Boolean)
        m_isSupportOCP = value
    End Sub

    Public ReadOnly Property GetValue_IOUT_OCP As Single
        Get
            Return m_singleIOUT_OCP
        End Get
    End Property

    ''' <summary>
    ''' Stores an already converted limit without changing IsSupportOCP. Passing a Single selects
    ''' this overload, and passing a Decimal selects the raw-register overload below.
    ''' </summary>
    Public Sub SetValue_IOUT_OCP(ByVal value As Single)
        m_singleIOUT_OCP = value
    End Sub

    ''' <summary>
    ''' Converts the raw IOUT_OC_FAULT_LIMIT word and marks OCP as supported. A raw 0 is reported
    ''' and replaced by 99.99 A. Outside the first connection, a limit below IOUT_MAX is raised to
    ''' IOUT_MAX without a message.
    ''' </summary>
    Public Sub SetValue_IOUT_OCP(ByVal decIOUT_OC_FAULT_LIMIT As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_IOUT_OC_FAULT_LIMIT.GetM
        Dim iB As Integer = GetCoefficientSet.GET_IOUT_OC_FAULT_LIMIT.GetB
        Dim iR As Integer = GetCoefficientSet.GET_IOUT_OC_FAULT_LIMIT.GetR
        '========================================================================
        Dim single1 As Single = 0.0
        If decIOUT_OC_FAULT_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " IOUT_OC_FAULT_LIMIT actual value " & decIOUT_OC_FAULT_LIMIT.ToString("F2") & "A", , "Error!")
            single1 = 99.99
        Else
            single1 = GlobalMethod.HandleCoefficient(decIOUT_OC_FAULT_LIMIT, iM, iB, iR, False)
        End If
        '========================================================================
        If GlobalData.bIsFirstConnecting = False Then
            If GetValue_IOUT_MAX > single1 Then
                single1 = GetValue_IOUT_MAX
            End If
        End If
        '========================================================================
        m_singleIOUT_OCP = single1
        IsSupportOCP(True)
    End Sub

    ''' <summary>
    ''' The bar maximum is the limit times 10000, so 12.5 A gives 125000. Readings can then be shown
    ''' to four decimal places of an amp.
    ''' </summary>
    Public Sub SetControlItem_IOUT_OCP()
        lbOC_FL_DC.Text = GetValue_IOUT_OCP.ToString("F2") + "A"
        pgbREAD_IOUT_DC.Maximum = GetValue_IOUT_OCP * 10000
        ' The marker is moved only after the first connection, when IOUT_MAX and the limit are
        ' both stored. This avoids placing it with a ratio built from unset values.
        If GlobalData.bIsFirstConnecting = False Then
            SetControlItem_ProgressBarInterval()
        End If
    End Sub

#End Region

#Region "IOUT(0x8C)"
    Private m_singleIOUT As Single = 0.0

    Public ReadOnly Property GetValue_IOUT As Single
        Get
            Return m_singleIOUT
        End Get
    End Property

    ''' <summary>
    ''' Converts the measured output current with the READ_IOUT coefficients. The result is not
    ''' clamped.
    ''' </summary>
    Public Sub SetValue_IOUT(ByVal decIOUT As Decimal)
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_READ_IOUT.GetM
        Dim iB As Integer = GetCoefficientSet.GET_READ_IOUT.GetB
        Dim iR As Integer = GetCoefficientSet.GET_READ_IOUT.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decIOUT, iM, iB, iR, False)
        '========================================================================
        m_singleIOUT = single1
    End Sub

    Public Sub SetControlItem_IOUT()
        ' Updates the label and the queue in the same way as SetControlItem_VOUT, then the
        ' progress bar.
        lbREAD_IOUT_DC.Text = GetValue_IOUT.ToString("F2") + "A"

        '========================================================================
        '200AB GUI Update 
        '========================================================================

        '=========================================================================
        '20120503 add a judgment about 0.0 and -99.9 because doubleparse will be confused
        '=========================================================================

        Dim ConvertCurrent As Double = Double.Parse(GetValue_IOUT.ToString("F2"))

        If IsNotFirstZeroValue(ConvertCurrent, NowCurrent) = True Then
            NowCurrent = ConvertCurrent
            CurrentQueue.AddValue(ConvertCurrent, DateTime.Now)

        End If

        ' Above the over-current limit, the bar is pinned at its maximum and gets state argument
        ' 2. Otherwise the bar value is IOUT times 10000, the same scale as Maximum, and gets
        ' state argument 3 above IOUT_MAX or 1 at or below it. With a 12.5 A limit and a 10 A
        ' maximum, 11 A gives value 110000 and argument 3.
        If GetValue_IOUT > GetValue_IOUT_OCP Then
            pgbREAD_IOUT_DC.Value = pgbREAD_IOUT_DC.Maximum
            pgbREAD_IOUT_DC.Increment(1)
            pgbREAD_IOUT_DC.Increment(-1)
            SideRightBase.SendMessage(pgbREAD_IOUT_DC.Handle, 1040, 2, 0)
        Else
            pgbREAD_IOUT_DC.Value = GetValue_IOUT * 10000
            pgbREAD_IOUT_DC.Increment(1)
            pgbREAD_IOUT_DC.Increment(-1)
            If GetValue_IOUT > GetValue_IOUT_MAX Then
                SideRightBase.SendMessage(pgbREAD_IOUT_DC.Handle, 1040, 3, 0)
            Else
                SideRightBase.SendMessage(pgbREAD_IOUT_DC.Handle, 1040, 1, 0)
            End If
        End If
    End Sub

#End Region

#Region "STATUS_WORD(0x79)"

    ''' <summary>
    ''' Outputs a colour and a text through the ByRef arguments. If all 16 bits are clear, the
    ''' result depends on load: orange "Overload" when IOUT exceeds IOUT_MAX, green "OK" otherwise.
    ''' </summary>
    Public Sub SetValue_STATUS_WORD(ByRef baStatus_Word As BitArray,
                                  ByRef argbColor As System.Drawing.Color,
                                  ByRef sWord As String)

        If baStatus_Word(0) = False And
           baStatus_Word(1) = False And
           baStatus_Word(2) = False And
           baStatus_Word(3) = False And
           baStatus_Word(4) = False And
           baStatus_Word(5) = False And
           baStatus_Word(6) = False And
           baStatus_Word(7) = False And
           baStatus_Word(8) = False And
           baStatus_Word(9) = False And
           baStatus_Word(10) = False And
           baStatus_Word(11) = False And
           baStatus_Word(12) = False And
           baStatus_Word(13) = False And
           baStatus_Word(14) = False And
           baStatus_Word(15) = False Then
            If GetValue_IOUT > GetValue_IOUT_MAX Then
                argbColor = System.Drawing.Color.Orange
                sWord = "Overload"
            Else
                argbColor = System.Drawing.Color.Green
                sWord = "OK"
            End If
        Else
            ' Walks alarm names in display-priority order and, for each one, finds its position in
            ' the bit-order list. The first name whose bit is set is reported in red. If a set bit
            ' has no matching name, argbColor and sWord keep the values the caller passed in.
            For iOrderIndex As Integer = 0 To 15
                Dim bFinish As Boolean = False
                For iSpecIndex As Integer = 0 To 15
                    If sAlarmNamePromptOrder(iOrderIndex) = sAlarmNameSpecOrder(iSpecIndex) And
                       baStatus_Word(iSpecIndex) = True Then
                        argbColor = System.Drawing.Color.Red
                        sWord = sAlarmNamePromptOrder(iOrderIndex)
                        bFinish = True
                        Exit For
                    End If
                Next iSpecIndex
                ' bFinish carries the match out of the inner loop, so the outer loop also stops at
                ' the highest-priority alarm.
                If bFinish = True Then
                    Exit For
                End If
            Next iOrderIndex
        End If
    End Sub

#End Region

#Region "VOUT_OV_FAULT_LIMIT(0x40)"
    Private m_singleVOUT_OVP As Single = 0.0

    Public ReadOnly Property GetValue_VOUT_OVP As Single
        Get
            Return m_singleVOUT_OVP
        End Get
    End Property

    ''' <summary>
    ''' A raw 0 is reported and replaced with the raw word 9999 before scaling, the same fallback as
    ''' VOUT_MAX.
    ''' </summary>
    Public Sub SetValue_VOUT_OVP(ByVal decVOUT_OV_FAULT_LIMIT As Decimal)
        If decVOUT_OV_FAULT_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo & "-" & GetOutputNo & Chr(13) & Chr(10) & " VOUT_OV_FAULT_LIMIT actual value " & decVOUT_OV_FAULT_LIMIT.ToString("F2") & "V", , "Error!")
            decVOUT_OV_FAULT_LIMIT = 9999
        End If
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_VOUT_OV_FAULT_LIMIT.GetM
        Dim iB As Integer = GetCoefficientSet.GET_VOUT_OV_FAULT_LIMIT.GetB
        Dim iR As Integer = GetCoefficientSet.GET_VOUT_OV_FAULT_LIMIT.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(decVOUT_OV_FAULT_LIMIT, iM, iB, iR, False)
        '========================================================================
        m_singleVOUT_OVP = single1
    End Sub

#End Region

#Region "OT_FAULT_LIMIT(0x4F)"
    Private m_singleOT_FAULT_LIMIT As Single = 0.0

    Public ReadOnly Property GetValue_OT_FAULT_LIMIT As Single
        Get
            Return m_singleOT_FAULT_LIMIT
        End Get
    End Property

    ''' <summary>
    ''' Signed like READ_TEMPERATURE_1: words above 32767 become negative, so 65516 becomes -20
    ''' before conversion.
    ''' </summary>
    Public Sub SetValue_OT_FAULT_LIMIT(ByVal decOT_FAULT_LIMIT As Decimal)
        Dim dec1 As Decimal
        If decOT_FAULT_LIMIT > 32767 Then
            dec1 = -(65536 - decOT_FAULT_LIMIT)
        Else
            dec1 = decOT_FAULT_LIMIT
        End If
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_OT_FAULT_LIMIT.GetM
        Dim iB As Integer = GetCoefficientSet.GET_OT_FAULT_LIMIT.GetB
        Dim iR As Integer = GetCoefficientSet.GET_OT_FAULT_LIMIT.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(dec1, iM, iB, iR, True)
        '========================================================================
        m_singleOT_FAULT_LIMIT = single1
    End Sub

#End Region

#Region "UT_FAULT_LIMIT(0x53)"
    Private m_singleUT_FAULT_LIMIT As Single = 0.0

    Public ReadOnly Property GetValue_UT_FAULT_LIMIT As Single
        Get
            Return m_singleUT_FAULT_LIMIT
        End Get
    End Property

    ''' <summary>
    ''' Same two's-complement handling and signed conversion as OT_FAULT_LIMIT.
    ''' </summary>
    Public Sub SetValue_UT_FAULT_LIMIT(ByVal decUT_FAULT_LIMIT As Decimal)
        Dim dec1 As Decimal
        If decUT_FAULT_LIMIT > 32767 Then
            dec1 = -(65536 - decUT_FAULT_LIMIT)
        Else
            dec1 = decUT_FAULT_LIMIT
        End If
        '========================================================================
        Dim iM As Integer = GetCoefficientSet.GET_UT_FAULT_LIMIT.GetM
        Dim iB As Integer = GetCoefficientSet.GET_UT_FAULT_LIMIT.GetB
        Dim iR As Integer = GetCoefficientSet.GET_UT_FAULT_LIMIT.GetR
        '========================================================================
        Dim single1 As Single
        single1 = GlobalMethod.HandleCoefficient(dec1, iM, iB, iR, True)
        '========================================================================
        m_singleUT_FAULT_LIMIT = single1
    End Sub

#End Region

    ''' <summary>
    ''' Stops the address-scan timer while the settings form is shown and starts it again once
    ''' ShowForm returns.
    ''' </summary>
    Private Sub SettingClick()
        frmMain.Timer_ScanAddr.Stop()

        If IsNothing(m_frmSetting) Then
            m_frmSetting = New frmSetting(Me)
        End If
        GlobalMethod.ShowForm(m_frmSetting)

        frmMain.Timer_ScanAddr.Start()
    End Sub

    ''' <summary>
    ''' Stores which slot, module and output was clicked in shared fields before opening the
    ''' settings form, so the form can tell which output it is editing.
    ''' </summary>
    Private Sub lbSetting_DC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbSetting_DC.Click
        '=================================================================================
        iModuleClickedForPage = GetSlotNo
        iModuleClickedForModuleNo = GetModuleNo
        iModuleClickedForPhase = GetOutputNo
        '=================================================================================
        SettingClick()

    End Sub

    ''' <summary>
    ''' Cleared while the handler runs and set back at its end.
    ''' </summary>
    Private IsNotOpenVoltageChart As Boolean = True

    ''' <summary>
    ''' Opens the voltage chart, creating a new one if it is missing or was closed and disposed. The
    ''' chart is linked to this output's voltage queues and starts the shared refresh timer. The Y
    ''' axis is padded by 3 on each side, so readings from 11.9 to 12.1 V give a range of 8.9 to
    ''' 15.1.
    ''' </summary>
    Private Sub lbREAD_VOUT_DC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_VOUT_DC.Click
        If (IsNotOpenVoltageChart) Then

            IsNotOpenVoltageChart = False

            If (IsNothing(m_frmVoltage) Or m_frmVoltage.IsDisposed) Then
                m_frmVoltage = New ParameterChart
            End If
            m_frmVoltage.Text = " Vout - Channel " + Me.GetSlotNo.ToString + _
                                " Output " + Me.GetOutputNo.ToString
            m_frmVoltage.ValueQueue = Me.VoltageQueue.GetValueQueue
            m_frmVoltage.TimeQueue = Me.VoltageQueue.GetTimeQueue

            ParameterUpdateTimer.Start()

            Dim yMax As Double
            Dim yMin As Double

            yMax = VoltageQueue.MaxValue + 3.0
            yMin = VoltageQueue.MinValue - 3.0
            ''''''''''''''''''''''''''
            m_frmVoltage.SetYRange(yMin, yMax)
            ''''''''''''''''''''''''''
            m_frmVoltage.Show()

            IsNotOpenVoltageChart = True
        End If
    End Sub

    Private IsNotOpenCurrentChart As Boolean = True

    ''' <summary>
    ''' Same as the voltage chart, but for the current queue. The Y range is also padded by 3 units,
    ''' here amps.
    ''' </summary>
    Private Sub lbREAD_IOUT_DC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_IOUT_DC.Click
        If (IsNotOpenCurrentChart) Then

            IsNotOpenCurrentChart = False

            If (IsNothing(m_frmCurrent) Or m_frmCurrent.IsDisposed) Then
                m_frmCurrent = New ParameterChart
            End If
            m_frmCurrent.Text = " Iout - Channel " + Me.GetSlotNo.ToString + _
                                " Output " + Me.GetOutputNo.ToString
            m_frmCurrent.ValueQueue = Me.CurrentQueue.GetValueQueue
            m_frmCurrent.TimeQueue = Me.CurrentQueue.GetTimeQueue

            ParameterUpdateTimer.Start()

            Dim yMax As Double
            Dim yMin As Double

            yMax = CurrentQueue.MaxValue + 3.0
            yMin = CurrentQueue.MinValue - 3.0
            ''''''''''''''''''''''''''
            m_frmCurrent.SetYRange(yMin, yMax)
            ''''''''''''''''''''''''''
            m_frmCurrent.Show()

            IsNotOpenCurrentChart = True
        End If
    End Sub

    Private IsNotOpenTemperatureChart As Boolean = True

    ''' <summary>
    ''' Same as the voltage chart, but for the temperature queue, again with 3 units of padding
    ''' above and below.
    ''' </summary>
    Private Sub lbREAD_TEMPERATURE_1_DC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbREAD_TEMPERATURE_1_DC.Click
        If (IsNotOpenTemperatureChart) Then
            IsNotOpenTemperatureChart = False

            If (IsNothing(m_frmTemperature) Or m_frmTemperature.IsDisposed) Then
                m_frmTemperature = New ParameterChart
            End If
            m_frmTemperature.Text = " Temperature - Channel " + Me.GetSlotNo.ToString + _
                                " Output " + Me.GetOutputNo.ToString
            m_frmTemperature.ValueQueue = Me.TemperatureQueue.GetValueQueue
            m_frmTemperature.TimeQueue = Me.TemperatureQueue.GetTimeQueue

            ParameterUpdateTimer.Start()

            Dim yMax As Double
            Dim yMin As Double

            yMax = TemperatureQueue.MaxValue + 3.0
            yMin = TemperatureQueue.MinValue - 3.0
            ''''''''''''''''''''''''''
            m_frmTemperature.SetYRange(yMin, yMax)
            ''''''''''''''''''''''''''
            m_frmTemperature.Show()

            IsNotOpenTemperatureChart = True
        End If
    End Sub

    ''' <summary>
    ''' Reassigns all three charts' queues on every tick, even for charts that are not showing. The
    ''' Y range is recomputed only for charts that have not been disposed, using the same 3-unit
    ''' padding as the click handlers.
    ''' </summary>
    Private Sub ParameterUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParameterUpdateTimer.Tick
        Dim yMax As Double = 0
        Dim yMin As Double = 0
        ''''''''''''''''''''''''''
        m_frmVoltage.ValueQueue = VoltageQueue.GetValueQueue
        m_frmVoltage.TimeQueue = VoltageQueue.GetTimeQueue
        If m_frmVoltage.IsDisposed = False Then
            yMax = VoltageQueue.MaxValue + 3.0
            yMin = VoltageQueue.MinValue - 3.0
            m_frmVoltage.SetYRange(yMin, yMax)
        End If
        ''''''''''''''''''''''''''
        m_frmCurrent.ValueQueue = CurrentQueue.GetValueQueue
        m_frmCurrent.TimeQueue = CurrentQueue.GetTimeQueue
        If m_frmCurrent.IsDisposed = False Then
            yMax = CurrentQueue.MaxValue + 3.0
            yMin = CurrentQueue.MinValue - 3.0
            m_frmCurrent.SetYRange(yMin, yMax)
        End If
        ''''''''''''''''''''''''''
        m_frmTemperature.ValueQueue = TemperatureQueue.GetValueQueue
        m_frmTemperature.TimeQueue = TemperatureQueue.GetTimeQueue
        If m_frmTemperature.IsDisposed = False Then

            yMax = TemperatureQueue.MaxValue + 3.0
            yMin = TemperatureQueue.MinValue - 3.0
            m_frmTemperature.SetYRange(yMin, yMax)
        End If
        ''''''''''''''''''''''''''
    End Sub

    ''' <summary>
    ''' Returns False only when the new value is exactly 0.0 and the stored current value is -99.9.
    ''' The three SetControlItem_ methods then skip both the queue entry and the update of the Now
    ''' field.
    ''' </summary>
    Function IsNotFirstZeroValue(ByVal newValue As Double, ByVal nowValue As Double) As Boolean
        '=============================================================================
        '20120503 add a judgment about 0.0 and -99.9 because doubleparse will be confused
        '=============================================================================
        If newValue = 0.0 And nowValue = (-99.9) Then
            IsNotFirstZeroValue = False
        Else
            IsNotFirstZeroValue = True
        End If
    End Function

End Class
