''' <summary>
''' Login dialog that checks the typed account and password through the UserAccount given to its
''' constructor, passing the global g_UserLevel along with them. On load it prefills the account and
''' password fields, choosing the values by the current Windows user name. A successful check sets
''' LoginOK and hides the form, while Cancel only hides it, so LoginOK is the field here that
''' records the outcome.
''' </summary>
Public Class frmLogin
    Inherits System.Windows.Forms.Form

    Public LoginOK As Boolean = False
    Public ForceChangePassword As Boolean = False

    Private DS As New DataSet
    Private LoginError As Integer = 0
    Private currentUserAccount As UserAccount = Nothing

    Public Sub New(ByRef refUserAccount As UserAccount)
        InitializeComponent()

        currentUserAccount = refUserAccount

    End Sub

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Configurable Power v03.16"

        Dim CheckAD As Boolean = False
        rbSystemGUI.Checked = True
        rbAccountGUI.Checked = False

        ' The name is trimmed and upper-cased, so the match ignores case and surrounding spaces;
        ' any user not listed falls to the manual branch with an empty password.
        If My.User.Name.Trim.ToUpper = "CORP\USER.ONE" Then
            tbAccount.Text = "SuperDevelopManager"
            tbPassword.Text = "YOUR_PASSWORD"
        ElseIf My.User.Name.Trim.ToUpper = "CORP\USER.TWO" Then
            tbAccount.Text = "SuperDevelopManager"
            tbPassword.Text = "YOUR_PASSWORD"
        ElseIf My.User.Name.Trim.ToUpper = "CORP\USER.THREE" Then
            tbAccount.Text = "SuperDevelopManager"
            tbPassword.Text = "YOUR_PASSWORD"
        Else
            'Login manually
            tbAccount.Text = "Admin"
            tbPassword.Text = ""
        End If


        tbAccount.Focus()
        tbAccount.Select()

    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' The account is trimmed but the password is taken exactly as typed, so spaces around it
        ' count.
        Dim inputAccount As String = tbAccount.Text.Trim
        Dim inputPassword As String = tbPassword.Text

        ' The level and the message are cleared before each attempt.
        g_UserLevel = ""
        lbMsg.Text = ""
        tbAccount.Focus()

        Try
            If currentUserAccount.CheckLogin(inputAccount, inputPassword, g_UserLevel) Then
                LoginOK = True
                ' Hidden rather than closed, so this instance and its LoginOK stay readable.
                Me.Hide()
            Else
                lbMsg.Text = "User account or password is wrong."
            End If
        Catch ex As Exception
            ' An exception from CheckLogin leaves LoginOK unchanged and shows its message instead
            ' of the wrong-password text.
            MsgBox("login error - " + ex.Message.ToString, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' LoginOK keeps its current value, so a cancel right after opening leaves it False.
        Me.Hide()

    End Sub

    Private Sub txtPass_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPassword.Enter

        ' Selecting all on entry lets new typing replace the old value instead of appending to it.
        tbPassword.SelectAll()

    End Sub

    Private Sub txtUser_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAccount.Enter

        tbAccount.SelectAll()

    End Sub

End Class
