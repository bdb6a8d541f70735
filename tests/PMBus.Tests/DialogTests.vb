Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports PMBus_Software
Imports Xunit

''' <summary>
''' The monitoring screen's dialogs with a simulated unit connected: alarm details, output settings,
''' module settings, the charts and the PFC window, each opened by clicking its link or label in
''' the layout as a user does.
''' </summary>
<Collection("Globals")>
Public Class DialogTests
    Implements IDisposable

    Private Shared ReadOnly Green As Color = Color.FromArgb(0, 192, 0)

    Private ReadOnly m_h As New ProgramHarness()
    Private m_failure As Exception

    Public Sub New()
        ' The program builds its one alarm dialog on the first click and keeps it (with that
        ' layout's command set) for the process; every test starts as a fresh program would.
        GetType(GlobalMethod).GetField("m_formAlarm", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_h.Dispose()
    End Sub

#Region "Clicks and dialogs"

    ''' <summary>
    ''' A click on a visible, enabled label: its Click event, as the mouse raises it.
    ''' </summary>
    Private Shared Sub ClickLabel(ByVal label As Label)
        Assert.True(label.Visible AndAlso label.Enabled, label.Name & " cannot be clicked")
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A click on the link of a visible, enabled LinkLabel: its LinkClicked event.
    ''' </summary>
    Private Shared Sub ClickLink(ByVal link As LinkLabel)
        Assert.True(link.Visible AndAlso link.Enabled, link.Name & " cannot be clicked")
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Acts inside the next dialog of type T that w sees, once no message box (e.g. one its Load
    ''' opened) is over it. The steps run as a message of the dialog's own loop, not inside a timer
    ''' tick, so w still closes any message box they open. They must close the dialog; when they
    ''' fail it is closed for them and Rethrow raises the failure.
    ''' </summary>
    Private Sub Inside(Of T As Form)(ByVal w As DialogWatcher, ByVal steps As Action(Of T))
        w.OnDialog(Of T)(
            Sub(f)
                Dim wait As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler wait.Tick,
                    Sub()
                        If Application.OpenForms.Cast(Of Form)().Any(Function(o) o IsNot f AndAlso o.Modal AndAlso o.Visible) Then Return
                        wait.Dispose()
                        f.BeginInvoke(New MethodInvoker(
                            Sub()
                                Try
                                    steps(f)
                                Catch ex As Exception
                                    m_failure = ex
                                    f.Close()
                                End Try
                            End Sub))
                    End Sub
                wait.Start()
            End Sub)
    End Sub

    Private Sub Rethrow()
        If m_failure IsNot Nothing Then ExceptionDispatchInfo.Capture(m_failure).Throw()
    End Sub

    ''' <summary>
    ''' Lets the program's timers run (the scan timer polls the unit) until cond holds, at most 15 s;
    ''' no message may open meanwhile.
    ''' </summary>
    Private Shared Sub RunUntil(ByVal cond As Func(Of Boolean))
        Using w As New DialogWatcher()
            Dim until As Date = Date.Now.AddSeconds(15)
            While Not cond() AndAlso Date.Now < until
                Application.DoEvents()
                Thread.Sleep(20)
            End While
            Assert.Empty(w.Shown.Select(Function(d) d.Caption & ": " & d.Text))
        End Using
    End Sub

    ''' <summary>
    ''' The fields after the name of the unit's row sName as the simulation keeps it in the working
    ''' folder, in the section that starts with "==========" &amp; sSection ("" = from the top).
    ''' </summary>
    Private Function UnitRow(ByVal sSection As String, ByVal sName As String) As String
        Dim lines() As String = File.ReadAllLines(Path.Combine(m_h.Folder, "TestSimulationMode.txt"))
        Dim i As Integer = If(sSection = "", 0, Array.FindIndex(lines, Function(l) l.StartsWith("==========" & sSection & ",")) + 1)
        For i = i To lines.Length - 1
            If lines(i).StartsWith("==========") Then Exit For
            Dim fields() As String = lines(i).Split(","c)
            If fields(0).Trim() = sName Then Return String.Join(",", fields.Skip(1))
        Next
        Return Nothing
    End Function

    Private Shared Function Cell(ByVal main As frmMain, ByVal iSlot As Integer, Optional ByVal iOutput As Integer = 1) As OutputBase
        Return UnitHarness.Find(Of OutputBase)(main).Single(Function(c) c.GetSlotNo = iSlot AndAlso c.GetOutputNo = iOutput)
    End Function

    ''' <summary>
    ''' The main window for a unit that lacks the reply row sName, connected. The gateway reads the
    ''' unit when it is made, so it is made again after the row is taken out.
    ''' </summary>
    Private Function OpenWithout(ByVal sUnit As String, ByVal sName As String) As frmMain
        Dim main As frmMain = UnitHarness.OpenMain(m_h, sUnit)
        Dim sFile As String = Path.Combine(m_h.Folder, "TestSimulationMode.txt")
        File.WriteAllLines(sFile, File.ReadAllLines(sFile).Where(Function(l) l.Split(","c)(0).Trim() <> sName).ToArray())
        g_GW = New PMBus_Middleware.C_IO
        Assert.Empty(UnitHarness.ClickConnect(main))
        Return main
    End Function

    Private Shared Function AlarmRow(ByVal main As frmMain, ByVal sShown As String) As ChannelStatusX
        Return UnitHarness.Find(Of ChannelStatusX)(main).Single(Function(r) r.lbChannelOutputNo.Text = sShown)
    End Function

    Private Shared Function OpenChart(ByVal sTitle As String) As ParameterChart
        Return Application.OpenForms.OfType(Of ParameterChart)().Single(Function(c) c.Text = sTitle AndAlso c.Visible)
    End Function

#End Region

#Region "Alarm details"

    ''' <summary>
    ''' The lamps a single-slot unit's STATUS_ replies light: STATUS_WORD 0x0400 (bit 10, FANS) and
    ''' STATUS_FANS_1_2 0x10 (bit 4, fan 2 warning). A one-slot unit has no STATUS_INPUT or
    ''' STATUS_OTHER, so their lamps are never read and stay grey, as do the fan 3 and 4 lamps.
    ''' </summary>
    Private Shared Sub AssertSingleSlotLamps(ByVal f As frmAlarms, ByVal faults As Color)
        Assert.Equal(faults, f.lbLight_FANS.BackColor)
        Assert.Equal(faults, f.lbLight_FANS2.BackColor)
        Assert.Equal(faults, f.lbLight_Fan2Warn.BackColor)
        For Each lamp As Label In {f.lbLight_None_Above, f.lbLight_Overvoltage, f.lbLight_VOUT, f.lbLight_OVFault_VOUT,
                                   f.lbLight_OCFault, f.lbLight_OTFault, f.lbLight_InvalidCmd, f.lbLight_AC_LOSS, f.lbLight_Fan1Warn}
            Assert.Equal(Green, lamp.BackColor)
        Next
        Assert.Equal(Color.Gray, f.lbLight_OVFault_INPUT.BackColor)
        Assert.Equal(Color.Gray, f.lbLight_FirstALERT.BackColor)
        Assert.Equal(Color.Gray, f.lbLight_Fan3Fault.BackColor)
    End Sub

    ' Alarm details from the single-slot cell's status link.
    <Fact>
    Public Sub AlarmDetailsShowTheFaultsAndClearThem()
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")
        Dim status As LinkLabel = DirectCast(Cell(main, 1), SlotOutputSingle).lnklbSTATUS_WORD
        Assert.Equal("FANS", status.Text)

        Using w As New DialogWatcher()
            Inside(Of frmAlarms)(w, Sub(f)
                                        Assert.Equal(" Alarm - Channel 1 Output 1", f.Text)
                                        Assert.False(main.Enabled)
                                        AssertSingleSlotLamps(f, Color.Red)

                                        ' READ FAULTS reads again: lamps put back to grey light up anew.
                                        f.Init()
                                        Assert.Equal(Color.Gray, f.lbLight_FANS2.BackColor)
                                        ProgramHarness.Click(f.btnREAD_FAULTS)
                                        AssertSingleSlotLamps(f, Color.Red)

                                        ProgramHarness.Click(f.btnCLEAR_FAULTS)
                                        AssertSingleSlotLamps(f, Green)

                                        ProgramHarness.Click(f.btnExit)
                                    End Sub)
            ClickLink(status)
            Rethrow()
            Assert.IsType(Of frmAlarms)(w.Only.Form)
            Assert.False(w.Only.Form.Visible)
        End Using

        Assert.True(main.Enabled)
        Assert.Equal("57,80,03,00,00,00,0C,66", UnitRow("", "STATUS_WORD"))
        Assert.Equal("57,80,01,00,00,29,CC", UnitRow("", "STATUS_FANS_1_2"))
        RunUntil(Function() status.Text <> "FANS")
        Assert.Equal("OK", status.Text)
    End Sub

    ' Alarm details from a multi-slot alarm-table row. Row "4-2" is the second output of the
    ' two-output module in slot 4: PAGE 4, then PHASE 2 select its section of the unit.
    <Fact>
    Public Sub AlarmTableRowShowsItsOutputsFaultsAndClearsThem()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")

        Using w As New DialogWatcher()
            Inside(Of frmAlarms)(w, Sub(f)
                                        Assert.Equal(" Alarm - Channel 4 Output 2", f.Text)
                                        ' STATUS_WORD 0x8020 and STATUS_VOUT 0x80: an output overvoltage fault.
                                        For Each lamp As Label In {f.lbLight_Overvoltage, f.lbLight_VOUT, f.lbLight_OVFault_VOUT}
                                            Assert.Equal(Color.Red, lamp.BackColor)
                                        Next
                                        ' A multi-slot unit also reads STATUS_INPUT and STATUS_OTHER.
                                        For Each lamp As Label In {f.lbLight_None_Above, f.lbLight_FANS, f.lbLight_OVWarn_VOUT,
                                                                   f.lbLight_OVFault_INPUT, f.lbLight_FirstALERT, f.lbLight_Fan1Fault}
                                            Assert.Equal(Green, lamp.BackColor)
                                        Next

                                        ProgramHarness.Click(f.btnCLEAR_FAULTS)
                                        For Each lamp As Label In {f.lbLight_Overvoltage, f.lbLight_VOUT, f.lbLight_OVFault_VOUT}
                                            Assert.Equal(Green, lamp.BackColor)
                                        Next
                                        ProgramHarness.Click(f.btnExit)
                                    End Sub)
            ClickLink(AlarmRow(main, "4-2").lnklbSTATUS_WORD)
            Rethrow()
            Assert.IsType(Of frmAlarms)(w.Only.Form)
        End Using

        ' The selected output's section of the unit is cleared.
        Assert.Equal("57,80,01,00,00,29,CC", UnitRow("PHASE_01", "STATUS_VOUT"))
        Assert.Equal("57,80,03,00,00,00,0C,66", UnitRow("PHASE_01", "STATUS_WORD"))
    End Sub

    ' The program keeps one alarm dialog and reopens it for every row; each opening selects and reads
    ' that row's page. The front end's row (page 0, developer layout) has no CML or fan status: those
    ' lamps are not read there and keep their colours.
    <Fact>
    Public Sub AlarmDialogIsReopenedForEachRowAndReadsItsPage()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi", "SuperDevelopManager", True)
        Dim first As Form

        Using w As New DialogWatcher()
            Inside(Of frmAlarms)(w, Sub(f)
                                        Assert.Equal(" Alarm - Channel 0 Output 1", f.Text)
                                        For Each lamp As Label In {f.lbLight_None_Above, f.lbLight_Overvoltage, f.lbLight_OVFault_INPUT, f.lbLight_FirstALERT}
                                            Assert.Equal(Green, lamp.BackColor)
                                        Next
                                        Assert.Equal(Color.Gray, f.lbLight_InvalidCmd.BackColor)
                                        Assert.Equal(Color.Gray, f.lbLight_Fan1Fault.BackColor)
                                        ProgramHarness.Click(f.btnExit)
                                    End Sub)
            ClickLink(AlarmRow(main, "PFC").lnklbSTATUS_WORD)
            Rethrow()
            first = w.Only.Form
        End Using

        Using w As New DialogWatcher()
            Inside(Of frmAlarms)(w, Sub(f)
                                        Assert.Equal(" Alarm - Channel 4 Output 2", f.Text)
                                        Assert.Equal(Color.Red, f.lbLight_Overvoltage.BackColor)
                                        Assert.Equal(Green, f.lbLight_InvalidCmd.BackColor)
                                        Assert.Equal(Green, f.lbLight_Fan1Fault.BackColor)
                                        ProgramHarness.Click(f.btnExit)
                                    End Sub)
            ClickLink(AlarmRow(main, "4-2").lnklbSTATUS_WORD)
            Rethrow()
            Assert.Same(first, w.Only.Form)
        End Using
    End Sub

    ' A reply the unit does not give: the dialog reports the failed read, and the registers after
    ' it are not read, so their lamps stay grey.
    <Fact>
    Public Sub AlarmReadThatFailsIsReportedAndEndsTheReads()
        Dim main As frmMain = OpenWithout("single", "STATUS_TEMPERATURE")

        Using w As New DialogWatcher()
            Inside(Of frmAlarms)(w, Sub(f)
                                        Assert.Equal(Color.Red, f.lbLight_FANS.BackColor)
                                        Assert.Equal(Green, f.lbLight_OCFault.BackColor)
                                        For Each lamp As Label In {f.lbLight_OTFault, f.lbLight_InvalidCmd, f.lbLight_AC_LOSS, f.lbLight_Fan2Warn}
                                            Assert.Equal(Color.Gray, lamp.BackColor)
                                        Next
                                        ProgramHarness.Click(f.btnExit)
                                    End Sub)
            ClickLink(DirectCast(Cell(main, 1), SlotOutputSingle).lnklbSTATUS_WORD)
            Rethrow()
            Dim message As ShownDialog = w.Shown.Single(Function(d) Not TypeOf d.Form Is frmAlarms)
            Assert.Equal("Management System", message.Caption)
            Assert.Equal("Error :STATUS_TEMPERATURE" & vbCrLf & "Error : Ack Packet CRC Error.", message.Text)
        End Using
    End Sub

#End Region

#Region "Output settings"

    ''' <summary>
    ''' Drags the slider to iValue: the value, then the Scroll event the drag raises.
    ''' </summary>
    Private Shared Sub Scroll(ByVal bar As TrackBar, ByVal iValue As Integer)
        bar.Value = iValue
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {EventArgs.Empty})
    End Sub

    ' Output settings of the single-slot unit; OK writes the new set point.
    <Fact>
    Public Sub OutputSettingsShowTheOutputAndOkWritesTheNewVoltage()
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")
        Dim output As OutputBase = Cell(main, 1)
        Assert.Equal("12.00V", output.lbREAD_VOUT_DC.Text)

        Using w As New DialogWatcher()
            Inside(Of frmSetting)(w, Sub(f)
                                         Assert.Equal(" Setting - Channel 1 Output 1", f.Text)
                                         Assert.True(f.rbRemote_Control.Checked)
                                         Assert.True(f.gbCC_CV_Mode.Enabled)
                                         Assert.Equal("10.80V", f.lb_VOUT_MIN.Text)
                                         Assert.Equal("13.20V", f.lb_VOUT_MAX.Text)
                                         Assert.Equal("12.00V", f.lbVOUT_COMMAND.Text)
                                         Assert.Equal({1080, 1320, 1200}, {f.tBarVOUT_COMMAND.Minimum, f.tBarVOUT_COMMAND.Maximum, f.tBarVOUT_COMMAND.Value})
                                         Assert.True(f.rbOperation_ON.Checked)
                                         Assert.False(f.btnApply.Enabled)

                                         Scroll(f.tBarVOUT_COMMAND, 1250)
                                         Assert.Equal("12.50", f.lbVOUT_COMMAND.Text)
                                         Assert.True(f.btnApply.Enabled)
                                         ProgramHarness.Click(f.btnOK)
                                     End Sub)
            ClickLabel(output.lbSetting_DC)
            Rethrow()
            Assert.IsType(Of frmSetting)(w.Only.Form)
        End Using

        Assert.StartsWith("57,80,03,00,E2,04,", UnitRow("", "VOUT_COMMAND"))
        RunUntil(Function() output.lbREAD_VOUT_DC.Text <> "12.00V")
        Assert.Equal("12.50V", output.lbREAD_VOUT_DC.Text)
    End Sub

    ' On a multi-slot unit Apply writes to the page selected at opening and leaves the dialog open.
    <Fact>
    Public Sub ApplyWritesTheModulesSetPointAndKeepsTheDialogOpen()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")
        Dim output As OutputBase = Cell(main, 5)
        Assert.Equal("24.00V", output.lbREAD_VOUT_DC.Text)

        Using w As New DialogWatcher()
            Inside(Of frmSetting)(w, Sub(f)
                                         Assert.Equal(" Setting - Channel 5 Output 1", f.Text)
                                         Assert.Equal({2160, 2640, 2400}, {f.tBarVOUT_COMMAND.Minimum, f.tBarVOUT_COMMAND.Maximum, f.tBarVOUT_COMMAND.Value})
                                         Scroll(f.tBarVOUT_COMMAND, 2500)
                                         ProgramHarness.Click(f.btnApply)
                                         Assert.False(f.btnApply.Enabled)
                                         Assert.True(f.Visible)
                                         ProgramHarness.Click(f.btnCancel)
                                     End Sub)
            ClickLabel(output.lbSetting_DC)
            Rethrow()
            Assert.IsType(Of frmSetting)(w.Only.Form)
        End Using

        Assert.StartsWith("57,80,03,00,C4,09,", UnitRow("PAGE_05", "VOUT_COMMAND"))
        RunUntil(Function() output.lbREAD_VOUT_DC.Text <> "24.00V")
        Assert.Equal("25.00V", output.lbREAD_VOUT_DC.Text)
    End Sub

    ' An output under local control (REMOTE_CONTROL 00) cannot have its voltage set: the CV group is
    ' disabled. Switching to remote and off writes REMOTE_CONTROL and OPERATION of that output only;
    ' the next opening reads them back, with the CV group enabled.
    <Fact>
    Public Sub LocalOutputCanBeSwitchedToRemoteBeforeItsVoltageIsSet()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")
        Dim output As OutputBase = Cell(main, 4, 2)

        Using w As New DialogWatcher()
            Inside(Of frmSetting)(w, Sub(f)
                                         Assert.Equal(" Setting - Channel 4 Output 2", f.Text)
                                         Assert.True(f.rbLocal_Control.Checked)
                                         Assert.False(f.gbCC_CV_Mode.Enabled)
                                         f.rbRemote_Control.Checked = True
                                         f.rbOperation_OFF.Checked = True
                                         ProgramHarness.Click(f.btnOK)
                                     End Sub)
            ClickLabel(output.lbSetting_DC)
            Rethrow()
            Assert.IsType(Of frmSetting)(w.Only.Form)
        End Using
        Assert.StartsWith("57,80,01,00,01,", UnitRow("PHASE_01", "REMOTE_CONTROL"))
        Assert.StartsWith("57,80,01,00,00,", UnitRow("PHASE_01", "OPERATION"))
        Assert.StartsWith("57,80,01,00,80,", UnitRow("PHASE_00", "OPERATION"))

        Using w As New DialogWatcher()
            Inside(Of frmSetting)(w, Sub(f)
                                         Assert.True(f.rbRemote_Control.Checked)
                                         Assert.True(f.gbCC_CV_Mode.Enabled)
                                         Assert.True(f.rbOperation_OFF.Checked)
                                         Assert.False(f.btnApply.Enabled)
                                         ProgramHarness.Click(f.btnCancel)
                                     End Sub)
            ClickLabel(output.lbSetting_DC)
            Rethrow()
            Assert.IsType(Of frmSetting)(w.Only.Form)
        End Using
    End Sub

#End Region

#Region "Module settings"

    ''' <summary>
    ''' Which of the module dialog's fields can be edited: IOUT_MAX always, the rest only for a
    ''' developer in developer mode.
    ''' </summary>
    Private Shared Sub AssertEditable(ByVal f As frmModule, ByVal bAll As Boolean)
        Assert.True(f.nudIOUT_MAX.Enabled)
        For Each field As Control In {f.tbMODULE_NAME, f.tbMODULE_SERIAL, f.tbMODULE_FW_VERSION, f.nudVout_OV_Fault_Limit,
                                      f.nudOT_Fault_Limit, f.nudUT_Fault_Limit, f.nudVOUT_MAX, f.nudVOUT_MIN, f.nudIOUT_MIN}
            Assert.True(field.Enabled = bAll, field.Name & ".Enabled")
        Next
        Assert.False(f.nudIout_OC_Fault_Limit.Enabled)
    End Sub

    ' Module settings of a module in slot 1; Apply (through OK) writes the changed IOUT_MAX.
    <Fact>
    Public Sub ModuleSettingsShowTheModuleAndWriteIoutMax()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")
        Dim output As OutputMulti = DirectCast(Cell(main, 1), OutputMulti)

        Using w As New DialogWatcher()
            Inside(Of frmModule)(w, Sub(f)
                                        Assert.Equal(" ModuleSetting - Channel 1 Output 1", f.Text)
                                        Assert.Equal({"12V 30A", "M5-A2-0001", "2.10"}, {f.tbMODULE_NAME.Text, f.tbMODULE_SERIAL.Text, f.tbMODULE_FW_VERSION.Text})
                                        Assert.Equal({14.4D, 33D, 85D, -10D}, {f.nudVout_OV_Fault_Limit.Value, f.nudIout_OC_Fault_Limit.Value, f.nudOT_Fault_Limit.Value, f.nudUT_Fault_Limit.Value})
                                        Assert.Equal({13.2D, 10.8D, 30D, 0D}, {f.nudVOUT_MAX.Value, f.nudVOUT_MIN.Value, f.nudIOUT_MAX.Value, f.nudIOUT_MIN.Value})
                                        Assert.Equal({"Basic Information", "Protection", "Derating"}, f.tcAdvancedSetting.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                                        AssertEditable(f, False)
                                        Assert.False(f.btnApply.Enabled)

                                        f.nudIOUT_MAX.Value = 28D
                                        Assert.True(f.btnApply.Enabled)
                                        ProgramHarness.Click(f.btnOK)
                                    End Sub)
            ClickLink(output.linklbModule)
            Rethrow()
            Assert.Equal(2, w.Shown.Count)
            Assert.Equal("Prompt", w.Shown(1).Caption)
            Assert.Equal("Setting IOUT_MAX successfully!" & vbCrLf & "The new value will be applied after restarting the PSU.", w.Shown(1).Text)
        End Using

        Assert.StartsWith("57,80,03,00,F0,0A,", UnitRow("PAGE_01", "IOUT_MAX"))
        Assert.StartsWith("57,80,03,00,A0,05,", UnitRow("PAGE_01", "VOUT_OV_FAULT_LIMIT"))
    End Sub

    ' A developer in developer mode may change the other fields too; Apply writes each changed one
    ' and shows a new module name in the cell at once.
    <Fact>
    Public Sub DeveloperChangesTheModulesProtectionAndName()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi", "SuperDevelopManager", True)
        Dim output As OutputMulti = DirectCast(Cell(main, 5), OutputMulti)
        Assert.Equal("24V 10A", output.lbMODULE_NAME.Text)

        Using w As New DialogWatcher()
            Inside(Of frmModule)(w, Sub(f)
                                        AssertEditable(f, True)
                                        Assert.Equal(28.8D, f.nudVout_OV_Fault_Limit.Value)
                                        f.nudVout_OV_Fault_Limit.Value = 28D
                                        f.tbMODULE_NAME.Text = "24V 8A"
                                        ProgramHarness.Click(f.btnApply)
                                        Assert.False(f.btnApply.Enabled)
                                        ProgramHarness.Click(f.btnCancel)
                                    End Sub)
            ClickLink(output.linklbModule)
            Rethrow()
            Assert.IsType(Of frmModule)(w.Only.Form)
        End Using

        Assert.StartsWith("57,80,03,00,F0,0A,", UnitRow("PAGE_05", "VOUT_OV_FAULT_LIMIT"))
        ' The written name comes back padded to the register's 15 characters.
        Assert.Equal("24V 8A", output.lbMODULE_NAME.Text.TrimEnd())
    End Sub

    ' Both are needed for the other fields: the developer level and developer mode.
    <Theory>
    <InlineData("Advanced", True)>
    <InlineData("SuperDevelopManager", False)>
    Public Sub OtherFieldsStayLockedWithoutDeveloperLevelAndMode(ByVal sAccount As String, ByVal bDev As Boolean)
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi", sAccount, bDev)

        Using w As New DialogWatcher()
            Inside(Of frmModule)(w, Sub(f)
                                        AssertEditable(f, False)
                                        ProgramHarness.Click(f.btnCancel)
                                    End Sub)
            ClickLink(DirectCast(Cell(main, 5), OutputMulti).linklbModule)
            Rethrow()
            Assert.IsType(Of frmModule)(w.Only.Form)
        End Using
    End Sub

#End Region

#Region "Charts"

    ''' <summary>
    ''' The readings a chart holds (its queue without the empty marks).
    ''' </summary>
    Private Shared Function Readings(ByVal chart As ParameterChart) As List(Of Double)
        Return chart.ValueQueue.Cast(Of Double)().Where(Function(v) v <> -99.9).ToList()
    End Function

    ''' <summary>
    ''' Clicks each label: its chart opens holding only the shown value, with no message. Then each
    ''' chart takes a new reading on a later poll.
    ''' </summary>
    Private Shared Sub AssertLabelsOpenChartsThatFollowThePolls(ByVal charts As (Label As Label, Title As String, Value As Double)())
        Using w As New DialogWatcher()
            For Each c In charts
                ClickLabel(c.Label)
                Dim chart As ParameterChart = OpenChart(c.Title)
                Assert.NotEmpty(Readings(chart))
                Assert.All(Readings(chart), Sub(v) Assert.Equal(c.Value, v))
            Next
            Assert.Empty(w.Shown)
        End Using

        Dim opened As List(Of ParameterChart) = charts.Select(Function(c) OpenChart(c.Title)).ToList()
        Dim counts As List(Of Integer) = opened.Select(Function(c) Readings(c).Count).ToList()
        RunUntil(Function() opened.Select(Function(c, i) Readings(c).Count > counts(i)).All(Function(b) b))
        Assert.All(opened, Sub(c) Assert.True(Readings(c).Count > counts(opened.IndexOf(c)), c.Text))
    End Sub

    ' The output's V, I and T labels and the single slot's fan label.
    <Fact>
    Public Sub OutputAndFanLabelsOpenChartsOfTheRecentValues()
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")
        Dim output As SlotOutputSingle = DirectCast(Cell(main, 1), SlotOutputSingle)
        AssertLabelsOpenChartsThatFollowThePolls({(output.lbREAD_VOUT_DC, " Vout - Channel 1 Output 1", 12.0),
                                                  (output.lbREAD_IOUT_DC, " Iout - Channel 1 Output 1", 5.23),
                                                  (output.lbREAD_TEMPERATURE_1_DC, " Temperature - Channel 1 Output 1", 35.2),
                                                  (output.lbREAD_FAN_SPEED_1, " Fan Speed", 8400.0)})
    End Sub

    ' The left panel's linked labels (image layout).
    <Fact>
    Public Sub LeftPanelLabelsOpenChartsThatFollowThePolls()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")
        Dim side As SideLeftMachineInfoBase = UnitHarness.Find(Of SideLeftMachineInfoBase)(main).Single()
        AssertLabelsOpenChartsThatFollowThePolls({(side.lbREAD_VIN, " Input Voltage", 230.1),
                                                  (side.lbREAD_POUT, " Output Power", 496.0),
                                                  (side.lbREAD_TEMPERATURE_1, " Temperature", 31.7),
                                                  (side.lbREAD_FAN_SPEED_1, " Fan Speed 1", 9600.0),
                                                  (side.lbREAD_FAN_SPEED_2, " Fan Speed 2", 9450.0)})
    End Sub

#End Region

#Region "PFC window"

    ' The PFC menu of a developer in developer mode opens the front end's cell; its Settings
    ' and ModuleSettings open for slot 0.
    <Fact>
    Public Sub PfcWindowShowsTheFrontEndAndOpensItsSettings()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi", "SuperDevelopManager", True)
        Assert.True(main.miPFC.Visible AndAlso main.miPFC.Enabled)

        Using w As New DialogWatcher()
            ProgramHarness.Click(main.miPFC)
            Assert.Empty(w.Shown)
        End Using
        Dim pfc As FormPFC = Application.OpenForms.OfType(Of FormPFC)().Single()
        Assert.True(pfc.Visible)
        Assert.False(main.Enabled)
        Dim output As SlotOutputPFC = UnitHarness.Find(Of SlotOutputPFC)(pfc).Single()
        Assert.Equal({"FRONT END 1", "395.00V", "1.35A", "31.70ºC"}, {output.lbMODULE_NAME.Text, output.lbREAD_VOUT_DC.Text, output.lbREAD_IOUT_DC.Text, output.lbREAD_TEMPERATURE_1_DC.Text})

        Using w As New DialogWatcher()
            Inside(Of frmSetting)(w, Sub(f)
                                         Assert.Equal(" Setting - Channel 0 Output 1", f.Text)
                                         Assert.False(f.gbRemoteControl.Enabled)
                                         Assert.False(f.gbCC_CV_Mode.Enabled)
                                         Assert.True(f.gbOperation.Enabled)
                                         Assert.True(f.rbOperation_ON.Checked)
                                         ProgramHarness.Click(f.btnCancel)
                                     End Sub)
            ClickLabel(output.lbSetting_DC)
            Rethrow()
            Assert.IsType(Of frmSetting)(w.Only.Form)
        End Using

        Using w As New DialogWatcher()
            Inside(Of frmModule)(w, Sub(f)
                                        Assert.Equal(" ModuleSetting - Channel 0 Output 1", f.Text)
                                        Assert.Equal({"Basic Information", "Protection", "PFC"}, f.tcAdvancedSetting.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                                        Assert.Equal({"FRONT END 1", "M5-PFC-0000", "5.20"}, {f.tbMODULE_NAME.Text, f.tbMODULE_SERIAL.Text, f.tbMODULE_FW_VERSION.Text})
                                        Assert.Equal({420D, 360D, 340D, 85D, -10D}, {f.nudVout_OV_Warn_Limit.Value, f.nudVout_UV_Warn_Limit.Value, f.nudVout_UV_Fault_Limit.Value, f.nudOT_Fault_Limit.Value, f.nudUT_Fault_Limit.Value})
                                        Assert.Equal({16D, 8D}, {f.nudPFC_IIN_LIMIT.Value, f.nudPFC_IOUT_LIMIT.Value})
                                        Assert.True(f.nudPFC_IIN_LIMIT.Enabled)
                                        ProgramHarness.Click(f.btnCancel)
                                    End Sub)
            ClickLink(output.linklbModule)
            Rethrow()
            Assert.IsType(Of frmModule)(w.Only.Form)
        End Using

        ' Closing only hides the window, for the menu to show it again.
        pfc.Close()
        Application.DoEvents()
        Assert.False(pfc.Visible)
        Assert.False(pfc.IsDisposed)
        Assert.True(main.Enabled)
    End Sub

    ' The PFC menu is there only for a developer, in developer mode, on a multi-slot unit.
    <Theory>
    <InlineData("multi", "Advanced", True)>
    <InlineData("multi", "SuperDevelopManager", False)>
    <InlineData("single", "SuperDevelopManager", True)>
    Public Sub PfcMenuNeedsDeveloperLevelModeAndSlots(ByVal sUnit As String, ByVal sAccount As String, ByVal bDev As Boolean)
        Dim main As frmMain = UnitHarness.Connect(m_h, sUnit, sAccount, bDev)
        Assert.False(main.miPFC.Visible)
    End Sub

#End Region

End Class
