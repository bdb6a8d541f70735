Partial Class frmAlarms
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlarms))
        Me.tcALARMS = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lbLight_FirstALERT = New System.Windows.Forms.Label()
        Me.lbLight_O_ORingFault = New System.Windows.Forms.Label()
        Me.lbLight_IB_ORingFault = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.lbLight_IA_ORingFault = New System.Windows.Forms.Label()
        Me.lbLight_IB_FCBFault = New System.Windows.Forms.Label()
        Me.lbLight_IA_FCBFault = New System.Windows.Forms.Label()
        Me.lbLight_OTHER_Reserved6 = New System.Windows.Forms.Label()
        Me.lbLight_OTHER_Reserved7 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.lbLight_AirflowWarn_FANS_1_2 = New System.Windows.Forms.Label()
        Me.lbLight_AirflowFault_FANS_1_2 = New System.Windows.Forms.Label()
        Me.lbLight_Fan2_OverSpeed = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.lbLight_Fan1_OverSpeed = New System.Windows.Forms.Label()
        Me.lbLight_Fan2Warn = New System.Windows.Forms.Label()
        Me.lbLight_Fan1Warn = New System.Windows.Forms.Label()
        Me.lbLight_Fan2Fault = New System.Windows.Forms.Label()
        Me.lbLight_Fan1Fault = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.lbLight_Label177 = New System.Windows.Forms.Label()
        Me.lbLight_Label178 = New System.Windows.Forms.Label()
        Me.lbLight_Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.lbLight_Label183 = New System.Windows.Forms.Label()
        Me.lbLight_DCDC_OLP = New System.Windows.Forms.Label()
        Me.lbLight_AC_BROWNOUT = New System.Windows.Forms.Label()
        Me.lbLight_AC_LOSS = New System.Windows.Forms.Label()
        Me.lbLight_IOUTMaxMin = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbLight_OtherMemFaults = New System.Windows.Forms.Label()
        Me.lbLight_OtherCommFaults = New System.Windows.Forms.Label()
        Me.lbLight_Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbLight_ProcessorFault = New System.Windows.Forms.Label()
        Me.lbLight_NVMFault = New System.Windows.Forms.Label()
        Me.lbLight_PEC_Failed = New System.Windows.Forms.Label()
        Me.lbLight_InvalidData = New System.Windows.Forms.Label()
        Me.lbLight_InvalidCmd = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbLight_Label17 = New System.Windows.Forms.Label()
        Me.lbLight_Label18 = New System.Windows.Forms.Label()
        Me.lbLight_Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbLight_Label23 = New System.Windows.Forms.Label()
        Me.lbLight_UTFault = New System.Windows.Forms.Label()
        Me.lbLight_UTWarn = New System.Windows.Forms.Label()
        Me.lbLight_OTWarn = New System.Windows.Forms.Label()
        Me.lbLight_OTFault = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbLight_PIN_OPWarn = New System.Windows.Forms.Label()
        Me.lbLight_IIN_OCWarn = New System.Windows.Forms.Label()
        Me.lbLight_IIN_OCFault = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lbLight_OFF_Insufficient = New System.Windows.Forms.Label()
        Me.lbLight_UVFault_INPUT = New System.Windows.Forms.Label()
        Me.lbLight_UVWarn_INPUT = New System.Windows.Forms.Label()
        Me.lbLight_OVWarn_INPUT = New System.Windows.Forms.Label()
        Me.lbLight_OVFault_INPUT = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbLight_POUT_OVWarn = New System.Windows.Forms.Label()
        Me.lbLight_POUT_OPFault = New System.Windows.Forms.Label()
        Me.lbLight_PowerLimiting = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lbLight_CurrentShareF = New System.Windows.Forms.Label()
        Me.lbLight_UCFault = New System.Windows.Forms.Label()
        Me.lbLight_OCWarn = New System.Windows.Forms.Label()
        Me.lbLight_OCLowVolt = New System.Windows.Forms.Label()
        Me.lbLight_OCFault = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lbLight_ErrorTrack = New System.Windows.Forms.Label()
        Me.lbLight_TOFF_MAXFault = New System.Windows.Forms.Label()
        Me.lbLight_TON_MAXFault = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lbLight_VOUT_MAXWarn = New System.Windows.Forms.Label()
        Me.lbLight_UVFault_VOUT = New System.Windows.Forms.Label()
        Me.lbLight_UVWarn_VOUT = New System.Windows.Forms.Label()
        Me.lbLight_OVWarn_VOUT = New System.Windows.Forms.Label()
        Me.lbLight_OVFault_VOUT = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lbLight_Unknown = New System.Windows.Forms.Label()
        Me.lbLight_Other = New System.Windows.Forms.Label()
        Me.lbLight_FANS = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.lbLight_POWER_GOOD = New System.Windows.Forms.Label()
        Me.lbLight_MFR = New System.Windows.Forms.Label()
        Me.lbLight_INPUT = New System.Windows.Forms.Label()
        Me.lbLight_IOUT = New System.Windows.Forms.Label()
        Me.lbLight_VOUT = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.lbLight_Label93 = New System.Windows.Forms.Label()
        Me.lbLight_Label94 = New System.Windows.Forms.Label()
        Me.lbLight_Label95 = New System.Windows.Forms.Label()
        Me.lbLight_Label96 = New System.Windows.Forms.Label()
        Me.lbLight_None_Above = New System.Windows.Forms.Label()
        Me.lbLight_CML = New System.Windows.Forms.Label()
        Me.lbLight_Temperature = New System.Windows.Forms.Label()
        Me.lbLight_Label100 = New System.Windows.Forms.Label()
        Me.lbLight_Label101 = New System.Windows.Forms.Label()
        Me.lbLight_Label102 = New System.Windows.Forms.Label()
        Me.lbLight_Undervoltage = New System.Windows.Forms.Label()
        Me.lbLight_Overcurrent = New System.Windows.Forms.Label()
        Me.lbLight_Overvoltage = New System.Windows.Forms.Label()
        Me.lbLight_OFF = New System.Windows.Forms.Label()
        Me.lbLight_Busy = New System.Windows.Forms.Label()
        Me.lbLight_Label108 = New System.Windows.Forms.Label()
        Me.lbLight_Label109 = New System.Windows.Forms.Label()
        Me.lbLight_Label110 = New System.Windows.Forms.Label()
        Me.lbLight_Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lbLight_AirflowWarn_STATUS_FANS_3_4 = New System.Windows.Forms.Label()
        Me.lbLight_AirflowFault_FANS_3_4 = New System.Windows.Forms.Label()
        Me.lbLight_Fan4_OverSpeed = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.lbLight_Fan3_OverSpeed = New System.Windows.Forms.Label()
        Me.lbLight_Fan4Warn = New System.Windows.Forms.Label()
        Me.lbLight_Fan3Warn = New System.Windows.Forms.Label()
        Me.lbLight_Fan4Fault = New System.Windows.Forms.Label()
        Me.lbLight_Fan3Fault = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.lbLight_Unknown2 = New System.Windows.Forms.Label()
        Me.lbLight_Other2 = New System.Windows.Forms.Label()
        Me.lbLight_FANS2 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.lbLight_POWER_GOOD2 = New System.Windows.Forms.Label()
        Me.lbLight_MFR2 = New System.Windows.Forms.Label()
        Me.lbLight_INPUT2 = New System.Windows.Forms.Label()
        Me.lbLight_IOUT2 = New System.Windows.Forms.Label()
        Me.lbLight_VOUT2 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.lbLight_None_Above2 = New System.Windows.Forms.Label()
        Me.lbLight_CML2 = New System.Windows.Forms.Label()
        Me.lbLight_Temperature2 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.lbLight_Undervoltage2 = New System.Windows.Forms.Label()
        Me.lbLight_Overcurrent2 = New System.Windows.Forms.Label()
        Me.lbLight_Overvoltage2 = New System.Windows.Forms.Label()
        Me.lbLight_OFF2 = New System.Windows.Forms.Label()
        Me.lbLight_Busy2 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.btnREAD_FAULTS = New System.Windows.Forms.Button()
        Me.btnCLEAR_FAULTS = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tcALARMS.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcALARMS
        '
        Me.tcALARMS.Controls.Add(Me.TabPage1)
        Me.tcALARMS.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcALARMS.HotTrack = True
        Me.tcALARMS.ItemSize = New System.Drawing.Size(150, 20)
        Me.tcALARMS.Location = New System.Drawing.Point(8, 8)
        Me.tcALARMS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tcALARMS.Name = "tcALARMS"
        Me.tcALARMS.SelectedIndex = 0
        Me.tcALARMS.Size = New System.Drawing.Size(1785, 975)
        Me.tcALARMS.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(1777, 947)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Alarm"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lbLight_FirstALERT)
        Me.GroupBox9.Controls.Add(Me.lbLight_O_ORingFault)
        Me.GroupBox9.Controls.Add(Me.lbLight_IB_ORingFault)
        Me.GroupBox9.Controls.Add(Me.Label132)
        Me.GroupBox9.Controls.Add(Me.Label133)
        Me.GroupBox9.Controls.Add(Me.Label134)
        Me.GroupBox9.Controls.Add(Me.lbLight_IA_ORingFault)
        Me.GroupBox9.Controls.Add(Me.lbLight_IB_FCBFault)
        Me.GroupBox9.Controls.Add(Me.lbLight_IA_FCBFault)
        Me.GroupBox9.Controls.Add(Me.lbLight_OTHER_Reserved6)
        Me.GroupBox9.Controls.Add(Me.lbLight_OTHER_Reserved7)
        Me.GroupBox9.Controls.Add(Me.Label140)
        Me.GroupBox9.Controls.Add(Me.Label141)
        Me.GroupBox9.Controls.Add(Me.Label142)
        Me.GroupBox9.Controls.Add(Me.Label143)
        Me.GroupBox9.Controls.Add(Me.Label144)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(30, 832)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox9.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "STATUS_OTHER"
        '
        'lbLight_FirstALERT
        '
        Me.lbLight_FirstALERT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_FirstALERT.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_FirstALERT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_FirstALERT.Name = "lbLight_FirstALERT"
        Me.lbLight_FirstALERT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_FirstALERT.TabIndex = 26
        '
        'lbLight_O_ORingFault
        '
        Me.lbLight_O_ORingFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_O_ORingFault.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_O_ORingFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_O_ORingFault.Name = "lbLight_O_ORingFault"
        Me.lbLight_O_ORingFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_O_ORingFault.TabIndex = 25
        '
        'lbLight_IB_ORingFault
        '
        Me.lbLight_IB_ORingFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IB_ORingFault.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_IB_ORingFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IB_ORingFault.Name = "lbLight_IB_ORingFault"
        Me.lbLight_IB_ORingFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IB_ORingFault.TabIndex = 24
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(1485, 38)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(109, 20)
        Me.Label132.TabIndex = 123
        Me.Label132.Text = "FirstALERT"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(1282, 38)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(139, 20)
        Me.Label133.TabIndex = 122
        Me.Label133.Text = "O_OR-ingFault"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(1080, 38)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(149, 20)
        Me.Label134.TabIndex = 121
        Me.Label134.Text = "IB_OR-ingFault"
        '
        'lbLight_IA_ORingFault
        '
        Me.lbLight_IA_ORingFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IA_ORingFault.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_IA_ORingFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IA_ORingFault.Name = "lbLight_IA_ORingFault"
        Me.lbLight_IA_ORingFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IA_ORingFault.TabIndex = 20
        '
        'lbLight_IB_FCBFault
        '
        Me.lbLight_IB_FCBFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IB_FCBFault.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_IB_FCBFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IB_FCBFault.Name = "lbLight_IB_FCBFault"
        Me.lbLight_IB_FCBFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IB_FCBFault.TabIndex = 19
        '
        'lbLight_IA_FCBFault
        '
        Me.lbLight_IA_FCBFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IA_FCBFault.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_IA_FCBFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IA_FCBFault.Name = "lbLight_IA_FCBFault"
        Me.lbLight_IA_FCBFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IA_FCBFault.TabIndex = 18
        '
        'lbLight_OTHER_Reserved6
        '
        Me.lbLight_OTHER_Reserved6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OTHER_Reserved6.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_OTHER_Reserved6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OTHER_Reserved6.Name = "lbLight_OTHER_Reserved6"
        Me.lbLight_OTHER_Reserved6.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OTHER_Reserved6.TabIndex = 17
        '
        'lbLight_OTHER_Reserved7
        '
        Me.lbLight_OTHER_Reserved7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OTHER_Reserved7.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_OTHER_Reserved7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OTHER_Reserved7.Name = "lbLight_OTHER_Reserved7"
        Me.lbLight_OTHER_Reserved7.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OTHER_Reserved7.TabIndex = 16
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(878, 38)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(149, 20)
        Me.Label140.TabIndex = 113
        Me.Label140.Text = "IA_OR-ingFault"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(675, 38)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(119, 20)
        Me.Label141.TabIndex = 110
        Me.Label141.Text = "IB_FCBFault"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(472, 38)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(119, 20)
        Me.Label142.TabIndex = 107
        Me.Label142.Text = "IA_FCBFault"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(270, 38)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(89, 20)
        Me.Label143.TabIndex = 104
        Me.Label143.Text = "Reserved"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(68, 38)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(89, 20)
        Me.Label144.TabIndex = 100
        Me.Label144.Text = "Reserved"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.lbLight_AirflowWarn_FANS_1_2)
        Me.GroupBox11.Controls.Add(Me.lbLight_AirflowFault_FANS_1_2)
        Me.GroupBox11.Controls.Add(Me.lbLight_Fan2_OverSpeed)
        Me.GroupBox11.Controls.Add(Me.Label164)
        Me.GroupBox11.Controls.Add(Me.Label165)
        Me.GroupBox11.Controls.Add(Me.Label166)
        Me.GroupBox11.Controls.Add(Me.lbLight_Fan1_OverSpeed)
        Me.GroupBox11.Controls.Add(Me.lbLight_Fan2Warn)
        Me.GroupBox11.Controls.Add(Me.lbLight_Fan1Warn)
        Me.GroupBox11.Controls.Add(Me.lbLight_Fan2Fault)
        Me.GroupBox11.Controls.Add(Me.lbLight_Fan1Fault)
        Me.GroupBox11.Controls.Add(Me.Label172)
        Me.GroupBox11.Controls.Add(Me.Label173)
        Me.GroupBox11.Controls.Add(Me.Label174)
        Me.GroupBox11.Controls.Add(Me.Label175)
        Me.GroupBox11.Controls.Add(Me.Label176)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(30, 735)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox11.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox11.TabIndex = 8
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "STATUS_FANS_1_2"
        '
        'lbLight_AirflowWarn_FANS_1_2
        '
        Me.lbLight_AirflowWarn_FANS_1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_AirflowWarn_FANS_1_2.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_AirflowWarn_FANS_1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_AirflowWarn_FANS_1_2.Name = "lbLight_AirflowWarn_FANS_1_2"
        Me.lbLight_AirflowWarn_FANS_1_2.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_AirflowWarn_FANS_1_2.TabIndex = 26
        '
        'lbLight_AirflowFault_FANS_1_2
        '
        Me.lbLight_AirflowFault_FANS_1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_AirflowFault_FANS_1_2.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_AirflowFault_FANS_1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_AirflowFault_FANS_1_2.Name = "lbLight_AirflowFault_FANS_1_2"
        Me.lbLight_AirflowFault_FANS_1_2.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_AirflowFault_FANS_1_2.TabIndex = 25
        '
        'lbLight_Fan2_OverSpeed
        '
        Me.lbLight_Fan2_OverSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan2_OverSpeed.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_Fan2_OverSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Fan2_OverSpeed.Name = "lbLight_Fan2_OverSpeed"
        Me.lbLight_Fan2_OverSpeed.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Fan2_OverSpeed.TabIndex = 24
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(1485, 38)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(119, 20)
        Me.Label164.TabIndex = 123
        Me.Label164.Text = "AirflowWarn"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(1282, 38)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(129, 20)
        Me.Label165.TabIndex = 122
        Me.Label165.Text = "AirflowFault"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(1080, 38)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(149, 20)
        Me.Label166.TabIndex = 121
        Me.Label166.Text = "Fan2_OverSpeed"
        '
        'lbLight_Fan1_OverSpeed
        '
        Me.lbLight_Fan1_OverSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan1_OverSpeed.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_Fan1_OverSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Fan1_OverSpeed.Name = "lbLight_Fan1_OverSpeed"
        Me.lbLight_Fan1_OverSpeed.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Fan1_OverSpeed.TabIndex = 20
        '
        'lbLight_Fan2Warn
        '
        Me.lbLight_Fan2Warn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan2Warn.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_Fan2Warn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Fan2Warn.Name = "lbLight_Fan2Warn"
        Me.lbLight_Fan2Warn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Fan2Warn.TabIndex = 19
        '
        'lbLight_Fan1Warn
        '
        Me.lbLight_Fan1Warn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan1Warn.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_Fan1Warn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Fan1Warn.Name = "lbLight_Fan1Warn"
        Me.lbLight_Fan1Warn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Fan1Warn.TabIndex = 18
        '
        'lbLight_Fan2Fault
        '
        Me.lbLight_Fan2Fault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan2Fault.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_Fan2Fault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Fan2Fault.Name = "lbLight_Fan2Fault"
        Me.lbLight_Fan2Fault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Fan2Fault.TabIndex = 17
        '
        'lbLight_Fan1Fault
        '
        Me.lbLight_Fan1Fault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan1Fault.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_Fan1Fault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Fan1Fault.Name = "lbLight_Fan1Fault"
        Me.lbLight_Fan1Fault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Fan1Fault.TabIndex = 16
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(878, 38)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(149, 20)
        Me.Label172.TabIndex = 113
        Me.Label172.Text = "Fan1_OverSpeed"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(675, 38)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(89, 20)
        Me.Label173.TabIndex = 110
        Me.Label173.Text = "Fan2Warn"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(472, 38)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(89, 20)
        Me.Label174.TabIndex = 107
        Me.Label174.Text = "Fan1Warn"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(270, 38)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(99, 20)
        Me.Label175.TabIndex = 104
        Me.Label175.Text = "Fan2Fault"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(68, 38)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(99, 20)
        Me.Label176.TabIndex = 100
        Me.Label176.Text = "Fan1Fault"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.lbLight_Label177)
        Me.GroupBox12.Controls.Add(Me.lbLight_Label178)
        Me.GroupBox12.Controls.Add(Me.lbLight_Label179)
        Me.GroupBox12.Controls.Add(Me.Label180)
        Me.GroupBox12.Controls.Add(Me.Label181)
        Me.GroupBox12.Controls.Add(Me.Label182)
        Me.GroupBox12.Controls.Add(Me.lbLight_Label183)
        Me.GroupBox12.Controls.Add(Me.lbLight_DCDC_OLP)
        Me.GroupBox12.Controls.Add(Me.lbLight_AC_BROWNOUT)
        Me.GroupBox12.Controls.Add(Me.lbLight_AC_LOSS)
        Me.GroupBox12.Controls.Add(Me.lbLight_IOUTMaxMin)
        Me.GroupBox12.Controls.Add(Me.Label188)
        Me.GroupBox12.Controls.Add(Me.Label189)
        Me.GroupBox12.Controls.Add(Me.Label190)
        Me.GroupBox12.Controls.Add(Me.Label191)
        Me.GroupBox12.Controls.Add(Me.Label192)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(30, 638)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox12.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox12.TabIndex = 7
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "STATUS_MFR_SPECIFIC"
        '
        'lbLight_Label177
        '
        Me.lbLight_Label177.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label177.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label177.Name = "lbLight_Label177"
        Me.lbLight_Label177.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label177.TabIndex = 26
        '
        'lbLight_Label178
        '
        Me.lbLight_Label178.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label178.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label178.Name = "lbLight_Label178"
        Me.lbLight_Label178.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label178.TabIndex = 25
        '
        'lbLight_Label179
        '
        Me.lbLight_Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label179.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label179.Name = "lbLight_Label179"
        Me.lbLight_Label179.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label179.TabIndex = 24
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(1485, 38)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(89, 20)
        Me.Label180.TabIndex = 123
        Me.Label180.Text = "Reserved"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(1282, 38)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(89, 20)
        Me.Label181.TabIndex = 122
        Me.Label181.Text = "Reserved"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(1080, 38)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(89, 20)
        Me.Label182.TabIndex = 121
        Me.Label182.Text = "Reserved"
        '
        'lbLight_Label183
        '
        Me.lbLight_Label183.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label183.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label183.Name = "lbLight_Label183"
        Me.lbLight_Label183.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label183.TabIndex = 20
        '
        'lbLight_DCDC_OLP
        '
        Me.lbLight_DCDC_OLP.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_DCDC_OLP.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_DCDC_OLP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_DCDC_OLP.Name = "lbLight_DCDC_OLP"
        Me.lbLight_DCDC_OLP.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_DCDC_OLP.TabIndex = 19
        '
        'lbLight_AC_BROWNOUT
        '
        Me.lbLight_AC_BROWNOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_AC_BROWNOUT.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_AC_BROWNOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_AC_BROWNOUT.Name = "lbLight_AC_BROWNOUT"
        Me.lbLight_AC_BROWNOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_AC_BROWNOUT.TabIndex = 18
        '
        'lbLight_AC_LOSS
        '
        Me.lbLight_AC_LOSS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_AC_LOSS.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_AC_LOSS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_AC_LOSS.Name = "lbLight_AC_LOSS"
        Me.lbLight_AC_LOSS.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_AC_LOSS.TabIndex = 17
        '
        'lbLight_IOUTMaxMin
        '
        Me.lbLight_IOUTMaxMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IOUTMaxMin.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_IOUTMaxMin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IOUTMaxMin.Name = "lbLight_IOUTMaxMin"
        Me.lbLight_IOUTMaxMin.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IOUTMaxMin.TabIndex = 16
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(878, 38)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(89, 20)
        Me.Label188.TabIndex = 113
        Me.Label188.Text = "Reserved"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(675, 38)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(89, 20)
        Me.Label189.TabIndex = 110
        Me.Label189.Text = "DCDC_OLP"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(472, 38)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(119, 20)
        Me.Label190.TabIndex = 107
        Me.Label190.Text = "AC_BROWNOUT"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(270, 38)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(79, 20)
        Me.Label191.TabIndex = 104
        Me.Label191.Text = "AC_LOSS"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(68, 38)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(109, 20)
        Me.Label192.TabIndex = 100
        Me.Label192.Text = "IOUTMaxMin"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbLight_OtherMemFaults)
        Me.GroupBox1.Controls.Add(Me.lbLight_OtherCommFaults)
        Me.GroupBox1.Controls.Add(Me.lbLight_Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbLight_ProcessorFault)
        Me.GroupBox1.Controls.Add(Me.lbLight_NVMFault)
        Me.GroupBox1.Controls.Add(Me.lbLight_PEC_Failed)
        Me.GroupBox1.Controls.Add(Me.lbLight_InvalidData)
        Me.GroupBox1.Controls.Add(Me.lbLight_InvalidCmd)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(30, 540)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "STATUS_CML"
        '
        'lbLight_OtherMemFaults
        '
        Me.lbLight_OtherMemFaults.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OtherMemFaults.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_OtherMemFaults.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OtherMemFaults.Name = "lbLight_OtherMemFaults"
        Me.lbLight_OtherMemFaults.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OtherMemFaults.TabIndex = 26
        '
        'lbLight_OtherCommFaults
        '
        Me.lbLight_OtherCommFaults.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OtherCommFaults.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_OtherCommFaults.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OtherCommFaults.Name = "lbLight_OtherCommFaults"
        Me.lbLight_OtherCommFaults.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OtherCommFaults.TabIndex = 25
        '
        'lbLight_Label3
        '
        Me.lbLight_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label3.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label3.Name = "lbLight_Label3"
        Me.lbLight_Label3.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label3.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1485, 38)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 20)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "OtherMemFaults"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1282, 38)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 20)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "OtherCommFaults"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1080, 38)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 20)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Reserved"
        '
        'lbLight_ProcessorFault
        '
        Me.lbLight_ProcessorFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_ProcessorFault.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_ProcessorFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_ProcessorFault.Name = "lbLight_ProcessorFault"
        Me.lbLight_ProcessorFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_ProcessorFault.TabIndex = 20
        '
        'lbLight_NVMFault
        '
        Me.lbLight_NVMFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_NVMFault.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_NVMFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_NVMFault.Name = "lbLight_NVMFault"
        Me.lbLight_NVMFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_NVMFault.TabIndex = 19
        '
        'lbLight_PEC_Failed
        '
        Me.lbLight_PEC_Failed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_PEC_Failed.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_PEC_Failed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_PEC_Failed.Name = "lbLight_PEC_Failed"
        Me.lbLight_PEC_Failed.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_PEC_Failed.TabIndex = 18
        '
        'lbLight_InvalidData
        '
        Me.lbLight_InvalidData.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_InvalidData.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_InvalidData.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_InvalidData.Name = "lbLight_InvalidData"
        Me.lbLight_InvalidData.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_InvalidData.TabIndex = 17
        '
        'lbLight_InvalidCmd
        '
        Me.lbLight_InvalidCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_InvalidCmd.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_InvalidCmd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_InvalidCmd.Name = "lbLight_InvalidCmd"
        Me.lbLight_InvalidCmd.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_InvalidCmd.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(878, 38)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 20)
        Me.Label12.TabIndex = 113
        Me.Label12.Text = "ProcessorFault"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(675, 38)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 20)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = "NVM Fault"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(472, 38)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 20)
        Me.Label14.TabIndex = 107
        Me.Label14.Text = "PEC_Failed"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(270, 38)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 20)
        Me.Label15.TabIndex = 104
        Me.Label15.Text = "InvalidData"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(68, 38)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 20)
        Me.Label16.TabIndex = 100
        Me.Label16.Text = "InvalidCmd"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbLight_Label17)
        Me.GroupBox2.Controls.Add(Me.lbLight_Label18)
        Me.GroupBox2.Controls.Add(Me.lbLight_Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.lbLight_Label23)
        Me.GroupBox2.Controls.Add(Me.lbLight_UTFault)
        Me.GroupBox2.Controls.Add(Me.lbLight_UTWarn)
        Me.GroupBox2.Controls.Add(Me.lbLight_OTWarn)
        Me.GroupBox2.Controls.Add(Me.lbLight_OTFault)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(30, 442)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "STATUS_TEMPERAURE"
        '
        'lbLight_Label17
        '
        Me.lbLight_Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label17.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label17.Name = "lbLight_Label17"
        Me.lbLight_Label17.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label17.TabIndex = 26
        '
        'lbLight_Label18
        '
        Me.lbLight_Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label18.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label18.Name = "lbLight_Label18"
        Me.lbLight_Label18.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label18.TabIndex = 25
        '
        'lbLight_Label19
        '
        Me.lbLight_Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label19.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label19.Name = "lbLight_Label19"
        Me.lbLight_Label19.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label19.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(1485, 38)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 20)
        Me.Label20.TabIndex = 123
        Me.Label20.Text = "Reserved"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1282, 38)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 20)
        Me.Label21.TabIndex = 122
        Me.Label21.Text = "Reserved"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(1080, 38)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 20)
        Me.Label22.TabIndex = 121
        Me.Label22.Text = "Reserved"
        '
        'lbLight_Label23
        '
        Me.lbLight_Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Label23.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label23.Name = "lbLight_Label23"
        Me.lbLight_Label23.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Label23.TabIndex = 20
        '
        'lbLight_UTFault
        '
        Me.lbLight_UTFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UTFault.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_UTFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UTFault.Name = "lbLight_UTFault"
        Me.lbLight_UTFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UTFault.TabIndex = 19
        '
        'lbLight_UTWarn
        '
        Me.lbLight_UTWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UTWarn.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_UTWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UTWarn.Name = "lbLight_UTWarn"
        Me.lbLight_UTWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UTWarn.TabIndex = 18
        '
        'lbLight_OTWarn
        '
        Me.lbLight_OTWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OTWarn.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_OTWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OTWarn.Name = "lbLight_OTWarn"
        Me.lbLight_OTWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OTWarn.TabIndex = 17
        '
        'lbLight_OTFault
        '
        Me.lbLight_OTFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OTFault.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_OTFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OTFault.Name = "lbLight_OTFault"
        Me.lbLight_OTFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OTFault.TabIndex = 16
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(878, 38)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 20)
        Me.Label28.TabIndex = 113
        Me.Label28.Text = "Reserved"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(675, 38)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(79, 20)
        Me.Label29.TabIndex = 110
        Me.Label29.Text = "UTFault"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(472, 38)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 20)
        Me.Label30.TabIndex = 107
        Me.Label30.Text = "UTWarn"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(270, 38)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(69, 20)
        Me.Label31.TabIndex = 104
        Me.Label31.Text = "OTWarn"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(68, 38)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(79, 20)
        Me.Label32.TabIndex = 100
        Me.Label32.Text = "OTFault"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbLight_PIN_OPWarn)
        Me.GroupBox3.Controls.Add(Me.lbLight_IIN_OCWarn)
        Me.GroupBox3.Controls.Add(Me.lbLight_IIN_OCFault)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.lbLight_OFF_Insufficient)
        Me.GroupBox3.Controls.Add(Me.lbLight_UVFault_INPUT)
        Me.GroupBox3.Controls.Add(Me.lbLight_UVWarn_INPUT)
        Me.GroupBox3.Controls.Add(Me.lbLight_OVWarn_INPUT)
        Me.GroupBox3.Controls.Add(Me.lbLight_OVFault_INPUT)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(30, 345)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "STATUS_INPUT"
        '
        'lbLight_PIN_OPWarn
        '
        Me.lbLight_PIN_OPWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_PIN_OPWarn.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_PIN_OPWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_PIN_OPWarn.Name = "lbLight_PIN_OPWarn"
        Me.lbLight_PIN_OPWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_PIN_OPWarn.TabIndex = 26
        '
        'lbLight_IIN_OCWarn
        '
        Me.lbLight_IIN_OCWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IIN_OCWarn.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_IIN_OCWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IIN_OCWarn.Name = "lbLight_IIN_OCWarn"
        Me.lbLight_IIN_OCWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IIN_OCWarn.TabIndex = 25
        '
        'lbLight_IIN_OCFault
        '
        Me.lbLight_IIN_OCFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IIN_OCFault.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_IIN_OCFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IIN_OCFault.Name = "lbLight_IIN_OCFault"
        Me.lbLight_IIN_OCFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IIN_OCFault.TabIndex = 24
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(1485, 38)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(109, 20)
        Me.Label36.TabIndex = 123
        Me.Label36.Text = "PIN_OPWarn"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(1282, 38)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 20)
        Me.Label37.TabIndex = 122
        Me.Label37.Text = "IIN_OCWarn"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(1080, 38)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(119, 20)
        Me.Label38.TabIndex = 121
        Me.Label38.Text = "IIN_OCFault"
        '
        'lbLight_OFF_Insufficient
        '
        Me.lbLight_OFF_Insufficient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OFF_Insufficient.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_OFF_Insufficient.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OFF_Insufficient.Name = "lbLight_OFF_Insufficient"
        Me.lbLight_OFF_Insufficient.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OFF_Insufficient.TabIndex = 20
        '
        'lbLight_UVFault_INPUT
        '
        Me.lbLight_UVFault_INPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UVFault_INPUT.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_UVFault_INPUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UVFault_INPUT.Name = "lbLight_UVFault_INPUT"
        Me.lbLight_UVFault_INPUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UVFault_INPUT.TabIndex = 19
        '
        'lbLight_UVWarn_INPUT
        '
        Me.lbLight_UVWarn_INPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UVWarn_INPUT.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_UVWarn_INPUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UVWarn_INPUT.Name = "lbLight_UVWarn_INPUT"
        Me.lbLight_UVWarn_INPUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UVWarn_INPUT.TabIndex = 18
        '
        'lbLight_OVWarn_INPUT
        '
        Me.lbLight_OVWarn_INPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OVWarn_INPUT.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_OVWarn_INPUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OVWarn_INPUT.Name = "lbLight_OVWarn_INPUT"
        Me.lbLight_OVWarn_INPUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OVWarn_INPUT.TabIndex = 17
        '
        'lbLight_OVFault_INPUT
        '
        Me.lbLight_OVFault_INPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OVFault_INPUT.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_OVFault_INPUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OVFault_INPUT.Name = "lbLight_OVFault_INPUT"
        Me.lbLight_OVFault_INPUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OVFault_INPUT.TabIndex = 16
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(878, 38)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(169, 20)
        Me.Label44.TabIndex = 113
        Me.Label44.Text = "OFF_Insufficient"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(675, 38)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(79, 20)
        Me.Label45.TabIndex = 110
        Me.Label45.Text = "UVFault"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(472, 38)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 20)
        Me.Label46.TabIndex = 107
        Me.Label46.Text = "UVWarn"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(270, 38)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(69, 20)
        Me.Label47.TabIndex = 104
        Me.Label47.Text = "OVWarn"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(68, 38)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(79, 20)
        Me.Label48.TabIndex = 100
        Me.Label48.Text = "OVFault"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbLight_POUT_OVWarn)
        Me.GroupBox4.Controls.Add(Me.lbLight_POUT_OPFault)
        Me.GroupBox4.Controls.Add(Me.lbLight_PowerLimiting)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.lbLight_CurrentShareF)
        Me.GroupBox4.Controls.Add(Me.lbLight_UCFault)
        Me.GroupBox4.Controls.Add(Me.lbLight_OCWarn)
        Me.GroupBox4.Controls.Add(Me.lbLight_OCLowVolt)
        Me.GroupBox4.Controls.Add(Me.lbLight_OCFault)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(30, 248)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "STATUS_IOUT"
        '
        'lbLight_POUT_OVWarn
        '
        Me.lbLight_POUT_OVWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_POUT_OVWarn.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_POUT_OVWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_POUT_OVWarn.Name = "lbLight_POUT_OVWarn"
        Me.lbLight_POUT_OVWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_POUT_OVWarn.TabIndex = 26
        '
        'lbLight_POUT_OPFault
        '
        Me.lbLight_POUT_OPFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_POUT_OPFault.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_POUT_OPFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_POUT_OPFault.Name = "lbLight_POUT_OPFault"
        Me.lbLight_POUT_OPFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_POUT_OPFault.TabIndex = 25
        '
        'lbLight_PowerLimiting
        '
        Me.lbLight_PowerLimiting.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_PowerLimiting.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_PowerLimiting.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_PowerLimiting.Name = "lbLight_PowerLimiting"
        Me.lbLight_PowerLimiting.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_PowerLimiting.TabIndex = 24
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(1485, 38)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(119, 20)
        Me.Label52.TabIndex = 123
        Me.Label52.Text = "POUT_OVWarn"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(1282, 38)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(129, 20)
        Me.Label53.TabIndex = 122
        Me.Label53.Text = "POUT_OPFault"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(1080, 38)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(139, 20)
        Me.Label54.TabIndex = 121
        Me.Label54.Text = "PowerLimiting"
        '
        'lbLight_CurrentShareF
        '
        Me.lbLight_CurrentShareF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_CurrentShareF.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_CurrentShareF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_CurrentShareF.Name = "lbLight_CurrentShareF"
        Me.lbLight_CurrentShareF.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_CurrentShareF.TabIndex = 20
        '
        'lbLight_UCFault
        '
        Me.lbLight_UCFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UCFault.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_UCFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UCFault.Name = "lbLight_UCFault"
        Me.lbLight_UCFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UCFault.TabIndex = 19
        '
        'lbLight_OCWarn
        '
        Me.lbLight_OCWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OCWarn.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_OCWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OCWarn.Name = "lbLight_OCWarn"
        Me.lbLight_OCWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OCWarn.TabIndex = 18
        '
        'lbLight_OCLowVolt
        '
        Me.lbLight_OCLowVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OCLowVolt.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_OCLowVolt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OCLowVolt.Name = "lbLight_OCLowVolt"
        Me.lbLight_OCLowVolt.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OCLowVolt.TabIndex = 17
        '
        'lbLight_OCFault
        '
        Me.lbLight_OCFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OCFault.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_OCFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OCFault.Name = "lbLight_OCFault"
        Me.lbLight_OCFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OCFault.TabIndex = 16
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(878, 38)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(139, 20)
        Me.Label60.TabIndex = 113
        Me.Label60.Text = "CurrentShareF"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(675, 38)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(79, 20)
        Me.Label61.TabIndex = 110
        Me.Label61.Text = "UCFault"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(472, 38)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(69, 20)
        Me.Label62.TabIndex = 107
        Me.Label62.Text = "OCWarn"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(270, 38)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(99, 20)
        Me.Label63.TabIndex = 104
        Me.Label63.Text = "OCLowVolt"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(68, 38)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(79, 20)
        Me.Label64.TabIndex = 100
        Me.Label64.Text = "OCFault"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbLight_ErrorTrack)
        Me.GroupBox5.Controls.Add(Me.lbLight_TOFF_MAXFault)
        Me.GroupBox5.Controls.Add(Me.lbLight_TON_MAXFault)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.lbLight_VOUT_MAXWarn)
        Me.GroupBox5.Controls.Add(Me.lbLight_UVFault_VOUT)
        Me.GroupBox5.Controls.Add(Me.lbLight_UVWarn_VOUT)
        Me.GroupBox5.Controls.Add(Me.lbLight_OVWarn_VOUT)
        Me.GroupBox5.Controls.Add(Me.lbLight_OVFault_VOUT)
        Me.GroupBox5.Controls.Add(Me.Label76)
        Me.GroupBox5.Controls.Add(Me.Label77)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.Label79)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(30, 150)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(1710, 82)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "STATUS_VOUT"
        '
        'lbLight_ErrorTrack
        '
        Me.lbLight_ErrorTrack.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_ErrorTrack.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_ErrorTrack.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_ErrorTrack.Name = "lbLight_ErrorTrack"
        Me.lbLight_ErrorTrack.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_ErrorTrack.TabIndex = 26
        '
        'lbLight_TOFF_MAXFault
        '
        Me.lbLight_TOFF_MAXFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_TOFF_MAXFault.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_TOFF_MAXFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_TOFF_MAXFault.Name = "lbLight_TOFF_MAXFault"
        Me.lbLight_TOFF_MAXFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_TOFF_MAXFault.TabIndex = 25
        '
        'lbLight_TON_MAXFault
        '
        Me.lbLight_TON_MAXFault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_TON_MAXFault.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_TON_MAXFault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_TON_MAXFault.Name = "lbLight_TON_MAXFault"
        Me.lbLight_TON_MAXFault.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_TON_MAXFault.TabIndex = 24
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(1485, 38)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(119, 20)
        Me.Label68.TabIndex = 123
        Me.Label68.Text = "Error Track"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(1282, 38)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(139, 20)
        Me.Label69.TabIndex = 122
        Me.Label69.Text = "TOFF_MAXFault"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(1080, 38)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(129, 20)
        Me.Label70.TabIndex = 121
        Me.Label70.Text = "TON_MAXFault"
        '
        'lbLight_VOUT_MAXWarn
        '
        Me.lbLight_VOUT_MAXWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_VOUT_MAXWarn.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_VOUT_MAXWarn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_VOUT_MAXWarn.Name = "lbLight_VOUT_MAXWarn"
        Me.lbLight_VOUT_MAXWarn.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_VOUT_MAXWarn.TabIndex = 20
        '
        'lbLight_UVFault_VOUT
        '
        Me.lbLight_UVFault_VOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UVFault_VOUT.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_UVFault_VOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UVFault_VOUT.Name = "lbLight_UVFault_VOUT"
        Me.lbLight_UVFault_VOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UVFault_VOUT.TabIndex = 19
        '
        'lbLight_UVWarn_VOUT
        '
        Me.lbLight_UVWarn_VOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_UVWarn_VOUT.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_UVWarn_VOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_UVWarn_VOUT.Name = "lbLight_UVWarn_VOUT"
        Me.lbLight_UVWarn_VOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_UVWarn_VOUT.TabIndex = 18
        '
        'lbLight_OVWarn_VOUT
        '
        Me.lbLight_OVWarn_VOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OVWarn_VOUT.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_OVWarn_VOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OVWarn_VOUT.Name = "lbLight_OVWarn_VOUT"
        Me.lbLight_OVWarn_VOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OVWarn_VOUT.TabIndex = 17
        '
        'lbLight_OVFault_VOUT
        '
        Me.lbLight_OVFault_VOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OVFault_VOUT.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_OVFault_VOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OVFault_VOUT.Name = "lbLight_OVFault_VOUT"
        Me.lbLight_OVFault_VOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OVFault_VOUT.TabIndex = 16
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(878, 38)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(129, 20)
        Me.Label76.TabIndex = 113
        Me.Label76.Text = "VOUT_MAXWarn"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(675, 38)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(79, 20)
        Me.Label77.TabIndex = 110
        Me.Label77.Text = "UVFault"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(472, 38)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(69, 20)
        Me.Label78.TabIndex = 107
        Me.Label78.Text = "UVWarn"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(270, 38)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(69, 20)
        Me.Label79.TabIndex = 104
        Me.Label79.Text = "OVWarn"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(68, 38)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(79, 20)
        Me.Label80.TabIndex = 100
        Me.Label80.Text = "OVFault"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lbLight_Unknown)
        Me.GroupBox6.Controls.Add(Me.lbLight_Other)
        Me.GroupBox6.Controls.Add(Me.lbLight_FANS)
        Me.GroupBox6.Controls.Add(Me.Label84)
        Me.GroupBox6.Controls.Add(Me.Label85)
        Me.GroupBox6.Controls.Add(Me.Label86)
        Me.GroupBox6.Controls.Add(Me.lbLight_POWER_GOOD)
        Me.GroupBox6.Controls.Add(Me.lbLight_MFR)
        Me.GroupBox6.Controls.Add(Me.lbLight_INPUT)
        Me.GroupBox6.Controls.Add(Me.lbLight_IOUT)
        Me.GroupBox6.Controls.Add(Me.lbLight_VOUT)
        Me.GroupBox6.Controls.Add(Me.Label92)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label93)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label94)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label95)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label96)
        Me.GroupBox6.Controls.Add(Me.lbLight_None_Above)
        Me.GroupBox6.Controls.Add(Me.lbLight_CML)
        Me.GroupBox6.Controls.Add(Me.lbLight_Temperature)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label100)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label101)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label102)
        Me.GroupBox6.Controls.Add(Me.lbLight_Undervoltage)
        Me.GroupBox6.Controls.Add(Me.lbLight_Overcurrent)
        Me.GroupBox6.Controls.Add(Me.lbLight_Overvoltage)
        Me.GroupBox6.Controls.Add(Me.lbLight_OFF)
        Me.GroupBox6.Controls.Add(Me.lbLight_Busy)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label108)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label109)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label110)
        Me.GroupBox6.Controls.Add(Me.lbLight_Label111)
        Me.GroupBox6.Controls.Add(Me.Label112)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!)
        Me.GroupBox6.Location = New System.Drawing.Point(30, 15)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox6.Size = New System.Drawing.Size(1710, 120)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "STATUS_WORD"
        '
        'lbLight_Unknown
        '
        Me.lbLight_Unknown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Unknown.Location = New System.Drawing.Point(1462, 75)
        Me.lbLight_Unknown.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Unknown.Name = "lbLight_Unknown"
        Me.lbLight_Unknown.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Unknown.TabIndex = 42
        '
        'lbLight_Other
        '
        Me.lbLight_Other.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Other.Location = New System.Drawing.Point(1260, 75)
        Me.lbLight_Other.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Other.Name = "lbLight_Other"
        Me.lbLight_Other.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Other.TabIndex = 41
        '
        'lbLight_FANS
        '
        Me.lbLight_FANS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_FANS.Location = New System.Drawing.Point(1058, 75)
        Me.lbLight_FANS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_FANS.Name = "lbLight_FANS"
        Me.lbLight_FANS.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_FANS.TabIndex = 40
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(1485, 75)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(79, 20)
        Me.Label84.TabIndex = 139
        Me.Label84.Text = "Unknown"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(1282, 75)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(59, 20)
        Me.Label85.TabIndex = 138
        Me.Label85.Text = "Other"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(1080, 75)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(49, 20)
        Me.Label86.TabIndex = 137
        Me.Label86.Text = "FANS"
        '
        'lbLight_POWER_GOOD
        '
        Me.lbLight_POWER_GOOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_POWER_GOOD.Location = New System.Drawing.Point(855, 75)
        Me.lbLight_POWER_GOOD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_POWER_GOOD.Name = "lbLight_POWER_GOOD"
        Me.lbLight_POWER_GOOD.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_POWER_GOOD.TabIndex = 36
        '
        'lbLight_MFR
        '
        Me.lbLight_MFR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_MFR.Location = New System.Drawing.Point(652, 75)
        Me.lbLight_MFR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_MFR.Name = "lbLight_MFR"
        Me.lbLight_MFR.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_MFR.TabIndex = 35
        '
        'lbLight_INPUT
        '
        Me.lbLight_INPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_INPUT.Location = New System.Drawing.Point(450, 75)
        Me.lbLight_INPUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_INPUT.Name = "lbLight_INPUT"
        Me.lbLight_INPUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_INPUT.TabIndex = 34
        '
        'lbLight_IOUT
        '
        Me.lbLight_IOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IOUT.Location = New System.Drawing.Point(248, 75)
        Me.lbLight_IOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_IOUT.Name = "lbLight_IOUT"
        Me.lbLight_IOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_IOUT.TabIndex = 33
        '
        'lbLight_VOUT
        '
        Me.lbLight_VOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_VOUT.Location = New System.Drawing.Point(45, 75)
        Me.lbLight_VOUT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_VOUT.Name = "lbLight_VOUT"
        Me.lbLight_VOUT.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_VOUT.TabIndex = 32
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(878, 75)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(109, 20)
        Me.Label92.TabIndex = 131
        Me.Label92.Text = "POWER_GOOD"
        '
        'lbLight_Label93
        '
        Me.lbLight_Label93.AutoSize = True
        Me.lbLight_Label93.Location = New System.Drawing.Point(675, 75)
        Me.lbLight_Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label93.Name = "lbLight_Label93"
        Me.lbLight_Label93.Size = New System.Drawing.Size(39, 20)
        Me.lbLight_Label93.TabIndex = 130
        Me.lbLight_Label93.Text = "MFR"
        '
        'lbLight_Label94
        '
        Me.lbLight_Label94.AutoSize = True
        Me.lbLight_Label94.Location = New System.Drawing.Point(472, 75)
        Me.lbLight_Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label94.Name = "lbLight_Label94"
        Me.lbLight_Label94.Size = New System.Drawing.Size(59, 20)
        Me.lbLight_Label94.TabIndex = 129
        Me.lbLight_Label94.Text = "INPUT"
        '
        'lbLight_Label95
        '
        Me.lbLight_Label95.AutoSize = True
        Me.lbLight_Label95.Location = New System.Drawing.Point(270, 75)
        Me.lbLight_Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label95.Name = "lbLight_Label95"
        Me.lbLight_Label95.Size = New System.Drawing.Size(49, 20)
        Me.lbLight_Label95.TabIndex = 128
        Me.lbLight_Label95.Text = "IOUT"
        '
        'lbLight_Label96
        '
        Me.lbLight_Label96.AutoSize = True
        Me.lbLight_Label96.Location = New System.Drawing.Point(68, 75)
        Me.lbLight_Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label96.Name = "lbLight_Label96"
        Me.lbLight_Label96.Size = New System.Drawing.Size(49, 20)
        Me.lbLight_Label96.TabIndex = 127
        Me.lbLight_Label96.Text = "VOUT"
        '
        'lbLight_None_Above
        '
        Me.lbLight_None_Above.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_None_Above.Location = New System.Drawing.Point(1462, 38)
        Me.lbLight_None_Above.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_None_Above.Name = "lbLight_None_Above"
        Me.lbLight_None_Above.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_None_Above.TabIndex = 26
        '
        'lbLight_CML
        '
        Me.lbLight_CML.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_CML.Location = New System.Drawing.Point(1260, 38)
        Me.lbLight_CML.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_CML.Name = "lbLight_CML"
        Me.lbLight_CML.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_CML.TabIndex = 25
        '
        'lbLight_Temperature
        '
        Me.lbLight_Temperature.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Temperature.Location = New System.Drawing.Point(1058, 38)
        Me.lbLight_Temperature.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Temperature.Name = "lbLight_Temperature"
        Me.lbLight_Temperature.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Temperature.TabIndex = 24
        '
        'lbLight_Label100
        '
        Me.lbLight_Label100.AutoSize = True
        Me.lbLight_Label100.Location = New System.Drawing.Point(1485, 38)
        Me.lbLight_Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label100.Name = "lbLight_Label100"
        Me.lbLight_Label100.Size = New System.Drawing.Size(109, 20)
        Me.lbLight_Label100.TabIndex = 123
        Me.lbLight_Label100.Text = "None_Above"
        '
        'lbLight_Label101
        '
        Me.lbLight_Label101.AutoSize = True
        Me.lbLight_Label101.Location = New System.Drawing.Point(1282, 38)
        Me.lbLight_Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label101.Name = "lbLight_Label101"
        Me.lbLight_Label101.Size = New System.Drawing.Size(39, 20)
        Me.lbLight_Label101.TabIndex = 122
        Me.lbLight_Label101.Text = "CML"
        '
        'lbLight_Label102
        '
        Me.lbLight_Label102.AutoSize = True
        Me.lbLight_Label102.Location = New System.Drawing.Point(1080, 38)
        Me.lbLight_Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label102.Name = "lbLight_Label102"
        Me.lbLight_Label102.Size = New System.Drawing.Size(119, 20)
        Me.lbLight_Label102.TabIndex = 121
        Me.lbLight_Label102.Text = "Temperature"
        '
        'lbLight_Undervoltage
        '
        Me.lbLight_Undervoltage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Undervoltage.Location = New System.Drawing.Point(855, 38)
        Me.lbLight_Undervoltage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Undervoltage.Name = "lbLight_Undervoltage"
        Me.lbLight_Undervoltage.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Undervoltage.TabIndex = 20
        '
        'lbLight_Overcurrent
        '
        Me.lbLight_Overcurrent.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Overcurrent.Location = New System.Drawing.Point(652, 38)
        Me.lbLight_Overcurrent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Overcurrent.Name = "lbLight_Overcurrent"
        Me.lbLight_Overcurrent.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Overcurrent.TabIndex = 19
        '
        'lbLight_Overvoltage
        '
        Me.lbLight_Overvoltage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Overvoltage.Location = New System.Drawing.Point(450, 38)
        Me.lbLight_Overvoltage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Overvoltage.Name = "lbLight_Overvoltage"
        Me.lbLight_Overvoltage.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Overvoltage.TabIndex = 18
        '
        'lbLight_OFF
        '
        Me.lbLight_OFF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OFF.Location = New System.Drawing.Point(248, 38)
        Me.lbLight_OFF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_OFF.Name = "lbLight_OFF"
        Me.lbLight_OFF.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_OFF.TabIndex = 17
        '
        'lbLight_Busy
        '
        Me.lbLight_Busy.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Busy.Location = New System.Drawing.Point(45, 38)
        Me.lbLight_Busy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Busy.Name = "lbLight_Busy"
        Me.lbLight_Busy.Size = New System.Drawing.Size(18, 18)
        Me.lbLight_Busy.TabIndex = 16
        '
        'lbLight_Label108
        '
        Me.lbLight_Label108.AutoSize = True
        Me.lbLight_Label108.Location = New System.Drawing.Point(878, 38)
        Me.lbLight_Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label108.Name = "lbLight_Label108"
        Me.lbLight_Label108.Size = New System.Drawing.Size(129, 20)
        Me.lbLight_Label108.TabIndex = 113
        Me.lbLight_Label108.Text = "Undervoltage"
        '
        'lbLight_Label109
        '
        Me.lbLight_Label109.AutoSize = True
        Me.lbLight_Label109.Location = New System.Drawing.Point(675, 38)
        Me.lbLight_Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label109.Name = "lbLight_Label109"
        Me.lbLight_Label109.Size = New System.Drawing.Size(119, 20)
        Me.lbLight_Label109.TabIndex = 110
        Me.lbLight_Label109.Text = "Overcurrent"
        '
        'lbLight_Label110
        '
        Me.lbLight_Label110.AutoSize = True
        Me.lbLight_Label110.Location = New System.Drawing.Point(472, 38)
        Me.lbLight_Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label110.Name = "lbLight_Label110"
        Me.lbLight_Label110.Size = New System.Drawing.Size(119, 20)
        Me.lbLight_Label110.TabIndex = 107
        Me.lbLight_Label110.Text = "Overvoltage"
        '
        'lbLight_Label111
        '
        Me.lbLight_Label111.AutoSize = True
        Me.lbLight_Label111.Location = New System.Drawing.Point(270, 38)
        Me.lbLight_Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLight_Label111.Name = "lbLight_Label111"
        Me.lbLight_Label111.Size = New System.Drawing.Size(39, 20)
        Me.lbLight_Label111.TabIndex = 104
        Me.lbLight_Label111.Text = "OFF"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(68, 38)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(49, 20)
        Me.Label112.TabIndex = 100
        Me.Label112.Text = "Busy"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(905, 653)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alarm2"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lbLight_AirflowWarn_STATUS_FANS_3_4)
        Me.GroupBox10.Controls.Add(Me.lbLight_AirflowFault_FANS_3_4)
        Me.GroupBox10.Controls.Add(Me.lbLight_Fan4_OverSpeed)
        Me.GroupBox10.Controls.Add(Me.Label148)
        Me.GroupBox10.Controls.Add(Me.Label149)
        Me.GroupBox10.Controls.Add(Me.Label150)
        Me.GroupBox10.Controls.Add(Me.lbLight_Fan3_OverSpeed)
        Me.GroupBox10.Controls.Add(Me.lbLight_Fan4Warn)
        Me.GroupBox10.Controls.Add(Me.lbLight_Fan3Warn)
        Me.GroupBox10.Controls.Add(Me.lbLight_Fan4Fault)
        Me.GroupBox10.Controls.Add(Me.lbLight_Fan3Fault)
        Me.GroupBox10.Controls.Add(Me.Label156)
        Me.GroupBox10.Controls.Add(Me.Label157)
        Me.GroupBox10.Controls.Add(Me.Label158)
        Me.GroupBox10.Controls.Add(Me.Label159)
        Me.GroupBox10.Controls.Add(Me.Label160)
        Me.GroupBox10.Enabled = False
        Me.GroupBox10.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(6, 222)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(891, 58)
        Me.GroupBox10.TabIndex = 51
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "STATUS_FANS_3_4"
        '
        'lbLight_AirflowWarn_STATUS_FANS_3_4
        '
        Me.lbLight_AirflowWarn_STATUS_FANS_3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_AirflowWarn_STATUS_FANS_3_4.Location = New System.Drawing.Point(770, 32)
        Me.lbLight_AirflowWarn_STATUS_FANS_3_4.Name = "lbLight_AirflowWarn_STATUS_FANS_3_4"
        Me.lbLight_AirflowWarn_STATUS_FANS_3_4.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_AirflowWarn_STATUS_FANS_3_4.TabIndex = 26
        '
        'lbLight_AirflowFault_FANS_3_4
        '
        Me.lbLight_AirflowFault_FANS_3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_AirflowFault_FANS_3_4.Location = New System.Drawing.Point(646, 32)
        Me.lbLight_AirflowFault_FANS_3_4.Name = "lbLight_AirflowFault_FANS_3_4"
        Me.lbLight_AirflowFault_FANS_3_4.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_AirflowFault_FANS_3_4.TabIndex = 25
        '
        'lbLight_Fan4_OverSpeed
        '
        Me.lbLight_Fan4_OverSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan4_OverSpeed.Location = New System.Drawing.Point(529, 32)
        Me.lbLight_Fan4_OverSpeed.Name = "lbLight_Fan4_OverSpeed"
        Me.lbLight_Fan4_OverSpeed.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Fan4_OverSpeed.TabIndex = 24
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(783, 32)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(119, 20)
        Me.Label148.TabIndex = 23
        Me.Label148.Text = "AirflowWarn"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(659, 32)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(129, 20)
        Me.Label149.TabIndex = 22
        Me.Label149.Text = "AirflowFault"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(542, 32)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(149, 20)
        Me.Label150.TabIndex = 21
        Me.Label150.Text = "Fan4_OverSpeed"
        '
        'lbLight_Fan3_OverSpeed
        '
        Me.lbLight_Fan3_OverSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan3_OverSpeed.Location = New System.Drawing.Point(396, 32)
        Me.lbLight_Fan3_OverSpeed.Name = "lbLight_Fan3_OverSpeed"
        Me.lbLight_Fan3_OverSpeed.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Fan3_OverSpeed.TabIndex = 20
        '
        'lbLight_Fan4Warn
        '
        Me.lbLight_Fan4Warn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan4Warn.Location = New System.Drawing.Point(300, 32)
        Me.lbLight_Fan4Warn.Name = "lbLight_Fan4Warn"
        Me.lbLight_Fan4Warn.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Fan4Warn.TabIndex = 19
        '
        'lbLight_Fan3Warn
        '
        Me.lbLight_Fan3Warn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan3Warn.Location = New System.Drawing.Point(203, 32)
        Me.lbLight_Fan3Warn.Name = "lbLight_Fan3Warn"
        Me.lbLight_Fan3Warn.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Fan3Warn.TabIndex = 18
        '
        'lbLight_Fan4Fault
        '
        Me.lbLight_Fan4Fault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan4Fault.Location = New System.Drawing.Point(105, 32)
        Me.lbLight_Fan4Fault.Name = "lbLight_Fan4Fault"
        Me.lbLight_Fan4Fault.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Fan4Fault.TabIndex = 17
        '
        'lbLight_Fan3Fault
        '
        Me.lbLight_Fan3Fault.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Fan3Fault.Location = New System.Drawing.Point(14, 32)
        Me.lbLight_Fan3Fault.Name = "lbLight_Fan3Fault"
        Me.lbLight_Fan3Fault.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Fan3Fault.TabIndex = 16
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(409, 32)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(149, 20)
        Me.Label156.TabIndex = 13
        Me.Label156.Text = "Fan3_OverSpeed"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(313, 32)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(89, 20)
        Me.Label157.TabIndex = 10
        Me.Label157.Text = "Fan4Warn"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(216, 32)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(89, 20)
        Me.Label158.TabIndex = 7
        Me.Label158.Text = "Fan3Warn"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(118, 32)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(99, 20)
        Me.Label159.TabIndex = 4
        Me.Label159.Text = "Fan4Fault"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(27, 31)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(99, 20)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = "Fan3Fault"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.lbLight_Unknown2)
        Me.GroupBox13.Controls.Add(Me.lbLight_Other2)
        Me.GroupBox13.Controls.Add(Me.lbLight_FANS2)
        Me.GroupBox13.Controls.Add(Me.Label196)
        Me.GroupBox13.Controls.Add(Me.Label197)
        Me.GroupBox13.Controls.Add(Me.Label198)
        Me.GroupBox13.Controls.Add(Me.lbLight_POWER_GOOD2)
        Me.GroupBox13.Controls.Add(Me.lbLight_MFR2)
        Me.GroupBox13.Controls.Add(Me.lbLight_INPUT2)
        Me.GroupBox13.Controls.Add(Me.lbLight_IOUT2)
        Me.GroupBox13.Controls.Add(Me.lbLight_VOUT2)
        Me.GroupBox13.Controls.Add(Me.Label204)
        Me.GroupBox13.Controls.Add(Me.Label205)
        Me.GroupBox13.Controls.Add(Me.Label206)
        Me.GroupBox13.Controls.Add(Me.Label207)
        Me.GroupBox13.Controls.Add(Me.Label208)
        Me.GroupBox13.Controls.Add(Me.lbLight_None_Above2)
        Me.GroupBox13.Controls.Add(Me.lbLight_CML2)
        Me.GroupBox13.Controls.Add(Me.lbLight_Temperature2)
        Me.GroupBox13.Controls.Add(Me.Label212)
        Me.GroupBox13.Controls.Add(Me.Label213)
        Me.GroupBox13.Controls.Add(Me.Label214)
        Me.GroupBox13.Controls.Add(Me.lbLight_Undervoltage2)
        Me.GroupBox13.Controls.Add(Me.lbLight_Overcurrent2)
        Me.GroupBox13.Controls.Add(Me.lbLight_Overvoltage2)
        Me.GroupBox13.Controls.Add(Me.lbLight_OFF2)
        Me.GroupBox13.Controls.Add(Me.lbLight_Busy2)
        Me.GroupBox13.Controls.Add(Me.Label220)
        Me.GroupBox13.Controls.Add(Me.Label221)
        Me.GroupBox13.Controls.Add(Me.Label222)
        Me.GroupBox13.Controls.Add(Me.Label223)
        Me.GroupBox13.Controls.Add(Me.Label224)
        Me.GroupBox13.Font = New System.Drawing.Font("Arial monospaced for SAP", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(891, 82)
        Me.GroupBox13.TabIndex = 48
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "STATUS_WORD"
        '
        'lbLight_Unknown2
        '
        Me.lbLight_Unknown2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Unknown2.Location = New System.Drawing.Point(770, 58)
        Me.lbLight_Unknown2.Name = "lbLight_Unknown2"
        Me.lbLight_Unknown2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Unknown2.TabIndex = 42
        '
        'lbLight_Other2
        '
        Me.lbLight_Other2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Other2.Location = New System.Drawing.Point(646, 58)
        Me.lbLight_Other2.Name = "lbLight_Other2"
        Me.lbLight_Other2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Other2.TabIndex = 41
        '
        'lbLight_FANS2
        '
        Me.lbLight_FANS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_FANS2.Location = New System.Drawing.Point(529, 58)
        Me.lbLight_FANS2.Name = "lbLight_FANS2"
        Me.lbLight_FANS2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_FANS2.TabIndex = 40
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(783, 58)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(79, 20)
        Me.Label196.TabIndex = 39
        Me.Label196.Text = "Unknown"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(659, 58)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(59, 20)
        Me.Label197.TabIndex = 38
        Me.Label197.Text = "Other"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(542, 58)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(49, 20)
        Me.Label198.TabIndex = 37
        Me.Label198.Text = "FANS"
        '
        'lbLight_POWER_GOOD2
        '
        Me.lbLight_POWER_GOOD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_POWER_GOOD2.Location = New System.Drawing.Point(396, 58)
        Me.lbLight_POWER_GOOD2.Name = "lbLight_POWER_GOOD2"
        Me.lbLight_POWER_GOOD2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_POWER_GOOD2.TabIndex = 36
        '
        'lbLight_MFR2
        '
        Me.lbLight_MFR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_MFR2.Location = New System.Drawing.Point(300, 58)
        Me.lbLight_MFR2.Name = "lbLight_MFR2"
        Me.lbLight_MFR2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_MFR2.TabIndex = 35
        '
        'lbLight_INPUT2
        '
        Me.lbLight_INPUT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_INPUT2.Location = New System.Drawing.Point(203, 58)
        Me.lbLight_INPUT2.Name = "lbLight_INPUT2"
        Me.lbLight_INPUT2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_INPUT2.TabIndex = 34
        '
        'lbLight_IOUT2
        '
        Me.lbLight_IOUT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_IOUT2.Location = New System.Drawing.Point(105, 58)
        Me.lbLight_IOUT2.Name = "lbLight_IOUT2"
        Me.lbLight_IOUT2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_IOUT2.TabIndex = 33
        '
        'lbLight_VOUT2
        '
        Me.lbLight_VOUT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_VOUT2.Location = New System.Drawing.Point(14, 58)
        Me.lbLight_VOUT2.Name = "lbLight_VOUT2"
        Me.lbLight_VOUT2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_VOUT2.TabIndex = 32
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(409, 58)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(109, 20)
        Me.Label204.TabIndex = 31
        Me.Label204.Text = "POWER_GOOD"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(313, 58)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(39, 20)
        Me.Label205.TabIndex = 30
        Me.Label205.Text = "MFR"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(216, 58)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(59, 20)
        Me.Label206.TabIndex = 29
        Me.Label206.Text = "INPUT"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(118, 58)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(49, 20)
        Me.Label207.TabIndex = 28
        Me.Label207.Text = "IOUT"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(27, 57)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(49, 20)
        Me.Label208.TabIndex = 27
        Me.Label208.Text = "VOUT"
        '
        'lbLight_None_Above2
        '
        Me.lbLight_None_Above2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_None_Above2.Location = New System.Drawing.Point(770, 32)
        Me.lbLight_None_Above2.Name = "lbLight_None_Above2"
        Me.lbLight_None_Above2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_None_Above2.TabIndex = 26
        '
        'lbLight_CML2
        '
        Me.lbLight_CML2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_CML2.Location = New System.Drawing.Point(646, 32)
        Me.lbLight_CML2.Name = "lbLight_CML2"
        Me.lbLight_CML2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_CML2.TabIndex = 25
        '
        'lbLight_Temperature2
        '
        Me.lbLight_Temperature2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Temperature2.Location = New System.Drawing.Point(529, 32)
        Me.lbLight_Temperature2.Name = "lbLight_Temperature2"
        Me.lbLight_Temperature2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Temperature2.TabIndex = 24
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(783, 32)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(109, 20)
        Me.Label212.TabIndex = 23
        Me.Label212.Text = "None_Above"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(659, 32)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(39, 20)
        Me.Label213.TabIndex = 22
        Me.Label213.Text = "CML"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(542, 32)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(119, 20)
        Me.Label214.TabIndex = 21
        Me.Label214.Text = "Temperature"
        '
        'lbLight_Undervoltage2
        '
        Me.lbLight_Undervoltage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Undervoltage2.Location = New System.Drawing.Point(396, 32)
        Me.lbLight_Undervoltage2.Name = "lbLight_Undervoltage2"
        Me.lbLight_Undervoltage2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Undervoltage2.TabIndex = 20
        '
        'lbLight_Overcurrent2
        '
        Me.lbLight_Overcurrent2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Overcurrent2.Location = New System.Drawing.Point(300, 32)
        Me.lbLight_Overcurrent2.Name = "lbLight_Overcurrent2"
        Me.lbLight_Overcurrent2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Overcurrent2.TabIndex = 19
        '
        'lbLight_Overvoltage2
        '
        Me.lbLight_Overvoltage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Overvoltage2.Location = New System.Drawing.Point(203, 32)
        Me.lbLight_Overvoltage2.Name = "lbLight_Overvoltage2"
        Me.lbLight_Overvoltage2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Overvoltage2.TabIndex = 18
        '
        'lbLight_OFF2
        '
        Me.lbLight_OFF2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_OFF2.Location = New System.Drawing.Point(105, 32)
        Me.lbLight_OFF2.Name = "lbLight_OFF2"
        Me.lbLight_OFF2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_OFF2.TabIndex = 17
        '
        'lbLight_Busy2
        '
        Me.lbLight_Busy2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbLight_Busy2.Location = New System.Drawing.Point(14, 32)
        Me.lbLight_Busy2.Name = "lbLight_Busy2"
        Me.lbLight_Busy2.Size = New System.Drawing.Size(12, 12)
        Me.lbLight_Busy2.TabIndex = 16
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(409, 32)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(129, 20)
        Me.Label220.TabIndex = 13
        Me.Label220.Text = "Undervoltage"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(313, 32)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(119, 20)
        Me.Label221.TabIndex = 10
        Me.Label221.Text = "Overcurrent"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(216, 32)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(119, 20)
        Me.Label222.TabIndex = 7
        Me.Label222.Text = "Overvoltage"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(118, 32)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(39, 20)
        Me.Label223.TabIndex = 4
        Me.Label223.Text = "OFF"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(27, 31)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(49, 20)
        Me.Label224.TabIndex = 0
        Me.Label224.Text = "Busy"
        '
        'btnREAD_FAULTS
        '
        Me.btnREAD_FAULTS.BackColor = System.Drawing.SystemColors.Control
        Me.btnREAD_FAULTS.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnREAD_FAULTS.Location = New System.Drawing.Point(1388, 998)
        Me.btnREAD_FAULTS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnREAD_FAULTS.Name = "btnREAD_FAULTS"
        Me.btnREAD_FAULTS.Size = New System.Drawing.Size(180, 45)
        Me.btnREAD_FAULTS.TabIndex = 45
        Me.btnREAD_FAULTS.Text = "READ FAULTS"
        Me.btnREAD_FAULTS.UseVisualStyleBackColor = False
        '
        'btnCLEAR_FAULTS
        '
        Me.btnCLEAR_FAULTS.BackColor = System.Drawing.SystemColors.Control
        Me.btnCLEAR_FAULTS.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLEAR_FAULTS.Location = New System.Drawing.Point(1575, 998)
        Me.btnCLEAR_FAULTS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCLEAR_FAULTS.Name = "btnCLEAR_FAULTS"
        Me.btnCLEAR_FAULTS.Size = New System.Drawing.Size(180, 45)
        Me.btnCLEAR_FAULTS.TabIndex = 50
        Me.btnCLEAR_FAULTS.Text = "CLEAR FAULTS"
        Me.btnCLEAR_FAULTS.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(1200, 998)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(180, 45)
        Me.btnExit.TabIndex = 51
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frmAlarms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1798, 1059)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCLEAR_FAULTS)
        Me.Controls.Add(Me.btnREAD_FAULTS)
        Me.Controls.Add(Me.tcALARMS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "frmAlarms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Alarm Details"
        Me.tcALARMS.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
