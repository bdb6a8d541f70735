<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModulePFC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbRunningStatus = New System.Windows.Forms.GroupBox()
        Me.lbSTATUS_WORD = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lbIOUT_MAX = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.pgbREAD_IOUT = New System.Windows.Forms.ProgressBar()
        Me.lbREAD_TEMPERATURE_1 = New System.Windows.Forms.Label()
        Me.lbREAD_IOUT = New System.Windows.Forms.Label()
        Me.lbREAD_VOUT = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nudIOUT_MIN = New System.Windows.Forms.NumericUpDown()
        Me.nudIOUT_MAX = New System.Windows.Forms.NumericUpDown()
        Me.nudVOUT_MIN = New System.Windows.Forms.NumericUpDown()
        Me.nudVOUT_MAX = New System.Windows.Forms.NumericUpDown()
        Me.btnApplyIOUT_MIN = New System.Windows.Forms.Button()
        Me.btnApplyIOUT_MAX = New System.Windows.Forms.Button()
        Me.btnApplyVOUT_MIN = New System.Windows.Forms.Button()
        Me.btnApplyVOUT_MAX = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbVOUT_COMMAND = New System.Windows.Forms.Label()
        Me.btnApply_UT_Fault_Limit = New System.Windows.Forms.Button()
        Me.cbREMOTE_CONTROL = New System.Windows.Forms.ComboBox()
        Me.btnApply_OT_Fault_Limit = New System.Windows.Forms.Button()
        Me.btnApply_Vout_OV_Fault_Limit = New System.Windows.Forms.Button()
        Me.cbCC_CV_Mode = New System.Windows.Forms.ComboBox()
        Me.btnOp_OFF = New System.Windows.Forms.Button()
        Me.btnApply_Iout_OC_Fault_Limit = New System.Windows.Forms.Button()
        Me.btnOp_ON = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.nudUT_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.nudOT_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.nudVout_OV_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.nudIout_OC_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lb_VOUT_MAX = New System.Windows.Forms.Label()
        Me.lbVOUT_COMMAND_min = New System.Windows.Forms.Label()
        Me.btnApply_COMMAND = New System.Windows.Forms.Button()
        Me.tBarVOUT_COMMAND = New System.Windows.Forms.TrackBar()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbIOUT_COMMAND_unit = New System.Windows.Forms.Label()
        Me.nudIOUT_COMMAND = New System.Windows.Forms.NumericUpDown()
        Me.IOUT_COMMAND_Mode = New System.Windows.Forms.Label()
        Me.gbModuleInformation = New System.Windows.Forms.GroupBox()
        Me.lbMODULE_FW_VERSION = New System.Windows.Forms.Label()
        Me.lbMFR_REVISION = New System.Windows.Forms.Label()
        Me.lbMODULE_SERIAL = New System.Windows.Forms.Label()
        Me.lbMODULE_NAME = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gbRunningStatus.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudIOUT_MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIOUT_MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVOUT_MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVOUT_MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUT_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOT_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVout_OV_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIout_OC_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIOUT_COMMAND, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbModuleInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbRunningStatus
        '
        Me.gbRunningStatus.Controls.Add(Me.lbSTATUS_WORD)
        Me.gbRunningStatus.Controls.Add(Me.Label54)
        Me.gbRunningStatus.Controls.Add(Me.lbIOUT_MAX)
        Me.gbRunningStatus.Controls.Add(Me.Label56)
        Me.gbRunningStatus.Controls.Add(Me.pgbREAD_IOUT)
        Me.gbRunningStatus.Controls.Add(Me.lbREAD_TEMPERATURE_1)
        Me.gbRunningStatus.Controls.Add(Me.lbREAD_IOUT)
        Me.gbRunningStatus.Controls.Add(Me.lbREAD_VOUT)
        Me.gbRunningStatus.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRunningStatus.Location = New System.Drawing.Point(12, 131)
        Me.gbRunningStatus.Name = "gbRunningStatus"
        Me.gbRunningStatus.Size = New System.Drawing.Size(211, 135)
        Me.gbRunningStatus.TabIndex = 125
        Me.gbRunningStatus.TabStop = False
        Me.gbRunningStatus.Text = "Running Status"
        '
        'lbSTATUS_WORD
        '
        Me.lbSTATUS_WORD.AutoSize = True
        Me.lbSTATUS_WORD.BackColor = System.Drawing.Color.Gainsboro
        Me.lbSTATUS_WORD.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.lbSTATUS_WORD.ForeColor = System.Drawing.Color.OliveDrab
        Me.lbSTATUS_WORD.Location = New System.Drawing.Point(50, 97)
        Me.lbSTATUS_WORD.Name = "lbSTATUS_WORD"
        Me.lbSTATUS_WORD.Size = New System.Drawing.Size(25, 16)
        Me.lbSTATUS_WORD.TabIndex = 121
        Me.lbSTATUS_WORD.Text = "OK"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Gainsboro
        Me.Label54.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(10, 97)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(48, 16)
        Me.Label54.TabIndex = 120
        Me.Label54.Text = "Status: "
        '
        'lbIOUT_MAX
        '
        Me.lbIOUT_MAX.AutoSize = True
        Me.lbIOUT_MAX.BackColor = System.Drawing.Color.Gainsboro
        Me.lbIOUT_MAX.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbIOUT_MAX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbIOUT_MAX.Location = New System.Drawing.Point(112, 61)
        Me.lbIOUT_MAX.Name = "lbIOUT_MAX"
        Me.lbIOUT_MAX.Size = New System.Drawing.Size(40, 16)
        Me.lbIOUT_MAX.TabIndex = 119
        Me.lbIOUT_MAX.Text = "80.0A"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Gainsboro
        Me.Label56.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(10, 60)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(23, 16)
        Me.Label56.TabIndex = 118
        Me.Label56.Text = "0A"
        '
        'pgbREAD_IOUT
        '
        Me.pgbREAD_IOUT.BackColor = System.Drawing.Color.Gainsboro
        Me.pgbREAD_IOUT.Location = New System.Drawing.Point(33, 63)
        Me.pgbREAD_IOUT.Maximum = 800
        Me.pgbREAD_IOUT.Name = "pgbREAD_IOUT"
        Me.pgbREAD_IOUT.Size = New System.Drawing.Size(78, 10)
        Me.pgbREAD_IOUT.TabIndex = 117
        Me.pgbREAD_IOUT.Value = 203
        '
        'lbREAD_TEMPERATURE_1
        '
        Me.lbREAD_TEMPERATURE_1.AutoSize = True
        Me.lbREAD_TEMPERATURE_1.BackColor = System.Drawing.Color.Gainsboro
        Me.lbREAD_TEMPERATURE_1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_TEMPERATURE_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbREAD_TEMPERATURE_1.Location = New System.Drawing.Point(10, 79)
        Me.lbREAD_TEMPERATURE_1.Name = "lbREAD_TEMPERATURE_1"
        Me.lbREAD_TEMPERATURE_1.Size = New System.Drawing.Size(125, 16)
        Me.lbREAD_TEMPERATURE_1.TabIndex = 116
        Me.lbREAD_TEMPERATURE_1.Text = "Temperature: 70.0ºC"
        '
        'lbREAD_IOUT
        '
        Me.lbREAD_IOUT.AutoSize = True
        Me.lbREAD_IOUT.BackColor = System.Drawing.Color.Gainsboro
        Me.lbREAD_IOUT.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_IOUT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbREAD_IOUT.Location = New System.Drawing.Point(10, 41)
        Me.lbREAD_IOUT.Name = "lbREAD_IOUT"
        Me.lbREAD_IOUT.Size = New System.Drawing.Size(87, 16)
        Me.lbREAD_IOUT.TabIndex = 115
        Me.lbREAD_IOUT.Text = "Current: 20.3A"
        '
        'lbREAD_VOUT
        '
        Me.lbREAD_VOUT.AutoSize = True
        Me.lbREAD_VOUT.BackColor = System.Drawing.Color.Gainsboro
        Me.lbREAD_VOUT.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_VOUT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbREAD_VOUT.Location = New System.Drawing.Point(10, 20)
        Me.lbREAD_VOUT.Name = "lbREAD_VOUT"
        Me.lbREAD_VOUT.Size = New System.Drawing.Size(94, 16)
        Me.lbREAD_VOUT.TabIndex = 114
        Me.lbREAD_VOUT.Text = "Voltage: 12.1V "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudIOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.nudIOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.nudVOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.nudVOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.btnApplyIOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.btnApplyIOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.btnApplyVOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.btnApplyVOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.lbVOUT_COMMAND)
        Me.GroupBox2.Controls.Add(Me.btnApply_UT_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.cbREMOTE_CONTROL)
        Me.GroupBox2.Controls.Add(Me.btnApply_OT_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.btnApply_Vout_OV_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.cbCC_CV_Mode)
        Me.GroupBox2.Controls.Add(Me.btnOp_OFF)
        Me.GroupBox2.Controls.Add(Me.btnApply_Iout_OC_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.btnOp_ON)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.nudUT_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.nudOT_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.nudVout_OV_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.nudIout_OC_Fault_Limit)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.lb_VOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.lbVOUT_COMMAND_min)
        Me.GroupBox2.Controls.Add(Me.btnApply_COMMAND)
        Me.GroupBox2.Controls.Add(Me.tBarVOUT_COMMAND)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lbIOUT_COMMAND_unit)
        Me.GroupBox2.Controls.Add(Me.nudIOUT_COMMAND)
        Me.GroupBox2.Controls.Add(Me.IOUT_COMMAND_Mode)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(229, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(634, 254)
        Me.GroupBox2.TabIndex = 123
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Settings"
        '
        'nudIOUT_MIN
        '
        Me.nudIOUT_MIN.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIOUT_MIN.DecimalPlaces = 1
        Me.nudIOUT_MIN.Enabled = False
        Me.nudIOUT_MIN.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudIOUT_MIN.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIOUT_MIN.Location = New System.Drawing.Point(437, 224)
        Me.nudIOUT_MIN.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudIOUT_MIN.Name = "nudIOUT_MIN"
        Me.nudIOUT_MIN.Size = New System.Drawing.Size(59, 23)
        Me.nudIOUT_MIN.TabIndex = 97
        Me.nudIOUT_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudIOUT_MAX
        '
        Me.nudIOUT_MAX.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIOUT_MAX.DecimalPlaces = 1
        Me.nudIOUT_MAX.Enabled = False
        Me.nudIOUT_MAX.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudIOUT_MAX.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIOUT_MAX.Location = New System.Drawing.Point(437, 194)
        Me.nudIOUT_MAX.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudIOUT_MAX.Name = "nudIOUT_MAX"
        Me.nudIOUT_MAX.Size = New System.Drawing.Size(59, 23)
        Me.nudIOUT_MAX.TabIndex = 96
        Me.nudIOUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudVOUT_MIN
        '
        Me.nudVOUT_MIN.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVOUT_MIN.DecimalPlaces = 1
        Me.nudVOUT_MIN.Enabled = False
        Me.nudVOUT_MIN.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudVOUT_MIN.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVOUT_MIN.Location = New System.Drawing.Point(437, 165)
        Me.nudVOUT_MIN.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudVOUT_MIN.Name = "nudVOUT_MIN"
        Me.nudVOUT_MIN.Size = New System.Drawing.Size(59, 23)
        Me.nudVOUT_MIN.TabIndex = 95
        Me.nudVOUT_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudVOUT_MAX
        '
        Me.nudVOUT_MAX.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVOUT_MAX.DecimalPlaces = 1
        Me.nudVOUT_MAX.Enabled = False
        Me.nudVOUT_MAX.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudVOUT_MAX.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVOUT_MAX.Location = New System.Drawing.Point(437, 136)
        Me.nudVOUT_MAX.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudVOUT_MAX.Name = "nudVOUT_MAX"
        Me.nudVOUT_MAX.Size = New System.Drawing.Size(59, 23)
        Me.nudVOUT_MAX.TabIndex = 94
        Me.nudVOUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnApplyIOUT_MIN
        '
        Me.btnApplyIOUT_MIN.Enabled = False
        Me.btnApplyIOUT_MIN.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyIOUT_MIN.Location = New System.Drawing.Point(544, 222)
        Me.btnApplyIOUT_MIN.Name = "btnApplyIOUT_MIN"
        Me.btnApplyIOUT_MIN.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyIOUT_MIN.TabIndex = 93
        Me.btnApplyIOUT_MIN.Text = "Apply"
        Me.btnApplyIOUT_MIN.UseVisualStyleBackColor = True
        '
        'btnApplyIOUT_MAX
        '
        Me.btnApplyIOUT_MAX.Enabled = False
        Me.btnApplyIOUT_MAX.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyIOUT_MAX.Location = New System.Drawing.Point(544, 192)
        Me.btnApplyIOUT_MAX.Name = "btnApplyIOUT_MAX"
        Me.btnApplyIOUT_MAX.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyIOUT_MAX.TabIndex = 92
        Me.btnApplyIOUT_MAX.Text = "Apply"
        Me.btnApplyIOUT_MAX.UseVisualStyleBackColor = True
        '
        'btnApplyVOUT_MIN
        '
        Me.btnApplyVOUT_MIN.Enabled = False
        Me.btnApplyVOUT_MIN.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyVOUT_MIN.Location = New System.Drawing.Point(544, 163)
        Me.btnApplyVOUT_MIN.Name = "btnApplyVOUT_MIN"
        Me.btnApplyVOUT_MIN.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyVOUT_MIN.TabIndex = 91
        Me.btnApplyVOUT_MIN.Text = "Apply"
        Me.btnApplyVOUT_MIN.UseVisualStyleBackColor = True
        '
        'btnApplyVOUT_MAX
        '
        Me.btnApplyVOUT_MAX.Enabled = False
        Me.btnApplyVOUT_MAX.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyVOUT_MAX.Location = New System.Drawing.Point(544, 134)
        Me.btnApplyVOUT_MAX.Name = "btnApplyVOUT_MAX"
        Me.btnApplyVOUT_MAX.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyVOUT_MAX.TabIndex = 90
        Me.btnApplyVOUT_MAX.Text = "Apply"
        Me.btnApplyVOUT_MAX.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Location = New System.Drawing.Point(500, 227)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 14)
        Me.Label15.TabIndex = 89
        Me.Label15.Text = "A"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Location = New System.Drawing.Point(291, 227)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 14)
        Me.Label12.TabIndex = 87
        Me.Label12.Text = "IOUT_MIN"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.Location = New System.Drawing.Point(500, 197)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 14)
        Me.Label18.TabIndex = 86
        Me.Label18.Text = "A"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.Location = New System.Drawing.Point(291, 197)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 14)
        Me.Label23.TabIndex = 84
        Me.Label23.Text = "IOUT_MAX"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Location = New System.Drawing.Point(500, 168)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 14)
        Me.Label24.TabIndex = 83
        Me.Label24.Text = "V"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Location = New System.Drawing.Point(291, 168)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 14)
        Me.Label25.TabIndex = 81
        Me.Label25.Text = "VOUT_MIN"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Enabled = False
        Me.Label37.Location = New System.Drawing.Point(500, 139)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 14)
        Me.Label37.TabIndex = 80
        Me.Label37.Text = "V"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Enabled = False
        Me.Label43.Location = New System.Drawing.Point(291, 139)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(63, 14)
        Me.Label43.TabIndex = 78
        Me.Label43.Text = "VOUT_MAX"
        '
        'lbVOUT_COMMAND
        '
        Me.lbVOUT_COMMAND.AutoSize = True
        Me.lbVOUT_COMMAND.BackColor = System.Drawing.Color.Gainsboro
        Me.lbVOUT_COMMAND.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbVOUT_COMMAND.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbVOUT_COMMAND.Location = New System.Drawing.Point(212, 81)
        Me.lbVOUT_COMMAND.Name = "lbVOUT_COMMAND"
        Me.lbVOUT_COMMAND.Size = New System.Drawing.Size(33, 16)
        Me.lbVOUT_COMMAND.TabIndex = 77
        Me.lbVOUT_COMMAND.Text = "0.0V"
        '
        'btnApply_UT_Fault_Limit
        '
        Me.btnApply_UT_Fault_Limit.Enabled = False
        Me.btnApply_UT_Fault_Limit.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply_UT_Fault_Limit.Location = New System.Drawing.Point(544, 105)
        Me.btnApply_UT_Fault_Limit.Name = "btnApply_UT_Fault_Limit"
        Me.btnApply_UT_Fault_Limit.Size = New System.Drawing.Size(67, 24)
        Me.btnApply_UT_Fault_Limit.TabIndex = 76
        Me.btnApply_UT_Fault_Limit.Text = "Apply"
        Me.btnApply_UT_Fault_Limit.UseVisualStyleBackColor = True
        '
        'cbREMOTE_CONTROL
        '
        Me.cbREMOTE_CONTROL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbREMOTE_CONTROL.Enabled = False
        Me.cbREMOTE_CONTROL.FormattingEnabled = True
        Me.cbREMOTE_CONTROL.Items.AddRange(New Object() {"Local Control", "Remote Control"})
        Me.cbREMOTE_CONTROL.Location = New System.Drawing.Point(104, 20)
        Me.cbREMOTE_CONTROL.Name = "cbREMOTE_CONTROL"
        Me.cbREMOTE_CONTROL.Size = New System.Drawing.Size(156, 22)
        Me.cbREMOTE_CONTROL.TabIndex = 14
        Me.cbREMOTE_CONTROL.TabStop = False
        '
        'btnApply_OT_Fault_Limit
        '
        Me.btnApply_OT_Fault_Limit.Enabled = False
        Me.btnApply_OT_Fault_Limit.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply_OT_Fault_Limit.Location = New System.Drawing.Point(544, 74)
        Me.btnApply_OT_Fault_Limit.Name = "btnApply_OT_Fault_Limit"
        Me.btnApply_OT_Fault_Limit.Size = New System.Drawing.Size(67, 24)
        Me.btnApply_OT_Fault_Limit.TabIndex = 75
        Me.btnApply_OT_Fault_Limit.Text = "Apply"
        Me.btnApply_OT_Fault_Limit.UseVisualStyleBackColor = True
        '
        'btnApply_Vout_OV_Fault_Limit
        '
        Me.btnApply_Vout_OV_Fault_Limit.Enabled = False
        Me.btnApply_Vout_OV_Fault_Limit.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply_Vout_OV_Fault_Limit.Location = New System.Drawing.Point(543, 46)
        Me.btnApply_Vout_OV_Fault_Limit.Name = "btnApply_Vout_OV_Fault_Limit"
        Me.btnApply_Vout_OV_Fault_Limit.Size = New System.Drawing.Size(67, 24)
        Me.btnApply_Vout_OV_Fault_Limit.TabIndex = 74
        Me.btnApply_Vout_OV_Fault_Limit.Text = "Apply"
        Me.btnApply_Vout_OV_Fault_Limit.UseVisualStyleBackColor = True
        '
        'cbCC_CV_Mode
        '
        Me.cbCC_CV_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCC_CV_Mode.Enabled = False
        Me.cbCC_CV_Mode.FormattingEnabled = True
        Me.cbCC_CV_Mode.Items.AddRange(New Object() {"CV Mode", "CC Mode"})
        Me.cbCC_CV_Mode.Location = New System.Drawing.Point(104, 49)
        Me.cbCC_CV_Mode.Name = "cbCC_CV_Mode"
        Me.cbCC_CV_Mode.Size = New System.Drawing.Size(156, 22)
        Me.cbCC_CV_Mode.TabIndex = 12
        Me.cbCC_CV_Mode.TabStop = False
        '
        'btnOp_OFF
        '
        Me.btnOp_OFF.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.btnOp_OFF.Location = New System.Drawing.Point(194, 137)
        Me.btnOp_OFF.Name = "btnOp_OFF"
        Me.btnOp_OFF.Size = New System.Drawing.Size(67, 24)
        Me.btnOp_OFF.TabIndex = 10
        Me.btnOp_OFF.Text = "OFF"
        Me.btnOp_OFF.UseVisualStyleBackColor = True
        '
        'btnApply_Iout_OC_Fault_Limit
        '
        Me.btnApply_Iout_OC_Fault_Limit.Enabled = False
        Me.btnApply_Iout_OC_Fault_Limit.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply_Iout_OC_Fault_Limit.Location = New System.Drawing.Point(543, 16)
        Me.btnApply_Iout_OC_Fault_Limit.Name = "btnApply_Iout_OC_Fault_Limit"
        Me.btnApply_Iout_OC_Fault_Limit.Size = New System.Drawing.Size(67, 24)
        Me.btnApply_Iout_OC_Fault_Limit.TabIndex = 73
        Me.btnApply_Iout_OC_Fault_Limit.Text = "Apply"
        Me.btnApply_Iout_OC_Fault_Limit.UseVisualStyleBackColor = True
        '
        'btnOp_ON
        '
        Me.btnOp_ON.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.btnOp_ON.Location = New System.Drawing.Point(121, 137)
        Me.btnOp_ON.Name = "btnOp_ON"
        Me.btnOp_ON.Size = New System.Drawing.Size(67, 24)
        Me.btnOp_ON.TabIndex = 9
        Me.btnOp_ON.Text = "ON"
        Me.btnOp_ON.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Gainsboro
        Me.Label46.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(499, 107)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(39, 16)
        Me.Label46.TabIndex = 72
        Me.Label46.Text = "degC"
        '
        'nudUT_Fault_Limit
        '
        Me.nudUT_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudUT_Fault_Limit.DecimalPlaces = 1
        Me.nudUT_Fault_Limit.Enabled = False
        Me.nudUT_Fault_Limit.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudUT_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUT_Fault_Limit.Location = New System.Drawing.Point(437, 105)
        Me.nudUT_Fault_Limit.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudUT_Fault_Limit.Minimum = New Decimal(New Integer() {256, 0, 0, -2147483648})
        Me.nudUT_Fault_Limit.Name = "nudUT_Fault_Limit"
        Me.nudUT_Fault_Limit.Size = New System.Drawing.Size(59, 23)
        Me.nudUT_Fault_Limit.TabIndex = 71
        Me.nudUT_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Gainsboro
        Me.Label45.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(499, 78)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 16)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "degC"
        '
        'nudOT_Fault_Limit
        '
        Me.nudOT_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudOT_Fault_Limit.DecimalPlaces = 1
        Me.nudOT_Fault_Limit.Enabled = False
        Me.nudOT_Fault_Limit.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudOT_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudOT_Fault_Limit.Location = New System.Drawing.Point(437, 76)
        Me.nudOT_Fault_Limit.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudOT_Fault_Limit.Minimum = New Decimal(New Integer() {256, 0, 0, -2147483648})
        Me.nudOT_Fault_Limit.Name = "nudOT_Fault_Limit"
        Me.nudOT_Fault_Limit.Size = New System.Drawing.Size(59, 23)
        Me.nudOT_Fault_Limit.TabIndex = 69
        Me.nudOT_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Gainsboro
        Me.Label44.Enabled = False
        Me.Label44.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(499, 49)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 16)
        Me.Label44.TabIndex = 68
        Me.Label44.Text = "V"
        '
        'nudVout_OV_Fault_Limit
        '
        Me.nudVout_OV_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVout_OV_Fault_Limit.DecimalPlaces = 1
        Me.nudVout_OV_Fault_Limit.Enabled = False
        Me.nudVout_OV_Fault_Limit.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudVout_OV_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVout_OV_Fault_Limit.Location = New System.Drawing.Point(437, 47)
        Me.nudVout_OV_Fault_Limit.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudVout_OV_Fault_Limit.Name = "nudVout_OV_Fault_Limit"
        Me.nudVout_OV_Fault_Limit.Size = New System.Drawing.Size(59, 23)
        Me.nudVout_OV_Fault_Limit.TabIndex = 67
        Me.nudVout_OV_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Gainsboro
        Me.Label38.Enabled = False
        Me.Label38.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(499, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 16)
        Me.Label38.TabIndex = 66
        Me.Label38.Text = "A"
        '
        'nudIout_OC_Fault_Limit
        '
        Me.nudIout_OC_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIout_OC_Fault_Limit.DecimalPlaces = 1
        Me.nudIout_OC_Fault_Limit.Enabled = False
        Me.nudIout_OC_Fault_Limit.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudIout_OC_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIout_OC_Fault_Limit.Location = New System.Drawing.Point(437, 18)
        Me.nudIout_OC_Fault_Limit.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudIout_OC_Fault_Limit.Name = "nudIout_OC_Fault_Limit"
        Me.nudIout_OC_Fault_Limit.Size = New System.Drawing.Size(59, 23)
        Me.nudIout_OC_Fault_Limit.TabIndex = 65
        Me.nudIout_OC_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(290, 108)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(105, 14)
        Me.Label39.TabIndex = 64
        Me.Label39.Text = "UT_Fault_Limit"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Enabled = False
        Me.Label40.Location = New System.Drawing.Point(290, 21)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(140, 14)
        Me.Label40.TabIndex = 63
        Me.Label40.Text = "Iout_OC_Fault_Limit"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Enabled = False
        Me.Label41.Location = New System.Drawing.Point(291, 51)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(140, 14)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "Vout_OV_Fault_Limit"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(290, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(105, 14)
        Me.Label42.TabIndex = 61
        Me.Label42.Text = "OT_Fault_Limit"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 142)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 14)
        Me.Label28.TabIndex = 51
        Me.Label28.Text = "Operation"
        '
        'lb_VOUT_MAX
        '
        Me.lb_VOUT_MAX.AutoSize = True
        Me.lb_VOUT_MAX.BackColor = System.Drawing.Color.Gainsboro
        Me.lb_VOUT_MAX.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lb_VOUT_MAX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb_VOUT_MAX.Location = New System.Drawing.Point(156, 81)
        Me.lb_VOUT_MAX.Name = "lb_VOUT_MAX"
        Me.lb_VOUT_MAX.Size = New System.Drawing.Size(40, 16)
        Me.lb_VOUT_MAX.TabIndex = 50
        Me.lb_VOUT_MAX.Text = "20.0V"
        '
        'lbVOUT_COMMAND_min
        '
        Me.lbVOUT_COMMAND_min.AutoSize = True
        Me.lbVOUT_COMMAND_min.BackColor = System.Drawing.Color.Gainsboro
        Me.lbVOUT_COMMAND_min.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbVOUT_COMMAND_min.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbVOUT_COMMAND_min.Location = New System.Drawing.Point(101, 81)
        Me.lbVOUT_COMMAND_min.Name = "lbVOUT_COMMAND_min"
        Me.lbVOUT_COMMAND_min.Size = New System.Drawing.Size(23, 16)
        Me.lbVOUT_COMMAND_min.TabIndex = 49
        Me.lbVOUT_COMMAND_min.Text = "0V"
        '
        'btnApply_COMMAND
        '
        Me.btnApply_COMMAND.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply_COMMAND.Location = New System.Drawing.Point(194, 101)
        Me.btnApply_COMMAND.Name = "btnApply_COMMAND"
        Me.btnApply_COMMAND.Size = New System.Drawing.Size(67, 24)
        Me.btnApply_COMMAND.TabIndex = 48
        Me.btnApply_COMMAND.Text = "Apply"
        Me.btnApply_COMMAND.UseVisualStyleBackColor = True
        '
        'tBarVOUT_COMMAND
        '
        Me.tBarVOUT_COMMAND.Location = New System.Drawing.Point(97, 94)
        Me.tBarVOUT_COMMAND.Maximum = 200
        Me.tBarVOUT_COMMAND.Name = "tBarVOUT_COMMAND"
        Me.tBarVOUT_COMMAND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tBarVOUT_COMMAND.Size = New System.Drawing.Size(99, 45)
        Me.tBarVOUT_COMMAND.TabIndex = 47
        Me.tBarVOUT_COMMAND.TickFrequency = 20
        Me.tBarVOUT_COMMAND.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Enabled = False
        Me.Label21.Location = New System.Drawing.Point(10, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 14)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "CC/CV Mode"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Enabled = False
        Me.Label19.Location = New System.Drawing.Point(10, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(91, 14)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Remote/Local"
        '
        'lbIOUT_COMMAND_unit
        '
        Me.lbIOUT_COMMAND_unit.AutoSize = True
        Me.lbIOUT_COMMAND_unit.BackColor = System.Drawing.Color.Gainsboro
        Me.lbIOUT_COMMAND_unit.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbIOUT_COMMAND_unit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbIOUT_COMMAND_unit.Location = New System.Drawing.Point(73, 102)
        Me.lbIOUT_COMMAND_unit.Name = "lbIOUT_COMMAND_unit"
        Me.lbIOUT_COMMAND_unit.Size = New System.Drawing.Size(16, 16)
        Me.lbIOUT_COMMAND_unit.TabIndex = 39
        Me.lbIOUT_COMMAND_unit.Text = "A"
        '
        'nudIOUT_COMMAND
        '
        Me.nudIOUT_COMMAND.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIOUT_COMMAND.DecimalPlaces = 1
        Me.nudIOUT_COMMAND.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudIOUT_COMMAND.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIOUT_COMMAND.Location = New System.Drawing.Point(11, 100)
        Me.nudIOUT_COMMAND.Name = "nudIOUT_COMMAND"
        Me.nudIOUT_COMMAND.Size = New System.Drawing.Size(59, 23)
        Me.nudIOUT_COMMAND.TabIndex = 38
        Me.nudIOUT_COMMAND.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IOUT_COMMAND_Mode
        '
        Me.IOUT_COMMAND_Mode.AutoSize = True
        Me.IOUT_COMMAND_Mode.BackColor = System.Drawing.Color.Gainsboro
        Me.IOUT_COMMAND_Mode.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.IOUT_COMMAND_Mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IOUT_COMMAND_Mode.Location = New System.Drawing.Point(10, 79)
        Me.IOUT_COMMAND_Mode.Name = "IOUT_COMMAND_Mode"
        Me.IOUT_COMMAND_Mode.Size = New System.Drawing.Size(52, 16)
        Me.IOUT_COMMAND_Mode.TabIndex = 37
        Me.IOUT_COMMAND_Mode.Text = "Current:"
        '
        'gbModuleInformation
        '
        Me.gbModuleInformation.Controls.Add(Me.lbMODULE_FW_VERSION)
        Me.gbModuleInformation.Controls.Add(Me.lbMFR_REVISION)
        Me.gbModuleInformation.Controls.Add(Me.lbMODULE_SERIAL)
        Me.gbModuleInformation.Controls.Add(Me.lbMODULE_NAME)
        Me.gbModuleInformation.Controls.Add(Me.Label22)
        Me.gbModuleInformation.Controls.Add(Me.Label20)
        Me.gbModuleInformation.Controls.Add(Me.Label17)
        Me.gbModuleInformation.Controls.Add(Me.Label7)
        Me.gbModuleInformation.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbModuleInformation.Location = New System.Drawing.Point(12, 12)
        Me.gbModuleInformation.Name = "gbModuleInformation"
        Me.gbModuleInformation.Size = New System.Drawing.Size(211, 113)
        Me.gbModuleInformation.TabIndex = 124
        Me.gbModuleInformation.TabStop = False
        Me.gbModuleInformation.Text = "Module Information"
        '
        'lbMODULE_FW_VERSION
        '
        Me.lbMODULE_FW_VERSION.AutoSize = True
        Me.lbMODULE_FW_VERSION.Location = New System.Drawing.Point(101, 89)
        Me.lbMODULE_FW_VERSION.Name = "lbMODULE_FW_VERSION"
        Me.lbMODULE_FW_VERSION.Size = New System.Drawing.Size(21, 14)
        Me.lbMODULE_FW_VERSION.TabIndex = 8
        Me.lbMODULE_FW_VERSION.Text = "--"
        '
        'lbMFR_REVISION
        '
        Me.lbMFR_REVISION.AutoSize = True
        Me.lbMFR_REVISION.Location = New System.Drawing.Point(101, 67)
        Me.lbMFR_REVISION.Name = "lbMFR_REVISION"
        Me.lbMFR_REVISION.Size = New System.Drawing.Size(21, 14)
        Me.lbMFR_REVISION.TabIndex = 7
        Me.lbMFR_REVISION.Text = "--"
        '
        'lbMODULE_SERIAL
        '
        Me.lbMODULE_SERIAL.AutoSize = True
        Me.lbMODULE_SERIAL.Location = New System.Drawing.Point(101, 46)
        Me.lbMODULE_SERIAL.Name = "lbMODULE_SERIAL"
        Me.lbMODULE_SERIAL.Size = New System.Drawing.Size(21, 14)
        Me.lbMODULE_SERIAL.TabIndex = 6
        Me.lbMODULE_SERIAL.Text = "--"
        '
        'lbMODULE_NAME
        '
        Me.lbMODULE_NAME.AutoSize = True
        Me.lbMODULE_NAME.Location = New System.Drawing.Point(101, 24)
        Me.lbMODULE_NAME.Name = "lbMODULE_NAME"
        Me.lbMODULE_NAME.Size = New System.Drawing.Size(21, 14)
        Me.lbMODULE_NAME.TabIndex = 5
        Me.lbMODULE_NAME.Text = "--"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 14)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "MFR Rev: "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(9, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 14)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Module FW: "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 14)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Module S/N: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 14)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Module Name: "
        '
        'frmModulePFC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(876, 284)
        Me.Controls.Add(Me.gbRunningStatus)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbModuleInformation)
        Me.Name = "frmModulePFC"
        Me.Text = "frmModulePFC"
        Me.gbRunningStatus.ResumeLayout(False)
        Me.gbRunningStatus.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudIOUT_MIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIOUT_MAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVOUT_MIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVOUT_MAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUT_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOT_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVout_OV_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIout_OC_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIOUT_COMMAND, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbModuleInformation.ResumeLayout(False)
        Me.gbModuleInformation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbRunningStatus As System.Windows.Forms.GroupBox
    Friend WithEvents lbSTATUS_WORD As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lbIOUT_MAX As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents pgbREAD_IOUT As System.Windows.Forms.ProgressBar
    Friend WithEvents lbREAD_TEMPERATURE_1 As System.Windows.Forms.Label
    Friend WithEvents lbREAD_IOUT As System.Windows.Forms.Label
    Friend WithEvents lbREAD_VOUT As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nudIOUT_MIN As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIOUT_MAX As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVOUT_MIN As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVOUT_MAX As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnApplyIOUT_MIN As System.Windows.Forms.Button
    Friend WithEvents btnApplyIOUT_MAX As System.Windows.Forms.Button
    Friend WithEvents btnApplyVOUT_MIN As System.Windows.Forms.Button
    Friend WithEvents btnApplyVOUT_MAX As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lbVOUT_COMMAND As System.Windows.Forms.Label
    Friend WithEvents btnApply_UT_Fault_Limit As System.Windows.Forms.Button
    Friend WithEvents cbREMOTE_CONTROL As System.Windows.Forms.ComboBox
    Friend WithEvents btnApply_OT_Fault_Limit As System.Windows.Forms.Button
    Friend WithEvents btnApply_Vout_OV_Fault_Limit As System.Windows.Forms.Button
    Friend WithEvents cbCC_CV_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents btnOp_OFF As System.Windows.Forms.Button
    Friend WithEvents btnApply_Iout_OC_Fault_Limit As System.Windows.Forms.Button
    Friend WithEvents btnOp_ON As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents nudUT_Fault_Limit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents nudOT_Fault_Limit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents nudVout_OV_Fault_Limit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents nudIout_OC_Fault_Limit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lb_VOUT_MAX As System.Windows.Forms.Label
    Friend WithEvents lbVOUT_COMMAND_min As System.Windows.Forms.Label
    Friend WithEvents btnApply_COMMAND As System.Windows.Forms.Button
    Friend WithEvents tBarVOUT_COMMAND As System.Windows.Forms.TrackBar
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbIOUT_COMMAND_unit As System.Windows.Forms.Label
    Friend WithEvents nudIOUT_COMMAND As System.Windows.Forms.NumericUpDown
    Friend WithEvents IOUT_COMMAND_Mode As System.Windows.Forms.Label
    Friend WithEvents gbModuleInformation As System.Windows.Forms.GroupBox
    Friend WithEvents lbMODULE_FW_VERSION As System.Windows.Forms.Label
    Friend WithEvents lbMFR_REVISION As System.Windows.Forms.Label
    Friend WithEvents lbMODULE_SERIAL As System.Windows.Forms.Label
    Friend WithEvents lbMODULE_NAME As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
