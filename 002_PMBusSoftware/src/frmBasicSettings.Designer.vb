<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBasicSettings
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
        Me.gbOutputThresholds = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.txtUT_FAULT_LIMIT = New System.Windows.Forms.TextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.txtOT_FAULT_LIMIT = New System.Windows.Forms.TextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.btnSend_OutputThreshold = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtWarnOCP_Output = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtIOUT_OC_FAULT_LIMIT = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtVOUT_OV_WARN_LIMIT = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtVOUT_OV_FAULT_LIMIT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtVOUT_UV_FAULT_LIMIT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtVOUT_UV_WARN_LIMIT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbInputThresholds = New System.Windows.Forms.GroupBox()
        Me.btnSend_InputThreshold = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtFaultOVP_Input = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtWarnOVP_Input = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtFaultUVP_Input = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtWarnUVP_Input = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.gbPFCThresholds = New System.Windows.Forms.GroupBox()
        Me.btnSend_PFCThreshold = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFaultOCP_Output_PFC = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtFaultOCP_Input_PFC = New System.Windows.Forms.TextBox()
        Me.gbOutputThresholds.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbInputThresholds.SuspendLayout()
        Me.gbPFCThresholds.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbOutputThresholds
        '
        Me.gbOutputThresholds.Controls.Add(Me.Panel2)
        Me.gbOutputThresholds.Controls.Add(Me.Label21)
        Me.gbOutputThresholds.Controls.Add(Me.Panel1)
        Me.gbOutputThresholds.Controls.Add(Me.btnSend_OutputThreshold)
        Me.gbOutputThresholds.Controls.Add(Me.Label16)
        Me.gbOutputThresholds.Controls.Add(Me.Label15)
        Me.gbOutputThresholds.Controls.Add(Me.Label14)
        Me.gbOutputThresholds.Controls.Add(Me.Label13)
        Me.gbOutputThresholds.Controls.Add(Me.Label11)
        Me.gbOutputThresholds.Controls.Add(Me.txtWarnOCP_Output)
        Me.gbOutputThresholds.Controls.Add(Me.Label12)
        Me.gbOutputThresholds.Controls.Add(Me.txtIOUT_OC_FAULT_LIMIT)
        Me.gbOutputThresholds.Controls.Add(Me.Label8)
        Me.gbOutputThresholds.Controls.Add(Me.txtVOUT_OV_WARN_LIMIT)
        Me.gbOutputThresholds.Controls.Add(Me.Label10)
        Me.gbOutputThresholds.Controls.Add(Me.txtVOUT_OV_FAULT_LIMIT)
        Me.gbOutputThresholds.Controls.Add(Me.Label5)
        Me.gbOutputThresholds.Controls.Add(Me.txtVOUT_UV_FAULT_LIMIT)
        Me.gbOutputThresholds.Controls.Add(Me.Label6)
        Me.gbOutputThresholds.Controls.Add(Me.Label4)
        Me.gbOutputThresholds.Controls.Add(Me.txtVOUT_UV_WARN_LIMIT)
        Me.gbOutputThresholds.Controls.Add(Me.Label3)
        Me.gbOutputThresholds.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOutputThresholds.Location = New System.Drawing.Point(12, 12)
        Me.gbOutputThresholds.Name = "gbOutputThresholds"
        Me.gbOutputThresholds.Size = New System.Drawing.Size(472, 275)
        Me.gbOutputThresholds.TabIndex = 16
        Me.gbOutputThresholds.TabStop = False
        Me.gbOutputThresholds.Text = "OUTPUT THRESHOLDS"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton3)
        Me.Panel2.Controls.Add(Me.txtUT_FAULT_LIMIT)
        Me.Panel2.Controls.Add(Me.RadioButton4)
        Me.Panel2.Location = New System.Drawing.Point(248, 149)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(207, 31)
        Me.Panel2.TabIndex = 43
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Enabled = False
        Me.RadioButton3.Location = New System.Drawing.Point(10, 7)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(32, 18)
        Me.RadioButton3.TabIndex = 36
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "C"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'txtUT_FAULT_LIMIT
        '
        Me.txtUT_FAULT_LIMIT.Location = New System.Drawing.Point(117, 6)
        Me.txtUT_FAULT_LIMIT.Name = "txtUT_FAULT_LIMIT"
        Me.txtUT_FAULT_LIMIT.ReadOnly = True
        Me.txtUT_FAULT_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtUT_FAULT_LIMIT.TabIndex = 35
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Enabled = False
        Me.RadioButton4.Location = New System.Drawing.Point(69, 7)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(32, 18)
        Me.RadioButton4.TabIndex = 37
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "F"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(22, 158)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(189, 14)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Undertemperature Threshold"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.txtOT_FAULT_LIMIT)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Location = New System.Drawing.Point(248, 118)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(207, 31)
        Me.Panel1.TabIndex = 42
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Location = New System.Drawing.Point(10, 7)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(32, 18)
        Me.RadioButton1.TabIndex = 36
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "C"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'txtOT_FAULT_LIMIT
        '
        Me.txtOT_FAULT_LIMIT.Location = New System.Drawing.Point(117, 6)
        Me.txtOT_FAULT_LIMIT.Name = "txtOT_FAULT_LIMIT"
        Me.txtOT_FAULT_LIMIT.ReadOnly = True
        Me.txtOT_FAULT_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtOT_FAULT_LIMIT.TabIndex = 35
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Location = New System.Drawing.Point(69, 7)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(32, 18)
        Me.RadioButton2.TabIndex = 37
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "F"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'btnSend_OutputThreshold
        '
        Me.btnSend_OutputThreshold.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend_OutputThreshold.Location = New System.Drawing.Point(181, 241)
        Me.btnSend_OutputThreshold.Name = "btnSend_OutputThreshold"
        Me.btnSend_OutputThreshold.Size = New System.Drawing.Size(86, 24)
        Me.btnSend_OutputThreshold.TabIndex = 43
        Me.btnSend_OutputThreshold.Text = "Send"
        Me.btnSend_OutputThreshold.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(182, 14)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Overtemperature Threshold"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(203, 14)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "Output Overcurrent Threshold"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(203, 14)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Output Overvoltage Threshold"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Location = New System.Drawing.Point(22, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(210, 14)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Output Undervoltage Threshold"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(333, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 14)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "A"
        '
        'txtWarnOCP_Output
        '
        Me.txtWarnOCP_Output.Enabled = False
        Me.txtWarnOCP_Output.Location = New System.Drawing.Point(257, 36)
        Me.txtWarnOCP_Output.Name = "txtWarnOCP_Output"
        Me.txtWarnOCP_Output.ReadOnly = True
        Me.txtWarnOCP_Output.Size = New System.Drawing.Size(70, 21)
        Me.txtWarnOCP_Output.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(441, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 14)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "A"
        '
        'txtIOUT_OC_FAULT_LIMIT
        '
        Me.txtIOUT_OC_FAULT_LIMIT.Location = New System.Drawing.Point(365, 36)
        Me.txtIOUT_OC_FAULT_LIMIT.Name = "txtIOUT_OC_FAULT_LIMIT"
        Me.txtIOUT_OC_FAULT_LIMIT.ReadOnly = True
        Me.txtIOUT_OC_FAULT_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtIOUT_OC_FAULT_LIMIT.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(333, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 14)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "V"
        '
        'txtVOUT_OV_WARN_LIMIT
        '
        Me.txtVOUT_OV_WARN_LIMIT.Enabled = False
        Me.txtVOUT_OV_WARN_LIMIT.Location = New System.Drawing.Point(257, 64)
        Me.txtVOUT_OV_WARN_LIMIT.Name = "txtVOUT_OV_WARN_LIMIT"
        Me.txtVOUT_OV_WARN_LIMIT.ReadOnly = True
        Me.txtVOUT_OV_WARN_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtVOUT_OV_WARN_LIMIT.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(441, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 14)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "V"
        '
        'txtVOUT_OV_FAULT_LIMIT
        '
        Me.txtVOUT_OV_FAULT_LIMIT.Location = New System.Drawing.Point(365, 64)
        Me.txtVOUT_OV_FAULT_LIMIT.Name = "txtVOUT_OV_FAULT_LIMIT"
        Me.txtVOUT_OV_FAULT_LIMIT.ReadOnly = True
        Me.txtVOUT_OV_FAULT_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtVOUT_OV_FAULT_LIMIT.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(441, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 14)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "V"
        '
        'txtVOUT_UV_FAULT_LIMIT
        '
        Me.txtVOUT_UV_FAULT_LIMIT.Enabled = False
        Me.txtVOUT_UV_FAULT_LIMIT.Location = New System.Drawing.Point(365, 94)
        Me.txtVOUT_UV_FAULT_LIMIT.Name = "txtVOUT_UV_FAULT_LIMIT"
        Me.txtVOUT_UV_FAULT_LIMIT.ReadOnly = True
        Me.txtVOUT_UV_FAULT_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtVOUT_UV_FAULT_LIMIT.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(254, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 14)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "WARN"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(333, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 14)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "V"
        '
        'txtVOUT_UV_WARN_LIMIT
        '
        Me.txtVOUT_UV_WARN_LIMIT.Enabled = False
        Me.txtVOUT_UV_WARN_LIMIT.Location = New System.Drawing.Point(257, 94)
        Me.txtVOUT_UV_WARN_LIMIT.Name = "txtVOUT_UV_WARN_LIMIT"
        Me.txtVOUT_UV_WARN_LIMIT.ReadOnly = True
        Me.txtVOUT_UV_WARN_LIMIT.Size = New System.Drawing.Size(70, 21)
        Me.txtVOUT_UV_WARN_LIMIT.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(362, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 14)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "FAULT"
        '
        'gbInputThresholds
        '
        Me.gbInputThresholds.Controls.Add(Me.btnSend_InputThreshold)
        Me.gbInputThresholds.Controls.Add(Me.Label19)
        Me.gbInputThresholds.Controls.Add(Me.Label20)
        Me.gbInputThresholds.Controls.Add(Me.Label23)
        Me.gbInputThresholds.Controls.Add(Me.txtFaultOVP_Input)
        Me.gbInputThresholds.Controls.Add(Me.Label24)
        Me.gbInputThresholds.Controls.Add(Me.txtWarnOVP_Input)
        Me.gbInputThresholds.Controls.Add(Me.Label25)
        Me.gbInputThresholds.Controls.Add(Me.txtFaultUVP_Input)
        Me.gbInputThresholds.Controls.Add(Me.Label26)
        Me.gbInputThresholds.Controls.Add(Me.Label27)
        Me.gbInputThresholds.Controls.Add(Me.txtWarnUVP_Input)
        Me.gbInputThresholds.Controls.Add(Me.Label28)
        Me.gbInputThresholds.Enabled = False
        Me.gbInputThresholds.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbInputThresholds.Location = New System.Drawing.Point(499, 12)
        Me.gbInputThresholds.Name = "gbInputThresholds"
        Me.gbInputThresholds.Size = New System.Drawing.Size(362, 148)
        Me.gbInputThresholds.TabIndex = 44
        Me.gbInputThresholds.TabStop = False
        Me.gbInputThresholds.Text = "INPUT THRESHOLDS"
        '
        'btnSend_InputThreshold
        '
        Me.btnSend_InputThreshold.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend_InputThreshold.Location = New System.Drawing.Point(147, 117)
        Me.btnSend_InputThreshold.Name = "btnSend_InputThreshold"
        Me.btnSend_InputThreshold.Size = New System.Drawing.Size(86, 24)
        Me.btnSend_InputThreshold.TabIndex = 43
        Me.btnSend_InputThreshold.Text = "Send"
        Me.btnSend_InputThreshold.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 14)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "Input Overvoltage"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(133, 14)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "Input Undervoltage"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(333, 68)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 14)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "V"
        '
        'txtFaultOVP_Input
        '
        Me.txtFaultOVP_Input.Enabled = False
        Me.txtFaultOVP_Input.Location = New System.Drawing.Point(257, 65)
        Me.txtFaultOVP_Input.Name = "txtFaultOVP_Input"
        Me.txtFaultOVP_Input.ReadOnly = True
        Me.txtFaultOVP_Input.Size = New System.Drawing.Size(70, 21)
        Me.txtFaultOVP_Input.TabIndex = 25
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(229, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 14)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "V"
        '
        'txtWarnOVP_Input
        '
        Me.txtWarnOVP_Input.Location = New System.Drawing.Point(153, 65)
        Me.txtWarnOVP_Input.Name = "txtWarnOVP_Input"
        Me.txtWarnOVP_Input.ReadOnly = True
        Me.txtWarnOVP_Input.Size = New System.Drawing.Size(70, 21)
        Me.txtWarnOVP_Input.TabIndex = 23
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(333, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 14)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "V"
        '
        'txtFaultUVP_Input
        '
        Me.txtFaultUVP_Input.Enabled = False
        Me.txtFaultUVP_Input.Location = New System.Drawing.Point(257, 38)
        Me.txtFaultUVP_Input.Name = "txtFaultUVP_Input"
        Me.txtFaultUVP_Input.ReadOnly = True
        Me.txtFaultUVP_Input.Size = New System.Drawing.Size(70, 21)
        Me.txtFaultUVP_Input.TabIndex = 21
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(150, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 14)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "WARN"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(229, 41)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 14)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "V"
        '
        'txtWarnUVP_Input
        '
        Me.txtWarnUVP_Input.Location = New System.Drawing.Point(153, 38)
        Me.txtWarnUVP_Input.Name = "txtWarnUVP_Input"
        Me.txtWarnUVP_Input.ReadOnly = True
        Me.txtWarnUVP_Input.Size = New System.Drawing.Size(70, 21)
        Me.txtWarnUVP_Input.TabIndex = 18
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(254, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 14)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "FAULT"
        '
        'gbPFCThresholds
        '
        Me.gbPFCThresholds.Controls.Add(Me.btnSend_PFCThreshold)
        Me.gbPFCThresholds.Controls.Add(Me.Label17)
        Me.gbPFCThresholds.Controls.Add(Me.Label18)
        Me.gbPFCThresholds.Controls.Add(Me.Label22)
        Me.gbPFCThresholds.Controls.Add(Me.txtFaultOCP_Output_PFC)
        Me.gbPFCThresholds.Controls.Add(Me.Label32)
        Me.gbPFCThresholds.Controls.Add(Me.txtFaultOCP_Input_PFC)
        Me.gbPFCThresholds.Enabled = False
        Me.gbPFCThresholds.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPFCThresholds.Location = New System.Drawing.Point(499, 163)
        Me.gbPFCThresholds.Name = "gbPFCThresholds"
        Me.gbPFCThresholds.Size = New System.Drawing.Size(362, 124)
        Me.gbPFCThresholds.TabIndex = 45
        Me.gbPFCThresholds.TabStop = False
        Me.gbPFCThresholds.Text = "PFC"
        '
        'btnSend_PFCThreshold
        '
        Me.btnSend_PFCThreshold.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend_PFCThreshold.Location = New System.Drawing.Point(147, 88)
        Me.btnSend_PFCThreshold.Name = "btnSend_PFCThreshold"
        Me.btnSend_PFCThreshold.Size = New System.Drawing.Size(86, 24)
        Me.btnSend_PFCThreshold.TabIndex = 43
        Me.btnSend_PFCThreshold.Text = "Send"
        Me.btnSend_PFCThreshold.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 14)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "PFC_IOUT_LIMIT"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 14)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "PFC_IIN_LIMIT"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(229, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 14)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "A"
        '
        'txtFaultOCP_Output_PFC
        '
        Me.txtFaultOCP_Output_PFC.Location = New System.Drawing.Point(153, 53)
        Me.txtFaultOCP_Output_PFC.Name = "txtFaultOCP_Output_PFC"
        Me.txtFaultOCP_Output_PFC.ReadOnly = True
        Me.txtFaultOCP_Output_PFC.Size = New System.Drawing.Size(70, 21)
        Me.txtFaultOCP_Output_PFC.TabIndex = 23
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(229, 29)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 14)
        Me.Label32.TabIndex = 19
        Me.Label32.Text = "A"
        '
        'txtFaultOCP_Input_PFC
        '
        Me.txtFaultOCP_Input_PFC.Location = New System.Drawing.Point(153, 26)
        Me.txtFaultOCP_Input_PFC.Name = "txtFaultOCP_Input_PFC"
        Me.txtFaultOCP_Input_PFC.ReadOnly = True
        Me.txtFaultOCP_Input_PFC.Size = New System.Drawing.Size(70, 21)
        Me.txtFaultOCP_Input_PFC.TabIndex = 18
        '
        'frmBasicSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(873, 302)
        Me.Controls.Add(Me.gbPFCThresholds)
        Me.Controls.Add(Me.gbInputThresholds)
        Me.Controls.Add(Me.gbOutputThresholds)
        Me.Name = "frmBasicSettings"
        Me.Text = "Form3"
        Me.gbOutputThresholds.ResumeLayout(False)
        Me.gbOutputThresholds.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbInputThresholds.ResumeLayout(False)
        Me.gbInputThresholds.PerformLayout()
        Me.gbPFCThresholds.ResumeLayout(False)
        Me.gbPFCThresholds.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbOutputThresholds As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVOUT_UV_WARN_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtVOUT_UV_FAULT_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtWarnOCP_Output As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtIOUT_OC_FAULT_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtVOUT_OV_WARN_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtVOUT_OV_FAULT_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtOT_FAULT_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents btnSend_OutputThreshold As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbInputThresholds As System.Windows.Forms.GroupBox
    Friend WithEvents btnSend_InputThreshold As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtFaultOVP_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtWarnOVP_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtFaultUVP_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtWarnUVP_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents gbPFCThresholds As System.Windows.Forms.GroupBox
    Friend WithEvents btnSend_PFCThreshold As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFaultOCP_Output_PFC As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtFaultOCP_Input_PFC As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtUT_FAULT_LIMIT As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
