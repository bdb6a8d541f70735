Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports PMBus_Middleware
Imports PMBus_Software

''' <summary>
''' A fresh working folder for one test of the program: the program reads its ".\" files
''' (Config.txt, TestManageMode.txt, ...) from the current directory, so the folder becomes it, and
''' the process-wide globals the program keeps are reset. Dispose closes the forms and the port left
''' open, restores the directory and deletes the folder. Tests using it belong to the "Globals"
''' collection.
''' </summary>
Friend NotInheritable Class ProgramHarness
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "sw-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_sOldDir As String = Environment.CurrentDirectory
    Private m_socat As Process

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        ' C_IO's ManageMode only ever sets these flags.
        IS_SIMULATION_MODE = False
        IS_MONITOR_MODE = False
        IS_DEVELOPER_MODE = False
        g_GW = Nothing
        g_UserLevel = ""
        sAdapAddr = "57"
    End Sub

    ''' <summary>
    ''' Writes a file of the working folder, one line per entry.
    ''' </summary>
    Public Sub WriteFile(ByVal sName As String, ParamArray sLines() As String)
        File.WriteAllLines(Path.Combine(Folder, sName), sLines)
    End Sub

    Public Sub MakePort()
        m_socat = StartPort(Folder)
    End Sub

    ''' <summary>
    ''' Makes the port COM1 in sFolder: one end of a socat pty pair (the other end is COM1.peer).
    ''' Mono opens it with stubs/ptyfix.so preloaded, as tests/run.sh does. -T 120 ends socat after
    ''' two idle minutes, should a crashed run leave it behind.
    ''' </summary>
    Public Shared Function StartPort(ByVal sFolder As String) As Process
        Dim info As New ProcessStartInfo("socat", $"-T 120 pty,raw,echo=0,link={sFolder}/COM1 pty,raw,echo=0,link={sFolder}/COM1.peer")
        info.UseShellExecute = False
        Dim socat As Process = Process.Start(info)
        For i As Integer = 1 To 100
            If File.Exists(Path.Combine(sFolder, "COM1")) Then Exit For
            Thread.Sleep(50)
        Next
        Return socat
    End Function

    ''' <summary>
    ''' Clicks a Button or ToolStripItem as the user would, then lets queued window messages run.
    ''' A Button on a tab page that is not selected cannot be clicked.
    ''' </summary>
    Public Shared Sub Click(ByVal item As Object)
        If TypeOf item Is ToolStripItem Then
            DirectCast(item, ToolStripItem).PerformClick()
        Else
            DirectCast(item, Button).PerformClick()
        End If
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If g_GW IsNot Nothing Then g_GW.Delta_TED_CloseComPort()
        g_GW = Nothing
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        ' Setting a default instance to Nothing disposes it, so the next test gets a new one.
        PMBus_Software.My.MyProject.Forms.frmMain = Nothing
        Environment.CurrentDirectory = m_sOldDir
        If m_socat IsNot Nothing Then
            If Not m_socat.HasExited Then m_socat.Kill()
            m_socat.WaitForExit()
        End If
        Directory.Delete(Folder, True)
    End Sub

End Class

''' <summary>
''' One modal dialog the watcher saw: its title and its text (a message box's message, or else the
''' Text of every control in it, one per line).
''' </summary>
Friend Class ShownDialog
    Public Caption As String
    Public Text As String
    Public Form As Form
End Class

''' <summary>
''' While it lives, closes every modal dialog (MsgBox or ShowDialog) that opens on this thread and
''' records it in Shown. A WinForms Timer ticks inside the dialog's own modal loop, so the code under
''' test may block in ShowDialog. OnDialog(Of T) lets a test act on a dialog of type T instead (it
''' must close or hide the dialog itself, e.g. by a click).
''' </summary>
Friend NotInheritable Class DialogWatcher
    Implements IDisposable

    Public ReadOnly Shown As New List(Of ShownDialog)
    Private ReadOnly m_handlers As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly m_seen As New HashSet(Of Form)
    Private WithEvents m_timer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        m_timer.Start()
    End Sub

    Public Sub OnDialog(Of T As Form)(ByVal action As Action(Of T))
        m_handlers(GetType(T)) = Sub(f) action(DirectCast(f, T))
    End Sub

    ''' <summary>
    ''' The only dialog seen; fails when there was none or more than one.
    ''' </summary>
    Public ReadOnly Property Only As ShownDialog
        Get
            Return Shown.Single()
        End Get
    End Property

    Private Sub m_timer_Tick(sender As Object, e As EventArgs) Handles m_timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse m_seen.Contains(f) Then Continue For
            m_seen.Add(f)
            Shown.Add(New ShownDialog With {.Caption = f.Text, .Text = TextOf(f), .Form = f})
            If m_handlers.ContainsKey(f.GetType()) Then
                m_handlers(f.GetType())(f)
            Else
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mono's message box is a form that paints its message itself from a private field.
    ''' </summary>
    Private Shared Function TextOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If field IsNot Nothing Then Return CStr(field.GetValue(f))
        Dim lines As New List(Of String)
        AddTexts(f, lines)
        Return String.Join(vbLf, lines)
    End Function

    Private Shared Sub AddTexts(ByVal parent As Control, ByVal lines As List(Of String))
        For Each c As Control In parent.Controls
            If c.Text <> "" Then lines.Add(c.Text)
            AddTexts(c, lines)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Stop()
        m_timer.Dispose()
    End Sub

End Class
