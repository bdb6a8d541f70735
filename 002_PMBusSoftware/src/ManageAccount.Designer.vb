<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManageAccount
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManageAccount))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbConfirmPassword = New System.Windows.Forms.Label()
        Me.tbConfirmPassword = New System.Windows.Forms.TextBox()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.lbPassword = New System.Windows.Forms.Label()
        Me.lbAccount = New System.Windows.Forms.Label()
        Me.lbCreateMsg = New System.Windows.Forms.Label()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.tbAccount = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbConfirmNewPassword = New System.Windows.Forms.TextBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbUpdateMsg = New System.Windows.Forms.Label()
        Me.tbNewPassword = New System.Windows.Forms.TextBox()
        Me.tbCurrentPassword = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.listboxAccountList = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbDeleteMsg = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lbDeleteAccount = New System.Windows.Forms.Label()
        Me.tbDeleteAccount = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(10, 3)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(420, 405)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lbConfirmPassword)
        Me.TabPage1.Controls.Add(Me.tbConfirmPassword)
        Me.TabPage1.Controls.Add(Me.btnCreate)
        Me.TabPage1.Controls.Add(Me.lbPassword)
        Me.TabPage1.Controls.Add(Me.lbAccount)
        Me.TabPage1.Controls.Add(Me.lbCreateMsg)
        Me.TabPage1.Controls.Add(Me.tbPassword)
        Me.TabPage1.Controls.Add(Me.tbAccount)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(412, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Create Account"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(25, 340)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(345, 25)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Please use English letters and numbers."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbConfirmPassword
        '
        Me.lbConfirmPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbConfirmPassword.Location = New System.Drawing.Point(25, 140)
        Me.lbConfirmPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.lbConfirmPassword.Name = "lbConfirmPassword"
        Me.lbConfirmPassword.Size = New System.Drawing.Size(140, 25)
        Me.lbConfirmPassword.TabIndex = 3
        Me.lbConfirmPassword.Text = "Confirm Password"
        Me.lbConfirmPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbConfirmPassword
        '
        Me.tbConfirmPassword.BackColor = System.Drawing.Color.White
        Me.tbConfirmPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbConfirmPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbConfirmPassword.Location = New System.Drawing.Point(170, 140)
        Me.tbConfirmPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.tbConfirmPassword.MaxLength = 50
        Me.tbConfirmPassword.Name = "tbConfirmPassword"
        Me.tbConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbConfirmPassword.Size = New System.Drawing.Size(200, 27)
        Me.tbConfirmPassword.TabIndex = 6
        '
        'btnCreate
        '
        Me.btnCreate.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreate.Location = New System.Drawing.Point(270, 180)
        Me.btnCreate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(100, 30)
        Me.btnCreate.TabIndex = 22
        Me.btnCreate.Text = "Create"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'lbPassword
        '
        Me.lbPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPassword.Location = New System.Drawing.Point(25, 100)
        Me.lbPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.lbPassword.Name = "lbPassword"
        Me.lbPassword.Size = New System.Drawing.Size(80, 25)
        Me.lbPassword.TabIndex = 2
        Me.lbPassword.Text = "Password"
        Me.lbPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAccount
        '
        Me.lbAccount.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbAccount.Location = New System.Drawing.Point(25, 60)
        Me.lbAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.lbAccount.Name = "lbAccount"
        Me.lbAccount.Size = New System.Drawing.Size(80, 25)
        Me.lbAccount.TabIndex = 1
        Me.lbAccount.Text = "Account"
        Me.lbAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCreateMsg
        '
        Me.lbCreateMsg.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbCreateMsg.ForeColor = System.Drawing.Color.Red
        Me.lbCreateMsg.Location = New System.Drawing.Point(25, 20)
        Me.lbCreateMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCreateMsg.Name = "lbCreateMsg"
        Me.lbCreateMsg.Size = New System.Drawing.Size(345, 25)
        Me.lbCreateMsg.TabIndex = 0
        Me.lbCreateMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPassword
        '
        Me.tbPassword.BackColor = System.Drawing.Color.White
        Me.tbPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbPassword.Location = New System.Drawing.Point(170, 100)
        Me.tbPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.tbPassword.MaxLength = 50
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(200, 27)
        Me.tbPassword.TabIndex = 5
        '
        'tbAccount
        '
        Me.tbAccount.BackColor = System.Drawing.Color.White
        Me.tbAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAccount.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbAccount.Location = New System.Drawing.Point(170, 60)
        Me.tbAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.tbAccount.MaxLength = 50
        Me.tbAccount.Name = "tbAccount"
        Me.tbAccount.Size = New System.Drawing.Size(200, 27)
        Me.tbAccount.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.tbConfirmNewPassword)
        Me.TabPage2.Controls.Add(Me.btnUpdate)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.lbUpdateMsg)
        Me.TabPage2.Controls.Add(Me.tbNewPassword)
        Me.TabPage2.Controls.Add(Me.tbCurrentPassword)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(412, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Edit Account"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(25, 340)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(345, 25)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Please use English letters and numbers."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 140)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 25)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Confirm Password"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbConfirmNewPassword
        '
        Me.tbConfirmNewPassword.BackColor = System.Drawing.Color.White
        Me.tbConfirmNewPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbConfirmNewPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbConfirmNewPassword.Location = New System.Drawing.Point(170, 140)
        Me.tbConfirmNewPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.tbConfirmNewPassword.MaxLength = 50
        Me.tbConfirmNewPassword.Name = "tbConfirmNewPassword"
        Me.tbConfirmNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbConfirmNewPassword.Size = New System.Drawing.Size(200, 27)
        Me.tbConfirmNewPassword.TabIndex = 28
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(270, 180)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 30)
        Me.btnUpdate.TabIndex = 30
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 100)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 25)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "New Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(25, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 25)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Current Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbUpdateMsg
        '
        Me.lbUpdateMsg.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbUpdateMsg.ForeColor = System.Drawing.Color.Red
        Me.lbUpdateMsg.Location = New System.Drawing.Point(25, 20)
        Me.lbUpdateMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.lbUpdateMsg.Name = "lbUpdateMsg"
        Me.lbUpdateMsg.Size = New System.Drawing.Size(345, 25)
        Me.lbUpdateMsg.TabIndex = 20
        Me.lbUpdateMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbNewPassword
        '
        Me.tbNewPassword.BackColor = System.Drawing.Color.White
        Me.tbNewPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNewPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbNewPassword.Location = New System.Drawing.Point(170, 100)
        Me.tbNewPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.tbNewPassword.MaxLength = 50
        Me.tbNewPassword.Name = "tbNewPassword"
        Me.tbNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbNewPassword.Size = New System.Drawing.Size(200, 27)
        Me.tbNewPassword.TabIndex = 27
        '
        'tbCurrentPassword
        '
        Me.tbCurrentPassword.BackColor = System.Drawing.Color.White
        Me.tbCurrentPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCurrentPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbCurrentPassword.Location = New System.Drawing.Point(170, 60)
        Me.tbCurrentPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.tbCurrentPassword.MaxLength = 50
        Me.tbCurrentPassword.Name = "tbCurrentPassword"
        Me.tbCurrentPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbCurrentPassword.Size = New System.Drawing.Size(200, 27)
        Me.tbCurrentPassword.TabIndex = 26
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.listboxAccountList)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.lbDeleteMsg)
        Me.TabPage3.Controls.Add(Me.btnDelete)
        Me.TabPage3.Controls.Add(Me.lbDeleteAccount)
        Me.TabPage3.Controls.Add(Me.tbDeleteAccount)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(412, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Delete Account"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'listboxAccountList
        '
        Me.listboxAccountList.BackColor = System.Drawing.Color.Silver
        Me.listboxAccountList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listboxAccountList.ItemHeight = 12
        Me.listboxAccountList.Location = New System.Drawing.Point(25, 160)
        Me.listboxAccountList.Margin = New System.Windows.Forms.Padding(0)
        Me.listboxAccountList.Name = "listboxAccountList"
        Me.listboxAccountList.Size = New System.Drawing.Size(345, 170)
        Me.listboxAccountList.TabIndex = 25
        Me.listboxAccountList.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(25, 340)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(345, 25)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Please use English letters and numbers."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDeleteMsg
        '
        Me.lbDeleteMsg.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbDeleteMsg.ForeColor = System.Drawing.Color.Red
        Me.lbDeleteMsg.Location = New System.Drawing.Point(25, 20)
        Me.lbDeleteMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.lbDeleteMsg.Name = "lbDeleteMsg"
        Me.lbDeleteMsg.Size = New System.Drawing.Size(345, 25)
        Me.lbDeleteMsg.TabIndex = 0
        Me.lbDeleteMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(270, 100)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 23
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'lbDeleteAccount
        '
        Me.lbDeleteAccount.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbDeleteAccount.Location = New System.Drawing.Point(25, 60)
        Me.lbDeleteAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.lbDeleteAccount.Name = "lbDeleteAccount"
        Me.lbDeleteAccount.Size = New System.Drawing.Size(140, 25)
        Me.lbDeleteAccount.TabIndex = 5
        Me.lbDeleteAccount.Text = "Delete Account"
        Me.lbDeleteAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDeleteAccount
        '
        Me.tbDeleteAccount.BackColor = System.Drawing.Color.White
        Me.tbDeleteAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDeleteAccount.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbDeleteAccount.Location = New System.Drawing.Point(170, 60)
        Me.tbDeleteAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.tbDeleteAccount.MaxLength = 50
        Me.tbDeleteAccount.Name = "tbDeleteAccount"
        Me.tbDeleteAccount.Size = New System.Drawing.Size(200, 27)
        Me.tbDeleteAccount.TabIndex = 6
        '
        'ManageAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 417)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ManageAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ManageAccount"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents lbPassword As System.Windows.Forms.Label
    Friend WithEvents lbAccount As System.Windows.Forms.Label
    Friend WithEvents lbCreateMsg As System.Windows.Forms.Label
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbAccount As System.Windows.Forms.TextBox
    Friend WithEvents lbConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents tbConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbConfirmNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbUpdateMsg As System.Windows.Forms.Label
    Friend WithEvents tbNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbCurrentPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lbDeleteAccount As System.Windows.Forms.Label
    Friend WithEvents tbDeleteAccount As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lbDeleteMsg As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents listboxAccountList As System.Windows.Forms.ListBox
End Class
