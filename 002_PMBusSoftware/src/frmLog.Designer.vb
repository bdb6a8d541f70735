<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLOG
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
        Me.btnClear_FrmLog = New System.Windows.Forms.Button()
        Me.pbFrmLog = New System.Windows.Forms.ProgressBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtFrmLog = New System.Windows.Forms.TextBox()
        Me.chkSimplicity = New System.Windows.Forms.CheckBox()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClear_FrmLog
        '
        Me.btnClear_FrmLog.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear_FrmLog.Location = New System.Drawing.Point(757, 157)
        Me.btnClear_FrmLog.Name = "btnClear_FrmLog"
        Me.btnClear_FrmLog.Size = New System.Drawing.Size(104, 24)
        Me.btnClear_FrmLog.TabIndex = 17
        Me.btnClear_FrmLog.Text = "Clear Log"
        Me.btnClear_FrmLog.UseVisualStyleBackColor = True
        '
        'pbFrmLog
        '
        Me.pbFrmLog.Location = New System.Drawing.Point(12, 157)
        Me.pbFrmLog.Name = "pbFrmLog"
        Me.pbFrmLog.Size = New System.Drawing.Size(637, 23)
        Me.pbFrmLog.TabIndex = 19
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtFrmLog)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(849, 151)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "LOG"
        '
        'txtFrmLog
        '
        Me.txtFrmLog.Location = New System.Drawing.Point(7, 21)
        Me.txtFrmLog.Multiline = True
        Me.txtFrmLog.Name = "txtFrmLog"
        Me.txtFrmLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFrmLog.Size = New System.Drawing.Size(835, 124)
        Me.txtFrmLog.TabIndex = 0
        '
        'chkSimplicity
        '
        Me.chkSimplicity.AutoSize = True
        Me.chkSimplicity.Checked = True
        Me.chkSimplicity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSimplicity.Font = New System.Drawing.Font("Arial monospaced for SAP", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSimplicity.Location = New System.Drawing.Point(655, 161)
        Me.chkSimplicity.Name = "chkSimplicity"
        Me.chkSimplicity.Size = New System.Drawing.Size(96, 18)
        Me.chkSimplicity.TabIndex = 20
        Me.chkSimplicity.Text = "Simplicity"
        Me.chkSimplicity.UseVisualStyleBackColor = True
        '
        'frmLOG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(898, 237)
        Me.Controls.Add(Me.chkSimplicity)
        Me.Controls.Add(Me.btnClear_FrmLog)
        Me.Controls.Add(Me.pbFrmLog)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "frmLOG"
        Me.Text = "frmLOG"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClear_FrmLog As System.Windows.Forms.Button
    Friend WithEvents pbFrmLog As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFrmLog As System.Windows.Forms.TextBox
    Friend WithEvents chkSimplicity As System.Windows.Forms.CheckBox
End Class
