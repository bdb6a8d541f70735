''' <summary>
''' Shows one channel's status: a label naming the channel and a link label carrying a status word
''' whose text and colour come from the caller. The constructor validates and stores a slot number,
''' module number, output number and AppCmdSet reference, and each value stays fixed afterwards
''' because its setter is private. Clicking the link copies these three numbers into
''' iModuleClickedForPage, iModuleClickedForModuleNo and iModuleClickedForPhase, then passes the
''' stored AppCmdSet to AlarmClick.
''' </summary>
Public Class ChannelStatusX
    ' constructor
    Public Sub New(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByRef refAppCmdSet As AppCmdSet)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetSlotNo(iSlotNo)
        SetModuleNo(iModuleNo)
        SetOutputNo(iOutputNo)
        SetAppCmdSet(refAppCmdSet)
    End Sub

    ' Get Basic Information
    Private m_iSlotNo As Integer = -1
    ''' <summary>
    ''' Each number getter returns -1 whenever the constructor's value was rejected, so callers can
    ''' see an invalid channel.
    ''' </summary>
    Public ReadOnly Property GetSlotNo() As Integer
        Get
            Return m_iSlotNo
        End Get
    End Property
    Private Sub SetSlotNo(ByVal iSlotNo As Integer)
        ' An out-of-range slot only raises a message box. The field keeps -1 and construction
        ' still finishes.
        If 0 <= iSlotNo And iSlotNo <= 15 Then
            m_iSlotNo = iSlotNo
        Else
            ' error
            MsgBox("ChannelStatus::SetSlotNo()", MsgBoxStyle.OkOnly, "Error!")
        End If
    End Sub


    Private m_iModuleNo As Integer = -1
    Public ReadOnly Property GetModuleNo() As Integer
        Get
            Return m_iModuleNo
        End Get
    End Property
    Private Sub SetModuleNo(ByVal iModuleNo As Integer)
        If 0 <= iModuleNo And iModuleNo <= 15 Then
            m_iModuleNo = iModuleNo
        Else
            ' error
            MsgBox("ChannelStatus::SetModuleNo()", MsgBoxStyle.OkOnly, "Error!")
        End If
    End Sub


    Private m_iOutputNo As Integer = -1
    Public ReadOnly Property GetOutputNo() As Integer
        Get
            Return m_iOutputNo
        End Get
    End Property
    Private Sub SetOutputNo(ByVal iOutputNo As Integer)
        ' Only outputs 1 and 2 pass; zero is rejected here, although slot and module accept it.
        If 0 < iOutputNo And iOutputNo <= 2 Then
            m_iOutputNo = iOutputNo
        Else
            ' error
            MsgBox("ChannelStatus::SetOutputNo()", MsgBoxStyle.OkOnly, "Error!")
        End If
    End Sub


    Private m_refAppCmdSet As AppCmdSet = Nothing
    Public ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return m_refAppCmdSet
        End Get
    End Property
    Private Sub SetAppCmdSet(ByRef refAppCmdSet As AppCmdSet)
        ' A Nothing reference is reported but not stored, so GetAppCmdSet then returns Nothing and
        ' the link click passes Nothing to AlarmClick.
        If IsNothing(refAppCmdSet) Then
            ' error
            MsgBox("ChannelStatus::SetAppCmdSet()", MsgBoxStyle.OkOnly, "Error!")
        Else
            m_refAppCmdSet = refAppCmdSet
        End If
    End Sub


    Public Sub SetControlItem_ChannelOutputNo(Optional ByVal isShowChannelNo As Boolean = False, Optional ByVal isShowOutputNo As Boolean = False)
        lbChannelOutputNo.Text = ""
        If isShowChannelNo = True Then
            ' Slot 0 shows "PFC" without an output suffix. For example, slot 3 with output 2 and
            ' both flags set shows "3-2", and a false first flag leaves the label empty.
            If GetSlotNo = 0 Then
                lbChannelOutputNo.Text += "PFC"
            Else
                lbChannelOutputNo.Text += GetSlotNo.ToString
                If isShowOutputNo = True Then
                    lbChannelOutputNo.Text += "-" + GetOutputNo.ToString
                Else
                End If
            End If
        Else
        End If
    End Sub


    Public Sub SetControlItem_STATUS_WORD(ByVal argbColor As Color, ByVal sWord As String)
        lnklbSTATUS_WORD.LinkColor = argbColor
        lnklbSTATUS_WORD.Text = sWord
    End Sub
    Private Sub lnklbSTATUS_WORD_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbSTATUS_WORD.LinkClicked
        ' 2012_01_04
        iModuleClickedForPage = GetSlotNo
        iModuleClickedForModuleNo = GetModuleNo
        iModuleClickedForPhase = GetOutputNo

        Dim appCmdSet As AppCmdSet = GetAppCmdSet
        AlarmClick(appCmdSet)
    End Sub

End Class
