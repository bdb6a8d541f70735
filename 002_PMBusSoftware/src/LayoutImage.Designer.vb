<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutImage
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
        Me.TableLayoutPanelImage = New System.Windows.Forms.TableLayoutPanel()
        Me.pbPhysicalImage = New System.Windows.Forms.PictureBox()
        Me.PanelImage = New System.Windows.Forms.Panel()
        CType(Me.pbPhysicalImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanelImage
        '
        Me.TableLayoutPanelImage.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanelImage.ColumnCount = 10
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanelImage.Location = New System.Drawing.Point(20, 10)
        Me.TableLayoutPanelImage.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelImage.Name = "TableLayoutPanelImage"
        Me.TableLayoutPanelImage.RowCount = 1
        Me.TableLayoutPanelImage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelImage.Size = New System.Drawing.Size(1250, 247)
        Me.TableLayoutPanelImage.TabIndex = 10
        '
        'pbPhysicalImage
        '
        Me.pbPhysicalImage.BackColor = System.Drawing.Color.White
        Me.pbPhysicalImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbPhysicalImage.Location = New System.Drawing.Point(0, 0)
        Me.pbPhysicalImage.Margin = New System.Windows.Forms.Padding(0)
        Me.pbPhysicalImage.Name = "pbPhysicalImage"
        Me.pbPhysicalImage.Size = New System.Drawing.Size(1350, 275)
        Me.pbPhysicalImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPhysicalImage.TabIndex = 9
        Me.pbPhysicalImage.TabStop = False
        '
        'PanelImage
        '
        Me.PanelImage.BackColor = System.Drawing.Color.White
        Me.PanelImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelImage.Location = New System.Drawing.Point(0, 0)
        Me.PanelImage.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelImage.Name = "PanelImage"
        Me.PanelImage.Size = New System.Drawing.Size(1350, 275)
        Me.PanelImage.TabIndex = 1
        '
        'LayoutImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.TableLayoutPanelImage)
        Me.Controls.Add(Me.pbPhysicalImage)
        Me.Controls.Add(Me.PanelImage)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "LayoutImage"
        Me.Size = New System.Drawing.Size(1350, 275)
        CType(Me.pbPhysicalImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pbPhysicalImage As System.Windows.Forms.PictureBox
    Public WithEvents TableLayoutPanelImage As System.Windows.Forms.TableLayoutPanel
    Public WithEvents PanelImage As System.Windows.Forms.Panel

End Class
