' Left-side machine info panel that keeps its designer layout and, once its controls exist, fills
' the alarm table through the inherited multi-module channel logic.
Partial Public Class SideLeftMachineInfoImageObjectLayer
    Inherits SideLeftMachineInfoMulti


    Public Sub New(ByRef refModel As PMBus_Software.InfoModel, ByRef refAppCmdSet As PMBus_Software.AppCmdSet, ByRef refCoefficientSet As PMBus_Software.CoefficientSet)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        Me.CreateAllChannelStatus(TableLayoutPanelAlarm)

    End Sub

End Class
