' Runs a command-and-acknowledge exchange over one serial port. A command's bytes are written out,
' and then the caller polls a shared flag until the receive handler has stored a reply. The
' reply's last two bytes are then checked against a CRC-16 of the bytes before them. Incoming data
' is read in chunks under a shared lock: a chunk whose third byte is 0x09 is raised as an event,
' and any other chunk becomes the pending acknowledgement. In simulation mode the simulator takes
' the place of the wire, and in monitor mode each chunk sent or received is also passed to a
' monitor.
Imports System
Imports System.IO.Ports
Imports System.Text
Imports System.Collections.Generic
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.FileIO
Public Class C_IO
    Public MEG2K1X1Function As New PMBusFunction(Me)
    Public baseFunction As New BaseFunction(Me)
    '*******************console mode
    Public C_CommandSet As C_CommandSet = New C_CommandSet
#Region "Class Data IO/ComPort"
    ''' <summary>
    ''' Extra attempts after the first one, so a value of 2 means the command is sent at most three
    ''' times.
    ''' </summary>
    Private iResendCommandTimes As Int32 = 2
    ''' <summary>
    ''' Default acknowledgement wait in milliseconds, used when a caller passes zero or less; it is
    ''' polled in 100 ms steps, so 3000 gives 30 polls.
    ''' </summary>
    Private iAckWatingTimeOut As Int32 = 3000
    ''' <summary>
    ''' WithEvents lets ComPort_DataReceived handle this port's DataReceived event.
    ''' </summary>
    Private WithEvents C_COMPort As New System.IO.Ports.SerialPort()
    Private acComBuffer As Byte() = New Byte() {}
#End Region
#Region "Events of C_IO"
    ''' <summary>
    ''' Raised from AcKProcess for incoming chunks whose third byte is 0x09.
    ''' </summary>
    Public Event EventReceived(ByVal C_EVENT As C_Event)
#End Region
    Public Enum MsgAckType
        GET_ACK_NO_ERROR = 0
        ACK_PACKET_CRC_ERROR = IO_ERROR_CODE.ACK_CRC_Error
    End Enum
#Region "Constructers Of C_IO"
    ''' <summary>
    ''' Sets the port to 9600 baud, 8 data bits, no parity and one stop bit. It then loads the
    ''' command set for the current model and creates the mode helpers that the global flags ask
    ''' for.
    ''' </summary>
    Public Sub New()
        With C_COMPort
            .BaudRate = 9600
            .Parity = Parity.None
            .DataBits = 8
            .StopBits = StopBits.One
            .RtsEnable = True
            ' Code page 28591 (ISO-8859-1) maps each byte value to exactly one character, so
            ' string-based reads keep the raw bytes unchanged.
            .Encoding = Encoding.GetEncoding(28591)
            .ReadTimeout = 5000
            .ReadBufferSize = 10240
        End With
        C_CommandSet.Delta_TED_LoadCommandFromXML(sModel_Name)

        m_manage = New ManageMode()

        ' These helpers exist only when their flag is set, and the send and receive paths check
        ' the same flags before using them.
        If (IS_SIMULATION_MODE) Then m_simulation = New SimulationMode(Me)
        If (IS_MONITOR_MODE) Then m_monitor = New MonitorMode()

    End Sub
#End Region

#Region "Command Process"
    Public ReadOnly Property IsDeveloperMode() As Boolean
        Get
            Return IS_DEVELOPER_MODE
        End Get
    End Property

    ''' <summary>
    ''' Each attempt sends the command and then polls every 100 ms for the acknowledgement, stopping
    ''' early only when one arrives with a valid CRC. With the defaults (ReSendTimes -1,
    ''' WaitMiliSeconds 0), there are three sends, each followed by up to 30 polls.
    ''' </summary>
    Public Function Delta_TED_SendCMDAndGetACK(ByRef C_CMD As BaseCommand, Optional ByVal WaitMiliSeconds As Integer = 0, Optional ByVal ReSendTimes As Integer = -1) As Integer
        Dim intResult As Integer = 0
        Dim intTry As Integer = 0
        If WaitMiliSeconds <= 0 Then WaitMiliSeconds = iAckWatingTimeOut

        Dim iResendCommandTimesFix As Integer
        If ReSendTimes < 0 Then
            iResendCommandTimesFix = iResendCommandTimes
        Else
            iResendCommandTimesFix = ReSendTimes
        End If

        Dim Max As Integer
        For tryCount As Integer = 0 To iResendCommandTimesFix
            intResult = Delta_TED_SendCommand(C_CMD)
            If intResult = 0 Then
                intTry = 0
                ' The division yields a Double, and assigning it to an Integer rounds to the
                ' nearest even number, so both 150 and 250 ms give 2 polls.
                Max = WaitMiliSeconds / 100   '设置等待次数
                ' The flag is set by the receive handler, which runs on the port's event thread.
                ' In simulation mode it is already set, because the send called the handler
                ' directly.
                Do While (m_bACKIsReceived = False And intTry < Max)
                    intTry = intTry + 1
                    Sleep(100)
                Loop
                If m_bACKIsReceived Then
                    If (m_bCheckCRC(acACKReceived) = True) Then
                        Exit For
                    End If
                End If
            End If
        Next
        ' Unless the last send failed, the result comes from the ACK state left after the last
        ' pass, not from any single pass.
        If intResult <> 0 Then
            ' The send's own error code is returned as it is.
        ElseIf (m_bACKIsReceived = False) Then
            intResult = PMBus_Middleware.IO_ERROR_CODE.ACK_No_Respond
        ElseIf (m_bCheckCRC(acACKReceived) = False) Then
            intResult = PMBus_Middleware.IO_ERROR_CODE.ACK_CRC_Error
        End If

        Return intResult
    End Function

    ''' <summary>
    ''' Returns 0 after writing, or COM_PORT_CLOSED if the port is not open. Unread input and the
    ''' acknowledgement flag are cleared before writing, so a reply left over from an earlier
    ''' command cannot be taken for this one. A copy of the bytes sent is kept in acCMDSent.
    ''' </summary>
    Public Function Delta_TED_SendCommand(ByVal C_Command As BaseCommand) As Integer
        Dim intResult As Integer = 0
        Try
            If (C_COMPort.IsOpen = False) Then

                intResult = PMBus_Middleware.IO_ERROR_CODE.COM_PORT_CLOSED

            Else
                C_COMPort.ReadExisting()
                m_bACKIsReceived = False
                sLastCommandID = C_Command.m_sCommandID
                C_COMPort.RtsEnable = True
                Dim acCommand As Byte() = C_Command.m_acCommandBytes
                If (IS_MONITOR_MODE) Then m_monitor.ComPortWrite(C_Command)
                If (IS_SIMULATION_MODE) Then
                    m_simulation.ComPortWrite(C_Command, C_CommandSet)
                    ' No real DataReceived event occurs in simulation mode, so the handler is
                    ' called here to deliver the simulated reply.
                    ComPort_DataReceived(Nothing, Nothing)
                Else
                    C_COMPort.Write(acCommand, 0, acCommand.Length)
                End If
                ReDim acCMDSent(acCommand.Length - 1)
                Array.Copy(acCommand, 0, acCMDSent, 0, acCommand.Length)
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, "_SendCommand()")
            Throw ex
        End Try
        Return intResult
    End Function
    ''' <summary>
    ''' Looks up the description by EID in the loaded error-code table; an ID that is not in the
    ''' table gives "Error : Unknown Error Code.".
    ''' </summary>
    Public Function Delta_TED_GetGeneratorErrorMsg(ByVal sID As String) As String
        Dim strResult As String = "Error : "
        Dim dRow As DataSet_E.ErrorCodeRow
        dRow = C_CommandSet.DS.ErrorCode.FindByEID(sID)

        If (dRow Is Nothing = False) Then
            strResult &= dRow.EDesc
        Else
            strResult &= "Unknown Error Code."
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Success replaces the "Error : " prefix, while every other code keeps the prefix and adds its
    ''' text.
    ''' </summary>
    Public Function Delta_TED_GetErrorMsg(ByVal iID As Integer) As String
        Dim strResult As String = "Error : "
        Select Case iID
            Case PMBus_Middleware.IO_ERROR_CODE.SECCESS
                strResult = "Success."
            Case PMBus_Middleware.IO_ERROR_CODE.COM_PORT_CLOSED
                strResult &= "Com Port Is Closed."
            Case PMBus_Middleware.IO_ERROR_CODE.COM_PORT_WRITE_ERROR
                strResult &= "Write Data to Com Port Error."
            Case PMBus_Middleware.IO_ERROR_CODE.ACK_CRC_Error
                strResult &= "Ack Packet CRC Error."
            Case PMBus_Middleware.IO_ERROR_CODE.ACK_No_Respond
                strResult &= "Ack Packet Not Respond."
            Case Else
                strResult &= "Unknown Error Code."
        End Select
        Return strResult
    End Function

#End Region
#Region "Event"
    Private sLastCommandID As String = ""
    ''' <summary>
    ''' Cleared only by Delta_TED_SendCommand and set only by AcKProcess, so it marks whether a
    ''' reply has come in since the last send.
    ''' </summary>
    Public m_bACKIsReceived As Boolean = False
    Public acACKReceived As Byte()
    Public acCMDSent As Byte()
    ''' <summary>
    ''' Holds g_C_LockComPort while reading. After an initial 100 ms wait, each pass reads whatever
    ''' is buffered and hands that chunk to AcKProcess as one whole frame.
    ''' </summary>
    Private Sub ComPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) _
                    Handles C_COMPort.DataReceived
        SyncLock (g_C_LockComPort)
            Try
                Dim iLength As Integer
                ' If no bytes are buffered, this 19-byte array is what the simulator receives in
                ' simulation mode before AcKProcess parses it.
                Dim acMByte() As Byte = New Byte(18) {}
                Dim lstACMByte As New List(Of Byte)

                Sleep(100)

                If C_COMPort.IsOpen = False Then Exit Sub

                Do Until (C_COMPort.BytesToRead <= 0)
                    Sleep(100)
                    If C_COMPort.IsOpen = False Then Exit Sub

                    iLength = C_COMPort.BytesToRead
                    ReDim acMByte(iLength - 1)
                    C_COMPort.Read(acMByte, 0, iLength)
                    AcKProcess(acMByte)
                    Sleep(100)
                Loop
                If (IS_SIMULATION_MODE) Then
                    m_simulation.ComPortRead(acMByte)
                    AcKProcess(acMByte)
                End If


            Catch ex As Exception
            End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' An event chunk is laid out as address, function code, sub-function code, error code and
    ''' device address, then two data bytes and two CRC bytes, which is nine bytes read. Only the
    ''' first non-event chunk after a send is kept as the acknowledgement. The monitor receives
    ''' every chunk.
    ''' </summary>
    Private Sub AcKProcess(ByVal acMByte() As Byte)
        Dim C_EVENT As New C_Event()
        Dim acDataByte() As Byte
        Dim acCrcByte() As Byte
        '968c000000630911005e2168144405040c
        '01 00 00 02 50 09 11 00 02 8f 58 00 10 14 00 00 45 c8
        If (acMByte(2) = Convert.ToByte("09", 16)) Then            '传入格式：ID码
            C_EVENT.m_cAddr = acMByte(0)
            C_EVENT.m_cFuncCode = acMByte(1)
            C_EVENT.m_cSubFuncCode = acMByte(2)
            C_EVENT.m_cErrCode = acMByte(3)
            C_EVENT.m_cDeviceAddr = acMByte(4)

            acDataByte = New Byte(1) {}
            acCrcByte = New Byte(1) {}
            Array.Copy(acMByte, 5, acDataByte, 0, 2)
            Array.Copy(acMByte, 7, acCrcByte, 0, 2)

            C_EVENT.m_acDataBytes = acDataByte
            C_EVENT.m_acCrcBytes = acCrcByte

            RaiseEvent EventReceived(C_EVENT)
        Else                                                       '若接收一般格式（非Event请求）
            If m_bACKIsReceived = False Then
                ReDim acACKReceived(acMByte.Length - 1)
                Array.Copy(acMByte, 0, acACKReceived, 0, acMByte.Length)
                m_bACKIsReceived = True
            End If
        End If

        If (IS_MONITOR_MODE) Then m_monitor.ComPortRead(acMByte)
    End Sub
    Private m_simulation As SimulationMode
    Private m_monitor As MonitorMode
    Private m_manage As ManageMode
#End Region


#Region "Change COM Port Properites"
    Public Function Delta_TED_GetActivePorts() As String()
        Return System.IO.Ports.SerialPort.GetPortNames()
    End Function
    ''' <summary>
    ''' Changing the name closes an open port and reopens it under the new name, which is
    ''' upper-cased and trimmed, so " com3 " becomes "COM3".
    ''' </summary>
    Public Property m_sPortName() As String
        Get
            Return C_COMPort.PortName
        End Get
        Set(ByVal Value As String)
            Dim bIsOpen As Boolean = C_COMPort.IsOpen

            If (C_COMPort.IsOpen = True) Then
                C_COMPort.Close()
            End If

            C_COMPort.PortName = Value.ToUpper().Trim()

            If (bIsOpen = True) Then
                C_COMPort.Open()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Opens under g_C_LockCommand and discards both buffers, so stale bytes are not read as a
    ''' reply. Failures are re-thrown as a new exception that carries only the message.
    ''' </summary>
    Public Sub Delta_TED_OpenComPort()
        Try
            SyncLock (g_C_LockCommand)
                If Me.C_COMPort.IsOpen = False Then
                    C_COMPort.Open()
                    C_COMPort.DiscardInBuffer()
                    C_COMPort.DiscardOutBuffer()
                End If
            End SyncLock
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub Delta_TED_CloseComPort()
    SyncLock (g_C_LockCommand)
        Try
            If C_COMPort.IsOpen Then C_COMPort.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End SyncLock
    End Sub

    Public ReadOnly Property m_bIsComPortOpen() As Boolean
        Get
            Return C_COMPort.IsOpen
        End Get
    End Property

    ''' <summary>
    ''' Values under 100 are raised to 100, so there is always at least one 100 ms poll; for
    ''' example, 50 becomes 100, which gives one poll.
    ''' </summary>
    Public Property m_iAckWatingTimeOut() As Integer
        Get
            Return iAckWatingTimeOut
        End Get
        Set(ByVal Value As Integer)
            If Value < 100 Then
                Value = 100
            End If
            iAckWatingTimeOut = Value
        End Set
    End Property

    ''' <summary>
    ''' The last two bytes are the CRC, and the CRC-16 is computed over all bytes before them; for a
    ''' 9-byte frame that is bytes 0 to 6, compared with bytes 7 and 8. The first two bytes from
    ''' BitConverter are compared in order, which on a little-endian machine means low byte first.
    ''' </summary>
    Public Function m_bCheckCRC(ByVal acInputs As Byte()) As Boolean
        Dim bIsCRCCorrect As Boolean = False
        Dim acData(acInputs.Length - 3) As Byte
        Dim acCrc(1) As Byte
        Array.Copy(acInputs, 0, acData, 0, acInputs.Length - 2)
        Array.Copy(acInputs, acInputs.Length - 2, acCrc, 0, 2)
        Dim acCrcCalc As Byte() = BitConverter.GetBytes(ComputeCrc16(acData))
        If acCrcCalc(0) = acCrc(0) And acCrcCalc(1) = acCrc(1) Then
            bIsCRCCorrect = True
        End If
        Return bIsCRCCorrect
    End Function
#End Region

End Class
