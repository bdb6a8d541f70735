<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputBase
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
        Me.components = New System.ComponentModel.Container()
        Me.RightSidePnl_DC = New System.Windows.Forms.Panel()
        Me.LabelTemperature = New System.Windows.Forms.Label()
        Me.LabelCurrent = New System.Windows.Forms.Label()
        Me.LabelVoltage = New System.Windows.Forms.Label()
        Me.pgbIntervalDC = New System.Windows.Forms.Label()
        Me.lbOC_FL_DC = New System.Windows.Forms.Label()
        Me.lbIOUT_MAX_DC = New System.Windows.Forms.Label()
        Me.LabelCurrentZero = New System.Windows.Forms.Label()
        Me.pgbREAD_IOUT_DC = New System.Windows.Forms.ProgressBar()
        Me.lbSetting_DC = New System.Windows.Forms.LinkLabel()
        Me.lbREAD_TEMPERATURE_1_DC = New System.Windows.Forms.Label()
        Me.lbREAD_IOUT_DC = New System.Windows.Forms.Label()
        Me.lbREAD_VOUT_DC = New System.Windows.Forms.Label()
        Me.ParameterUpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RightSidePnl_DC.SuspendLayout()
        Me.SuspendLayout()
        '
        'RightSidePnl_DC
        '
        Me.RightSidePnl_DC.AutoSize = True
        Me.RightSidePnl_DC.BackColor = System.Drawing.Color.White
        Me.RightSidePnl_DC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RightSidePnl_DC.Controls.Add(Me.LabelTemperature)
        Me.RightSidePnl_DC.Controls.Add(Me.LabelCurrent)
        Me.RightSidePnl_DC.Controls.Add(Me.LabelVoltage)
        Me.RightSidePnl_DC.Controls.Add(Me.pgbIntervalDC)
        Me.RightSidePnl_DC.Controls.Add(Me.lbOC_FL_DC)
        Me.RightSidePnl_DC.Controls.Add(Me.lbIOUT_MAX_DC)
        Me.RightSidePnl_DC.Controls.Add(Me.LabelCurrentZero)
        Me.RightSidePnl_DC.Controls.Add(Me.pgbREAD_IOUT_DC)
        Me.RightSidePnl_DC.Controls.Add(Me.lbSetting_DC)
        Me.RightSidePnl_DC.Controls.Add(Me.lbREAD_TEMPERATURE_1_DC)
        Me.RightSidePnl_DC.Controls.Add(Me.lbREAD_IOUT_DC)
        Me.RightSidePnl_DC.Controls.Add(Me.lbREAD_VOUT_DC)
        Me.RightSidePnl_DC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightSidePnl_DC.Location = New System.Drawing.Point(0, 0)
        Me.RightSidePnl_DC.Margin = New System.Windows.Forms.Padding(0)
        Me.RightSidePnl_DC.Name = "RightSidePnl_DC"
        Me.RightSidePnl_DC.Size = New System.Drawing.Size(188, 262)
        Me.RightSidePnl_DC.TabIndex = 0
        '
        'LabelTemperature
        '
        Me.LabelTemperature.BackColor = System.Drawing.Color.Transparent
        Me.LabelTemperature.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelTemperature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelTemperature.Location = New System.Drawing.Point(8, 158)
        Me.LabelTemperature.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelTemperature.Name = "LabelTemperature"
        Me.LabelTemperature.Size = New System.Drawing.Size(30, 24)
        Me.LabelTemperature.TabIndex = 10
        Me.LabelTemperature.Text = "T :"
        '
        'LabelCurrent
        '
        Me.LabelCurrent.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurrent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCurrent.Location = New System.Drawing.Point(8, 93)
        Me.LabelCurrent.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelCurrent.Name = "LabelCurrent"
        Me.LabelCurrent.Size = New System.Drawing.Size(30, 24)
        Me.LabelCurrent.TabIndex = 3
        Me.LabelCurrent.Text = "I :"
        '
        'LabelVoltage
        '
        Me.LabelVoltage.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoltage.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.LabelVoltage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelVoltage.Location = New System.Drawing.Point(8, 30)
        Me.LabelVoltage.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelVoltage.Name = "LabelVoltage"
        Me.LabelVoltage.Size = New System.Drawing.Size(30, 24)
        Me.LabelVoltage.TabIndex = 1
        Me.LabelVoltage.Text = "V :"
        '
        'pgbIntervalDC
        '
        Me.pgbIntervalDC.BackColor = System.Drawing.Color.Black
        Me.pgbIntervalDC.Location = New System.Drawing.Point(112, 98)
        Me.pgbIntervalDC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.pgbIntervalDC.Name = "pgbIntervalDC"
        Me.pgbIntervalDC.Size = New System.Drawing.Size(2, 15)
        Me.pgbIntervalDC.TabIndex = 9
        '
        'lbOC_FL_DC
        '
        Me.lbOC_FL_DC.AutoSize = True
        Me.lbOC_FL_DC.BackColor = System.Drawing.Color.Transparent
        Me.lbOC_FL_DC.Font = New System.Drawing.Font("Microsoft JhengHei", 7.0!)
        Me.lbOC_FL_DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbOC_FL_DC.Location = New System.Drawing.Point(112, 130)
        Me.lbOC_FL_DC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbOC_FL_DC.Name = "lbOC_FL_DC"
        Me.lbOC_FL_DC.Size = New System.Drawing.Size(45, 18)
        Me.lbOC_FL_DC.TabIndex = 7
        Me.lbOC_FL_DC.Text = "00.0A"
        '
        'lbIOUT_MAX_DC
        '
        Me.lbIOUT_MAX_DC.AutoSize = True
        Me.lbIOUT_MAX_DC.BackColor = System.Drawing.Color.Transparent
        Me.lbIOUT_MAX_DC.Font = New System.Drawing.Font("Microsoft JhengHei", 7.0!)
        Me.lbIOUT_MAX_DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbIOUT_MAX_DC.Location = New System.Drawing.Point(112, 112)
        Me.lbIOUT_MAX_DC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbIOUT_MAX_DC.Name = "lbIOUT_MAX_DC"
        Me.lbIOUT_MAX_DC.Size = New System.Drawing.Size(45, 18)
        Me.lbIOUT_MAX_DC.TabIndex = 6
        Me.lbIOUT_MAX_DC.Text = "00.0A"
        '
        'LabelCurrentZero
        '
        Me.LabelCurrentZero.AutoSize = True
        Me.LabelCurrentZero.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurrentZero.Font = New System.Drawing.Font("Microsoft JhengHei", 7.0!)
        Me.LabelCurrentZero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCurrentZero.Location = New System.Drawing.Point(30, 112)
        Me.LabelCurrentZero.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCurrentZero.Name = "LabelCurrentZero"
        Me.LabelCurrentZero.Size = New System.Drawing.Size(26, 18)
        Me.LabelCurrentZero.TabIndex = 5
        Me.LabelCurrentZero.Text = "0A"
        '
        'pgbREAD_IOUT_DC
        '
        Me.pgbREAD_IOUT_DC.Location = New System.Drawing.Point(45, 98)
        Me.pgbREAD_IOUT_DC.Margin = New System.Windows.Forms.Padding(4)
        Me.pgbREAD_IOUT_DC.Maximum = 8000
        Me.pgbREAD_IOUT_DC.Name = "pgbREAD_IOUT_DC"
        Me.pgbREAD_IOUT_DC.Size = New System.Drawing.Size(105, 15)
        Me.pgbREAD_IOUT_DC.TabIndex = 8
        '
        'lbSetting_DC
        '
        Me.lbSetting_DC.AutoSize = True
        Me.lbSetting_DC.BackColor = System.Drawing.Color.Transparent
        Me.lbSetting_DC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSetting_DC.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbSetting_DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSetting_DC.LinkColor = System.Drawing.SystemColors.ControlText
        Me.lbSetting_DC.Location = New System.Drawing.Point(8, 195)
        Me.lbSetting_DC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbSetting_DC.Name = "lbSetting_DC"
        Me.lbSetting_DC.Size = New System.Drawing.Size(92, 25)
        Me.lbSetting_DC.TabIndex = 12
        Me.lbSetting_DC.TabStop = True
        Me.lbSetting_DC.Text = "Settings"
        '
        'lbREAD_TEMPERATURE_1_DC
        '
        Me.lbREAD_TEMPERATURE_1_DC.AutoSize = True
        Me.lbREAD_TEMPERATURE_1_DC.BackColor = System.Drawing.Color.Transparent
        Me.lbREAD_TEMPERATURE_1_DC.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_TEMPERATURE_1_DC.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbREAD_TEMPERATURE_1_DC.Location = New System.Drawing.Point(33, 158)
        Me.lbREAD_TEMPERATURE_1_DC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbREAD_TEMPERATURE_1_DC.Name = "lbREAD_TEMPERATURE_1_DC"
        Me.lbREAD_TEMPERATURE_1_DC.Size = New System.Drawing.Size(64, 23)
        Me.lbREAD_TEMPERATURE_1_DC.TabIndex = 11
        Me.lbREAD_TEMPERATURE_1_DC.Text = "00.0ºC"
        '
        'lbREAD_IOUT_DC
        '
        Me.lbREAD_IOUT_DC.AutoSize = True
        Me.lbREAD_IOUT_DC.BackColor = System.Drawing.Color.Transparent
        Me.lbREAD_IOUT_DC.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_IOUT_DC.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbREAD_IOUT_DC.Location = New System.Drawing.Point(60, 75)
        Me.lbREAD_IOUT_DC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbREAD_IOUT_DC.Name = "lbREAD_IOUT_DC"
        Me.lbREAD_IOUT_DC.Size = New System.Drawing.Size(56, 23)
        Me.lbREAD_IOUT_DC.TabIndex = 4
        Me.lbREAD_IOUT_DC.Text = "00.0A"
        '
        'lbREAD_VOUT_DC
        '
        Me.lbREAD_VOUT_DC.AutoSize = True
        Me.lbREAD_VOUT_DC.BackColor = System.Drawing.Color.Transparent
        Me.lbREAD_VOUT_DC.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_VOUT_DC.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbREAD_VOUT_DC.Location = New System.Drawing.Point(33, 30)
        Me.lbREAD_VOUT_DC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbREAD_VOUT_DC.Name = "lbREAD_VOUT_DC"
        Me.lbREAD_VOUT_DC.Size = New System.Drawing.Size(56, 23)
        Me.lbREAD_VOUT_DC.TabIndex = 2
        Me.lbREAD_VOUT_DC.Text = "00.0V"
        '
        'ParameterUpdateTimer
        '
        '
        'OutputBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' Off: under Mono an AutoSize form in a table cell keeps resizing and never lets DoEvents return.
        Me.AutoSize = False
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(188, 262)
        Me.Controls.Add(Me.RightSidePnl_DC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "OutputBase"
        Me.Text = "OutputBase"
        Me.RightSidePnl_DC.ResumeLayout(False)
        Me.RightSidePnl_DC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents RightSidePnl_DC As System.Windows.Forms.Panel
    Public WithEvents LabelTemperature As System.Windows.Forms.Label
    Public WithEvents LabelCurrent As System.Windows.Forms.Label
    Public WithEvents LabelVoltage As System.Windows.Forms.Label
    Public WithEvents pgbIntervalDC As System.Windows.Forms.Label
    Public WithEvents lbOC_FL_DC As System.Windows.Forms.Label
    Public WithEvents lbIOUT_MAX_DC As System.Windows.Forms.Label
    Public WithEvents LabelCurrentZero As System.Windows.Forms.Label
    Public WithEvents pgbREAD_IOUT_DC As System.Windows.Forms.ProgressBar
    Public WithEvents lbREAD_TEMPERATURE_1_DC As System.Windows.Forms.Label
    Public WithEvents lbREAD_IOUT_DC As System.Windows.Forms.Label
    Public WithEvents lbREAD_VOUT_DC As System.Windows.Forms.Label
    Public WithEvents lbSetting_DC As System.Windows.Forms.LinkLabel
    Friend WithEvents ParameterUpdateTimer As System.Windows.Forms.Timer

End Class
