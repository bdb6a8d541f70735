Imports System.IO
Imports PMBus_Software

''' <summary>
''' The program against one simulated unit of stubs/units, prepared as stubs/start.sh does: the
''' unit's TestSimulationMode.txt, TestManageMode.txt turning on simulation mode (and developer mode
''' when asked), the per-model command lists and the pictures (each also under the literal name
''' ".\x.jpg", which libgdiplus opens as given).
''' </summary>
Friend NotInheritable Class UnitHarness

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The repository's stubs/units, found by walking up from the test output folder.
    ''' </summary>
    Public Shared ReadOnly Property UnitsFolder As String
        Get
            Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            While Not Directory.Exists(Path.Combine(dir.FullName, "stubs", "units"))
                dir = dir.Parent
            End While
            Return Path.Combine(dir.FullName, "stubs", "units")
        End Get
    End Property

    ''' <summary>
    ''' Fills the working folder for the unit ("single", "multi" or "double").
    ''' </summary>
    Public Shared Sub Prepare(ByVal h As ProgramHarness, ByVal sUnit As String, Optional ByVal bDev As Boolean = False)
        File.Copy(Path.Combine(UnitsFolder, sUnit, "TestSimulationMode.txt"), Path.Combine(h.Folder, "TestSimulationMode.txt"))
        If bDev Then
            h.WriteFile("TestManageMode.txt", "Item,Value", "TestSimulationMode,1", "TestDeveloperMode,1")
        Else
            h.WriteFile("TestManageMode.txt", "Item,Value", "TestSimulationMode,1")
        End If
        For Each f As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "SIMU-*.xml")
            File.Copy(f, Path.Combine(h.Folder, Path.GetFileName(f)))
        Next
        For Each f As String In Directory.GetFiles(UnitsFolder, "*.jpg")
            File.Copy(f, Path.Combine(h.Folder, Path.GetFileName(f)))
            ' Not File.Copy: MONO_IOMAP would turn the backslash into a folder separator.
            Using cp As Process = Process.Start(New ProcessStartInfo("cp", $"""{f}"" "".\{Path.GetFileName(f)}""") With {.UseShellExecute = False, .WorkingDirectory = h.Folder})
                cp.WaitForExit()
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Prepare, then Start.
    ''' </summary>
    Public Shared Function OpenMain(ByVal h As ProgramHarness, ByVal sUnit As String, Optional ByVal sAccount As String = "Admin", Optional ByVal bDev As Boolean = False) As frmMain
        Prepare(h, sUnit, bDev)
        Return Start(h, sAccount)
    End Function

    ''' <summary>
    ''' On a prepared folder (g_GW reads the unit's rows when it is made here): makes the port, logs
    ''' in through frmLogin (the default accounts' password is their name), makes g_GW and shows the
    ''' default frmMain with COM1 chosen, not yet connected.
    ''' </summary>
    Public Shared Function Start(ByVal h As ProgramHarness, Optional ByVal sAccount As String = "Admin") As frmMain
        h.MakePort()
        Dim login As New frmLogin(New UserAccount)
        login.Show()
        login.tbAccount.Text = sAccount
        login.tbPassword.Text = sAccount
        ProgramHarness.Click(login.btnLogin)
        g_GW = New PMBus_Middleware.C_IO
        Dim main As frmMain = PMBus_Software.My.MyProject.Forms.frmMain
        main.Show()
        main.cbConnector.Items.Add("COM1")
        main.cbConnector.SelectedItem = "COM1"
        Return main
    End Function

    ''' <summary>
    ''' Clicks Connect (the first device search runs inside the click) and returns the dialogs that
    ''' opened meanwhile, each already closed.
    ''' </summary>
    Public Shared Function ClickConnect(ByVal main As frmMain) As List(Of ShownDialog)
        Using w As New DialogWatcher()
            ProgramHarness.Click(main.btnConn)
            Return w.Shown
        End Using
    End Function

    ''' <summary>
    ''' OpenMain, then Connect; fails with their texts when any dialog opened on the way.
    ''' </summary>
    Public Shared Function Connect(ByVal h As ProgramHarness, ByVal sUnit As String, Optional ByVal sAccount As String = "Admin", Optional ByVal bDev As Boolean = False) As frmMain
        Dim main As frmMain = OpenMain(h, sUnit, sAccount, bDev)
        Dim shown As List(Of ShownDialog) = ClickConnect(main)
        If shown.Count > 0 Then
            Throw New InvalidOperationException("Connect showed: " & String.Join(" | ", shown.Select(Function(d) d.Caption & ": " & d.Text)))
        End If
        Return main
    End Function

    ''' <summary>
    ''' Every control of type T inside root, in layout order.
    ''' </summary>
    Public Shared Function Find(Of T As System.Windows.Forms.Control)(ByVal root As System.Windows.Forms.Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As System.Windows.Forms.Control In root.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(Find(Of T)(c))
        Next
        Return found
    End Function

End Class
