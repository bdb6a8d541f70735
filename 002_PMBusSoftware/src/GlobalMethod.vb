' Holds UI state shared across forms and the helpers around it. Page and phase stacks remember the
' device selection before a modal dialog opens, and the GUI level picks between the main and demo
' page stacks. ShowForm drives these stacks: it pushes the current page (and phase for module code
' 3), shows the dialog, pops, then peeks what an enclosing dialog left and re-sends PAGE and PHASE
' through a private AppCmdSetMulti. The module also classifies command result texts and converts
' values with linear coefficients. SetFormMain must run before ShowForm, which disables and
' re-enables that form.
Imports Utility.ModifyString

Module GlobalMethod

    Public Const GUI_LEVEL_MAIN As Integer = 0
    Public Const GUI_LEVEL_DEMO As Integer = 1

    Dim m_appCmdSetMulti As AppCmdSetMulti = New AppCmdSetMulti()
    ''' <summary>
    ''' Holds the page history for the main GUI level, while m_demoStack is its demo counterpart.
    ''' SelectPageStack decides which of the two every page operation touches, so the histories
    ''' never mix.
    ''' </summary>
    Dim m_PageStack As Stack = New Stack()
    Dim m_PhaseStack As Stack = New Stack()
    Dim m_demoStack As Stack = New Stack()
    Dim m_iGUILevel As Integer = GUI_LEVEL_MAIN
    Dim m_refFormMain As frmMain = Nothing

#Region "Stack Related"

    Private Sub ShowPageStack()
        Dim tempStack As Stack = Nothing
        SelectPageStack(tempStack)
        Trace.Write(" Switch PageStack ")
        ' Enumerating a Stack yields items from the top down, so index 0 is the newest page and
        ' the log lists newest first.
        For index As Integer = 0 To tempStack.Count - 1 Step 1
            Trace.Write(tempStack.Cast(Of Object).ElementAtOrDefault(index) & " ")
        Next
        Trace.Write(vbNewLine)
    End Sub

    Private Sub ShowPhaseStack()
        Trace.Write(" Switch PhaseStack ")
        For index As Integer = 0 To m_PhaseStack.Count - 1 Step 1
            Trace.Write(m_PhaseStack.Cast(Of Object).ElementAtOrDefault(index) & " ")
        Next
        Trace.Write(vbNewLine)
    End Sub

    Public Sub ClearPageStack()
        Dim tempStack As Stack = Nothing
        SelectPageStack(tempStack)
        tempStack.Clear()
        Trace.WriteLine(" Clear ")
    End Sub

    Public Sub ClearPhaseStack()
        m_PhaseStack.Clear()
    End Sub

    Public Sub ClearStack()
        ClearPageStack()
        ClearPhaseStack()
    End Sub

    Public Sub SwitchIntoNewPage(Optional ByVal iPage As Integer = -1)
        Dim tempStack As Stack = Nothing
        SelectPageStack(tempStack)
        ' -1 is the sentinel for an omitted argument, so the page number -1 itself cannot be
        ' pushed; the global iModuleClickedForPage is pushed instead.
        If iPage <> -1 Then
            tempStack.Push(iPage)
        Else
            tempStack.Push(iModuleClickedForPage)
        End If
        Trace.WriteLine(" Switch Into The Page : " & tempStack.Peek)
    End Sub

    Public Sub SwitchIntoNewPhase(Optional ByVal iPhase As Integer = -1)
        If iPhase <> -1 Then
            m_PhaseStack.Push(iPhase)
        Else
            m_PhaseStack.Push(iModuleClickedForPhase)
        End If
        Trace.WriteLine(" Switch Into The Phase - " & m_PhaseStack.Peek)
    End Sub

    Public Sub SwitchOutFromNewPage()
        Dim tempStack As Stack = Nothing
        SelectPageStack(tempStack)
        ' Popping an empty Stack throws InvalidOperationException, so the empty case is only
        ' logged.
        If tempStack.Count > 0 Then
            Trace.WriteLine(" Switch Out Of The Page : " & tempStack.Pop)
        Else
            Trace.WriteLine(" Switch Out Of The Page (Error Empty Stack) ")
        End If
    End Sub

    ''' <summary>
    ''' Peeks rather than pops, leaving the top for the enclosing dialog's own SwitchOutFromNewPage.
    ''' Example: dialog A on page 2 gives [2], and nested dialog B on page 4 gives [2, 4]. Closing B
    ''' pops 4, peeks 2, sets iModuleClickedForPage to 2 and sends PAGE(2). Closing A pops 2, finds
    ''' the stack empty and returns -1.
    ''' </summary>
    Public Function SwitchBackOriginalPageIfExist() As Integer
        Dim iResultPage As Integer = -1
        ShowPageStack()
        Dim tempStack As Stack = Nothing
        SelectPageStack(tempStack)
        If tempStack.Count > 0 Then
            iModuleClickedForPage = CType(tempStack.Peek, Integer)
            iResultPage = CType(tempStack.Peek, Integer)
            Dim iResultCommand As Integer = m_appCmdSetMulti.PAGE(iResultPage)
            ' Only -1 and 1 are acted on, and other PAGE results pass silently.
            ' iModuleClickedForPage has already been updated either way.
            If iResultCommand = -1 Then
                MsgBox(" Switch Back Original Page : " & iResultPage & " (Failure) ")
            ElseIf iResultCommand = 1 Then
                Trace.WriteLine(" Switch Back Original Page : " & iResultPage)
            End If
        Else
            Trace.WriteLine(" Switch Back Original Page : If Exist (Nothing) ")
        End If
        Return iResultPage
    End Function

    Public Sub SwitchOutFromNewPhase()
        If m_PhaseStack.Count > 0 Then
            Trace.WriteLine(" Switch Out Of The Phase - " & m_PhaseStack.Pop)
        Else
            Trace.WriteLine(" Switch Out Of The Phase (Error Empty Stack) ")
        End If
    End Sub

    Public Sub SwitchBackOriginalPhaseIfExist()
        Dim iResultPhase As Integer = -1
        ShowPhaseStack()
        If m_PhaseStack.Count > 0 Then
            iModuleClickedForPhase = CType(m_PhaseStack.Peek, Integer)
            iResultPhase = CType(m_PhaseStack.Peek, Integer)
            Dim iResultCommand As Integer = m_appCmdSetMulti.PHASE(iResultPhase)
            If iResultCommand = -1 Then
                MsgBox(" Switch Back Original Phase - " & iResultPhase & " (Failure) ")
            ElseIf iResultCommand = 1 Then
                Trace.WriteLine(" Switch Back Original Phase - " & iResultPhase)
            End If
        Else
            Trace.WriteLine(" Switch Back Original Phase - If Exist (Nothing) ")
        End If
    End Sub

#End Region

    Public Property GUILevel() As Integer
        Get
            Return m_iGUILevel
        End Get
        Set(ByVal iGUILevel As Integer)
            ' Values outside 0..1 are ignored without error, which keeps SelectPageStack always
            ' assigning one of its two stacks.
            If (iGUILevel >= 0) And (iGUILevel <= 1) Then
                m_iGUILevel = iGUILevel
            End If
        End Set
    End Property

    Private Sub SelectPageStack(ByRef tempStack As Stack)
        If (GUILevel = GUI_LEVEL_MAIN) Then
            tempStack = m_PageStack
            Trace.Write(" Page - ")
        ElseIf (GUILevel = GUI_LEVEL_DEMO) Then
            tempStack = m_demoStack
            Trace.Write(" Demo - ")
        End If
    End Sub

    Public Sub AlarmClick(ByRef refAppCmdSet As AppCmdSet)
        ' The scan timer on the default frmMain instance is paused for the whole dialog, since its
        ' Tick events would still fire inside ShowDialog's message loop.
        frmMain.Timer_ScanAddr.Stop()
        ' The alarm form is built once and reused, so it keeps the AppCmdSet from the first call
        ' and ignores later arguments.
        If (IsNothing(m_formAlarm)) Then
            m_formAlarm = New frmAlarms(refAppCmdSet)
        End If
        ShowForm(m_formAlarm)
        frmMain.Timer_ScanAddr.Start()
    End Sub

#Region "Main Form Related"

    Private m_formAlarm As frmAlarms = Nothing

    Public Sub SetFormMain(ByRef refFormMain As frmMain)
        m_refFormMain = refFormMain
    End Sub

    Public Sub ShowForm(ByRef refForm As Form)
        ' m_refFormMain is Nothing until SetFormMain runs. The main form stays disabled until the
        ' device selection has been restored.
        m_refFormMain.Enabled = False

        Dim tempInfoModel As InfoModel = CType(GlobalData.listInfoModel(GetModelNameSelectedIndex), InfoModel)
        SwitchIntoNewPage()

        Dim iModuleNo As Integer = tempInfoModel.GetModuleCurrentCode(iModuleClickedForModuleNo)
        ' Phase tracking happens only for module code 3, and the same test is repeated on exit and
        ' again for the restored page.
        If iModuleNo = 3 Then
            SwitchIntoNewPhase()
        End If

        refForm.ShowDialog()

        If iModuleNo = 3 Then
            SwitchOutFromNewPhase()
        End If
        SwitchOutFromNewPage()

        Dim tempPage As Integer = SwitchBackOriginalPageIfExist()
        ' This local shadows the module-level iModuleClickedForPage for the rest of the method. It
        ' holds the module number converted from the restored page, which is -1 when no enclosing
        ' page was saved.
        Dim iModuleClickedForPage As Integer = tempInfoModel.PageConvertToModuleNo(tempPage)
        iModuleNo = tempInfoModel.GetModuleCurrentCode(iModuleClickedForPage)
        If iModuleNo = 3 Then
            SwitchBackOriginalPhaseIfExist()
        End If
        m_refFormMain.Enabled = True
    End Sub
#End Region

#Region "Get is disconnect clicked "

    ''' <summary>
    ''' Starts True, so CmdHandleResult stays silent and returns False until
    ''' SetIsDisconnectClick(False) is called.
    ''' </summary>
    Private m_bIsDisconnectClick As Boolean = True

    Public Sub SetIsDisconnectClick(ByVal bIsDisconnectClick As Boolean)
        m_bIsDisconnectClick = bIsDisconnectClick
    End Sub

    Public ReadOnly Property GetIsDisconnectClick() As Boolean
        Get
            Return m_bIsDisconnectClick
        End Get
    End Property

    Private m_iModelNameSelectedIndex As Integer = 0

    Public Sub SetModelNameSelectedIndex(ByVal iModelNameSelectedIndex As Integer)
        m_iModelNameSelectedIndex = iModelNameSelectedIndex
    End Sub

    Public ReadOnly Property GetModelNameSelectedIndex() As Integer
        Get
            Return m_iModelNameSelectedIndex
        End Get
    End Property

    ''' <summary>
    ''' Returns False when the caller should stop: after a disconnect, with the port closed, on no
    ''' acknowledgement for MFR_MODEL or READ_SLOT_STATUS, or on an unanswered CAPABILITY for a
    ''' single-slot model. The disconnect flag is tested first, so no boxes appear after
    ''' disconnecting.
    ''' </summary>
    Public Function CmdHandleResult(ByVal sResult As String) As Boolean
        Dim caption As String = "Warning!"
        If GetIsDisconnectClick Then
            Return False
        ElseIf (Not g_GW.m_bIsComPortOpen) Or (sResult.Contains("Com Port Is Closed.")) Then
            MsgBox(sResult, MsgBoxStyle.OkOnly, caption)
            Return False
        ElseIf sResult.Contains("Ack Packet Not Respond.") Then
            ' A missing acknowledgement for the adapter address commands is shown but still
            ' returns True.
            If (sResult.Contains("CTRL_ADDR_ADAPTER") Or sResult.Contains("READ_ADDR")) Then
                MsgBox(sResult, MsgBoxStyle.OkOnly, caption)
            ElseIf sResult.Contains("MFR_MODEL") Or sResult.Contains("READ_SLOT_STATUS") Then
                MsgBox(sResult, MsgBoxStyle.OkOnly, caption)
                Return False
            ElseIf sResult.Contains("CAPABILITY") Then
                ' For multi-slot models an unanswered CAPABILITY shows no box, and the outcome
                ' rests on IsSelectInterrupt.
                Dim tempInfoModel As InfoModel = CType(GlobalData.listInfoModel(GetModelNameSelectedIndex), InfoModel)
                Dim iSlotAmount As Integer = tempInfoModel.GetSlotAmount
                If iSlotAmount = 1 Then
                    MsgBox(sResult, MsgBoxStyle.OkOnly, caption)
                    Return False
                ElseIf IsSelectInterrupt(sResult) Then
                    Return False
                End If
            Else
                If IsSelectInterrupt(sResult) Then
                    Return False
                End If
            End If
            Return True
        ElseIf sResult.Contains("Command Not Support.") Then
            MsgBox(sResult, MsgBoxStyle.OkOnly, caption)
            Return True
        Else
            MsgBox(sResult, MsgBoxStyle.OkOnly, caption)
            Return True
        End If
    End Function

    Private Function IsSelectInterrupt(ByVal sResult As String) As Boolean
        Dim iResult As Integer = -1
        If (iResult = 7) Then
            Return True
        End If
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Computes y = (m*x + b) * 10^r, building 10^r by Integer multiplication, so r above 9
    ''' overflows and r of 0 or less gives a factor of 1. Example: x = 12.5, m = 2, b = 1, r = 1
    ''' gives (25 + 1) * 10 = 260.
    ''' </summary>
    Public Function HandleCoefficientInverse(ByVal x As Single, ByVal m As Integer, ByVal b As Integer, ByVal r As Integer, Optional ByVal maybeNegative As Boolean = False) As Decimal
        Dim y As Decimal = 0
        Dim R_Power As Integer = 1
        For index = 1 To r
            R_Power *= 10
        Next
        y = CType((m * (x) + b) * R_Power, Decimal)
        ' A negative result only raises a message box, and the value is still returned.
        If (y < 0) And (Not maybeNegative) Then
            MsgBox("GlobalMethod::HandleCoefficientInverse()" & vbNewLine & "y < 0", MsgBoxStyle.OkOnly, "Error!")
        End If
        Return y
    End Function

    ''' <summary>
    ''' This is the inverse, x = (y / 10^r - b) / m, computed in Single. Example: y = 260, r = 1, b
    ''' = 1, m = 2 gives (26 - 1) / 2 = 12.5. With m = 0, Single division yields infinity or NaN
    ''' rather than throwing.
    ''' </summary>
    Public Function HandleCoefficient(ByVal y As Decimal, ByVal m As Integer, ByVal b As Integer, ByVal r As Integer, Optional ByVal maybeNegative As Boolean = False) As Single
        Dim x As Single = 0
        Dim R_Power As Integer = 1
        For index = 1 To r
            R_Power *= 10
        Next
        x = (CType(y, Single) / R_Power - b) / m
        If (x < 0) And (Not maybeNegative) Then
            MsgBox("GlobalMethod::HandleCoefficient()" & vbNewLine & "x < 0", MsgBoxStyle.OkOnly, "Error!")
        End If
        Return x
    End Function

    ''' <summary>
    ''' Picks a fixed-point format from r plus one when m exceeds 1, capped at F3. Example: m = 10
    ''' and r = 1 give 2, so F2, while m = 1 and r = 0 give F0, as does any negative total.
    ''' </summary>
    Public Function AfterDecimalPointSeveralDigits(ByVal m As Integer, ByVal b As Integer, ByVal r As Integer) As String
        Dim sDisplayPattern As String = "F0"
        Dim iCheckBeforeDecimalPoint As Integer = 0
        If m > 1 Then
            iCheckBeforeDecimalPoint += 1
        End If
        iCheckBeforeDecimalPoint += r

        If iCheckBeforeDecimalPoint = 1 Then
            sDisplayPattern = "F1"
        ElseIf iCheckBeforeDecimalPoint = 2 Then
            sDisplayPattern = "F2"
        ElseIf iCheckBeforeDecimalPoint >= 3 Then
            sDisplayPattern = "F3"
        End If
        Return sDisplayPattern
    End Function

End Module
