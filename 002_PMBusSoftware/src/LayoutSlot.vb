''' <summary>
''' Wraps TableLayoutPanelSlot, where GetModuleObject treats index as a column in row 0 but
''' ShowModuleObject treats it as a position in Controls.
''' </summary>
Public Class LayoutSlot

    Sub New()
        InitializeComponent()
    End Sub

    Public Function GetModuleObject(ByVal index As Integer) As Object
        Dim rtnObject As Object = TableLayoutPanelSlot.GetControlFromPosition(index, 0)

        Return rtnObject
    End Function

    Public Sub ShowModuleObject(ByVal index As Integer, ByVal isShow As Boolean)
        TableLayoutPanelSlot.Controls.Item(index).Visible = isShow
    End Sub

End Class
