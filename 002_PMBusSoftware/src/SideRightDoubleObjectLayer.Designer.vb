<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SideRightDoubleObjectLayer
    Inherits SideRightMulti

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
        Me.LayoutSlot2 = New PMBus_Software.LayoutSlot()
        Me.SuspendLayout()
        '
        'LayoutSlot1
        '
        Me.LayoutSlot1.Location = New System.Drawing.Point(0, 375)
        '
        'LayoutSlot2
        '
        Me.LayoutSlot2.BackColor = System.Drawing.Color.Transparent
        Me.LayoutSlot2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutSlot2.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutSlot2.Name = "LayoutSlot2"
        Me.LayoutSlot2.Size = New System.Drawing.Size(1350, 375)
        Me.LayoutSlot2.TabIndex = 1
        '
        'SideRightDoubleObjectLayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutSlot2)
        Me.Name = "SideRightDoubleObjectLayer"
        Me.Size = New System.Drawing.Size(1400, 750)
        Me.Controls.SetChildIndex(Me.LayoutSlot2, 0)
        Me.Controls.SetChildIndex(Me.LayoutSlot1, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutSlot2 As LayoutSlot
End Class
