<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lbAppVer = New System.Windows.Forms.Label()
        Me.lbCopyright = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbAppVer
        '
        Me.lbAppVer.AutoSize = True
        Me.lbAppVer.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAppVer.Location = New System.Drawing.Point(20, 50)
        Me.lbAppVer.Margin = New System.Windows.Forms.Padding(0)
        Me.lbAppVer.Name = "lbAppVer"
        Me.lbAppVer.Size = New System.Drawing.Size(84, 14)
        Me.lbAppVer.TabIndex = 0
        Me.lbAppVer.Text = "Application"
        '
        'lbCopyright
        '
        Me.lbCopyright.AutoSize = True
        Me.lbCopyright.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCopyright.Location = New System.Drawing.Point(20, 140)
        Me.lbCopyright.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCopyright.Name = "lbCopyright"
        Me.lbCopyright.Size = New System.Drawing.Size(70, 14)
        Me.lbCopyright.TabIndex = 1
        Me.lbCopyright.Text = "Copyright"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(354, 222)
        Me.Controls.Add(Me.lbCopyright)
        Me.Controls.Add(Me.lbAppVer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbAppVer As System.Windows.Forms.Label
    Friend WithEvents lbCopyright As System.Windows.Forms.Label
End Class
