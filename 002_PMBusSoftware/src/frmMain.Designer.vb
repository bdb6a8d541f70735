<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    '請勿使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbTsStatusColor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbTsStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer_ScanAddr = New System.Windows.Forms.Timer(Me.components)
        Me.lbModelOutputType = New System.Windows.Forms.Label()
        Me.nudAdapAddr = New System.Windows.Forms.NumericUpDown()
        Me.miMonitoring = New System.Windows.Forms.ToolStripMenuItem()
        Me.miModule = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBasicSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAlarmDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGlobalSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDeveloper = New System.Windows.Forms.ToolStripMenuItem()
        Me.miStatistics = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPFC = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.lbAddr = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cbAddrMode = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnConn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDisConn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.lbConnector = New System.Windows.Forms.ToolStripLabel()
        Me.cbConnector = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnScanAddr = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.nudAdapAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lbTsStatusColor, Me.lbTsStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1200)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 21, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(2511, 39)
        Me.StatusStrip1.Stretch = False
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(20, 33)
        '
        'lbTsStatusColor
        '
        Me.lbTsStatusColor.AutoSize = False
        Me.lbTsStatusColor.BackColor = System.Drawing.Color.Red
        Me.lbTsStatusColor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lbTsStatusColor.Margin = New System.Windows.Forms.Padding(5)
        Me.lbTsStatusColor.Name = "lbTsStatusColor"
        Me.lbTsStatusColor.Size = New System.Drawing.Size(16, 29)
        '
        'lbTsStatus
        '
        Me.lbTsStatus.Margin = New System.Windows.Forms.Padding(3)
        Me.lbTsStatus.Name = "lbTsStatus"
        Me.lbTsStatus.Size = New System.Drawing.Size(241, 33)
        Me.lbTsStatus.Text = "STATUS : DISCONNECTED"
        '
        'lbModelOutputType
        '
        Me.lbModelOutputType.BackColor = System.Drawing.Color.Transparent
        Me.lbModelOutputType.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.lbModelOutputType.Location = New System.Drawing.Point(750, 1200)
        Me.lbModelOutputType.Margin = New System.Windows.Forms.Padding(0)
        Me.lbModelOutputType.Name = "lbModelOutputType"
        Me.lbModelOutputType.Size = New System.Drawing.Size(150, 39)
        Me.lbModelOutputType.TabIndex = 22
        Me.lbModelOutputType.Text = "OUTPUT : 6"
        Me.lbModelOutputType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbModelOutputType.Visible = False
        '
        'nudAdapAddr
        '
        Me.nudAdapAddr.BackColor = System.Drawing.Color.Gainsboro
        Me.nudAdapAddr.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.nudAdapAddr.Hexadecimal = True
        Me.nudAdapAddr.Location = New System.Drawing.Point(68, 38)
        Me.nudAdapAddr.Margin = New System.Windows.Forms.Padding(0)
        Me.nudAdapAddr.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAdapAddr.Name = "nudAdapAddr"
        Me.nudAdapAddr.Size = New System.Drawing.Size(68, 31)
        Me.nudAdapAddr.TabIndex = 21
        Me.nudAdapAddr.Value = New Decimal(New Integer() {87, 0, 0, 0})
        '
        'miMonitoring
        '
        Me.miMonitoring.Enabled = False
        Me.miMonitoring.Name = "miMonitoring"
        Me.miMonitoring.Size = New System.Drawing.Size(136, 37)
        Me.miMonitoring.Text = "Monitoring"
        '
        'miModule
        '
        Me.miModule.Enabled = False
        Me.miModule.Name = "miModule"
        Me.miModule.Size = New System.Drawing.Size(92, 27)
        Me.miModule.Text = "Module"
        Me.miModule.Visible = False
        '
        'miBasicSettings
        '
        Me.miBasicSettings.Enabled = False
        Me.miBasicSettings.Name = "miBasicSettings"
        Me.miBasicSettings.Size = New System.Drawing.Size(180, 27)
        Me.miBasicSettings.Text = "Basic Settings"
        Me.miBasicSettings.Visible = False
        '
        'miAlarmDetails
        '
        Me.miAlarmDetails.Enabled = False
        Me.miAlarmDetails.Name = "miAlarmDetails"
        Me.miAlarmDetails.Size = New System.Drawing.Size(169, 27)
        Me.miAlarmDetails.Text = "Alarm Details"
        Me.miAlarmDetails.Visible = False
        '
        'miGlobalSettings
        '
        Me.miGlobalSettings.Enabled = False
        Me.miGlobalSettings.Name = "miGlobalSettings"
        Me.miGlobalSettings.Size = New System.Drawing.Size(191, 27)
        Me.miGlobalSettings.Text = "Common Settings"
        Me.miGlobalSettings.Visible = False
        '
        'miDeveloper
        '
        Me.miDeveloper.Enabled = False
        Me.miDeveloper.Font = New System.Drawing.Font("微軟正黑體", 9.0!)
        Me.miDeveloper.Name = "miDeveloper"
        Me.miDeveloper.Size = New System.Drawing.Size(113, 27)
        Me.miDeveloper.Text = "Developer"
        Me.miDeveloper.Visible = False
        '
        'miStatistics
        '
        Me.miStatistics.Enabled = False
        Me.miStatistics.Name = "miStatistics"
        Me.miStatistics.Size = New System.Drawing.Size(136, 25)
        Me.miStatistics.Text = "Statistics"
        Me.miStatistics.Visible = False
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.UsersGuideToolStripMenuItem})
        Me.miHelp.Name = "miHelp"
        Me.miHelp.Size = New System.Drawing.Size(70, 25)
        Me.miHelp.Text = "Help"
        Me.miHelp.Visible = False
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(242, 34)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(242, 34)
        Me.UsersGuideToolStripMenuItem.Text = "User's Guide"
        Me.UsersGuideToolStripMenuItem.Visible = False
        '
        'miPFC
        '
        Me.miPFC.Name = "miPFC"
        Me.miPFC.Size = New System.Drawing.Size(59, 37)
        Me.miPFC.Text = "PFC"
        '
        'miDemo
        '
        Me.miDemo.Name = "miDemo"
        Me.miDemo.Size = New System.Drawing.Size(70, 37)
        Me.miDemo.Text = "Demo"
        '
        'miAbout
        '
        Me.miAbout.Name = "miAbout"
        Me.miAbout.Size = New System.Drawing.Size(81, 37)
        Me.miAbout.Text = "About"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!)
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMonitoring, Me.miModule, Me.miBasicSettings, Me.miAlarmDetails, Me.miGlobalSettings, Me.miDeveloper, Me.miStatistics, Me.miHelp, Me.miPFC, Me.miDemo, Me.miAbout})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(3013, 43)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'lbAddr
        '
        Me.lbAddr.Name = "lbAddr"
        Me.lbAddr.Size = New System.Drawing.Size(54, 41)
        Me.lbAddr.Text = "Addr"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(76, 41)
        Me.ToolStripLabel1.Text = "      "
        '
        'cbAddrMode
        '
        Me.cbAddrMode.BackColor = System.Drawing.Color.Gainsboro
        Me.cbAddrMode.Font = New System.Drawing.Font("Microsoft YaHei UI", 9.0!)
        Me.cbAddrMode.Name = "cbAddrMode"
        Me.cbAddrMode.Size = New System.Drawing.Size(178, 46)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 46)
        '
        'btnConn
        '
        Me.btnConn.BackColor = System.Drawing.Color.Transparent
        Me.btnConn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnConn.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnConn.Name = "btnConn"
        Me.btnConn.Size = New System.Drawing.Size(91, 41)
        Me.btnConn.Text = "Connect"
        Me.btnConn.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 46)
        '
        'btnDisConn
        '
        Me.btnDisConn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDisConn.Enabled = False
        Me.btnDisConn.Image = CType(resources.GetObject("btnDisConn.Image"), System.Drawing.Image)
        Me.btnDisConn.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnDisConn.Name = "btnDisConn"
        Me.btnDisConn.Size = New System.Drawing.Size(124, 41)
        Me.btnDisConn.Text = "Disconnect"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 46)
        '
        'lbConnector
        '
        Me.lbConnector.Name = "lbConnector"
        Me.lbConnector.Size = New System.Drawing.Size(54, 41)
        Me.lbConnector.Text = "Port"
        '
        'cbConnector
        '
        Me.cbConnector.BackColor = System.Drawing.Color.Gainsboro
        Me.cbConnector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbConnector.Font = New System.Drawing.Font("Microsoft YaHei UI", 9.0!)
        Me.cbConnector.Name = "cbConnector"
        Me.cbConnector.Size = New System.Drawing.Size(178, 46)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 32)
        Me.ToolStripSeparator2.Visible = False
        '
        'btnScanAddr
        '
        Me.btnScanAddr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnScanAddr.Enabled = False
        Me.btnScanAddr.Image = CType(resources.GetObject("btnScanAddr.Image"), System.Drawing.Image)
        Me.btnScanAddr.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScanAddr.Name = "btnScanAddr"
        Me.btnScanAddr.Size = New System.Drawing.Size(102, 27)
        Me.btnScanAddr.Text = "ScanAddr"
        Me.btnScanAddr.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbAddr, Me.ToolStripLabel1, Me.cbAddrMode, Me.ToolStripSeparator4, Me.btnConn, Me.ToolStripSeparator3, Me.btnDisConn, Me.ToolStripSeparator6, Me.lbConnector, Me.cbConnector, Me.ToolStripSeparator2, Me.btnScanAddr})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 52)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(3013, 46)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Panel1
        '
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(24, 75)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2452, 1102)
        Me.Panel1.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(2511, 1239)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbModelOutputType)
        Me.Controls.Add(Me.nudAdapAddr)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.nudAdapAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbTsStatusColor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbTsStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer_ScanAddr As System.Windows.Forms.Timer
    Friend WithEvents lbModelOutputType As System.Windows.Forms.Label
    Friend WithEvents nudAdapAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents miMonitoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miModule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miBasicSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miAlarmDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miGlobalSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDeveloper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miStatistics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPFC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents lbAddr As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cbAddrMode As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnConn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDisConn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lbConnector As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cbConnector As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnScanAddr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
