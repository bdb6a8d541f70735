''' <summary>
''' A PFC slot cell that is always laid out two slots wide. After the base adjustment, it hides
''' pgbIntervalDC, lbOC_FL_DC and lbIOUT_MAX_DC.
''' </summary>
Public Class SlotOutputPFC

    Public Sub New(ByVal iSlotNo As Int32, ByVal iModuleNo As Int32, ByVal iOutputNo As Int32, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(iSlotNo, iModuleNo, iOutputNo, refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' This fixes the cell at two slots: a width of 250 and a 62-pixel shift for each moved
        ' control.
        StyleAdjust(2)
        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    Protected Overrides Sub StyleAdjust(ByVal iOccupySlot As Int32)
        MyBase.StyleAdjust(iOccupySlot)
        pgbIntervalDC.Visible = False
        lbOC_FL_DC.Visible = False
        lbIOUT_MAX_DC.Visible = False
    End Sub

End Class
