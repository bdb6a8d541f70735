''' <summary>
''' A slot cell that stacks two OutputMulti child forms for the same slot and module, numbered as
''' outputs 1 and 2. The first is docked to the top and the second to the bottom, and both can be
''' fetched by index through GetOutput.
''' </summary>
Public Class SlotOutputN

    Private m_alOutput As New ArrayList

    Public Sub New(ByVal iSlotNo As Int32, ByVal iModuleNo As Int32, ByVal iOutputNo As Int32, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)

        Dim iOutputOrder As Integer = 1
        Const OUTPUT_AMOUNT = 2
        For iOutputOrder = 1 To OUTPUT_AMOUNT
            Dim output As New OutputMulti(iSlotNo, iModuleNo, iOutputOrder, refAppCmdSet, refCoefficientSet)
            m_alOutput.Add(output)
        Next iOutputOrder
        ' The children are docked and added before InitializeComponent runs.
        StyleAdjust()
        InitializeComponent()

    End Sub

    Private Sub StyleAdjust()

        Dim iOrder As Integer = 0
        For iOrder = 0 To 1

            Dim output As OutputMulti = GetOutput(iOrder)
            output.Height -= 1
            output.TopLevel = False
            output.FormBorderStyle = FormBorderStyle.None
            output.Visible = True
            Me.Controls.Add(output)
            ' Dock value 1 is DockStyle.Top and 2 is DockStyle.Bottom, so output 1 sits at the top
            ' and output 2 at the bottom.
            output.Dock = iOrder + 1
        Next iOrder

    End Sub

    Public Function GetOutput(ByVal index As Integer) As OutputMulti
        ' An index outside 0 to 1 returns Nothing rather than throwing.
        If ((0 <= index) And (index <= 1)) Then
            Return CType(m_alOutput(index), OutputMulti)
        End If
        Return Nothing
    End Function
End Class
