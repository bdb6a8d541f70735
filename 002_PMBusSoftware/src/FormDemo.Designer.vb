<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDemo))
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.lbPassFail = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbIOUT_COMMAND = New System.Windows.Forms.Label()
        Me.lbTemperature = New System.Windows.Forms.Label()
        Me.lbVOUT_COMMAND = New System.Windows.Forms.Label()
        Me.tBarVOUT_COMMAND = New System.Windows.Forms.TrackBar()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.TableLayoutPanelSlot = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbClose = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TimerScan = New System.Windows.Forms.Timer(Me.components)
        Me.Panel9.SuspendLayout()
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelMain.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.btnApply)
        Me.Panel9.Controls.Add(Me.lbPassFail)
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Controls.Add(Me.lbIOUT_COMMAND)
        Me.Panel9.Controls.Add(Me.lbTemperature)
        Me.Panel9.Controls.Add(Me.lbVOUT_COMMAND)
        Me.Panel9.Controls.Add(Me.tBarVOUT_COMMAND)
        Me.Panel9.Location = New System.Drawing.Point(800, 580)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(560, 160)
        Me.Panel9.TabIndex = 0
        Me.Panel9.Visible = False
        '
        'btnApply
        '
        Me.btnApply.Enabled = False
        Me.btnApply.Font = New System.Drawing.Font("Meiryo UI", 11.25!)
        Me.btnApply.Location = New System.Drawing.Point(430, 0)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(0)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(100, 30)
        Me.btnApply.TabIndex = 125
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        Me.btnApply.Visible = False
        '
        'lbPassFail
        '
        Me.lbPassFail.Font = New System.Drawing.Font("PMingLiU", 12.0!)
        Me.lbPassFail.Location = New System.Drawing.Point(299, 2)
        Me.lbPassFail.Name = "lbPassFail"
        Me.lbPassFail.Size = New System.Drawing.Size(100, 23)
        Me.lbPassFail.TabIndex = 84
        Me.lbPassFail.Text = "PassFail"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("PMingLiU", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 25)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "ModuleName1"
        '
        'lbIOUT_COMMAND
        '
        Me.lbIOUT_COMMAND.Font = New System.Drawing.Font("Microsoft JhengHei", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbIOUT_COMMAND.Location = New System.Drawing.Point(298, 35)
        Me.lbIOUT_COMMAND.Name = "lbIOUT_COMMAND"
        Me.lbIOUT_COMMAND.Size = New System.Drawing.Size(100, 30)
        Me.lbIOUT_COMMAND.TabIndex = 82
        Me.lbIOUT_COMMAND.Text = "00.0Amp"
        '
        'lbTemperature
        '
        Me.lbTemperature.Font = New System.Drawing.Font("Microsoft JhengHei", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbTemperature.Location = New System.Drawing.Point(298, 69)
        Me.lbTemperature.Name = "lbTemperature"
        Me.lbTemperature.Size = New System.Drawing.Size(100, 30)
        Me.lbTemperature.TabIndex = 81
        Me.lbTemperature.Text = "00.0ºC"
        '
        'lbVOUT_COMMAND
        '
        Me.lbVOUT_COMMAND.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbVOUT_COMMAND.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbVOUT_COMMAND.Font = New System.Drawing.Font("Microsoft JhengHei", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVOUT_COMMAND.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbVOUT_COMMAND.Location = New System.Drawing.Point(13, 35)
        Me.lbVOUT_COMMAND.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbVOUT_COMMAND.Name = "lbVOUT_COMMAND"
        Me.lbVOUT_COMMAND.Size = New System.Drawing.Size(83, 31)
        Me.lbVOUT_COMMAND.TabIndex = 80
        Me.lbVOUT_COMMAND.Text = "00.0V"
        Me.lbVOUT_COMMAND.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tBarVOUT_COMMAND
        '
        Me.tBarVOUT_COMMAND.AutoSize = False
        Me.tBarVOUT_COMMAND.Location = New System.Drawing.Point(17, 69)
        Me.tBarVOUT_COMMAND.Maximum = 200
        Me.tBarVOUT_COMMAND.Name = "tBarVOUT_COMMAND"
        Me.tBarVOUT_COMMAND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tBarVOUT_COMMAND.Size = New System.Drawing.Size(264, 29)
        Me.tBarVOUT_COMMAND.TabIndex = 79
        Me.tBarVOUT_COMMAND.TickFrequency = 10
        Me.tBarVOUT_COMMAND.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'panelMain
        '
        Me.panelMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelMain.Controls.Add(Me.TableLayoutPanelSlot)
        Me.panelMain.Controls.Add(Me.Panel2)
        Me.panelMain.Location = New System.Drawing.Point(0, 0)
        Me.panelMain.Margin = New System.Windows.Forms.Padding(0)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(1366, 768)
        Me.panelMain.TabIndex = 126
        '
        'TableLayoutPanelSlot
        '
        Me.TableLayoutPanelSlot.ColumnCount = 2
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelSlot.Location = New System.Drawing.Point(75, 135)
        Me.TableLayoutPanelSlot.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelSlot.Name = "TableLayoutPanelSlot"
        Me.TableLayoutPanelSlot.RowCount = 3
        Me.TableLayoutPanelSlot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanelSlot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanelSlot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanelSlot.Size = New System.Drawing.Size(1215, 615)
        Me.TableLayoutPanelSlot.TabIndex = 127
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbClose)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1366, 135)
        Me.Panel2.TabIndex = 126
        '
        'pbClose
        '
        Me.pbClose.Image = My.Resources.Resources.icon_back
        Me.pbClose.Location = New System.Drawing.Point(1315, 0)
        Me.pbClose.Margin = New System.Windows.Forms.Padding(0)
        Me.pbClose.Name = "pbClose"
        Me.pbClose.Size = New System.Drawing.Size(50, 50)
        Me.pbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbClose.TabIndex = 4
        Me.pbClose.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(1260, 105)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "V0.0"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(95, 105)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Module Setting"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 130)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1326, 1)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 31.5!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1366, 115)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Configurable Power Management System"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerScan
        '
        Me.TimerScan.Interval = 1000
        '
        'FormDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.panelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormDemo"
        Me.Panel9.ResumeLayout(False)
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lbPassFail As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbIOUT_COMMAND As System.Windows.Forms.Label
    Friend WithEvents lbTemperature As System.Windows.Forms.Label
    Friend WithEvents lbVOUT_COMMAND As System.Windows.Forms.Label
    Friend WithEvents tBarVOUT_COMMAND As System.Windows.Forms.TrackBar
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pbClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanelSlot As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TimerScan As System.Windows.Forms.Timer
End Class
