''' <summary>
''' Sends device commands through the shared g_GW gateway object, one method per command, and turns
''' each string reply into an integer status. Every method converts the module-level sAdapAddr hex
''' string to a byte, passes it to a same-named gateway call with fixed numeric arguments and the
''' caller's ByRef buffers, then gives the returned string to HandleResult. HandleResult yields 1
''' for an empty reply, and 0 or -1 from CmdHandleResult for any other reply. The _R and _W methods
''' of one command differ only in the third numeric argument and the final Boolean. sAdapAddr is
''' read fresh on every call, so changing it sends all later commands to a different target.
''' </summary>
Public Class AppCmdSet

    '****************************************************************************************************
    '*  COEFFICIENTS
    '****************************************************************************************************
    Public Function COEFFICIENTS_READ_TEMPERATURE_1(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        ' Pumps the Windows message queue so the UI stays responsive before the gateway call
        ' blocks; event handlers can run here, including ones that issue other commands or change
        ' sAdapAddr, so the address is only read after this returns.
        Application.DoEvents()
        Dim sRet As String

        ' sAdapAddr is parsed as base-16, so "5A" becomes 90; a non-hex string throws
        ' FormatException and a value above FF throws OverflowException before anything is sent.
        ' The literal command name selects which coefficient set the gateway reads or writes, and
        ' iCoefficients is ByRef so the caller sees whatever array the gateway leaves in it.
        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_TEMPERATURE_1", iCoefficients, isWrite, True, True)
        ' The caller gets 1 when the gateway returned an empty string, otherwise 0 or -1 as
        ' decided by CmdHandleResult.
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Same as the temperature wrapper except for the command name; with isWrite left at False the
    ''' array is treated as an output.
    ''' </summary>
    Public Function COEFFICIENTS_READ_FAN_SPEED_1(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_FAN_SPEED_1", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Differs from the first fan-speed wrapper only in the name string passed to the gateway.
    ''' </summary>
    Public Function COEFFICIENTS_READ_FAN_SPEED_2(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_FAN_SPEED_2", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Coefficient set for the output-power reading; shape and return codes match the other
    ''' coefficient wrappers.
    ''' </summary>
    Public Function COEFFICIENTS_READ_POUT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_POUT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Coefficients for a limit command use the same gateway call as those for the readings; only
    ''' the name string distinguishes them.
    ''' </summary>
    Public Function COEFFICIENTS_VOUT_OV_FAULT_LIMIT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "VOUT_OV_FAULT_LIMIT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_IOUT_OC_FAULT_LIMIT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "IOUT_OC_FAULT_LIMIT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_OT_FAULT_LIMIT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "OT_FAULT_LIMIT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_UT_FAULT_LIMIT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "UT_FAULT_LIMIT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Passing isWrite = True sends the caller's iCoefficients array instead of reading into it;
    ''' the other arguments stay the same as for a read.
    ''' </summary>
    Public Function COEFFICIENTS_VOUT_COMMAND(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "VOUT_COMMAND", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_VOUT_MAX(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "VOUT_MAX", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_VOUT_MIN(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "VOUT_MIN", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_IOUT_COMMAND(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "IOUT_COMMAND", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_IOUT_MAX(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "IOUT_MAX", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    Public Function COEFFICIENTS_IOUT_MIN(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "IOUT_MIN", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Each fixed-name wrapper is equivalent to calling COEFFICIENTS with the same literal as
    ''' sCmdID.
    ''' </summary>
    Public Function COEFFICIENTS_READ_VOUT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_VOUT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Last fixed-name wrapper; any command name not covered here has to go through the generic
    ''' COEFFICIENTS below.
    ''' </summary>
    Public Function COEFFICIENTS_READ_IOUT(ByRef iCoefficients() As Decimal, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, "READ_IOUT", iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' Generic form of the wrappers above: the caller supplies the command name, so a misspelt name
    ''' is not caught here and reaches the gateway as given.
    ''' </summary>
    Public Function COEFFICIENTS(ByRef iCoefficients() As Decimal, ByVal sCmdID As String, Optional ByVal isWrite As Boolean = False) As Integer
        Application.DoEvents()
        Dim sRet As String

        ' sCmdID is forwarded unchanged in the same position where the wrappers put their literal.
        sRet = g_GW.MEG2K1X1Function.COEFFICIENTS(Convert.ToByte(sAdapAddr, 16), &H80, &H8, sCmdID, iCoefficients, isWrite, True, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  CAPABILITY
    '****************************************************************************************************
    Public Function R_CAPABILITY(ByRef sCAPABILITY As String) As Integer
        ' Unlike the coefficient methods, this and the plain command methods below do not call
        ' DoEvents, so no UI events run before the gateway call.
        Dim sRet As String

        ' The reply text is returned through sCAPABILITY; the status code alone does not tell
        ' whether the string was filled.
        sRet = g_GW.MEG2K1X1Function.CAPABILITY(Convert.ToByte(sAdapAddr, 16), &H80, &H1, sCAPABILITY, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  MFR_MODEL
    '****************************************************************************************************
    Public Function MFR_MODEL_R(ByRef sMFR_MODEL As String) As Integer
        Dim sRet As String

        ' Reads the model string into sMFR_MODEL; both Booleans are False, as in every _R method
        ' here.
        sRet = g_GW.MEG2K1X1Function.MFR_MODEL(Convert.ToByte(sAdapAddr, 16), &H80, &H7, sMFR_MODEL, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  MFR_REVISION
    '****************************************************************************************************
    Public Function R_MFR_REVS(ByRef sMFR_REVS As String) As Integer
        Dim sRet As String

        ' Uses the same third argument as MFR_MODEL_R and R_MFR_SERIAL, with a string passed ByRef
        ' for the result.
        sRet = g_GW.MEG2K1X1Function.MFR_REVISION(Convert.ToByte(sAdapAddr, 16), &H80, &H7, sMFR_REVS, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  MFR_SERIAL
    '****************************************************************************************************
    Public Function R_MFR_SERIAL(ByRef sMFR_SERIAL As String) As Integer
        Dim sRet As String

        ' Serial text ends up in sMFR_SERIAL; the integer result only signals how HandleResult
        ' judged the reply.
        sRet = g_GW.MEG2K1X1Function.MFR_SERIAL(Convert.ToByte(sAdapAddr, 16), &H80, &H7, sMFR_SERIAL, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_POUT
    '****************************************************************************************************
    Public Function R_READ_POUT(ByRef decREAD_POUT As Decimal) As Integer
        Dim sRet As String

        ' Decimal readings pass &H3 as the third argument, as do the other decimal reads in this
        ' class.
        sRet = g_GW.MEG2K1X1Function.READ_POUT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decREAD_POUT, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_TEMPERATURE_1
    '****************************************************************************************************
    Public Function R_READ_TEMPERATURE_1(ByRef decREAD_TEMPERATURE_1 As Decimal) As Integer
        Dim sRet As String

        ' The temperature value comes back in decREAD_TEMPERATURE_1; its previous content is
        ' whatever the caller put there.
        sRet = g_GW.MEG2K1X1Function.READ_TEMPERATURE_1(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decREAD_TEMPERATURE_1, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_FAN_SPEED_1
    '****************************************************************************************************
    Public Function R_READ_FAN_SPEED_1(ByRef decREAD_FAN_SPEED_1 As Decimal) As Integer
        Dim sRet As String

        ' Fan readings are separate calls per fan, so reading both needs two round trips.
        sRet = g_GW.MEG2K1X1Function.READ_FAN_SPEED_1(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decREAD_FAN_SPEED_1, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_FAN_SPEED_2
    '****************************************************************************************************
    Public Function R_READ_FAN_SPEED_2(ByRef decREAD_FAN_SPEED_2 As Decimal) As Integer
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.READ_FAN_SPEED_2(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decREAD_FAN_SPEED_2, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_VIN
    '****************************************************************************************************
    Public Function READ_VIN_R(ByRef decREAD_VIN As Decimal) As Integer
        Dim sRet As String

        ' Method name puts _R last, but the call pattern is the same as the R_ prefixed reads.
        sRet = g_GW.MEG2K1X1Function.READ_VIN(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decREAD_VIN, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_VOUT
    '****************************************************************************************************
    Public Function R_READ_VOUT(ByRef voltage As Decimal) As Integer
        Dim sRet As String

        ' The ByRef parameter is named voltage, while the gateway call is READ_VOUT.
        sRet = g_GW.MEG2K1X1Function.READ_VOUT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, voltage, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  IOUT_MAX
    '****************************************************************************************************
    Public Function IOUT_MAX_R(ByRef decIOUT_MAX As Decimal) As Integer
        Dim sRet As String

        ' Read of IOUT_MAX: third argument &H3 and final Boolean False.
        sRet = g_GW.MEG2K1X1Function.IOUT_MAX(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decIOUT_MAX, False, False)
        Return HandleResult(sRet)
    End Function
    ''' <summary>
    ''' The value to write is passed ByRef as well, so whatever the gateway leaves in decIOUT_MAX is
    ''' visible to the caller after the write.
    ''' </summary>
    Public Function IOUT_MAX_W(ByRef decIOUT_MAX As Decimal) As Integer
        Dim sRet As String

        ' Write differs from the read only by &H2 in place of &H3 and True as the final Boolean.
        sRet = g_GW.MEG2K1X1Function.IOUT_MAX(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decIOUT_MAX, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  IOUT_OC_FAULT_LIMIT
    '****************************************************************************************************
    Public Function IOUT_OC_FAULT_LIMIT_R(ByRef decIOUT_OC_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Only a read method exists for IOUT_OC_FAULT_LIMIT; its coefficients can still be written
        ' through COEFFICIENTS_IOUT_OC_FAULT_LIMIT.
        sRet = g_GW.MEG2K1X1Function.IOUT_OC_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decIOUT_OC_FAULT_LIMIT, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_IOUT
    '****************************************************************************************************
    Public Function R_READ_IOUT(ByRef current As Decimal) As Integer
        Dim sRet As String

        ' Result goes into the ByRef current parameter, read with the same arguments as the other
        ' decimal reads.
        sRet = g_GW.MEG2K1X1Function.READ_IOUT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, current, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  STATUS_WORD
    '****************************************************************************************************
    Public Function R_STATUS_WORD(ByRef baStatus_Word As System.Collections.BitArray) As Integer
        ' The status word comes back as a BitArray, so callers test individual bits by index
        ' rather than decoding a number.
        Dim sRet As String

        sRet = g_GW.MEG2K1X1Function.STATUS_WORD(Convert.ToByte(sAdapAddr, 16), &H80, &H3, baStatus_Word, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  GET_MODULE_STATUS
    '****************************************************************************************************
    Public Function GET_MODULE_STATUS(ByRef baStatus_Word As System.Collections.BitArray, ByRef baStatus() As System.Collections.BitArray, ByRef iRead() As Decimal) As Integer
        Dim sRet As String

        ' One call fills three outputs: the status word, an array of BitArrays and an array of
        ' decimal readings; all are ByRef, so the gateway can replace the arrays the caller
        ' passed.
        sRet = g_GW.MEG2K1X1Function.GET_MODULE_STATUS(Convert.ToByte(sAdapAddr, 16), &H80, &H7, baStatus_Word, baStatus, iRead, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  REMOTE_CONTROL
    '****************************************************************************************************
    Public Function R_REMOTE_CONTROL(ByRef sREMOTE_CONTROL As String) As Integer
        Dim sRet As String

        ' String-valued commands use &H1 for reads, unlike the &H3 of decimal reads.
        sRet = g_GW.MEG2K1X1Function.REMOTE_CONTROL(Convert.ToByte(sAdapAddr, 16), &H80, &H1, sREMOTE_CONTROL, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function W_REMOTE_CONTROL(ByRef sREMOTE_CONTROL As String) As Integer
        Dim sRet As String

        ' String writes use &H0 with the final Boolean True; sREMOTE_CONTROL carries the value out
        ' to the gateway.
        sRet = g_GW.MEG2K1X1Function.REMOTE_CONTROL(Convert.ToByte(sAdapAddr, 16), &H80, &H0, sREMOTE_CONTROL, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  CC_CV_MODE
    '****************************************************************************************************
    Public Function CC_CV_MODE_R(ByRef sCC_CV_MODE As String) As Integer
        Dim sRet As String

        ' Mode is exchanged as a string, read with the same arguments as R_REMOTE_CONTROL.
        sRet = g_GW.MEG2K1X1Function.CC_CV_MODE(Convert.ToByte(sAdapAddr, 16), &H80, &H1, sCC_CV_MODE, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function CC_CV_MODE_W(ByRef sCC_CV_MODE As String) As Integer
        Dim sRet As String

        ' Write of the mode string; same argument pattern as W_REMOTE_CONTROL.
        sRet = g_GW.MEG2K1X1Function.CC_CV_MODE(Convert.ToByte(sAdapAddr, 16), &H80, &H0, sCC_CV_MODE, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  VOUT_MAX
    '****************************************************************************************************
    Public Function VOUT_MAX_R(ByRef decVOUT_MAX As Decimal) As Integer
        Dim sRet As String

        ' Decimal read; the paired VOUT_MAX_W below writes with &H2.
        sRet = g_GW.MEG2K1X1Function.VOUT_MAX(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_MAX, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function VOUT_MAX_W(ByRef decVOUT_MAX As Decimal) As Integer
        Dim sRet As String

        ' Sends decVOUT_MAX; nothing here checks it against VOUT_MIN or any other limit before the
        ' call.
        sRet = g_GW.MEG2K1X1Function.VOUT_MAX(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_MAX, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  VOUT_MIN
    '****************************************************************************************************
    Public Function VOUT_MIN_R(ByRef decVOUT_MIN As Decimal) As Integer
        Dim sRet As String

        ' Read of VOUT_MIN into the caller's variable.
        sRet = g_GW.MEG2K1X1Function.VOUT_MIN(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_MIN, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function VOUT_MIN_W(ByRef decVOUT_MIN As Decimal) As Integer
        Dim sRet As String

        ' Write of VOUT_MIN; the same read/write argument swap as the other decimal pairs.
        sRet = g_GW.MEG2K1X1Function.VOUT_MIN(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_MIN, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  IOUT_MIN
    '****************************************************************************************************
    Public Function IOUT_MIN_R(ByRef decIOUT_MIN As Decimal) As Integer
        Dim sRet As String

        ' Read of IOUT_MIN, matching the other decimal reads.
        sRet = g_GW.MEG2K1X1Function.IOUT_MIN(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decIOUT_MIN, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function IOUT_MIN_W(ByRef decIOUT_MIN As Decimal) As Integer
        Dim sRet As String

        ' Write of IOUT_MIN; no range check is done in this class.
        sRet = g_GW.MEG2K1X1Function.IOUT_MIN(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decIOUT_MIN, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  OPERATION
    '****************************************************************************************************
    Public Function R_OPERATION(ByRef baOPERATION As System.Collections.BitArray) As Integer
        Dim sRet As String

        ' OPERATION is exchanged as a BitArray and uses the &H1 / &H0 pair like the string
        ' commands, not the &H3 / &H2 pair of the decimal ones.
        sRet = g_GW.MEG2K1X1Function.OPERATION(Convert.ToByte(sAdapAddr, 16), &H80, &H1, baOPERATION, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function W_OPERATION(ByRef baOPERATION As System.Collections.BitArray) As Integer
        Dim sRet As String

        ' The caller builds the bits to send in baOPERATION; the final Boolean True selects the
        ' write.
        sRet = g_GW.MEG2K1X1Function.OPERATION(Convert.ToByte(sAdapAddr, 16), &H80, &H0, baOPERATION, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  VOUT_COMMAND
    '****************************************************************************************************
    Public Function VOUT_COMMAND_R(ByRef decVOUT_COMMAND As Decimal) As Integer
        Dim sRet As String

        ' Reads the commanded output voltage, which is distinct from the measured value returned
        ' by R_READ_VOUT.
        sRet = g_GW.MEG2K1X1Function.VOUT_COMMAND(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_COMMAND, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function VOUT_COMMAND_W(ByRef decVOUT_COMMAND As Decimal) As Integer
        Dim sRet As String

        ' Write of VOUT_COMMAND with the decimal write arguments.
        sRet = g_GW.MEG2K1X1Function.VOUT_COMMAND(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_COMMAND, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  IOUT_COMMAND
    '****************************************************************************************************
    Public Function IOUT_COMMAND_R(ByRef decIOUT_COMMAND As Decimal) As Integer
        Dim sRet As String

        ' Reads the commanded output current.
        sRet = g_GW.MEG2K1X1Function.IOUT_COMMAND(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decIOUT_COMMAND, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function IOUT_COMMAND_W(ByRef decIOUT_COMMAND As Decimal) As Integer
        Dim sRet As String

        ' Write of IOUT_COMMAND.
        sRet = g_GW.MEG2K1X1Function.IOUT_COMMAND(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decIOUT_COMMAND, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  VOUT_OV_FAULT_LIMIT
    '****************************************************************************************************
    Public Function VOUT_OV_FAULT_LIMIT_R(ByRef decVOUT_OV_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Read of the over-voltage fault limit.
        sRet = g_GW.MEG2K1X1Function.VOUT_OV_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decVOUT_OV_FAULT_LIMIT, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function VOUT_OV_FAULT_LIMIT_W(ByRef decVOUT_OV_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Write of the over-voltage fault limit; no check against VOUT_MAX or VOUT_COMMAND is done
        ' here.
        sRet = g_GW.MEG2K1X1Function.VOUT_OV_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decVOUT_OV_FAULT_LIMIT, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  OT_FAULT_LIMIT
    '****************************************************************************************************
    Public Function OT_FAULT_LIMIT_R(ByRef decOT_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Read of OT_FAULT_LIMIT.
        sRet = g_GW.MEG2K1X1Function.OT_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decOT_FAULT_LIMIT, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function OT_FAULT_LIMIT_W(ByRef decOT_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Write of OT_FAULT_LIMIT.
        sRet = g_GW.MEG2K1X1Function.OT_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decOT_FAULT_LIMIT, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  UT_FAULT_LIMIT
    '****************************************************************************************************
    Public Function UT_FAULT_LIMIT_R(ByRef decUT_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Read of UT_FAULT_LIMIT.
        sRet = g_GW.MEG2K1X1Function.UT_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H3, decUT_FAULT_LIMIT, False, False)
        Return HandleResult(sRet)
    End Function
    Public Function UT_FAULT_LIMIT_W(ByRef decUT_FAULT_LIMIT As Decimal) As Integer
        Dim sRet As String

        ' Write of UT_FAULT_LIMIT; nothing here keeps it below OT_FAULT_LIMIT.
        sRet = g_GW.MEG2K1X1Function.UT_FAULT_LIMIT(Convert.ToByte(sAdapAddr, 16), &H80, &H2, decUT_FAULT_LIMIT, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  CTRL_ADDR_ADAPTER
    '****************************************************************************************************
    Public Function CTRL_ADDR_ADAPTER(ByRef decMODE As Decimal, ByRef decADDR_ADAPTER As Decimal) As Integer
        ' Address commands call DoEvents like the coefficient methods, so UI events can run before
        ' the call.
        Application.DoEvents()
        Dim sRet As String

        ' Goes through g_GW.baseFunction rather than MEG2K1X1Function and passes &H0 instead of
        ' &H80 as the second argument; both mode and address are ByRef and the final True marks a
        ' write.
        sRet = g_GW.baseFunction.CTRL_ADDR_ADAPTER(Convert.ToByte(sAdapAddr, 16), &H0, &H7, decMODE, decADDR_ADAPTER, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  READ_ADDR
    '****************************************************************************************************
    Public Function READ_ADDR(ByRef decADDR_MASTER As Decimal, ByRef decADDR_ADAPTER As Decimal) As Integer
        Application.DoEvents()
        Dim sRet As String

        ' Same base object and second argument as CTRL_ADDR_ADAPTER, with &HD as the third
        ' argument and the final Boolean False; two addresses come back through the ByRef
        ' decimals.
        sRet = g_GW.baseFunction.READ_ADDR(Convert.ToByte(sAdapAddr, 16), &H0, &HD, decADDR_MASTER, decADDR_ADAPTER, False, False)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  NON_PMBUS_CTRL_ADDR_ADAPTER
    '****************************************************************************************************
    Public Function NON_PMBUS_CTRL_ADDR_ADAPTER(ByRef decMODE As Decimal, ByRef decADDR_ADAPTER As Decimal) As Integer
        Application.DoEvents()
        Dim sRet As String

        ' Same arguments as CTRL_ADDR_ADAPTER, but the call goes to MEG2K1X1Function, so the two
        ' are not interchangeable.
        sRet = g_GW.MEG2K1X1Function.NON_PMBUS_CTRL_ADDR_ADAPTER(Convert.ToByte(sAdapAddr, 16), &H0, &H7, decMODE, decADDR_ADAPTER, False, True)
        Return HandleResult(sRet)
    End Function
    '****************************************************************************************************
    '*  NON_PMBUS_READ_ADDR
    '****************************************************************************************************
    Public Function NON_PMBUS_READ_ADDR(ByRef decADDR_MASTER As Decimal, ByRef decADDR_ADAPTER As Decimal) As Integer
        Application.DoEvents()
        Dim sRet As String

        ' Mirror of READ_ADDR sent through MEG2K1X1Function instead of baseFunction.
        sRet = g_GW.MEG2K1X1Function.NON_PMBUS_READ_ADDR(Convert.ToByte(sAdapAddr, 16), &H0, &HD, decADDR_MASTER, decADDR_ADAPTER, False, False)
        Return HandleResult(sRet)
    End Function

    ''' <summary>
    ''' Maps the gateway reply to a status code: "" gives 1; any other text goes to CmdHandleResult,
    ''' giving -1 when that returns False and 0 when it returns True. Protected, so subclasses can
    ''' use it for their own commands.
    ''' </summary>
    Protected Function HandleResult(ByVal Result As String) As Integer
        ' An empty reply skips CmdHandleResult entirely, so that handler never sees an empty
        ' string.
        If Result <> "" Then
            ' CmdHandleResult is used only for its Boolean result here; any other effect it has
            ' happens for every non-empty reply.
            If CmdHandleResult(Result) = False Then
                Return -1
            Else
                Return 0
            End If
        Else
            ' 1 for an empty reply keeps it apart from both outcomes of CmdHandleResult, so
            ' callers can tell the three cases apart.
            Return 1
        End If
    End Function
End Class
