<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SideRightSingle
    Inherits SideRightBase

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
        Me.LayoutImage1 = New PMBus_Software.LayoutImage()
        Me.SuspendLayout()
        '
        'LayoutImage1
        '
        Me.LayoutImage1.BackColor = System.Drawing.Color.Transparent
        Me.LayoutImage1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutImage1.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutImage1.Name = "LayoutImage1"
        Me.LayoutImage1.Size = New System.Drawing.Size(1350, 275)
        Me.LayoutImage1.TabIndex = 1
        '
        'SideRightSingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutImage1)
        Me.Name = "SideRightSingle"
        Me.Controls.SetChildIndex(Me.LayoutSlot1, 0)
        Me.Controls.SetChildIndex(Me.LayoutImage1, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutImage1 As PMBus_Software.LayoutImage
End Class
