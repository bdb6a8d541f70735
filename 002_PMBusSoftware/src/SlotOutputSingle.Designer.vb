<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SlotOutputSingle
    Inherits PMBus_Software.OutputSingle

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbModule = New System.Windows.Forms.Label()
        Me.lbFanSpeed1 = New System.Windows.Forms.Label()
        Me.lbREAD_FAN_SPEED_1 = New System.Windows.Forms.Label()
        Me.lnklbSTATUS_WORD = New System.Windows.Forms.LinkLabel()
        Me.RightSidePnl_DC.SuspendLayout()
        Me.SuspendLayout()
        '
        'RightSidePnl_DC
        '
        Me.RightSidePnl_DC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RightSidePnl_DC.Controls.Add(Me.lnklbSTATUS_WORD)
        Me.RightSidePnl_DC.Controls.Add(Me.lbFanSpeed1)
        Me.RightSidePnl_DC.Controls.Add(Me.lbModule)
        Me.RightSidePnl_DC.Controls.Add(Me.lbREAD_FAN_SPEED_1)
        Me.RightSidePnl_DC.Dock = System.Windows.Forms.DockStyle.None
        Me.RightSidePnl_DC.Size = New System.Drawing.Size(450, 476)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_FAN_SPEED_1, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbModule, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbFanSpeed1, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_VOUT_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_IOUT_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_TEMPERATURE_1_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbSetting_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.pgbREAD_IOUT_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelCurrentZero, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbIOUT_MAX_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbOC_FL_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.pgbIntervalDC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelVoltage, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelCurrent, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelTemperature, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lnklbSTATUS_WORD, 0)
        '
        'lbModule
        '
        Me.lbModule.AutoSize = True
        Me.lbModule.BackColor = System.Drawing.Color.Transparent
        Me.lbModule.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbModule.ForeColor = System.Drawing.Color.Gray
        Me.lbModule.Location = New System.Drawing.Point(8, 8)
        Me.lbModule.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbModule.Name = "lbModule"
        Me.lbModule.Size = New System.Drawing.Size(83, 25)
        Me.lbModule.TabIndex = 125
        Me.lbModule.Text = "Status :"
        '
        'lbFanSpeed1
        '
        Me.lbFanSpeed1.AutoSize = True
        Me.lbFanSpeed1.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.lbFanSpeed1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbFanSpeed1.Location = New System.Drawing.Point(8, 240)
        Me.lbFanSpeed1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbFanSpeed1.Name = "lbFanSpeed1"
        Me.lbFanSpeed1.Size = New System.Drawing.Size(106, 23)
        Me.lbFanSpeed1.TabIndex = 126
        Me.lbFanSpeed1.Text = "Fan Speed :"
        '
        'lbREAD_FAN_SPEED_1
        '
        Me.lbREAD_FAN_SPEED_1.AutoSize = True
        Me.lbREAD_FAN_SPEED_1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lbREAD_FAN_SPEED_1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbREAD_FAN_SPEED_1.Location = New System.Drawing.Point(112, 240)
        Me.lbREAD_FAN_SPEED_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbREAD_FAN_SPEED_1.Name = "lbREAD_FAN_SPEED_1"
        Me.lbREAD_FAN_SPEED_1.Size = New System.Drawing.Size(77, 24)
        Me.lbREAD_FAN_SPEED_1.TabIndex = 124
        Me.lbREAD_FAN_SPEED_1.Text = "0.0RPM"
        '
        'lnklbSTATUS_WORD
        '
        Me.lnklbSTATUS_WORD.AutoSize = True
        Me.lnklbSTATUS_WORD.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lnklbSTATUS_WORD.ForeColor = System.Drawing.Color.OliveDrab
        Me.lnklbSTATUS_WORD.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnklbSTATUS_WORD.LinkColor = System.Drawing.Color.OliveDrab
        Me.lnklbSTATUS_WORD.Location = New System.Drawing.Point(82, 8)
        Me.lnklbSTATUS_WORD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnklbSTATUS_WORD.Name = "lnklbSTATUS_WORD"
        Me.lnklbSTATUS_WORD.Size = New System.Drawing.Size(52, 25)
        Me.lnklbSTATUS_WORD.TabIndex = 127
        Me.lnklbSTATUS_WORD.TabStop = True
        Me.lnklbSTATUS_WORD.Text = "　　"
        '
        'SlotOutputSingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.ClientSize = New System.Drawing.Size(900, 525)
        Me.Margin = New System.Windows.Forms.Padding(9)
        Me.Name = "SlotOutputSingle"
        Me.RightSidePnl_DC.ResumeLayout(False)
        Me.RightSidePnl_DC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbModule As System.Windows.Forms.Label
    Friend WithEvents lbFanSpeed1 As System.Windows.Forms.Label
    Friend WithEvents lnklbSTATUS_WORD As System.Windows.Forms.LinkLabel
    Friend WithEvents lbREAD_FAN_SPEED_1 As System.Windows.Forms.Label

End Class
