Imports System.IO
Imports PMBus_Middleware
Imports Xunit

''' <summary>
''' The middleware's jobs through C_IO in simulation mode. Each test gets its own working folder
''' (a copy of data/mw with TestManageMode.txt and TestSimulationMode.txt) holding its own port
''' COM1, a pty pair made by socat; the pty opens under Mono with stubs/ptyfix.so preloaded
''' (tests/run.sh sets LD_PRELOAD). C_IO reads ".\name" files from the current directory and keeps
''' its modes in process-wide flags, so these tests share the "Globals" collection and never run
''' in parallel with other tests that change them.
''' </summary>
<Collection("Globals")>
Public Class MiddlewareTests
    Implements IDisposable

    Private ReadOnly m_sOldDir As String = Environment.CurrentDirectory
    Private ReadOnly m_sDir As String = Path.Combine(Path.GetTempPath(), "mw-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_socat As Process
    Private m_io As C_IO

    Public Sub New()
        ' Without stubs/ptyfix.so the port would not open, or a read would end in a MsgBox that
        ' blocks the run.
        If Not ("" & Environment.GetEnvironmentVariable("LD_PRELOAD")).Contains("ptyfix.so") Then
            Throw New InvalidOperationException("Run the tests with tests/run.sh (it preloads stubs/ptyfix.so).")
        End If
        Directory.CreateDirectory(m_sDir)
        Dim sData As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "mw")
        For Each sFile As String In Directory.GetFiles(sData)
            File.Copy(sFile, Path.Combine(m_sDir, Path.GetFileName(sFile)))
        Next

        m_socat = ProgramHarness.StartPort(m_sDir)

        Environment.CurrentDirectory = m_sDir
        ' ManageMode only ever sets the flags, so a fresh C_IO starts from cleared ones.
        IS_SIMULATION_MODE = False
        IS_MONITOR_MODE = False
        IS_DEVELOPER_MODE = False
    End Sub

    ''' <summary>
    ''' A C_IO built in the working folder, with these command IDs in use and COM1 open.
    ''' </summary>
    Private Function OpenIO(ParamArray sIDs() As String) As C_IO
        m_io = New C_IO()
        Dim listIDs As New Collection
        For Each sID As String In sIDs
            listIDs.Add(sID)
        Next
        m_io.C_CommandSet.Delta_TED_LoadInUseCommand(listIDs)
        m_io.m_sPortName = "com1"
        m_io.Delta_TED_OpenComPort()
        Return m_io
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If m_io IsNot Nothing Then m_io.Delta_TED_CloseComPort()
        Environment.CurrentDirectory = m_sOldDir
        IS_SIMULATION_MODE = False
        IS_MONITOR_MODE = False
        If Not m_socat.HasExited Then m_socat.Kill()
        m_socat.WaitForExit()
        Directory.Delete(m_sDir, True)
    End Sub

    Private Function Row(ByVal sName As String) As String()
        Dim sLine As String = File.ReadAllLines(Path.Combine(m_sDir, "TestSimulationMode.txt")).First(Function(s) s.StartsWith(sName & " "))
        Return sLine.Split(","c).Select(Function(s) s.Trim()).ToArray()
    End Function

    <Fact>
    Public Sub ReadReturnsTheValueOfItsSimulatedReply()
        Dim io As C_IO = OpenIO("READ_VOUT")
        Dim decVoltage As Decimal

        Dim sErr As String = io.MEG2K1X1Function.READ_VOUT(&H57, &H80, &H3, decVoltage, False, False)

        Assert.Equal("", sErr)
        Assert.Equal(1000D, decVoltage)
    End Sub

    <Fact>
    Public Sub VoutCommandWriteRewritesItsRowAndTheReadVoutRow()
        Dim io As C_IO = OpenIO("READ_VOUT", "VOUT_COMMAND", "GET_MODULE_STATUS")
        Dim decVoltage As Decimal = 1200D

        Assert.Equal("", io.MEG2K1X1Function.VOUT_COMMAND(&H57, &H80, &H2, decVoltage, False, True))
        Assert.Equal("", io.MEG2K1X1Function.READ_VOUT(&H57, &H80, &H3, decVoltage, False, False))

        Assert.Equal(1200D, decVoltage)
        Assert.Equal({"READ_VOUT", "57", "80", "03", "00", "B0", "04", "78", "65"}, Row("READ_VOUT"))
        Assert.Equal({"VOUT_COMMAND", "57", "80", "03", "00", "B0", "04", "78", "65"}, Row("VOUT_COMMAND"))
        ' The module status row follows too: its output voltage word and CRC are rewritten.
        Dim baWord As BitArray = Nothing
        Dim baStatus(6) As BitArray
        Dim decRead(2) As Decimal
        Assert.Equal("", io.MEG2K1X1Function.GET_MODULE_STATUS(&H57, &H80, &H7, baWord, baStatus, decRead, False, False))
        Assert.Equal(1200D, decRead(1))
    End Sub

    ' A closed port is reported as such, also before any reply has come.
    <Fact>
    Public Sub ClosedPortGivesComPortIsClosed()
        Dim io As C_IO = OpenIO("READ_VOUT")
        Dim decVoltage As Decimal
        io.Delta_TED_CloseComPort()
        Assert.Equal("READ_VOUT" & vbCrLf & "Error : Com Port Is Closed.", io.MEG2K1X1Function.READ_VOUT(&H57, &H80, &H3, decVoltage, False, False))
        io.Delta_TED_OpenComPort()
        Assert.Equal("", io.MEG2K1X1Function.READ_VOUT(&H57, &H80, &H3, decVoltage, False, False))
        io.Delta_TED_CloseComPort()

        Dim sErr As String = io.MEG2K1X1Function.READ_VOUT(&H57, &H80, &H3, decVoltage, False, False)

        Assert.Equal("READ_VOUT" & vbCrLf & "Error : Com Port Is Closed.", sErr)
    End Sub

    <Fact>
    Public Sub DeviceErrorByteGivesItsErrorCodeDescription()
        Dim io As C_IO = OpenIO("READ_VIN")
        Dim decVoltage As Decimal = 5D

        Dim sErr As String = io.MEG2K1X1Function.READ_VIN(&H57, &H80, &H3, decVoltage, False, False)

        Assert.Equal("READ_VIN" & vbCrLf & "Error : Invalid data", sErr)
        Assert.Equal(5D, decVoltage)
    End Sub

    <Fact>
    Public Sub CommandNotInUseGivesCommandNotSupport()
        Dim io As C_IO = OpenIO("READ_VOUT")
        Dim decCurrent As Decimal

        Dim sErr As String = io.MEG2K1X1Function.READ_IIN(&H57, &H80, &H3, decCurrent, False, False)

        Assert.Equal("READ_IIN" & vbCrLf & "Command Not Support.", sErr)
    End Sub

    <Fact>
    Public Sub ReplyWithWrongCrcGivesAckCrcError()
        Dim io As C_IO = OpenIO("READ_TEMPERATURE_1")
        Dim decTemperature As Decimal

        Dim sErr As String = io.MEG2K1X1Function.READ_TEMPERATURE_1(&H57, &H80, &H3, decTemperature, False, False)

        Assert.Equal("READ_TEMPERATURE_1" & vbCrLf & "Error : Ack Packet CRC Error.", sErr)
    End Sub

    <Fact>
    Public Sub BlockReadGivesTheReplyTextReversedAndTrimmed()
        Dim io As C_IO = OpenIO("MFR_MODEL")
        Dim sModel As String = ""

        Assert.Equal("", io.MEG2K1X1Function.MFR_MODEL(&H57, &H80, &H7, sModel, False, False))

        Assert.Equal("PSU-TEST-01", sModel)
    End Sub

    ' A settings row without a value is skipped.
    <Fact>
    Public Sub MonitorModeAppendsSentAndReceivedFrames()
        File.WriteAllText(Path.Combine(m_sDir, "TestManageMode.txt"), "MODE,VALUE" & vbCrLf & "TestDeveloperMode" & vbCrLf & "TestMonitorMode,1" & vbCrLf & "TestSimulationMode,1" & vbCrLf)
        Dim io As C_IO = OpenIO("READ_VOUT")
        Dim decVoltage As Decimal

        Assert.Equal("", io.MEG2K1X1Function.READ_VOUT(&H57, &H80, &H3, decVoltage, False, False))

        Dim sLog As String = File.ReadAllText(Path.Combine(m_sDir, "TestMonitorMode.txt"))
        Assert.Contains("Send......" & "READ_VOUT".PadRight(24) & "57 80 03 8B 51 2F" & vbCrLf, sLog)
        Assert.Contains("Receive..." & New String("."c, 24) & "57 80 03 00 E8 03 02 67 " & vbCrLf, sLog)
    End Sub

End Class
