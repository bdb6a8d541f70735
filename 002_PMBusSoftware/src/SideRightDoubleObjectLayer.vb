''' <summary>
''' Right-side layout for the double object layer: slots 1 to 8 with the first group of modules go
''' to the lower area LayoutSlot1, and slots from 9 up with the remaining modules go to the upper
''' area LayoutSlot2, which is centred. Both areas start hidden, the PFC cell is loaded last, and
''' the up-module overrides route to LayoutSlot2.
''' </summary>
Public Class SideRightDoubleObjectLayer
    Inherits SideRightMulti

    Public Sub New(ByRef refModel As PMBus_Software.InfoModel, ByRef refAppCmdSet As PMBus_Software.AppCmdSet, ByRef refCoefficientSet As PMBus_Software.CoefficientSet, ByRef refFormPFC As FormPFC)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet, refFormPFC)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        '--
        Dim iSlotBegin As Integer = 1
        Dim iSlotEnd As Integer = 8
        Dim iModuleBegin As Integer = 1
        Dim iModuleEnd As Integer = refModel.GetRightDownModuleAmount

        ' Set
        Me.SetSlotCellSize(iSlotBegin, iSlotEnd, Me.LayoutSlot1)
        Me.LoadSlotCell(iSlotBegin, iSlotEnd, iModuleBegin, iModuleEnd, Me.LayoutSlot1)

        'right down hide because no module
        Me.ShowSideRightDown(False)

        '--
        iSlotBegin = 9
        iSlotEnd = refModel.GetSlotAmount
        ' Upper modules continue numbering right after the lower ones, so both areas together
        ' cover modules 1 to GetModuleAmount.
        iModuleBegin = refModel.GetRightDownModuleAmount + 1
        iModuleEnd = refModel.GetModuleAmount
        Me.SetSlotCellSize(iSlotBegin, iSlotEnd, Me.LayoutSlot2, True)
        Me.LoadSlotCell(iSlotBegin, iSlotEnd, iModuleBegin, iModuleEnd, Me.LayoutSlot2)
        Me.LocateSlotCell(iSlotBegin, iSlotEnd, Me.LayoutSlot2)

        '20150108
        Me.ShowSideRightUp(False)

        '--
        Me.LoadPFCCell(refFormPFC)

    End Sub

    Protected Overrides Sub ShowSideRightUp(ByVal isShow As Boolean)
        Me.LayoutSlot2.PanelSlot.Visible = isShow
    End Sub

    Private Sub LocateSlotCell(ByVal iSlotNoBegin As Integer, ByVal iSlotNoEnd As Integer, ByRef layoutSlot As LayoutSlot)
        Dim iSlotOccupyAmount As Integer = iSlotNoEnd - iSlotNoBegin + 1
        ' Centres n slots: the offset grows by 62.5 pixels for each slot short of 8, e.g. 4 slots
        ' give 20 + 125*4/2 = 270. CInt rounds halves to even, so 3 slots give 332.5, rounded to
        ' 332.
        Dim Left As Integer = CInt(20 + 125 * (8 - iSlotOccupyAmount) / 2)
        layoutSlot.TableLayoutPanelSlot.Location = New Point(Left, 10)
    End Sub

    Public Overrides Function GetRightUpModuleObject(ByVal index As Integer) As Object
        Dim layoutObject As Object
        layoutObject = Me.LayoutSlot2.GetModuleObject(index)
        Return layoutObject
    End Function
    Public Overrides Sub ShowRightUpModuleObject(ByVal index As Integer, ByVal isShow As Boolean)
        Me.LayoutSlot2.ShowModuleObject(index, isShow)
    End Sub

End Class
