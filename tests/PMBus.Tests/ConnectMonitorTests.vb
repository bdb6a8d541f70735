Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports PMBus_Software
Imports Xunit

''' <summary>
''' The rows of a simulated unit's TestSimulationMode.txt in stubs/units, read for the raw values a
''' test expects. A row is found by name, optionally inside its "==========PAGE_xx" and
''' "==========PHASE_xx" sections. Field n of a row is byte n-1 of the reply frame
''' [addr][func][sub][error][data...][CRC low][CRC high].
''' </summary>
Friend Class UnitFile
    Private ReadOnly m_rows As New List(Of String())

    Public Sub New(ByVal sUnit As String)
        For Each sLine As String In File.ReadAllLines(Path.Combine(UnitHarness.UnitsFolder, sUnit, "TestSimulationMode.txt")).Skip(1)
            If sLine.Trim() <> "" Then m_rows.Add(sLine.Split(","c).Select(Function(s) s.Trim().ToUpper()).ToArray())
        Next
    End Sub

    Public Function Row(ByVal sName As String, ByVal ParamArray sSections() As String) As String()
        Dim i As Integer = 0
        For Each sSection As String In sSections
            i = m_rows.FindIndex(i, Function(r) r(0) = "==========" & sSection)
        Next
        Return m_rows(m_rows.FindIndex(i, Function(r) r(0) = sName))
    End Function

    Private Shared Function Word(ByVal asRow() As String, ByVal iField As Integer) As Decimal
        Return Convert.ToByte(asRow(iField), 16) + Convert.ToByte(asRow(iField + 1), 16) * 256
    End Function

    ''' <summary>
    ''' The raw word of a read-word reply.
    ''' </summary>
    Public Function Word(ByVal sName As String, ByVal ParamArray sSections() As String) As Decimal
        Return Word(Row(sName, sSections), 5)
    End Function

    ''' <summary>
    ''' A block reply's text: the device sends it reversed and space-padded.
    ''' </summary>
    Public Function Text(ByVal sName As String, ByVal ParamArray sSections() As String) As String
        Dim asRow() As String = Row(sName, sSections)
        Dim acText() As Byte = asRow.Skip(6).Take(Convert.ToByte(asRow(5), 16)).Select(Function(s) Convert.ToByte(s, 16)).ToArray()
        Return StrReverse(Encoding.ASCII.GetString(acText).Trim())
    End Function

    ''' <summary>
    ''' Temperature, VOUT and IOUT words of a GET_MODULE_STATUS reply (frame bytes 14 to 19).
    ''' </summary>
    Public Function ModuleReadings(ByVal ParamArray sSections() As String) As Decimal()
        Dim asRow() As String = Row("GET_MODULE_STATUS", sSections)
        Return {Word(asRow, 15), Word(asRow, 17), Word(asRow, 19)}
    End Function

    ''' <summary>
    ''' A raw word as the program shows it: converted with the unit's M, B, R coefficients of the
    ''' target (COEFFICIENTS reply bytes 5-6, 7-8, 9) by GlobalMethod.HandleCoefficient, signed for
    ''' temperatures.
    ''' </summary>
    Public Function Shown(ByVal decRaw As Decimal, ByVal sTarget As String, ByVal sFormat As String, ByVal sUnit As String, Optional ByVal bSigned As Boolean = False) As String
        Dim asRow() As String = Row("COEFFICIENTS:" & sTarget)
        If bSigned AndAlso decRaw > 32767 Then decRaw -= 65536
        Return GlobalMethod.HandleCoefficient(decRaw, Word(asRow, 6), Word(asRow, 8), Convert.ToByte(asRow(10), 16), bSigned).ToString(sFormat) & sUnit
    End Function
End Class

''' <summary>
''' Connecting to the simulated units, monitoring them and disconnecting.
''' Expected readings come from the unit's rows through the program's conversion rules; the alarm
''' states are those the rows' STATUS_WORD bits give (OutputBase.SetValue_STATUS_WORD).
''' </summary>
<Collection("Globals")>
Public Class ConnectMonitorTests
    Implements IDisposable

    Private ReadOnly m_h As New ProgramHarness()

    Public Sub Dispose() Implements IDisposable.Dispose
        m_h.Dispose()
    End Sub

#Region "helpers"
    Private Shared Function Layout(ByVal main As frmMain) As MachineKindBase
        Return UnitHarness.Find(Of MachineKindBase)(main).Single()
    End Function

    Private Shared Function LeftPanel(ByVal main As frmMain) As SideLeftMachineInfoBase
        Return UnitHarness.Find(Of SideLeftMachineInfoBase)(main).Single()
    End Function

    ''' <summary>
    ''' The output cells by slot, "slot-output" for the two outputs of a code-3 module.
    ''' </summary>
    Private Shared Function Cells(ByVal main As frmMain) As Dictionary(Of String, OutputBase)
        Return UnitHarness.Find(Of OutputBase)(main).ToDictionary(
            Function(o) If(TypeOf o.Parent Is SlotOutputN, o.GetSlotNo & "-" & o.GetOutputNo, CStr(o.GetSlotNo)))
    End Function

    ''' <summary>
    ''' The left alarm table in row and column order, as "channel=state".
    ''' </summary>
    Private Shared Function Alarms(ByVal main As frmMain) As String
        Dim table As TableLayoutPanel = LeftPanel(main).TableLayoutPanelAlarm
        Return String.Join(", ", UnitHarness.Find(Of ChannelStatusX)(table).
            OrderBy(Function(c) table.GetPositionFromControl(c).Row).ThenBy(Function(c) table.GetPositionFromControl(c).Column).
            Select(Function(c) c.lbChannelOutputNo.Text & "=" & c.lnklbSTATUS_WORD.Text))
    End Function

    Private Shared Sub AssertConnected(ByVal main As frmMain, ByVal iWidth As Integer, ByVal iHeight As Integer)
        Assert.Equal("STATUS : CONNECTED", main.lbTsStatus.Text)
        Assert.True(g_GW.m_bIsComPortOpen)
        Assert.False(main.btnConn.Enabled)
        Assert.True(main.btnDisConn.Enabled)
        Assert.True(main.Timer_ScanAddr.Enabled)
        Assert.Equal(iWidth, main.Width)
        Assert.Equal(iHeight, main.Height)
        Assert.True(Layout(main).Visible)
    End Sub

    ''' <summary>
    ''' Model (split at its first space), serial and revision in the left panel.
    ''' </summary>
    Private Shared Sub AssertIdentity(ByVal main As frmMain, ByVal f As UnitFile, ByVal sModel1 As String, ByVal sModel2 As String)
        Dim left As SideLeftMachineInfoBase = LeftPanel(main)
        Assert.Equal(sModel1, left.lbMFR_MODEL_line1.Text)
        Assert.Equal(sModel2, left.lbMFR_MODEL_line2.Text)
        Assert.Equal(f.Text("MFR_SERIAL"), left.lbMFR_SERIAL.Text)
        Assert.Equal(f.Text("MFR_REVISION"), left.lbMFR_REVS.Text)
    End Sub

    ''' <summary>
    ''' The left panel's running status of a multi-slot unit: POUT and fans from the top level, VIN
    ''' and temperature from the PFC's page 0.
    ''' </summary>
    Private Shared Sub AssertRunningStatus(ByVal main As frmMain, ByVal f As UnitFile)
        Dim left As SideLeftMachineInfoBase = LeftPanel(main)
        Assert.Equal(f.Text("MODULE_FW_VERSION", "PAGE_00"), left.lbPFC_REVS.Text)
        Assert.Equal(f.Shown(f.Word("READ_VIN", "PAGE_00"), "READ_VIN", "F2", "VAC"), left.lbREAD_VIN.Text)
        Assert.Equal(f.Shown(f.Word("READ_TEMPERATURE_1", "PAGE_00"), "READ_TEMPERATURE_1", "F2", "ºC", True), left.lbREAD_TEMPERATURE_1.Text)
        Assert.Equal(f.Shown(f.Word("READ_POUT"), "READ_POUT", "F2", "W"), left.lbREAD_POUT.Text)
        Assert.Equal(f.Shown(f.Word("READ_FAN_SPEED_1"), "READ_FAN_SPEED_1", "F1", "RPM"), left.lbREAD_FAN_SPEED_1.Text)
        ' The second fan is shown for more than four slots.
        Assert.Equal(f.Shown(f.Word("READ_FAN_SPEED_2"), "READ_FAN_SPEED_2", "F1", "RPM"), left.lbREAD_FAN_SPEED_2.Text)
        Assert.True(left.lbREAD_FAN_SPEED_2.Visible)
    End Sub

    ''' <summary>
    ''' Each given cell ("key:SECTION/SECTION") shows its module's name, limits and the
    ''' GET_MODULE_STATUS readings of its own PAGE (and PHASE) section; no other cells exist.
    ''' </summary>
    Private Shared Sub AssertModuleCells(ByVal main As frmMain, ByVal f As UnitFile, ByVal ParamArray sCells() As String)
        Dim all As Dictionary(Of String, OutputBase) = Cells(main)
        Assert.Equal(sCells.Select(Function(s) s.Split(":"c)(0)).OrderBy(Function(s) s), all.Keys.OrderBy(Function(s) s))
        For Each sCell As String In sCells
            Dim cell As OutputMulti = DirectCast(all(sCell.Split(":"c)(0)), OutputMulti)
            Dim sSections() As String = sCell.Split(":"c)(1).Split("/"c)
            Dim decRead() As Decimal = f.ModuleReadings(sSections)
            Assert.Equal(f.Text("MODULE_NAME", sSections), cell.lbMODULE_NAME.Text)
            Assert.Equal(f.Shown(decRead(0), "READ_TEMPERATURE_1", "F2", "ºC", True), cell.lbREAD_TEMPERATURE_1_DC.Text)
            Assert.Equal(f.Shown(decRead(1), "READ_VOUT", "F2", "V"), cell.lbREAD_VOUT_DC.Text)
            Assert.Equal(f.Shown(decRead(2), "READ_IOUT", "F2", "A"), cell.lbREAD_IOUT_DC.Text)
            Assert.Equal(f.Shown(f.Word("IOUT_MAX", sSections), "IOUT_MAX", "F2", "A"), cell.lbIOUT_MAX_DC.Text)
            Assert.Equal(f.Shown(f.Word("IOUT_OC_FAULT_LIMIT", sSections), "IOUT_OC_FAULT_LIMIT", "F2", "A"), cell.lbOC_FL_DC.Text)
        Next
    End Sub

    ''' <summary>
    ''' Lets the program run (its poll timer ticks) until the condition holds; no dialog may open.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Using w As New DialogWatcher()
            Dim until As Date = Date.Now.AddSeconds(30)
            While Not condition() AndAlso Date.Now < until AndAlso w.Shown.Count = 0
                Application.DoEvents()
                Thread.Sleep(10)
            End While
            Assert.Empty(w.Shown.Select(Function(d) d.Text))
        End Using
        Assert.True(condition())
    End Sub

    ''' <summary>
    ''' Replaces the data of a row of the working folder's TestSimulationMode.txt (before g_GW reads
    ''' it) and gives the row its CRC-16/MODBUS.
    ''' </summary>
    Private Sub SetRow(ByVal sName As String, ByVal acData() As Byte)
        Dim sFile As String = Path.Combine(m_h.Folder, "TestSimulationMode.txt")
        Dim asLines() As String = File.ReadAllLines(sFile)
        Dim i As Integer = Array.FindIndex(asLines, Function(s) s.Split(","c)(0).Trim() = sName)
        Dim acFrame() As Byte = asLines(i).Split(","c).Skip(1).Take(4).Select(Function(s) Convert.ToByte(s.Trim(), 16)).Concat(acData).ToArray()
        Dim acCrc() As Byte = BitConverter.GetBytes(PMBus_Middleware.GlobalModule.ComputeCrc16(acFrame))
        asLines(i) = sName & "," & String.Join(",", acFrame.Concat(acCrc).Select(Function(c) c.ToString("X2")))
        File.WriteAllLines(sFile, asLines)
    End Sub
#End Region

    ' One slot. STATUS_WORD 0x0400 sets bit 10 only, so the state is "FANS".
    <Fact>
    Public Sub ConnectsToTheSingleSlotUnit()
        Dim f As New UnitFile("single")
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")

        ' SetMainSize for one slot: 1051 + 4 wide, 765 - 10 high.
        AssertConnected(main, 1055, 755)
        Assert.IsType(Of MachineKindSingle)(Layout(main))
        AssertIdentity(main, f, "SIMU-S01", "R01")
        Dim cell As SlotOutputSingle = DirectCast(Cells(main).Single().Value, SlotOutputSingle)
        Assert.Equal(1, cell.GetSlotNo)
        Assert.Equal(f.Shown(f.Word("READ_VOUT"), "READ_VOUT", "F2", "V"), cell.lbREAD_VOUT_DC.Text)
        Assert.Equal(f.Shown(f.Word("READ_IOUT"), "READ_IOUT", "F2", "A"), cell.lbREAD_IOUT_DC.Text)
        Assert.Equal(f.Shown(f.Word("READ_TEMPERATURE_1"), "READ_TEMPERATURE_1", "F2", "ºC", True), cell.lbREAD_TEMPERATURE_1_DC.Text)
        Assert.Equal(f.Shown(f.Word("READ_FAN_SPEED_1"), "READ_FAN_SPEED_1", "F1", "RPM"), cell.lbREAD_FAN_SPEED_1.Text)
        Assert.Equal(f.Shown(f.Word("IOUT_MAX"), "IOUT_MAX", "F2", "A"), cell.lbIOUT_MAX_DC.Text)
        Assert.Equal(f.Shown(f.Word("IOUT_OC_FAULT_LIMIT"), "IOUT_OC_FAULT_LIMIT", "F2", "A"), cell.lbOC_FL_DC.Text)
        Assert.Equal("FANS", cell.lnklbSTATUS_WORD.Text)
        Assert.Equal("1=FANS", Alarms(main))
        ' For a customer the single layout keeps its alarm table and running status hidden.
        Assert.False(LeftPanel(main).TableLayoutPanelAlarm.Visible)
        Assert.False(LeftPanel(main).PanelRunningStatus.Visible)
    End Sub

    ' Five slots, module A2 in slots 1-3, the two-output module BC in slot 4, A1 in slot 5.
    ' States: 4-2 has STATUS_WORD 0x8020 (Overvoltage and VOUT; Overvoltage comes first in the prompt
    ' order); 5 has no status bit but IOUT 10.50 A above its IOUT_MAX 10.00 A, so "Overload".
    <Fact>
    Public Sub ConnectsToTheFiveSlotUnit()
        Dim f As New UnitFile("multi")
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")

        ' SetMainSize for 2 to 9 slots: 551 + 125 * 5 + 4 wide.
        AssertConnected(main, 1180, 755)
        Assert.IsType(Of MachineKindImageObjectLayer)(Layout(main))
        AssertIdentity(main, f, "SIMU-M5A5", "A2-BC-A1 R02")
        AssertRunningStatus(main, f)
        AssertModuleCells(main, f, "1:PAGE_01", "4-1:PAGE_04/PHASE_00", "4-2:PAGE_04/PHASE_01", "5:PAGE_05")
        Assert.Equal("1=OK, 4-1=OK, 4-2=Overvoltage, 5=Overload", Alarms(main))
        Assert.False(main.miPFC.Visible)
    End Sub

    ' 14 slots in two rows (slots 1-8 below, 9-14 above); modules A2 A2 A1 AB A2 A2 start at
    ' slots 1, 4, 7, 8, 9, 12. States from STATUS_WORD: 4 has 0x0004 (Temperature), 7 has 0x0040
    ' (OFF), 12 has 0x8008 (Undervoltage before VOUT).
    <Fact>
    Public Sub ConnectsToTheFourteenSlotUnit()
        Dim f As New UnitFile("double")
        Dim main As frmMain = UnitHarness.Connect(m_h, "double")

        ' SetMainSize above 9 slots: the 8-slot width 551 + 125 * 8 + 4, 865 - 10 high.
        AssertConnected(main, 1555, 855)
        Assert.IsType(Of MachineKindDoubleObjectLayer)(Layout(main))
        AssertIdentity(main, f, "SIMU-LDAD", "A2-A2-A1-AB-A2-A2 R03")
        AssertRunningStatus(main, f)
        AssertModuleCells(main, f, "1:PAGE_01", "4:PAGE_04", "7:PAGE_07", "8-1:PAGE_08/PHASE_00", "8-2:PAGE_08/PHASE_01",
                          "9:PAGE_09", "12:PAGE_0C")
        Assert.Equal("1=OK, 4=Temperature, 7=OFF, 8-1=OK, 8-2=OK, 9=OK, 12=Undervoltage", Alarms(main))
        Assert.True(Cells(main)("12").Visible)
    End Sub

    ' The single layout's alarm table and running status need a Developer account and developer
    ' mode together.
    <Theory>
    <InlineData("SuperDevelopManager", True, True)>
    <InlineData("SuperDevelopManager", False, False)>
    <InlineData("Advanced", True, False)>
    Public Sub SingleAlarmTableNeedsADeveloperInDeveloperMode(sAccount As String, bDev As Boolean, bShown As Boolean)
        Dim main As frmMain = UnitHarness.Connect(m_h, "single", sAccount, bDev)

        Assert.Equal(bShown, LeftPanel(main).TableLayoutPanelAlarm.Visible)
        Assert.Equal(bShown, LeftPanel(main).PanelRunningStatus.Visible)
        Assert.Equal("1=FANS", Alarms(main))
    End Sub

    ' A Developer in developer mode gets the PFC menu and a PFC title row (page 0: no status bit, and
    ' its IOUT is below the fixed IOUT_MAX) above the module rows.
    <Fact>
    Public Sub DeveloperModeAddsThePFCRowAndMenu()
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi", "SuperDevelopManager", True)

        Assert.True(main.miPFC.Visible)
        Assert.Equal("PFC=OK, 1=OK, 4-1=OK, 4-2=Overvoltage, 5=Overload", Alarms(main))
    End Sub

    ' A model name without the space-separated parts, or whose module codes end in a
    ' separator, gives no slot amount.
    <Theory>
    <InlineData("SIMU-S01", "")>
    <InlineData("SIMU-M5A5 A2-BC-A1- R02", "INCORRECT MODEL NAME FORMAT")>
    Public Sub ConnectRefusesAModelNameWithoutSlotAmount(ByVal sModel As String, ByVal sFormatError As String)
        UnitHarness.Prepare(m_h, "single")
        SetRow("MFR_MODEL", {CByte(sModel.Length)}.Concat(Encoding.ASCII.GetBytes(StrReverse(sModel))).ToArray())
        Dim main As frmMain = UnitHarness.Start(m_h)

        Dim shown As List(Of ShownDialog) = UnitHarness.ClickConnect(main)

        Assert.Equal({sFormatError, "INCORRECT SLOT AMOUNT"}.Where(Function(t) t <> ""), shown.Select(Function(d) d.Text))
        Assert.All(shown, Sub(d) Assert.Equal("Error!", d.Caption))
        Assert.False(g_GW.m_bIsComPortOpen)
        Assert.Equal("STATUS : DISCONNECTED", main.lbTsStatus.Text)
        Assert.True(main.btnConn.Enabled)
        Assert.Empty(UnitHarness.Find(Of MachineKindBase)(main))
    End Sub

    ' Without the model's command list only MFR_MODEL and the adapter commands are in use, so
    ' the device search stops at its first command.
    <Fact>
    Public Sub ConnectWithoutTheModelsCommandListStops()
        UnitHarness.Prepare(m_h, "single")
        File.Delete(Path.Combine(m_h.Folder, "SIMU-S01.xml"))
        Dim main As frmMain = UnitHarness.Start(m_h)

        Dim shown As List(Of ShownDialog) = UnitHarness.ClickConnect(main)

        Assert.Equal({"Command list「SIMU-S01.xml」not exist!" & vbNewLine & "Please adding the list file in the folder.",
                      "CAPABILITY" & vbCrLf & "Command Not Support."}, shown.Select(Function(d) d.Text))
        Assert.Equal("STATUS : DISCONNECTED", main.lbTsStatus.Text)
        Assert.True(main.btnConn.Enabled)
    End Sub

    ' A multi-slot unit whose slot status lacks bit 0 (the PFC) is not searched further.
    <Fact>
    Public Sub ConnectStopsWhenThePFCIsMissing()
        UnitHarness.Prepare(m_h, "multi")
        Dim iSlots As Integer = CInt(New UnitFile("multi").Word("READ_SLOT_STATUS")) And Not 1
        SetRow("READ_SLOT_STATUS", {CByte(iSlots And &HFF), CByte(iSlots >> 8)})
        Dim main As frmMain = UnitHarness.Start(m_h)

        Dim shown As List(Of ShownDialog) = UnitHarness.ClickConnect(main)

        Assert.Equal("PFC is disconnected!", shown.Single().Text)
        Assert.Equal("STATUS : DISCONNECTED", main.lbTsStatus.Text)
        Assert.True(main.btnConn.Enabled)
    End Sub

    ' The simulated unit answers READ_VOUT with what VOUT_COMMAND last wrote; readings of the
    ' single layout are taken on every second pass of the poll timer.
    <Fact>
    Public Sub PollingShowsAChangedReading()
        Dim f As New UnitFile("single")
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")
        Dim cell As OutputBase = Cells(main)("1")
        Dim decRaw As Decimal = f.Word("READ_VOUT") + 50
        Dim sExpected As String = f.Shown(decRaw, "READ_VOUT", "F2", "V")
        Assert.NotEqual(sExpected, cell.lbREAD_VOUT_DC.Text)

        Assert.Equal(1, New AppCmdSetSingle().VOUT_COMMAND_W(decRaw))

        WaitFor(Function() cell.lbREAD_VOUT_DC.Text = sExpected)
        Assert.Equal("STATUS : CONNECTED", main.lbTsStatus.Text)
    End Sub

    ' Each module is read in its own page; a VOUT_COMMAND written in page 5 changes that
    ' module's GET_MODULE_STATUS reply only.
    <Fact>
    Public Sub PollingReadsEachModuleInItsPage()
        Dim f As New UnitFile("multi")
        Dim main As frmMain = UnitHarness.Connect(m_h, "multi")
        Dim cells As Dictionary(Of String, OutputBase) = ConnectMonitorTests.Cells(main)
        Dim decRaw As Decimal = f.ModuleReadings("PAGE_05")(1) + 100
        Dim sExpected As String = f.Shown(decRaw, "READ_VOUT", "F2", "V")

        Dim cmd As New AppCmdSetMulti()
        Assert.Equal(1, cmd.PAGE(5))
        Assert.Equal(1, cmd.VOUT_COMMAND_W(decRaw))

        WaitFor(Function() cells("5").lbREAD_VOUT_DC.Text = sExpected)
        Assert.Equal(f.Shown(f.ModuleReadings("PAGE_01")(1), "READ_VOUT", "F2", "V"), cells("1").lbREAD_VOUT_DC.Text)
        Assert.Equal("STATUS : CONNECTED", main.lbTsStatus.Text)
    End Sub

    ' Disconnect closes the port, stops polling and hides the layout; connecting again builds
    ' the layout anew, also for another unit on the port.
    <Fact>
    Public Sub DisconnectClosesThePortAndConnectingAgainWorks()
        Dim f As New UnitFile("single")
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")
        Dim kind As MachineKindBase = Layout(main)

        Using w As New DialogWatcher()
            ProgramHarness.Click(main.btnDisConn)
            Assert.Empty(w.Shown)
        End Using

        Assert.False(g_GW.m_bIsComPortOpen)
        Assert.False(main.Timer_ScanAddr.Enabled)
        Assert.False(kind.Visible)
        Assert.Equal("STATUS : DISCONNECTED", main.lbTsStatus.Text)
        Assert.True(main.btnConn.Enabled)
        Assert.False(main.btnDisConn.Enabled)

        Assert.Empty(UnitHarness.ClickConnect(main))

        AssertConnected(main, 1055, 755)
        Assert.True(kind.IsDisposed)
        AssertIdentity(main, f, "SIMU-S01", "R01")

        ProgramHarness.Click(main.btnDisConn)
        File.Copy(Path.Combine(UnitHarness.UnitsFolder, "multi", "TestSimulationMode.txt"), Path.Combine(m_h.Folder, "TestSimulationMode.txt"), True)
        g_GW = New PMBus_Middleware.C_IO
        Assert.Empty(UnitHarness.ClickConnect(main))

        AssertConnected(main, 1180, 755)
        Assert.IsType(Of MachineKindImageObjectLayer)(Layout(main))
        AssertIdentity(main, New UnitFile("multi"), "SIMU-M5A5", "A2-BC-A1 R02")
    End Sub

    ' Closing the main window while a pass runs ends the program's message loop (run here as
    ' My.Application runs it) as closing after Disconnect does: nothing throws, the port is closed and
    ' the closed window's default instance is not made anew (its timer would tick with no layout).
    <Fact>
    Public Sub ClosingWhileAPassRunsEndsTheProgram()
        Dim main As frmMain = UnitHarness.Connect(m_h, "single")
        Using w As New DialogWatcher(), closer As New System.Windows.Forms.Timer With {.Interval = 1}, limit As New System.Windows.Forms.Timer With {.Interval = 15000}
            ' As the user's click does, the close comes as a message, which the pass's own pump handles.
            Dim close As New MethodInvoker(Sub()
                                               If GlobalData.bIsDeviceSearching Then main.Close() Else closer.Start()
                                           End Sub)
            AddHandler closer.Tick, Sub()
                                        If GlobalData.bIsDeviceSearching Then
                                            closer.Stop()
                                            main.BeginInvoke(close)
                                        End If
                                    End Sub
            AddHandler limit.Tick, Sub() Throw New TimeoutException("The program did not end.")
            ' Once the window is closed no timer of the test may wake the loop, as none would wake the program's.
            AddHandler main.FormClosed, Sub() w.Dispose()
            closer.Start()
            limit.Start()
            Application.Run(New ApplicationContext(main))
            Assert.Empty(w.Shown)
        End Using
        Assert.True(main.IsDisposed)
        Assert.Same(main, PMBus_Software.My.MyProject.Forms.m_frmMain)
        Assert.False(g_GW.m_bIsComPortOpen)
    End Sub

End Class
