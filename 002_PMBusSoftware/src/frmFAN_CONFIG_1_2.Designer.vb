<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFAN_CONFIG_1_2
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
        Me.btnAPPLY_FAN_CONFIG_1_2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkLstBit5_4 = New System.Windows.Forms.CheckedListBox
        Me.chkLstBit6 = New System.Windows.Forms.CheckedListBox
        Me.chkLstBit7 = New System.Windows.Forms.CheckedListBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkLstBit3 = New System.Windows.Forms.CheckedListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkLstBit2 = New System.Windows.Forms.CheckedListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkLstBit1_0 = New System.Windows.Forms.CheckedListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnCANCEL_FAN_CONFIG_1_2 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAPPLY_FAN_CONFIG_1_2
        '
        Me.btnAPPLY_FAN_CONFIG_1_2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnAPPLY_FAN_CONFIG_1_2.Location = New System.Drawing.Point(273, 257)
        Me.btnAPPLY_FAN_CONFIG_1_2.Name = "btnAPPLY_FAN_CONFIG_1_2"
        Me.btnAPPLY_FAN_CONFIG_1_2.Size = New System.Drawing.Size(75, 31)
        Me.btnAPPLY_FAN_CONFIG_1_2.TabIndex = 21
        Me.btnAPPLY_FAN_CONFIG_1_2.Text = "APPLY"
        Me.btnAPPLY_FAN_CONFIG_1_2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Bit4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Bit5"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 17)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Bit6"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 17)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Bit7"
        '
        'chkLstBit5_4
        '
        Me.chkLstBit5_4.CheckOnClick = True
        Me.chkLstBit5_4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit5_4.FormattingEnabled = True
        Me.chkLstBit5_4.Items.AddRange(New Object() {"1 Pulse per Revolution", "2 Pulse per Revolution", "3 Pulse per Revolution", "4 Pulse per Revolution"})
        Me.chkLstBit5_4.Location = New System.Drawing.Point(44, 110)
        Me.chkLstBit5_4.Name = "chkLstBit5_4"
        Me.chkLstBit5_4.Size = New System.Drawing.Size(675, 84)
        Me.chkLstBit5_4.TabIndex = 13
        '
        'chkLstBit6
        '
        Me.chkLstBit6.CheckOnClick = True
        Me.chkLstBit6.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit6.FormattingEnabled = True
        Me.chkLstBit6.Items.AddRange(New Object() {"Fan 1 is Commanded In Duty Cycle", "Fan 1 is Commanded In RPM"})
        Me.chkLstBit6.Location = New System.Drawing.Point(44, 60)
        Me.chkLstBit6.Name = "chkLstBit6"
        Me.chkLstBit6.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit6.TabIndex = 12
        '
        'chkLstBit7
        '
        Me.chkLstBit7.CheckOnClick = True
        Me.chkLstBit7.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit7.FormattingEnabled = True
        Me.chkLstBit7.Items.AddRange(New Object() {"No Fan Is Installed in Position 1", "A Fan Is Installed in Position 1"})
        Me.chkLstBit7.Location = New System.Drawing.Point(44, 10)
        Me.chkLstBit7.Name = "chkLstBit7"
        Me.chkLstBit7.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit7.TabIndex = 11
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(740, 237)
        Me.TabControl1.TabIndex = 22
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.chkLstBit7)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.chkLstBit6)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.chkLstBit5_4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(732, 208)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fan 1"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.chkLstBit3)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.chkLstBit2)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.chkLstBit1_0)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(732, 208)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Fan 2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Bit3"
        '
        'chkLstBit3
        '
        Me.chkLstBit3.CheckOnClick = True
        Me.chkLstBit3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit3.FormattingEnabled = True
        Me.chkLstBit3.Items.AddRange(New Object() {"No Fan Is Installed in Position 2", "A Fan Is Installed in Position 2"})
        Me.chkLstBit3.Location = New System.Drawing.Point(44, 10)
        Me.chkLstBit3.Name = "chkLstBit3"
        Me.chkLstBit3.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit3.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 17)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Bit0"
        '
        'chkLstBit2
        '
        Me.chkLstBit2.CheckOnClick = True
        Me.chkLstBit2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit2.FormattingEnabled = True
        Me.chkLstBit2.Items.AddRange(New Object() {"Fan 2 is Commanded In Duty Cycle", "Fan 2 is Commanded In RPM"})
        Me.chkLstBit2.Location = New System.Drawing.Point(44, 60)
        Me.chkLstBit2.Name = "chkLstBit2"
        Me.chkLstBit2.Size = New System.Drawing.Size(675, 44)
        Me.chkLstBit2.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 17)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Bit1"
        '
        'chkLstBit1_0
        '
        Me.chkLstBit1_0.CheckOnClick = True
        Me.chkLstBit1_0.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit1_0.FormattingEnabled = True
        Me.chkLstBit1_0.Items.AddRange(New Object() {"1 Pulse per Revolution", "2 Pulse per Revolution", "3 Pulse per Revolution", "4 Pulse per Revolution"})
        Me.chkLstBit1_0.Location = New System.Drawing.Point(44, 110)
        Me.chkLstBit1_0.Name = "chkLstBit1_0"
        Me.chkLstBit1_0.Size = New System.Drawing.Size(675, 84)
        Me.chkLstBit1_0.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 17)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Bit2"
        '
        'btnCANCEL_FAN_CONFIG_1_2
        '
        Me.btnCANCEL_FAN_CONFIG_1_2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnCANCEL_FAN_CONFIG_1_2.Location = New System.Drawing.Point(381, 257)
        Me.btnCANCEL_FAN_CONFIG_1_2.Name = "btnCANCEL_FAN_CONFIG_1_2"
        Me.btnCANCEL_FAN_CONFIG_1_2.Size = New System.Drawing.Size(75, 31)
        Me.btnCANCEL_FAN_CONFIG_1_2.TabIndex = 23
        Me.btnCANCEL_FAN_CONFIG_1_2.Text = "CANCEL"
        Me.btnCANCEL_FAN_CONFIG_1_2.UseVisualStyleBackColor = True
        '
        'frmFAN_CONFIG_1_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(764, 300)
        Me.Controls.Add(Me.btnCANCEL_FAN_CONFIG_1_2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAPPLY_FAN_CONFIG_1_2)
        Me.Name = "frmFAN_CONFIG_1_2"
        Me.ShowIcon = False
        Me.Text = "FAN_CONFIG_1_2"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAPPLY_FAN_CONFIG_1_2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit5_4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit7 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnCANCEL_FAN_CONFIG_1_2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit1_0 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
