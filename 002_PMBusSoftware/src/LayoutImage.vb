''' <summary>
''' Wraps TableLayoutPanelImage so callers can show or hide the whole panel, or one child picked by
''' its index in the panel's Controls collection, which must be in range.
''' </summary>
Public Class LayoutImage

    Sub New()
        InitializeComponent()
    End Sub

    Public Function GetModuleObject(ByVal index As Integer) As Object
        Dim rtnObject As Object = Nothing

        Return rtnObject
    End Function

    Public Sub ShowModuleObject(ByVal index As Integer, ByVal isShow As Boolean)

        TableLayoutPanelImage.Controls.Item(index).Visible = isShow

    End Sub

    Public Sub SetTableLayoutPanelImageVisible(ByVal isShow As Boolean)

        TableLayoutPanelImage.Visible = isShow

    End Sub

End Class
