Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports PMBus_Software
Imports Xunit

''' <summary>
''' The start (My.Application's Startup event), the login dialog and account management, each in a
''' fresh working folder, so UserAccount starts from the default accounts it writes to Config.txt.
''' </summary>
<Collection("Globals")>
Public Class AccountTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so each test gets its own harness
    ''' and working folder, and Dispose releases them when the test ends.
    ''' </summary>
    Private ReadOnly m_h As New ProgramHarness()

    Public Sub Dispose() Implements IDisposable.Dispose
        m_h.Dispose()
    End Sub

    ''' <summary>
    ''' Raises the program's Startup event as the application framework does before it creates the
    ''' main form; False means the program ends there.
    ''' </summary>
    Private Shared Function RunStartup() As Boolean
        ' OnStartup is a protected member of WindowsFormsApplicationBase, so it is reached by
        ' reflection with non-public instance binding; it raises the Startup event and returns
        ' False when a handler cancels the start.
        Dim onStartup As MethodInfo = GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' An empty argument list stands for a start with no command-line arguments.
        Return CBool(onStartup.Invoke(PMBus_Software.My.MyProject.Application, {New StartupEventArgs(New ReadOnlyCollection(Of String)({}))}))
    End Function

    ''' <summary>
    ''' Both text boxes are filled before the click because the login button's handler reads them at
    ''' that moment.
    ''' </summary>
    Private Shared Sub SubmitLogin(ByVal login As frmLogin, ByVal sAccount As String, ByVal sPassword As String)
        login.tbAccount.Text = sAccount
        login.tbPassword.Text = sPassword
        ProgramHarness.Click(login.btnLogin)
    End Sub

    ''' <summary>
    ''' ManageAccount as the start opens it: after a login of this account on the same UserAccount.
    ''' </summary>
    Private Shared Function OpenManageAccount(ByVal sAccount As String) As ManageAccount
        ' One UserAccount is shared by the login and the management form, so ManageAccount acts
        ' for the account that just logged in, with that account's level and rights.
        Dim ua As New UserAccount
        Dim login As New frmLogin(ua)
        login.Show()
        ' The default accounts use their own name as password, for example Admin with Admin.
        SubmitLogin(login, sAccount, sAccount)
        Assert.True(login.LoginOK)
        Dim manage As New ManageAccount(ua)
        manage.Show()
        Return manage
    End Function

    Private Shared Function CanLogIn(ByVal sAccount As String, ByVal sPassword As String, Optional ByRef sLevel As String = "") As Boolean
        ' A separate UserAccount is built for each check, so the result reflects what the forms
        ' saved to the account file rather than their in-memory state.
        Return New UserAccount().CheckLogin(sAccount, sPassword, sLevel)
    End Function

    ' The start with "System GUI" goes on to the main form, with the gateway made.
    <Fact>
    Public Sub SystemGuiLoginGoesOnToTheMainWindow()
        ' The watcher answers the login dialog that the Startup handler opens, as a user would.
        Using w As New DialogWatcher()
            w.OnDialog(Of frmLogin)(Sub(f)
                                        f.tbPassword.Text = "Admin"
                                        ProgramHarness.Click(f.btnLogin)
                                    End Sub)
            Assert.True(RunStartup())
            Assert.Equal("Configurable Power v03.16", w.Only.Caption)
        End Using
        ' Admin's level is Customer, and a gateway exists only on the path that goes on to the
        ' main window.
        Assert.Equal("Customer", g_UserLevel)
        Assert.NotNull(g_GW)
    End Sub

    <Fact>
    Public Sub AccountGuiLoginShowsManageAccountThenEnds()
        Using w As New DialogWatcher()
            w.OnDialog(Of frmLogin)(Sub(f)
                                        ' Choosing the account option routes the start to account
                                        ' management instead of the main window.
                                        f.rbAccountGUI.Checked = True
                                        f.tbPassword.Text = "Admin"
                                        ProgramHarness.Click(f.btnLogin)
                                    End Sub)
            ' False means the start was cancelled, so the program ends after account management,
            ' and Shown(1) is the dialog that follows the login at Shown(0).
            Assert.False(RunStartup())
            Assert.IsType(Of ManageAccount)(w.Shown(1).Form)
        End Using
        Assert.Null(g_GW)
    End Sub

    ' Exit, or closing the dialog without a good login, ends the program.
    <Fact>
    Public Sub ExitEndsTheProgram()
        Using w As New DialogWatcher()
            ' Cancel is clicked with no login attempt, so LoginOK stays False and the start is
            ' cancelled.
            w.OnDialog(Of frmLogin)(Sub(f) ProgramHarness.Click(f.btnCancel))
            Assert.False(RunStartup())
            Assert.False(DirectCast(w.Only.Form, frmLogin).LoginOK)
        End Using
        Assert.Null(g_GW)
    End Sub

    <Fact>
    Public Sub DefaultAccountsLogInWithTheirLevels()
        ' Each pair gives an account, logged in with its name as password, and the level that
        ' login must set.
        For Each pair As String() In {({"Admin", "Customer"}), ({"SuperDevelopManager", "Developer"})}
            Dim login As New frmLogin(New UserAccount)
            login.Show()
            SubmitLogin(login, pair(0), pair(0))
            Assert.True(login.LoginOK)
            ' A good login hides the dialog rather than leaving it open.
            Assert.False(login.Visible)
            Assert.Equal(pair(1), g_UserLevel)
        Next
    End Sub

    <Fact>
    Public Sub WrongPasswordKeepsTheLoginOpenWithItsMessage()
        Dim login As New frmLogin(New UserAccount)
        login.Show()

        ' "admin" differs from "Admin" only in case, so the password comparison is case-sensitive.
        SubmitLogin(login, "Admin", "admin")

        Assert.True(login.Visible)
        Assert.False(login.LoginOK)
        Assert.Equal("User account or password is wrong.", login.lbMsg.Text)
        ' The level stays empty after a failed login.
        Assert.Equal("", g_UserLevel)
    End Sub

    <Fact>
    Public Sub EmptyAccountFileGetsTheDefaultAccounts()
        ' The account file is written empty, and UserAccount must then fall back to its default
        ' accounts.
        m_h.WriteFile("Config.txt")
        Dim sLevel As String = ""
        ' Advanced is the third default account; the count of 3 in the refusal tests relies on
        ' these three.
        Assert.True(CanLogIn("Advanced", "Advanced", sLevel))
        Assert.Equal("Advanced", sLevel)
    End Sub

    ' Create an account; it gets the creator's level and is saved.
    <Fact>
    Public Sub CreatedAccountIsSavedWithTheCreatorsLevel()
        Dim manage As ManageAccount = OpenManageAccount("Admin")
        manage.tbAccount.Text = "Operator7"
        manage.tbPassword.Text = "Pass1234"
        manage.tbConfirmPassword.Text = "Pass1234"

        Using w As New DialogWatcher()
            ProgramHarness.Click(manage.btnCreate)
            ' Success is reported in a message box, while refusals only set a label.
            Assert.Equal("Create account is successful.", w.Only.Text)
        End Using

        ' All three fields are cleared after a successful create.
        Assert.Equal("", manage.tbAccount.Text & manage.tbPassword.Text & manage.tbConfirmPassword.Text)
        Dim sLevel As String = ""
        Assert.True(CanLogIn("Operator7", "Pass1234", sLevel))
        Assert.Equal("Customer", sLevel)
    End Sub

    ''' <summary>
    ''' Each row breaks one rule: an underscore, 3 characters, a 23-character password (the range is
    ''' 4 to 20), a name equal to Admin except for case (so account names are compared without
    ''' case), and unequal passwords.
    ''' </summary>
    <Theory>
    <InlineData("Oper_7", "Pass1234", "Pass1234", "Please use English letters and numbers.")>
    <InlineData("Op7", "Pass1234", "Pass1234", "The length of the string must be between 4 and 20.")>
    <InlineData("Operator7", "Pass1234567890123456789", "Pass1234567890123456789", "The length of the string must be between 4 and 20.")>
    <InlineData("ADMIN", "Pass1234", "Pass1234", "This account is already in use.")>
    <InlineData("Operator7", "Pass1234", "Pass4321", "Inconsistent password.")>
    Public Sub CreateRefusesEachBrokenRuleWithItsMessage(sAccount As String, sPassword As String, sConfirm As String, sMessage As String)
        Dim manage As ManageAccount = OpenManageAccount("Admin")
        manage.tbAccount.Text = sAccount
        manage.tbPassword.Text = sPassword
        manage.tbConfirmPassword.Text = sConfirm

        Using w As New DialogWatcher()
            ProgramHarness.Click(manage.btnCreate)
            ' A refused create opens no dialog; its message goes to lbCreateMsg instead.
            Assert.Empty(w.Shown)
        End Using

        Assert.Equal(sMessage, manage.lbCreateMsg.Text)
        ' The account file still holds only the three default accounts.
        Assert.Equal(3, New UserAccount().GetAccountAmount())
    End Sub

    ' Change the logged-in account's password.
    <Fact>
    Public Sub PasswordChangeIsSavedForTheLoggedInAccount()
        Dim manage As ManageAccount = OpenManageAccount("Advanced")
        ' The update controls sit on TabPage2, which is selected as a user would select it.
        manage.TabControl1.SelectedTab = manage.TabPage2
        manage.tbCurrentPassword.Text = "Advanced"
        manage.tbNewPassword.Text = "Better99"
        manage.tbConfirmNewPassword.Text = "Better99"

        Using w As New DialogWatcher()
            ProgramHarness.Click(manage.btnUpdate)
            Assert.Equal("Update password is successful.", w.Only.Text)
        End Using

        ' Only the logged-in account's password changes, as the untouched Admin login shows.
        Assert.True(CanLogIn("Advanced", "Better99"))
        Assert.False(CanLogIn("Advanced", "Advanced"))
        Assert.True(CanLogIn("Admin", "Admin"))
    End Sub

    <Theory>
    <InlineData("Admin123", "Better99", "Better99", "Incorrect old password.")>
    <InlineData("Advanced", "Better99", "Better98", "Inconsistent new password.")>
    Public Sub PasswordChangeRefusesWrongOldOrUnequalNewPassword(sOld As String, sNew As String, sConfirm As String, sMessage As String)
        ' Either the old password is wrong or the two new ones differ, and in both cases nothing
        ' is saved.
        Dim manage As ManageAccount = OpenManageAccount("Advanced")
        manage.TabControl1.SelectedTab = manage.TabPage2
        manage.tbCurrentPassword.Text = sOld
        manage.tbNewPassword.Text = sNew
        manage.tbConfirmNewPassword.Text = sConfirm

        Using w As New DialogWatcher()
            ProgramHarness.Click(manage.btnUpdate)
            Assert.Empty(w.Shown)
        End Using

        Assert.Equal(sMessage, manage.lbUpdateMsg.Text)
        ' The old password still works, which shows the file was not rewritten.
        Assert.True(CanLogIn("Advanced", "Advanced"))
    End Sub

    ' The manager account deletes an account picked from the list.
    <Fact>
    Public Sub ManagerDeletesAnAccountFromTheList()
        Dim manage As ManageAccount = OpenManageAccount("SuperDevelopManager")
        manage.TabControl1.SelectedTab = manage.TabPage3
        ' The list shows the three default accounts in this order, and the first one is put into
        ' the delete box.
        Assert.Equal({"Admin", "Advanced", "SuperDevelopManager"}, manage.listboxAccountList.Items.Cast(Of String)())
        Assert.Equal("Admin", manage.tbDeleteAccount.Text)
        ' Selecting index 1 puts Advanced into the delete box, and that box is what the delete
        ' acts on.
        manage.listboxAccountList.SelectedIndex = 1

        Using w As New DialogWatcher()
            ProgramHarness.Click(manage.btnDelete)
            Assert.Equal("Delete account is successful.", w.Only.Text)
        End Using

        Assert.Equal({"Admin", "SuperDevelopManager"}, manage.listboxAccountList.Items.Cast(Of String)())
        Assert.False(CanLogIn("Advanced", "Advanced"))
        ' One account less is saved in the file.
        Assert.Equal(2, New UserAccount().GetAccountAmount())
    End Sub

    <Fact>
    Public Sub ManagerCannotDeleteAnUnknownAccount()
        Dim manage As ManageAccount = OpenManageAccount("SuperDevelopManager")
        manage.TabControl1.SelectedTab = manage.TabPage3
        ' A name that is not in the list is typed directly into the delete box.
        manage.tbDeleteAccount.Text = "Nobody1"

        Using w As New DialogWatcher()
            ProgramHarness.Click(manage.btnDelete)
            Assert.Empty(w.Shown)
        End Using

        Assert.Equal("Incorrect account.", manage.lbDeleteMsg.Text)
        Assert.Equal(3, New UserAccount().GetAccountAmount())
    End Sub

    <Fact>
    Public Sub OtherAccountsCannotDelete()
        ' Admin has Customer level, so the delete controls are disabled and the list is hidden;
        ' only the Developer-level manager account can delete.
        Dim manage As ManageAccount = OpenManageAccount("Admin")
        Assert.False(manage.btnDelete.Enabled)
        Assert.False(manage.tbDeleteAccount.Enabled)
        Assert.False(manage.listboxAccountList.Visible)
    End Sub

End Class
