' Simulates a unit on a serial port with a table of canned reply frames, loaded from a
' comma-separated file in which each row is a name followed by hex byte text. ComPortWrite
' inspects an outgoing command and sets the row from which later lookups start. It also patches
' the rows whose replies that write would change, such as addresses, setpoints, mirrored readings
' and status after a fault clear, and rewrites the file whenever a row changed. ComPortRead then
' returns the bytes of the first row, at or after that start, whose name matches the last command
' written. Each read must therefore follow the write that named it. The file is read once at
' construction, and after that the in-memory rows are the source for every later rewrite.
Imports PMBus_Middleware.C_Command
Imports PMBus_Middleware.C_CMDParameter
Imports PMBus_Middleware.C_IO

Imports PMBus_Middleware.OBJECT_MAP
Imports PMBus_Middleware.VM_MAP
Imports PMBus_Middleware.MFR_SPECIFIC_VM_MAP
Imports PMBus_Middleware.CommandType

Imports System.Enum
Imports System.IO


Public Class SimulationMode
    ''' <summary>
    ''' Relative path, so the file is resolved against the process's current directory; the reader
    ''' and the writer share it, and the writer overwrites it in place.
    ''' </summary>
    Const m_fileName = ".\TestSimulationMode.txt"
    ''' <summary>
    ''' Each element is the String() of one data record: field 0 is the upper-cased row name and,
    ''' from field 1 on, hex byte text where field j holds reply byte j-1, the mapping ComPortRead
    ''' relies on.
    ''' </summary>
    Dim m_rows As New ArrayList
    ''' <summary>
    ''' Inclusive row index from which the search loops in ComPortWrite and ComPortRead begin; PAGE
    ''' and PHASE writes move it so lookups find that section's copy of a row, and several commands
    ''' reset it to 0.
    ''' </summary>
    Dim m_iCMDBeginIndex As Integer = 0
    ''' <summary>
    ''' Name of the row ComPortRead serves; every ComPortWrite sets it, and mfr-defined reads append
    ''' ':' and the coefficients target.
    ''' </summary>
    Dim m_sCMDName As String = ""

    ''' <summary>
    ''' Command ID resolved from an mfr-defined read's parameter byte; it only serves to build the
    ''' row name.
    ''' </summary>
    Dim m_sCoefficientsTarget As String = ""

    ''' <summary>
    ''' Used to look up the "DC" command when the GET_MODULE_STATUS row is rebuilt.
    ''' </summary>
    Dim m_pIO As C_IO

    ''' <summary>
    ''' The table is loaded here, so a missing or unreadable file ends the process before the object
    ''' can be used.
    ''' </summary>
    Public Sub New(ByRef originIO As C_IO)
        Me.m_pIO = originIO
        ReadTestData()
    End Sub

    Private Sub ReadTestData()
        Try
            'read test data file
            Dim parser As FileIO.TextFieldParser =
                My.Computer.FileSystem.OpenTextFieldParser(m_fileName)

            ' define delimiter
            parser.SetDelimiters(",")

            ' The first record is the header line and is discarded; WriteTestData writes a fixed
            ' header back in its place.
            Dim currentRow As String() = parser.ReadFields()

            ' TextFieldParser skips blank lines, so the empty lines WriteTestData puts before
            ' separator rows do not come back as rows.
            While Not parser.EndOfData

                m_rows.Add(parser.ReadFields())
            End While
            parser.Close()

            For i As Integer = 0 To m_rows.Count - 1
                For j As Integer = 0 To m_rows(i).Length - 1
                    ' Trimming removes the padding WriteTestData adds to names, and upper-casing
                    ' makes name comparisons independent of how the file was edited.
                    m_rows(i)(j) = m_rows(i)(j).Trim.ToUpper()
                Next

            Next


        Catch ex As Exception
            ' Any read failure shows the message and then terminates the whole process with exit
            ' code 0.
            MsgBox(" Read Test Data " + ex.Message.ToString())
            Environment.[Exit](0)
        End Try
    End Sub


    '==========================
    '   as PREFIX & POSTFIX
    '==========================
    Private Sub WriteTestData()
        Try
            ' The whole file is rewritten from m_rows, so each call persists every change made so
            ' far.
            Using writer As StreamWriter = New StreamWriter(m_fileName)
                writer.WriteLine("PROTOCOL,FIELD_01,FIELD_02,FIELD_03,...")

                Dim oneLine As String = Nothing
                For i As Integer = 0 To m_rows.Count - 1
                    oneLine = CStr(m_rows(i)(0))

                    ' Separator rows, recognised by a run of '=' in the name, stay unpadded; other
                    ' names are padded to 40 characters to line up the columns, and ReadTestData
                    ' trims that padding off again.
                    If Not oneLine.Contains("==========") Then
                        oneLine = oneLine.PadRight(40, " ")
                    End If

                    For j As Integer = 1 To m_rows(i).Length - 1

                        oneLine = oneLine & "," & m_rows(i)(j)
                    Next

                    ' A blank line is written before each separator row to set sections apart.
                    If oneLine.Contains("==========") Then
                        writer.WriteLine()
                    End If

                    writer.WriteLine(oneLine)
                Next

                writer.Flush()
                writer.Close()
            End Using

        Catch ex As Exception
            MsgBox(" Write Test Data " + ex.Message.ToString(), MsgBoxStyle.Exclamation)
            Environment.[Exit](0)
        End Try
    End Sub


    ''' <summary>
    ''' Read/write despite its name; the search loops use it as their starting row.
    ''' </summary>
    Public Property GetCMDBeginIndex() As Integer
        Get
            Return Me.m_iCMDBeginIndex
        End Get
        Set(ByVal value As Integer)
            Me.m_iCMDBeginIndex = value
        End Set
    End Property

    ''' <summary>
    ''' The setter trims and upper-cases the value so it matches the normalized row names
    ''' ComPortRead compares against.
    ''' </summary>
    Public Property GetCMDName() As String
        Get
            Return Me.m_sCMDName
        End Get
        Set(ByVal value As String)
            Me.m_sCMDName = value.Trim().ToUpper
        End Set
    End Property

    Public Property GetCoefficientsTarget() As String
        Get
            Return Me.m_sCoefficientsTarget
        End Get
        Set(ByVal value As String)
            Me.m_sCoefficientsTarget = value.Trim().ToUpper
        End Set
    End Property

    ''' <summary>
    ''' Updates the simulated replies a write would change and decides which row the next
    ''' ComPortRead returns.
    ''' </summary>
    Public Sub ComPortWrite(ByVal originCMD As BaseCommand, ByVal originCmdSet As C_CommandSet)
        Dim bIsUpdate = False
        ' The branch is chosen by the string the shallow copy's ToString returns: when it equals
        ' the BaseCommand type name the command is handled as a plain adapter command, otherwise
        ' it is cast to C_Command.
        Dim sTypeName = originCMD.ShallowCopy().ToString()

        If sTypeName = "PMBus_Middleware.BaseCommand" Then
            Dim cmd As BaseCommand = originCMD.ShallowCopy()


            Me.GetCMDName = cmd.m_sCommandID

            ' In this branch, fields 1 and 2 of the comma-separated command string identify the
            ' command and field 3 gives the request kind.
            Dim tempArray As String() = cmd.m_sCommandString.Trim().Split(",")

            Select Case tempArray(1) + tempArray(2)
                Case "0007"     'MFR_MODEL
                    Dim newMFR_MODEL As String = String.Empty

                    Select Case tempArray(3)
                        Case "00"   'BLOCK_WRITE_REQ
                            ' On a block-write request the new value is the given byte plus 3, as
                            ' two hex digits; e.g. "10" gives 0x13, stored as "13".
                            newMFR_MODEL = CByte(Convert.ToByte(tempArray(4), 16) + 3).ToString("X").PadLeft(2, "0")

                        Case "01"
                            newMFR_MODEL = "57"  'BLOCK_READ_REQ

                        Case "02"
                            newMFR_MODEL = tempArray(4)

                        Case Else

                    End Select


                    ' Only the first READ_ADDR row is patched. A frame is built from its fields
                    ' 1-4 plus the data bytes 08 and the new value, and frame bytes 4-7 go into
                    ' row fields 5-8, keeping field j equal to byte j-1.
                    For index As Integer = 0 To Me.m_rows.Count - 1

                        If Me.m_rows(index)(0) = "READ_ADDR" Then

                            Dim Adpter As New C_Command
                            Adpter.m_cAddr = Convert.ToByte(Me.m_rows(index)(1), 16)
                            Adpter.m_cFuncCode = Convert.ToByte(Me.m_rows(index)(2), 16)
                            Adpter.m_cSubFuncCode = Convert.ToByte(Me.m_rows(index)(3), 16)
                            Adpter.m_cCmdCode = Convert.ToByte(Me.m_rows(index)(4), 16)

                            Adpter.m_bHaveDataLenByte = False
                            Adpter.m_bHaveDataByte = True

                            Dim pBytes2(1) As Byte
                            pBytes2(0) = Convert.ToByte("08", 16)
                            pBytes2(1) = Convert.ToByte(newMFR_MODEL, 16)

                            Adpter.m_acCommandDataBytes = pBytes2


                            Dim aAdpter As Byte() = Adpter.m_acCommandBytes

                            Me.m_rows(index)(5) = aAdpter(4).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(6) = aAdpter(5).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(7) = aAdpter(6).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(8) = aAdpter(7).ToString("X").PadLeft(2, "0")

                            bIsUpdate = True
                            Exit For

                        End If
                    Next

                ' Resets the search start so the next read finds the first matching row in the
                ' table.
                Case "000D"
                    Me.GetCMDBeginIndex = 0

                Case Else

            End Select

            If bIsUpdate Then
                WriteTestData()
            End If
        Else

            Dim cmdSetCopy As C_CommandSet = originCmdSet.ShallowCopy()

            Dim originCommand As C_Command = CType(originCMD.ShallowCopy(), C_Command)
            Me.GetCMDName = originCommand.m_sCommandID

            Dim sID As String = Me.GetCMDName
            Dim sCMDString As String = originCommand.m_sCommandString


            ' Here field 2 is the transfer kind tested below (00 send byte, 02 word, 06 block,
            ' 01/03/07 read, 08 mfr-defined read), and fields 3 onward carry parameters and data.
            Dim tempArray As String() = sCMDString.Trim().Split(",")

            Select Case sID

                ' Same address update as the adapter branch, with the request kind and the value
                ' one field further along and the NON_PMBUS_READ_ADDR row as the target.
                Case "NON_PMBUS_CTRL_ADDR_ADAPTER"

                    Dim newMFR_MODEL As String = String.Empty

                    Select Case tempArray(4)
                        Case "00"   'BLOCK_WRITE_REQ
                            newMFR_MODEL = CByte(Convert.ToByte(tempArray(5), 16) + 3).ToString("X").PadLeft(2, "0")

                        Case "01"
                            newMFR_MODEL = "57"  'BLOCK_READ_REQ

                        Case "02"
                            newMFR_MODEL = tempArray(5)

                        Case Else

                    End Select


                    For index As Integer = 0 To Me.m_rows.Count - 1

                        If Me.m_rows(index)(0) = "NON_PMBUS_READ_ADDR" Then

                            originCommand.m_cAddr = Convert.ToByte(Me.m_rows(index)(1), 16)
                            originCommand.m_cFuncCode = Convert.ToByte(Me.m_rows(index)(2), 16)
                            originCommand.m_cSubFuncCode = Convert.ToByte(Me.m_rows(index)(3), 16)
                            originCommand.m_cCmdCode = Convert.ToByte(Me.m_rows(index)(4), 16)


                            Dim pBytes2(1) As Byte
                            pBytes2(0) = Convert.ToByte("08", 16)
                            pBytes2(1) = Convert.ToByte(newMFR_MODEL, 16)

                            originCommand.m_acCommandDataBytes = pBytes2


                            Dim aAdpter As Byte() = originCommand.m_acCommandBytes

                            Me.m_rows(index)(5) = aAdpter(4).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(6) = aAdpter(5).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(7) = aAdpter(6).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(8) = aAdpter(7).ToString("X").PadLeft(2, "0")

                            bIsUpdate = True
                            Exit For

                        End If
                    Next


                Case "NON_PMBUS_READ_ADDR"
                    Me.GetCMDBeginIndex = 0


                Case Else

            End Select


            If tempArray(2) = "00" Then     'when Write with SEND_BYTE 

                ' PAGE searches the whole table for a PAGE row whose preceding row has fields 4
                ' and 5 equal to the command's fields 3 and 4, and makes that row the search
                ' start; if nothing matches, the start stays as it was.
                If sID = "PAGE" Then
                    For index As Integer = 0 To Me.m_rows.Count - 1

                        If Me.m_rows(index)(0) = sID Then
                            If (tempArray(3) = Me.m_rows(index - 1)(4)) And
                                (tempArray(4) = Me.m_rows(index - 1)(5)) Then

                                Me.GetCMDBeginIndex = index
                                Exit For
                            End If

                        End If
                    Next
                ElseIf sID = "PHASE" Then
                    ' PHASE repeats the search but starts at the current search start, so it picks
                    ' a phase inside the page chosen before.
                    For index As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1

                        If Me.m_rows(index)(0) = sID Then
                            If (tempArray(3) = Me.m_rows(index - 1)(4)) And
                                (tempArray(4) = Me.m_rows(index - 1)(5)) Then

                                Me.GetCMDBeginIndex = index
                                Exit For
                            End If

                        End If
                    Next


                ElseIf sID = "CC_CV_MODE" Or sID = "REMOTE_CONTROL" Or sID = "OPERATION" Then
                    '==============
                    '*[5][6][7][8]
                    '==============
                    For index As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1
                        ' Only the first matching row at or after the search start is patched.
                        If Me.m_rows(index)(0) = sID Then
                            '==============
                            '*[5][6][7]
                            '==============
                            originCommand.m_cAddr = Convert.ToByte(Me.m_rows(index)(1), 16)
                            originCommand.m_cFuncCode = Convert.ToByte(Me.m_rows(index)(2), 16)
                            originCommand.m_cSubFuncCode = Convert.ToByte(Me.m_rows(index)(3), 16)
                            originCommand.m_cCmdCode = Convert.ToByte(Me.m_rows(index)(4), 16)

                            '==================================
                            '*[5] will replace to Original)
                            '==================================
                            Dim aTempString As Byte() = originCommand.m_acCommandBytes


                            ' Field 5 takes the written byte itself, while fields 6 and 7 take
                            ' frame bytes 5 and 6, which C_Command computes from the row's header.
                            Me.m_rows(index)(5) = tempArray(4)
                            Me.m_rows(index)(6) = aTempString(5).ToString("X").PadLeft(2, "0")
                            Me.m_rows(index)(7) = aTempString(6).ToString("X").PadLeft(2, "0")

                            bIsUpdate = True
                            Exit For
                        End If
                    Next
                Else
                    ' Other send-byte commands change nothing and are reported in a message box.
                    MsgBox(" Com Port Write 目前未處理的命令 " + sID + " " + sCMDString)
                End If

            ElseIf tempArray(2) = "02" Then
                'Write Word     

                For index As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1

                    ' Word write: fields 5 and 6 take the two written bytes and fields 7 and 8
                    ' take frame bytes 6 and 7.
                    If Me.m_rows(index)(0) = sID Then
                        originCommand.m_cAddr = Convert.ToByte(Me.m_rows(index)(1), 16)
                        originCommand.m_cFuncCode = Convert.ToByte(Me.m_rows(index)(2), 16)
                        originCommand.m_cSubFuncCode = Convert.ToByte(Me.m_rows(index)(3), 16)
                        originCommand.m_cCmdCode = Convert.ToByte(Me.m_rows(index)(4), 16)

                        Dim aTempString() As Byte = originCommand.m_acCommandBytes

                        Me.m_rows(index)(5) = tempArray(4)
                        Me.m_rows(index)(6) = tempArray(5)
                        Me.m_rows(index)(7) = aTempString(6).ToString("X").PadLeft(2, "0")
                        Me.m_rows(index)(8) = aTempString(7).ToString("X").PadLeft(2, "0")

                        ' A new VOUT_COMMAND is mirrored into the first READ_VOUT row from the
                        ' search start on, so a later read returns the value that was set.
                        If (sID = "VOUT_COMMAND") Then

                            For temp As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1
                                If (Me.m_rows(temp)(0) = "READ_VOUT") Then
                                    Me.m_rows(temp)(5) = Me.m_rows(index)(5)
                                    Me.m_rows(temp)(6) = Me.m_rows(index)(6)
                                    Me.m_rows(temp)(7) = Me.m_rows(index)(7)
                                    Me.m_rows(temp)(8) = Me.m_rows(index)(8)
                                    Exit For
                                End If
                            Next


                            For temp As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1
                                ' GET_MODULE_STATUS layout: fields 1-4 header, 5 length, 6-20
                                ' fifteen data bytes, 21-22 two trailing bytes. The frame is
                                ' rebuilt from a copy of the "DC" command filled with the row's
                                ' own bytes.
                                If (Me.m_rows(temp)(0) = "GET_MODULE_STATUS") Then
                                    Dim origin As C_Command = CType(m_pIO.C_CommandSet.Delta_TED_FindCommand("DC"), C_Command)

                                    Dim temCMD As C_Command = CType(origin.ShallowCopy(), C_Command)

                                    temCMD.m_bHaveDataLenByte = True
                                    temCMD.m_bHaveDataByte = True
                                    temCMD.m_cAddr = Convert.ToByte(Me.m_rows(temp)(1), 16)
                                    temCMD.m_cFuncCode = Convert.ToByte(Me.m_rows(temp)(2), 16)
                                    temCMD.m_cSubFuncCode = Convert.ToByte(Me.m_rows(temp)(3), 16)
                                    temCMD.m_cCmdCode = Convert.ToByte(Me.m_rows(temp)(4), 16)
                                    temCMD.m_cDataLength = Convert.ToByte(Me.m_rows(temp)(5), 16)

                                    Dim pTempByte2(14) As Byte
                                    For s As Integer = 0 To 14
                                        pTempByte2(s) = Convert.ToByte(Me.m_rows(temp)(6 + s), 16)
                                    Next

                                    temCMD.m_acCommandDataBytes = CType(pTempByte2, Byte())


                                    ' Data bytes 11 and 12 (row fields 17 and 18) take the new
                                    ' VOUT_COMMAND word, and the recomputed frame bytes 20 and 21
                                    ' then refresh fields 21 and 22.
                                    temCMD.m_acCommandDataBytes(11) = Convert.ToByte(Me.m_rows(index)(5), 16)
                                    temCMD.m_acCommandDataBytes(12) = Convert.ToByte(Me.m_rows(index)(6), 16)


                                    Dim aNexRead As Byte() = temCMD.m_acCommandBytes

                                    Me.m_rows(temp)(17) = Me.m_rows(index)(5)
                                    Me.m_rows(temp)(18) = Me.m_rows(index)(6)
                                    Me.m_rows(temp)(21) = aNexRead(20).ToString("X").PadLeft(2, "0")
                                    Me.m_rows(temp)(22) = aNexRead(21).ToString("X").PadLeft(2, "0")

                                    'set low byte and high byte to new command(temp)

                                    Exit For
                                End If
                            Next

                        ElseIf (sID = "IOUT_COMMAND") Then


                            ' IOUT_COMMAND is mirrored the same way, into READ_IOUT and into
                            ' GET_MODULE_STATUS data bytes 13 and 14 (fields 19 and 20).
                            For temp As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1
                                If (Me.m_rows(temp)(0) = "READ_IOUT") Then
                                    Me.m_rows(temp)(5) = Me.m_rows(index)(5)
                                    Me.m_rows(temp)(6) = Me.m_rows(index)(6)
                                    Me.m_rows(temp)(7) = Me.m_rows(index)(7)
                                    Me.m_rows(temp)(8) = Me.m_rows(index)(8)
                                    Exit For
                                End If
                            Next

                            For temp As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1
                                If (Me.m_rows(temp)(0) = "GET_MODULE_STATUS") Then
                                    Dim origin As C_Command = CType(m_pIO.C_CommandSet.Delta_TED_FindCommand("DC"), C_Command)

                                    Dim temCMD As C_Command = CType(origin.ShallowCopy(), C_Command)

                                    temCMD.m_bHaveDataLenByte = True
                                    temCMD.m_bHaveDataByte = True
                                    temCMD.m_cAddr = Convert.ToByte(Me.m_rows(temp)(1), 16)
                                    temCMD.m_cFuncCode = Convert.ToByte(Me.m_rows(temp)(2), 16)
                                    temCMD.m_cSubFuncCode = Convert.ToByte(Me.m_rows(temp)(3), 16)
                                    temCMD.m_cCmdCode = Convert.ToByte(Me.m_rows(temp)(4), 16)
                                    temCMD.m_cDataLength = Convert.ToByte(Me.m_rows(temp)(5), 16)

                                    Dim pTempByte2(14) As Byte
                                    For s As Integer = 0 To 14
                                        pTempByte2(s) = Convert.ToByte(Me.m_rows(temp)(6 + s), 16)
                                    Next

                                    temCMD.m_acCommandDataBytes = CType(pTempByte2, Byte())


                                    temCMD.m_acCommandDataBytes(13) = Convert.ToByte(Me.m_rows(index)(5), 16)
                                    temCMD.m_acCommandDataBytes(14) = Convert.ToByte(Me.m_rows(index)(6), 16)

                                    Dim aNexRead As Byte() = temCMD.m_acCommandBytes

                                    Me.m_rows(temp)(19) = Me.m_rows(index)(5)
                                    Me.m_rows(temp)(20) = Me.m_rows(index)(6)
                                    Me.m_rows(temp)(21) = aNexRead(20).ToString("X").PadLeft(2, "0")
                                    Me.m_rows(temp)(22) = aNexRead(21).ToString("X").PadLeft(2, "0")


                                    'set low byte and high byte to new command(temp)

                                    Exit For
                                End If
                            Next

                        End If

                        ' The row counts as changed once the named row is found, whether or not
                        ' any mirror row exists.
                        bIsUpdate = True
                        Exit For
                    End If
                Next

            ElseIf tempArray(2) = "06" Then
                'Write Block  
                For index As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1

                    ' Block write: the row's own length byte from field 5 goes into the command,
                    ' and frame bytes 5-21 then fill fields 6-22, seventeen bytes in all.
                    If Me.m_rows(index)(0) = sID Then
                        originCommand.m_cAddr = Convert.ToByte(Me.m_rows(index)(1), 16)
                        originCommand.m_cFuncCode = Convert.ToByte(Me.m_rows(index)(2), 16)
                        originCommand.m_cSubFuncCode = Convert.ToByte(Me.m_rows(index)(3), 16)
                        originCommand.m_cCmdCode = Convert.ToByte(Me.m_rows(index)(4), 16)

                        originCommand.m_cDataLength = Convert.ToByte(Me.m_rows(index)(5), 16)

                        Dim aTempString() As Byte = originCommand.m_acCommandBytes

                        For k As Integer = 0 To 16
                            Me.m_rows(index)(6 + k) = aTempString(5 + k).ToString("X").PadLeft(2, "0")
                        Next

                        bIsUpdate = True
                        Exit For


                    End If
                Next

            ElseIf tempArray(2) = "01" Or tempArray(2) = "03" Or tempArray(2) = "07" Then
                'read
                If sID = "MFR_MODEL" Then
                    ' These reads reset the search start to 0 so the row is found from the top of
                    ' the table; other reads keep the start and write nothing.
                    Me.GetCMDBeginIndex = 0
                ElseIf sID = "READ_SLOT_STATUS" Then
                    Me.GetCMDBeginIndex = 0
                ElseIf sID = "CAPABILITY" Then
                    Me.GetCMDBeginIndex = 0
                End If

            ElseIf tempArray(2) = "08" Then
                'mfr defined read

                Me.GetCoefficientsTarget = cmdSetCopy.Delta_TED_GetCmdID(tempArray(5))

                ' The next read looks for a row named 'ID:TARGET'; e.g. ID X with target Y gives
                ' row 'X:Y', which the setter upper-cases.
                Me.GetCMDName = Me.GetCMDName + ":" + Me.GetCoefficientsTarget

            Else

                ' The address commands were already handled in the ID switch above and need
                ' nothing more here.
                If sID = "NON_PMBUS_CTRL_ADDR_ADAPTER" Then

                ElseIf sID = "NON_PMBUS_READ_ADDR" Then

                ElseIf sID = "CLEAR_FAULT" Then
                    ' The unit clears its faults: the data bytes of every STATUS_ row in the
                    ' selected section (up to the next PAGE or PHASE row), and the status bytes of
                    ' GET_MODULE_STATUS (after its length byte, before its readings), become 00,
                    ' with a new CRC.
                    For index As Integer = Me.GetCMDBeginIndex + 1 To Me.m_rows.Count - 1
                        Dim sName As String = Me.m_rows(index)(0)
                        ' The scan begins just after the search start and stops at the next PAGE
                        ' or PHASE row, so only the current section is cleared.
                        If sName = "PAGE" Or sName = "PHASE" Then Exit For
                        If sName.StartsWith("STATUS_") Or sName = "GET_MODULE_STATUS" Then
                            ' The last two fields hold the CRC and iLast is the last field it
                            ' covers; e.g. a row of length 9 gives iLast 6, so fields 1-6 form the
                            ' frame and fields 7-8 receive the CRC.
                            Dim iLast As Integer = Me.m_rows(index).Length - 3
                            ' STATUS_ rows zero fields 5 through iLast; GET_MODULE_STATUS zeroes
                            ' only fields 6-14, which leaves its length byte and fields 15-20
                            ' untouched.
                            Dim iFirstStatus As Integer = If(sName = "GET_MODULE_STATUS", 6, 5)
                            Dim iLastStatus As Integer = If(sName = "GET_MODULE_STATUS", 14, iLast)
                            Dim acFrame(iLast - 1) As Byte
                            For val As Integer = 1 To iLast
                                If val >= iFirstStatus And val <= iLastStatus Then Me.m_rows(index)(val) = "00"
                                acFrame(val - 1) = Convert.ToByte(Me.m_rows(index)(val), 16)
                            Next
                            ' Bytes 0 and 1 of BitConverter's output go into the first and second
                            ' CRC field; on a little-endian machine that puts the low byte first.
                            Dim acCrc As Byte() = BitConverter.GetBytes(ComputeCrc16(acFrame))
                            Me.m_rows(index)(iLast + 1) = acCrc(0).ToString("X2")
                            Me.m_rows(index)(iLast + 2) = acCrc(1).ToString("X2")
                            bIsUpdate = True
                        End If
                    Next
                Else
                    MsgBox(" Com Port Write 目前未處理的命令 " + sID + " " + sCMDString)
                End If

            End If



            If bIsUpdate Then
                WriteTestData()
            End If
        End If



    End Sub


    ''' <summary>
    ''' Replaces acMByte with the first row named GetCMDName at or after the search start, parsing
    ''' field 1 onward as hex; if no row matches, the caller's array is left untouched.
    ''' </summary>
    Public Sub ComPortRead(ByRef acMByte() As Byte)

        For index As Integer = Me.GetCMDBeginIndex To Me.m_rows.Count - 1
            If Me.m_rows(index)(0) = Me.GetCMDName Then

                ' The upper bound Length-1-1 gives one byte per field after the name; e.g. a row
                ' of length 9 yields an 8-byte array.
                ReDim acMByte(Me.m_rows(index).Length - 1 - 1)

                For val As Integer = 1 To Me.m_rows(index).Length - 1

                    acMByte(val - 1) = Convert.ToByte(Me.m_rows(index)(val), 16)

                Next

                Exit For
            End If
        Next
    End Sub

End Class
