<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChannelStatus
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件權限清單。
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
        Me.lbChannelOutputNo = New System.Windows.Forms.Label()
        Me.lnklbSTATUS_WORD = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbChannelOutputNo
        '
        Me.lbChannelOutputNo.BackColor = System.Drawing.Color.White
        Me.lbChannelOutputNo.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbChannelOutputNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbChannelOutputNo.Location = New System.Drawing.Point(0, 2)
        Me.lbChannelOutputNo.Margin = New System.Windows.Forms.Padding(0)
        Me.lbChannelOutputNo.Name = "lbChannelOutputNo"
        Me.lbChannelOutputNo.Size = New System.Drawing.Size(30, 16)
        Me.lbChannelOutputNo.TabIndex = 123
        Me.lbChannelOutputNo.Text = "6-2"
        '
        'lnklbSTATUS_WORD
        '
        Me.lnklbSTATUS_WORD.BackColor = System.Drawing.Color.White
        Me.lnklbSTATUS_WORD.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lnklbSTATUS_WORD.ForeColor = System.Drawing.Color.OliveDrab
        Me.lnklbSTATUS_WORD.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnklbSTATUS_WORD.LinkColor = System.Drawing.Color.OliveDrab
        Me.lnklbSTATUS_WORD.Location = New System.Drawing.Point(30, 2)
        Me.lnklbSTATUS_WORD.Margin = New System.Windows.Forms.Padding(0)
        Me.lnklbSTATUS_WORD.Name = "lnklbSTATUS_WORD"
        Me.lnklbSTATUS_WORD.Size = New System.Drawing.Size(210, 16)
        Me.lnklbSTATUS_WORD.TabIndex = 124
        Me.lnklbSTATUS_WORD.TabStop = True
        Me.lnklbSTATUS_WORD.Text = "ERROR"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lnklbSTATUS_WORD)
        Me.Panel1.Controls.Add(Me.lbChannelOutputNo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 20)
        Me.Panel1.TabIndex = 125
        '
        'ChannelStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 20)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChannelStatus"
        Me.Text = "ChannelStatus"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbChannelOutputNo As System.Windows.Forms.Label
    Friend WithEvents lnklbSTATUS_WORD As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
