''' <summary>
''' Shows one output module as a horizontal voltage slider with current, temperature and pass/fail
''' readouts, and writes the chosen voltage to the device once the user stops moving the knob. The
''' constructor picks a color theme from the module number and caches the slider geometry. Init then
''' binds the slot's OutputBase, whose command set and coefficients every read and write goes
''' through. A caller polls RealTimeUpdate, which reads module status and moves the knob. The mouse
''' handlers move the knob and restart TimerWrite, whose tick converts the knob position back to a
''' voltage and writes it. m_isUsed links the two paths: while it is set, polling returns -1 without
''' touching the display.
''' </summary>
Public Class CtrlDemo

    'Member Variables
    Private m_refSlotOutput As OutputBase = Nothing
    ''' <summary>
    ''' Cleared when a drag reaches either end of the track, so the knob stays pinned there until
    ''' the next press on it turns moving back on.
    ''' </summary>
    Private m_ableMove As Boolean = False
    ''' <summary>
    ''' X of the press in the knob's own coordinates; because the knob moves under the cursor, each
    ''' later MouseMove delta is measured against this same point.
    ''' </summary>
    Private m_mouseDownX As Integer = 0
    ''' <summary>
    ''' Set again by Init, so the first poll after binding a slot reads VOUT_MAX and VOUT_MIN to
    ''' define the slider range.
    ''' </summary>
    Private m_isFirstOpen As Boolean = True

    ''' <summary>
    ''' True from a press or drag on the slider until the pending write has run.
    ''' </summary>
    Private m_isUsed As Boolean = False

    Private Const SLIDEBAR_SCALE As Integer = 100
    ''' <summary>
    ''' Drag threshold in pixels; MouseMove uses the literal 3 for the same value.
    ''' </summary>
    Private Const INTERVAL As Integer = 3

    '=============================Constructor START=============================
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this one themes the control, caches geometry and
    ''' places the knob. The timer is stopped first so no write can fire before Init supplies a
    ''' slot.
    ''' </summary>
    Public Sub New(ByVal iSlotNo As Integer, ByVal iSlotAmount As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        TimerWrite.Stop()

        pbSlidebarBottom.Image = My.Resources.slidebar_gray

        ' The displayed module number selects the theme; e.g. with 4 slots, slot 4 gives 1 (blue)
        ' and slot 1 gives 4 (navy). Any result outside 1 to 6 falls to Case Else, which repeats
        ' the light blue theme of Case 5.
        Select Case (iSlotAmount - iSlotNo + 1)
            Case 1
                pbSlidebar.Image = My.Resources.slidebar_blue
                pbControl.Image = My.Resources.circle_blue
                pbIcon.Image = My.Resources.icon_blue
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#6EC3FA")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#0087DC")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#0087DC")
            Case 2
                pbSlidebar.Image = My.Resources.slidebar_brown
                pbControl.Image = My.Resources.circle_brown
                pbIcon.Image = My.Resources.icon_brown
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#E6A55A")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#BE8A43")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#BE8A43")
            Case 3
                pbSlidebar.Image = My.Resources.slidebar_green
                pbControl.Image = My.Resources.circle_green
                pbIcon.Image = My.Resources.icon_green
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#78C882")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#22AC38")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#22AC38")
            Case 4
                pbSlidebar.Image = My.Resources.slidebar_navy
                pbControl.Image = My.Resources.circle_navy
                pbIcon.Image = My.Resources.icon_navy
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#448CD5")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#004EA2")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#004EA2")
            Case 5
                pbSlidebar.Image = My.Resources.slidebar_lightblue
                pbControl.Image = My.Resources.circle_lightblue
                pbIcon.Image = My.Resources.icon_lightblue
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#AADCFF")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#64AAFF")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#64AAFF")
            Case 6
                pbSlidebar.Image = My.Resources.slidebar_applegreen
                pbControl.Image = My.Resources.circle_applegreen
                pbIcon.Image = My.Resources.icon_applegreen
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#A0E18C")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#6EC864")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#6EC864")
            Case Else
                pbSlidebar.Image = My.Resources.slidebar_lightblue
                pbControl.Image = My.Resources.circle_lightblue
                pbIcon.Image = My.Resources.icon_lightblue
                lbVOUT_COMMAND.BackColor = ColorTranslator.FromHtml("#AADCFF")
                lbIOUT_COMMAND.ForeColor = ColorTranslator.FromHtml("#64AAFF")
                lbTemperature1.ForeColor = ColorTranslator.FromHtml("#64AAFF")
        End Select

        ' User painting with double buffering reduces flicker while the knob, fill bar, icon and
        ' label are repositioned on every drag step.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)

        ' SetProperty must run first: Initialize places the knob from SlidebarLeft and
        ' CircleHalfWidth, which stay zero until SetProperty caches them.
        SetProperty()
        Initialize(iSlotNo, iSlotAmount)
    End Sub

    'Initialize
    Private Sub Initialize(ByVal iSlotNo As Integer, ByVal iSlotAmount As Integer)

        Dim iZero As Integer = 0

        ' Same reversed numbering as the theme choice, so the label matches the color.
        lbModuleName.Text = "Module " & (iSlotAmount - iSlotNo + 1).ToString
        pbPassFail.Image = My.Resources.icon_fail
        lbIOUT_COMMAND.Text = iZero.ToString("F1")
        lbTemperature1.Text = iZero.ToString("F1")

        ' Centers the knob on the left end of the track, the minimum-voltage position.
        pbControl.Left = SlidebarLeft - CircleHalfWidth

        'Update slidebar
        UpdateSlidebarPanel()
    End Sub
    '=============================Constructor END===============================

    'Timer1_Tick -> Writing data to ASIC
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWrite.Tick
        ' Each handler that moves the knob stops and restarts this timer. The write therefore
        ' happens once, only after the interval passes with no further movement.
        TimerWrite.Stop()

        ' ChangeValue runs between entering this slot's page and the two switch-back calls.
        GlobalMethod.SwitchIntoNewPage(m_refSlotOutput.GetSlotNo)
        'Change value
        ChangeValue()
        GlobalMethod.SwitchOutFromNewPage()
        GlobalMethod.SwitchBackOriginalPageIfExist()

        ' While a write is pending, m_isUsed is cleared only here, so RealTimeUpdate keeps
        ' returning -1 until the pending write has run.
        m_isUsed = False
    End Sub

    Private Sub ChangeValue()
        'Retrieve value
        Dim newValue As Single = 0
        Dim oldValue As Single = 0
        Dim temp As Single = m_refSlotOutput.GetValue_VOUT_COMMAND
        ' Both values are truncated to whole volts before comparing, so moving the knob within the
        ' same volt writes nothing; e.g. a stored 12.4 and a knob at 12.9 both give 12.
        IntegerFloor(temp)
        oldValue = temp

        temp = ToVoltage(pbControl.Left + CircleHalfWidth)
        IntegerFloor(temp)
        newValue = temp

        If (oldValue <> newValue) Then
            '----------Set coefficient AND write the NEW data into ASIC START----------
            Dim SetCmdResult As Integer = 0
            ' On multi-slot models this slot's page is selected first. A PAGE result of -1 or 0
            ' leaves the method with nothing written and the stored value unchanged.
            Dim curFunction As InfoModel = CType(GlobalData.listInfoModel.Item(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
            Dim slot As Integer = curFunction.GetSlotAmount
            If slot > 1 Then
                Dim curAppCmd As AppCmdSetMulti = Nothing
                curAppCmd = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)
                SetCmdResult = curAppCmd.PAGE(m_refSlotOutput.GetSlotNo)
                If (SetCmdResult = -1) Or (SetCmdResult = 0) Then
                    Exit Sub
                ElseIf (SetCmdResult = 1) And (m_refSlotOutput.GetSlotNo > 0) Then
                End If
            ElseIf slot = 1 Then
            End If

            Dim curCmd As AppCmdSet = m_refSlotOutput.GetAppCmdSet
            Dim valName As Decimal = Nothing
            valName = 0

            Dim valID As Single = newValue
            Dim valM As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_COMMAND.GetM
            Dim valB As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_COMMAND.GetB
            Dim valR As Integer = m_refSlotOutput.GetCoefficientSet.GET_VOUT_COMMAND.GetR

            ' Converts the whole-volt value to the device encoding with the VOUT_COMMAND
            ' coefficients M, B and R. This converted value is both what is written and what is
            ' stored back.
            valName = GlobalMethod.HandleCoefficientInverse(valID, valM, valB, valR, False)
            SetCmdResult = curCmd.VOUT_COMMAND_W(valName)
            If (SetCmdResult = 1) Then
                ' Only a write returning 1 updates the stored value, so a failed write leaves the
                ' comparison basis for the next tick unchanged.
                m_refSlotOutput.SetValue_VOUT_COMMAND(valName)
            End If
            '----------Set coefficient AND write the NEW data into ASIC END----------

        End If
    End Sub

    '=============================Getter & Setter & Modifier START=============================
    Public Sub Init(ByRef refSlotOutput As OutputBase)
        ' Must be called before RealTimeUpdate or any timer tick, since both dereference
        ' m_refSlotOutput.
        m_refSlotOutput = refSlotOutput
        ' Makes the next poll reload the voltage range for the newly bound slot.
        m_isFirstOpen = True
    End Sub

    ''' <summary>
    ''' Lets callers check for a bound slot before polling.
    ''' </summary>
    Public Function IsSlotOutputNothing() As Boolean
        Return IsNothing(m_refSlotOutput)
    End Function

    ''' <summary>
    ''' Returns -1 while the slider is in use, and 0 when PAGE or the status read fails. Otherwise
    ''' it returns 1, including when the slot number is 0 and nothing is read.
    ''' </summary>
    Public Function RealTimeUpdate() As Integer
        Dim SetCmdResult As Integer = 0
        Dim curAppCmd As AppCmdSet = m_refSlotOutput.GetAppCmdSet
        Dim curFunction As InfoModel = CType(GlobalData.listInfoModel.Item(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim slot As Integer = curFunction.GetSlotAmount
        If slot > 1 Then
            Dim curAppCmdMulti As AppCmdSetMulti = Nothing
            curAppCmdMulti = DirectCast(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)
            ' On multi-slot models, no command is sent at all while the user holds the slider or a
            ' write is pending.
            If (IsUsed) Then
                'Nothing
                Return -1
            End If
            SetCmdResult = curAppCmdMulti.PAGE(m_refSlotOutput.GetSlotNo)
            If (SetCmdResult = -1) Or (SetCmdResult = 0) Then
                Return 0
            ElseIf (SetCmdResult = 1) And (m_refSlotOutput.GetSlotNo > 0) Then
            End If
        ElseIf slot = 1 Then
        End If

        ' Only slot numbers above 0 are read; for slot 0 the display is left as it is.
        If m_refSlotOutput.GetSlotNo > 0 Then
            If m_isFirstOpen Then
                m_isFirstOpen = False
                ' The range is read once per Init and truncated to whole volts; ToVoltage and ToX
                ' use it from then on.
                SetControlItem_VOUT_MAX()
                SetControlItem_VOUT_MIN()
            End If

            Dim ModuleStatus As BitArray = Nothing
            Dim CMLStatus As BitArray() = New BitArray(6) {}
            ' Filled by GET_MODULE_STATUS. As the assignments below use it, index 0 is the
            ' temperature, 1 the output voltage and 2 the output current.
            Dim iValue() As Decimal = New Decimal(2) {}
            SetCmdResult = curAppCmd.GET_MODULE_STATUS(ModuleStatus, CMLStatus, iValue)

            If (SetCmdResult = -1) Or (SetCmdResult = 0) Then
                Return 0
            ElseIf SetCmdResult = 1 Then
                ' Checked again after the read, so values read while the slider was taken over are
                ' dropped instead of moving the knob.
                If (IsUsed) Then
                    'Nothing
                    Return -1
                End If
                m_refSlotOutput.SetValue_READ_TEMPERATURE_1(iValue(0))
                SetControlItem_READ_TEMPERATURE_1()
                m_refSlotOutput.SetValue_VOUT_COMMAND(iValue(1))
                SetControlItem_VOUT_COMMAND()
                m_refSlotOutput.SetValue_IOUT_COMMAND(iValue(2))
                SetControlItem_IOUT_COMMAND()
            End If
        End If
        Return 1
    End Function

    Private Sub SetControlItem_MODULE_NAME()
        ' DirectCast throws InvalidCastException unless the bound output is an OutputMulti.
        Dim cst As OutputMulti = DirectCast(m_refSlotOutput, OutputMulti)
        lbModuleName.Text = cst.GetValue_MODULE_NAME
    End Sub

    Private Sub SetControlItem_VOUT_MAX()
        ' Truncation to whole volts makes the track ends match the whole-volt label; e.g. a
        ' maximum of 52.8 becomes 52.
        m_voltageMaximum = m_refSlotOutput.GetValue_VOUT_MAX
        IntegerFloor(m_voltageMaximum)
    End Sub

    Private Sub SetControlItem_VOUT_MIN()
        m_voltageMinimum = m_refSlotOutput.GetValue_VOUT_MIN
        IntegerFloor(m_voltageMinimum)
    End Sub

    Private Sub SetControlItem_VOUT_COMMAND()
        Dim temp As Single = m_refSlotOutput.GetValue_VOUT_COMMAND
        IntegerFloor(temp)
        Dim voltageText As String = ""
        voltageText = temp.ToString("F0") & "V"  '#F0 represents the digit after the numeric point.
        ' The knob moves only when the whole-volt text differs from the label. Readings that
        ' truncate to the shown value leave the knob where it is instead of snapping it to a
        ' recomputed pixel.
        If lbVOUT_COMMAND.Text <> voltageText Then
            pbControl.Left = ToX(temp) - CircleHalfWidth
            UpdateSlidebarPanel()
        End If
    End Sub

    Private Sub SetControlItem_IOUT_COMMAND()
        Dim temp As Single = m_refSlotOutput.GetValue_IOUT_COMMAND
        ' Truncated to one decimal to match the F1 text, so 2.36 shows as 2.3 rather than the
        ' rounded 2.4.
        FloatFloor(temp)
        lbIOUT_COMMAND.Text = temp.ToString("F1") '#F1 represents the digit after the numeric point.
    End Sub

    Private Sub SetControlItem_READ_TEMPERATURE_1()
        Dim temp As Single = m_refSlotOutput.GetValue_READ_TEMPERATURE_1
        FloatFloor(temp)
        lbTemperature1.Text = temp.ToString("F1") '#F1 represents the digit after the numeric point.
    End Sub

    ''' <summary>
    ''' Called from outside this control; until then the icon stays at the fail image set in
    ''' Initialize.
    ''' </summary>
    Public Sub SetControlItem_PassOrFail(ByVal isPass As Boolean)
        If isPass = True Then
            pbPassFail.Image = My.Resources.icon_ok
        Else
            pbPassFail.Image = My.Resources.icon_fail
        End If
    End Sub

    'Member variables
    Private m_voltageMaximum As Single = 0.0F
    Private ReadOnly Property VoltageMaximum() As Single
        Get
            Return m_voltageMaximum
        End Get
    End Property
    Private m_voltageMinimum As Single = 0.0F
    Private ReadOnly Property VoltageMinimum() As Single
        Get
            Return m_voltageMinimum
        End Get
    End Property

    ''' <summary>
    ''' The geometry fields are set only in SetProperty, from the designer sizes. Resizing the child
    ''' controls afterwards does not change them.
    ''' </summary>
    Private m_circleHalfWidth As Integer = 0
    Private ReadOnly Property CircleHalfWidth() As Integer
        Get
            Return m_circleHalfWidth
        End Get
    End Property
    Private m_iconHalfWidth As Integer = 0
    Private ReadOnly Property IconHalfWidth() As Integer
        Get
            Return m_iconHalfWidth
        End Get
    End Property
    Private m_valueHalfWidth As Integer = 0
    Private ReadOnly Property ValueHalfWidth() As Integer
        Get
            Return m_valueHalfWidth
        End Get
    End Property
    Private m_slidebarLeft As Integer = 0
    Private ReadOnly Property SlidebarLeft() As Integer
        Get
            Return m_slidebarLeft
        End Get
    End Property
    Private m_slidebarWidth As Integer = 0
    Private ReadOnly Property SlidebarWidth() As Integer
        Get
            Return m_slidebarWidth
        End Get
    End Property
    ''' <summary>
    ''' Knob-center position for VoltageMaximum, just as SlidebarLeft is the position for
    ''' VoltageMinimum.
    ''' </summary>
    Private m_slidebarRight As Integer = 0
    Private ReadOnly Property SlidebarRight() As Integer
        Get
            Return m_slidebarRight
        End Get
    End Property

    'Property
    Private Sub SetProperty()
        ' Convert.ToInt32 rounds half to even, so a 25-pixel knob gives 12 and a 27-pixel one
        ' gives 14.
        m_circleHalfWidth = Convert.ToInt32(pbControl.Width / 2)
        m_iconHalfWidth = Convert.ToInt32(pbIcon.Width / 2)
        m_valueHalfWidth = Convert.ToInt32(lbVOUT_COMMAND.Width / 2)
        ' The gray bottom bar defines the track; the colored pbSlidebar is resized over it to show
        ' the filled part.
        m_slidebarLeft = pbSlidebarBottom.Left
        m_slidebarWidth = pbSlidebarBottom.Width
        m_slidebarRight = m_slidebarLeft + m_slidebarWidth
    End Sub
    '=============================Getter & Setter & Modifier END===============================


    Public Sub SetSlidebarEnabled(value As Boolean)
        ' Disabled picture boxes receive no mouse events, so none of the drag or click handlers
        ' can start a write.
        pbControl.Enabled = value
        pbSlidebar.Enabled = value
        pbSlidebarBottom.Enabled = value
    End Sub

    '=============================Event START=============================
    'pbControl
    Private Sub pbControl_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbControl.MouseDown
        ' Marks the slider as in use, which blocks polling until the write timer fires or the knob
        ' is released with no write pending.
        m_isUsed = True
        m_mouseDownX = e.X
        m_ableMove = True
    End Sub

    Private Sub pbControl_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbControl.MouseUp
        ' A press that scheduled no write leaves nothing pending, so polling may resume.
        If Not TimerWrite.Enabled Then
            m_isUsed = False
        End If
    End Sub

    Private Sub pbControl_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbControl.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            If m_ableMove Then
                ' Bounds are tested on the knob center before this event's shift is applied.
                ' Reaching either end pins the knob there and clears m_ableMove, so dragging stops
                ' until a new press.
                If (pbControl.Left + CircleHalfWidth < SlidebarLeft) Then
                    'Set control to mininum
                    m_ableMove = False
                    pbControl.Left = SlidebarLeft - CircleHalfWidth
                    '"Hold" a while to protect writing too many records into ASIC
                    TimerWrite.Stop()
                    TimerWrite.Start()
                    'Update slidebar
                    UpdateSlidebarPanel()
                ElseIf (pbControl.Left + CircleHalfWidth > SlidebarRight) Then
                    'Set control to maximum
                    m_ableMove = False
                    pbControl.Left = SlidebarRight - CircleHalfWidth
                    '"Hold" a while to protect writing too many records into ASIC
                    TimerWrite.Stop()
                    TimerWrite.Start()
                    'Update slidebar
                    UpdateSlidebarPanel()
                Else
                    ' Re-asserted on each drag step inside the track.
                    m_isUsed = True
                    ' Moves shorter than 3 pixels from the press point are ignored. E.g. with the
                    ' press at 10, a move to 12 does nothing and a move to 14 shifts the knob 4
                    ' pixels right.
                    If (e.X - m_mouseDownX >= 3 Or e.X - m_mouseDownX <= -3) Then '#3 means INTERVAL
                        pbControl.Left += e.X - m_mouseDownX
                        '"Hold" a while to protect writing too many records into ASIC
                        TimerWrite.Stop()
                        TimerWrite.Start()
                        'Update slidebar
                        UpdateSlidebarPanel()
                    End If
                End If
            End If
        End If
    End Sub

    'pbSlidebar
    Private Sub pbSlidebar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbSlidebar.MouseDown
        m_isUsed = True
        ' e.X is relative to the clicked bar, so adding its Left gives the click in parent
        ' coordinates. Subtracting the half width then centers the knob there.
        pbControl.Left = pbSlidebar.Left + e.X - CircleHalfWidth    'Change the control position
        '"Hold" a while to protect writing too many records into ASIC
        TimerWrite.Stop()
        TimerWrite.Start()
        'Update slidebar
        UpdateSlidebarPanel()
    End Sub

    'pbSlidebarBottom
    Private Sub pbSlidebarBottom_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbSlidebarBottom.MouseDown
        m_isUsed = True
        ' Same jump as for the colored bar, measured from the gray track, which spans the whole
        ' range.
        pbControl.Left = pbSlidebarBottom.Left + e.X - CircleHalfWidth  'Change the control position
        '"Hold" a while to protect writing too many records into ASIC
        TimerWrite.Stop()
        TimerWrite.Start()
        'Update slidebar
        UpdateSlidebarPanel()
    End Sub

    'Update slidebar
    Private Sub UpdateSlidebarPanel()
        ' Everything is positioned from the knob center: the fill ends there, and the icon and
        ' value label are centered over it.
        pbSlidebar.Width = pbControl.Left + CircleHalfWidth - pbSlidebar.Left
        pbIcon.Left = pbControl.Left + CircleHalfWidth - IconHalfWidth
        lbVOUT_COMMAND.Left = pbControl.Left + CircleHalfWidth - ValueHalfWidth
        ' The label shows the truncated voltage under the knob, the same value ChangeValue will
        ' compare and write.
        Dim temp As Single = ToVoltage(pbControl.Left + CircleHalfWidth)
        IntegerFloor(temp)
        lbVOUT_COMMAND.Text = temp.ToString("F0") & "V"  '#F0 represents the digit after the numeric point.
    End Sub
    '=============================Event END===============================


    '=============================Convert START=============================
    'Translate to a Voltage-based value
    Private Function ToVoltage(ByVal x As Integer) As Single
        ' Linear map from track pixel to volts; VB's / on integers yields a Double, so no pixel
        ' precision is lost. E.g. with left 20, width 200 and range 0 to 30, x = 67 gives
        ' (47/200)*30 = 7.05.
        Return VoltageMinimum + ((x - SlidebarLeft) / SlidebarWidth) * (VoltageMaximum - VoltageMinimum)
    End Function

    'Translate to an X-based value
    Private Function ToX(ByVal value As Single) As Integer
        '#Use "Math.Ceiling" to get the smallest integral value that is not less than value.
        Dim temp As Single = SlidebarLeft + ((value - VoltageMinimum) / (VoltageMaximum - VoltageMinimum)) * SlidebarWidth
        ' Rounding up keeps the round trip stable. With left 20, width 200 and range 0 to 30, 7 V
        ' maps to 66.67. Pixel 67 converts back to 7.05 and truncates to 7, whereas 66 would give
        ' 6.9 and show 6.
        temp = Convert.ToSingle(Math.Ceiling(temp))
        Return Convert.ToInt32(temp)
    End Function

    'Handle with specific format(Ex:90.9)
    Private Function FloatAdjust(ByVal value As Single) As Single
        ' Truncates toward zero at one decimal like FloatFloor, but returns the result instead of
        ' changing its argument.
        Dim result As Single = value
        If value < 0 Then result *= -1
        result *= 10
        '#Use "Math.Floor" to get the largest integral value that is less than or equal to value.
        result = Convert.ToSingle(Math.Floor(result))
        result /= 10
        If value < 0 Then result *= -1
        Return result
    End Function

    'Special FLOOR,Ex: 90.899 to 90.8
    Private Sub FloatFloor(ByRef result As Single)
        Dim sign As Single = result
        ' The sign is removed before Math.Floor so negative values truncate toward zero. E.g.
        ' -90.899 becomes 90.899, then 908.99, 908 and 90.8, and finally -90.8 rather than -90.9.
        If sign < 0 Then result *= -1
        result *= 10
        result = Convert.ToSingle(Math.Floor(result))
        result /= 10
        If sign < 0 Then result *= -1
    End Sub

    'Special FLOOR2,Ex: 90.899 to 90
    Private Sub IntegerFloor(ByRef result As Single)
        ' Whole-number truncation toward zero by the same sign handling; e.g. -3.7 gives -3 and
        ' 3.7 gives 3.
        Dim sign As Single = result
        If sign < 0 Then result *= -1
        '#Use "Math.Floor" to get the largest integral value that is less than or equal to value.
        result = Convert.ToSingle(Math.Floor(result))
        If sign < 0 Then result *= -1
    End Sub
    '=============================Convert END===============================

    Public ReadOnly Property IsUsed() As Boolean
        Get
            ' Read by RealTimeUpdate, and public so a polling caller can tell that the slider is
            ' busy.
            Return m_isUsed
        End Get
    End Property
End Class
