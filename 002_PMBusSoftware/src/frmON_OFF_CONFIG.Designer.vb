<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmON_OFF_CONFIG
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
        Me.chkLstBit4 = New System.Windows.Forms.CheckedListBox()
        Me.chkLstBit3 = New System.Windows.Forms.CheckedListBox()
        Me.chkLstBit2 = New System.Windows.Forms.CheckedListBox()
        Me.chkLstBit1 = New System.Windows.Forms.CheckedListBox()
        Me.chkLstBit0 = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnApplyOK_ON_OFF_CONFIG = New System.Windows.Forms.Button()
        Me.btnCANCEL_ON_OFF_CONFIG = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkLstBit4
        '
        Me.chkLstBit4.CheckOnClick = True
        Me.chkLstBit4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit4.FormattingEnabled = True
        Me.chkLstBit4.Items.AddRange(New Object() {"Unit powers up any time power is present regardless of state of the Global inhibit pin.", "Unit does not power up until commanded by the Global inhibit pin and OPERATION command."})
        Me.chkLstBit4.Location = New System.Drawing.Point(46, 12)
        Me.chkLstBit4.Name = "chkLstBit4"
        Me.chkLstBit4.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit4.TabIndex = 0
        '
        'chkLstBit3
        '
        Me.chkLstBit3.CheckOnClick = True
        Me.chkLstBit3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit3.FormattingEnabled = True
        Me.chkLstBit3.Items.AddRange(New Object() {"Unit ignores the on/off portion of the OPERATION command from serial bus.", "To start, the unit requires that the on/off portion of the OPERATION command is inst" & _
                        "ructing the unit to run."})
        Me.chkLstBit3.Location = New System.Drawing.Point(46, 62)
        Me.chkLstBit3.Name = "chkLstBit3"
        Me.chkLstBit3.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit3.TabIndex = 1
        '
        'chkLstBit2
        '
        Me.chkLstBit2.CheckOnClick = True
        Me.chkLstBit2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit2.FormattingEnabled = True
        Me.chkLstBit2.Items.AddRange(New Object() {"Unit ignores the Global inhibit pin", "Unit requires the CONTROL pin to be asserted to start the unit."})
        Me.chkLstBit2.Location = New System.Drawing.Point(46, 112)
        Me.chkLstBit2.Name = "chkLstBit2"
        Me.chkLstBit2.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit2.TabIndex = 2
        '
        'chkLstBit1
        '
        Me.chkLstBit1.CheckOnClick = True
        Me.chkLstBit1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit1.FormattingEnabled = True
        Me.chkLstBit1.Items.AddRange(New Object() {"Polarity of the CONTROL pin (active low)", "Polarity of the CONTROL pin (active high)"})
        Me.chkLstBit1.Location = New System.Drawing.Point(46, 162)
        Me.chkLstBit1.Name = "chkLstBit1"
        Me.chkLstBit1.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit1.TabIndex = 3
        '
        'chkLstBit0
        '
        Me.chkLstBit0.CheckOnClick = True
        Me.chkLstBit0.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit0.FormattingEnabled = True
        Me.chkLstBit0.Items.AddRange(New Object() {"Stop as fast as possible", "Use programmed turn off delay (not used)"})
        Me.chkLstBit0.Location = New System.Drawing.Point(46, 212)
        Me.chkLstBit0.Name = "chkLstBit0"
        Me.chkLstBit0.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit0.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Bit4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Bit3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Bit2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Bit1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Bit0"
        '
        'btnApplyOK_ON_OFF_CONFIG
        '
        Me.btnApplyOK_ON_OFF_CONFIG.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnApplyOK_ON_OFF_CONFIG.Location = New System.Drawing.Point(259, 264)
        Me.btnApplyOK_ON_OFF_CONFIG.Name = "btnApplyOK_ON_OFF_CONFIG"
        Me.btnApplyOK_ON_OFF_CONFIG.Size = New System.Drawing.Size(75, 31)
        Me.btnApplyOK_ON_OFF_CONFIG.TabIndex = 10
        Me.btnApplyOK_ON_OFF_CONFIG.Text = "APPLY"
        Me.btnApplyOK_ON_OFF_CONFIG.UseVisualStyleBackColor = True
        '
        'btnCANCEL_ON_OFF_CONFIG
        '
        Me.btnCANCEL_ON_OFF_CONFIG.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnCANCEL_ON_OFF_CONFIG.Location = New System.Drawing.Point(366, 264)
        Me.btnCANCEL_ON_OFF_CONFIG.Name = "btnCANCEL_ON_OFF_CONFIG"
        Me.btnCANCEL_ON_OFF_CONFIG.Size = New System.Drawing.Size(75, 31)
        Me.btnCANCEL_ON_OFF_CONFIG.TabIndex = 24
        Me.btnCANCEL_ON_OFF_CONFIG.Text = "CANCEL"
        Me.btnCANCEL_ON_OFF_CONFIG.UseVisualStyleBackColor = True
        '
        'frmON_OFF_CONFIG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(743, 303)
        Me.Controls.Add(Me.btnCANCEL_ON_OFF_CONFIG)
        Me.Controls.Add(Me.btnApplyOK_ON_OFF_CONFIG)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkLstBit0)
        Me.Controls.Add(Me.chkLstBit1)
        Me.Controls.Add(Me.chkLstBit2)
        Me.Controls.Add(Me.chkLstBit3)
        Me.Controls.Add(Me.chkLstBit4)
        Me.Name = "frmON_OFF_CONFIG"
        Me.ShowIcon = False
        Me.Text = "ON_OFF_CONFIG"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkLstBit4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit0 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnApplyOK_ON_OFF_CONFIG As System.Windows.Forms.Button
    Friend WithEvents btnCANCEL_ON_OFF_CONFIG As System.Windows.Forms.Button
End Class
