''' <summary>
''' Windows form for managing accounts through a shared UserAccount object: creating an account,
''' changing the current password and, for one privileged account, deleting accounts. Each button
''' first runs a matching validation function, which writes the first failing rule to its message
''' label. Only if validation passes does it call the action method, which calls UserAccount and
''' reports the result in a message box. After a create or delete, the account list box is rebuilt
''' from UserAccount so that it and the delete text box stay in step.
''' </summary>
Public Class ManageAccount
    Private accountManager As UserAccount = Nothing

    ''' <summary>
    ''' The field keeps the caller's UserAccount object, so accounts created, deleted or updated
    ''' here act on that same object.
    ''' </summary>
    Public Sub New(ByRef refUserAccount As UserAccount)
        InitializeComponent()
        accountManager = refUserAccount
        ' The list must be filled before the SelectedIndex assignment below, so that index 0 can
        ' exist when the privileged account opens the form.
        UpdateListBoxAccountList()

        ' Delete controls and the list are usable only when GetAccount with no index returns
        ' exactly "SuperDevelopManager"; for every other account they are disabled or hidden.
        If accountManager.GetAccount = "SuperDevelopManager" Then
            tbDeleteAccount.Enabled = True
            btnDelete.Enabled = True
            listboxAccountList.Visible = True
            ' Setting the index raises SelectedIndexChanged, which copies the first account name
            ' into tbDeleteAccount.
            listboxAccountList.SelectedIndex = 0
        Else
            tbDeleteAccount.Enabled = False
            btnDelete.Enabled = False
            listboxAccountList.Visible = False
            listboxAccountList.SelectedIndex = -1
        End If
    End Sub

    Private Sub ManageAccount_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click
        If IsPassCreateAccountChecking() = True Then ' pass the rule check
            CreateAccount() ' calling for creating account
        End If
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If IsPassUpdateAccountChecking() = True Then ' pass the rule check
            UpdateAccount() ' calling for updating account
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If IsPassDeleteAccountChecking() = True Then ' pass the rule check
            DeleteAccount() ' calling for deleting account
        End If
    End Sub

    ''' <summary>
    ''' Each password or account box selects its whole text on entry, so the user can retype it
    ''' without clearing it first.
    ''' </summary>
    Private Sub tbCurrentPassword_Enter(sender As Object, e As EventArgs) Handles tbCurrentPassword.Enter
        tbCurrentPassword.SelectAll()
    End Sub

    Private Sub tbNewPassword_Enter(sender As Object, e As EventArgs) Handles tbNewPassword.Enter
        tbNewPassword.SelectAll()
    End Sub

    Private Sub tbConfirmNewPassword_Enter(sender As Object, e As EventArgs) Handles tbConfirmNewPassword.Enter
        tbConfirmNewPassword.SelectAll()
    End Sub

    Private Sub tbDeleteAccount_Enter(sender As Object, e As EventArgs) Handles tbDeleteAccount.Enter
        tbDeleteAccount.SelectAll()
    End Sub

    Private Sub tbAccount_Enter(sender As Object, e As EventArgs) Handles tbAccount.Enter
        tbAccount.SelectAll()
    End Sub

    Private Sub tbPassword_Enter(sender As Object, e As EventArgs) Handles tbPassword.Enter
        tbPassword.SelectAll()
    End Sub

    Private Sub tbConfirmPassword_Enter(sender As Object, e As EventArgs) Handles tbConfirmPassword.Enter
        tbConfirmPassword.SelectAll()
    End Sub

    Private Sub listboxAccountList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listboxAccountList.SelectedIndexChanged
        ' The range check guards against index -1, which the list has after Items.Clear or with no
        ' selection. With 3 accounts, only indices 0 to 2 copy a name.
        If 0 <= listboxAccountList.SelectedIndex And listboxAccountList.SelectedIndex < accountManager.GetAccountAmount Then
            tbDeleteAccount.Text = accountManager.GetAccount(listboxAccountList.SelectedIndex)
        End If
    End Sub

    Private Sub CreateAccount()
        ' Reached only after IsPassCreateAccountChecking succeeded; on failure the fields are kept
        ' so the user can retry.
        If accountManager.Create(tbAccount.Text, tbPassword.Text) = True Then
            MsgBox("Create account is successful.", , "Create Account")
            UpdateListBoxAccountList() ' update account list
            tbAccount.Clear()
            tbPassword.Clear()
            tbConfirmPassword.Clear()
        Else
            MsgBox("Unknown error", , "Create Account")
        End If
    End Sub

    Private Sub DeleteAccount()
        If accountManager.Delete(tbDeleteAccount.Text) = True Then
            MsgBox("Delete account is successful.", , "Delete Account")
            UpdateListBoxAccountList() ' update account list
            ' The rebuilt list has no selection, so the delete box is cleared by hand rather than
            ' through SelectedIndexChanged.
            tbDeleteAccount.Clear()
        Else
            MsgBox("Unknown error.", , "Delete Account")
        End If
    End Sub

    Private Sub UpdateAccount()
        ' The confirmation text is passed, which validation has already proved equal to
        ' tbNewPassword.
        If accountManager.Update(tbConfirmNewPassword.Text) = True Then
            MsgBox("Update password is successful.", , "Update Account")
            tbCurrentPassword.Clear()
            tbNewPassword.Clear()
            tbConfirmNewPassword.Clear()
        Else
            MsgBox("Unknown error", , "Update Account")
        End If
    End Sub

    Private Sub UpdateListBoxAccountList()
        ' Clearing also drops any selection; for non-privileged accounts the list stays empty.
        listboxAccountList.Items.Clear() ' clear account item

        If accountManager.GetAccount = "SuperDevelopManager" Then

            ' With GetAccountAmount of 0 the loop runs no times.
            For Index = 0 To accountManager.GetAccountAmount - 1
                listboxAccountList.Items.Add(accountManager.GetAccount(Index))
            Next Index

        End If
    End Sub

    Private Function IsPassCreateAccountChecking() As Boolean

        ' Rules are tested in a fixed order: characters, then length, then whether the name is
        ' free, then whether the passwords match. Only the first failure is shown. For example,
        ' account "ab" with matching passwords reports the length message, and CheckCreate is
        ' never called. Or evaluates all three operands.
        If Not accountManager.IsLegalInput(tbAccount.Text) Or _
            Not accountManager.IsLegalInput(tbPassword.Text) Or _
            Not accountManager.IsLegalInput(tbConfirmPassword.Text) Then
            lbCreateMsg.Text = "Please use English letters and numbers."
        ElseIf Not accountManager.IsLegalLength(tbAccount.Text) Or _
            Not accountManager.IsLegalLength(tbPassword.Text) Or _
            Not accountManager.IsLegalLength(tbConfirmPassword.Text) Then
            ' The 4 to 20 range is only stated in this text; the actual limit is whatever
            ' IsLegalLength checks.
            lbCreateMsg.Text = "The length of the string must be between 4 and 20."
        ElseIf accountManager.CheckCreate(tbAccount.Text) = False Then
            lbCreateMsg.Text = "This account is already in use."
        ElseIf tbPassword.Text <> tbConfirmPassword.Text Then
            lbCreateMsg.Text = "Inconsistent password."
        Else
            ' A stale error message is cleared once every rule passes.
            lbCreateMsg.Text = ""
            Return True
        End If

        Return False
    End Function

    Private Function IsPassUpdateAccountChecking() As Boolean
        If Not accountManager.IsLegalInput(tbCurrentPassword.Text) Or _
            Not accountManager.IsLegalInput(tbNewPassword.Text) Or _
            Not accountManager.IsLegalInput(tbConfirmNewPassword.Text) Then
            lbUpdateMsg.Text = "Please use English letters and numbers."
        ElseIf Not accountManager.IsLegalLength(tbCurrentPassword.Text) Or _
            Not accountManager.IsLegalLength(tbNewPassword.Text) Or _
            Not accountManager.IsLegalLength(tbConfirmNewPassword.Text) Then
            lbUpdateMsg.Text = "The length of the string must be between 4 and 20."
        ElseIf accountManager.CheckUpdate(tbCurrentPassword.Text) = False Then
            lbUpdateMsg.Text = "Incorrect old password."
        ElseIf tbNewPassword.Text <> tbConfirmNewPassword.Text Then
            lbUpdateMsg.Text = "Inconsistent new password."
        Else
            lbUpdateMsg.Text = ""
            Return True
        End If
        Return False
    End Function

    Private Function IsPassDeleteAccountChecking() As Boolean
        If Not accountManager.IsLegalInput(tbDeleteAccount.Text) Then
            lbDeleteMsg.Text = "Please use English letters and numbers."
        ElseIf Not accountManager.IsLegalLength(tbDeleteAccount.Text) Then
            lbDeleteMsg.Text = "The length of the string must be between 4 and 20."
        ElseIf accountManager.CheckDelete(tbDeleteAccount.Text) = False Then
            lbDeleteMsg.Text = "Incorrect account."
        Else
            lbDeleteMsg.Text = ""
            Return True
        End If
        Return False
    End Function

End Class
