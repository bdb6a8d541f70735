Partial Public Class frmAlarms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This path calls neither Init nor SetAppCmdSet, so the form has no command set. The Windows
    ''' Forms designer needs a parameterless constructor to open the form.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Init runs before the command set is stored, so m_refAppCmdSet is still Nothing while Init
    ''' executes. Anything in Init that needs the command set would have to move after SetAppCmdSet.
    ''' </summary>
    Public Sub New(ByRef refAppCmdSet As AppCmdSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()
        SetAppCmdSet(refAppCmdSet)

    End Sub


    ''' <summary>
    ''' This can return Nothing when the form came from the parameterless constructor or was given
    ''' Nothing, so callers must check before sending commands.
    ''' </summary>
    Public ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return m_refAppCmdSet
        End Get
    End Property


    ''' <summary>
    ''' A Nothing argument only shows an error box and returns. No exception is raised, so the form
    ''' is still created and the field keeps its earlier value, which is Nothing during
    ''' construction.
    ''' </summary>
    Private Sub SetAppCmdSet(ByRef refAppCmdSet As AppCmdSet)

        If (IsNothing(refAppCmdSet)) Then
            ' The message text names the method so the error can be traced back to this check.
            MsgBox("Alarm::SetAppCmdSet()", , "Error!")
            Exit Sub
        End If
        m_refAppCmdSet = refAppCmdSet

    End Sub


End Class
