' Exposes one function per device command. Each sends the adapter address parsed from the
' hexadecimal text sAdapAddr, the constant &H80 and an operation code to g_GW.MEG2K1X1Function,
' then returns HandleResult's integer for the status text that comes back. Reads use &H3 and hand
' the value back through the ByRef argument, decimal writes use &H2, string reads and writes use
' &H7 and &H6, PAGE and PHASE use &H0, and the coefficient call uses &H8. GlobalMethod keeps a
' private instance to re-send PAGE and PHASE when a dialog closes.
Imports System.Windows.Forms

Public Class AppCmdSetMulti
    Inherits AppCmdSet
    Implements AppCmdSetPFC

    Public Sub New()
        MyBase.New()
    End Sub

#Region "PMBusCommands Declarations"

    ''' <summary>
    ''' Application.DoEvents lets pending window messages run before this call, and no other
    ''' function here does it. isWrite is passed through unchanged, so this one function serves both
    ''' directions, while the other commands come as separate _R and _W pairs.
    ''' </summary>
    Public Function COEFFICIENTS_READ_VIN(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        ' Convert.ToByte with base 16 turns text such as 5A into 90. Non-hexadecimal text throws
        ' FormatException and a value above FF throws OverflowException. Every function below
        ' repeats this parse.
        Dim sResult As String = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_VIN", iCoefficients, isWrite, True, True)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' This is the read form: code &amp;H3 with both trailing flags False. The limit comes back
    ''' through the ByRef decimal, and the return value carries only the HandleResult status.
    ''' </summary>
    Public Function VOUT_OV_WARN_LIMIT_R(ByRef decVOUT_OV_WARN_LIMIT As Decimal) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.VOUT_OV_WARN_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_OV_WARN_LIMIT, False, False)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' This is the write form of the same command: code &amp;H2, with the last flag True instead of
    ''' False.
    ''' </summary>
    Public Function VOUT_OV_WARN_LIMIT_W(ByRef decVOUT_OV_WARN_LIMIT As Decimal) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.VOUT_OV_WARN_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_OV_WARN_LIMIT, False, True)
        Return HandleResult(sResult)
    End Function

    Public Function VOUT_UV_WARN_LIMIT_R(ByRef decVOUT_UV_WARN_LIMIT As Decimal) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.VOUT_UV_WARN_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_UV_WARN_LIMIT, False, False)
        Return HandleResult(sResult)
    End Function

    Public Function VOUT_UV_WARN_LIMIT_W(ByRef decVOUT_UV_WARN_LIMIT As Decimal) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.VOUT_UV_WARN_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_UV_WARN_LIMIT, False, True)
        Return HandleResult(sResult)
    End Function

    Public Function VOUT_UV_FAULT_LIMIT_R(ByRef decVOUT_UV_FAULT_LIMIT As Decimal) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.VOUT_UV_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_UV_FAULT_LIMIT, False, False)
        Return HandleResult(sResult)
    End Function

    Public Function VOUT_UV_FAULT_LIMIT_W(ByRef decVOUT_UV_FAULT_LIMIT As Decimal) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.VOUT_UV_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_UV_FAULT_LIMIT, False, True)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' Implements the AppCmdSetPFC member, so code holding only that interface reaches this same
    ''' &amp;H3 read and &amp;H2 write pair.
    ''' </summary>
    Public Function PFC_IIN_LIMIT_R(ByRef decPFC_IIN_LIMIT As Decimal) As Integer Implements AppCmdSetPFC.PFC_IIN_LIMIT_R
        Dim sResult As String = g_GW.MEG2K1X1Function.PFC_IIN_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decPFC_IIN_LIMIT, False, False)
        Return HandleResult(sResult)
    End Function

    Public Function PFC_IIN_LIMIT_W(ByRef decPFC_IIN_LIMIT As Decimal) As Integer Implements AppCmdSetPFC.PFC_IIN_LIMIT_W
        Dim sResult As String = g_GW.MEG2K1X1Function.PFC_IIN_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decPFC_IIN_LIMIT, False, True)
        Return HandleResult(sResult)
    End Function

    Public Function PFC_IOUT_LIMIT_R(ByRef decPFC_IOUT_LIMIT As Decimal) As Integer Implements AppCmdSetPFC.PFC_IOUT_LIMIT_R
        Dim sResult As String = g_GW.MEG2K1X1Function.PFC_IOUT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decPFC_IOUT_LIMIT, False, False)
        Return HandleResult(sResult)
    End Function

    Public Function PFC_IOUT_LIMIT_W(ByRef decPFC_IOUT_LIMIT As Decimal) As Integer Implements AppCmdSetPFC.PFC_IOUT_LIMIT_W
        Dim sResult As String = g_GW.MEG2K1X1Function.PFC_IOUT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decPFC_IOUT_LIMIT, False, True)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' The slot status arrives as a BitArray through the ByRef argument. CmdHandleResult returns
    ''' False when READ_SLOT_STATUS gets no acknowledgement.
    ''' </summary>
    Public Function READ_SLOT_STATUS(ByRef baREAD_SLOT_STATUS As System.Collections.BitArray) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.READ_SLOT_STATUS(Convert.ToByte(sAdapAddr, 16), &H80, &H3, baREAD_SLOT_STATUS, False, False)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' Selects the slot later commands address. SwitchBackOriginalPageIfExist calls this with a
    ''' page peeked from the page stack, treating -1 as failure and 1 as success.
    ''' </summary>
    Public Function PAGE(ByVal iSlotNo As Integer) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.PAGE(Convert.ToByte(sAdapAddr, 16), &H80, &H0, iSlotNo, False, True)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' ShowForm's path restores a phase through this only when the module code is 3.
    ''' </summary>
    Public Function PHASE(ByVal iOutputNo As Integer) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.PHASE(Convert.ToByte(sAdapAddr, 16), &H80, &H0, iOutputNo, False, True)
        Return HandleResult(sResult)
    End Function

    Public Function MODULE_NAME_R(ByRef sMODULE_NAME As String) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.MODULE_NAME(Convert.ToByte(sAdapAddr, 16), &H80, &H7, sMODULE_NAME, False, False)
        Return HandleResult(sResult)
    End Function

    ''' <summary>
    ''' String writes use &amp;H6 and, unlike the decimal writes, pass True for the first flag as
    ''' well.
    ''' </summary>
    Public Function MODULE_NAME_W(ByRef sMODULE_NAME As String) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.MODULE_NAME(Convert.ToByte(sAdapAddr, 16), &H80, &H6, sMODULE_NAME, True, True)
        Return HandleResult(sResult)
    End Function

    Public Function MODULE_SERIAL_R(ByRef sMODULE_SERIAL As String) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.MODULE_SERIAL(Convert.ToByte(sAdapAddr, 16), &H80, &H7, sMODULE_SERIAL, False, False)
        Return HandleResult(sResult)
    End Function

    Public Function MODULE_SERIAL_W(ByRef sMODULE_SERIAL As String) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.MODULE_SERIAL(Convert.ToByte(sAdapAddr, 16), &H80, &H6, sMODULE_SERIAL, True, True)
        Return HandleResult(sResult)
    End Function

    Public Function MODULE_FW_VERSION_R(ByRef sMODULE_FW_VERSION As String) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.MODULE_FW_VERSION(Convert.ToByte(sAdapAddr, 16), &H80, &H7, sMODULE_FW_VERSION, False, False)
        Return HandleResult(sResult)
    End Function

    Public Function MODULE_FW_VERSION_W(ByRef sMODULE_FW_VERSION As String) As Integer
        Dim sResult As String = g_GW.MEG2K1X1Function.MODULE_FW_VERSION(Convert.ToByte(sAdapAddr, 16), &H80, &H6, sMODULE_FW_VERSION, True, True)
        Return HandleResult(sResult)
    End Function

#End Region

End Class
