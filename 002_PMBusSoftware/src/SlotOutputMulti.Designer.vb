<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SlotOutputMulti
    Inherits OutputMulti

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
        Me.RightSidePnl_DC.SuspendLayout()
        Me.SuspendLayout()
        '
        'linklbModule
        '
        Me.linklbModule.Location = New System.Drawing.Point(8, 292)
        Me.linklbModule.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        '
        'RightSidePnl_DC
        '
        Me.RightSidePnl_DC.Size = New System.Drawing.Size(188, 525)
        '
        'lbREAD_TEMPERATURE_1_DC
        '
        Me.lbREAD_TEMPERATURE_1_DC.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbREAD_IOUT_DC
        '
        Me.lbREAD_IOUT_DC.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbREAD_VOUT_DC
        '
        Me.lbREAD_VOUT_DC.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbSetting_DC
        '
        Me.lbSetting_DC.Location = New System.Drawing.Point(8, 262)
        Me.lbSetting_DC.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        '
        'SlotOutputMulti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(188, 525)
        Me.Margin = New System.Windows.Forms.Padding(9)
        Me.Name = "SlotOutputMulti"
        Me.RightSidePnl_DC.ResumeLayout(False)
        Me.RightSidePnl_DC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
