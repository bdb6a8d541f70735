' Gives callers one method per device command over a C_IO link. Each method looks up a C_Command
' by a two-hex-digit key in pIO.C_CommandSet, stamps it with the caller's address, function code,
' sub-function code and framing flags, builds a payload when asked, and sends it through pIO's
' send-and-acknowledge call while holding g_C_LockCommand. After a clean exchange the reply is
' read from pIO.acACKReceived: byte 3 holds a device error code and the payload starts at byte 4.
' Each method returns an empty String on success, or its own name, a line break and an error text
' on failure. Decoded values come back through ByRef arguments, and for commands that can be both
' written and read, the caller's sub-function code decides whether anything is copied back.
Imports System.Array

Public Class PMBusFunction

    ''' <summary>
    ''' The C_IO link that every method goes through. Its C_CommandSet supplies the command objects
    ''' and its send call performs the exchange. Its acACKReceived array is where each method reads
    ''' the reply after sending, so the reply bytes are only meaningful directly after this class's
    ''' own send.
    ''' </summary>
    Private WithEvents pIO As C_IO

    ''' <summary>
    ''' Stores the caller's C_IO and sends nothing. Every command method first reaches
    ''' pIO.C_CommandSet, so an instance built with Nothing fails with a NullReferenceException on
    ''' its first call rather than here.
    ''' </summary>
    Public Sub New(ByRef IOClass As C_IO)
        pIO = IOClass
    End Sub


#Region "TED"

    ''' <summary>
    ''' Sends the command found under key "00" with one data byte, the page number. bHaveDataByte
    ''' defaults to True here, unlike most methods in this class, so a plain call includes the byte.
    ''' The reply is only checked for errors and nothing is decoded, so an empty return is the only
    ''' sign that the device took the page.
    ''' </summary>
    Public Function PAGE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, _
               ByVal iPageNumber As Integer, _
               Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = True) As String

        Dim sFunctionName As String = "PAGE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acVoltage(0) As Byte

        ' The lock is held from the command lookup until the reply has been read. Another caller
        ' that also takes g_C_LockCommand therefore cannot stamp a command or send between this
        ' call's send and its read of pIO.acACKReceived. A Return inside the block still releases
        ' the lock, because SyncLock exits through a Finally.
        SyncLock g_C_LockCommand
            ' The key is a two-digit hex string. When the command set has nothing under it, the
            ' caller gets the method name followed by "Command Not Support." and nothing is sent.
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("00")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            ' All five fields are overwritten on every call, so an address, code or flag left on
            ' the command object by an earlier call with different arguments never carries into
            ' this frame.
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            ' The data array is attached only when bHaveDataByte is True. With False, this method
            ' leaves m_acCommandDataBytes as it finds it, and only m_bHaveDataByte records the
            ' choice.
            If bHaveDataByte = True Then
                ' Assigning an Integer to a Byte element narrows it implicitly. A page number
                ' outside 0 to 255 therefore raises an OverflowException here, before anything is
                ' sent, while 3 goes out as 0x03.
                acVoltage(0) = iPageNumber
                C_Command.m_acCommandDataBytes = acVoltage
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)
            ' The return code is checked before any reply byte is touched. A failed exchange is
            ' reported from the code alone, turned into text by pIO's error-text lookup, and
            ' pIO.acACKReceived is never read for it.
            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            ' A non-zero byte 3 is a device-side error code. It is formatted as two upper-case hex
            ' digits, so 10 is looked up as "0A", and the method returns before any payload byte
            ' is read.
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            End If

        End SyncLock
        ' Reached only when both checks passed, so the empty string is the success value callers
        ' test for.
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends the command under key "03" with no payload by default. Only the two error checks read
    ''' the reply, so the return value alone tells whether the exchange and the device both accepted
    ''' it.
    ''' </summary>
    Public Function CLEAR_FAULT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "CLEAR_FAULT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("03")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads the command under key "8B". Whenever the reply is error-free it decodes bytes 4 and 5,
    ''' whatever sub-function code was passed. The ByRef Voltage is written only on that path, so on
    ''' any error it keeps the caller's value. The result is the raw 16-bit number with no scaling
    ''' applied.
    ''' </summary>
    Public Function READ_VOUT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Voltage As Decimal, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_VOUT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("8B")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                ' The word is little-endian: byte 4 is the low half and byte 5 the high half.
                ' Multiplying a Byte by 256 widens to Integer, so 0xFF,0xFF gives 65535 without
                ' overflow, and 0x2C,0x01 gives 44 + 256 = 300.
                Voltage = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock

        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Same exchange as READ_VOUT, but under key "8C", returning the raw reply word in Current. No
    ''' sub-function check gates the decode, and any transport or device error leaves Current
    ''' untouched.
    ''' </summary>
    Public Function READ_IOUT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Current As Decimal, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_IOUT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("8C")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                ' Bytes 0xE8,0x03 decode to 232 + 3 * 256 = 1000. Any unit conversion is left to
                ' the caller.
                Current = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock

        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "8D" and returns the raw word in Temprature. The two bytes are combined as
    ''' an unsigned number, so this decode never yields a negative value: 0xFF,0xFF becomes 65535.
    ''' </summary>
    Public Function READ_TEMPERATURE_1(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Temprature As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_TEMPERATURE_1"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("8D")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                Temprature = acACKBuffer(4) + acACKBuffer(5) * 256
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "8E" with the same unsigned decode as the first temperature reading. Only
    ''' the lookup key and the name used in error texts differ.
    ''' </summary>
    Public Function READ_TEMPERATURE_2(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Temprature As Decimal, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_TEMPERATURE_2"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("8E")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                Temprature = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock

        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "8F". As with the other two temperature readings, a device error code in
    ''' byte 3 returns early and leaves Temprature unchanged.
    ''' </summary>
    Public Function READ_TEMPERATURE_3(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Temprature As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_TEMPERATURE_3"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("8F")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                Temprature = acACKBuffer(4) + acACKBuffer(5) * 256
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "97" into decREAD_PIN. The value is the raw little-endian word from bytes 4
    ''' and 5, so 0x00,0x02 becomes 512.
    ''' </summary>
    Public Function READ_PIN(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decREAD_PIN As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_PIN"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("97")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                decREAD_PIN = acACKBuffer(4) + acACKBuffer(5) * 256
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "D2" into decREAD_PF, decoded exactly like the other raw readings. No
    ''' division or scaling is applied, so the caller always receives a whole-valued Decimal from 0
    ''' to 65535.
    ''' </summary>
    Public Function READ_PF(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decREAD_PF As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_PF"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("D2")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                decREAD_PF = acACKBuffer(4) + acACKBuffer(5) * 256
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "96" into decREAD_POUT. It returns the raw unsigned word and leaves the
    ''' argument alone when the send fails or byte 3 is non-zero.
    ''' </summary>
    Public Function READ_POUT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decREAD_POUT As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_POUT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("96")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            End If
            ' The decode sits after the If rather than in an Else. This is equivalent, because the
            ' error branch returns, so any reply reaching here has a zero byte 3.
            acACKBuffer = pIO.acACKReceived
            decREAD_POUT = acACKBuffer(4) + acACKBuffer(5) * 256
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "D5" into decREAD_EFFICIENCY as the raw word in bytes 4 and 5. For example,
    ''' 0x64,0x00 gives 100.
    ''' </summary>
    Public Function READ_EFFICIENCY(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decREAD_EFFICIENCY As Decimal, _
               Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_EFFICIENCY"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("D5")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                decREAD_EFFICIENCY = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "88" and returns the raw word in Voltage, so bytes 0x10,0x00 give 16. The
    ''' lookup key differs from READ_VOUT even though the output parameter has the same name.
    ''' </summary>
    Public Function READ_VIN(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Voltage As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_VIN"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("88")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                Voltage = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function


    ''' <summary>
    ''' Reads under key "89" into Current with the same raw-word decode. If the command set has no
    ''' command under that key, the method returns "READ_IIN" plus the not-supported text and sends
    ''' nothing.
    ''' </summary>
    Public Function READ_IIN(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef Current As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_IIN"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("89")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                Current = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "90" into decREAD_FAN_SPEED_1. Bytes 0x70,0x17 decode to 112 + 23 * 256 =
    ''' 6000.
    ''' </summary>
    Public Function READ_FAN_SPEED_1(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decREAD_FAN_SPEED_1 As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_FAN_SPEED_1"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("90")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                decREAD_FAN_SPEED_1 = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "91". It differs from the first fan reading only in key, name and output
    ''' parameter.
    ''' </summary>
    Public Function READ_FAN_SPEED_2(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decREAD_FAN_SPEED_2 As Decimal, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_FAN_SPEED_2"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("91")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                decREAD_FAN_SPEED_2 = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads the value under key "21". With bHaveDataByte True, the caller's number is
    ''' rounded to a whole value and sent as two little-endian bytes. After the exchange, only
    ''' sub-function code 3 copies bytes 4 and 5 of the reply back into voltage_cmd; code 2 and
    ''' every other code leave it alone.
    ''' </summary>
    Public Function VOUT_COMMAND(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef voltage_cmd As Decimal, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_COMMAND"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acVoltage(1) As Byte
        Dim decvoltage_cmd As Decimal

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("21")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' Convert.ToInt32 rounds to the nearest whole number, with halves going to the
                ' even neighbour, so 12.5 becomes 12 and 13.5 becomes 14. The rounded value goes
                ' into a local, so a write does not change the caller's voltage_cmd.
                decvoltage_cmd = Convert.ToInt32(voltage_cmd)
                ' The low byte comes first: 4800 gives 4800 mod 256 = 192 (0xC0) and Int(4800 /
                ' 256) = 18 (0x12). A value above 65535 makes the high byte exceed 255, and a
                ' negative value leaves a negative remainder. In both cases Convert.ToByte throws
                ' an OverflowException before anything is sent.
                acVoltage(0) = Convert.ToByte(Decimal.Remainder(decvoltage_cmd, 256))
                acVoltage(1) = Convert.ToByte(Int(decvoltage_cmd / 256))
                C_Command.m_acCommandDataBytes = acVoltage
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                ' The empty branch for code 2 means the read-back applies only to code 3. No other
                ' code reaches the decode.
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    voltage_cmd = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Same shape as VOUT_COMMAND, under key "CB". With bHaveDataByte True, current_cmd is rounded
    ''' into a local and sent as two little-endian bytes, leaving the caller's value unchanged.
    ''' Sub-function code 3 alone copies the reply word back into current_cmd.
    ''' </summary>
    Public Function IOUT_COMMAND(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef current_cmd As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "IOUT_COMMAND"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCurrent(1) As Byte
        Dim decCurrent_cmd As Decimal
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("CB")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                decCurrent_cmd = Convert.ToInt32(current_cmd)
                ' A value of 300 goes out as 0x2C,0x01, because 300 mod 256 = 44 and Int(300 /
                ' 256) = 1.
                acCurrent(0) = Convert.ToByte(Decimal.Remainder(decCurrent_cmd, 256))
                acCurrent(1) = Convert.ToByte(Int(decCurrent_cmd / 256))
                C_Command.m_acCommandDataBytes = acCurrent
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    current_cmd = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Reads under key "79". For sub-function code 3 only, it turns reply bytes 4 and 5 into a
    ''' 16-bit BitArray. Any other code, including 2, leaves baStatus_Word as the caller passed it,
    ''' which may be Nothing.
    ''' </summary>
    Public Function STATUS_WORD(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baStatus_Word As BitArray, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_WORD"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("79")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    ' A two-element array is used because this status is word-sized, unlike the
                    ' one-byte status reads elsewhere in this class.
                    Dim acStatu(1) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 2)
                    ' BitArray numbers bits from the lowest bit of the first byte. Bit 0 is bit 0
                    ' of reply byte 4 and bit 15 is bit 7 of byte 5, so bytes 0x01,0x80 set
                    ' exactly bits 0 and 15.
                    baStatus_Word = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Reads under key "7D". This byte-wide status uses sub-function codes 0 and 1 instead of 2 and
    ''' 3, and only code 1 builds an eight-bit BitArray from reply byte 4 into baStatus_Word.
    ''' </summary>
    Public Function STATUS_TEMPERATURE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baStatus_Word As BitArray, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_TEMPERATURE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("7D")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    ' With one byte the BitArray has eight entries, so reply byte 0x41 sets bits 0
                    ' and 6.
                    baStatus_Word = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function


    ''' <summary>
    ''' Reads under key "7A" into baSTATUS_VOUT. Sub-function code 1 decodes one status byte, while
    ''' code 0 and any other value leave the argument unchanged.
    ''' </summary>
    Public Function STATUS_VOUT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_VOUT As BitArray, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_VOUT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("7A")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_VOUT = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Reads under key "7B" into baSTATUS_IOUT with the same one-byte decode. The device error
    ''' check on byte 3 runs first, so a reply carrying an error code never reaches the BitArray.
    ''' </summary>
    Public Function STATUS_IOUT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_IOUT As BitArray, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_IOUT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("7B")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_IOUT = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Reads under key "7C" into baSTATUS_INPUT. Each decoded read assigns a new BitArray, so a
    ''' caller still holding the previous one keeps its old bits.
    ''' </summary>
    Public Function STATUS_INPUT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_INPUT As BitArray, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_INPUT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("7C")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_INPUT = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "7E" into baSTATUS_CML, decoding reply byte 4 into eight bits only for
    ''' sub-function code 1.
    ''' </summary>
    Public Function STATUS_CML(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_CML As BitArray, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_CML"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("7E")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))

                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_CML = New BitArray(acStatu)
                End If

            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "80" into baSTATUS_MFR_SPECIFIC. Bit i of the result is bit i of reply byte
    ''' 4, counted from the least significant bit.
    ''' </summary>
    Public Function STATUS_MFR_SPECIFIC(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_MFR_SPECIFIC As BitArray, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_MFR_SPECIFIC"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("80")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_MFR_SPECIFIC = New BitArray(acStatu)
                End If

            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "81" into baSTATUS_FANS_1_2. A value of 0x80 in reply byte 4 sets only bit 7
    ''' of the BitArray.
    ''' </summary>
    Public Function STATUS_FANS_1_2(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_FANS_1_2 As BitArray, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_FANS_1_2"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("81")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_FANS_1_2 = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "7F" into baSTATUS_OTHER, with the same one-byte decode as the other status
    ''' reads that use sub-function codes 0 and 1.
    ''' </summary>
    Public Function STATUS_OTHER(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baSTATUS_OTHER As BitArray, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STATUS_OTHER"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("7F")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baSTATUS_OTHER = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Writes or reads the limit under key "46". Unlike VOUT_COMMAND, a write rounds FL_Overcurrent
    ''' in place, so after the call the caller's variable holds the whole number that was sent, even
    ''' if the exchange then fails. Sub-function code 3 replaces it with the reply word.
    ''' </summary>
    Public Function IOUT_OC_FAULT_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef FL_Overcurrent As Decimal, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "IOUT_OC_FAULT_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acFL_Overcurrent(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("46")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' The rounded value is written back into the ByRef argument itself, so 10.5 leaves
                ' the caller with 10.
                FL_Overcurrent = Convert.ToInt32(FL_Overcurrent)
                ' A value of 520 is sent as 8 then 2, because 520 mod 256 = 8 and Int(520 / 256) =
                ' 2.
                acFL_Overcurrent(0) = Convert.ToByte(Decimal.Remainder(FL_Overcurrent, 256))
                acFL_Overcurrent(1) = Convert.ToByte(Int(FL_Overcurrent / 256))
                C_Command.m_acCommandDataBytes = acFL_Overcurrent
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    FL_Overcurrent = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Writes or reads under key "40". A write rounds FL_Overvoltage in place, and only
    ''' sub-function code 3 reads the reply word back into it.
    ''' </summary>
    Public Function VOUT_OV_FAULT_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef FL_Overvoltage As Decimal, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_OV_FAULT_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acFL_Overvoltage(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("40")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' The rounding happens before any byte is built. The two data bytes therefore
                ' always describe a whole number from 0 to 65535; any other value makes the
                ' conversion throw.
                FL_Overvoltage = Convert.ToInt32(FL_Overvoltage)
                acFL_Overvoltage(0) = Convert.ToByte(Decimal.Remainder(FL_Overvoltage, 256))
                acFL_Overvoltage(1) = Convert.ToByte(Int(FL_Overvoltage / 256))
                C_Command.m_acCommandDataBytes = acFL_Overvoltage
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    FL_Overvoltage = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function


    ''' <summary>
    ''' Writes or reads under key "42" through decVOUT_OV_WARN_LIMIT, which a write rounds in place.
    ''' The largest value that fits the two bytes is 65535, which goes out as 0xFF,0xFF.
    ''' </summary>
    Public Function VOUT_OV_WARN_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decVOUT_OV_WARN_LIMIT As Decimal, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_OV_WARN_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acVOUT_OV_WARN(1) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("42")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                decVOUT_OV_WARN_LIMIT = Convert.ToInt32(decVOUT_OV_WARN_LIMIT)
                acVOUT_OV_WARN(0) = Convert.ToByte(Decimal.Remainder(decVOUT_OV_WARN_LIMIT, 256))
                acVOUT_OV_WARN(1) = Convert.ToByte(Int(decVOUT_OV_WARN_LIMIT / 256))
                C_Command.m_acCommandDataBytes = acVOUT_OV_WARN
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decVOUT_OV_WARN_LIMIT = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "43". A write of 256 sends 0x00,0x01, and sub-function code 3
    ''' copies the reply word back.
    ''' </summary>
    Public Function VOUT_UV_WARN_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decVOUT_UV_WARN_LIMIT As Decimal, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_UV_WARN_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acVOUT_UV_WARN(1) As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("43")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If


            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                decVOUT_UV_WARN_LIMIT = Convert.ToInt32(decVOUT_UV_WARN_LIMIT)
                acVOUT_UV_WARN(0) = Convert.ToByte(Decimal.Remainder(decVOUT_UV_WARN_LIMIT, 256))
                acVOUT_UV_WARN(1) = Convert.ToByte(Int(decVOUT_UV_WARN_LIMIT / 256))
                C_Command.m_acCommandDataBytes = acVOUT_UV_WARN
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decVOUT_UV_WARN_LIMIT = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "44" through decVOUT_UV_FAULT_LIMIT. It uses the same in-place
    ''' rounding on writes and code-3 read-back as the other voltage limits.
    ''' </summary>
    Public Function VOUT_UV_FAULT_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decVOUT_UV_FAULT_LIMIT As Decimal, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_UV_FAULT_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acVOUT_UV(1) As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("44")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                decVOUT_UV_FAULT_LIMIT = Convert.ToInt32(decVOUT_UV_FAULT_LIMIT)
                acVOUT_UV(0) = Convert.ToByte(Decimal.Remainder(decVOUT_UV_FAULT_LIMIT, 256))
                acVOUT_UV(1) = Convert.ToByte(Int(decVOUT_UV_FAULT_LIMIT / 256))
                C_Command.m_acCommandDataBytes = acVOUT_UV
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decVOUT_UV_FAULT_LIMIT = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "4F". This write has no Convert.ToInt32 step, so a write leaves
    ''' FL_OverTemperature unchanged. The low byte comes from Convert.ToByte rounding the fractional
    ''' remainder itself.
    ''' </summary>
    Public Function OT_FAULT_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef FL_OverTemperature As Decimal, _
       Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "OT_FAULT_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acOT_Limit(1) As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("4F")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If


            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' For 100.6, Decimal.Remainder gives 100.6, which Convert.ToByte rounds to 101,
                ' and Int(100.6 / 256) gives 0, so the bytes are 0x65,0x00. A remainder that
                ' rounds up to 256, such as 255.6, throws an OverflowException.
                acOT_Limit(0) = Convert.ToByte(Decimal.Remainder(FL_OverTemperature, 256))
                acOT_Limit(1) = Convert.ToByte(Int(FL_OverTemperature / 256))
                C_Command.m_acCommandDataBytes = acOT_Limit
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    FL_OverTemperature = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "53", packing FL_UnderTemperature the same way as the
    ''' over-temperature limit. There is no prior rounding step, a write leaves the caller's value
    ''' untouched, and the reply word is copied back only for sub-function code 3.
    ''' </summary>
    Public Function UT_FAULT_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef FL_UnderTemperature As Decimal, _
      Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "UT_FAULT_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acUT_Limit(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("53")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                acUT_Limit(0) = Convert.ToByte(Decimal.Remainder(FL_UnderTemperature, 256))
                acUT_Limit(1) = Convert.ToByte(Int(FL_UnderTemperature / 256))
                C_Command.m_acCommandDataBytes = acUT_Limit
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    FL_UnderTemperature = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "41" into baVOUT_OV_FAULT_RESPONSE as an eight-bit BitArray for sub-function
    ''' code 1. This method never fills m_acCommandDataBytes, so passing bHaveDataByte True only
    ''' sets the flag.
    ''' </summary>
    Public Function VOUT_OV_FAULT_RESPONSE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baVOUT_OV_FAULT_RESPONSE As BitArray, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_OV_FAULT_RESPONSE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("41")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baVOUT_OV_FAULT_RESPONSE = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "45". Like the other fault-response methods it has no payload-building step,
    ''' and code 1 is the only sub-function code that decodes reply byte 4.
    ''' </summary>
    Public Function VOUT_UV_FAULT_RESPONSE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baVOUT_UV_FAULT_RESPONSE As BitArray, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_UV_FAULT_RESPONSE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("45")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baVOUT_UV_FAULT_RESPONSE = New BitArray(acStatu)
                End If

            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Reads under key "47" into baIOUT_OC_FAULT_RESPONSE. A new eight-bit BitArray replaces the
    ''' argument only after both error checks pass.
    ''' </summary>
    Public Function IOUT_OC_FAULT_RESPONSE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baIOUT_OC_FAULT_RESPONSE As BitArray, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "IOUT_OC_FAULT_RESPONSE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("47")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baIOUT_OC_FAULT_RESPONSE = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "50" into baOT_FAULT_RESPONSE. A reply byte of 0xC0 yields a BitArray with
    ''' bits 6 and 7 set.
    ''' </summary>
    Public Function OT_FAULT_RESPONSE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baOT_FAULT_RESPONSE As BitArray, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "OT_FAULT_RESPONSE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("50")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baOT_FAULT_RESPONSE = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Reads under key "54" into baUT_FAULT_RESPONSE, with the same code-1 decode as the
    ''' over-temperature response.
    ''' </summary>
    Public Function UT_FAULT_RESPONSE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baUT_FAULT_RESPONSE As BitArray, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "UT_FAULT_RESPONSE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("54")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baUT_FAULT_RESPONSE = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads the one-byte value under key "CE" as a hex string. A write parses
    ''' sREMOTE_CONTROL in base 16, and sub-function code 1 replaces it with reply byte 4 written as
    ''' two upper-case hex digits.
    ''' </summary>
    Public Function REMOTE_CONTROL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sREMOTE_CONTROL As String, _
     Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "REMOTE_CONTROL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acREMOTE_CONTROL(0) As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("CE")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' Parsing in base 16 means "A" and "0a" both send 10. Text that is not hex throws
                ' a FormatException and a value above "FF" throws an OverflowException, both
                ' before sending.
                acREMOTE_CONTROL(0) = Convert.ToByte(sREMOTE_CONTROL, 16)
                C_Command.m_acCommandDataBytes = acREMOTE_CONTROL
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    ' ToString("X2") pads to two digits, so a value written as "5" reads back as
                    ' "05".
                    sREMOTE_CONTROL = (acACKBuffer(4)).ToString("X2")
                End If

            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads the command under key "01" as a set of bits. A write packs the caller's
    ''' BitArray into one byte. Sub-function code 1 replaces baOPERATION with a new eight-bit
    ''' BitArray built from reply byte 4.
    ''' </summary>
    Public Function OPERATION(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baOPERATION As BitArray, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "OPERATION"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acOPERATION(0) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("01")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                Dim aAcOperation(0) As Byte
                ' CopyTo packs bit 0 into the lowest bit of the byte, so a BitArray with only bit
                ' 7 set sends 0x80. The caller must pass a BitArray, and it must hold no more than
                ' eight bits to fit the one-byte buffer.
                baOPERATION.CopyTo(aAcOperation, 0)
                acOPERATION(0) = aAcOperation(0)
                C_Command.m_acCommandDataBytes = acOPERATION
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baOPERATION = New BitArray(acStatu)
                End If
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads the one-byte setting under key "02" as a hex string. Sub-function code 1
    ''' returns reply byte 4 formatted with X2, so 0x1D comes back as "1D".
    ''' </summary>
    Public Function ON_OFF_CONFIG(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sON_OFF_CONFIG As String, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "ON_OFF_CONFIG"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acON_OFF_CONFIG(0) As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("02")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If


            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                ' The parse accepts one or two hex digits, so "1D" sends 29 and "7" sends 7.
                acON_OFF_CONFIG(0) = Convert.ToByte(sON_OFF_CONFIG, 16)
                C_Command.m_acCommandDataBytes = acON_OFF_CONFIG
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    sON_OFF_CONFIG = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "CF" as a hex string. It uses the same base-16 parse on write and
    ''' the same X2 formatting on a code-1 read as the other hex-string settings.
    ''' </summary>
    Public Function CC_CV_MODE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sCC_CV_MODE As String, _
       Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "CC_CV_MODE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCC_CV_MODE(0) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("CF")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                acCC_CV_MODE(0) = Convert.ToByte(sCC_CV_MODE, 16)
                C_Command.m_acCommandDataBytes = acCC_CV_MODE
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    sCC_CV_MODE = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Writes or reads under key "24". A write rounds decVOUT_MAX in place and sends it
    ''' little-endian, and sub-function code 3 copies the reply word back.
    ''' </summary>
    Public Function VOUT_MAX(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decVOUT_MAX As Decimal, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_MAX"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acVOUT_MAX(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("24")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                decVOUT_MAX = Convert.ToInt32(decVOUT_MAX)
                ' A value of 1000 goes out as 0xE8,0x03.
                acVOUT_MAX(0) = Convert.ToByte(Decimal.Remainder(decVOUT_MAX, 256))
                acVOUT_MAX(1) = Convert.ToByte(Int(decVOUT_MAX / 256))
                C_Command.m_acCommandDataBytes = acVOUT_MAX
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If

            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decVOUT_MAX = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Writes or reads under key "2B" through decVOUT_MIN, which a write rounds in place. Code 2,
    ''' and every code other than 3, leaves the value as the write step left it.
    ''' </summary>
    Public Function VOUT_MIN(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decVOUT_MIN As Decimal, _
      Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "VOUT_MIN"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acVOUT_MIN(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("2B")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If


            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                decVOUT_MIN = Convert.ToInt32(decVOUT_MIN)
                acVOUT_MIN(0) = Convert.ToByte(Decimal.Remainder(decVOUT_MIN, 256))
                acVOUT_MIN(1) = Convert.ToByte(Int(decVOUT_MIN / 256))
                C_Command.m_acCommandDataBytes = acVOUT_MIN
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decVOUT_MIN = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Writes or reads under key "CC" through decIOUT_MAX. A value above 65535 fails in
    ''' Convert.ToByte for the high byte, before the command is sent.
    ''' </summary>
    Public Function IOUT_MAX(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decIOUT_MAX As Decimal, _
     Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "IOUT_MAX"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acIOUT_MAX(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("CC")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                decIOUT_MAX = Convert.ToInt32(decIOUT_MAX)
                acIOUT_MAX(0) = Convert.ToByte(Decimal.Remainder(decIOUT_MAX, 256))
                acIOUT_MAX(1) = Convert.ToByte(Int(decIOUT_MAX / 256))
                C_Command.m_acCommandDataBytes = acIOUT_MAX
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decIOUT_MAX = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "CD" through decIOUT_MIN. A negative value fails in Convert.ToByte
    ''' for the low byte, because Decimal.Remainder keeps the sign, so -5 leaves -5.
    ''' </summary>
    Public Function IOUT_MIN(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decIOUT_MIN As Decimal, _
     Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "IOUT_MIN"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acIOUT_MIN(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("CD")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                decIOUT_MIN = Convert.ToInt32(decIOUT_MIN)
                acIOUT_MIN(0) = Convert.ToByte(Decimal.Remainder(decIOUT_MIN, 256))
                acIOUT_MIN(1) = Convert.ToByte(Int(decIOUT_MIN / 256))
                C_Command.m_acCommandDataBytes = acIOUT_MIN
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decIOUT_MIN = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "3B". Like the temperature limits, no Convert.ToInt32 step runs,
    ''' so a write leaves decFAN_COMMAND_1 untouched. Sub-function code 3 copies the reply word
    ''' back.
    ''' </summary>
    Public Function FAN_COMMAND_1(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decFAN_COMMAND_1 As Decimal, _
              Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "FAN_COMMAND_1"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim decFANCmd1(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("3B")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' For 50.5 the remainder is 50.5, which Convert.ToByte rounds to 50 because halves
                ' go to the even neighbour, and the high byte is 0.
                decFANCmd1(0) = Convert.ToByte(Decimal.Remainder(decFAN_COMMAND_1, 256))
                decFANCmd1(1) = Convert.ToByte(Int(decFAN_COMMAND_1 / 256))
                C_Command.m_acCommandDataBytes = decFANCmd1
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decFAN_COMMAND_1 = acACKBuffer(4) + acACKBuffer(5) * 256
                End If

            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "3C" through decFAN_COMMAND_2, with the same packing and code-3
    ''' read-back as the first fan command.
    ''' </summary>
    Public Function FAN_COMMAND_2(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decFAN_COMMAND_2 As Decimal, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "FAN_COMMAND_2"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim decFANCmd2(1) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("3C")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                decFANCmd2(0) = Convert.ToByte(Decimal.Remainder(decFAN_COMMAND_2, 256))
                decFANCmd2(1) = Convert.ToByte(Int(decFAN_COMMAND_2 / 256))
                C_Command.m_acCommandDataBytes = decFANCmd2
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    decFAN_COMMAND_2 = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads the one-byte setting under key "3A" as a hex string. Sub-function code 1
    ''' replaces sFAN_CONFIG_1_2 with reply byte 4 as two hex digits.
    ''' </summary>
    Public Function FAN_CONFIG_1_2(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sFAN_CONFIG_1_2 As String, _
             Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "FAN_CONFIG_1_2"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acFAN_CONFIG_1_2(0) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("3A")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                acFAN_CONFIG_1_2(0) = Convert.ToByte(sFAN_CONFIG_1_2, 16)
                C_Command.m_acCommandDataBytes = acFAN_CONFIG_1_2
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    sFAN_CONFIG_1_2 = (acACKBuffer(4)).ToString("X2")
                End If
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "19" as a hex string. It uses the same base-16 parse, code-1
    ''' read-back and X2 formatting as the other one-byte string settings.
    ''' </summary>
    Public Function CAPABILITY(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sCAPABILITY As String, _
         Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "CAPABILITY"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCAPABILITY(0) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("19")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                acCAPABILITY(0) = Convert.ToByte(sCAPABILITY, 16)
                C_Command.m_acCommandDataBytes = acCAPABILITY
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    sCAPABILITY = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads a text value under key "9A". A write fits sMFR_MODEL to the command's fixed
    ''' length, reverses its characters and encodes it. Sub-function code 7 reads a length-prefixed
    ''' block from the reply, decodes it as ASCII, trims spaces and reverses it back. Code 6 and
    ''' other codes leave the string as the write step left it.
    ''' </summary>
    Public Function MFR_MODEL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMFR_MODEL As String, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_MODEL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_MODEL(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("9A")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            ' When a length byte is requested, the command's own m_iDataLength becomes the length
            ' sent, so the caller cannot choose it.
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                ' A length of -1 skips fitting and sends the string at its own length. Otherwise
                ' shorter text is padded with spaces on the right and longer text is cut. With
                ' length 8, "AB-1" becomes "AB-1    " and "ABCDEFGHIJ" becomes "ABCDEFGH". The
                ' fitted text is stored back into the ByRef argument.
                If C_Command.m_iDataLength <> -1 Then
                    If sMFR_MODEL.Length < C_Command.m_iDataLength Then
                        sMFR_MODEL = sMFR_MODEL.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMFR_MODEL.Length > C_Command.m_iDataLength Then
                        sMFR_MODEL = sMFR_MODEL.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMFR_MODEL = System.Text.Encoding.Default.GetBytes(Reverse(sMFR_MODEL))
                ' The bytes attached here are the fitted text in reverse order, encoded with
                ' Encoding.Default, so "AB-1    " goes out as "    1-BA". The read path below
                ' undoes the reversal.
                C_Command.m_acCommandDataBytes = acMFR_MODEL
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    ' Reply byte 4 is the byte count and the text starts at byte 5. Array.Resize
                    ' makes acData exactly that long, so its initial 15-element size sets no
                    ' limit, and a count of 0 gives an empty string. A count larger than the bytes
                    ' after byte 5 makes Array.Copy throw.
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMFR_MODEL = System.Text.Encoding.ASCII.GetString(acData)
                    ' ASCII decoding turns any byte above 0x7F into "?", so only ASCII text
                    ' round-trips unchanged. Trim removes padding from both ends and Reverse
                    ' restores the order, so reply text "  CBA" becomes "ABC".
                    sMFR_MODEL = Reverse(sMFR_MODEL.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "99". It uses the same fit, reverse and encode steps on write
    ''' and the same length-prefixed ASCII decode on read as MFR_MODEL, with code 7 as the reading
    ''' code.
    ''' </summary>
    Public Function MFR_ID(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMFR_ID As String, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String
        Dim sFunctionName As String = "MFR_ID"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_ID(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("99")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte = True Then
                If C_Command.m_iDataLength <> -1 Then
                    If sMFR_ID.Length < C_Command.m_iDataLength Then
                        ' With m_iDataLength 4, "AB" is padded to "AB  " and after reversal is
                        ' sent as the bytes of "  BA".
                        sMFR_ID = sMFR_ID.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMFR_ID.Length > C_Command.m_iDataLength Then
                        sMFR_ID = sMFR_ID.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                acMFR_ID = System.Text.Encoding.Default.GetBytes(Reverse(sMFR_ID))
                C_Command.m_acCommandDataBytes = acMFR_ID

            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            ElseIf iRet = C_IO.MsgAckType.ACK_PACKET_CRC_ERROR Then
                sErrorMsg = "ACK packet CRC Error."
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMFR_ID = System.Text.Encoding.ASCII.GetString(acData)
                    sMFR_ID = Reverse(sMFR_ID.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function


    ''' <summary>
    ''' Writes or reads text under key "C7", fitting sPASSWORD to m_iDataLength before reversing and
    ''' encoding it. Code 7 decodes the reply block back into sPASSWORD.
    ''' </summary>
    Public Function PASSWORD(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sPASSWORD As String, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "PASSWORD"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acPASSWORD(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("C7")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sPASSWORD.Length < C_Command.m_iDataLength Then
                        sPASSWORD = sPASSWORD.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sPASSWORD.Length > C_Command.m_iDataLength Then
                        ' Substring keeps the leading characters, so the end of an over-long value
                        ' is what gets dropped.
                        sPASSWORD = sPASSWORD.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acPASSWORD = System.Text.Encoding.Default.GetBytes(Reverse(sPASSWORD))
                C_Command.m_acCommandDataBytes = acPASSWORD
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sPASSWORD = System.Text.Encoding.ASCII.GetString(acData)
                    sPASSWORD = Reverse(sPASSWORD.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "9B". A write stores the padded or cut text back into
    ''' sMFR_REVISION, so the caller sees the fitted value even when the exchange fails.
    ''' </summary>
    Public Function MFR_REVISION(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMFR_REVISION As String, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_REVISION"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_REVISION(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("9B")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMFR_REVISION.Length < C_Command.m_iDataLength Then
                        sMFR_REVISION = sMFR_REVISION.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMFR_REVISION.Length > C_Command.m_iDataLength Then
                        sMFR_REVISION = sMFR_REVISION.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMFR_REVISION = System.Text.Encoding.Default.GetBytes(Reverse(sMFR_REVISION))
                C_Command.m_acCommandDataBytes = acMFR_REVISION
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMFR_REVISION = System.Text.Encoding.ASCII.GetString(acData)
                    sMFR_REVISION = Reverse(sMFR_REVISION.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "9C" through sMFR_LOCATION. On a code-7 read, reply byte 4
    ''' gives the count of text bytes that follow.
    ''' </summary>
    Public Function MFR_LOCATION(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMFR_LOCATION As String, _
            Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_LOCATION"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_LOCATION(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("9C")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMFR_LOCATION.Length < C_Command.m_iDataLength Then
                        sMFR_LOCATION = sMFR_LOCATION.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMFR_LOCATION.Length > C_Command.m_iDataLength Then
                        sMFR_LOCATION = sMFR_LOCATION.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMFR_LOCATION = System.Text.Encoding.Default.GetBytes(Reverse(sMFR_LOCATION))
                C_Command.m_acCommandDataBytes = acMFR_LOCATION
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    ' A count of 3 in byte 4 copies bytes 5, 6 and 7 and nothing beyond them.
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMFR_LOCATION = System.Text.Encoding.ASCII.GetString(acData)
                    sMFR_LOCATION = Reverse(sMFR_LOCATION.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "9D" through sMFR_DATE. The value is handled as plain text
    ''' here, with no date parsing or formatting.
    ''' </summary>
    Public Function MFR_DATE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMFR_DATE As String, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_DATE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_DATE(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("9D")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMFR_DATE.Length < C_Command.m_iDataLength Then
                        sMFR_DATE = sMFR_DATE.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMFR_DATE.Length > C_Command.m_iDataLength Then
                        sMFR_DATE = sMFR_DATE.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMFR_DATE = System.Text.Encoding.Default.GetBytes(Reverse(sMFR_DATE))
                C_Command.m_acCommandDataBytes = acMFR_DATE
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMFR_DATE = System.Text.Encoding.ASCII.GetString(acData)
                    sMFR_DATE = Reverse(sMFR_DATE.Trim)
                End If
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "9E" through sMFR_SERIAL. Writes pad to m_iDataLength and
    ''' reads trim, so trailing spaces a caller meant to keep do not survive the round trip.
    ''' </summary>
    Public Function MFR_SERIAL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMFR_SERIAL As String, _
         Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_SERIAL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_SERIAL(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("9E")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMFR_SERIAL.Length < C_Command.m_iDataLength Then
                        sMFR_SERIAL = sMFR_SERIAL.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMFR_SERIAL.Length > C_Command.m_iDataLength Then
                        sMFR_SERIAL = sMFR_SERIAL.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMFR_SERIAL = System.Text.Encoding.Default.GetBytes(Reverse(sMFR_SERIAL))
                C_Command.m_acCommandDataBytes = acMFR_SERIAL
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMFR_SERIAL = System.Text.Encoding.ASCII.GetString(acData)
                    sMFR_SERIAL = Reverse(sMFR_SERIAL.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "C4" through sCOM_FW_VERSION, using the same reverse-on-write
    ''' and reverse-on-read scheme as the other text commands.
    ''' </summary>
    Public Function COM_FW_VERSION(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sCOM_FW_VERSION As String, _
         Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "COM_FW_VERSION"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCOM_FW_VERSION(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("C4")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sCOM_FW_VERSION.Length < C_Command.m_iDataLength Then
                        sCOM_FW_VERSION = sCOM_FW_VERSION.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sCOM_FW_VERSION.Length > C_Command.m_iDataLength Then
                        sCOM_FW_VERSION = sCOM_FW_VERSION.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acCOM_FW_VERSION = System.Text.Encoding.Default.GetBytes(Reverse(sCOM_FW_VERSION))
                C_Command.m_acCommandDataBytes = acCOM_FW_VERSION
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sCOM_FW_VERSION = System.Text.Encoding.ASCII.GetString(acData)
                    sCOM_FW_VERSION = Reverse(sCOM_FW_VERSION.Trim)
                End If
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "C5" through sMODULE_FW_VERSION. On a code-7 read, the reply
    ''' text replaces whatever the caller passed.
    ''' </summary>
    Public Function MODULE_FW_VERSION(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMODULE_FW_VERSION As String, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MODULE_FW_VERSION"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMODULE_FW_VERSION(0) As Byte
        Dim acData(14) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("C5")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMODULE_FW_VERSION.Length < C_Command.m_iDataLength Then
                        sMODULE_FW_VERSION = sMODULE_FW_VERSION.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMODULE_FW_VERSION.Length > C_Command.m_iDataLength Then
                        sMODULE_FW_VERSION = sMODULE_FW_VERSION.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMODULE_FW_VERSION = System.Text.Encoding.Default.GetBytes(Reverse(sMODULE_FW_VERSION))
                C_Command.m_acCommandDataBytes = acMODULE_FW_VERSION
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMODULE_FW_VERSION = System.Text.Encoding.ASCII.GetString(acData)
                    sMODULE_FW_VERSION = Reverse(sMODULE_FW_VERSION.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "C6" through sMODULE_SERIAL, sharing the length-prefixed,
    ''' reversed string framing of the other text commands.
    ''' </summary>
    Public Function MODULE_SERIAL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMODULE_SERIAL As String, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MODULE_SERIAL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMODULE_SERIAL(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("C6")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMODULE_SERIAL.Length < C_Command.m_iDataLength Then
                        sMODULE_SERIAL = sMODULE_SERIAL.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMODULE_SERIAL.Length > C_Command.m_iDataLength Then
                        sMODULE_SERIAL = sMODULE_SERIAL.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMODULE_SERIAL = System.Text.Encoding.Default.GetBytes(Reverse(sMODULE_SERIAL))
                C_Command.m_acCommandDataBytes = acMODULE_SERIAL
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMODULE_SERIAL = System.Text.Encoding.ASCII.GetString(acData)
                    sMODULE_SERIAL = Reverse(sMODULE_SERIAL.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads text under key "C8" through sMODULE_NAME. With bHaveDataLenByte False no
    ''' length is copied onto the command, but a write still fits the text to m_iDataLength.
    ''' </summary>
    Public Function MODULE_NAME(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sMODULE_NAME As String, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MODULE_NAME"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMODULE_NAME(0) As Byte
        Dim acData(14) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("C8")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If
            If bHaveDataByte Then

                If C_Command.m_iDataLength <> -1 Then
                    If sMODULE_NAME.Length < C_Command.m_iDataLength Then
                        sMODULE_NAME = sMODULE_NAME.PadRight(C_Command.m_iDataLength, " ")
                    ElseIf sMODULE_NAME.Length > C_Command.m_iDataLength Then
                        sMODULE_NAME = sMODULE_NAME.Substring(0, C_Command.m_iDataLength)
                    End If
                End If
                ' Write Data byte according to Data Flash             
                acMODULE_NAME = System.Text.Encoding.Default.GetBytes(Reverse(sMODULE_NAME))
                C_Command.m_acCommandDataBytes = acMODULE_NAME
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("06", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("07", 16) Then
                    Array.Resize(acData, acACKBuffer(4))
                    Array.Copy(acACKBuffer, 5, acData, 0, acACKBuffer(4))
                    sMODULE_NAME = System.Text.Encoding.ASCII.GetString(acData)
                    sMODULE_NAME = Reverse(sMODULE_NAME.Trim)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "A5" with a fixed scale of ten. A write multiplies decMFR_VOUT_MAX
    ''' by 10 and rounds it in place before packing. After an error-free reply the method always
    ''' divides bytes 4 and 5 by 10 into the same argument, whatever sub-function code was passed.
    ''' </summary>
    Public Function MFR_VOUT_MAX(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decMFR_VOUT_MAX As Decimal, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_VOUT_MAX"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_VOUT_MAX(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("A5")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                ' A value of 54.3 becomes 543, sent as 0x1F,0x02 because 543 - 512 = 31. Until the
                ' reply is decoded the caller's variable holds 543, and on an error return it
                ' keeps that scaled value.
                decMFR_VOUT_MAX = Convert.ToInt32(decMFR_VOUT_MAX * 10)
                acMFR_VOUT_MAX(0) = Convert.ToByte(Decimal.Remainder(decMFR_VOUT_MAX, 256))
                acMFR_VOUT_MAX(1) = Convert.ToByte(Int(decMFR_VOUT_MAX / 256))
                C_Command.m_acCommandDataBytes = acMFR_VOUT_MAX
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived

                ' The reply word is divided by ten, so 0x1F,0x02 gives 543 / 10 = 54.3. Because
                ' the decode is unconditional, a successful write also overwrites the argument
                ' with whatever bytes 4 and 5 of the acknowledgement hold.
                decMFR_VOUT_MAX = (acACKBuffer(4) + acACKBuffer(5) * 256) / 10

            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Writes or reads under key "A6" without scaling or a rounding step. After an error-free
    ''' reply, bytes 4 and 5 always replace decMFR_IOUT_MAX, regardless of sub-function code.
    ''' </summary>
    Public Function MFR_IOUT_MAX(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decMFR_IOUT_MAX As Decimal, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_IOUT_MAX"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_IOUT_MAX(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("A6")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then

                acMFR_IOUT_MAX(0) = Convert.ToByte(Decimal.Remainder(decMFR_IOUT_MAX, 256))
                acMFR_IOUT_MAX(1) = Convert.ToByte(Int(decMFR_IOUT_MAX / 256))
                C_Command.m_acCommandDataBytes = acMFR_IOUT_MAX
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived

                decMFR_IOUT_MAX = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "A7" through decMFR_POUT_MAX. It packs the value like the fan
    ''' commands and decodes unconditionally like the other maximum ratings.
    ''' </summary>
    Public Function MFR_POUT_MAX(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decMFR_POUT_MAX As Decimal, _
           Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_POUT_MAX"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_POUT_MAX(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("A7")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                acMFR_POUT_MAX(0) = Convert.ToByte(Decimal.Remainder(decMFR_POUT_MAX, 256))
                acMFR_POUT_MAX(1) = Convert.ToByte(Int(decMFR_POUT_MAX / 256))
                C_Command.m_acCommandDataBytes = acMFR_POUT_MAX
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived

                decMFR_POUT_MAX = acACKBuffer(4) + acACKBuffer(5) * 256

            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "A8" through decMFR_TAMBIENT_MAX. The decode has no sign handling,
    ''' so it never yields a value below 0.
    ''' </summary>
    Public Function MFR_TAMBIENT_MAX(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef decMFR_TAMBIENT_MAX As Decimal, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "MFR_TAMBIENT_MAX"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acMFR_TAMBIENT_MAX(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("A8")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                acMFR_TAMBIENT_MAX(0) = Convert.ToByte(Decimal.Remainder(decMFR_TAMBIENT_MAX, 256))
                acMFR_TAMBIENT_MAX(1) = Convert.ToByte(Int(decMFR_TAMBIENT_MAX / 256))
                C_Command.m_acCommandDataBytes = acMFR_TAMBIENT_MAX
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                decMFR_TAMBIENT_MAX = acACKBuffer(4) + acACKBuffer(5) * 256
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Returns value with its characters in reverse order, so "AB1" becomes "1BA". The text
    ''' commands apply it on the way out and again on the way in, so the two reversals cancel for a
    ''' value that round-trips. Characters are reversed one UTF-16 unit at a time.
    ''' </summary>
    Public Function Reverse(ByVal value As String) As String
        Dim arr As Char() = value.ToCharArray()
        Array.Reverse(arr)
        Return New String(arr)
    End Function

    ''' <summary>
    ''' Writes or reads the command under key "10" as bits. A write packs baWRITE_PROTECT into one
    ''' byte, and sub-function code 1 builds a new eight-bit BitArray from reply byte 4.
    ''' </summary>
    Public Function WRITE_PROTECT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef baWRITE_PROTECT As BitArray, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "WRITE_PROTECT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acWRITE_PROTECT(0) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("10")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If


            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                Dim aAcProtect(0) As Byte
                ' The caller's BitArray must be non-Nothing when bHaveDataByte is True. With only
                ' bit 6 set, it is sent as 0x40.
                baWRITE_PROTECT.CopyTo(aAcProtect, 0)
                acWRITE_PROTECT(0) = aAcProtect(0)
                C_Command.m_acCommandDataBytes = acWRITE_PROTECT
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    Dim acStatu(0) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 1)
                    baWRITE_PROTECT = New BitArray(acStatu)
                End If
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends the command under key "11" with no payload by default and reads nothing back. An empty
    ''' return means neither the exchange nor the device reported an error.
    ''' </summary>
    Public Function STORE_DEFAULT_ALL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, _
         Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STORE_DEFAULT_ALL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("11")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
            End If

        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends the command under key "12" and only checks the reply for transport and device errors.
    ''' </summary>
    Public Function RESTORE_DEFAULT_ALL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, _
         Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "RESTORE_DEFAULT_ALL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("12")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends under key "15" and reports only transport and device errors. Like the other store and
    ''' restore-all methods, it takes no value argument.
    ''' </summary>
    Public Function STORE_USER_ALL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STORE_USER_ALL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("15")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends under key "16". A non-zero reply byte 3 is returned as the device error text, and
    ''' nothing else in the reply is used.
    ''' </summary>
    Public Function RESTORE_USER_ALL(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, _
       Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "RESTORE_USER_ALL"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("16")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads a one-byte code under key "13" as a hex string. Code 1 reads reply byte 4
    ''' back into sSTORE_DEFAULT_CODE.
    ''' </summary>
    Public Function STORE_DEFAULT_CODE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sSTORE_DEFAULT_CODE As String, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STORE_DEFAULT_CODE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acSTORE_DEFAULT_CODE(0) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("13")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                ' A non-hex string throws a FormatException here, before the lock-held send.
                acSTORE_DEFAULT_CODE(0) = Convert.ToByte(sSTORE_DEFAULT_CODE, 16)
                C_Command.m_acCommandDataBytes = acSTORE_DEFAULT_CODE
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    ' The code comes back as two upper-case hex digits, so 0x0B reads as "0B".
                    sSTORE_DEFAULT_CODE = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Same exchange as STORE_DEFAULT_CODE under key "14", with a hex-string write and a code-1
    ''' read of reply byte 4.
    ''' </summary>
    Public Function RESTORE_DEFAULT_CODE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sRESTORE_DEFAULT_CODE As String, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "RESTORE_DEFAULT_CODE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acRESTORE_DEFAULT_CODE(0) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("14")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                acRESTORE_DEFAULT_CODE(0) = Convert.ToByte(sRESTORE_DEFAULT_CODE, 16)
                C_Command.m_acCommandDataBytes = acRESTORE_DEFAULT_CODE
            End If
            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    sRESTORE_DEFAULT_CODE = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads a one-byte code under key "17" as a hex string, with the same parse and X2
    ''' read-back as the other code methods.
    ''' </summary>
    Public Function STORE_USER_CODE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef sSTORE_USER_CODE As String, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "STORE_USER_CODE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acSTORE_USER_CODE(0) As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("17")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                acSTORE_USER_CODE(0) = Convert.ToByte(sSTORE_USER_CODE, 16)
                C_Command.m_acCommandDataBytes = acSTORE_USER_CODE
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("00", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("01", 16) Then
                    sSTORE_USER_CODE = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "18". This method names its sub-function parameter cSubFuncCode,
    ''' but codes 0 and 1 behave as in the other code methods.
    ''' </summary>
    Public Function RESTORE_USER_CODE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef sRESTORE_USER_CODE As String, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "RESTORE_USER_CODE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acRESTORE_USER_CODE(0) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("18")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                acRESTORE_USER_CODE(0) = Convert.ToByte(sRESTORE_USER_CODE, 16)
                C_Command.m_acCommandDataBytes = acRESTORE_USER_CODE
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If cSubFuncCode = Convert.ToByte("00", 16) Then
                ElseIf cSubFuncCode = Convert.ToByte("01", 16) Then
                    sRESTORE_USER_CODE = (acACKBuffer(4)).ToString("X2")
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "D4". For sub-function code 3, bytes 4 and 5 become a 16-bit BitArray in
    ''' baREAD_SLOT_STATUS, low byte first.
    ''' </summary>
    Public Function READ_SLOT_STATUS(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef baREAD_SLOT_STATUS As BitArray, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = "READ_SLOT_STATUS"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("D4")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If cSubFuncCode = Convert.ToByte("02", 16) Then
                ElseIf cSubFuncCode = Convert.ToByte("03", 16) Then
                    Dim acStatu(1) As Byte
                    Array.Copy(acACKBuffer, 4, acStatu, 0, 2)
                    ' Bytes 0x00,0x01 set only bit 8, the lowest bit of the second byte.
                    baREAD_SLOT_STATUS = New BitArray(acStatu)
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads a combined status block under key "DC". For sub-function code 7 it fills a 16-bit
    ''' word, seven one-byte BitArrays and three 16-bit readings from fixed reply offsets; code 6
    ''' and other codes leave all three outputs alone. The baStatus and iRead arrays are written
    ''' element by element, so the caller must pass arrays with at least 7 and 3 elements.
    ''' </summary>
    Public Function GET_MODULE_STATUS(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef baStatus_Word As BitArray, _
        ByRef baStatus() As BitArray, ByRef iRead() As Decimal, Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = ""
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            sFunctionName = "GET_MODULE_STATUS"
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("DC")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If cSubFuncCode = Convert.ToByte("06", 16) Then
                ElseIf cSubFuncCode = Convert.ToByte("07", 16) Then
                    Dim acStatus(1) As Byte
                    ' Byte 4 is skipped here, so the word comes from bytes 5 and 6.
                    Array.Copy(acACKBuffer, 5, acStatus, 0, 2)
                    baStatus_Word = New BitArray(acStatus)

                    Dim acMBStatus(0) As Byte
                    Dim i As Integer
                    ' Entry i comes from byte 7 + i, so the seven entries cover bytes 7 to 13.
                    ' Each BitArray copies its byte, so reusing acMBStatus across iterations does
                    ' not link the entries.
                    For i = 0 To 6
                        Array.Copy(acACKBuffer, 7 + i, acMBStatus, 0, 1)
                        baStatus(i) = New BitArray(acMBStatus)
                    Next i

                    For i = 0 To 2
                        ' Reading i uses bytes 14 + 2i and 15 + 2i. For i = 0 that is bytes 14 and
                        ' 15, and for i = 2 it is bytes 18 and 19, so the block ends at byte 19.
                        iRead(i) = acACKBuffer(14 + i * 2) + acACKBuffer(15 + i * 2) * 256
                    Next i

                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Sends the command under key "30" with a two-byte payload that names another command and
    ''' carries a read or write flag. bHaveDataLenByte and bHaveDataByte both default to True. For
    ''' sub-function code 8 the reply fills iCoefficients with two 16-bit values and one byte, so
    ''' the array must already have at least three elements.
    ''' </summary>
    Public Function COEFFICIENTS(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByVal sCmdID As String, ByRef iCoefficients() As Decimal, ByVal isWrite As Boolean, _
       Optional ByVal bHaveDataLenByte As Boolean = True, Optional ByVal bHaveDataByte As Boolean = True) As String

        Dim sFunctionName As String = ""
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCoefficients() As Byte

        SyncLock g_C_LockCommand
            sFunctionName = "COEFFICIENTS"
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("30")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            ' The command set translates sCmdID to a hex code, and an empty result ends the call
            ' with the ID in the error text. The C_Command fields have already been stamped by
            ' then, but nothing is sent.
            Dim sCmdCode As String = pIO.C_CommandSet.Delta_TED_GetCmdCode(sCmdID)
            If sCmdCode = "" Then
                Return sFunctionName & " : " & sCmdID & vbCrLf & "Command Not Support."
            End If
            ' The code string is parsed in base 16, so "A5" becomes 165 as the first data byte. A
            ' code above "FF" throws an OverflowException.
            Dim R_cAddr As Byte = Convert.ToByte(sCmdCode, 16)
            Dim cR_W As Byte
            ' isWrite False sends 0x01 and True sends 0x00. The flag does not change how the reply
            ' is decoded.
            If isWrite = False Then
                cR_W = Convert.ToByte("01", 16)
            Else
                cR_W = Convert.ToByte("00", 16)
            End If

            If bHaveDataLenByte = True Then
                ' The length is the fixed two-byte payload, not m_iDataLength.
                C_Command.m_cDataLength = 2
            End If
            ReDim acCoefficients(1)
            If bHaveDataByte = True Then
                acCoefficients(0) = R_cAddr
                acCoefficients(1) = cR_W
                C_Command.m_acCommandDataBytes = acCoefficients
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else

                acACKBuffer = pIO.acACKReceived
                If cSubFuncCode = Convert.ToByte("08", 16) Then
                    ' Offsets start at byte 5, skipping byte 4. Bytes 0x10,0x27,0xE8,0x03,0x02 in
                    ' positions 5 to 9 give 10000, 1000 and 2.
                    iCoefficients(0) = (acACKBuffer(5) + acACKBuffer(6) * 256)
                    iCoefficients(1) = (acACKBuffer(7) + acACKBuffer(8) * 256)
                    iCoefficients(2) = CInt(acACKBuffer(9))
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends the command under key "04" with one data byte built from iOutputNo. bHaveDataByte
    ''' defaults to True, and nothing is decoded from the reply.
    ''' </summary>
    Public Function PHASE(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByVal iOutputNo As Integer, _
        Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = True) As String

        Dim sFunctionName As String = "PHASE"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer
        Dim C_Command As C_Command
        Dim acPhase(0) As Byte

        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("04")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            If bHaveDataByte = True Then
                ' The byte is zero-based, so output 1 sends 0 and output 3 sends 2. CByte throws
                ' an OverflowException for an iOutputNo below 1 or above 256.
                acPhase(0) = CByte(iOutputNo - 1)
                C_Command.m_acCommandDataBytes = acPhase
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Writes or reads under key "D0". A write rounds current in place and sends it little-endian,
    ''' and sub-function code 3 copies the reply word back.
    ''' </summary>
    Public Function PFC_IIN_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef current As Decimal, _
     Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String
        Dim sFunctionName As String = "PFC_IIN_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCurrent(1) As Byte
        SyncLock g_C_LockCommand
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("D0")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                current = Convert.ToInt32(current)
                acCurrent(0) = Convert.ToByte(Decimal.Remainder(current, 256))
                acCurrent(1) = Convert.ToByte(Int(current / 256))
                C_Command.m_acCommandDataBytes = acCurrent
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    current = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg

    End Function

    ''' <summary>
    ''' Same as PFC_IIN_LIMIT under key "D1". A value of 2000 is sent as 0xD0,0x07.
    ''' </summary>
    Public Function PFC_IOUT_LIMIT(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal AddcSubFuncCoder As Byte, ByRef current As Decimal, _
     Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String
        Dim sFunctionName As String = "PFC_IOUT_LIMIT"
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte
        Dim acCurrent(1) As Byte
        SyncLock g_C_LockCommand

            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("D1")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If

            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = AddcSubFuncCoder
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataByte = True Then
                current = Convert.ToInt32(current)
                acCurrent(0) = Convert.ToByte(Decimal.Remainder(current, 256))
                acCurrent(1) = Convert.ToByte(Int(current / 256))
                C_Command.m_acCommandDataBytes = acCurrent
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If AddcSubFuncCoder = Convert.ToByte("02", 16) Then
                ElseIf AddcSubFuncCoder = Convert.ToByte("03", 16) Then
                    current = acACKBuffer(4) + acACKBuffer(5) * 256
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Sends the command under key "FE" with two data bytes, a mode and an address, and decodes
    ''' nothing. bHaveDataByte defaults to True. When a length byte is requested, the length comes
    ''' from the command's m_iDataLength.
    ''' </summary>
    Public Function NON_PMBUS_CTRL_ADDR_ADAPTER(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decMODE As Decimal, ByRef decADDR_ADAPTER As Decimal, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = True) As String

        Dim sFunctionName As String = ""
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command

        SyncLock g_C_LockCommand
            sFunctionName = "NON_PMBUS_CTRL_ADDR_ADAPTER"
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("FE")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte
            If bHaveDataLenByte = True Then
                C_Command.m_cDataLength = C_Command.m_iDataLength
            End If

            Dim acData() As Byte
            If bHaveDataByte = True Then
                ReDim acData(1)
                ' The mode's decimal text is prefixed with "0" and parsed as hex, so its digits
                ' are read in base 16: 3 sends 3, but 10 becomes "010" and sends 16. A sign or a
                ' decimal separator, as in the text of 3.0, throws a FormatException, and 100
                ' becomes "0100", which overflows a byte.
                acData(0) = Convert.ToByte("0" + decMODE.ToString, 16)
                ' The address is converted numerically, rounding to the nearest whole value with
                ' halves going to even. Values above 255 throw an OverflowException.
                acData(1) = Convert.ToByte(decADDR_ADAPTER)
                C_Command.m_acCommandDataBytes = acData
            End If

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            End If
        End SyncLock
        Return sErrorMsg
    End Function

    ''' <summary>
    ''' Reads under key "FF". For sub-function code 0x0D it copies reply byte 4 into decADDR_MASTER
    ''' and byte 5 into decADDR_ADAPTER, each as a value from 0 to 255. Other codes leave both
    ''' arguments unchanged.
    ''' </summary>
    Public Function NON_PMBUS_READ_ADDR(ByVal cAddr As Byte, ByVal cFuncCode As Byte, ByVal cSubFuncCode As Byte, ByRef decADDR_MASTER As Decimal, ByRef decADDR_ADAPTER As Decimal, _
          Optional ByVal bHaveDataLenByte As Boolean = False, Optional ByVal bHaveDataByte As Boolean = False) As String

        Dim sFunctionName As String = ""
        Dim sErrorMsg As String = ""
        Dim iRet As Integer = 0
        Dim C_Command As C_Command
        Dim acACKBuffer() As Byte

        SyncLock g_C_LockCommand
            sFunctionName = "NON_PMBUS_READ_ADDR"
            C_Command = pIO.C_CommandSet.Delta_TED_FindCommand("FF")
            If IsNothing(C_Command) = True Then
                Return sFunctionName & vbCrLf & "Command Not Support."
            End If
            C_Command.m_cAddr = cAddr
            C_Command.m_cFuncCode = cFuncCode
            C_Command.m_cSubFuncCode = cSubFuncCode
            C_Command.m_bHaveDataLenByte = bHaveDataLenByte
            C_Command.m_bHaveDataByte = bHaveDataByte

            iRet = pIO.Delta_TED_SendCMDAndGetACK(C_Command)

            If iRet <> C_IO.MsgAckType.GET_ACK_NO_ERROR Then
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iRet)
                Return sErrorMsg
            End If
            If pIO.acACKReceived(3) <> &H0 Then
                'have generator error code 
                sErrorMsg = sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return sErrorMsg
            Else
                acACKBuffer = pIO.acACKReceived
                If cSubFuncCode = Convert.ToByte("0D", 16) Then
                    decADDR_MASTER = CInt(acACKBuffer(4))
                    decADDR_ADAPTER = CInt(acACKBuffer(5))
                End If
            End If
        End SyncLock
        Return sErrorMsg
    End Function


#End Region

End Class
