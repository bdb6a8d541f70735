''' <summary>
''' A slot-cell form whose designer layout is one slot wide. The constructor that takes an
''' occupied-slot count widens the form and its DC panel to 125 pixels per slot. It also shifts a
''' fixed set of labels and bars right so they stay centred. StyleAdjust is overridable, so a
''' subclass can hide or change controls after the base shift.
''' </summary>
Public Class SlotOutputMulti

    Public Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub
    ''' <summary>
    ''' This leaves the form at its one-slot designer width.
    ''' </summary>
    Public Sub New(ByVal iSlotNo As Int32, ByVal iModuleNo As Int32, ByVal iOutputNo As Int32, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(iSlotNo, iModuleNo, iOutputNo, refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub
    Public Sub New(ByVal iSlotNo As Int32, ByVal iModuleNo As Int32, ByVal iOutputNo As Int32, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet, ByVal iOccupySlot As Int32)
        MyBase.New(iSlotNo, iModuleNo, iOutputNo, refAppCmdSet, refCoefficientSet)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        StyleAdjust(iOccupySlot)
    End Sub

    ''' <summary>
    ''' Only the controls listed here move. Any other control stays at its designer position.
    ''' </summary>
    Protected Overridable Sub StyleAdjust(ByVal iOccupySlot As Int32)
        ' The width is 125 pixels per occupied slot, matching the table column width that
        ' SideRightMulti gives this cell.
        Me.Width = 125 * iOccupySlot
        'DC IOUT
        RightSidePnl_DC.Width = 125 * iOccupySlot
        ' The offset is half the added width. With 1 slot it is 0. With 2 slots it is 125 * 0.5 =
        ' 62.5, stored as 62 after banker's rounding. With 3 slots it is 125.
        Dim iSlotOffset As Integer = 125 * ((iOccupySlot - 1) / 2)
        lbMODULE_NAME.Location = New Point(lbMODULE_NAME.Location.X + iSlotOffset, lbMODULE_NAME.Location.Y)
        LabelTemperature.Location = New Point(LabelTemperature.Location.X + iSlotOffset, LabelTemperature.Location.Y)
        LabelCurrent.Location = New Point(LabelCurrent.Location.X + iSlotOffset, LabelCurrent.Location.Y)
        LabelVoltage.Location = New Point(LabelVoltage.Location.X + iSlotOffset, LabelVoltage.Location.Y)
        lbOC_FL_DC.Location = New Point(lbOC_FL_DC.Location.X + iSlotOffset, lbOC_FL_DC.Location.Y)
        lbIOUT_MAX_DC.Location = New Point(lbIOUT_MAX_DC.Location.X + iSlotOffset, lbIOUT_MAX_DC.Location.Y)
        LabelCurrentZero.Location = New Point(LabelCurrentZero.Location.X + iSlotOffset, LabelCurrentZero.Location.Y)
        pgbREAD_IOUT_DC.Location = New Point(pgbREAD_IOUT_DC.Location.X + iSlotOffset, pgbREAD_IOUT_DC.Location.Y)
        pgbIntervalDC.Location = New Point(pgbIntervalDC.Location.X + iSlotOffset, pgbIntervalDC.Location.Y)
        lbREAD_TEMPERATURE_1_DC.Location = New Point(lbREAD_TEMPERATURE_1_DC.Location.X + iSlotOffset, lbREAD_TEMPERATURE_1_DC.Location.Y)
        lbREAD_IOUT_DC.Location = New Point(lbREAD_IOUT_DC.Location.X + iSlotOffset, lbREAD_IOUT_DC.Location.Y)
        lbREAD_VOUT_DC.Location = New Point(lbREAD_VOUT_DC.Location.X + iSlotOffset, lbREAD_VOUT_DC.Location.Y)
        lbSetting_DC.Location = New Point(lbSetting_DC.Location.X + iSlotOffset, lbSetting_DC.Location.Y)
        linklbModule.Location = New Point(linklbModule.Location.X + iSlotOffset, linklbModule.Location.Y)

    End Sub

End Class
