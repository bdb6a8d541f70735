<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResponse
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkLstBit7 = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkLstBit6 = New System.Windows.Forms.CheckedListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkLstBit5_4 = New System.Windows.Forms.CheckedListBox()
        Me.btnCANCEL__Response = New System.Windows.Forms.Button()
        Me.btnAPPLY_Response = New System.Windows.Forms.Button()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 17)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Bit7:6"
        '
        'chkLstBit7
        '
        Me.chkLstBit7.CheckOnClick = True
        Me.chkLstBit7.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit7.FormattingEnabled = True
        Me.chkLstBit7.Items.AddRange(New Object() {"The number of delay time units"})
        Me.chkLstBit7.Location = New System.Drawing.Point(57, 178)
        Me.chkLstBit7.Name = "chkLstBit7"
        Me.chkLstBit7.Size = New System.Drawing.Size(675, 24)
        Me.chkLstBit7.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Bit2:0"
        '
        'chkLstBit6
        '
        Me.chkLstBit6.CheckOnClick = True
        Me.chkLstBit6.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit6.FormattingEnabled = True
        Me.chkLstBit6.Items.AddRange(New Object() {"The unit does not attempt to restart", "The PMBus device attempts to restart the number of times set by these bits.", "The PMBus device attempts to restart continuously"})
        Me.chkLstBit6.Location = New System.Drawing.Point(57, 108)
        Me.chkLstBit6.Name = "chkLstBit6"
        Me.chkLstBit6.Size = New System.Drawing.Size(675, 64)
        Me.chkLstBit6.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 17)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Bit5:3"
        '
        'chkLstBit5_4
        '
        Me.chkLstBit5_4.CheckOnClick = True
        Me.chkLstBit5_4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit5_4.FormattingEnabled = True
        Me.chkLstBit5_4.Items.AddRange(New Object() {"Continues operation without interruption", "Continues operation for the delay time", "Shuts down", "Output is disabled while the fault is present. Operation resumes when the fault no lo" & _
                    "nger exists."})
        Me.chkLstBit5_4.Location = New System.Drawing.Point(57, 18)
        Me.chkLstBit5_4.Name = "chkLstBit5_4"
        Me.chkLstBit5_4.Size = New System.Drawing.Size(675, 84)
        Me.chkLstBit5_4.TabIndex = 22
        '
        'btnCANCEL__Response
        '
        Me.btnCANCEL__Response.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnCANCEL__Response.Location = New System.Drawing.Point(395, 246)
        Me.btnCANCEL__Response.Name = "btnCANCEL__Response"
        Me.btnCANCEL__Response.Size = New System.Drawing.Size(75, 31)
        Me.btnCANCEL__Response.TabIndex = 28
        Me.btnCANCEL__Response.Text = "CANCEL"
        Me.btnCANCEL__Response.UseVisualStyleBackColor = True
        '
        'btnAPPLY_Response
        '
        Me.btnAPPLY_Response.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnAPPLY_Response.Location = New System.Drawing.Point(287, 246)
        Me.btnAPPLY_Response.Name = "btnAPPLY_Response"
        Me.btnAPPLY_Response.Size = New System.Drawing.Size(75, 31)
        Me.btnAPPLY_Response.TabIndex = 27
        Me.btnAPPLY_Response.Text = "APPLY"
        Me.btnAPPLY_Response.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(542, 129)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown1.TabIndex = 29
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(276, 179)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(60, 22)
        Me.NumericUpDown2.TabIndex = 30
        '
        'frmResponse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(764, 300)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.btnCANCEL__Response)
        Me.Controls.Add(Me.btnAPPLY_Response)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkLstBit7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkLstBit6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkLstBit5_4)
        Me.Name = "frmResponse"
        Me.Text = "frmResponse"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit7 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit5_4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnCANCEL__Response As System.Windows.Forms.Button
    Friend WithEvents btnAPPLY_Response As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
End Class
