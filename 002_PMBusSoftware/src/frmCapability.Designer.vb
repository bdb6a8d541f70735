<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCAPABILITY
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
        Me.btnCANCEL_CAPABILITY = New System.Windows.Forms.Button
        Me.btnAPPLY_CAPABILITY = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkLstBit3 = New System.Windows.Forms.CheckedListBox
        Me.chkLstBit4 = New System.Windows.Forms.CheckedListBox
        Me.chkLstBit6_5 = New System.Windows.Forms.CheckedListBox
        Me.chkLstBit7 = New System.Windows.Forms.CheckedListBox
        Me.SuspendLayout()
        '
        'btnCANCEL_CAPABILITY
        '
        Me.btnCANCEL_CAPABILITY.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnCANCEL_CAPABILITY.Location = New System.Drawing.Point(304, 219)
        Me.btnCANCEL_CAPABILITY.Name = "btnCANCEL_CAPABILITY"
        Me.btnCANCEL_CAPABILITY.Size = New System.Drawing.Size(75, 31)
        Me.btnCANCEL_CAPABILITY.TabIndex = 36
        Me.btnCANCEL_CAPABILITY.Text = "CANCEL"
        Me.btnCANCEL_CAPABILITY.UseVisualStyleBackColor = True
        '
        'btnAPPLY_CAPABILITY
        '
        Me.btnAPPLY_CAPABILITY.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnAPPLY_CAPABILITY.Location = New System.Drawing.Point(201, 219)
        Me.btnAPPLY_CAPABILITY.Name = "btnAPPLY_CAPABILITY"
        Me.btnAPPLY_CAPABILITY.Size = New System.Drawing.Size(75, 31)
        Me.btnAPPLY_CAPABILITY.TabIndex = 35
        Me.btnAPPLY_CAPABILITY.Text = "APPLY"
        Me.btnAPPLY_CAPABILITY.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Bit3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Bit4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 17)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "6:5"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 17)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Bit7"
        '
        'chkLstBit3
        '
        Me.chkLstBit3.CheckOnClick = True
        Me.chkLstBit3.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit3.FormattingEnabled = True
        Me.chkLstBit3.Items.AddRange(New Object() {"Numeric Format: Direct"})
        Me.chkLstBit3.Location = New System.Drawing.Point(44, 162)
        Me.chkLstBit3.Name = "chkLstBit3"
        Me.chkLstBit3.Size = New System.Drawing.Size(524, 44)
        Me.chkLstBit3.TabIndex = 28
        '
        'chkLstBit4
        '
        Me.chkLstBit4.CheckOnClick = True
        Me.chkLstBit4.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit4.FormattingEnabled = True
        Me.chkLstBit4.Items.AddRange(New Object() {"PMBUS SMBALERT: not supported", "PMBUS SMBALERT: supported"})
        Me.chkLstBit4.Location = New System.Drawing.Point(44, 112)
        Me.chkLstBit4.Name = "chkLstBit4"
        Me.chkLstBit4.Size = New System.Drawing.Size(524, 44)
        Me.chkLstBit4.TabIndex = 27
        '
        'chkLstBit6_5
        '
        Me.chkLstBit6_5.CheckOnClick = True
        Me.chkLstBit6_5.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit6_5.FormattingEnabled = True
        Me.chkLstBit6_5.Items.AddRange(New Object() {"Maximum Bus Speed: 100 kHz", "Maximum Bus Speed: 400 kHz"})
        Me.chkLstBit6_5.Location = New System.Drawing.Point(44, 62)
        Me.chkLstBit6_5.Name = "chkLstBit6_5"
        Me.chkLstBit6_5.Size = New System.Drawing.Size(524, 44)
        Me.chkLstBit6_5.TabIndex = 26
        '
        'chkLstBit7
        '
        Me.chkLstBit7.CheckOnClick = True
        Me.chkLstBit7.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.chkLstBit7.FormattingEnabled = True
        Me.chkLstBit7.Items.AddRange(New Object() {"PEC not supported", "PEC supported"})
        Me.chkLstBit7.Location = New System.Drawing.Point(44, 12)
        Me.chkLstBit7.Name = "chkLstBit7"
        Me.chkLstBit7.Size = New System.Drawing.Size(524, 44)
        Me.chkLstBit7.TabIndex = 25
        '
        'frmCAPABILITY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(591, 263)
        Me.Controls.Add(Me.btnCANCEL_CAPABILITY)
        Me.Controls.Add(Me.btnAPPLY_CAPABILITY)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkLstBit3)
        Me.Controls.Add(Me.chkLstBit4)
        Me.Controls.Add(Me.chkLstBit6_5)
        Me.Controls.Add(Me.chkLstBit7)
        Me.Name = "frmCAPABILITY"
        Me.ShowIcon = False
        Me.Text = "CAPABILITY"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCANCEL_CAPABILITY As System.Windows.Forms.Button
    Friend WithEvents btnAPPLY_CAPABILITY As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkLstBit3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit6_5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkLstBit7 As System.Windows.Forms.CheckedListBox
End Class
