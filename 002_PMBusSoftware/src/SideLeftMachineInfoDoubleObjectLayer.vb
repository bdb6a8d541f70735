' Left-side machine info panel that builds its alarm table like the multi-module base, then
' enlarges itself and moves the running-status panel lower.
Imports System.Drawing

Partial Public Class SideLeftMachineInfoDoubleObjectLayer
    Inherits SideLeftMachineInfoMulti


    Public Sub New(ByRef refModel As PMBus_Software.InfoModel, ByRef refAppCmdSet As PMBus_Software.AppCmdSet, ByRef refCoefficientSet As PMBus_Software.CoefficientSet)
        MyBase.New(refModel, refAppCmdSet, refCoefficientSet)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        SetNewSize()
        Me.CreateAllChannelStatus(TableLayoutPanelAlarm)

    End Sub

    ''' <summary>
    ''' Runs after InitializeComponent, so these fixed sizes replace the designer values.
    ''' </summary>
    Private Sub SetNewSize()
        Me.Size = New Size(450, 750)
        Me.PanelAll.Size = New Size(415, 750)
        Me.PanelRunningStatus.Location = New Point(0, 510)
    End Sub

End Class
