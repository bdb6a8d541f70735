<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntireMachineInfo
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
        Me.PanelPowerSupplyInformation = New System.Windows.Forms.Panel()
        Me.PanelChannelStatus = New System.Windows.Forms.Panel()
        Me.PanelRunningStatus = New System.Windows.Forms.Panel()
        Me.lbPowerSupplyInformation = New System.Windows.Forms.Label()
        Me.lbSN = New System.Windows.Forms.Label()
        Me.lbMFR_SERIAL = New System.Windows.Forms.Label()
        Me.lbModel = New System.Windows.Forms.Label()
        Me.lbMFR_MODEL_line1 = New System.Windows.Forms.Label()
        Me.lbMFR_MODEL_line2 = New System.Windows.Forms.Label()
        Me.lbChannelStatus = New System.Windows.Forms.Label()
        Me.lbRunningStatus = New System.Windows.Forms.Label()
        Me.lbInputVoltage = New System.Windows.Forms.Label()
        Me.lbREAD_VIN = New System.Windows.Forms.Label()
        Me.lbFanSpeed2 = New System.Windows.Forms.Label()
        Me.lbREAD_FAN_SPEED_2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanelAlarm = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelPowerSupplyInformation.SuspendLayout()
        Me.PanelChannelStatus.SuspendLayout()
        Me.PanelRunningStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelPowerSupplyInformation
        '
        Me.PanelPowerSupplyInformation.BackColor = System.Drawing.Color.White
        Me.PanelPowerSupplyInformation.Controls.Add(Me.lbPowerSupplyInformation)
        Me.PanelPowerSupplyInformation.Controls.Add(Me.lbSN)
        Me.PanelPowerSupplyInformation.Controls.Add(Me.lbMFR_SERIAL)
        Me.PanelPowerSupplyInformation.Controls.Add(Me.lbModel)
        Me.PanelPowerSupplyInformation.Controls.Add(Me.lbMFR_MODEL_line1)
        Me.PanelPowerSupplyInformation.Controls.Add(Me.lbMFR_MODEL_line2)
        Me.PanelPowerSupplyInformation.Location = New System.Drawing.Point(0, 0)
        Me.PanelPowerSupplyInformation.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelPowerSupplyInformation.Name = "PanelPowerSupplyInformation"
        Me.PanelPowerSupplyInformation.Size = New System.Drawing.Size(415, 125)
        Me.PanelPowerSupplyInformation.TabIndex = 0
        '
        'lbPowerSupplyInformation
        '
        Me.lbPowerSupplyInformation.AutoSize = True
        Me.lbPowerSupplyInformation.BackColor = System.Drawing.Color.Transparent
        Me.lbPowerSupplyInformation.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbPowerSupplyInformation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbPowerSupplyInformation.Location = New System.Drawing.Point(15, 20)
        Me.lbPowerSupplyInformation.Margin = New System.Windows.Forms.Padding(0)
        Me.lbPowerSupplyInformation.Name = "lbPowerSupplyInformation"
        Me.lbPowerSupplyInformation.TabIndex = 0
        Me.lbPowerSupplyInformation.Text = "Power Supply Information"
        '
        'lbSN
        '
        Me.lbSN.AutoSize = True
        Me.lbSN.BackColor = System.Drawing.Color.Transparent
        Me.lbSN.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbSN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSN.Location = New System.Drawing.Point(15, 60)
        Me.lbSN.Margin = New System.Windows.Forms.Padding(0)
        Me.lbSN.Name = "lbSN"
        Me.lbSN.TabIndex = 1
        Me.lbSN.Text = "S/N :"
        '
        'lbMFR_SERIAL
        '
        Me.lbMFR_SERIAL.AutoSize = True
        Me.lbMFR_SERIAL.BackColor = System.Drawing.Color.Transparent
        Me.lbMFR_SERIAL.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbMFR_SERIAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbMFR_SERIAL.Location = New System.Drawing.Point(75, 60)
        Me.lbMFR_SERIAL.Margin = New System.Windows.Forms.Padding(0)
        Me.lbMFR_SERIAL.Name = "lbMFR_SERIAL"
        Me.lbMFR_SERIAL.TabIndex = 2
        Me.lbMFR_SERIAL.Text = ""
        '
        'lbModel
        '
        Me.lbModel.AutoSize = True
        Me.lbModel.BackColor = System.Drawing.Color.Transparent
        Me.lbModel.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbModel.Location = New System.Drawing.Point(15, 80)
        Me.lbModel.Margin = New System.Windows.Forms.Padding(0)
        Me.lbModel.Name = "lbModel"
        Me.lbModel.TabIndex = 3
        Me.lbModel.Text = "Model :"
        '
        'lbMFR_MODEL_line1
        '
        Me.lbMFR_MODEL_line1.AutoSize = True
        Me.lbMFR_MODEL_line1.BackColor = System.Drawing.Color.Transparent
        Me.lbMFR_MODEL_line1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbMFR_MODEL_line1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbMFR_MODEL_line1.Location = New System.Drawing.Point(75, 80)
        Me.lbMFR_MODEL_line1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbMFR_MODEL_line1.Name = "lbMFR_MODEL_line1"
        Me.lbMFR_MODEL_line1.TabIndex = 4
        Me.lbMFR_MODEL_line1.Text = ""
        '
        'lbMFR_MODEL_line2
        '
        Me.lbMFR_MODEL_line2.AutoSize = True
        Me.lbMFR_MODEL_line2.BackColor = System.Drawing.Color.Transparent
        Me.lbMFR_MODEL_line2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbMFR_MODEL_line2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbMFR_MODEL_line2.Location = New System.Drawing.Point(75, 100)
        Me.lbMFR_MODEL_line2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbMFR_MODEL_line2.Name = "lbMFR_MODEL_line2"
        Me.lbMFR_MODEL_line2.TabIndex = 5
        Me.lbMFR_MODEL_line2.Text = ""
        '
        'PanelChannelStatus
        '
        Me.PanelChannelStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelChannelStatus.AutoScroll = True
        Me.PanelChannelStatus.BackColor = System.Drawing.Color.White
        Me.PanelChannelStatus.Controls.Add(Me.TableLayoutPanelAlarm)
        Me.PanelChannelStatus.Controls.Add(Me.lbChannelStatus)
        Me.PanelChannelStatus.Location = New System.Drawing.Point(0, 125)
        Me.PanelChannelStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelChannelStatus.Name = "PanelChannelStatus"
        Me.PanelChannelStatus.Size = New System.Drawing.Size(415, 285)
        Me.PanelChannelStatus.TabIndex = 1
        '
        'lbChannelStatus
        '
        Me.lbChannelStatus.AutoSize = True
        Me.lbChannelStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbChannelStatus.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbChannelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbChannelStatus.Location = New System.Drawing.Point(15, 5)
        Me.lbChannelStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.lbChannelStatus.Name = "lbChannelStatus"
        Me.lbChannelStatus.TabIndex = 1
        Me.lbChannelStatus.Text = "Channel Status"
        '
        'TableLayoutPanelAlarm
        '
        Me.TableLayoutPanelAlarm.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanelAlarm.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanelAlarm.ColumnCount = 2
        Me.TableLayoutPanelAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanelAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanelAlarm.Location = New System.Drawing.Point(15, 30)
        Me.TableLayoutPanelAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelAlarm.Name = "TableLayoutPanelAlarm"
        Me.TableLayoutPanelAlarm.RowCount = 1
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelAlarm.Size = New System.Drawing.Size(383, 22)
        Me.TableLayoutPanelAlarm.TabIndex = 1
        '
        'PanelRunningStatus
        '
        Me.PanelRunningStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelRunningStatus.BackColor = System.Drawing.Color.White
        Me.PanelRunningStatus.Controls.Add(Me.lbRunningStatus)
        Me.PanelRunningStatus.Controls.Add(Me.lbInputVoltage)
        Me.PanelRunningStatus.Controls.Add(Me.lbREAD_VIN)
        Me.PanelRunningStatus.Controls.Add(Me.lbFanSpeed2)
        Me.PanelRunningStatus.Controls.Add(Me.lbREAD_FAN_SPEED_2)
        Me.PanelRunningStatus.Location = New System.Drawing.Point(0, 410)
        Me.PanelRunningStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelRunningStatus.Name = "PanelRunningStatus"
        Me.PanelRunningStatus.Size = New System.Drawing.Size(415, 100)
        Me.PanelRunningStatus.TabIndex = 2
        '
        'lbRunningStatus
        '
        Me.lbRunningStatus.AutoSize = True
        Me.lbRunningStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbRunningStatus.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbRunningStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbRunningStatus.Location = New System.Drawing.Point(15, 10)
        Me.lbRunningStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.lbRunningStatus.Name = "lbRunningStatus"
        Me.lbRunningStatus.TabIndex = 0
        Me.lbRunningStatus.Text = "Running Status"
        '
        'lbInputVoltage
        '
        Me.lbInputVoltage.AutoSize = True
        Me.lbInputVoltage.BackColor = System.Drawing.Color.Transparent
        Me.lbInputVoltage.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbInputVoltage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbInputVoltage.Location = New System.Drawing.Point(15, 40)
        Me.lbInputVoltage.Margin = New System.Windows.Forms.Padding(0)
        Me.lbInputVoltage.Name = "lbInputVoltage"
        Me.lbInputVoltage.TabIndex = 1
        Me.lbInputVoltage.Text = "Input Voltage :"
        '
        'lbREAD_VIN
        '
        Me.lbREAD_VIN.AutoSize = True
        Me.lbREAD_VIN.BackColor = System.Drawing.Color.Transparent
        Me.lbREAD_VIN.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_VIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbREAD_VIN.Location = New System.Drawing.Point(130, 40)
        Me.lbREAD_VIN.Margin = New System.Windows.Forms.Padding(0)
        Me.lbREAD_VIN.Name = "lbREAD_VIN"
        Me.lbREAD_VIN.TabIndex = 2
        Me.lbREAD_VIN.Text = "0.00VAC"
        '
        'lbFanSpeed2
        '
        Me.lbFanSpeed2.AutoSize = True
        Me.lbFanSpeed2.BackColor = System.Drawing.Color.Transparent
        Me.lbFanSpeed2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbFanSpeed2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbFanSpeed2.Location = New System.Drawing.Point(15, 65)
        Me.lbFanSpeed2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbFanSpeed2.Name = "lbFanSpeed2"
        Me.lbFanSpeed2.TabIndex = 3
        Me.lbFanSpeed2.Text = "Fan Speed 2 :"
        '
        'lbREAD_FAN_SPEED_2
        '
        Me.lbREAD_FAN_SPEED_2.AutoSize = True
        Me.lbREAD_FAN_SPEED_2.BackColor = System.Drawing.Color.Transparent
        Me.lbREAD_FAN_SPEED_2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_FAN_SPEED_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbREAD_FAN_SPEED_2.Location = New System.Drawing.Point(130, 65)
        Me.lbREAD_FAN_SPEED_2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbREAD_FAN_SPEED_2.Name = "lbREAD_FAN_SPEED_2"
        Me.lbREAD_FAN_SPEED_2.TabIndex = 4
        Me.lbREAD_FAN_SPEED_2.Text = "0.0RPM"
        '
        'EntireMachineInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(415, 510)
        Me.Controls.Add(Me.PanelPowerSupplyInformation)
        Me.Controls.Add(Me.PanelChannelStatus)
        Me.Controls.Add(Me.PanelRunningStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "EntireMachineInfo"
        Me.Text = "EntireMachineInfo"
        Me.PanelPowerSupplyInformation.ResumeLayout(False)
        Me.PanelPowerSupplyInformation.PerformLayout()
        Me.PanelChannelStatus.ResumeLayout(False)
        Me.PanelChannelStatus.PerformLayout()
        Me.PanelRunningStatus.ResumeLayout(False)
        Me.PanelRunningStatus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelPowerSupplyInformation As System.Windows.Forms.Panel
    Friend WithEvents PanelChannelStatus As System.Windows.Forms.Panel
    Friend WithEvents PanelRunningStatus As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanelAlarm As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbPowerSupplyInformation As System.Windows.Forms.Label
    Friend WithEvents lbSN As System.Windows.Forms.Label
    Friend WithEvents lbMFR_SERIAL As System.Windows.Forms.Label
    Friend WithEvents lbModel As System.Windows.Forms.Label
    Friend WithEvents lbMFR_MODEL_line1 As System.Windows.Forms.Label
    Friend WithEvents lbMFR_MODEL_line2 As System.Windows.Forms.Label
    Friend WithEvents lbChannelStatus As System.Windows.Forms.Label
    Friend WithEvents lbRunningStatus As System.Windows.Forms.Label
    Friend WithEvents lbInputVoltage As System.Windows.Forms.Label
    Friend WithEvents lbREAD_VIN As System.Windows.Forms.Label
    Friend WithEvents lbFanSpeed2 As System.Windows.Forms.Label
    Friend WithEvents lbREAD_FAN_SPEED_2 As System.Windows.Forms.Label

End Class
