''' <summary>
''' This dialog reads one output's remote-control state, voltage limits, voltage set point and
''' OPERATION bits through that output's command set, then writes back only what the user changes.
''' The constructor disables the three group boxes. Init reads CC/CV mode support and the VOUT_MAX,
''' VOUT_MIN and IOUT_MIN values into the output object. The Load handler then selects the page (and
''' phase) on multi-slot models and reads REMOTE_CONTROL, VOUT_COMMAND and OPERATION, enabling each
''' group only when its read returns 1. InitRealTime relies on m_bCC_CV_Mode and on the limits Init
''' stores, so Init should be called before the form is shown.
''' </summary>
Public Class frmSetting

    ''' <summary>
    ''' Set once in the constructor; every read and write goes through this output's command set and
    ''' cached values.
    ''' </summary>
    Private m_refSlotOutput As OutputBase = Nothing
    ''' <summary>
    ''' Last REMOTE_CONTROL code read or successfully written. Apply compares against it to skip
    ''' unchanged writes.
    ''' </summary>
    Private m_sREMOTE_CONTROL As String = ""
    ''' <summary>
    ''' True only when the CC_CV_MODE read in Init returned 1. It decides whether remote mode ("01")
    ''' may enable the voltage group.
    ''' </summary>
    Private m_bCC_CV_Mode As Boolean = False
    Private m_sCC_CV_Mode As String = ""

    ''' <summary>
    ''' Filled by R_OPERATION. Apply flips only bit 7 in place and writes the whole array back, so
    ''' the other bits go out as they were read.
    ''' </summary>
    Private m_baOPERATION As BitArray = Nothing

    Private Sub rbLocal_Control_CheckedChanged(sender As _
        Object, e As System.EventArgs) Handles rbLocal_Control.CheckedChanged
        btnApply.Enabled = True
    End Sub


    Private Sub rbRemote_Control_CheckedChanged(sender As Object, e As System.EventArgs) _
        Handles rbRemote_Control.CheckedChanged
        btnApply.Enabled = True

    End Sub

    Private Sub tBarVOUT_COMMAND_Scroll(sender As Object, e As System.EventArgs) Handles tBarVOUT_COMMAND.Scroll
        btnApply.Enabled = True
        ' The trackbar holds hundredths of a volt, e.g. 1250 shows "12.50".
        lbVOUT_COMMAND.Text = (tBarVOUT_COMMAND.Value / 100).ToString("F2")
    End Sub

    Private Sub rbOperation_ON_CheckedChanged(sender As Object, e As System.EventArgs) _
        Handles rbOperation_ON.CheckedChanged
        btnApply.Enabled = True

    End Sub

    Private Sub rbOperation_OFF_CheckedChanged(sender As Object, e As System.EventArgs) _
        Handles rbOperation_OFF.CheckedChanged
        btnApply.Enabled = True

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        ' Apply does not check for failed writes, so OK closes the form even if a write returned
        ' something other than 1.
        btnApply_Click(sender, e)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes only what differs from the values read at load: REMOTE_CONTROL, the output voltage
    ''' set point (through the VOUT_COMMAND coefficients) and OPERATION bit 7.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As System.EventArgs) Handles btnApply.Click
        Dim cmdSet As AppCmdSet = m_refSlotOutput.GetAppCmdSet

        If gbRemoteControl.Enabled Then
            Dim sREMOTE_CONTROL As String = If(rbRemote_Control.Checked, "01", "00")
            ' AndAlso means the write is sent only when the code changed. The cached code is
            ' updated only on a return of 1, so a failed write is retried on the next Apply.
            If sREMOTE_CONTROL <> m_sREMOTE_CONTROL AndAlso cmdSet.W_REMOTE_CONTROL(sREMOTE_CONTROL) = 1 Then
                m_sREMOTE_CONTROL = sREMOTE_CONTROL
            End If
        End If

        ' The cached set point is scaled the same way as the trackbar, e.g. 12.5 V becomes 1250.
        ' Plain And evaluates both sides, so the cached value is read even when the group is
        ' disabled.
        If gbCC_CV_Mode.Enabled And tBarVOUT_COMMAND.Value <> CInt(m_refSlotOutput.GetValue_VOUT_COMMAND * 100) Then
            Dim coeff As Coefficient = m_refSlotOutput.GetCoefficientSet.GET_VOUT_COMMAND
            ' The trackbar value is turned back into volts and passed through the inverse of the
            ' VOUT_COMMAND coefficients M, B and R. That result is both written and cached.
            Dim decVOUT_COMMAND As Decimal = GlobalMethod.HandleCoefficientInverse(tBarVOUT_COMMAND.Value / 100, coeff.GetM, coeff.GetB, coeff.GetR)
            If cmdSet.VOUT_COMMAND_W(decVOUT_COMMAND) = 1 Then
                m_refSlotOutput.SetValue_VOUT_COMMAND(decVOUT_COMMAND)
            End If
        End If

        If gbOperation.Enabled AndAlso m_baOPERATION.Item(7) <> rbOperation_ON.Checked Then
            m_baOPERATION.Item(7) = rbOperation_ON.Checked
            ' m_baOPERATION is already changed before this write, and the write's result is not
            ' checked.
            cmdSet.W_OPERATION(m_baOPERATION)
        End If

        btnApply.Enabled = False
    End Sub

    Public Sub New(ByRef refSlotOutput As OutputBase)
        ' 設計工具需要此呼叫。
        InitializeComponent()


        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        gbRemoteControl.Enabled = False
        ' Each group stays disabled until its own read succeeds.
        gbCC_CV_Mode.Enabled = False
        gbOperation.Enabled = False

        m_refSlotOutput = refSlotOutput

        Me.Text = " Setting - Channel " & m_refSlotOutput.GetSlotNo.ToString & " Output " & m_refSlotOutput.GetOutputNo.ToString
    End Sub

    Public Sub Init()
        Dim iResult As Integer = 0
        Dim cmdSet As AppCmdSet = m_refSlotOutput.GetAppCmdSet


        ' For slot 0 nothing is read here, and all cached limits stay as they were.
        If m_refSlotOutput.GetSlotNo > 0 Then
            iResult = cmdSet.CC_CV_MODE_R(m_sCC_CV_Mode)
            If iResult = 1 Then
                m_bCC_CV_Mode = True
                gbCC_CV_Mode.Enabled = True
            Else
                m_bCC_CV_Mode = False
                gbCC_CV_Mode.Enabled = False
            End If

            '06.VOUT_MAX_R
            Dim decVOUT_MAX As Decimal = 0.0

            ' Each limit is stored only on a return of 1. Otherwise the previous cached value
            ' still sets the trackbar range.
            iResult = cmdSet.VOUT_MAX_R(decVOUT_MAX)
            If iResult = 1 Then
                m_refSlotOutput.SetValue_VOUT_MAX(decVOUT_MAX)
            End If

            '07.VOUT_MIN_R
            Dim decVOUT_MIN As Decimal = 0.0

            iResult = cmdSet.VOUT_MIN_R(decVOUT_MIN)
            If iResult = 1 Then
                m_refSlotOutput.SetValue_VOUT_MIN(decVOUT_MIN)
            End If

            '08.IOUT_MIN_R
            Dim decIOUT_MIN As Decimal = 0.000

            iResult = cmdSet.IOUT_MIN_R(decIOUT_MIN)
            If iResult = 1 Then
                m_refSlotOutput.SetValue_IOUT_MIN(decIOUT_MIN)
            End If


        End If

    End Sub
    Private Sub frmSetting_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        InitRealTime()
        btnApply.Enabled = False
    End Sub


    Private Sub InitRealTime()
        Dim iResult As Integer = 0
        Dim cmdSet As AppCmdSet = m_refSlotOutput.GetAppCmdSet


        '----------------------------------------------------------------------------------------------------
        Dim iModuleNameSelectedIndex As Integer = GlobalMethod.GetModelNameSelectedIndex
        Dim modelInfo As InfoModel = GlobalData.listInfoModel(iModuleNameSelectedIndex)
        Dim iSlotAmount As Integer = modelInfo.GetSlotAmount

        ' 透過 GetSlotAmount 的數量來判斷是單機還是多機
        If iSlotAmount > 1 Then

            ' On multi-slot models the command set must be an AppCmdSetMulti. PAGE selects this
            ' slot, and a return of -1 or 0 abandons every remaining read, leaving all groups
            ' disabled.
            Dim cmdSetMulti As AppCmdSetMulti = CType(m_refSlotOutput.GetAppCmdSet, AppCmdSetMulti)

            iResult = cmdSetMulti.PAGE(m_refSlotOutput.GetSlotNo)
            If iResult = -1 Or iResult = 0 Then Exit Sub

            If iResult = 1 And m_refSlotOutput.GetSlotNo > 0 Then
                Dim listModuleCurrentCode As ArrayList = modelInfo.GetModuleCurrentCode
                Dim iListModuleCurrentCodeCount As Integer = listModuleCurrentCode.Count
                ' The index is the clicked module number minus one. A module code of 3 also needs
                ' the clicked phase selected before reading.
                Dim iModuleCurrentCode As Integer = CType(listModuleCurrentCode(GlobalModule.iModuleClickedForModuleNo - 1), Integer) '當點選Module X時 才要抓出 Code

                If iModuleCurrentCode = 3 Then
                    '03.PHASE
                    iResult = cmdSetMulti.PHASE(GlobalModule.iModuleClickedForPhase)
                    If iResult = -1 Or iResult = 0 Then Exit Sub
                    If iResult = 1 Then

                    End If

                End If
            End If

        ElseIf iSlotAmount = 1 Then

        End If

        '========================================================================================================================================


        If m_refSlotOutput.GetSlotNo > 0 Then
            '01.REMOTE_CONTROL
            iResult = cmdSet.R_REMOTE_CONTROL(m_sREMOTE_CONTROL)
            If iResult = 1 Then

                gbRemoteControl.Enabled = True

                ' Local ("00") disables the voltage group. Remote ("01") enables it only when
                ' CC/CV mode was read. Any other code leaves the radios and the group untouched.
                If m_sREMOTE_CONTROL = "00" Then
                    rbLocal_Control.Checked = True
                    gbCC_CV_Mode.Enabled = False
                ElseIf m_sREMOTE_CONTROL = "01" Then
                    rbRemote_Control.Checked = True
                    gbCC_CV_Mode.Enabled = m_bCC_CV_Mode
                End If


            Else
                gbRemoteControl.Enabled = False
            End If

        End If


        '****************************************** Read 操作設定 ****************************************************
        If m_refSlotOutput.GetSlotNo > 0 Then
            ' The limits are set before the value because a TrackBar throws when Value is outside
            ' Minimum..Maximum.
            SetControlItem_VOUT_MAX()
            SetControlItem_VOUT_MIN()


            '03.VOUT_COMMAND_R
            Dim decVOUT_COMMAND As Decimal = 0.0

            iResult = cmdSet.VOUT_COMMAND_R(decVOUT_COMMAND)
            If iResult = 1 Then
                m_refSlotOutput.SetValue_VOUT_COMMAND(decVOUT_COMMAND)
                SetControlItem_VOUT_COMMAND()
            End If

        End If

        '05.Operation
        iResult = cmdSet.R_OPERATION(m_baOPERATION)
        '----------
        If iResult = 1 Then
            gbOperation.Enabled = True

            If m_baOPERATION.Item(7) = True Then
                rbOperation_ON.Checked = True
            ElseIf m_baOPERATION.Item(7) = False Then
                rbOperation_OFF.Checked = True
            End If
        Else
            gbOperation.Enabled = False
        End If

    End Sub

    Private Sub SetControlItem_VOUT_MAX()
        lb_VOUT_MAX.Text = m_refSlotOutput.GetValue_VOUT_MAX.ToString("F2") & "V"
        ' Decimal volts times 100 is converted implicitly to Integer, e.g. 24.00 V gives a maximum
        ' of 2400.
        tBarVOUT_COMMAND.Maximum = m_refSlotOutput.GetValue_VOUT_MAX * 100
    End Sub

    Private Sub SetControlItem_VOUT_MIN()

        lb_VOUT_MIN.Text = m_refSlotOutput.GetValue_VOUT_MIN.ToString("F2") & "V"


        tBarVOUT_COMMAND.Minimum = m_refSlotOutput.GetValue_VOUT_MIN * 100
    End Sub


    Private Sub SetControlItem_VOUT_COMMAND()
        lbVOUT_COMMAND.Text = m_refSlotOutput.GetValue_VOUT_COMMAND.ToString("F2") & "V"
        ' This throws if the cached set point lies outside the limits that were just applied.
        tBarVOUT_COMMAND.Value = m_refSlotOutput.GetValue_VOUT_COMMAND * 100
    End Sub

    Private Sub SetControlItem_REMOTE_CONTROL()

    End Sub

    Private Sub SetControlItem_OPERATION()

    End Sub

End Class
