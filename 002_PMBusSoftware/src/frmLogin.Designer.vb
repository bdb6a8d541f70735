<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.lbPassword = New System.Windows.Forms.Label()
        Me.lbAccount = New System.Windows.Forms.Label()
        Me.lbMsg = New System.Windows.Forms.Label()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.tbAccount = New System.Windows.Forms.TextBox()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.rbSystemGUI = New System.Windows.Forms.RadioButton()
        Me.rbAccountGUI = New System.Windows.Forms.RadioButton()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbPassword
        '
        Me.lbPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPassword.Location = New System.Drawing.Point(30, 160)
        Me.lbPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.lbPassword.Name = "lbPassword"
        Me.lbPassword.Size = New System.Drawing.Size(80, 25)
        Me.lbPassword.TabIndex = 11
        Me.lbPassword.Text = "Password"
        Me.lbPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAccount
        '
        Me.lbAccount.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbAccount.Location = New System.Drawing.Point(30, 120)
        Me.lbAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.lbAccount.Name = "lbAccount"
        Me.lbAccount.Size = New System.Drawing.Size(80, 25)
        Me.lbAccount.TabIndex = 10
        Me.lbAccount.Text = "Account"
        Me.lbAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMsg
        '
        Me.lbMsg.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbMsg.ForeColor = System.Drawing.Color.Red
        Me.lbMsg.Location = New System.Drawing.Point(30, 200)
        Me.lbMsg.Margin = New System.Windows.Forms.Padding(0)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(280, 25)
        Me.lbMsg.TabIndex = 14
        Me.lbMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPassword
        '
        Me.tbPassword.BackColor = System.Drawing.Color.White
        Me.tbPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPassword.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbPassword.Location = New System.Drawing.Point(110, 160)
        Me.tbPassword.Margin = New System.Windows.Forms.Padding(0)
        Me.tbPassword.MaxLength = 50
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(200, 27)
        Me.tbPassword.TabIndex = 13
        Me.tbPassword.Text = "Sample"
        '
        'tbAccount
        '
        Me.tbAccount.BackColor = System.Drawing.Color.White
        Me.tbAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAccount.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold)
        Me.tbAccount.Location = New System.Drawing.Point(110, 120)
        Me.tbAccount.Margin = New System.Windows.Forms.Padding(0)
        Me.tbAccount.MaxLength = 50
        Me.tbAccount.Name = "tbAccount"
        Me.tbAccount.Size = New System.Drawing.Size(200, 27)
        Me.tbAccount.TabIndex = 12
        Me.tbAccount.Text = "Sample"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.White
        Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.InitialImage = CType(resources.GetObject("LogoPictureBox.InitialImage"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(344, 55)
        Me.LogoPictureBox.TabIndex = 8
        Me.LogoPictureBox.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(210, 240)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Exit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnLogin
        '
        Me.btnLogin.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.Location = New System.Drawing.Point(30, 240)
        Me.btnLogin.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(100, 30)
        Me.btnLogin.TabIndex = 15
        Me.btnLogin.Text = "Login"
        Me.btnLogin.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft JhengHei", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(28, 205)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(91, 30)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "Login"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'rbSystemGUI
        '
        Me.rbSystemGUI.Location = New System.Drawing.Point(30, 80)
        Me.rbSystemGUI.Name = "rbSystemGUI"
        Me.rbSystemGUI.Size = New System.Drawing.Size(85, 16)
        Me.rbSystemGUI.TabIndex = 18
        Me.rbSystemGUI.TabStop = True
        Me.rbSystemGUI.Text = "System GUI"
        Me.rbSystemGUI.UseVisualStyleBackColor = True
        '
        'rbAccountGUI
        '
        Me.rbAccountGUI.Location = New System.Drawing.Point(120, 80)
        Me.rbAccountGUI.Name = "rbAccountGUI"
        Me.rbAccountGUI.Size = New System.Drawing.Size(85, 16)
        Me.rbAccountGUI.TabIndex = 19
        Me.rbAccountGUI.TabStop = True
        Me.rbAccountGUI.Text = "Account GUI"
        Me.rbAccountGUI.UseVisualStyleBackColor = True
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(344, 311)
        Me.Controls.Add(Me.rbAccountGUI)
        Me.Controls.Add(Me.rbSystemGUI)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.lbPassword)
        Me.Controls.Add(Me.lbAccount)
        Me.Controls.Add(Me.lbMsg)
        Me.Controls.Add(Me.tbPassword)
        Me.Controls.Add(Me.tbAccount)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PSU Software Management System Login"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbPassword As System.Windows.Forms.Label
    Friend WithEvents lbAccount As System.Windows.Forms.Label
    Friend WithEvents lbMsg As System.Windows.Forms.Label
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbAccount As System.Windows.Forms.TextBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbSystemGUI As System.Windows.Forms.RadioButton
    Friend WithEvents rbAccountGUI As System.Windows.Forms.RadioButton
End Class
