Partial Class frmDeveloper
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gbMANUFACTURER = New System.Windows.Forms.GroupBox()
        Me.btnMANUFACTURER_Read = New System.Windows.Forms.Button()
        Me.txtCOM_FW_VERSION = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMFR_TAMBIENT_MAX = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMFR_POUT_MAX = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMFR_IOUT_MAX = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtMFR_VOUT_MAX = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtMFR_SERIAL = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMFR_DATE = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMFR_LOCATION = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMFR_REVISION = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMFR_MODEL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnMANUFACTURER_Send = New System.Windows.Forms.Button()
        Me.txtMFR_ID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnClearLog = New System.Windows.Forms.Button()
        Me.txtManCmdLog = New System.Windows.Forms.TextBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.gbManCmd = New System.Windows.Forms.GroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.btnManCmdSend = New System.Windows.Forms.Button()
        Me.tbCmdDesc = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tbData = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tbCmd = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.tbAddr = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.btnSendGpCmd = New System.Windows.Forms.Button()
        Me.cbCmdType = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gbMemory = New System.Windows.Forms.GroupBox()
        Me.txtRESTORE_USER_CODE = New System.Windows.Forms.TextBox()
        Me.txtSTORE_USER_CODE = New System.Windows.Forms.TextBox()
        Me.txtRESTORE_DEFAULT_CODE = New System.Windows.Forms.TextBox()
        Me.txtSTORE_DEFAULT_CODE = New System.Windows.Forms.TextBox()
        Me.btnRESTORE_USER_CODE = New System.Windows.Forms.Button()
        Me.btnSTORE_USER_CODE = New System.Windows.Forms.Button()
        Me.btnRESTORE_USER_ALL = New System.Windows.Forms.Button()
        Me.btnSTORE_USER_ALL = New System.Windows.Forms.Button()
        Me.btnRESTORE_DEFAULT_ALL = New System.Windows.Forms.Button()
        Me.btnSTORE_DEFAULT_ALL = New System.Windows.Forms.Button()
        Me.btnSTORE_DEFAULT_CODE = New System.Windows.Forms.Button()
        Me.btnRESTORE_DEFAULT_CODE = New System.Windows.Forms.Button()
        Me.gbWriteProtect = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cbWriteProtect = New System.Windows.Forms.ComboBox()
        Me.btnWriteProtect = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.btnSend_PASSWORD = New System.Windows.Forms.Button()
        Me.txtMFR_TAMBIENT_MIN = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbMANUFACTURER.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.gbManCmd.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.gbMemory.SuspendLayout()
        Me.gbWriteProtect.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(1, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(906, 462)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.gbMANUFACTURER)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(898, 435)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Settings"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.TextBox14)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.TextBox15)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TextBox13)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.TextBox16)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 289)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(804, 68)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "IOUT_OC"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(686, 25)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(86, 24)
        Me.Button4.TabIndex = 79
        Me.Button4.Text = "Send"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(639, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 14)
        Me.Label28.TabIndex = 87
        Me.Label28.Text = "A"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(563, 28)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(70, 21)
        Me.TextBox14.TabIndex = 86
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(501, 26)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 24)
        Me.Button3.TabIndex = 85
        Me.Button3.Text = "to A"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(481, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 14)
        Me.Label29.TabIndex = 84
        Me.Label29.Text = "V"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(405, 28)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(70, 21)
        Me.TextBox15.TabIndex = 83
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(358, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 14)
        Me.Label30.TabIndex = 82
        Me.Label30.Text = "FAULT"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(318, 31)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 14)
        Me.Label27.TabIndex = 81
        Me.Label27.Text = "A"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(242, 28)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(70, 21)
        Me.TextBox13.TabIndex = 80
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(180, 26)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 24)
        Me.Button2.TabIndex = 79
        Me.Button2.Text = "to A"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(160, 31)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 14)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "V"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(84, 28)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(70, 21)
        Me.TextBox16.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(23, 31)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 14)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "WARNING"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(15, 272)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(392, 14)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "Please perform IOUT calibration before setting IOUT_OC!"
        '
        'gbMANUFACTURER
        '
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_TAMBIENT_MIN)
        Me.gbMANUFACTURER.Controls.Add(Me.Label15)
        Me.gbMANUFACTURER.Controls.Add(Me.btnMANUFACTURER_Read)
        Me.gbMANUFACTURER.Controls.Add(Me.txtCOM_FW_VERSION)
        Me.gbMANUFACTURER.Controls.Add(Me.Label17)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_TAMBIENT_MAX)
        Me.gbMANUFACTURER.Controls.Add(Me.Label19)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_POUT_MAX)
        Me.gbMANUFACTURER.Controls.Add(Me.Label21)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_IOUT_MAX)
        Me.gbMANUFACTURER.Controls.Add(Me.Label23)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_VOUT_MAX)
        Me.gbMANUFACTURER.Controls.Add(Me.Label25)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_SERIAL)
        Me.gbMANUFACTURER.Controls.Add(Me.Label13)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_DATE)
        Me.gbMANUFACTURER.Controls.Add(Me.Label11)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_LOCATION)
        Me.gbMANUFACTURER.Controls.Add(Me.Label9)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_REVISION)
        Me.gbMANUFACTURER.Controls.Add(Me.Label7)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_MODEL)
        Me.gbMANUFACTURER.Controls.Add(Me.Label4)
        Me.gbMANUFACTURER.Controls.Add(Me.btnMANUFACTURER_Send)
        Me.gbMANUFACTURER.Controls.Add(Me.txtMFR_ID)
        Me.gbMANUFACTURER.Controls.Add(Me.Label6)
        Me.gbMANUFACTURER.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMANUFACTURER.Location = New System.Drawing.Point(9, 29)
        Me.gbMANUFACTURER.Name = "gbMANUFACTURER"
        Me.gbMANUFACTURER.Size = New System.Drawing.Size(804, 235)
        Me.gbMANUFACTURER.TabIndex = 17
        Me.gbMANUFACTURER.TabStop = False
        Me.gbMANUFACTURER.Text = "MANUFACTURER"
        '
        'btnMANUFACTURER_Read
        '
        Me.btnMANUFACTURER_Read.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMANUFACTURER_Read.Location = New System.Drawing.Point(361, 201)
        Me.btnMANUFACTURER_Read.Name = "btnMANUFACTURER_Read"
        Me.btnMANUFACTURER_Read.Size = New System.Drawing.Size(86, 24)
        Me.btnMANUFACTURER_Read.TabIndex = 96
        Me.btnMANUFACTURER_Read.Text = "Read"
        Me.btnMANUFACTURER_Read.UseVisualStyleBackColor = True
        '
        'txtCOM_FW_VERSION
        '
        Me.txtCOM_FW_VERSION.BackColor = System.Drawing.SystemColors.Window
        Me.txtCOM_FW_VERSION.Location = New System.Drawing.Point(489, 166)
        Me.txtCOM_FW_VERSION.MaxLength = 15
        Me.txtCOM_FW_VERSION.Name = "txtCOM_FW_VERSION"
        Me.txtCOM_FW_VERSION.ReadOnly = True
        Me.txtCOM_FW_VERSION.Size = New System.Drawing.Size(130, 21)
        Me.txtCOM_FW_VERSION.TabIndex = 74
        Me.txtCOM_FW_VERSION.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(358, 169)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 14)
        Me.Label17.TabIndex = 73
        Me.Label17.Text = "COM_FW_VERSION"
        '
        'txtMFR_TAMBIENT_MAX
        '
        Me.txtMFR_TAMBIENT_MAX.Location = New System.Drawing.Point(489, 106)
        Me.txtMFR_TAMBIENT_MAX.Name = "txtMFR_TAMBIENT_MAX"
        Me.txtMFR_TAMBIENT_MAX.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_TAMBIENT_MAX.TabIndex = 71
        Me.txtMFR_TAMBIENT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(358, 109)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 14)
        Me.Label19.TabIndex = 70
        Me.Label19.Text = "MFR_TAMBIENT_MAX"
        '
        'txtMFR_POUT_MAX
        '
        Me.txtMFR_POUT_MAX.Location = New System.Drawing.Point(489, 78)
        Me.txtMFR_POUT_MAX.Name = "txtMFR_POUT_MAX"
        Me.txtMFR_POUT_MAX.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_POUT_MAX.TabIndex = 68
        Me.txtMFR_POUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(358, 81)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 14)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "MFR_POUT_MAX"
        '
        'txtMFR_IOUT_MAX
        '
        Me.txtMFR_IOUT_MAX.Location = New System.Drawing.Point(489, 50)
        Me.txtMFR_IOUT_MAX.Name = "txtMFR_IOUT_MAX"
        Me.txtMFR_IOUT_MAX.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_IOUT_MAX.TabIndex = 65
        Me.txtMFR_IOUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(358, 53)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 14)
        Me.Label23.TabIndex = 64
        Me.Label23.Text = "MFR_IOUT_MAX"
        '
        'txtMFR_VOUT_MAX
        '
        Me.txtMFR_VOUT_MAX.Location = New System.Drawing.Point(489, 22)
        Me.txtMFR_VOUT_MAX.Name = "txtMFR_VOUT_MAX"
        Me.txtMFR_VOUT_MAX.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_VOUT_MAX.TabIndex = 62
        Me.txtMFR_VOUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(358, 25)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 14)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "MFR_VOUT_MAX"
        '
        'txtMFR_SERIAL
        '
        Me.txtMFR_SERIAL.Location = New System.Drawing.Point(126, 165)
        Me.txtMFR_SERIAL.MaxLength = 15
        Me.txtMFR_SERIAL.Name = "txtMFR_SERIAL"
        Me.txtMFR_SERIAL.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_SERIAL.TabIndex = 59
        Me.txtMFR_SERIAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 169)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 14)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "MFR_SERIAL"
        '
        'txtMFR_DATE
        '
        Me.txtMFR_DATE.Location = New System.Drawing.Point(126, 135)
        Me.txtMFR_DATE.MaxLength = 15
        Me.txtMFR_DATE.Name = "txtMFR_DATE"
        Me.txtMFR_DATE.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_DATE.TabIndex = 56
        Me.txtMFR_DATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 14)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "MFR_DATE"
        '
        'txtMFR_LOCATION
        '
        Me.txtMFR_LOCATION.Location = New System.Drawing.Point(126, 106)
        Me.txtMFR_LOCATION.MaxLength = 15
        Me.txtMFR_LOCATION.Name = "txtMFR_LOCATION"
        Me.txtMFR_LOCATION.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_LOCATION.TabIndex = 53
        Me.txtMFR_LOCATION.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(26, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 14)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "MFR_LOCATION"
        '
        'txtMFR_REVISION
        '
        Me.txtMFR_REVISION.Location = New System.Drawing.Point(126, 78)
        Me.txtMFR_REVISION.MaxLength = 15
        Me.txtMFR_REVISION.Name = "txtMFR_REVISION"
        Me.txtMFR_REVISION.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_REVISION.TabIndex = 50
        Me.txtMFR_REVISION.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(26, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 14)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "MFR_REVISION"
        '
        'txtMFR_MODEL
        '
        Me.txtMFR_MODEL.Location = New System.Drawing.Point(126, 50)
        Me.txtMFR_MODEL.MaxLength = 15
        Me.txtMFR_MODEL.Name = "txtMFR_MODEL"
        Me.txtMFR_MODEL.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_MODEL.TabIndex = 47
        Me.txtMFR_MODEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 14)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "MFR_MODEL"
        '
        'btnMANUFACTURER_Send
        '
        Me.btnMANUFACTURER_Send.Enabled = False
        Me.btnMANUFACTURER_Send.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMANUFACTURER_Send.Location = New System.Drawing.Point(226, 201)
        Me.btnMANUFACTURER_Send.Name = "btnMANUFACTURER_Send"
        Me.btnMANUFACTURER_Send.Size = New System.Drawing.Size(86, 24)
        Me.btnMANUFACTURER_Send.TabIndex = 44
        Me.btnMANUFACTURER_Send.Text = "Send"
        Me.btnMANUFACTURER_Send.UseVisualStyleBackColor = True
        '
        'txtMFR_ID
        '
        Me.txtMFR_ID.Location = New System.Drawing.Point(126, 22)
        Me.txtMFR_ID.MaxLength = 15
        Me.txtMFR_ID.Name = "txtMFR_ID"
        Me.txtMFR_ID.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_ID.TabIndex = 8
        Me.txtMFR_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 14)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "MFR_ID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(15, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(798, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Warning! Changing these values may affect the hardware functionality! Check the da" & _
            "tasheet for the correct values!"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(898, 435)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Calibration"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button15)
        Me.GroupBox5.Controls.Add(Me.TextBox33)
        Me.GroupBox5.Controls.Add(Me.ProgressBar1)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(19, 263)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(849, 166)
        Me.GroupBox5.TabIndex = 49
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "LOG"
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(739, 122)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(104, 24)
        Me.Button15.TabIndex = 48
        Me.Button15.Text = "Clear Log"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(7, 21)
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox33.Size = New System.Drawing.Size(835, 86)
        Me.TextBox33.TabIndex = 0
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 122)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(679, 23)
        Me.ProgressBar1.TabIndex = 50
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Controls.Add(Me.TextBox32)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.TextBox31)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.TextBox30)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Controls.Add(Me.TextBox29)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Button12)
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Button11)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.TextBox22)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.TextBox26)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.TextBox27)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.TextBox28)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.TextBox25)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.TextBox21)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.TextBox23)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.TextBox24)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(286, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(582, 242)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "IOUT"
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(382, 205)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(86, 24)
        Me.Button14.TabIndex = 71
        Me.Button14.Text = "Send"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(445, 143)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(99, 21)
        Me.TextBox32.TabIndex = 70
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(334, 149)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(105, 14)
        Me.Label54.TabIndex = 69
        Me.Label54.Text = "Coefficient-X0"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(445, 109)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(99, 21)
        Me.TextBox31.TabIndex = 68
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(334, 115)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(105, 14)
        Me.Label53.TabIndex = 67
        Me.Label53.Text = "Coefficient-X1"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(445, 76)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(99, 21)
        Me.TextBox30.TabIndex = 66
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(334, 82)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(63, 14)
        Me.Label52.TabIndex = 65
        Me.Label52.Text = "ADC (T0)"
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(458, 25)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(86, 24)
        Me.Button13.TabIndex = 47
        Me.Button13.Text = "Send"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(382, 25)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(70, 21)
        Me.TextBox29.TabIndex = 64
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(334, 31)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(42, 14)
        Me.Label51.TabIndex = 63
        Me.Label51.Text = "ALPHA"
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(230, 25)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(71, 24)
        Me.Button12.TabIndex = 62
        Me.Button12.Text = "Change"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(129, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(90, 22)
        Me.ComboBox1.TabIndex = 61
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(23, 28)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(91, 14)
        Me.Label50.TabIndex = 60
        Me.Label50.Text = "IOUT Channel"
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(230, 169)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(59, 24)
        Me.Button11.TabIndex = 59
        Me.Button11.Text = "Read"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Enabled = False
        Me.Button10.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(230, 140)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(59, 24)
        Me.Button10.TabIndex = 58
        Me.Button10.Text = "Read"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(230, 106)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(59, 24)
        Me.Button9.TabIndex = 57
        Me.Button9.Text = "Read"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(230, 73)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(59, 24)
        Me.Button8.TabIndex = 47
        Me.Button8.Text = "Read"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Enabled = False
        Me.Label44.Location = New System.Drawing.Point(102, 175)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(14, 14)
        Me.Label44.TabIndex = 56
        Me.Label44.Text = "A"
        '
        'TextBox22
        '
        Me.TextBox22.Enabled = False
        Me.TextBox22.Location = New System.Drawing.Point(26, 172)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(70, 21)
        Me.TextBox22.TabIndex = 55
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Enabled = False
        Me.Label47.Location = New System.Drawing.Point(102, 142)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 14)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "A"
        '
        'TextBox26
        '
        Me.TextBox26.Enabled = False
        Me.TextBox26.Location = New System.Drawing.Point(26, 139)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(70, 21)
        Me.TextBox26.TabIndex = 53
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Enabled = False
        Me.Label48.Location = New System.Drawing.Point(205, 175)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 14)
        Me.Label48.TabIndex = 52
        Me.Label48.Text = "V"
        '
        'TextBox27
        '
        Me.TextBox27.Enabled = False
        Me.TextBox27.Location = New System.Drawing.Point(129, 172)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(70, 21)
        Me.TextBox27.TabIndex = 51
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Enabled = False
        Me.Label49.Location = New System.Drawing.Point(205, 142)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 14)
        Me.Label49.TabIndex = 50
        Me.Label49.Text = "V"
        '
        'TextBox28
        '
        Me.TextBox28.Enabled = False
        Me.TextBox28.Location = New System.Drawing.Point(129, 139)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(70, 21)
        Me.TextBox28.TabIndex = 49
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(102, 112)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(14, 14)
        Me.Label42.TabIndex = 48
        Me.Label42.Text = "A"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(26, 109)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(70, 21)
        Me.TextBox25.TabIndex = 47
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(119, 205)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(90, 24)
        Me.Button7.TabIndex = 46
        Me.Button7.Text = "Calculate"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(126, 52)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 14)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "Voltage"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(102, 79)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(14, 14)
        Me.Label41.TabIndex = 10
        Me.Label41.Text = "A"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(26, 76)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(70, 21)
        Me.TextBox21.TabIndex = 9
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(205, 112)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(14, 14)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "V"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(129, 109)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(70, 21)
        Me.TextBox23.TabIndex = 5
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(205, 79)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(14, 14)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "V"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(129, 76)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(70, 21)
        Me.TextBox24.TabIndex = 2
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(23, 52)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 14)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Current"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.TextBox17)
        Me.GroupBox3.Controls.Add(Me.TextBox18)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.TextBox19)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.TextBox20)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(239, 242)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VOUT"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(74, 205)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(86, 24)
        Me.Button6.TabIndex = 46
        Me.Button6.Text = "Send"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(74, 169)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(86, 24)
        Me.Button5.TabIndex = 45
        Me.Button5.Text = "Read"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(126, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 14)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "Measured"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(102, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 14)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "V"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(26, 52)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(70, 21)
        Me.TextBox17.TabIndex = 9
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(129, 119)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(70, 21)
        Me.TextBox18.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(23, 122)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(84, 14)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Coefficient"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(205, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 14)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "V"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(129, 85)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(70, 21)
        Me.TextBox19.TabIndex = 5
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(23, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 14)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "VREF"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(205, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(14, 14)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "V"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(129, 52)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(70, 21)
        Me.TextBox20.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(23, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 14)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Read"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.gbManCmd)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(898, 435)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Manual Command"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnClearLog)
        Me.GroupBox9.Controls.Add(Me.txtManCmdLog)
        Me.GroupBox9.Controls.Add(Me.ProgressBar2)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(15, 234)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(849, 166)
        Me.GroupBox9.TabIndex = 50
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "LOG"
        '
        'btnClearLog
        '
        Me.btnClearLog.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearLog.Location = New System.Drawing.Point(739, 122)
        Me.btnClearLog.Name = "btnClearLog"
        Me.btnClearLog.Size = New System.Drawing.Size(104, 24)
        Me.btnClearLog.TabIndex = 48
        Me.btnClearLog.Text = "Clear Log"
        Me.btnClearLog.UseVisualStyleBackColor = True
        '
        'txtManCmdLog
        '
        Me.txtManCmdLog.Location = New System.Drawing.Point(7, 21)
        Me.txtManCmdLog.Multiline = True
        Me.txtManCmdLog.Name = "txtManCmdLog"
        Me.txtManCmdLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtManCmdLog.Size = New System.Drawing.Size(835, 86)
        Me.txtManCmdLog.TabIndex = 0
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(7, 122)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(679, 23)
        Me.ProgressBar2.TabIndex = 50
        '
        'gbManCmd
        '
        Me.gbManCmd.Controls.Add(Me.Label70)
        Me.gbManCmd.Controls.Add(Me.btnManCmdSend)
        Me.gbManCmd.Controls.Add(Me.tbCmdDesc)
        Me.gbManCmd.Controls.Add(Me.Label55)
        Me.gbManCmd.Controls.Add(Me.tbData)
        Me.gbManCmd.Controls.Add(Me.Label56)
        Me.gbManCmd.Controls.Add(Me.tbCmd)
        Me.gbManCmd.Controls.Add(Me.Label57)
        Me.gbManCmd.Controls.Add(Me.tbAddr)
        Me.gbManCmd.Controls.Add(Me.Label58)
        Me.gbManCmd.Controls.Add(Me.btnSendGpCmd)
        Me.gbManCmd.Controls.Add(Me.cbCmdType)
        Me.gbManCmd.Controls.Add(Me.Label59)
        Me.gbManCmd.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbManCmd.Location = New System.Drawing.Point(15, 14)
        Me.gbManCmd.Name = "gbManCmd"
        Me.gbManCmd.Size = New System.Drawing.Size(616, 214)
        Me.gbManCmd.TabIndex = 48
        Me.gbManCmd.TabStop = False
        Me.gbManCmd.Text = "SMBus/PMBus Command"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Location = New System.Drawing.Point(270, 36)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(322, 14)
        Me.Label70.TabIndex = 72
        Me.Label70.Text = "Please refer to user manual for more details."
        '
        'btnManCmdSend
        '
        Me.btnManCmdSend.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManCmdSend.Location = New System.Drawing.Point(273, 181)
        Me.btnManCmdSend.Name = "btnManCmdSend"
        Me.btnManCmdSend.Size = New System.Drawing.Size(88, 24)
        Me.btnManCmdSend.TabIndex = 71
        Me.btnManCmdSend.Text = "Send"
        Me.btnManCmdSend.UseVisualStyleBackColor = True
        '
        'tbCmdDesc
        '
        Me.tbCmdDesc.Location = New System.Drawing.Point(138, 137)
        Me.tbCmdDesc.Name = "tbCmdDesc"
        Me.tbCmdDesc.ReadOnly = True
        Me.tbCmdDesc.Size = New System.Drawing.Size(454, 21)
        Me.tbCmdDesc.TabIndex = 70
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(27, 130)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(84, 28)
        Me.Label55.TabIndex = 69
        Me.Label55.Text = "Command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Description"
        '
        'tbData
        '
        Me.tbData.Location = New System.Drawing.Point(138, 99)
        Me.tbData.Name = "tbData"
        Me.tbData.Size = New System.Drawing.Size(454, 21)
        Me.tbData.TabIndex = 68
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(27, 102)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(77, 14)
        Me.Label56.TabIndex = 67
        Me.Label56.Text = "Data (Hex)"
        '
        'tbCmd
        '
        Me.tbCmd.Location = New System.Drawing.Point(138, 63)
        Me.tbCmd.MaxLength = 2
        Me.tbCmd.Name = "tbCmd"
        Me.tbCmd.Size = New System.Drawing.Size(99, 21)
        Me.tbCmd.TabIndex = 66
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(27, 69)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(56, 14)
        Me.Label57.TabIndex = 65
        Me.Label57.Text = "Command"
        '
        'tbAddr
        '
        Me.tbAddr.Location = New System.Drawing.Point(138, 33)
        Me.tbAddr.Name = "tbAddr"
        Me.tbAddr.Size = New System.Drawing.Size(99, 21)
        Me.tbAddr.TabIndex = 64
        Me.tbAddr.Text = "57"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(27, 36)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(105, 14)
        Me.Label58.TabIndex = 63
        Me.Label58.Text = "Device Address"
        '
        'btnSendGpCmd
        '
        Me.btnSendGpCmd.Enabled = False
        Me.btnSendGpCmd.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendGpCmd.Location = New System.Drawing.Point(30, 181)
        Me.btnSendGpCmd.Name = "btnSendGpCmd"
        Me.btnSendGpCmd.Size = New System.Drawing.Size(170, 24)
        Me.btnSendGpCmd.TabIndex = 62
        Me.btnSendGpCmd.Text = "Send Group Command"
        Me.btnSendGpCmd.UseVisualStyleBackColor = True
        '
        'cbCmdType
        '
        Me.cbCmdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCmdType.FormattingEnabled = True
        Me.cbCmdType.Items.AddRange(New Object() {"Process_Call", "Send_Byte", "Read_Byte", "Write_Byte", "Read_Word", "Write_Word", "Read_Block", "Write_Block"})
        Me.cbCmdType.Location = New System.Drawing.Point(367, 63)
        Me.cbCmdType.Name = "cbCmdType"
        Me.cbCmdType.Size = New System.Drawing.Size(225, 22)
        Me.cbCmdType.TabIndex = 61
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(270, 66)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(91, 14)
        Me.Label59.TabIndex = 60
        Me.Label59.Text = "Command Type"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage4.Controls.Add(Me.gbMemory)
        Me.TabPage4.Controls.Add(Me.gbWriteProtect)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(898, 435)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Miscellany"
        '
        'gbMemory
        '
        Me.gbMemory.Controls.Add(Me.txtRESTORE_USER_CODE)
        Me.gbMemory.Controls.Add(Me.txtSTORE_USER_CODE)
        Me.gbMemory.Controls.Add(Me.txtRESTORE_DEFAULT_CODE)
        Me.gbMemory.Controls.Add(Me.txtSTORE_DEFAULT_CODE)
        Me.gbMemory.Controls.Add(Me.btnRESTORE_USER_CODE)
        Me.gbMemory.Controls.Add(Me.btnSTORE_USER_CODE)
        Me.gbMemory.Controls.Add(Me.btnRESTORE_USER_ALL)
        Me.gbMemory.Controls.Add(Me.btnSTORE_USER_ALL)
        Me.gbMemory.Controls.Add(Me.btnRESTORE_DEFAULT_ALL)
        Me.gbMemory.Controls.Add(Me.btnSTORE_DEFAULT_ALL)
        Me.gbMemory.Controls.Add(Me.btnSTORE_DEFAULT_CODE)
        Me.gbMemory.Controls.Add(Me.btnRESTORE_DEFAULT_CODE)
        Me.gbMemory.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMemory.Location = New System.Drawing.Point(20, 81)
        Me.gbMemory.Name = "gbMemory"
        Me.gbMemory.Size = New System.Drawing.Size(571, 146)
        Me.gbMemory.TabIndex = 47
        Me.gbMemory.TabStop = False
        Me.gbMemory.Text = "Memory"
        '
        'txtRESTORE_USER_CODE
        '
        Me.txtRESTORE_USER_CODE.Location = New System.Drawing.Point(398, 110)
        Me.txtRESTORE_USER_CODE.MaxLength = 2
        Me.txtRESTORE_USER_CODE.Name = "txtRESTORE_USER_CODE"
        Me.txtRESTORE_USER_CODE.Size = New System.Drawing.Size(155, 21)
        Me.txtRESTORE_USER_CODE.TabIndex = 56
        '
        'txtSTORE_USER_CODE
        '
        Me.txtSTORE_USER_CODE.Location = New System.Drawing.Point(398, 83)
        Me.txtSTORE_USER_CODE.MaxLength = 2
        Me.txtSTORE_USER_CODE.Name = "txtSTORE_USER_CODE"
        Me.txtSTORE_USER_CODE.Size = New System.Drawing.Size(155, 21)
        Me.txtSTORE_USER_CODE.TabIndex = 55
        '
        'txtRESTORE_DEFAULT_CODE
        '
        Me.txtRESTORE_DEFAULT_CODE.Location = New System.Drawing.Point(398, 53)
        Me.txtRESTORE_DEFAULT_CODE.MaxLength = 2
        Me.txtRESTORE_DEFAULT_CODE.Name = "txtRESTORE_DEFAULT_CODE"
        Me.txtRESTORE_DEFAULT_CODE.Size = New System.Drawing.Size(155, 21)
        Me.txtRESTORE_DEFAULT_CODE.TabIndex = 54
        '
        'txtSTORE_DEFAULT_CODE
        '
        Me.txtSTORE_DEFAULT_CODE.Location = New System.Drawing.Point(398, 20)
        Me.txtSTORE_DEFAULT_CODE.MaxLength = 2
        Me.txtSTORE_DEFAULT_CODE.Name = "txtSTORE_DEFAULT_CODE"
        Me.txtSTORE_DEFAULT_CODE.Size = New System.Drawing.Size(155, 21)
        Me.txtSTORE_DEFAULT_CODE.TabIndex = 53
        '
        'btnRESTORE_USER_CODE
        '
        Me.btnRESTORE_USER_CODE.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRESTORE_USER_CODE.Location = New System.Drawing.Point(208, 110)
        Me.btnRESTORE_USER_CODE.Name = "btnRESTORE_USER_CODE"
        Me.btnRESTORE_USER_CODE.Size = New System.Drawing.Size(175, 24)
        Me.btnRESTORE_USER_CODE.TabIndex = 52
        Me.btnRESTORE_USER_CODE.Text = "RESTORE_USER_CODE"
        Me.btnRESTORE_USER_CODE.UseVisualStyleBackColor = True
        '
        'btnSTORE_USER_CODE
        '
        Me.btnSTORE_USER_CODE.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTORE_USER_CODE.Location = New System.Drawing.Point(208, 80)
        Me.btnSTORE_USER_CODE.Name = "btnSTORE_USER_CODE"
        Me.btnSTORE_USER_CODE.Size = New System.Drawing.Size(175, 24)
        Me.btnSTORE_USER_CODE.TabIndex = 51
        Me.btnSTORE_USER_CODE.Text = "STORE_USER_CODE"
        Me.btnSTORE_USER_CODE.UseVisualStyleBackColor = True
        '
        'btnRESTORE_USER_ALL
        '
        Me.btnRESTORE_USER_ALL.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRESTORE_USER_ALL.Location = New System.Drawing.Point(16, 110)
        Me.btnRESTORE_USER_ALL.Name = "btnRESTORE_USER_ALL"
        Me.btnRESTORE_USER_ALL.Size = New System.Drawing.Size(175, 24)
        Me.btnRESTORE_USER_ALL.TabIndex = 50
        Me.btnRESTORE_USER_ALL.Text = "RESTORE_USER_ALL"
        Me.btnRESTORE_USER_ALL.UseVisualStyleBackColor = True
        '
        'btnSTORE_USER_ALL
        '
        Me.btnSTORE_USER_ALL.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTORE_USER_ALL.Location = New System.Drawing.Point(16, 80)
        Me.btnSTORE_USER_ALL.Name = "btnSTORE_USER_ALL"
        Me.btnSTORE_USER_ALL.Size = New System.Drawing.Size(175, 24)
        Me.btnSTORE_USER_ALL.TabIndex = 49
        Me.btnSTORE_USER_ALL.Text = "STORE_USER_ALL"
        Me.btnSTORE_USER_ALL.UseVisualStyleBackColor = True
        '
        'btnRESTORE_DEFAULT_ALL
        '
        Me.btnRESTORE_DEFAULT_ALL.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRESTORE_DEFAULT_ALL.Location = New System.Drawing.Point(16, 50)
        Me.btnRESTORE_DEFAULT_ALL.Name = "btnRESTORE_DEFAULT_ALL"
        Me.btnRESTORE_DEFAULT_ALL.Size = New System.Drawing.Size(175, 24)
        Me.btnRESTORE_DEFAULT_ALL.TabIndex = 46
        Me.btnRESTORE_DEFAULT_ALL.Text = "RESTORE_DEFAULT_ALL"
        Me.btnRESTORE_DEFAULT_ALL.UseVisualStyleBackColor = True
        '
        'btnSTORE_DEFAULT_ALL
        '
        Me.btnSTORE_DEFAULT_ALL.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTORE_DEFAULT_ALL.Location = New System.Drawing.Point(16, 20)
        Me.btnSTORE_DEFAULT_ALL.Name = "btnSTORE_DEFAULT_ALL"
        Me.btnSTORE_DEFAULT_ALL.Size = New System.Drawing.Size(175, 24)
        Me.btnSTORE_DEFAULT_ALL.TabIndex = 45
        Me.btnSTORE_DEFAULT_ALL.Text = "STORE_DEFAULT_ALL"
        Me.btnSTORE_DEFAULT_ALL.UseVisualStyleBackColor = True
        '
        'btnSTORE_DEFAULT_CODE
        '
        Me.btnSTORE_DEFAULT_CODE.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTORE_DEFAULT_CODE.Location = New System.Drawing.Point(208, 20)
        Me.btnSTORE_DEFAULT_CODE.Name = "btnSTORE_DEFAULT_CODE"
        Me.btnSTORE_DEFAULT_CODE.Size = New System.Drawing.Size(175, 24)
        Me.btnSTORE_DEFAULT_CODE.TabIndex = 47
        Me.btnSTORE_DEFAULT_CODE.Text = "STORE_DEFAULT_CODE"
        Me.btnSTORE_DEFAULT_CODE.UseVisualStyleBackColor = True
        '
        'btnRESTORE_DEFAULT_CODE
        '
        Me.btnRESTORE_DEFAULT_CODE.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRESTORE_DEFAULT_CODE.Location = New System.Drawing.Point(208, 50)
        Me.btnRESTORE_DEFAULT_CODE.Name = "btnRESTORE_DEFAULT_CODE"
        Me.btnRESTORE_DEFAULT_CODE.Size = New System.Drawing.Size(175, 24)
        Me.btnRESTORE_DEFAULT_CODE.TabIndex = 48
        Me.btnRESTORE_DEFAULT_CODE.Text = "RESTORE_DEFAULT_CODE"
        Me.btnRESTORE_DEFAULT_CODE.UseVisualStyleBackColor = True
        '
        'gbWriteProtect
        '
        Me.gbWriteProtect.Controls.Add(Me.Label60)
        Me.gbWriteProtect.Controls.Add(Me.cbWriteProtect)
        Me.gbWriteProtect.Controls.Add(Me.btnWriteProtect)
        Me.gbWriteProtect.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbWriteProtect.Location = New System.Drawing.Point(20, 14)
        Me.gbWriteProtect.Name = "gbWriteProtect"
        Me.gbWriteProtect.Size = New System.Drawing.Size(834, 61)
        Me.gbWriteProtect.TabIndex = 17
        Me.gbWriteProtect.TabStop = False
        Me.gbWriteProtect.Text = "Write Protect"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 28)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(196, 14)
        Me.Label60.TabIndex = 47
        Me.Label60.Text = "Disable all writes except: "
        '
        'cbWriteProtect
        '
        Me.cbWriteProtect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWriteProtect.FormattingEnabled = True
        Me.cbWriteProtect.Items.AddRange(New Object() {"Enable: WRITE_PROTECT;", "Enable: WRITE_PROTECT; OPERATION; PAGE;", "Enable: WRITE_PROTECT; OPERATION; PAGE; ON_OFF_CONFIG; VOUT_COMMAND;", "Enable writes to all commands"})
        Me.cbWriteProtect.Location = New System.Drawing.Point(208, 25)
        Me.cbWriteProtect.Name = "cbWriteProtect"
        Me.cbWriteProtect.Size = New System.Drawing.Size(522, 22)
        Me.cbWriteProtect.TabIndex = 62
        '
        'btnWriteProtect
        '
        Me.btnWriteProtect.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProtect.Location = New System.Drawing.Point(736, 22)
        Me.btnWriteProtect.Name = "btnWriteProtect"
        Me.btnWriteProtect.Size = New System.Drawing.Size(86, 24)
        Me.btnWriteProtect.TabIndex = 46
        Me.btnWriteProtect.Text = "Send"
        Me.btnWriteProtect.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(898, 435)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Password"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button29)
        Me.GroupBox1.Controls.Add(Me.Button28)
        Me.GroupBox1.Controls.Add(Me.Button27)
        Me.GroupBox1.Controls.Add(Me.Button26)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TextBox10)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.Button24)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Button21)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Button19)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(21, 81)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(854, 351)
        Me.GroupBox1.TabIndex = 71
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Internal Control of Communication Adapter"
        '
        'Button29
        '
        Me.Button29.Enabled = False
        Me.Button29.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(456, 292)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(86, 24)
        Me.Button29.TabIndex = 79
        Me.Button29.Text = "Send"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Enabled = False
        Me.Button28.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(456, 261)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(86, 24)
        Me.Button28.TabIndex = 78
        Me.Button28.Text = "Send"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Enabled = False
        Me.Button27.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(456, 110)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(86, 24)
        Me.Button27.TabIndex = 77
        Me.Button27.Text = "Send"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Enabled = False
        Me.Button26.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(456, 80)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(86, 24)
        Me.Button26.TabIndex = 76
        Me.Button26.Text = "Send"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(26, 297)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(126, 14)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "Output PEC Enable"
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(215, 294)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(143, 21)
        Me.TextBox10.TabIndex = 74
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.Location = New System.Drawing.Point(26, 267)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 14)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "I2C Bus Speed"
        '
        'TextBox9
        '
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(215, 264)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(143, 21)
        Me.TextBox9.TabIndex = 71
        '
        'Button24
        '
        Me.Button24.Enabled = False
        Me.Button24.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(364, 262)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(86, 24)
        Me.Button24.TabIndex = 70
        Me.Button24.Text = "Read"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Enabled = False
        Me.Label16.Location = New System.Drawing.Point(26, 237)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(147, 14)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "Output Protocol Info"
        '
        'TextBox8
        '
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(215, 234)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(143, 21)
        Me.TextBox8.TabIndex = 68
        '
        'Button23
        '
        Me.Button23.Enabled = False
        Me.Button23.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(364, 232)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(86, 24)
        Me.Button23.TabIndex = 67
        Me.Button23.Text = "Read"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Location = New System.Drawing.Point(26, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 14)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "Restore Factory Setting"
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(215, 204)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(143, 21)
        Me.TextBox7.TabIndex = 65
        '
        'Button22
        '
        Me.Button22.Enabled = False
        Me.Button22.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(364, 202)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(86, 24)
        Me.Button22.TabIndex = 64
        Me.Button22.Text = "Read"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Location = New System.Drawing.Point(26, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(168, 14)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Adapter Address Control"
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(215, 173)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(143, 21)
        Me.TextBox6.TabIndex = 62
        '
        'Button21
        '
        Me.Button21.Enabled = False
        Me.Button21.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(364, 171)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(86, 24)
        Me.Button21.TabIndex = 61
        Me.Button21.Text = "Read"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(26, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(161, 14)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "Master Address Control"
        '
        'TextBox5
        '
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(215, 143)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(143, 21)
        Me.TextBox5.TabIndex = 59
        '
        'Button20
        '
        Me.Button20.Enabled = False
        Me.Button20.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(364, 141)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(86, 24)
        Me.Button20.TabIndex = 58
        Me.Button20.Text = "Read"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(26, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 14)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Active Input Protocol"
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(215, 112)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(143, 21)
        Me.TextBox4.TabIndex = 56
        '
        'Button19
        '
        Me.Button19.Enabled = False
        Me.Button19.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(364, 110)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(86, 24)
        Me.Button19.TabIndex = 55
        Me.Button19.Text = "Read"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(26, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 14)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Module S/N"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(215, 82)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(143, 21)
        Me.TextBox3.TabIndex = 53
        '
        'Button18
        '
        Me.Button18.Enabled = False
        Me.Button18.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(364, 80)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(86, 24)
        Me.Button18.TabIndex = 52
        Me.Button18.Text = "Read"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(26, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 14)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "FW Ver."
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(215, 53)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(143, 21)
        Me.TextBox2.TabIndex = 50
        '
        'Button17
        '
        Me.Button17.Enabled = False
        Me.Button17.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(364, 51)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(86, 24)
        Me.Button17.TabIndex = 49
        Me.Button17.Text = "Read"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(26, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 14)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Module Name"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(215, 23)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(143, 21)
        Me.TextBox1.TabIndex = 47
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(364, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 24)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "Read"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txtPassword)
        Me.GroupBox12.Controls.Add(Me.btnSend_PASSWORD)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(21, 14)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(854, 61)
        Me.GroupBox12.TabIndex = 70
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(29, 23)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(700, 21)
        Me.txtPassword.TabIndex = 47
        '
        'btnSend_PASSWORD
        '
        Me.btnSend_PASSWORD.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend_PASSWORD.Location = New System.Drawing.Point(735, 20)
        Me.btnSend_PASSWORD.Name = "btnSend_PASSWORD"
        Me.btnSend_PASSWORD.Size = New System.Drawing.Size(86, 24)
        Me.btnSend_PASSWORD.TabIndex = 46
        Me.btnSend_PASSWORD.Text = "Send"
        Me.btnSend_PASSWORD.UseVisualStyleBackColor = True
        '
        'txtMFR_TAMBIENT_MIN
        '
        Me.txtMFR_TAMBIENT_MIN.Location = New System.Drawing.Point(489, 136)
        Me.txtMFR_TAMBIENT_MIN.Name = "txtMFR_TAMBIENT_MIN"
        Me.txtMFR_TAMBIENT_MIN.Size = New System.Drawing.Size(130, 21)
        Me.txtMFR_TAMBIENT_MIN.TabIndex = 98
        Me.txtMFR_TAMBIENT_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(358, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 14)
        Me.Label15.TabIndex = 97
        Me.Label15.Text = "MFR_TAMBIENT_MIN"
        '
        'frmDeveloper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(919, 477)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmDeveloper"
        Me.Text = "Form7"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbMANUFACTURER.ResumeLayout(False)
        Me.gbMANUFACTURER.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.gbManCmd.ResumeLayout(False)
        Me.gbManCmd.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.gbMemory.ResumeLayout(False)
        Me.gbMemory.PerformLayout()
        Me.gbWriteProtect.ResumeLayout(False)
        Me.gbWriteProtect.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
