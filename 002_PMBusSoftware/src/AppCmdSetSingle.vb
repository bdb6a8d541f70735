''' <summary>
''' Adds no commands of its own; every member comes from AppCmdSet.
''' </summary>
Public Class AppCmdSetSingle
    Inherits AppCmdSet

    Public Sub New()
        MyBase.New()
    End Sub

#Region "PMBusCommands Declarations"
#End Region

End Class
