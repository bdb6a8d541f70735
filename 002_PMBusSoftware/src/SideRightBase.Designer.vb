<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SideRightBase
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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
        Me.LayoutSlot1 = New PMBus_Software.LayoutSlot()
        Me.SuspendLayout()
        '
        'LayoutSlot1
        '
        Me.LayoutSlot1.BackColor = System.Drawing.Color.Transparent
        Me.LayoutSlot1.Location = New System.Drawing.Point(0, 275)
        Me.LayoutSlot1.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutSlot1.Name = "LayoutSlot1"
        Me.LayoutSlot1.Size = New System.Drawing.Size(1350, 375)
        Me.LayoutSlot1.TabIndex = 0
        '
        'SideRightBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LayoutSlot1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "SideRightBase"
        Me.Size = New System.Drawing.Size(1400, 650)
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents LayoutSlot1 As PMBus_Software.LayoutSlot

End Class
