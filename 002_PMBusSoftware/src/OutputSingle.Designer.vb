<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputSingle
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
        Me.RightSidePnl_DC.SuspendLayout()
        Me.SuspendLayout()
        '
        'RightSidePnl_DC
        '
        Me.RightSidePnl_DC.Size = New System.Drawing.Size(150, 250)
        Me.LabelTemperature.Location = New System.Drawing.Point(5, 125)
        Me.LabelCurrent.Location = New System.Drawing.Point(5, 82)
        Me.LabelVoltage.Location = New System.Drawing.Point(5, 40)
        Me.pgbIntervalDC.Location = New System.Drawing.Point(75, 85)
        Me.lbOC_FL_DC.Location = New System.Drawing.Point(75, 107)
        Me.lbIOUT_MAX_DC.Location = New System.Drawing.Point(75, 95)
        Me.LabelCurrentZero.Location = New System.Drawing.Point(20, 95)
        Me.pgbREAD_IOUT_DC.Location = New System.Drawing.Point(30, 85)
        Me.lbREAD_TEMPERATURE_1_DC.Location = New System.Drawing.Point(22, 125)
        Me.lbREAD_IOUT_DC.Location = New System.Drawing.Point(40, 70)
        Me.lbREAD_VOUT_DC.Location = New System.Drawing.Point(22, 40)
        Me.lbSetting_DC.Location = New System.Drawing.Point(5, 195)
        '
        'OutputSingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(150, 250)
        Me.Name = "OutputSingle"
        Me.RightSidePnl_DC.ResumeLayout(False)
        Me.RightSidePnl_DC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
