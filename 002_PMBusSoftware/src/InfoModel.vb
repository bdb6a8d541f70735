''' <summary>
''' Holds one model's layout: a slot count and a list of modules decoded from a dash-separated
''' postfix code, where each module gets a current code and a number of slots it fills.
''' SetModuleCurrentCode fills four parallel lists in one step: current codes and occupied slots in
''' postfix order, plus the same two in reverse order. GetModuleAmount is the length of the forward
''' code list. The slot amount must be set and the lists filled before CalculateModuleAmount splits
''' the modules into right-down and right-up groups. The same holds before the parameterless
''' IsLegalPostfixCode or PageConvertToModuleNo can give meaningful results.
''' </summary>
Public Class InfoModel
    Private m_sName As String = ""                                          'Module Name
    Private m_sType As String = ""                                          'Module Kind
    ''' <summary>
    ''' Starts at -1 and changes only when SetSlotAmount accepts a value in 1 to 15; the
    ''' parameterless IsLegalPostfixCode compares the summed module slots against it.
    ''' </summary>
    Private m_iSlotAmount As Integer = -1                                   'Module Based on how many Slot Amount
    Private m_iOutputAmount As Integer = -1                                 'Module Output Amount
    Private m_sCommandList As String = ""
    Private m_sBackgroundImage As String = ""

    ''' <summary>
    ''' Current code per module in postfix order: -1 for an NU token, 3 for a voltage letter, or the
    ''' digit 1, 2 or 3; its Count is the module amount used by every 1-based lookup.
    ''' </summary>
    Private m_alModuleCurrentCode As New ArrayList()
    ''' <summary>
    ''' Holds the same codes as m_alModuleCurrentCode in reverse order, so module 1 here is the last
    ''' token of the postfix code.
    ''' </summary>
    Private m_alModuleCurrentCodeReverse As New ArrayList()
    ''' <summary>
    ''' Occupy value of each module, at the same index as its current code; CalculateModuleAmount,
    ''' the slot-sum check and PageConvertToModuleNo all read these values as slot counts.
    ''' </summary>
    Private m_alModuleOccupySlot As New ArrayList()
    Private m_alModuleOccupySlotReverse As New ArrayList()
    ''' <summary>
    ''' Both right-up and right-down counts stay -1 until CalculateModuleAmount runs.
    ''' </summary>
    Private m_iRightUpModuleAmount As Integer = -1                          'Right Up Module Amount
    Private m_iRightDownModuleAmount As Integer = -1                        'Right Down Module Amount

    ''' <summary>
    ''' Leaves the slot amount and the right-up and right-down counts at -1 and all four lists
    ''' empty.
    ''' </summary>
    Public Sub New()
        Me.ClearModuleCurrentCode()
        Me.ClearModuleCurrentCodeReverse()
        Me.ClearModuleOccupySlot()
        Me.ClearModuleOccupySlotReverse()
    End Sub

    ''' <summary>
    ''' The Integer slot amount is passed to the String parameter of SetSlotAmount, so 12 arrives as
    ''' "12" and is parsed and range-checked there; the module lists stay empty until
    ''' SetModuleCurrentCode runs.
    ''' </summary>
    Public Sub New(ByVal sName As String, ByVal sType As String, ByVal iSlotAmount As Integer, ByVal iOutputAmount As Integer, ByVal sCommandList As String, ByVal sImage As String)
        Me.SetName(sName)
        Me.SetSlotAmount(iSlotAmount)
        Me.SetCommandList(sCommandList)
        Me.SetBackgroundImage(sImage)
        Me.ClearModuleCurrentCode()
        Me.ClearModuleCurrentCodeReverse()
        Me.ClearModuleOccupySlot()
        Me.ClearModuleOccupySlotReverse()
    End Sub

    Public ReadOnly Property GetName() As String
        Get
            Return m_sName
        End Get
    End Property

    Public ReadOnly Property GetSlotAmount() As Integer
        Get
            Return m_iSlotAmount
        End Get
    End Property

    Public ReadOnly Property GetCommandList() As String
        Get
            Return Me.m_sCommandList
        End Get
    End Property

    Public ReadOnly Property GetBackgroundImage() As String
        Get
            Return Me.m_sBackgroundImage
        End Get
    End Property

    Public ReadOnly Property GetModuleCurrentCode() As ArrayList
        Get
            Return Me.m_alModuleCurrentCode
        End Get
    End Property

    Public ReadOnly Property GetModuleCurrentCode(ByVal iModuleNo As Integer) As Integer
        Get
            ' -3 marks a module number outside 1 to GetModuleAmount; with four modules, 0 and 5
            ' both return -3, while 1 reads list index 0.
            Dim iModuleCurrentCode As Integer = -3
            Dim iModuleAmount As Integer = Me.GetModuleAmount
            If (iModuleNo > 0 And iModuleNo <= iModuleAmount) Then
                iModuleCurrentCode = CType(Me.m_alModuleCurrentCode.Item(iModuleNo - 1), Integer)
            End If
            Return iModuleCurrentCode
        End Get
    End Property

    Public ReadOnly Property GetModuleOccupySlot() As ArrayList
        Get
            Return Me.m_alModuleOccupySlot
        End Get
    End Property

    Public ReadOnly Property GetModuleOccupySlot(ByVal iModuleNo As Integer) As Integer
        Get
            ' A number out of range gives OCCUPY_0_SLOT; the enum leaves through the Integer
            ' property type, which lets callers add the values up as slot counts.
            Dim eModuleOccupySlot As GlobalModule.ModuleOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_0_SLOT
            Dim iModuleAmount As Integer = Me.GetModuleAmount
            If (iModuleNo > 0 And iModuleNo <= iModuleAmount) Then
                eModuleOccupySlot = CType(Me.m_alModuleOccupySlot.Item(iModuleNo - 1), GlobalModule.ModuleOccupySlot)
            End If

            Return eModuleOccupySlot
        End Get
    End Property

    Public ReadOnly Property GetModuleCurrentCodeReverse(ByVal iModuleNo As Integer) As Integer
        Get
            ' Range is checked against the forward list's count, which always matches the reverse
            ' list because both are filled token by token.
            Dim iModuleCurrentCode As Integer = -3
            Dim iModuleAmount As Integer = Me.GetModuleAmount
            If (iModuleNo > 0 And iModuleNo <= iModuleAmount) Then
                iModuleCurrentCode = CType(Me.m_alModuleCurrentCodeReverse.Item(iModuleNo - 1), Integer)
            End If
            Return iModuleCurrentCode
        End Get
    End Property

    Public ReadOnly Property GetModuleOccupySlotReverse(ByVal iModuleNo As Integer) As Integer
        Get
            Dim eModuleOccupySlot As GlobalModule.ModuleOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_0_SLOT
            Dim iModuleAmount As Integer = Me.GetModuleAmount
            If (iModuleNo > 0 And iModuleNo <= iModuleAmount) Then
                eModuleOccupySlot = CType(Me.m_alModuleOccupySlotReverse.Item(iModuleNo - 1), GlobalModule.ModuleOccupySlot)
            End If

            Return eModuleOccupySlot
        End Get
    End Property

    Public ReadOnly Property GetModuleAmount() As Integer
        Get
            ' The forward code list defines the module amount; it is empty until
            ' SetModuleCurrentCode has decoded at least one token.
            Return Me.m_alModuleCurrentCode.Count
        End Get
    End Property

    Public ReadOnly Property GetRightUpModuleAmount() As Integer
        Get
            Return m_iRightUpModuleAmount
        End Get
    End Property

    Public ReadOnly Property GetRightDownModuleAmount() As Integer
        Get
            Return m_iRightDownModuleAmount
        End Get
    End Property

    ''' <summary>
    ''' Set Model name
    ''' </summary>
    ''' <param name="sName"></param>
    ''' <remarks></remarks>
    Public Sub SetName(ByVal sName As String)
        m_sName = sName
    End Sub

    ''' <summary>
    ''' Set Slot Amount
    ''' </summary>
    ''' <param name="sSlotAmount"></param>
    ''' <remarks></remarks>
    Public Sub SetSlotAmount(ByVal sSlotAmount As String)
        Dim iSlotAmount As Integer = -1
        Select Case sSlotAmount
            ' The letter D maps to 14; any other text must parse as a plain integer.
            Case "D" : iSlotAmount = 14
            Case Else
                Try
                    iSlotAmount = Integer.Parse(sSlotAmount)
                Catch ex As Exception
                    ' After a parse failure iSlotAmount is still -1, so the range check below
                    ' shows its own message as well.
                    MsgBox("Illegal slot amount", , "Error!")
                End Try
        End Select

        ' Only 1 to 15 is stored: "12" stores 12, while "0" or "16" leaves the previous value
        ' (initially -1) in place.
        If 0 < iSlotAmount And iSlotAmount <= 15 Then
            m_iSlotAmount = iSlotAmount
        Else
            MsgBox("Set slot amount", , "Error!")
        End If

    End Sub

    Public Sub SetCommandList(ByVal sCommandList As String)
        Me.m_sCommandList = sCommandList
    End Sub

    Public Sub SetBackgroundImage(ByVal sImage As String)
        Me.m_sBackgroundImage = sImage
    End Sub

    Public Sub CalculateModuleAmount()
        Dim iModuleAmount As Integer = Me.GetModuleAmount
        Dim alModuleOccupySlot As ArrayList = Me.GetModuleOccupySlot
        Dim iOccupySlot As Integer = -1
        Dim iModuleNo As Integer = 1                                                'Left from 1
        Dim iSlotNo As Integer = 1                                                  'Left from 1
        Dim j As Integer = 1
        Dim endSlot As Integer = -1                                                    'Right To Slot Amount
        ' With more than nine slots the first walk stops after slot 8; with nine or fewer it
        ' covers every slot and right-up becomes 0. An unset amount of -1 makes the loop run zero
        ' times, so both counts come out 0.
        If Me.GetSlotAmount > 9 Then
            endSlot = 8
        Else
            endSlot = Me.GetSlotAmount
        End If

        ' The loop variable is moved inside the body: adding the module's occupy value and
        ' subtracting 1, then Next adding 1, steps to the slot after the current module. Occupy
        ' values 1,3,1 start modules at slots 1, 2 and 5.
        For iSlotNo = j To endSlot
            ' The occupy list must already cover enough modules to reach endSlot; otherwise Item
            ' throws ArgumentOutOfRangeException, which this method does not catch.
            iOccupySlot = CType(alModuleOccupySlot.Item(iModuleNo - 1), Integer)
            iSlotNo = iSlotNo + iOccupySlot
            iSlotNo = iSlotNo - 1

            iModuleNo = iModuleNo + 1
        Next
        ' iModuleNo is one past the last module walked, hence the subtraction.
        m_iRightDownModuleAmount = iModuleNo - 1              'Get Right Down Module Amount

        ' A module that starts at slot 8 or below counts as right-down even if it runs past slot
        ' 8. The right-up pass starts at the first slot after it.
        If Me.GetSlotAmount > 9 Then
            ' Next's final increment has already left iSlotNo on the slot after the last
            ' right-down module.
            j = iSlotNo
            endSlot = Me.GetSlotAmount
            For iSlotNo = j To endSlot
                iOccupySlot = CType(alModuleOccupySlot.Item(iModuleNo - 1), Integer)
                iSlotNo = iSlotNo + iOccupySlot
                iSlotNo = iSlotNo - 1

                iModuleNo = iModuleNo + 1
            Next
            ' With 14 slots and occupy values 1,3,1,1,1,1,3,1,1,1, the first walk ends with
            ' iModuleNo 7, so right-down is 6. The second walk starts at slot 9 and ends with
            ' iModuleNo 11, giving right-up 11 - 6 - 1 = 4.
            m_iRightUpModuleAmount = iModuleNo - m_iRightDownModuleAmount - 1              'Get Right Up Module Amount
        Else
            m_iRightUpModuleAmount = 0
        End If

        ' Reports, without changing either count, a split whose two counts do not add up to the
        ' decoded module total.
        If Not (Me.GetRightUpModuleAmount + Me.GetRightDownModuleAmount) = iModuleAmount Then
            MsgBox("Module Amount", , "Error!")
        End If
    End Sub

    Public Sub SetModuleCurrentCode(ByVal sPostfixCode As String)
        Try
            ' The four lists are cleared together so their indexes stay aligned; an early exit
            ' below leaves them holding only the tokens decoded so far.
            Me.ClearModuleCurrentCode()                                              'Remove all module current code
            Me.ClearModuleCurrentCodeReverse()
            Me.ClearModuleOccupySlot()
            Me.ClearModuleOccupySlotReverse()

            ' "A1-B2-NU-CW" splits into the tokens A1, B2, NU and CW.
            Dim asCurrentCode() As String = sPostfixCode.Split("-")
            Dim sCode As String = String.Empty
            Dim iCurrentCode As Integer = -3                                       'Imitate NULL condition
            For Each s As String In asCurrentCode
                iCurrentCode = -3                                                  'Reset Current Code to -3
                If s.ToUpper = "NU" Then                                           'Assign Null
                    iCurrentCode = -1
                Else
                    ' Only the second character decides the code; a token shorter than two
                    ' characters makes Substring throw, and the ArgumentOutOfRangeException
                    ' handler reports the format message.
                    sCode = s.Substring(1, 1).ToUpper()
                    ' The voltage check runs first, so any letter A to W in second place gives 3,
                    ' while a digit 1 to 3 is kept; "A1-B2-NU-CW" yields 1, 2, -1, 3.
                    If Me.IsLegalVoltageCode(sCode) Then                           'Voltage code
                        iCurrentCode = 3
                    ElseIf Me.IsLegalCurrentCode(sCode) Then                       'Current code
                        iCurrentCode = Integer.Parse(sCode)
                    Else
                        MsgBox("AddModuleCurrentCode()", , "Error!")
                        Exit Sub
                    End If
                End If

                Me.m_alModuleCurrentCode.Add(iCurrentCode)
                ' Inserting at index 0 makes the reverse list mirror the forward one as it grows.
                Me.m_alModuleCurrentCodeReverse.Insert(0, iCurrentCode)
                ' The occupy value is added in the same pass so index i of every list describes
                ' the same module.
                Me.AddModuleOccupySlot(iCurrentCode)
            Next
        Catch ex As ArgumentOutOfRangeException
            MsgBox("INCORRECT MODEL NAME FORMAT", , "Error!")
        Catch ex As Exception
            MsgBox(ex.ToString(), , "Error!")
        End Try
    End Sub

    ''' <summary>
    ''' Add a new module occupy slot code
    ''' </summary>
    ''' <param name="iCurrentCode"></param>
    ''' <remarks></remarks>
    Private Sub AddModuleOccupySlot(ByVal iCurrentCode As Integer)
        Dim eOccupySlot As GlobalModule.ModuleOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_0_SLOT
        ' Only code 2 maps to OCCUPY_3_SLOT; codes 1, 3 and -1 map to OCCUPY_1_SLOT, and every
        ' code SetModuleCurrentCode can produce has a case here.
        Select Case iCurrentCode
            Case 1 : eOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_1_SLOT
            Case 2 : eOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_3_SLOT
            Case 3 : eOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_1_SLOT
            Case -1 : eOccupySlot = GlobalModule.ModuleOccupySlot.OCCUPY_1_SLOT
            Case Else
                MsgBox("AddModuleOccupySlot()", , "Error!")
                Exit Sub
        End Select
        Me.m_alModuleOccupySlot.Add(eOccupySlot)
        Me.m_alModuleOccupySlotReverse.Insert(0, eOccupySlot)
    End Sub

    Private Function IsLegalCurrentCode(ByVal sCurrentCode As String) As Boolean
        Try
            Dim iCode As Integer = -3
            If Integer.TryParse(sCurrentCode, iCode) Then
                ' TryParse does not throw, so text that is not a number simply falls through to
                ' False without a message.
                If 1 <= iCode And iCode <= 3 Then               'Current Code is 1~ 3 or -1
                    Return True
                End If
                If iCode = -1 Then
                    Return True
                End If
            End If
        Catch ex As FormatException
            MsgBox("INCORRECT MODEL NAME FORMAT", , "Error!")
        Catch ex As Exception
            MsgBox(ex.ToString(), , "Error!")
        End Try

        Return False
    End Function

    Private Function IsLegalVoltageCode(ByVal sVoltageCode As String) As Boolean
        ' This is a string comparison; with the single uppercased character callers pass, letters
        ' A to W pass and X, Y, Z and digits fail.
        If "A" <= sVoltageCode And sVoltageCode <= "W" Then                 'Voltage Code is A~ W
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Inspect Postfix Code is legal
    ''' </summary>
    ''' <param name="sPostfixCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsLegalPostfixCode(ByVal sPostfixCode As String) As Boolean
        Try
            ' Empty and one-character codes are rejected before the token count is worked out.
            If Not (sPostfixCode.Length > 1) Then                             'Not legal Code
                Return False
            End If

            ' Each token is two characters plus a separator, so n tokens take 3n - 1 characters
            ' and (length + 1) / 3 rounded up gives n; "A1-B2-NU" has length 8, giving 3 tokens.
            Dim doubleTmp As Double = (sPostfixCode.Length() + 1) / 3
            Dim iPostfixNumber As Integer = Math.Ceiling(doubleTmp)
            'Step1.Ensure the legality connected symbol (-)
            Dim iPos As Integer = 0
            For i = 0 To iPostfixNumber - 2
                ' Separators must sit at indexes 2, 5, 8 and so on; the last token has none, so
                ' the loop stops one short.
                iPos = 2 + (i * 3)
                If Not sPostfixCode.Substring(iPos, 1).Contains("-") Then       'Connection symbol is needed
                    Return False
                End If
            Next

            'Step2.Ensure the legality Postfix Code 
            Dim s1stChar As String = String.Empty
            Dim s2ndChar As String = String.Empty
            For i = 0 To iPostfixNumber - 1
                ' A trailing partial token, such as length 7 rounding up to 3 tokens, makes
                ' Substring read past the end, and the handler below turns that into False.
                s1stChar = sPostfixCode.Substring(0 + i * 3, 1).ToUpper()
                s2ndChar = sPostfixCode.Substring(1 + i * 3, 1).ToUpper()
                ' NU, in either case, skips both checks; any other token needs an A to W first
                ' character and a second that is a voltage letter or current digit.
                If Not (s1stChar + s2ndChar = "NU") Then                     'No use Postfix Code "NULL"
                    If Not Me.IsLegalVoltageCode(s1stChar) Then              'If not A~W, not legal code
                        Return False
                    End If

                    If Not Me.IsLegalVoltageCode(s2ndChar) And Not Me.IsLegalCurrentCode(s2ndChar) Then
                        Return False
                    End If
                End If
            Next
        Catch ex As ArgumentOutOfRangeException
            MsgBox("INCORRECT MODEL NAME FORMAT", , "Error!")
            Return False
        Catch ex As Exception
            MsgBox(ex.ToString(), , "Error!")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Postfix Code capacity 14 length, need this two code "NU" to fill space 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsLegalPostfixCode() As Boolean
        'Mapping slot amount must equal to setting Slot amount
        Dim iSumOfSlot As Integer = 0
        Dim iModuleAmount As Integer = Me.GetModuleAmount
        For i = 1 To iModuleAmount
            ' Occupy values 1,3,1,1 sum to 6, so the check passes only when the slot amount is 6;
            ' with no modules the sum is 0 and never matches an accepted amount.
            iSumOfSlot = iSumOfSlot + Me.GetModuleOccupySlot(i)
        Next
        If iSumOfSlot = Me.GetSlotAmount Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function PageConvertToModuleNo(ByVal iPage As Integer) As Integer
        Dim iModuleNo As Integer = -1
        If iPage > 0 Then
            ' Pages count slots, so each module starts at page 1 plus the occupy values before it.
            ' With occupy values 1,3,1 the starts are 1, 2 and 5: page 5 gives module 3, while
            ' page 3 (inside module 2) or a page past the last start gives -1. Page 0 maps to 0,
            ' and negative pages give -1.
            Dim iTmp As Integer = 1                                             'Start Page No
            For i As Integer = 1 To Me.GetModuleAmount
                If iTmp = iPage Then
                    iModuleNo = i
                    Exit For
                End If
                iTmp = iTmp + m_alModuleOccupySlot.Item(i - 1)
            Next
        ElseIf iPage = 0 Then
            iModuleNo = 0
        Else
            'error
        End If

        Return iModuleNo
    End Function

    ''' <summary>
    ''' Clear module current code
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearModuleCurrentCode()
        Me.m_alModuleCurrentCode.Clear()
    End Sub

    Private Sub ClearModuleOccupySlot()
        Me.m_alModuleOccupySlot.Clear()
    End Sub

    ''' <summary>
    ''' Clear module current code
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearModuleCurrentCodeReverse()
        Me.m_alModuleCurrentCodeReverse.Clear()
    End Sub

    Private Sub ClearModuleOccupySlotReverse()
        Me.m_alModuleOccupySlotReverse.Clear()
    End Sub
End Class
