<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModule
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

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModule))
        Me.gbModuleInformation = New System.Windows.Forms.GroupBox()
        Me.btnChangeMODULE_FW_VERSION = New System.Windows.Forms.Button()
        Me.tbMODULE_FW_VERSION = New System.Windows.Forms.TextBox()
        Me.tbMODULE_SERIAL = New System.Windows.Forms.TextBox()
        Me.tbMODULE_NAME = New System.Windows.Forms.TextBox()
        Me.lbPARALLEL_INFO = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbMODULE_OUTPUT_NUM = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnChangeMODULE_SERIAL = New System.Windows.Forms.Button()
        Me.btnChangeMODULE_NAME = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nudUT_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.nudOT_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.nudVout_OV_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.nudIout_OC_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.lbVout_OV_Fault_Limit = New System.Windows.Forms.Label()
        Me.lbVout_UV_Warn_Limit = New System.Windows.Forms.Label()
        Me.lbVout_UV_Fault_Limit = New System.Windows.Forms.Label()
        Me.lbVout_OV_Warn_Limit = New System.Windows.Forms.Label()
        Me.tcAdvancedSetting = New System.Windows.Forms.TabControl()
        Me.tpBasicInformation = New System.Windows.Forms.TabPage()
        Me.tpProtection = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.nudPout_OP_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.btnResVout_OV_Fault_Limit = New System.Windows.Forms.Button()
        Me.nudIout_UC_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.btnResIout_OC_Fault_Limit = New System.Windows.Forms.Button()
        Me.nudVout_UV_Fault_Limit = New System.Windows.Forms.NumericUpDown()
        Me.nudVout_UV_Warn_Limit = New System.Windows.Forms.NumericUpDown()
        Me.btnResOT_Fault_Limit = New System.Windows.Forms.Button()
        Me.nudVout_OV_Warn_Limit = New System.Windows.Forms.NumericUpDown()
        Me.btnResPout_OP_Fault_Limit = New System.Windows.Forms.Button()
        Me.btnResUT_Fault_Limit = New System.Windows.Forms.Button()
        Me.lbIout_OC_Fault_Limit = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnResIout_UC_Fault_Limit = New System.Windows.Forms.Button()
        Me.btnResVout_UV_Fault_Limit = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tpDerating = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nudIOUT_MIN = New System.Windows.Forms.NumericUpDown()
        Me.lbVOUT_MAX = New System.Windows.Forms.Label()
        Me.nudIOUT_MAX = New System.Windows.Forms.NumericUpDown()
        Me.lbIOUT_MIN = New System.Windows.Forms.Label()
        Me.nudVOUT_MIN = New System.Windows.Forms.NumericUpDown()
        Me.lbIOUT_MAX = New System.Windows.Forms.Label()
        Me.nudVOUT_MAX = New System.Windows.Forms.NumericUpDown()
        Me.lbVOUT_MIN = New System.Windows.Forms.Label()
        Me.tpPFC = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.nudPFC_IOUT_LIMIT = New System.Windows.Forms.NumericUpDown()
        Me.lbPFC_IOUT_LIMIT = New System.Windows.Forms.Label()
        Me.nudPFC_IIN_LIMIT = New System.Windows.Forms.NumericUpDown()
        Me.lbPFC_IIN_LIMIT = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.gbModuleInformation.SuspendLayout()
        CType(Me.nudUT_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOT_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVout_OV_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIout_OC_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcAdvancedSetting.SuspendLayout()
        Me.tpBasicInformation.SuspendLayout()
        Me.tpProtection.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudPout_OP_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIout_UC_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVout_UV_Fault_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVout_UV_Warn_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVout_OV_Warn_Limit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDerating.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudIOUT_MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIOUT_MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVOUT_MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVOUT_MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPFC.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudPFC_IOUT_LIMIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPFC_IIN_LIMIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbModuleInformation
        '
        Me.gbModuleInformation.Controls.Add(Me.btnChangeMODULE_FW_VERSION)
        Me.gbModuleInformation.Controls.Add(Me.tbMODULE_FW_VERSION)
        Me.gbModuleInformation.Controls.Add(Me.tbMODULE_SERIAL)
        Me.gbModuleInformation.Controls.Add(Me.tbMODULE_NAME)
        Me.gbModuleInformation.Controls.Add(Me.lbPARALLEL_INFO)
        Me.gbModuleInformation.Controls.Add(Me.Label21)
        Me.gbModuleInformation.Controls.Add(Me.lbMODULE_OUTPUT_NUM)
        Me.gbModuleInformation.Controls.Add(Me.Label18)
        Me.gbModuleInformation.Controls.Add(Me.btnChangeMODULE_SERIAL)
        Me.gbModuleInformation.Controls.Add(Me.btnChangeMODULE_NAME)
        Me.gbModuleInformation.Controls.Add(Me.Label20)
        Me.gbModuleInformation.Controls.Add(Me.Label17)
        Me.gbModuleInformation.Controls.Add(Me.Label7)
        Me.gbModuleInformation.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.gbModuleInformation.Location = New System.Drawing.Point(20, 20)
        Me.gbModuleInformation.Name = "gbModuleInformation"
        Me.gbModuleInformation.Size = New System.Drawing.Size(535, 145)
        Me.gbModuleInformation.TabIndex = 10
        Me.gbModuleInformation.TabStop = False
        '
        'btnChangeMODULE_FW_VERSION
        '
        Me.btnChangeMODULE_FW_VERSION.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnChangeMODULE_FW_VERSION.Location = New System.Drawing.Point(385, 98)
        Me.btnChangeMODULE_FW_VERSION.Name = "btnChangeMODULE_FW_VERSION"
        Me.btnChangeMODULE_FW_VERSION.Size = New System.Drawing.Size(100, 29)
        Me.btnChangeMODULE_FW_VERSION.TabIndex = 33
        Me.btnChangeMODULE_FW_VERSION.Text = "Change"
        Me.btnChangeMODULE_FW_VERSION.UseVisualStyleBackColor = True
        Me.btnChangeMODULE_FW_VERSION.Visible = False
        '
        'tbMODULE_FW_VERSION
        '
        Me.tbMODULE_FW_VERSION.BackColor = System.Drawing.Color.White
        Me.tbMODULE_FW_VERSION.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMODULE_FW_VERSION.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.tbMODULE_FW_VERSION.Location = New System.Drawing.Point(145, 100)
        Me.tbMODULE_FW_VERSION.MaxLength = 15
        Me.tbMODULE_FW_VERSION.Name = "tbMODULE_FW_VERSION"
        Me.tbMODULE_FW_VERSION.Size = New System.Drawing.Size(235, 26)
        Me.tbMODULE_FW_VERSION.TabIndex = 23
        Me.tbMODULE_FW_VERSION.Text = "xxxxxxxxxx"
        Me.tbMODULE_FW_VERSION.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbMODULE_SERIAL
        '
        Me.tbMODULE_SERIAL.BackColor = System.Drawing.Color.White
        Me.tbMODULE_SERIAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMODULE_SERIAL.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.tbMODULE_SERIAL.Location = New System.Drawing.Point(145, 65)
        Me.tbMODULE_SERIAL.MaxLength = 15
        Me.tbMODULE_SERIAL.Name = "tbMODULE_SERIAL"
        Me.tbMODULE_SERIAL.Size = New System.Drawing.Size(235, 26)
        Me.tbMODULE_SERIAL.TabIndex = 22
        Me.tbMODULE_SERIAL.Text = "xxxxxxxxxx"
        Me.tbMODULE_SERIAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbMODULE_NAME
        '
        Me.tbMODULE_NAME.BackColor = System.Drawing.Color.White
        Me.tbMODULE_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMODULE_NAME.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.tbMODULE_NAME.Location = New System.Drawing.Point(145, 30)
        Me.tbMODULE_NAME.MaxLength = 15
        Me.tbMODULE_NAME.Name = "tbMODULE_NAME"
        Me.tbMODULE_NAME.Size = New System.Drawing.Size(235, 26)
        Me.tbMODULE_NAME.TabIndex = 21
        Me.tbMODULE_NAME.Text = "Name"
        Me.tbMODULE_NAME.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbPARALLEL_INFO
        '
        Me.lbPARALLEL_INFO.BackColor = System.Drawing.Color.Gainsboro
        Me.lbPARALLEL_INFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbPARALLEL_INFO.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPARALLEL_INFO.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbPARALLEL_INFO.Location = New System.Drawing.Point(160, 168)
        Me.lbPARALLEL_INFO.Name = "lbPARALLEL_INFO"
        Me.lbPARALLEL_INFO.Size = New System.Drawing.Size(220, 29)
        Me.lbPARALLEL_INFO.TabIndex = 25
        Me.lbPARALLEL_INFO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPARALLEL_INFO.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label21.Location = New System.Drawing.Point(25, 170)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 20)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "Parallel Info"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Visible = False
        '
        'lbMODULE_OUTPUT_NUM
        '
        Me.lbMODULE_OUTPUT_NUM.BackColor = System.Drawing.Color.Gainsboro
        Me.lbMODULE_OUTPUT_NUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbMODULE_OUTPUT_NUM.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMODULE_OUTPUT_NUM.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbMODULE_OUTPUT_NUM.Location = New System.Drawing.Point(160, 133)
        Me.lbMODULE_OUTPUT_NUM.Name = "lbMODULE_OUTPUT_NUM"
        Me.lbMODULE_OUTPUT_NUM.Size = New System.Drawing.Size(220, 29)
        Me.lbMODULE_OUTPUT_NUM.TabIndex = 24
        Me.lbMODULE_OUTPUT_NUM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbMODULE_OUTPUT_NUM.Visible = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label18.Location = New System.Drawing.Point(25, 135)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 20)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Output Number"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Visible = False
        '
        'btnChangeMODULE_SERIAL
        '
        Me.btnChangeMODULE_SERIAL.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnChangeMODULE_SERIAL.Location = New System.Drawing.Point(385, 63)
        Me.btnChangeMODULE_SERIAL.Name = "btnChangeMODULE_SERIAL"
        Me.btnChangeMODULE_SERIAL.Size = New System.Drawing.Size(100, 29)
        Me.btnChangeMODULE_SERIAL.TabIndex = 32
        Me.btnChangeMODULE_SERIAL.Text = "Change"
        Me.btnChangeMODULE_SERIAL.UseVisualStyleBackColor = True
        Me.btnChangeMODULE_SERIAL.Visible = False
        '
        'btnChangeMODULE_NAME
        '
        Me.btnChangeMODULE_NAME.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnChangeMODULE_NAME.Location = New System.Drawing.Point(385, 28)
        Me.btnChangeMODULE_NAME.Name = "btnChangeMODULE_NAME"
        Me.btnChangeMODULE_NAME.Size = New System.Drawing.Size(100, 29)
        Me.btnChangeMODULE_NAME.TabIndex = 31
        Me.btnChangeMODULE_NAME.Text = "Change"
        Me.btnChangeMODULE_NAME.UseVisualStyleBackColor = True
        Me.btnChangeMODULE_NAME.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label20.Location = New System.Drawing.Point(25, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(115, 20)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Module FW"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label17.Location = New System.Drawing.Point(25, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 20)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Module SN"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label7.Location = New System.Drawing.Point(25, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Module Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudUT_Fault_Limit
        '
        Me.nudUT_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudUT_Fault_Limit.DecimalPlaces = 1
        Me.nudUT_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudUT_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUT_Fault_Limit.Location = New System.Drawing.Point(265, 135)
        Me.nudUT_Fault_Limit.Maximum = New Decimal(New Integer() {32767, 0, 0, 65536})
        Me.nudUT_Fault_Limit.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147418112})
        Me.nudUT_Fault_Limit.Name = "nudUT_Fault_Limit"
        Me.nudUT_Fault_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudUT_Fault_Limit.TabIndex = 74
        Me.nudUT_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudUT_Fault_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'nudOT_Fault_Limit
        '
        Me.nudOT_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudOT_Fault_Limit.DecimalPlaces = 1
        Me.nudOT_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudOT_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudOT_Fault_Limit.Location = New System.Drawing.Point(265, 100)
        Me.nudOT_Fault_Limit.Maximum = New Decimal(New Integer() {32767, 0, 0, 65536})
        Me.nudOT_Fault_Limit.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147418112})
        Me.nudOT_Fault_Limit.Name = "nudOT_Fault_Limit"
        Me.nudOT_Fault_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudOT_Fault_Limit.TabIndex = 73
        Me.nudOT_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudOT_Fault_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'nudVout_OV_Fault_Limit
        '
        Me.nudVout_OV_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVout_OV_Fault_Limit.DecimalPlaces = 1
        Me.nudVout_OV_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudVout_OV_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVout_OV_Fault_Limit.Location = New System.Drawing.Point(265, 30)
        Me.nudVout_OV_Fault_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudVout_OV_Fault_Limit.Name = "nudVout_OV_Fault_Limit"
        Me.nudVout_OV_Fault_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudVout_OV_Fault_Limit.TabIndex = 71
        Me.nudVout_OV_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVout_OV_Fault_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'nudIout_OC_Fault_Limit
        '
        Me.nudIout_OC_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIout_OC_Fault_Limit.DecimalPlaces = 1
        Me.nudIout_OC_Fault_Limit.Enabled = False
        Me.nudIout_OC_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudIout_OC_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIout_OC_Fault_Limit.Location = New System.Drawing.Point(265, 65)
        Me.nudIout_OC_Fault_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIout_OC_Fault_Limit.Name = "nudIout_OC_Fault_Limit"
        Me.nudIout_OC_Fault_Limit.ReadOnly = True
        Me.nudIout_OC_Fault_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudIout_OC_Fault_Limit.TabIndex = 72
        Me.nudIout_OC_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIout_OC_Fault_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbVout_OV_Fault_Limit
        '
        Me.lbVout_OV_Fault_Limit.AutoSize = True
        Me.lbVout_OV_Fault_Limit.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbVout_OV_Fault_Limit.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbVout_OV_Fault_Limit.Location = New System.Drawing.Point(25, 30)
        Me.lbVout_OV_Fault_Limit.Name = "lbVout_OV_Fault_Limit"
        Me.lbVout_OV_Fault_Limit.Size = New System.Drawing.Size(193, 20)
        Me.lbVout_OV_Fault_Limit.TabIndex = 51
        Me.lbVout_OV_Fault_Limit.Text = "Vout_OV_Fault_Limit (V)"
        Me.lbVout_OV_Fault_Limit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbVout_UV_Warn_Limit
        '
        Me.lbVout_UV_Warn_Limit.AutoSize = True
        Me.lbVout_UV_Warn_Limit.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbVout_UV_Warn_Limit.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbVout_UV_Warn_Limit.Location = New System.Drawing.Point(25, 205)
        Me.lbVout_UV_Warn_Limit.Name = "lbVout_UV_Warn_Limit"
        Me.lbVout_UV_Warn_Limit.Size = New System.Drawing.Size(192, 20)
        Me.lbVout_UV_Warn_Limit.TabIndex = 56
        Me.lbVout_UV_Warn_Limit.Text = "Vout_UV_Warn_Limit (V)"
        Me.lbVout_UV_Warn_Limit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbVout_UV_Fault_Limit
        '
        Me.lbVout_UV_Fault_Limit.AutoSize = True
        Me.lbVout_UV_Fault_Limit.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbVout_UV_Fault_Limit.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbVout_UV_Fault_Limit.Location = New System.Drawing.Point(25, 240)
        Me.lbVout_UV_Fault_Limit.Name = "lbVout_UV_Fault_Limit"
        Me.lbVout_UV_Fault_Limit.Size = New System.Drawing.Size(191, 20)
        Me.lbVout_UV_Fault_Limit.TabIndex = 57
        Me.lbVout_UV_Fault_Limit.Text = "Vout_UV_Fault_Limit (V)"
        Me.lbVout_UV_Fault_Limit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbVout_OV_Warn_Limit
        '
        Me.lbVout_OV_Warn_Limit.AutoSize = True
        Me.lbVout_OV_Warn_Limit.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbVout_OV_Warn_Limit.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbVout_OV_Warn_Limit.Location = New System.Drawing.Point(25, 170)
        Me.lbVout_OV_Warn_Limit.Name = "lbVout_OV_Warn_Limit"
        Me.lbVout_OV_Warn_Limit.Size = New System.Drawing.Size(194, 20)
        Me.lbVout_OV_Warn_Limit.TabIndex = 55
        Me.lbVout_OV_Warn_Limit.Text = "Vout_OV_Warn_Limit (V)"
        Me.lbVout_OV_Warn_Limit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tcAdvancedSetting
        '
        Me.tcAdvancedSetting.Controls.Add(Me.tpBasicInformation)
        Me.tcAdvancedSetting.Controls.Add(Me.tpProtection)
        Me.tcAdvancedSetting.Controls.Add(Me.tpDerating)
        Me.tcAdvancedSetting.Controls.Add(Me.tpPFC)
        Me.tcAdvancedSetting.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.tcAdvancedSetting.HotTrack = True
        Me.tcAdvancedSetting.ItemSize = New System.Drawing.Size(150, 20)
        Me.tcAdvancedSetting.Location = New System.Drawing.Point(15, 15)
        Me.tcAdvancedSetting.Multiline = True
        Me.tcAdvancedSetting.Name = "tcAdvancedSetting"
        Me.tcAdvancedSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tcAdvancedSetting.SelectedIndex = 0
        Me.tcAdvancedSetting.ShowToolTips = True
        Me.tcAdvancedSetting.Size = New System.Drawing.Size(585, 455)
        Me.tcAdvancedSetting.TabIndex = 1
        '
        'tpBasicInformation
        '
        Me.tpBasicInformation.BackColor = System.Drawing.Color.White
        Me.tpBasicInformation.Controls.Add(Me.gbModuleInformation)
        Me.tpBasicInformation.Location = New System.Drawing.Point(4, 24)
        Me.tpBasicInformation.Name = "tpBasicInformation"
        Me.tpBasicInformation.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBasicInformation.Size = New System.Drawing.Size(577, 427)
        Me.tpBasicInformation.TabIndex = 2
        Me.tpBasicInformation.Text = "Basic Information"
        '
        'tpProtection
        '
        Me.tpProtection.BackColor = System.Drawing.Color.White
        Me.tpProtection.Controls.Add(Me.GroupBox1)
        Me.tpProtection.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tpProtection.Location = New System.Drawing.Point(4, 24)
        Me.tpProtection.Name = "tpProtection"
        Me.tpProtection.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProtection.Size = New System.Drawing.Size(577, 427)
        Me.tpProtection.TabIndex = 1
        Me.tpProtection.Text = "Protection"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nudPout_OP_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.btnResVout_OV_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudIout_UC_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.btnResIout_OC_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudVout_UV_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudVout_UV_Warn_Limit)
        Me.GroupBox1.Controls.Add(Me.btnResOT_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudVout_OV_Warn_Limit)
        Me.GroupBox1.Controls.Add(Me.btnResPout_OP_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.btnResUT_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudUT_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudOT_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.lbIout_OC_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.btnResIout_UC_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.btnResVout_UV_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lbVout_OV_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.lbVout_OV_Warn_Limit)
        Me.GroupBox1.Controls.Add(Me.lbVout_UV_Warn_Limit)
        Me.GroupBox1.Controls.Add(Me.lbVout_UV_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.nudVout_OV_Fault_Limit)
        Me.GroupBox1.Controls.Add(Me.nudIout_OC_Fault_Limit)
        Me.GroupBox1.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(535, 285)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        '
        'nudPout_OP_Fault_Limit
        '
        Me.nudPout_OP_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudPout_OP_Fault_Limit.DecimalPlaces = 1
        Me.nudPout_OP_Fault_Limit.Enabled = False
        Me.nudPout_OP_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPout_OP_Fault_Limit.Location = New System.Drawing.Point(265, 308)
        Me.nudPout_OP_Fault_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudPout_OP_Fault_Limit.Name = "nudPout_OP_Fault_Limit"
        Me.nudPout_OP_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.nudPout_OP_Fault_Limit.TabIndex = 79
        Me.nudPout_OP_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPout_OP_Fault_Limit.Visible = False
        '
        'btnResVout_OV_Fault_Limit
        '
        Me.btnResVout_OV_Fault_Limit.BackColor = System.Drawing.SystemColors.Control
        Me.btnResVout_OV_Fault_Limit.Enabled = False
        Me.btnResVout_OV_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResVout_OV_Fault_Limit.Location = New System.Drawing.Point(385, 28)
        Me.btnResVout_OV_Fault_Limit.Name = "btnResVout_OV_Fault_Limit"
        Me.btnResVout_OV_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResVout_OV_Fault_Limit.TabIndex = 91
        Me.btnResVout_OV_Fault_Limit.Text = "Response"
        Me.btnResVout_OV_Fault_Limit.UseVisualStyleBackColor = False
        '
        'nudIout_UC_Fault_Limit
        '
        Me.nudIout_UC_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIout_UC_Fault_Limit.DecimalPlaces = 1
        Me.nudIout_UC_Fault_Limit.Enabled = False
        Me.nudIout_UC_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIout_UC_Fault_Limit.Location = New System.Drawing.Point(265, 273)
        Me.nudIout_UC_Fault_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIout_UC_Fault_Limit.Name = "nudIout_UC_Fault_Limit"
        Me.nudIout_UC_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.nudIout_UC_Fault_Limit.TabIndex = 78
        Me.nudIout_UC_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIout_UC_Fault_Limit.Visible = False
        '
        'btnResIout_OC_Fault_Limit
        '
        Me.btnResIout_OC_Fault_Limit.BackColor = System.Drawing.SystemColors.Control
        Me.btnResIout_OC_Fault_Limit.Enabled = False
        Me.btnResIout_OC_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResIout_OC_Fault_Limit.Location = New System.Drawing.Point(385, 63)
        Me.btnResIout_OC_Fault_Limit.Name = "btnResIout_OC_Fault_Limit"
        Me.btnResIout_OC_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResIout_OC_Fault_Limit.TabIndex = 92
        Me.btnResIout_OC_Fault_Limit.Text = "Response"
        Me.btnResIout_OC_Fault_Limit.UseVisualStyleBackColor = False
        '
        'nudVout_UV_Fault_Limit
        '
        Me.nudVout_UV_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVout_UV_Fault_Limit.DecimalPlaces = 1
        Me.nudVout_UV_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudVout_UV_Fault_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVout_UV_Fault_Limit.Location = New System.Drawing.Point(265, 240)
        Me.nudVout_UV_Fault_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudVout_UV_Fault_Limit.Name = "nudVout_UV_Fault_Limit"
        Me.nudVout_UV_Fault_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudVout_UV_Fault_Limit.TabIndex = 77
        Me.nudVout_UV_Fault_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVout_UV_Fault_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'nudVout_UV_Warn_Limit
        '
        Me.nudVout_UV_Warn_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVout_UV_Warn_Limit.DecimalPlaces = 1
        Me.nudVout_UV_Warn_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudVout_UV_Warn_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVout_UV_Warn_Limit.Location = New System.Drawing.Point(265, 205)
        Me.nudVout_UV_Warn_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudVout_UV_Warn_Limit.Name = "nudVout_UV_Warn_Limit"
        Me.nudVout_UV_Warn_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudVout_UV_Warn_Limit.TabIndex = 76
        Me.nudVout_UV_Warn_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVout_UV_Warn_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'btnResOT_Fault_Limit
        '
        Me.btnResOT_Fault_Limit.BackColor = System.Drawing.SystemColors.Control
        Me.btnResOT_Fault_Limit.Enabled = False
        Me.btnResOT_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResOT_Fault_Limit.Location = New System.Drawing.Point(385, 98)
        Me.btnResOT_Fault_Limit.Name = "btnResOT_Fault_Limit"
        Me.btnResOT_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResOT_Fault_Limit.TabIndex = 93
        Me.btnResOT_Fault_Limit.Text = "Response"
        Me.btnResOT_Fault_Limit.UseVisualStyleBackColor = False
        '
        'nudVout_OV_Warn_Limit
        '
        Me.nudVout_OV_Warn_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVout_OV_Warn_Limit.DecimalPlaces = 1
        Me.nudVout_OV_Warn_Limit.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudVout_OV_Warn_Limit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVout_OV_Warn_Limit.Location = New System.Drawing.Point(265, 170)
        Me.nudVout_OV_Warn_Limit.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudVout_OV_Warn_Limit.Name = "nudVout_OV_Warn_Limit"
        Me.nudVout_OV_Warn_Limit.Size = New System.Drawing.Size(100, 26)
        Me.nudVout_OV_Warn_Limit.TabIndex = 75
        Me.nudVout_OV_Warn_Limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVout_OV_Warn_Limit.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'btnResPout_OP_Fault_Limit
        '
        Me.btnResPout_OP_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.btnResPout_OP_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResPout_OP_Fault_Limit.Location = New System.Drawing.Point(385, 308)
        Me.btnResPout_OP_Fault_Limit.Name = "btnResPout_OP_Fault_Limit"
        Me.btnResPout_OP_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResPout_OP_Fault_Limit.TabIndex = 99
        Me.btnResPout_OP_Fault_Limit.Text = "Response"
        Me.btnResPout_OP_Fault_Limit.UseVisualStyleBackColor = False
        Me.btnResPout_OP_Fault_Limit.Visible = False
        '
        'btnResUT_Fault_Limit
        '
        Me.btnResUT_Fault_Limit.BackColor = System.Drawing.SystemColors.Control
        Me.btnResUT_Fault_Limit.Enabled = False
        Me.btnResUT_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResUT_Fault_Limit.Location = New System.Drawing.Point(385, 133)
        Me.btnResUT_Fault_Limit.Name = "btnResUT_Fault_Limit"
        Me.btnResUT_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResUT_Fault_Limit.TabIndex = 94
        Me.btnResUT_Fault_Limit.Text = "Response"
        Me.btnResUT_Fault_Limit.UseVisualStyleBackColor = False
        '
        'lbIout_OC_Fault_Limit
        '
        Me.lbIout_OC_Fault_Limit.AutoSize = True
        Me.lbIout_OC_Fault_Limit.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbIout_OC_Fault_Limit.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbIout_OC_Fault_Limit.Location = New System.Drawing.Point(25, 65)
        Me.lbIout_OC_Fault_Limit.Name = "lbIout_OC_Fault_Limit"
        Me.lbIout_OC_Fault_Limit.Size = New System.Drawing.Size(189, 20)
        Me.lbIout_OC_Fault_Limit.TabIndex = 52
        Me.lbIout_OC_Fault_Limit.Text = "Iout_OC_Fault_Limit (A)"
        Me.lbIout_OC_Fault_Limit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label15.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label15.Location = New System.Drawing.Point(25, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(177, 20)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "OT_Fault_Limit (degC)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnResIout_UC_Fault_Limit
        '
        Me.btnResIout_UC_Fault_Limit.BackColor = System.Drawing.Color.Gainsboro
        Me.btnResIout_UC_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResIout_UC_Fault_Limit.Location = New System.Drawing.Point(385, 273)
        Me.btnResIout_UC_Fault_Limit.Name = "btnResIout_UC_Fault_Limit"
        Me.btnResIout_UC_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResIout_UC_Fault_Limit.TabIndex = 98
        Me.btnResIout_UC_Fault_Limit.Text = "Response"
        Me.btnResIout_UC_Fault_Limit.UseVisualStyleBackColor = False
        Me.btnResIout_UC_Fault_Limit.Visible = False
        '
        'btnResVout_UV_Fault_Limit
        '
        Me.btnResVout_UV_Fault_Limit.BackColor = System.Drawing.SystemColors.Control
        Me.btnResVout_UV_Fault_Limit.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.btnResVout_UV_Fault_Limit.Location = New System.Drawing.Point(385, 238)
        Me.btnResVout_UV_Fault_Limit.Name = "btnResVout_UV_Fault_Limit"
        Me.btnResVout_UV_Fault_Limit.Size = New System.Drawing.Size(100, 29)
        Me.btnResVout_UV_Fault_Limit.TabIndex = 97
        Me.btnResVout_UV_Fault_Limit.Text = "Response"
        Me.btnResVout_UV_Fault_Limit.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label19.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label19.Location = New System.Drawing.Point(25, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(176, 20)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "UT_Fault_Limit (degC)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label24.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label24.Location = New System.Drawing.Point(25, 275)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(187, 20)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "Iout_UC_Fault_Limit (A)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label44.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label44.Location = New System.Drawing.Point(25, 310)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(196, 20)
        Me.Label44.TabIndex = 59
        Me.Label44.Text = "Pout_OP_Fault_Limit (W)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label44.Visible = False
        '
        'tpDerating
        '
        Me.tpDerating.BackColor = System.Drawing.Color.White
        Me.tpDerating.Controls.Add(Me.GroupBox2)
        Me.tpDerating.Location = New System.Drawing.Point(4, 24)
        Me.tpDerating.Name = "tpDerating"
        Me.tpDerating.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDerating.Size = New System.Drawing.Size(577, 427)
        Me.tpDerating.TabIndex = 3
        Me.tpDerating.Text = "Derating"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudIOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.lbVOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.nudIOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.lbIOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.nudVOUT_MIN)
        Me.GroupBox2.Controls.Add(Me.lbIOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.nudVOUT_MAX)
        Me.GroupBox2.Controls.Add(Me.lbVOUT_MIN)
        Me.GroupBox2.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(535, 180)
        Me.GroupBox2.TabIndex = 125
        Me.GroupBox2.TabStop = False
        '
        'nudIOUT_MIN
        '
        Me.nudIOUT_MIN.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIOUT_MIN.DecimalPlaces = 1
        Me.nudIOUT_MIN.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudIOUT_MIN.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIOUT_MIN.Location = New System.Drawing.Point(265, 135)
        Me.nudIOUT_MIN.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIOUT_MIN.Name = "nudIOUT_MIN"
        Me.nudIOUT_MIN.Size = New System.Drawing.Size(100, 26)
        Me.nudIOUT_MIN.TabIndex = 124
        Me.nudIOUT_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIOUT_MIN.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbVOUT_MAX
        '
        Me.lbVOUT_MAX.AutoSize = True
        Me.lbVOUT_MAX.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVOUT_MAX.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbVOUT_MAX.Location = New System.Drawing.Point(25, 30)
        Me.lbVOUT_MAX.Name = "lbVOUT_MAX"
        Me.lbVOUT_MAX.Size = New System.Drawing.Size(123, 20)
        Me.lbVOUT_MAX.TabIndex = 111
        Me.lbVOUT_MAX.Text = "VOUT_MAX (V)"
        Me.lbVOUT_MAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudIOUT_MAX
        '
        Me.nudIOUT_MAX.BackColor = System.Drawing.Color.Gainsboro
        Me.nudIOUT_MAX.DecimalPlaces = 1
        Me.nudIOUT_MAX.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudIOUT_MAX.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudIOUT_MAX.Location = New System.Drawing.Point(265, 100)
        Me.nudIOUT_MAX.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIOUT_MAX.Name = "nudIOUT_MAX"
        Me.nudIOUT_MAX.Size = New System.Drawing.Size(100, 26)
        Me.nudIOUT_MAX.TabIndex = 123
        Me.nudIOUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIOUT_MAX.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbIOUT_MIN
        '
        Me.lbIOUT_MIN.AutoSize = True
        Me.lbIOUT_MIN.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIOUT_MIN.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbIOUT_MIN.Location = New System.Drawing.Point(25, 135)
        Me.lbIOUT_MIN.Name = "lbIOUT_MIN"
        Me.lbIOUT_MIN.Size = New System.Drawing.Size(111, 20)
        Me.lbIOUT_MIN.TabIndex = 114
        Me.lbIOUT_MIN.Text = "IOUT_MIN (A)"
        Me.lbIOUT_MIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudVOUT_MIN
        '
        Me.nudVOUT_MIN.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVOUT_MIN.DecimalPlaces = 1
        Me.nudVOUT_MIN.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudVOUT_MIN.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVOUT_MIN.Location = New System.Drawing.Point(265, 65)
        Me.nudVOUT_MIN.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudVOUT_MIN.Name = "nudVOUT_MIN"
        Me.nudVOUT_MIN.Size = New System.Drawing.Size(100, 26)
        Me.nudVOUT_MIN.TabIndex = 122
        Me.nudVOUT_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVOUT_MIN.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbIOUT_MAX
        '
        Me.lbIOUT_MAX.AutoSize = True
        Me.lbIOUT_MAX.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIOUT_MAX.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbIOUT_MAX.Location = New System.Drawing.Point(25, 100)
        Me.lbIOUT_MAX.Name = "lbIOUT_MAX"
        Me.lbIOUT_MAX.Size = New System.Drawing.Size(117, 20)
        Me.lbIOUT_MAX.TabIndex = 113
        Me.lbIOUT_MAX.Text = "IOUT_MAX (A)"
        Me.lbIOUT_MAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudVOUT_MAX
        '
        Me.nudVOUT_MAX.BackColor = System.Drawing.Color.Gainsboro
        Me.nudVOUT_MAX.DecimalPlaces = 1
        Me.nudVOUT_MAX.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudVOUT_MAX.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudVOUT_MAX.Location = New System.Drawing.Point(265, 30)
        Me.nudVOUT_MAX.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudVOUT_MAX.Name = "nudVOUT_MAX"
        Me.nudVOUT_MAX.Size = New System.Drawing.Size(100, 26)
        Me.nudVOUT_MAX.TabIndex = 121
        Me.nudVOUT_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVOUT_MAX.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbVOUT_MIN
        '
        Me.lbVOUT_MIN.AutoSize = True
        Me.lbVOUT_MIN.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVOUT_MIN.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbVOUT_MIN.Location = New System.Drawing.Point(25, 65)
        Me.lbVOUT_MIN.Name = "lbVOUT_MIN"
        Me.lbVOUT_MIN.Size = New System.Drawing.Size(117, 20)
        Me.lbVOUT_MIN.TabIndex = 112
        Me.lbVOUT_MIN.Text = "VOUT_MIN (V)"
        Me.lbVOUT_MIN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpPFC
        '
        Me.tpPFC.BackColor = System.Drawing.Color.White
        Me.tpPFC.Controls.Add(Me.GroupBox3)
        Me.tpPFC.Location = New System.Drawing.Point(4, 24)
        Me.tpPFC.Name = "tpPFC"
        Me.tpPFC.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPFC.Size = New System.Drawing.Size(577, 427)
        Me.tpPFC.TabIndex = 4
        Me.tpPFC.Text = "PFC"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nudPFC_IOUT_LIMIT)
        Me.GroupBox3.Controls.Add(Me.lbPFC_IOUT_LIMIT)
        Me.GroupBox3.Controls.Add(Me.nudPFC_IIN_LIMIT)
        Me.GroupBox3.Controls.Add(Me.lbPFC_IIN_LIMIT)
        Me.GroupBox3.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(535, 110)
        Me.GroupBox3.TabIndex = 143
        Me.GroupBox3.TabStop = False
        '
        'nudPFC_IOUT_LIMIT
        '
        Me.nudPFC_IOUT_LIMIT.BackColor = System.Drawing.Color.Gainsboro
        Me.nudPFC_IOUT_LIMIT.DecimalPlaces = 1
        Me.nudPFC_IOUT_LIMIT.Enabled = False
        Me.nudPFC_IOUT_LIMIT.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudPFC_IOUT_LIMIT.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPFC_IOUT_LIMIT.Location = New System.Drawing.Point(265, 65)
        Me.nudPFC_IOUT_LIMIT.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudPFC_IOUT_LIMIT.Name = "nudPFC_IOUT_LIMIT"
        Me.nudPFC_IOUT_LIMIT.Size = New System.Drawing.Size(100, 26)
        Me.nudPFC_IOUT_LIMIT.TabIndex = 142
        Me.nudPFC_IOUT_LIMIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPFC_IOUT_LIMIT.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbPFC_IOUT_LIMIT
        '
        Me.lbPFC_IOUT_LIMIT.AutoSize = True
        Me.lbPFC_IOUT_LIMIT.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbPFC_IOUT_LIMIT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbPFC_IOUT_LIMIT.Location = New System.Drawing.Point(25, 65)
        Me.lbPFC_IOUT_LIMIT.Name = "lbPFC_IOUT_LIMIT"
        Me.lbPFC_IOUT_LIMIT.Size = New System.Drawing.Size(164, 20)
        Me.lbPFC_IOUT_LIMIT.TabIndex = 132
        Me.lbPFC_IOUT_LIMIT.Text = "PFC_IOUT_LIMIT (A)"
        Me.lbPFC_IOUT_LIMIT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPFC_IIN_LIMIT
        '
        Me.nudPFC_IIN_LIMIT.BackColor = System.Drawing.Color.Gainsboro
        Me.nudPFC_IIN_LIMIT.DecimalPlaces = 1
        Me.nudPFC_IIN_LIMIT.Enabled = False
        Me.nudPFC_IIN_LIMIT.Font = New System.Drawing.Font("微軟正黑體", 10.5!)
        Me.nudPFC_IIN_LIMIT.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPFC_IIN_LIMIT.Location = New System.Drawing.Point(265, 30)
        Me.nudPFC_IIN_LIMIT.Maximum = New Decimal(New Integer() {65536, 0, 0, 65536})
        Me.nudPFC_IIN_LIMIT.Name = "nudPFC_IIN_LIMIT"
        Me.nudPFC_IIN_LIMIT.Size = New System.Drawing.Size(100, 26)
        Me.nudPFC_IIN_LIMIT.TabIndex = 141
        Me.nudPFC_IIN_LIMIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPFC_IIN_LIMIT.Value = New Decimal(New Integer() {5566, 0, 0, 65536})
        '
        'lbPFC_IIN_LIMIT
        '
        Me.lbPFC_IIN_LIMIT.AutoSize = True
        Me.lbPFC_IIN_LIMIT.Font = New System.Drawing.Font("Arial Nova", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lbPFC_IIN_LIMIT.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbPFC_IIN_LIMIT.Location = New System.Drawing.Point(25, 30)
        Me.lbPFC_IIN_LIMIT.Name = "lbPFC_IIN_LIMIT"
        Me.lbPFC_IIN_LIMIT.Size = New System.Drawing.Size(146, 20)
        Me.lbPFC_IIN_LIMIT.TabIndex = 131
        Me.lbPFC_IIN_LIMIT.Text = "PFC_IIN_LIMIT (A)"
        Me.lbPFC_IIN_LIMIT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.SystemColors.Control
        Me.btnApply.Enabled = False
        Me.btnApply.Font = New System.Drawing.Font("微軟正黑體", 12.0!)
        Me.btnApply.Location = New System.Drawing.Point(500, 485)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(100, 30)
        Me.btnApply.TabIndex = 223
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
        Me.btnCancel.TabIndex = 222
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
        Me.btnOK.TabIndex = 221
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'frmModule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(614, 531)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.tcAdvancedSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmModule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Module Setting"
        Me.gbModuleInformation.ResumeLayout(False)
        Me.gbModuleInformation.PerformLayout()
        CType(Me.nudUT_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOT_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVout_OV_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIout_OC_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcAdvancedSetting.ResumeLayout(False)
        Me.tpBasicInformation.ResumeLayout(False)
        Me.tpProtection.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudPout_OP_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIout_UC_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVout_UV_Fault_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVout_UV_Warn_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVout_OV_Warn_Limit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDerating.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudIOUT_MIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIOUT_MAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVOUT_MIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVOUT_MAX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPFC.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudPFC_IOUT_LIMIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPFC_IIN_LIMIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbModuleInformation As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbVout_OV_Fault_Limit As System.Windows.Forms.Label
    Friend WithEvents lbVout_UV_Warn_Limit As System.Windows.Forms.Label
    Friend WithEvents lbVout_UV_Fault_Limit As System.Windows.Forms.Label
    Friend WithEvents lbVout_OV_Warn_Limit As System.Windows.Forms.Label
    Friend WithEvents nudUT_Fault_Limit As NumericUpDown
    Friend WithEvents nudOT_Fault_Limit As NumericUpDown
    Friend WithEvents nudVout_OV_Fault_Limit As NumericUpDown
    Friend WithEvents nudIout_OC_Fault_Limit As NumericUpDown
    Friend WithEvents tcAdvancedSetting As TabControl
    Friend WithEvents tpProtection As TabPage
    Friend WithEvents tpBasicInformation As TabPage
    Friend WithEvents lbPARALLEL_INFO As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents lbMODULE_OUTPUT_NUM As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents nudPout_OP_Fault_Limit As NumericUpDown
    Friend WithEvents Label44 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents nudIout_UC_Fault_Limit As NumericUpDown
    Friend WithEvents lbIout_OC_Fault_Limit As Label
    Friend WithEvents nudVout_UV_Warn_Limit As NumericUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents nudVout_OV_Warn_Limit As NumericUpDown
    Friend WithEvents nudVout_UV_Fault_Limit As NumericUpDown
    Friend WithEvents tpDerating As TabPage
    Friend WithEvents nudIOUT_MIN As NumericUpDown
    Friend WithEvents nudIOUT_MAX As NumericUpDown
    Friend WithEvents nudVOUT_MIN As NumericUpDown
    Friend WithEvents nudVOUT_MAX As NumericUpDown
    Friend WithEvents lbVOUT_MAX As Label
    Friend WithEvents lbVOUT_MIN As Label
    Friend WithEvents lbIOUT_MAX As Label
    Friend WithEvents lbIOUT_MIN As Label
    Friend WithEvents tpPFC As TabPage
    Friend WithEvents btnResPout_OP_Fault_Limit As Button
    Friend WithEvents btnResOT_Fault_Limit As Button
    Friend WithEvents btnResUT_Fault_Limit As Button
    Friend WithEvents btnResIout_OC_Fault_Limit As Button
    Friend WithEvents btnResIout_UC_Fault_Limit As Button
    Friend WithEvents btnResVout_UV_Fault_Limit As Button
    Friend WithEvents nudPFC_IOUT_LIMIT As NumericUpDown
    Friend WithEvents nudPFC_IIN_LIMIT As NumericUpDown
    Friend WithEvents lbPFC_IIN_LIMIT As Label
    Friend WithEvents lbPFC_IOUT_LIMIT As Label
    Friend WithEvents btnApply As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents tbMODULE_FW_VERSION As TextBox
    Friend WithEvents tbMODULE_SERIAL As TextBox
    Friend WithEvents tbMODULE_NAME As TextBox
    Friend WithEvents btnChangeMODULE_FW_VERSION As Button
    Friend WithEvents btnChangeMODULE_SERIAL As Button
    Friend WithEvents btnChangeMODULE_NAME As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnResVout_OV_Fault_Limit As Button
End Class
