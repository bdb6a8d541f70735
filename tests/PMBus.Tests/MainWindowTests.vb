Imports PMBus_Software
Imports Xunit

''' <summary>
''' The main window as the start opens it after a "System GUI" login: the gateway made in the
''' working folder first, then the default instance of frmMain shown.
''' </summary>
<Collection("Globals")>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly m_h As New ProgramHarness()
    Private ReadOnly m_main As frmMain

    Public Sub New()
        Try
            Dim login As New frmLogin(New UserAccount)
            login.Show()
            login.tbPassword.Text = "Admin"
            ProgramHarness.Click(login.btnLogin)
            g_GW = New PMBus_Middleware.C_IO
            m_main = PMBus_Software.My.MyProject.Forms.frmMain
            m_main.Show()
        Catch
            ' xunit does not dispose a test class whose constructor failed.
            m_h.Dispose()
            Throw
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_h.Dispose()
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithItsToolbarReadyToConnect()
        Assert.Equal("Configurable Power Management System v03.16", m_main.Text)
        Assert.Equal(System.IO.Ports.SerialPort.GetPortNames(), m_main.cbConnector.Items.Cast(Of String)())
        Assert.Equal({"GPIO Mode", "Default Mode", "Change Mode"}, m_main.cbAddrMode.Items.Cast(Of String)())
        Assert.Equal("Default Mode", m_main.cbAddrMode.Text)
        Assert.Equal(CDec(&H57), m_main.nudAdapAddr.Value)
        Assert.False(m_main.nudAdapAddr.Enabled)
        Assert.True(m_main.btnConn.Enabled)
        Assert.False(m_main.btnDisConn.Enabled)
        Assert.True(m_main.miAbout.Enabled)
        Assert.False(m_main.miModule.Enabled)
    End Sub

    <Fact>
    Public Sub AddressModeSetsTheSpinner()
        m_main.cbAddrMode.SelectedIndex = 0
        Assert.Equal(CDec(&H50), m_main.nudAdapAddr.Value)
        Assert.True(m_main.nudAdapAddr.Enabled)

        m_main.nudAdapAddr.Value = &H60
        m_main.cbAddrMode.SelectedIndex = 2
        Assert.Equal(CDec(&H57), m_main.nudAdapAddr.Value)
        Assert.True(m_main.nudAdapAddr.Enabled)

        m_main.cbAddrMode.SelectedIndex = 1
        Assert.Equal(CDec(&H57), m_main.nudAdapAddr.Value)
        Assert.False(m_main.nudAdapAddr.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectWithoutAPortAsksForOne()
        m_main.cbConnector.SelectedIndex = -1

        Using w As New DialogWatcher()
            ProgramHarness.Click(m_main.btnConn)
            Assert.Equal("Please check your COM port.", w.Only.Text)
        End Using

        Assert.True(m_main.btnConn.Enabled)
    End Sub

    ''' <summary>
    ''' The spinner is checked after the port opens and before anything is sent: over 0x7F it is
    ''' clamped; in GPIO mode it must be a multiple of 8, and the message offers the neighbours that
    ''' stay within 0x7F. The connect is refused and the toolbar is back to disconnected.
    ''' </summary>
    <Theory>
    <InlineData(2, &H80, &H7F, "The value of the adapter address cannot be greater than 0x7F.")>
    <InlineData(0, &H53, &H53, "The value of the adapter address is incorrect." & vbCrLf & "0x50 or 0x58 is recommended." & vbCrLf & "Please try again.")>
    <InlineData(0, &H7B, &H7B, "The value of the adapter address is incorrect." & vbCrLf & "0x78 is recommended." & vbCrLf & "Please try again.")>
    Public Sub ConnectRefusesAnIllegalAdapterAddress(iMode As Integer, iValue As Integer, iAfter As Integer, sMessage As String)
        m_h.MakePort()
        m_main.cbConnector.Items.Add("COM1")
        m_main.cbConnector.SelectedItem = "COM1"
        m_main.cbAddrMode.SelectedIndex = iMode
        m_main.nudAdapAddr.Value = iValue

        Using w As New DialogWatcher()
            ProgramHarness.Click(m_main.btnConn)
            Assert.Equal(sMessage, w.Only.Text)
            Assert.Equal("Error!", w.Only.Caption)
        End Using

        Assert.Equal(CDec(iAfter), m_main.nudAdapAddr.Value)
        Assert.False(g_GW.m_bIsComPortOpen)
        Assert.True(m_main.btnConn.Enabled)
        Assert.False(m_main.btnDisConn.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBox()
        Using w As New DialogWatcher()
            ProgramHarness.Click(m_main.miAbout)
            Assert.IsType(Of frmAbout)(w.Only.Form)
            Assert.Equal("About", w.Only.Caption)
            Assert.Contains("Application revision release version v03.16", w.Only.Text)
            Assert.Contains("Copyright © 2022 Northwind Power Co." & vbCrLf & "All Rights Reserved.", w.Only.Text)
        End Using
    End Sub

End Class
