''' <summary>
''' A single-output variant of the right-side panel. It uses fixed 600-pixel widths, one
''' SlotOutputSingle cell and a background picture, and keeps the module-image table hidden. The
''' constructor sizes and fills the slot table, hides the lower area, then sizes, loads and hides
''' the background picture.
''' </summary>
Public Class SideRightSingle

    Public Sub New(ByRef refModel As InfoModel, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        LayoutImage1.SetTableLayoutPanelImageVisible(False)
        ' The slot and module ranges are still taken from the model, but the overrides below use
        ' only the module count and always build one cell.
        Dim iSlotBegin As Integer = 1
        Dim iSlotEnd As Integer = refModel.GetSlotAmount
        Dim iModuleBegin As Integer = 1
        Dim iModuleEnd As Integer = refModel.GetModuleAmount
        SetSlotCellSize(iSlotBegin, iSlotEnd, LayoutSlot1)
        LoadSlotCell(iSlotBegin, iSlotEnd, iModuleBegin, iModuleEnd, LayoutSlot1)
        ShowSideRightDown(False)
        SetPhysicalImageSize()
        LoadPhysicalImage()
        ShowSideRightUp(False)
    End Sub

    Protected Overrides Sub ShowSideRightUp(ByVal isShow As Boolean)
        LayoutImage1.pbPhysicalImage.Visible = isShow
    End Sub

    ''' <summary>
    ''' The image area is fixed at 600 pixels to match the slot area, and each of the three controls
    ''' loses 2 pixels of height.
    ''' </summary>
    Private Sub SetPhysicalImageSize()
        LayoutImage1.Width = 600
        LayoutImage1.PanelImage.Width = LayoutImage1.Width
        LayoutImage1.pbPhysicalImage.Width = LayoutImage1.Width
        LayoutImage1.Height -= 2
        LayoutImage1.PanelImage.Height -= 2
        LayoutImage1.pbPhysicalImage.Height -= 2
    End Sub
    Private Sub LoadPhysicalImage()
        Dim info As InfoModel = GetInfoModel
        Dim imageName As String = info.GetBackgroundImage & ".jpg"
        Dim ImageFilePath As String = ".\" & imageName
        ' The file is looked up relative to the working directory. If it is missing, the default
        ' resource is shown along with a warning.
        Dim ImageExist As Boolean = System.IO.File.Exists(ImageFilePath)
        If ImageExist = False Then
            LayoutImage1.pbPhysicalImage.Image = My.Resources.PhysicalImageDefault
            MsgBox("Background image「" & imageName & "」not exist!" & vbNewLine & "Please adding the image file in the folder.", vbOKOnly, "Warning!")
        Else
            LayoutImage1.pbPhysicalImage.Image = Image.FromFile(ImageFilePath)
        End If
    End Sub

    ''' <summary>
    ''' The slot range is ignored: all three widths are fixed at 600, and the table gains 2 pixels
    ''' of height on each call.
    ''' </summary>
    Protected Overrides Sub SetSlotCellSize(ByVal iSlotNoBegin As Int32, ByVal iSlotNoEnd As Int32, ByRef layoutSlot As LayoutSlot, Optional fixSize As Boolean = False)

        layoutSlot.Width = 600
        layoutSlot.PanelSlot.Width = 600
        layoutSlot.TableLayoutPanelSlot.Width = 600
        layoutSlot.TableLayoutPanelSlot.Height += 2
    End Sub
    Protected Overrides Sub LoadSlotCell(ByVal iSlotNoBegin As Int32, ByVal iSlotNoEnd As Int32, ByVal iModuleNoBegin As Int32, ByVal iModuleNoEnd As Int32, ByRef layoutSlot As LayoutSlot)

        Dim iSlotNoOrder As Integer = iSlotNoBegin
        Dim iModuleNoOrder As Integer = iModuleNoBegin
        Dim iOutputNoOrder As Integer = 1
        Dim iModuleNoDiff As Integer = iModuleNoEnd - iModuleNoBegin + 1
        Dim iOrder As Integer = 1
        Dim iColumn As Integer = -1
        Dim iColumnWidth As Integer = -1
        Dim slotCell As Object = Nothing

        layoutSlot.TableLayoutPanelSlot.Controls.Clear()
        ' The column count still follows the module count, but only one cell is created, in the
        ' last column (module count - 1). With 1 module, that is column 0.
        layoutSlot.TableLayoutPanelSlot.ColumnCount = iModuleNoDiff
        slotCell = New SlotOutputSingle(iSlotNoOrder, iModuleNoOrder, iOutputNoOrder, GetAppCmdSet, GetCoefficientSet)
        ' The single column is always 400 pixels wide, whatever the slot count.
        iColumnWidth = 400
        iColumn = iModuleNoDiff - iOrder
        layoutSlot.TableLayoutPanelSlot.ColumnStyles(iColumn) = New ColumnStyle(SizeType.Absolute, iColumnWidth)
        slotCell.TopLevel = False
        slotCell.FormBorderStyle = FormBorderStyle.None
        slotCell.Visible = True
        layoutSlot.TableLayoutPanelSlot.Controls.Add(slotCell, iColumn, 0)
        slotCell.Margin = New Padding(1)


    End Sub
End Class
