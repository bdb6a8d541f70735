' Holds a developer form's default request settings as hex text (a full byte string plus its
' address, function, command and data parts), and runs designer setup on construction and
' component cleanup on disposal.
Partial Public Class frmDeveloper
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private dataLength As Integer = 0
    ''' <summary>
    ''' Space-separated two-digit hex bytes; its second byte matches FunctionCode and its fifth
    ''' matches Address.
    ''' </summary>
    Private StrToSend As String = "08 80 09 00 57 00 00"
    Private Address As String = "57"
    Private FunctionCode As String = "80"
    Private FunctionSubCode As String = "00"
    Private CommandCode As String = "19"
    Private sDataString As String = "00"
    Private bIsDataLen As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form's Dispose still runs if disposing the component
            ' list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
