''' <summary>
''' Declares a public class whose body here adds no members, fields or logic.
''' </summary>
Public Class frmModulePFC

End Class
