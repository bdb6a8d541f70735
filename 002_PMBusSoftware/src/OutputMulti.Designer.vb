<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputMulti
    Inherits PMBus_Software.OutputBase

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.linklbModule = New System.Windows.Forms.LinkLabel()
        Me.lbMODULE_NAME = New System.Windows.Forms.Label()
        Me.RightSidePnl_DC.SuspendLayout()
        Me.SuspendLayout()
        '
        'RightSidePnl_DC
        '
        Me.RightSidePnl_DC.Controls.Add(Me.lbMODULE_NAME)
        Me.RightSidePnl_DC.Controls.Add(Me.linklbModule)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_VOUT_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_IOUT_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbREAD_TEMPERATURE_1_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbSetting_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.pgbREAD_IOUT_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelCurrentZero, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbIOUT_MAX_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbOC_FL_DC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.pgbIntervalDC, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelVoltage, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelCurrent, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.LabelTemperature, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.linklbModule, 0)
        Me.RightSidePnl_DC.Controls.SetChildIndex(Me.lbMODULE_NAME, 0)
        '
        'linklbModule
        '
        Me.linklbModule.AutoSize = True
        Me.linklbModule.BackColor = System.Drawing.Color.Transparent
        Me.linklbModule.Font = New System.Drawing.Font("Microsoft JhengHei", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.linklbModule.LinkColor = System.Drawing.SystemColors.ControlText
        Me.linklbModule.Location = New System.Drawing.Point(8, 225)
        Me.linklbModule.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linklbModule.Name = "linklbModule"
        Me.linklbModule.Size = New System.Drawing.Size(168, 25)
        Me.linklbModule.TabIndex = 13
        Me.linklbModule.TabStop = True
        Me.linklbModule.Text = "ModuleSettings"
        '
        'lbMODULE_NAME
        '
        Me.lbMODULE_NAME.AutoSize = True
        Me.lbMODULE_NAME.BackColor = System.Drawing.Color.Transparent
        Me.lbMODULE_NAME.Font = New System.Drawing.Font("SketchFlow Print", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMODULE_NAME.ForeColor = System.Drawing.Color.DimGray
        Me.lbMODULE_NAME.Location = New System.Drawing.Point(8, 8)
        Me.lbMODULE_NAME.Margin = New System.Windows.Forms.Padding(0)
        Me.lbMODULE_NAME.Name = "lbMODULE_NAME"
        Me.lbMODULE_NAME.Size = New System.Drawing.Size(153, 17)
        Me.lbMODULE_NAME.TabIndex = 14
        Me.lbMODULE_NAME.Text = "ModelModuleName"
        '
        'OutputMulti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(188, 262)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "OutputMulti"
        Me.RightSidePnl_DC.ResumeLayout(False)
        Me.RightSidePnl_DC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents linklbModule As System.Windows.Forms.LinkLabel
    Public WithEvents lbMODULE_NAME As System.Windows.Forms.Label
End Class
