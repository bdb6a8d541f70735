<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlDemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CtrlDemo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTemperature1 = New System.Windows.Forms.Label()
        Me.lbIOUT_COMMAND = New System.Windows.Forms.Label()
        Me.lbModuleName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbVOUT_COMMAND = New System.Windows.Forms.Label()
        Me.tBarVOUT_COMMAND = New System.Windows.Forms.TrackBar()
        Me.TimerWrite = New System.Windows.Forms.Timer(Me.components)
        Me.btnApply = New System.Windows.Forms.Button()
        Me.pbPassFail = New System.Windows.Forms.PictureBox()
        Me.pbIcon = New System.Windows.Forms.PictureBox()
        Me.pbControl = New System.Windows.Forms.PictureBox()
        Me.pbSlidebar = New System.Windows.Forms.PictureBox()
        Me.pbSlidebarBottom = New System.Windows.Forms.PictureBox()
        Me.pbBackground = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPassFail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSlidebar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSlidebarBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbTemperature1)
        Me.Panel1.Controls.Add(Me.lbIOUT_COMMAND)
        Me.Panel1.Controls.Add(Me.pbPassFail)
        Me.Panel1.Controls.Add(Me.lbModuleName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(25, 25)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(550, 150)
        Me.Panel1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(520, 100)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 30)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "ºC"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(525, 40)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 30)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "A"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbTemperature1
        '
        Me.lbTemperature1.Font = New System.Drawing.Font("Arial", 26.0!)
        Me.lbTemperature1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lbTemperature1.Location = New System.Drawing.Point(420, 85)
        Me.lbTemperature1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTemperature1.Name = "lbTemperature1"
        Me.lbTemperature1.Size = New System.Drawing.Size(105, 50)
        Me.lbTemperature1.TabIndex = 135
        Me.lbTemperature1.Text = "00.0"
        Me.lbTemperature1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lbIOUT_COMMAND
        '
        Me.lbIOUT_COMMAND.Font = New System.Drawing.Font("Arial", 26.0!)
        Me.lbIOUT_COMMAND.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lbIOUT_COMMAND.Location = New System.Drawing.Point(420, 25)
        Me.lbIOUT_COMMAND.Margin = New System.Windows.Forms.Padding(0)
        Me.lbIOUT_COMMAND.Name = "lbIOUT_COMMAND"
        Me.lbIOUT_COMMAND.Size = New System.Drawing.Size(105, 50)
        Me.lbIOUT_COMMAND.TabIndex = 133
        Me.lbIOUT_COMMAND.Text = "00.0"
        Me.lbIOUT_COMMAND.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lbModuleName
        '
        Me.lbModuleName.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.lbModuleName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.lbModuleName.Location = New System.Drawing.Point(30, 0)
        Me.lbModuleName.Margin = New System.Windows.Forms.Padding(0)
        Me.lbModuleName.Name = "lbModuleName"
        Me.lbModuleName.Size = New System.Drawing.Size(120, 40)
        Me.lbModuleName.TabIndex = 129
        Me.lbModuleName.Text = "Module"
        Me.lbModuleName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(425, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 1)
        Me.Label2.TabIndex = 128
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(415, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1, 100)
        Me.Label1.TabIndex = 127
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbVOUT_COMMAND)
        Me.Panel2.Controls.Add(Me.pbIcon)
        Me.Panel2.Controls.Add(Me.pbControl)
        Me.Panel2.Controls.Add(Me.pbSlidebar)
        Me.Panel2.Controls.Add(Me.pbSlidebarBottom)
        Me.Panel2.Location = New System.Drawing.Point(0, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(410, 90)
        Me.Panel2.TabIndex = 126
        '
        'lbVOUT_COMMAND
        '
        Me.lbVOUT_COMMAND.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbVOUT_COMMAND.Font = New System.Drawing.Font("Arial", 24.0!)
        Me.lbVOUT_COMMAND.ForeColor = System.Drawing.Color.White
        Me.lbVOUT_COMMAND.Location = New System.Drawing.Point(5, 0)
        Me.lbVOUT_COMMAND.Margin = New System.Windows.Forms.Padding(0)
        Me.lbVOUT_COMMAND.Name = "lbVOUT_COMMAND"
        Me.lbVOUT_COMMAND.Size = New System.Drawing.Size(90, 40)
        Me.lbVOUT_COMMAND.TabIndex = 91
        Me.lbVOUT_COMMAND.Text = "0.0V"
        Me.lbVOUT_COMMAND.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tBarVOUT_COMMAND
        '
        Me.tBarVOUT_COMMAND.AutoSize = False
        Me.tBarVOUT_COMMAND.LargeChange = 30
        Me.tBarVOUT_COMMAND.Location = New System.Drawing.Point(65, 220)
        Me.tBarVOUT_COMMAND.Margin = New System.Windows.Forms.Padding(0)
        Me.tBarVOUT_COMMAND.Maximum = 300
        Me.tBarVOUT_COMMAND.Name = "tBarVOUT_COMMAND"
        Me.tBarVOUT_COMMAND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tBarVOUT_COMMAND.Size = New System.Drawing.Size(320, 40)
        Me.tBarVOUT_COMMAND.SmallChange = 3
        Me.tBarVOUT_COMMAND.TabIndex = 88
        Me.tBarVOUT_COMMAND.TickFrequency = 10
        Me.tBarVOUT_COMMAND.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.tBarVOUT_COMMAND.Visible = False
        '
        'TimerWrite
        '
        Me.TimerWrite.Interval = 1000
        '
        'btnApply
        '
        Me.btnApply.Enabled = False
        Me.btnApply.Font = New System.Drawing.Font("Meiryo UI", 11.25!)
        Me.btnApply.Location = New System.Drawing.Point(500, 220)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(0)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(100, 30)
        Me.btnApply.TabIndex = 126
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        Me.btnApply.Visible = False
        '
        'pbPassFail
        '
        Me.pbPassFail.Image = My.Resources.Resources.icon_fail
        Me.pbPassFail.Location = New System.Drawing.Point(135, 0)
        Me.pbPassFail.Margin = New System.Windows.Forms.Padding(0)
        Me.pbPassFail.Name = "pbPassFail"
        Me.pbPassFail.Size = New System.Drawing.Size(80, 40)
        Me.pbPassFail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbPassFail.TabIndex = 130
        Me.pbPassFail.TabStop = False
        '
        'pbIcon
        '
        Me.pbIcon.Image = My.Resources.Resources.icon_lightblue
        Me.pbIcon.Location = New System.Drawing.Point(0, 0)
        Me.pbIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.pbIcon.Name = "pbIcon"
        Me.pbIcon.Size = New System.Drawing.Size(100, 56)
        Me.pbIcon.TabIndex = 8
        Me.pbIcon.TabStop = False
        '
        'pbControl
        '
        Me.pbControl.Image = CType(resources.GetObject("pbControl.Image"), System.Drawing.Image)
        Me.pbControl.Location = New System.Drawing.Point(38, 60)
        Me.pbControl.Margin = New System.Windows.Forms.Padding(0)
        Me.pbControl.Name = "pbControl"
        Me.pbControl.Size = New System.Drawing.Size(25, 25)
        Me.pbControl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbControl.TabIndex = 7
        Me.pbControl.TabStop = False
        '
        'pbSlidebar
        '
        Me.pbSlidebar.Image = My.Resources.Resources.slidebar_lightblue
        Me.pbSlidebar.Location = New System.Drawing.Point(50, 70)
        Me.pbSlidebar.Margin = New System.Windows.Forms.Padding(0)
        Me.pbSlidebar.Name = "pbSlidebar"
        Me.pbSlidebar.Size = New System.Drawing.Size(300, 5)
        Me.pbSlidebar.TabIndex = 5
        Me.pbSlidebar.TabStop = False
        '
        'pbSlidebarBottom
        '
        Me.pbSlidebarBottom.Image = My.Resources.Resources.slidebar_gray
        Me.pbSlidebarBottom.Location = New System.Drawing.Point(50, 70)
        Me.pbSlidebarBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pbSlidebarBottom.Name = "pbSlidebarBottom"
        Me.pbSlidebarBottom.Size = New System.Drawing.Size(300, 5)
        Me.pbSlidebarBottom.TabIndex = 4
        Me.pbSlidebarBottom.TabStop = False
        '
        'pbBackground
        '
        Me.pbBackground.BackColor = System.Drawing.SystemColors.Control
        Me.pbBackground.Image = My.Resources.Resources.background_white
        Me.pbBackground.Location = New System.Drawing.Point(0, 0)
        Me.pbBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.pbBackground.Name = "pbBackground"
        Me.pbBackground.Size = New System.Drawing.Size(605, 205)
        Me.pbBackground.TabIndex = 88
        Me.pbBackground.TabStop = False
        '
        'CtrlDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(610, 210)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pbBackground)
        Me.Controls.Add(Me.tBarVOUT_COMMAND)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CtrlDemo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.tBarVOUT_COMMAND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPassFail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSlidebar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSlidebarBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBackground, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tBarVOUT_COMMAND As System.Windows.Forms.TrackBar
    Friend WithEvents TimerWrite As System.Windows.Forms.Timer
    Friend WithEvents pbBackground As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbVOUT_COMMAND As System.Windows.Forms.Label
    Friend WithEvents pbIcon As System.Windows.Forms.PictureBox
    Friend WithEvents pbControl As System.Windows.Forms.PictureBox
    Friend WithEvents pbSlidebar As System.Windows.Forms.PictureBox
    Friend WithEvents pbSlidebarBottom As System.Windows.Forms.PictureBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbModuleName As System.Windows.Forms.Label
    Friend WithEvents pbPassFail As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbIOUT_COMMAND As System.Windows.Forms.Label
    Friend WithEvents lbTemperature1 As System.Windows.Forms.Label
End Class
