<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutSlot
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。   
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanelSlot = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelSlot = New System.Windows.Forms.Panel()
        Me.PanelSlot.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanelSlot
        '
        Me.TableLayoutPanelSlot.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanelSlot.ColumnCount = 10
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 132.0!))
        Me.TableLayoutPanelSlot.Location = New System.Drawing.Point(20, 10)
        Me.TableLayoutPanelSlot.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelSlot.Name = "TableLayoutPanelSlot"
        Me.TableLayoutPanelSlot.RowCount = 1
        Me.TableLayoutPanelSlot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelSlot.Size = New System.Drawing.Size(1250, 350)
        Me.TableLayoutPanelSlot.TabIndex = 2
        '
        'PanelSlot
        '
        Me.PanelSlot.BackColor = System.Drawing.Color.White
        Me.PanelSlot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSlot.Controls.Add(Me.TableLayoutPanelSlot)
        Me.PanelSlot.Location = New System.Drawing.Point(0, 0)
        Me.PanelSlot.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSlot.Name = "PanelSlot"
        Me.PanelSlot.Size = New System.Drawing.Size(1350, 375)
        Me.PanelSlot.TabIndex = 1
        '
        'LayoutSlot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PanelSlot)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "LayoutSlot"
        Me.Size = New System.Drawing.Size(1350, 375)
        Me.PanelSlot.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TableLayoutPanelSlot As System.Windows.Forms.TableLayoutPanel
    Public WithEvents PanelSlot As System.Windows.Forms.Panel

End Class
