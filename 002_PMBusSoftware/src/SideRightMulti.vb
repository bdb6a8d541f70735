''' <summary>
''' Lays out one slot-cell form per module in a table and also builds a PFC cell that is hosted in a
''' separate form. For each module it picks the cell type from the module's current code and sizes
''' the column by how many slots the module occupies. SetSlotCellSize sets the table width that
''' LoadSlotCell's columns fill. Both methods read module data through GetInfoModel, GetAppCmdSet
''' and GetCoefficientSet.
''' </summary>
Public Class SideRightMulti

    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

    End Sub

    Public Sub New(ByRef refModel As InfoModel, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet, ByRef refFormPFC As FormPFC)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
    End Sub

    Protected Overrides Sub SetSlotCellSize(ByVal iSlotNoBegin As Int32, ByVal iSlotNoEnd As Int32, ByRef layoutSlot As LayoutSlot, Optional fixSize As Boolean = False)

        ' 計算欲載入Side-Right Slot Cell的組件的數量
        Dim iLocalSlotAmount As Integer = iSlotNoEnd - iSlotNoBegin + 1
        ' Without fixSize the width follows the slot count: 100 + 125 per slot, so 4 slots give
        ' 600. With fixSize the width is pinned at 1100 and both heights shrink by 2.
        If fixSize = False Then
            layoutSlot.Width = 100 + 125 * iLocalSlotAmount
        Else
            layoutSlot.Width = 1100
            layoutSlot.Height -= 2
            layoutSlot.PanelSlot.Height -= 2
        End If

        layoutSlot.PanelSlot.Width = layoutSlot.Width
        layoutSlot.TableLayoutPanelSlot.Width = 125 * iLocalSlotAmount
        ' The table gains 2 pixels of height on every call, so repeated calls keep adding height.
        layoutSlot.TableLayoutPanelSlot.Height += 2
    End Sub
    Protected Overrides Sub LoadSlotCell(ByVal iSlotNoBegin As Int32, ByVal iSlotNoEnd As Int32, ByVal iModuleNoBegin As Int32, ByVal iModuleNoEnd As Int32, ByRef layoutSlot As LayoutSlot)

        Dim info As InfoModel = GetInfoModel
        Dim alModuleCurrentCode As ArrayList = info.GetModuleCurrentCode
        Dim alOccupySlot As ArrayList = info.GetModuleOccupySlot
        Dim iModuleCurrentCode As Integer = -1
        Dim iOccupySlot As Integer = -1
        Dim iSlotNoOrder As Integer = iSlotNoBegin
        Dim iModuleNoOrder As Integer = iModuleNoBegin
        Dim iOutputNoOrder As Integer = 1
        Dim iModuleNoDiff As Integer = iModuleNoEnd - iModuleNoBegin + 1
        Dim iOrder As Integer = -1
        Dim iColumn As Integer = -1
        Dim iColumnWidth As Integer = -1
        ' This is held as Object so the members set below bind late across the different cell
        ' types.
        Dim slotCell As Object = Nothing

        layoutSlot.TableLayoutPanelSlot.Controls.Clear()
        layoutSlot.TableLayoutPanelSlot.ColumnCount = iModuleNoDiff
        For iOrder = 1 To iModuleNoDiff

            iModuleCurrentCode = alModuleCurrentCode(iModuleNoOrder - 1)
            iOccupySlot = alOccupySlot(iModuleNoOrder - 1)
            ' Codes 1 and -1 build a default-width SlotOutputMulti, and code 3 builds SlotOutputN.
            ' Only code 2 passes the occupied-slot count, so that cell widens itself. Code -1 also
            ' hides the DC panel.
            Select Case iModuleCurrentCode
                Case 1
                    slotCell = New SlotOutputMulti(iSlotNoOrder, iModuleNoOrder, iOutputNoOrder, GetAppCmdSet, GetCoefficientSet)
                Case 2
                    slotCell = New SlotOutputMulti(iSlotNoOrder, iModuleNoOrder, iOutputNoOrder, GetAppCmdSet, GetCoefficientSet, iOccupySlot)
                Case 3
                    slotCell = New SlotOutputN(iSlotNoOrder, iModuleNoOrder, iOutputNoOrder, GetAppCmdSet, GetCoefficientSet)
                Case -1
                    slotCell = New SlotOutputMulti(iSlotNoOrder, iModuleNoOrder, iOutputNoOrder, GetAppCmdSet, GetCoefficientSet)
                    slotCell.RightSidePnl_DC.Visible = False
            End Select
            iColumnWidth = 125 * iOccupySlot
            ' This uses the same right-to-left order as the module images, so cell columns line up
            ' with image columns.
            iColumn = iModuleNoDiff - iOrder
            layoutSlot.TableLayoutPanelSlot.ColumnStyles(iColumn) = New ColumnStyle(SizeType.Absolute, iColumnWidth)
            ' A form has to stop being top-level before it can be added as a child control.
            slotCell.TopLevel = False
            slotCell.FormBorderStyle = FormBorderStyle.None
            slotCell.Visible = True
            layoutSlot.TableLayoutPanelSlot.Controls.Add(slotCell, iColumn, 0)
            slotCell.Margin = New Padding(1)

            ' Slot numbers advance by each module's footprint. Modules occupying 1, 2 and 1 slots
            ' get slot numbers 1, 2 and 4.
            iSlotNoOrder = iSlotNoOrder + iOccupySlot
            iModuleNoOrder = iModuleNoOrder + 1

        Next iOrder
    End Sub
    Protected Sub LoadPFCCell(ByRef refFormPFC As FormPFC)
        Dim slotPFC As Object = Nothing
        ' The PFC cell uses slot 0 and module 0, outside the 1-based numbering of regular modules.
        slotPFC = New SlotOutputPFC(0, 0, 1, GetAppCmdSet, GetCoefficientSet)
        slotPFC.TopLevel = False
        slotPFC.FormBorderStyle = FormBorderStyle.None
        ' Maximizing makes the cell fill refFormPFC.
        slotPFC.WindowState = FormWindowState.Maximized
        slotPFC.Visible = True
        refFormPFC.Controls.Add(slotPFC)
    End Sub

End Class
