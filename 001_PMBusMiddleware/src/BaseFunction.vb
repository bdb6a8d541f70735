' Builds device address commands as BaseCommand objects, sends each through the shared C_IO link
' and checks its acknowledgement. Both methods fill the command fields, send under the global
' command lock, then return an error text, or an empty string on success. The acknowledgement is
' read from pIO.acACKReceived after the send, so it has to be read while the lock is still held.
Imports Microsoft.VisualBasic.FileIO

Public Class BaseFunction

    ''' <summary>
    ''' Link passed in by the constructor; every command and its acknowledgement go through it.
    ''' </summary>
    Private pIO As C_IO


#Region " Property "
#End Region

#Region " SET : C_Configure Com Port Info (szConfig) "
#End Region

#Region " Constructor "
    Sub New(ByRef refIO As C_IO)
        pIO = refIO
    End Sub
#End Region

    ''' <summary>
    ''' Sends the mode and adapter address as two data bytes and returns "" on success, otherwise
    ''' the function name, a line break and the error text. The ByRef arguments are only read here.
    ''' </summary>
    Public Function CTRL_ADDR_ADAPTER(ByVal cAddr As Byte, _
                                      ByVal cFuncCode As Byte, _
                                      ByVal cSubFuncCode As Byte, _
                                      ByRef decMODE As Decimal, _
                                      ByRef decADDR_ADAPTER As Decimal, _
                                      Optional ByVal bHaveDataLenByte As Boolean = False, _
                                      Optional ByVal bHaveDataByte As Boolean = True) As String

        Const CST_FUNCTION_NAME As String = "CTRL_ADDR_ADAPTER"

        Dim ss As String = ""

        ' Holding g_C_LockCommand from the send until the acknowledgement is read keeps another
        ' caller from overwriting acACKReceived in between; the early Returns still release the
        ' lock.
        SyncLock g_C_LockCommand

            Dim objBaseCmd As New BaseCommand

            objBaseCmd.m_cAddr = cAddr
            objBaseCmd.m_cFuncCode = cFuncCode
            objBaseCmd.m_cSubFuncCode = cSubFuncCode
            objBaseCmd.m_bHaveDataLenByte = bHaveDataLenByte
            objBaseCmd.m_bHaveDataByte = bHaveDataByte
            objBaseCmd.m_sCommandID = CST_FUNCTION_NAME

            If bHaveDataLenByte = True Then
            End If

            If bHaveDataByte = True Then
                'Byte 0 MODE, Byte 1 ADAPTER ADDR
                Dim byCmdDataBytes(1) As Byte
                ' The decimal digits of decMODE are read as hexadecimal, so decMODE = 12 gives
                ' "012", parsed as 0x12 = 18.
                byCmdDataBytes(0) = Convert.ToByte("0" & decMODE.ToString(), 16)
                ' Convert.ToByte rounds the decimal and throws OverflowException outside 0 to 255.
                byCmdDataBytes(1) = Convert.ToByte(decADDR_ADAPTER)
                objBaseCmd.m_acCommandDataBytes = byCmdDataBytes
            End If

            Dim sFunctionName As String = CST_FUNCTION_NAME

            'Call Delta_TED_SendCMDAndGetACK
            Dim iReturnStatus As Integer = pIO.Delta_TED_SendCMDAndGetACK(objBaseCmd, 0, -1)
            ' A nonzero status converts to True and means the send or acknowledgement failed.
            If iReturnStatus Then
                ss &= sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iReturnStatus)
                Return ss
            End If

            ' Nothing for a Byte is 0, so a nonzero byte 3 is taken as a device error code and
            ' passed on as two hex digits.
            If pIO.acACKReceived(3) <> Nothing Then
                ss &= sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return ss
            End If

        End SyncLock

        Return ss

    End Function

    ''' <summary>
    ''' Sends the read-address command without data bytes; only for sub-function 0x0D are
    ''' acknowledgement bytes 4 and 5 copied into the two outputs, which otherwise keep their
    ''' incoming values.
    ''' </summary>
    Public Function READ_ADDR(ByVal cAddr As Byte, _
                          ByVal cFuncCode As Byte, _
                          ByVal cSubFuncCode As Byte, _
                          ByRef decADDR_MASTER As Decimal, _
                          ByRef decADDR_ADAPTER As Decimal, _
                          Optional ByVal bHaveDataLenByte As Boolean = False, _
                          Optional ByVal bHaveDataByte As Boolean = False) As String

        Const CST_FUNCTION_NAME As String = "READ_ADDR"

        Dim ss As String = ""

        SyncLock g_C_LockCommand

            Dim objBaseCmd As New BaseCommand

            objBaseCmd.m_cAddr = cAddr
            objBaseCmd.m_cFuncCode = cFuncCode
            objBaseCmd.m_cSubFuncCode = cSubFuncCode
            objBaseCmd.m_bHaveDataLenByte = bHaveDataLenByte
            objBaseCmd.m_bHaveDataByte = bHaveDataByte
            objBaseCmd.m_sCommandID = CST_FUNCTION_NAME

            Dim sFunctionName As String = CST_FUNCTION_NAME

            'Call Delta_TED_SendCMDAndGetACK
            Dim iReturnStatus As Integer = pIO.Delta_TED_SendCMDAndGetACK(objBaseCmd, 0, -1)
            If iReturnStatus Then
                ss &= sFunctionName & vbCrLf & pIO.Delta_TED_GetErrorMsg(iReturnStatus)
                Return ss
            End If

            If pIO.acACKReceived(3) <> Nothing Then
                ss &= sFunctionName & vbCrLf & pIO.Delta_TED_GetGeneratorErrorMsg(pIO.acACKReceived(3).ToString("X2"))
                Return ss
            Else

                Dim byACK() As Byte
                byACK = pIO.acACKReceived

                If cSubFuncCode = Convert.ToByte("0D", 16) Then
                    decADDR_MASTER = CInt(byACK(4))
                    decADDR_ADAPTER = CInt(byACK(5))
                End If

            End If
        End SyncLock

        Return ss

    End Function

End Class
