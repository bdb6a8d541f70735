' Keeps one AppCmdSet and one CoefficientSet together. The default constructor creates new
' instances, and the other constructor stores the ones it is given. GetCoefficientSetToInit
' returns the same coefficient set as the GetCoefficientSet property.
Imports System.Windows.Forms
Public Class MachineKind

    Private m_coefficientSet As CoefficientSet = Nothing
    Private m_appCmdSet As AppCmdSet = Nothing

    Public Sub New() 'basic 
        m_appCmdSet = New AppCmdSet
        m_coefficientSet = New CoefficientSet
    End Sub

    Public Sub New(ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet) 'mixed
        m_appCmdSet = refAppCmdSet
        m_coefficientSet = refCoefficientSet
    End Sub
    Public ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return m_appCmdSet
        End Get
    End Property
    Public ReadOnly Property GetCoefficientSet() As CoefficientSet
        Get
            Return m_coefficientSet
        End Get
    End Property
    Public Function GetCoefficientSetToInit() As CoefficientSet
        Return m_coefficientSet
    End Function
End Class
