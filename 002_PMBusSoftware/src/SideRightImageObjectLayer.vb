''' <summary>
''' Builds a right-side panel with slot cells below, a physical background image above and one image
''' per module, with widths taken from the model's slot count. The constructor runs a fixed
''' sequence. It sizes and fills the slot table and hides the lower area. It then sizes and loads
''' the background picture, sizes and fills the module-image table, hides the picture, and finally
''' adds the PFC cell to the given form. Both image loaders look for JPEG files by name next to the
''' working directory, and a missing file produces a warning dialog. All widths are derived from 125
''' pixels per slot.
''' </summary>
Public Class SideRightImageObjectLayer

    Public Sub New(ByRef refModel As InfoModel, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet, ByRef refFormPFC As FormPFC)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet, refFormPFC)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        LayoutImage1.SetTableLayoutPanelImageVisible(True)

        ' Slots and modules are both numbered from 1, and the end values are the model's counts,
        ' so the whole range is loaded.
        Dim iSlotBegin As Integer = 1
        Dim iSlotEnd As Integer = refModel.GetSlotAmount
        Dim iModuleBegin As Integer = 1
        Dim iModuleEnd As Integer = refModel.GetModuleAmount
        SetSlotCellSize(iSlotBegin, iSlotEnd, LayoutSlot1)
        LoadSlotCell(iSlotBegin, iSlotEnd, iModuleBegin, iModuleEnd, LayoutSlot1)

        ShowSideRightDown(False)

        ' Each control is given its final width before its content is loaded, so the loaders fill
        ' controls that are already sized.
        SetPhysicalImageSize(refModel.GetSlotAmount)
        LoadPhysicalImage()
        SetModuleImageSize(refModel.GetSlotAmount)
        LoadModuleImage(iModuleBegin, iModuleEnd, LayoutImage1)
        ShowSideRightUp(False)
        ' The PFC cell is placed into refFormPFC, not into this panel.
        LoadPFCCell(refFormPFC)

    End Sub

    Protected Overrides Sub ShowSideRightUp(ByVal isShow As Boolean)
        LayoutImage1.pbPhysicalImage.Visible = isShow
    End Sub

    Private Sub SetPhysicalImageSize(ByVal iLocalSlotAmount As Integer)
        ' The outer width is 100 pixels plus 125 per slot. With 4 slots the image area is 600
        ' wide, while SetModuleImageSize makes the module table 500.
        LayoutImage1.Width = 100 + 125 * iLocalSlotAmount
        LayoutImage1.PanelImage.Width = LayoutImage1.Width
        LayoutImage1.pbPhysicalImage.Width = LayoutImage1.Width
        LayoutImage1.pbPhysicalImage.BorderStyle = BorderStyle.None
    End Sub
    Private Sub LoadPhysicalImage()
        Dim info As InfoModel = GetInfoModel
        Dim imageName As String = info.GetBackgroundImage & ".jpg"
        ' The path is relative, so it resolves against the process working directory.
        Dim ImageFilePath As String = ".\" & imageName
        Dim ImageExist As Boolean = System.IO.File.Exists(ImageFilePath)
        ' A missing background falls back to the built-in default image and shows one warning,
        ' then construction carries on.
        If ImageExist = False Then
            LayoutImage1.pbPhysicalImage.Image = My.Resources.PhysicalImageDefault
            MsgBox("Background image「" & imageName & "」not exist!" & vbNewLine & "Please adding the image file in the folder.", vbOKOnly, "Warning!")
        Else
            ' Image.FromFile keeps the file open for as long as the image is alive.
            LayoutImage1.pbPhysicalImage.Image = Image.FromFile(ImageFilePath)
        End If

    End Sub
    Private Sub SetModuleImageSize(ByVal iLocalSlotAmount As Integer)
        LayoutImage1.TableLayoutPanelImage.Width = 125 * iLocalSlotAmount
    End Sub
    ' 載入「指定模組號碼區間」的 Image
    Private Sub LoadModuleImage(ByVal iModuleNoBegin As Integer, ByVal iModuleNoEnd As Integer, ByRef layoutImage As LayoutImage)

        Dim info As InfoModel = GetInfoModel
        Dim alModuleCurrentCode As ArrayList = info.GetModuleCurrentCode
        Dim alOccupySlot As ArrayList = info.GetModuleOccupySlot

        Dim iSetWidth As Integer = -1
        Dim iSetLeft As Integer = -1
        Dim iModuleNo As Integer = -1
        Dim iOccupySlot As Integer = -1
        Dim iModuleNoOrder As Integer = iModuleNoBegin
        Dim iModuleNoDiff As Integer = iModuleNoEnd - iModuleNoBegin + 1
        Dim iOrder As Integer = -1
        Dim iColumn As Integer = -1
        Dim iColumnWidth As Integer = -1
        Dim pcbPhysical As PictureBox = Nothing
        Dim pnlModule As Panel = Nothing
        Dim imageName As String = String.Empty
        Dim imageFilePath As String = String.Empty
        Dim Position As New TableLayoutPanelCellPosition

        ' Clearing first lets a later call load a different module range without leaving old
        ' panels behind.
        layoutImage.TableLayoutPanelImage.Controls.Clear()
        layoutImage.TableLayoutPanelImage.ColumnCount = iModuleNoDiff
        ' 從「左側欄位」開始載入「遞減模組號碼區間」的 Module Image
        For iOrder = 1 To iModuleNoDiff

            ' The code lists are 0-based while module numbers start at 1, hence the -1.
            iModuleNo = alModuleCurrentCode(iModuleNoOrder - 1)
            imageName = iModuleNo.ToString & ".jpg"
            imageFilePath = ".\" & imageName
            Dim imageExist As Boolean = System.IO.File.Exists(imageFilePath)
            If imageExist = True Then
                iOccupySlot = alOccupySlot(iModuleNoOrder - 1)
                ' The column width follows the module's slot footprint, so a module occupying 2
                ' slots gets 250 pixels.
                iColumnWidth = 125 * iOccupySlot
                ' Columns fill from right to left. With 3 modules, module 1 lands in column 2 and
                ' module 3 in column 0.
                iColumn = iModuleNoDiff - iOrder
                layoutImage.TableLayoutPanelImage.ColumnStyles(iColumn) = New ColumnStyle(SizeType.Absolute, iColumnWidth)

                Select Case iModuleNo
                    Case 1
                        iSetWidth = 102
                    Case 2
                        iSetWidth = 336
                    Case 3
                        iSetWidth = 110

                    Case Else
                        iSetWidth = 102
                End Select

                ' This centres the picture in its column. For a code-2 module spanning 3 slots,
                ' (375 - 336) / 2 = 19.5, which the Integer assignment rounds to 20.
                iSetLeft = (iColumnWidth - iSetWidth) / 2
                pcbPhysical = New PictureBox
                pcbPhysical.Image = Image.FromFile(imageFilePath)
                pcbPhysical.Size = New Size(iSetWidth, 247)
                pnlModule = New Panel
                pnlModule.Size = New Size(iColumnWidth, 247)
                pnlModule.Controls.Add(pcbPhysical)
                pcbPhysical.Margin = New Padding(0)
                pcbPhysical.SizeMode = PictureBoxSizeMode.StretchImage
                pcbPhysical.Location = New Point(iSetLeft, 0)
                layoutImage.TableLayoutPanelImage.Controls.Add(pnlModule)
                Position = New TableLayoutPanelCellPosition(iColumn, 0)
                layoutImage.TableLayoutPanelImage.SetCellPosition(pnlModule, Position)
                pnlModule.Margin = New Padding(0)
            Else
                ' A missing module image only warns: that column gets no width style and no panel,
                ' and the loop still moves on to the next module.
                MsgBox("Module image「" & imageName & "」not exist!" & vbNewLine & "Please adding the image file in the folder.", vbOKOnly, "Warning!")
            End If
            iModuleNoOrder = iModuleNoOrder + 1
        Next iOrder

    End Sub
    ''' <summary>
    ''' Passes the index and visibility unchanged to LayoutImage1.ShowModuleObject.
    ''' </summary>
    Public Overrides Sub ShowRightUpModuleObject(ByVal index As Integer, ByVal isShow As Boolean)
        LayoutImage1.ShowModuleObject(index, isShow)
    End Sub

End Class
