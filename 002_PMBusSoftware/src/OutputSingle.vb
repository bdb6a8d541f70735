''' <summary>
''' Output panel built on OutputBase with no members of its own; the parameterized constructor
''' forwards to the base and calls an empty StyleAdjust before building the designer controls.
''' </summary>
Public Class OutputSingle
    Inherits OutputBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(iSlotNo, iModuleNo, iOutputNo, refAppCmdSet, refCoefficientSet)

        StyleAdjust()

        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    Private Sub StyleAdjust()
    End Sub

End Class
