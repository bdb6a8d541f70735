<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommonSettings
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
        Me.gbDerating = New System.Windows.Forms.GroupBox()
        Me.gbFan = New System.Windows.Forms.GroupBox()
        Me.btnApplyFAN_COMMAND_2 = New System.Windows.Forms.Button()
        Me.btnApplyFAN_COMMAND_1 = New System.Windows.Forms.Button()
        Me.nudFAN_COMMAND_2 = New System.Windows.Forms.NumericUpDown()
        Me.nudFAN_COMMAND_1 = New System.Windows.Forms.NumericUpDown()
        Me.btnSelectFAN_CONFIG_1_2 = New System.Windows.Forms.Button()
        Me.lbFAN_CONFIG_1_2 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnSelectON_OFF_CONFIG = New System.Windows.Forms.Button()
        Me.lbON_OFF_CONFIG = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSelectCAPABILITY = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbCAPABILITY = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSelect_VOUT_MODE = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnApplyVIN_OFF = New System.Windows.Forms.Button()
        Me.btnApplyVIN_ON = New System.Windows.Forms.Button()
        Me.nudVIN_OFF = New System.Windows.Forms.NumericUpDown()
        Me.nudVIN_ON = New System.Windows.Forms.NumericUpDown()
        Me.gbFan.SuspendLayout()
        CType(Me.nudFAN_COMMAND_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFAN_COMMAND_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudVIN_OFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVIN_ON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbDerating
        '
        Me.gbDerating.Enabled = False
        Me.gbDerating.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDerating.Location = New System.Drawing.Point(330, 12)
        Me.gbDerating.Name = "gbDerating"
        Me.gbDerating.Size = New System.Drawing.Size(531, 275)
        Me.gbDerating.TabIndex = 16
        Me.gbDerating.TabStop = False
        Me.gbDerating.Text = "CALIBRATION"
        '
        'gbFan
        '
        Me.gbFan.Controls.Add(Me.btnApplyFAN_COMMAND_2)
        Me.gbFan.Controls.Add(Me.btnApplyFAN_COMMAND_1)
        Me.gbFan.Controls.Add(Me.nudFAN_COMMAND_2)
        Me.gbFan.Controls.Add(Me.nudFAN_COMMAND_1)
        Me.gbFan.Controls.Add(Me.btnSelectFAN_CONFIG_1_2)
        Me.gbFan.Controls.Add(Me.lbFAN_CONFIG_1_2)
        Me.gbFan.Controls.Add(Me.Label66)
        Me.gbFan.Controls.Add(Me.Label64)
        Me.gbFan.Controls.Add(Me.Label62)
        Me.gbFan.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFan.Location = New System.Drawing.Point(12, 12)
        Me.gbFan.Name = "gbFan"
        Me.gbFan.Size = New System.Drawing.Size(312, 114)
        Me.gbFan.TabIndex = 45
        Me.gbFan.TabStop = False
        Me.gbFan.Text = "FAN"
        '
        'btnApplyFAN_COMMAND_2
        '
        Me.btnApplyFAN_COMMAND_2.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyFAN_COMMAND_2.Location = New System.Drawing.Point(215, 77)
        Me.btnApplyFAN_COMMAND_2.Name = "btnApplyFAN_COMMAND_2"
        Me.btnApplyFAN_COMMAND_2.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyFAN_COMMAND_2.TabIndex = 103
        Me.btnApplyFAN_COMMAND_2.Text = "Apply"
        Me.btnApplyFAN_COMMAND_2.UseVisualStyleBackColor = True
        '
        'btnApplyFAN_COMMAND_1
        '
        Me.btnApplyFAN_COMMAND_1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyFAN_COMMAND_1.Location = New System.Drawing.Point(215, 48)
        Me.btnApplyFAN_COMMAND_1.Name = "btnApplyFAN_COMMAND_1"
        Me.btnApplyFAN_COMMAND_1.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyFAN_COMMAND_1.TabIndex = 102
        Me.btnApplyFAN_COMMAND_1.Text = "Apply"
        Me.btnApplyFAN_COMMAND_1.UseVisualStyleBackColor = True
        '
        'nudFAN_COMMAND_2
        '
        Me.nudFAN_COMMAND_2.BackColor = System.Drawing.Color.Gainsboro
        Me.nudFAN_COMMAND_2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudFAN_COMMAND_2.Location = New System.Drawing.Point(136, 77)
        Me.nudFAN_COMMAND_2.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nudFAN_COMMAND_2.Name = "nudFAN_COMMAND_2"
        Me.nudFAN_COMMAND_2.Size = New System.Drawing.Size(59, 23)
        Me.nudFAN_COMMAND_2.TabIndex = 100
        Me.nudFAN_COMMAND_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudFAN_COMMAND_1
        '
        Me.nudFAN_COMMAND_1.BackColor = System.Drawing.Color.Gainsboro
        Me.nudFAN_COMMAND_1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudFAN_COMMAND_1.Location = New System.Drawing.Point(136, 48)
        Me.nudFAN_COMMAND_1.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nudFAN_COMMAND_1.Name = "nudFAN_COMMAND_1"
        Me.nudFAN_COMMAND_1.Size = New System.Drawing.Size(59, 23)
        Me.nudFAN_COMMAND_1.TabIndex = 98
        Me.nudFAN_COMMAND_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSelectFAN_CONFIG_1_2
        '
        Me.btnSelectFAN_CONFIG_1_2.Enabled = False
        Me.btnSelectFAN_CONFIG_1_2.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectFAN_CONFIG_1_2.Location = New System.Drawing.Point(215, 20)
        Me.btnSelectFAN_CONFIG_1_2.Name = "btnSelectFAN_CONFIG_1_2"
        Me.btnSelectFAN_CONFIG_1_2.Size = New System.Drawing.Size(67, 24)
        Me.btnSelectFAN_CONFIG_1_2.TabIndex = 97
        Me.btnSelectFAN_CONFIG_1_2.Text = "Select"
        Me.btnSelectFAN_CONFIG_1_2.UseVisualStyleBackColor = True
        '
        'lbFAN_CONFIG_1_2
        '
        Me.lbFAN_CONFIG_1_2.AutoSize = True
        Me.lbFAN_CONFIG_1_2.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFAN_CONFIG_1_2.Location = New System.Drawing.Point(146, 25)
        Me.lbFAN_CONFIG_1_2.Name = "lbFAN_CONFIG_1_2"
        Me.lbFAN_CONFIG_1_2.Size = New System.Drawing.Size(35, 14)
        Me.lbFAN_CONFIG_1_2.TabIndex = 96
        Me.lbFAN_CONFIG_1_2.Text = "0x1F"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(17, 83)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(105, 14)
        Me.Label66.TabIndex = 94
        Me.Label66.Text = "FAN_COMMAND_2:"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(17, 54)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(105, 14)
        Me.Label64.TabIndex = 91
        Me.Label64.Text = "FAN_COMMAND_1:"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(17, 27)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(112, 14)
        Me.Label62.TabIndex = 88
        Me.Label62.Text = "FAN_CONFIG_1_2:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(220, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 14)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "ms"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(144, 158)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(70, 21)
        Me.TextBox7.TabIndex = 46
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 14)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "TOFF_FALL"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(220, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 14)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "ms"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(144, 126)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(70, 21)
        Me.TextBox4.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 14)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "TON_RISE"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(220, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 14)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "V"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(144, 93)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(70, 21)
        Me.TextBox5.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 14)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "POWER_GOOD_OFF"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(220, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 14)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "V"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(144, 60)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(70, 21)
        Me.TextBox6.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "POWER_GOOD_ON"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TextBox10)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(592, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(261, 275)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ADVANCED"
        Me.GroupBox3.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(80, 237)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(86, 24)
        Me.Button3.TabIndex = 44
        Me.Button3.Text = "Send"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(220, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 14)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "kHz"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(144, 27)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(70, 21)
        Me.TextBox10.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(21, 31)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 14)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "SWITCHING_FREQ"
        '
        'btnSelectON_OFF_CONFIG
        '
        Me.btnSelectON_OFF_CONFIG.Enabled = False
        Me.btnSelectON_OFF_CONFIG.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectON_OFF_CONFIG.Location = New System.Drawing.Point(215, 20)
        Me.btnSelectON_OFF_CONFIG.Name = "btnSelectON_OFF_CONFIG"
        Me.btnSelectON_OFF_CONFIG.Size = New System.Drawing.Size(67, 24)
        Me.btnSelectON_OFF_CONFIG.TabIndex = 63
        Me.btnSelectON_OFF_CONFIG.Text = "Select"
        Me.btnSelectON_OFF_CONFIG.UseVisualStyleBackColor = True
        '
        'lbON_OFF_CONFIG
        '
        Me.lbON_OFF_CONFIG.AutoSize = True
        Me.lbON_OFF_CONFIG.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbON_OFF_CONFIG.Location = New System.Drawing.Point(146, 27)
        Me.lbON_OFF_CONFIG.Name = "lbON_OFF_CONFIG"
        Me.lbON_OFF_CONFIG.Size = New System.Drawing.Size(35, 14)
        Me.lbON_OFF_CONFIG.TabIndex = 62
        Me.lbON_OFF_CONFIG.Text = "0x1F"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 27)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(105, 14)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "ON_OFF_CONFIG:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnApplyVIN_OFF)
        Me.GroupBox1.Controls.Add(Me.btnApplyVIN_ON)
        Me.GroupBox1.Controls.Add(Me.nudVIN_OFF)
        Me.GroupBox1.Controls.Add(Me.nudVIN_ON)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnSelect_VOUT_MODE)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btnSelectCAPABILITY)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbCAPABILITY)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnSelectON_OFF_CONFIG)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.lbON_OFF_CONFIG)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 132)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 155)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "OVERALL"
        '
        'btnSelectCAPABILITY
        '
        Me.btnSelectCAPABILITY.Enabled = False
        Me.btnSelectCAPABILITY.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectCAPABILITY.Location = New System.Drawing.Point(215, 46)
        Me.btnSelectCAPABILITY.Name = "btnSelectCAPABILITY"
        Me.btnSelectCAPABILITY.Size = New System.Drawing.Size(67, 24)
        Me.btnSelectCAPABILITY.TabIndex = 66
        Me.btnSelectCAPABILITY.Text = "Select"
        Me.btnSelectCAPABILITY.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 14)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "CAPABILITY: "
        '
        'lbCAPABILITY
        '
        Me.lbCAPABILITY.AutoSize = True
        Me.lbCAPABILITY.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCAPABILITY.Location = New System.Drawing.Point(146, 52)
        Me.lbCAPABILITY.Name = "lbCAPABILITY"
        Me.lbCAPABILITY.Size = New System.Drawing.Size(35, 14)
        Me.lbCAPABILITY.TabIndex = 65
        Me.lbCAPABILITY.Text = "0x1F"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(80, 237)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 24)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = "Send"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 14)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "VIN_ON:"
        '
        'btnSelect_VOUT_MODE
        '
        Me.btnSelect_VOUT_MODE.Enabled = False
        Me.btnSelect_VOUT_MODE.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect_VOUT_MODE.Location = New System.Drawing.Point(215, 72)
        Me.btnSelect_VOUT_MODE.Name = "btnSelect_VOUT_MODE"
        Me.btnSelect_VOUT_MODE.Size = New System.Drawing.Size(67, 24)
        Me.btnSelect_VOUT_MODE.TabIndex = 69
        Me.btnSelect_VOUT_MODE.Text = "Select"
        Me.btnSelect_VOUT_MODE.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 14)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "VOUT_MODE:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(146, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 14)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "0x40"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 14)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "VIN_OFF:"
        '
        'btnApplyVIN_OFF
        '
        Me.btnApplyVIN_OFF.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyVIN_OFF.Location = New System.Drawing.Point(215, 126)
        Me.btnApplyVIN_OFF.Name = "btnApplyVIN_OFF"
        Me.btnApplyVIN_OFF.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyVIN_OFF.TabIndex = 107
        Me.btnApplyVIN_OFF.Text = "Apply"
        Me.btnApplyVIN_OFF.UseVisualStyleBackColor = True
        '
        'btnApplyVIN_ON
        '
        Me.btnApplyVIN_ON.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyVIN_ON.Location = New System.Drawing.Point(215, 98)
        Me.btnApplyVIN_ON.Name = "btnApplyVIN_ON"
        Me.btnApplyVIN_ON.Size = New System.Drawing.Size(67, 24)
        Me.btnApplyVIN_ON.TabIndex = 106
        Me.btnApplyVIN_ON.Text = "Apply"
        Me.btnApplyVIN_ON.UseVisualStyleBackColor = True
        '
        'nudVIN_OFF
        '
        Me.nudVIN_OFF.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVIN_OFF.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudVIN_OFF.Location = New System.Drawing.Point(136, 126)
        Me.nudVIN_OFF.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nudVIN_OFF.Name = "nudVIN_OFF"
        Me.nudVIN_OFF.Size = New System.Drawing.Size(59, 23)
        Me.nudVIN_OFF.TabIndex = 105
        Me.nudVIN_OFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudVIN_ON
        '
        Me.nudVIN_ON.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVIN_ON.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!)
        Me.nudVIN_ON.Location = New System.Drawing.Point(136, 99)
        Me.nudVIN_ON.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nudVIN_ON.Name = "nudVIN_ON"
        Me.nudVIN_ON.Size = New System.Drawing.Size(59, 23)
        Me.nudVIN_ON.TabIndex = 104
        Me.nudVIN_ON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmCommonSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(873, 302)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbFan)
        Me.Controls.Add(Me.gbDerating)
        Me.Name = "frmCommonSettings"
        Me.Text = "Form4"
        Me.gbFan.ResumeLayout(False)
        Me.gbFan.PerformLayout()
        CType(Me.nudFAN_COMMAND_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFAN_COMMAND_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudVIN_OFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVIN_ON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbDerating As System.Windows.Forms.GroupBox
    Friend WithEvents gbFan As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents btnSelectFAN_CONFIG_1_2 As System.Windows.Forms.Button
    Friend WithEvents lbFAN_CONFIG_1_2 As System.Windows.Forms.Label
    Friend WithEvents btnApplyFAN_COMMAND_2 As System.Windows.Forms.Button
    Friend WithEvents btnApplyFAN_COMMAND_1 As System.Windows.Forms.Button
    Friend WithEvents nudFAN_COMMAND_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFAN_COMMAND_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSelectON_OFF_CONFIG As System.Windows.Forms.Button
    Friend WithEvents lbON_OFF_CONFIG As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnSelectCAPABILITY As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbCAPABILITY As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSelect_VOUT_MODE As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnApplyVIN_OFF As System.Windows.Forms.Button
    Friend WithEvents btnApplyVIN_ON As System.Windows.Forms.Button
    Friend WithEvents nudVIN_OFF As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVIN_ON As System.Windows.Forms.NumericUpDown
End Class
