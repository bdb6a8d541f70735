Imports UtilityTool.SEQUENCE

Imports PMBus_Software.CommandsInfoIodBaseDefine

Imports System.ComponentModel

Public Class MachineKindMulti
    Inherits MachineKindBase

#Region "Initialize Function"
    Protected m_formPFC As FormPFC
    Public Sub New()
        Me.m_formPFC = Nothing
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Multi-slot layouts poll through the multi command and coefficient sets.
    ''' </summary>
    Public Sub New(ByRef refModel As InfoModel)
        MyBase.New(refModel, New AppCmdSetMulti, New CoefficientSetMulti)
        Me.m_formPFC = Nothing
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Created once and reused on later calls; it is always left hidden here.
    ''' </summary>
    Protected Sub LoadFormPFC(ByRef refFormMain As frmMain)
        If IsNothing(Me.m_formPFC) Then
            Me.m_formPFC = New FormPFC(refFormMain)
        End If
        Me.m_formPFC.Hide()
    End Sub
#End Region
End Class
