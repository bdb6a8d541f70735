''' <summary>
''' Holds three integers M, B and R, which start at 1, 0 and 0. SetMBR replaces all three through
''' private setters. Out-of-range values for M and R are clamped rather than rejected, so the
''' properties only ever return M of at least 1 and R of at least 0.
''' </summary>
Public Class Coefficient
    Dim m_iM As Integer
    Dim m_iB As Integer
    Dim m_iR As Integer
    ' Constructor.
    Public Sub New()
        m_iM = 1
        m_iB = 0
        m_iR = 0
    End Sub
    ' Force m_iM to be positive only
    Private Sub SetM(ByVal iValue As Integer)
        ' Zero counts as invalid here, so SetMBR(0, 5, 2) stores M = 1 and raises the error
        ' dialog.
        If iValue <= 0 Then
            iValue = 1
            ' The dialog blocks until dismissed, and the clamped value is still stored afterwards.
            MsgBox("Coefficient::SetM(iValue)" + vbNewLine + "iValue <= 0", MsgBoxStyle.OkOnly, "Error!")
        End If
        m_iM = iValue
    End Sub
    ' Anything can be parameter.
    Private Sub SetB(ByVal iValue As Integer)
        m_iB = iValue
    End Sub
    ' Force m_iR to be zero or positive only
    Private Sub SetR(ByVal iValue As Integer)
        ' For example, SetMBR(3, 0, -4) stores R = 0, with M = 3 kept unchanged.
        If iValue < 0 Then
            iValue = 0
            MsgBox("Coefficient::SetR(iValue)" + vbNewLine + "iValue < 0", MsgBoxStyle.OkOnly, "Error!")
        End If
        m_iR = iValue
    End Sub
    Public Sub SetMBR(ByVal iM As Integer, ByVal iB As Integer, ByVal iR As Integer)
        SetM(iM)
        SetB(iB)
        SetR(iR)
    End Sub
    ReadOnly Property GetM() As Integer
        Get
            Return m_iM
        End Get
    End Property
    ReadOnly Property GetB() As Integer
        Get
            Return m_iB
        End Get
    End Property
    ReadOnly Property GetR() As Integer
        Get
            Return m_iR
        End Get
    End Property
End Class
