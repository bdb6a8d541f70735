<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SideLeftMachineInfoImageObjectLayer
    Inherits SideLeftMachineInfoMulti

    'Component 覆寫 Dispose 以清除元件清單。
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

    '為設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為設計工具所需的程序
    '可以使用設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelAll.SuspendLayout()
        Me.PanelRunningStatus.SuspendLayout()
        Me.PanelChannelStatus.SuspendLayout()
        Me.PanelPowerSupplyInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbREAD_VIN
        '
        Me.lbREAD_VIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbREAD_VIN.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_VIN.ForeColor = System.Drawing.SystemColors.Highlight
        '
        'lbREAD_FAN_SPEED_2
        '
        Me.lbREAD_FAN_SPEED_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbREAD_FAN_SPEED_2.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_FAN_SPEED_2.ForeColor = System.Drawing.SystemColors.Highlight
        '
        'lbREAD_FAN_SPEED_1
        '
        Me.lbREAD_FAN_SPEED_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbREAD_FAN_SPEED_1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_FAN_SPEED_1.ForeColor = System.Drawing.SystemColors.Highlight
        '
        'lbREAD_TEMPERATURE_1
        '
        Me.lbREAD_TEMPERATURE_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbREAD_TEMPERATURE_1.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_TEMPERATURE_1.ForeColor = System.Drawing.SystemColors.Highlight
        '
        'lbREAD_POUT
        '
        Me.lbREAD_POUT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbREAD_POUT.Font = New System.Drawing.Font("Microsoft JhengHei", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.lbREAD_POUT.ForeColor = System.Drawing.SystemColors.Highlight
        '
        'SideLeftMachineInfoImageObjectLayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "SideLeftMachineInfoImageObjectLayer"
        Me.PanelAll.ResumeLayout(False)
        Me.PanelRunningStatus.ResumeLayout(False)
        Me.PanelRunningStatus.PerformLayout()
        Me.PanelChannelStatus.ResumeLayout(False)
        Me.PanelChannelStatus.PerformLayout()
        Me.PanelPowerSupplyInformation.ResumeLayout(False)
        Me.PanelPowerSupplyInformation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
