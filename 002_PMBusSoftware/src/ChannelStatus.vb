''' <summary>
''' Shows one channel's status in designer-built controls, keyed by a slot, module and output number
''' plus a shared AppCmdSet that are validated and stored once by the constructor. Labels are filled
''' by callers through the SetControlItem methods. Clicking the status link writes the channel's
''' numbers to variables outside this class, then calls AlarmClick with the stored command set.
''' </summary>
Public Class ChannelStatus
    Private m_iSlotNo As Integer = -1
    Private m_iModuleNo As Integer = -1
    Private m_iOutputNo As Integer = -1
    Private m_refAppCmdSet As AppCmdSet = Nothing
    Public Sub New(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByRef refAppCmdSet As AppCmdSet)
        MyBase.New()
        ' 此為設計工具所需的呼叫。
        InitializeComponent()
        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        SetSlotNo(iSlotNo)
        SetModuleNo(iModuleNo)
        SetOutputNo(iOutputNo)
        SetAppCmdSet(refAppCmdSet)
    End Sub

    Public ReadOnly Property GetSlotNo() As Integer
        Get
            Return m_iSlotNo
        End Get
    End Property
    Private Sub SetSlotNo(ByVal iSlotNo As Integer)
        ' Slots 0 through 10 are accepted; any other value only raises a message box, so the field
        ' keeps -1 and GetSlotNo returns -1.
        If 0 <= iSlotNo And iSlotNo <= 10 Then
            m_iSlotNo = iSlotNo
        Else
            MsgBox("ChannelStatus::SetSlotNo()", 0, "Error!")
        End If
    End Sub
    Public ReadOnly Property GetModuleNo() As Integer
        Get
            Return m_iModuleNo
        End Get
    End Property
    Private Sub SetModuleNo(ByVal iModuleNo As Integer)
        If 0 <= iModuleNo And iModuleNo <= 10 Then
            m_iModuleNo = iModuleNo
        Else
            MsgBox("ChannelStatus::SetModuleNo()", 0, "Error!")
        End If
    End Sub
    Public ReadOnly Property GetOutputNo() As Integer
        Get
            Return m_iOutputNo
        End Get
    End Property
    Private Sub SetOutputNo(ByVal iOutputNo As Integer)
        ' Output must be 1 or 2; zero is rejected here, unlike slot and module numbers.
        If 0 < iOutputNo And iOutputNo <= 2 Then
            m_iOutputNo = iOutputNo
        Else
            MsgBox("ChannelStatus::SetOutputNo()", 0, "Error!")
        End If
    End Sub
    Public ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return m_refAppCmdSet
        End Get
    End Property
    Private Sub SetAppCmdSet(ByRef refAppCmdSet As AppCmdSet)
        If IsNothing(refAppCmdSet) Then
            MsgBox("ChannelStatus::SetAppCmdSet()", 0, "Error!")
        Else
            m_refAppCmdSet = refAppCmdSet
        End If
    End Sub

    Public Sub SetControlItem_ChannelOutputNo(Optional ByVal isShowChannelNo As Boolean = False, Optional ByVal isShowOutputNo As Boolean = False)
        ' Cleared first so each call rebuilds the text. For example, slot 3 and output 2 with both
        ' flags set gives "3-2", slot 0 gives "PFC" with no output number, and a false first flag
        ' leaves the label empty.
        lbChannelOutputNo.Text = ""
        If isShowChannelNo = True Then
            If Me.GetSlotNo = 0 Then
                lbChannelOutputNo.Text &= "PFC"
            Else
                lbChannelOutputNo.Text &= Me.GetSlotNo.ToString()
                If isShowOutputNo = True Then lbChannelOutputNo.Text &= "-" & Me.GetOutputNo.ToString()
            End If
        End If
    End Sub
    Public Sub SetControlItem_STATUS_WORD(ByVal argbColor As Color, ByVal sWord As String)
        lnklbSTATUS_WORD.LinkColor = argbColor
        lnklbSTATUS_WORD.Text = sWord
    End Sub
    Private Sub lnklbSTATUS_WORD_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklbSTATUS_WORD.LinkClicked
        ' These values are set before AlarmClick runs, so it can read which channel was clicked.
        iModuleClickedForPage = Me.GetSlotNo
        iModuleClickedForModuleNo = Me.GetModuleNo
        iModuleClickedForPhase = Me.GetOutputNo
        AlarmClick(Me.GetAppCmdSet)
    End Sub
End Class
