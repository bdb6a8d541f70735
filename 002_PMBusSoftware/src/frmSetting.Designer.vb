<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetting))
        Me.tpPFC = New System.Windows.Forms.TabPage()
        Me.nudPFC_IOUT_LIMIT = New System.Windows.Forms.NumericUpDown()
        Me.nudPFC_IIN_LIMIT = New System.Windows.Forms.NumericUpDown()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.tpOperation = New System.Windows.Forms.TabPage()
        Me.gbOperation = New System.Windows.Forms.GroupBox()
        Me.rbOperation_OFF = New System.Windows.Forms.RadioButton()
        Me.rbOperation_ON = New System.Windows.Forms.RadioButton()
        Me.gbCC_CV_Mode = New System.Windows.Forms.GroupBox()
        Me.lbVOUT_COMMAND = New System.Windows.Forms.Label()
        Me.rbCC_Mode = New System.Windows.Forms.RadioButton()
        Me.rbCV_Mode = New System.Windows.Forms.RadioButton()
        Me.nudIOUT_COMMAND = New System.Windows.Forms.NumericUpDown()
        Me.tBarVOUT_COMMAND = New System.Windows.Forms.TrackBar()
        Me.lb_VOUT_MAX = New System.Windows.Forms.Label()
        Me.lb_VOUT_MIN = New System.Windows.Forms.Label()
        Me.gbRemoteControl = New System.Windows.Forms.GroupBox()
        Me.rbRemote_Control = New System.Windows.Forms.RadioButton()
        Me.rbLocal_Control = New System.Windows.Forms.RadioButton()
        Me.tcSetting = New System.Windows.Forms.TabControl()
        Me.tpPFC.SuspendLayout()
        CType(Me.nudPFC_IOUT_LIMIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPFC_IIN_LIMIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOperation.SuspendLayout()
        Me.gbOperation.SuspendLayout()
        Me.gbCC_CV_Mode.SuspendLayout()
        CType(Me.nudIOUT_COMMAND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRemoteControl.SuspendLayout()
        Me.tcSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'tpPFC
        '
        Me.tpPFC.BackColor = System.Drawing.SystemColors.Control
        Me.tpPFC.Controls.Add(Me.nudPFC_IOUT_LIMIT)
        Me.tpPFC.Controls.Add(Me.nudPFC_IIN_LIMIT)
        Me.tpPFC.Controls.Add(Me.Label36)
        Me.tpPFC.Controls.Add(Me.Label37)
        Me.tpPFC.Location = New System.Drawing.Point(4, 28)
        Me.tpPFC.Name = "tpPFC"
        Me.tpPFC.Size = New System.Drawing.Size(532, 423)
        Me.tpPFC.TabIndex = 4
        Me.tpPFC.Text = "PFC"
        '
        'nudPFC_IOUT_LIMIT
        '
        Me.nudPFC_IOUT_LIMIT.BackColor = System.Drawing.Color.Gainsboro
        Me.nudPFC_IOUT_LIMIT.DecimalPlaces = 1
        Me.nudPFC_IOUT_LIMIT.Enabled = False
        Me.nudPFC_IOUT_LIMIT.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.nudPFC_IOUT_LIMIT.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPFC_IOUT_LIMIT.Location = New System.Drawing.Point(264, 50)
        Me.nudPFC_IOUT_LIMIT.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudPFC_IOUT_LIMIT.Name = "nudPFC_IOUT_LIMIT"
        Me.nudPFC_IOUT_LIMIT.Size = New System.Drawing.Size(75, 25)
        Me.nudPFC_IOUT_LIMIT.TabIndex = 107
        Me.nudPFC_IOUT_LIMIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudPFC_IIN_LIMIT
        '
        Me.nudPFC_IIN_LIMIT.BackColor = System.Drawing.Color.Gainsboro
        Me.nudPFC_IIN_LIMIT.DecimalPlaces = 1
        Me.nudPFC_IIN_LIMIT.Enabled = False
        Me.nudPFC_IIN_LIMIT.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.nudPFC_IIN_LIMIT.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPFC_IIN_LIMIT.Location = New System.Drawing.Point(264, 16)
        Me.nudPFC_IIN_LIMIT.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudPFC_IIN_LIMIT.Name = "nudPFC_IIN_LIMIT"
        Me.nudPFC_IIN_LIMIT.Size = New System.Drawing.Size(75, 25)
        Me.nudPFC_IIN_LIMIT.TabIndex = 106
        Me.nudPFC_IIN_LIMIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label36.Location = New System.Drawing.Point(16, 17)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(177, 20)
        Me.Label36.TabIndex = 104
        Me.Label36.Text = "PFC_IIN_LIMIT (A)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label37.Location = New System.Drawing.Point(16, 51)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(193, 20)
        Me.Label37.TabIndex = 105
        Me.Label37.Text = "PFC_IOUT_LIMIT (A)"
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.SystemColors.Control
        Me.btnApply.Enabled = False
        Me.btnApply.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.btnApply.Location = New System.Drawing.Point(500, 485)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(100, 30)
        Me.btnApply.TabIndex = 127
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.btnCancel.Location = New System.Drawing.Point(395, 485)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 125
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.btnOK.Location = New System.Drawing.Point(290, 485)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 30)
        Me.btnOK.TabIndex = 123
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'tpOperation
        '
        Me.tpOperation.BackColor = System.Drawing.Color.White
        Me.tpOperation.Controls.Add(Me.gbOperation)
        Me.tpOperation.Controls.Add(Me.gbCC_CV_Mode)
        Me.tpOperation.Controls.Add(Me.gbRemoteControl)
        Me.tpOperation.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.tpOperation.Location = New System.Drawing.Point(4, 24)
        Me.tpOperation.Name = "tpOperation"
        Me.tpOperation.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOperation.Size = New System.Drawing.Size(577, 427)
        Me.tpOperation.TabIndex = 0
        Me.tpOperation.Text = "Operation"
        '
        'gbOperation
        '
        Me.gbOperation.Controls.Add(Me.rbOperation_OFF)
        Me.gbOperation.Controls.Add(Me.rbOperation_ON)
        Me.gbOperation.Font = New System.Drawing.Font("Arial Nova", 12.0!, System.Drawing.FontStyle.Italic)
        Me.gbOperation.Location = New System.Drawing.Point(20, 250)
        Me.gbOperation.Name = "gbOperation"
        Me.gbOperation.Size = New System.Drawing.Size(535, 70)
        Me.gbOperation.TabIndex = 20
        Me.gbOperation.TabStop = False
        Me.gbOperation.Text = "OPERATION"
        '
        'rbOperation_OFF
        '
        Me.rbOperation_OFF.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbOperation_OFF.Location = New System.Drawing.Point(200, 25)
        Me.rbOperation_OFF.Name = "rbOperation_OFF"
        Me.rbOperation_OFF.Size = New System.Drawing.Size(175, 30)
        Me.rbOperation_OFF.TabIndex = 105
        Me.rbOperation_OFF.TabStop = True
        Me.rbOperation_OFF.Text = "Off"
        Me.rbOperation_OFF.UseVisualStyleBackColor = True
        '
        'rbOperation_ON
        '
        Me.rbOperation_ON.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbOperation_ON.Location = New System.Drawing.Point(25, 25)
        Me.rbOperation_ON.Name = "rbOperation_ON"
        Me.rbOperation_ON.Size = New System.Drawing.Size(175, 30)
        Me.rbOperation_ON.TabIndex = 104
        Me.rbOperation_ON.TabStop = True
        Me.rbOperation_ON.Text = "On"
        Me.rbOperation_ON.UseVisualStyleBackColor = True
        '
        'gbCC_CV_Mode
        '
        Me.gbCC_CV_Mode.Controls.Add(Me.lbVOUT_COMMAND)
        Me.gbCC_CV_Mode.Controls.Add(Me.rbCC_Mode)
        Me.gbCC_CV_Mode.Controls.Add(Me.rbCV_Mode)
        Me.gbCC_CV_Mode.Controls.Add(Me.nudIOUT_COMMAND)
        Me.gbCC_CV_Mode.Controls.Add(Me.tBarVOUT_COMMAND)
        Me.gbCC_CV_Mode.Controls.Add(Me.lb_VOUT_MAX)
        Me.gbCC_CV_Mode.Controls.Add(Me.lb_VOUT_MIN)
        Me.gbCC_CV_Mode.Font = New System.Drawing.Font("Arial Nova", 12.0!, System.Drawing.FontStyle.Italic)
        Me.gbCC_CV_Mode.Location = New System.Drawing.Point(20, 100)
        Me.gbCC_CV_Mode.Name = "gbCC_CV_Mode"
        Me.gbCC_CV_Mode.Size = New System.Drawing.Size(535, 140)
        Me.gbCC_CV_Mode.TabIndex = 30
        Me.gbCC_CV_Mode.TabStop = False
        Me.gbCC_CV_Mode.Text = "CV_MODE"
        '
        'lbVOUT_COMMAND
        '
        Me.lbVOUT_COMMAND.BackColor = System.Drawing.Color.Gainsboro
        Me.lbVOUT_COMMAND.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbVOUT_COMMAND.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbVOUT_COMMAND.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.lbVOUT_COMMAND.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbVOUT_COMMAND.Location = New System.Drawing.Point(425, 55)
        Me.lbVOUT_COMMAND.Name = "lbVOUT_COMMAND"
        Me.lbVOUT_COMMAND.Size = New System.Drawing.Size(80, 30)
        Me.lbVOUT_COMMAND.TabIndex = 34
        Me.lbVOUT_COMMAND.Text = "00.00V"
        Me.lbVOUT_COMMAND.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbCC_Mode
        '
        Me.rbCC_Mode.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbCC_Mode.Location = New System.Drawing.Point(200, 90)
        Me.rbCC_Mode.Name = "rbCC_Mode"
        Me.rbCC_Mode.Size = New System.Drawing.Size(175, 30)
        Me.rbCC_Mode.TabIndex = 105
        Me.rbCC_Mode.TabStop = True
        Me.rbCC_Mode.Text = "CC Mode (A)"
        Me.rbCC_Mode.UseVisualStyleBackColor = True
        Me.rbCC_Mode.Visible = False
        '
        'rbCV_Mode
        '
        Me.rbCV_Mode.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbCV_Mode.Location = New System.Drawing.Point(25, 90)
        Me.rbCV_Mode.Name = "rbCV_Mode"
        Me.rbCV_Mode.Size = New System.Drawing.Size(175, 30)
        Me.rbCV_Mode.TabIndex = 104
        Me.rbCV_Mode.TabStop = True
        Me.rbCV_Mode.Text = "CV Mode (V)"
        Me.rbCV_Mode.UseVisualStyleBackColor = True
        Me.rbCV_Mode.Visible = False
        '
        'nudIOUT_COMMAND
        '
        Me.nudIOUT_COMMAND.BackColor = System.Drawing.Color.White
        Me.nudIOUT_COMMAND.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudIOUT_COMMAND.DecimalPlaces = 1
        Me.nudIOUT_COMMAND.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudIOUT_COMMAND.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIOUT_COMMAND.Location = New System.Drawing.Point(425, 90)
        Me.nudIOUT_COMMAND.Margin = New System.Windows.Forms.Padding(0)
        Me.nudIOUT_COMMAND.Name = "nudIOUT_COMMAND"
        Me.nudIOUT_COMMAND.Size = New System.Drawing.Size(95, 26)
        Me.nudIOUT_COMMAND.TabIndex = 35
        Me.nudIOUT_COMMAND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIOUT_COMMAND.Value = New Decimal(New Integer() {1000, 0, 0, 65536})
        Me.nudIOUT_COMMAND.Visible = False
        '
        'tBarVOUT_COMMAND
        '
        Me.tBarVOUT_COMMAND.AutoSize = False
        Me.tBarVOUT_COMMAND.Location = New System.Drawing.Point(20, 55)
        Me.tBarVOUT_COMMAND.Maximum = 200
        Me.tBarVOUT_COMMAND.Name = "tBarVOUT_COMMAND"
        Me.tBarVOUT_COMMAND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tBarVOUT_COMMAND.Size = New System.Drawing.Size(400, 30)
        Me.tBarVOUT_COMMAND.TabIndex = 33
        Me.tBarVOUT_COMMAND.TickFrequency = 10
        Me.tBarVOUT_COMMAND.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'lb_VOUT_MAX
        '
        Me.lb_VOUT_MAX.BackColor = System.Drawing.Color.Transparent
        Me.lb_VOUT_MAX.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lb_VOUT_MAX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb_VOUT_MAX.Location = New System.Drawing.Point(395, 35)
        Me.lb_VOUT_MAX.Name = "lb_VOUT_MAX"
        Me.lb_VOUT_MAX.Size = New System.Drawing.Size(60, 20)
        Me.lb_VOUT_MAX.TabIndex = 32
        Me.lb_VOUT_MAX.Text = "00.00V"
        Me.lb_VOUT_MAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_VOUT_MIN
        '
        Me.lb_VOUT_MIN.BackColor = System.Drawing.Color.Transparent
        Me.lb_VOUT_MIN.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lb_VOUT_MIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb_VOUT_MIN.Location = New System.Drawing.Point(20, 35)
        Me.lb_VOUT_MIN.Name = "lb_VOUT_MIN"
        Me.lb_VOUT_MIN.Size = New System.Drawing.Size(60, 20)
        Me.lb_VOUT_MIN.TabIndex = 31
        Me.lb_VOUT_MIN.Text = "00.00V"
        Me.lb_VOUT_MIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbRemoteControl
        '
        Me.gbRemoteControl.Controls.Add(Me.rbRemote_Control)
        Me.gbRemoteControl.Controls.Add(Me.rbLocal_Control)
        Me.gbRemoteControl.Font = New System.Drawing.Font("Arial Nova", 12.0!, System.Drawing.FontStyle.Italic)
        Me.gbRemoteControl.Location = New System.Drawing.Point(20, 20)
        Me.gbRemoteControl.Name = "gbRemoteControl"
        Me.gbRemoteControl.Size = New System.Drawing.Size(535, 70)
        Me.gbRemoteControl.TabIndex = 10
        Me.gbRemoteControl.TabStop = False
        Me.gbRemoteControl.Text = "REMOTE_CONTROL"
        '
        'rbRemote_Control
        '
        Me.rbRemote_Control.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbRemote_Control.Location = New System.Drawing.Point(200, 25)
        Me.rbRemote_Control.Name = "rbRemote_Control"
        Me.rbRemote_Control.Size = New System.Drawing.Size(175, 30)
        Me.rbRemote_Control.TabIndex = 105
        Me.rbRemote_Control.TabStop = True
        Me.rbRemote_Control.Text = "Remote Control"
        Me.rbRemote_Control.UseVisualStyleBackColor = True
        '
        'rbLocal_Control
        '
        Me.rbLocal_Control.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbLocal_Control.Location = New System.Drawing.Point(25, 25)
        Me.rbLocal_Control.Name = "rbLocal_Control"
        Me.rbLocal_Control.Size = New System.Drawing.Size(175, 30)
        Me.rbLocal_Control.TabIndex = 104
        Me.rbLocal_Control.TabStop = True
        Me.rbLocal_Control.Text = "Local Control"
        Me.rbLocal_Control.UseVisualStyleBackColor = True
        '
        'tcSetting
        '
        Me.tcSetting.Controls.Add(Me.tpOperation)
        Me.tcSetting.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.tcSetting.HotTrack = True
        Me.tcSetting.ItemSize = New System.Drawing.Size(150, 20)
        Me.tcSetting.Location = New System.Drawing.Point(15, 15)
        Me.tcSetting.Multiline = True
        Me.tcSetting.Name = "tcSetting"
        Me.tcSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tcSetting.SelectedIndex = 0
        Me.tcSetting.ShowToolTips = True
        Me.tcSetting.Size = New System.Drawing.Size(585, 455)
        Me.tcSetting.TabIndex = 1
        '
        'frmSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(614, 531)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.tcSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setting"
        Me.tpPFC.ResumeLayout(False)
        Me.tpPFC.PerformLayout()
        CType(Me.nudPFC_IOUT_LIMIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPFC_IIN_LIMIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOperation.ResumeLayout(False)
        Me.gbOperation.ResumeLayout(False)
        Me.gbCC_CV_Mode.ResumeLayout(False)
        CType(Me.nudIOUT_COMMAND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRemoteControl.ResumeLayout(False)
        Me.tcSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tpPFC As System.Windows.Forms.TabPage
    Friend WithEvents nudPFC_IOUT_LIMIT As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPFC_IIN_LIMIT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tpOperation As System.Windows.Forms.TabPage
    Friend WithEvents gbOperation As System.Windows.Forms.GroupBox
    Friend WithEvents rbOperation_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents rbOperation_ON As System.Windows.Forms.RadioButton
    Friend WithEvents gbCC_CV_Mode As System.Windows.Forms.GroupBox
    Friend WithEvents lbVOUT_COMMAND As System.Windows.Forms.Label
    Friend WithEvents tBarVOUT_COMMAND As System.Windows.Forms.TrackBar
    Friend WithEvents lb_VOUT_MAX As System.Windows.Forms.Label
    Friend WithEvents lb_VOUT_MIN As System.Windows.Forms.Label
    Friend WithEvents gbRemoteControl As System.Windows.Forms.GroupBox
    Friend WithEvents rbRemote_Control As System.Windows.Forms.RadioButton
    Friend WithEvents rbLocal_Control As System.Windows.Forms.RadioButton
    Friend WithEvents tcSetting As System.Windows.Forms.TabControl
    Friend WithEvents rbCC_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents rbCV_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents nudIOUT_COMMAND As System.Windows.Forms.NumericUpDown
End Class
