<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSideRight
    Inherits System.Windows.Forms.Form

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
        Me.TableLayoutPanelPFC = New System.Windows.Forms.TableLayoutPanel()
        Me.pbPhysicalImage = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanelSlot = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelSlot = New System.Windows.Forms.Panel()
        Me.TableLayoutPanelImage = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.pbPhysicalImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSlot.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanelPFC
        '
        Me.TableLayoutPanelPFC.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanelPFC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanelPFC.ColumnCount = 1
        Me.TableLayoutPanelPFC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelPFC.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelPFC.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelPFC.Name = "TableLayoutPanelPFC"
        Me.TableLayoutPanelPFC.RowCount = 1
        Me.TableLayoutPanelPFC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelPFC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 199.0!))
        Me.TableLayoutPanelPFC.Size = New System.Drawing.Size(100, 200)
        Me.TableLayoutPanelPFC.TabIndex = 1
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
        Me.pbPhysicalImage.TabIndex = 4
        Me.pbPhysicalImage.TabStop = False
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
        Me.TableLayoutPanelSlot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelSlot.Location = New System.Drawing.Point(20, 10)
        Me.TableLayoutPanelSlot.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelSlot.Name = "TableLayoutPanelSlot"
        Me.TableLayoutPanelSlot.RowCount = 1
        Me.TableLayoutPanelSlot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelSlot.Size = New System.Drawing.Size(1250, 350)
        Me.TableLayoutPanelSlot.TabIndex = 3
        '
        'PanelSlot
        '
        Me.PanelSlot.BackColor = System.Drawing.Color.White
        Me.PanelSlot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSlot.Controls.Add(Me.TableLayoutPanelSlot)
        Me.PanelSlot.Location = New System.Drawing.Point(0, 275)
        Me.PanelSlot.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSlot.Name = "PanelSlot"
        Me.PanelSlot.Size = New System.Drawing.Size(1350, 375)
        Me.PanelSlot.TabIndex = 2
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
        Me.TableLayoutPanelImage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanelImage.Location = New System.Drawing.Point(20, 8)
        Me.TableLayoutPanelImage.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanelImage.Name = "TableLayoutPanelImage"
        Me.TableLayoutPanelImage.RowCount = 1
        Me.TableLayoutPanelImage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelImage.Size = New System.Drawing.Size(1250, 247)
        Me.TableLayoutPanelImage.TabIndex = 5
        '
        'frmSideRight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1400, 650)
        Me.Controls.Add(Me.TableLayoutPanelImage)
        Me.Controls.Add(Me.PanelSlot)
        Me.Controls.Add(Me.TableLayoutPanelPFC)
        Me.Controls.Add(Me.pbPhysicalImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSideRight"
        Me.Text = "frmSideRight"
        CType(Me.pbPhysicalImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSlot.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanelPFC As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbPhysicalImage As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanelSlot As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelSlot As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanelImage As System.Windows.Forms.TableLayoutPanel
End Class
