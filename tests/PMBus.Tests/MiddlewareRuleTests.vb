Imports PMBus_Middleware
Imports Xunit

''' <summary>
''' Rules the middleware's jobs rest on: frame layout with its CRC-16/MODBUS (expected CRCs
''' worked out apart from the code), the command catalogue and the command look-up.
''' </summary>
Public Class MiddlewareRuleTests

    <Fact>
    Public Sub RequestFrameIsHeaderAndCodeThenCrcLowByteFirst()
        Dim cmd As New C_Command
        cmd.m_sCmdCode = "8B"
        cmd.m_cAddr = &H57
        cmd.m_cFuncCode = &H80
        cmd.m_cSubFuncCode = &H3

        ' The frame is address 0x57, function 0x80, subfunction 0x03 and the command code "8B"
        ' parsed from hex text. The last two bytes are the CRC over those four.
        Assert.Equal(New Byte() {&H57, &H80, &H3, &H8B, &H51, &H2F}, cmd.m_acCommandBytes)
        ' The command string shows the same bytes as two-digit uppercase hex, joined by commas.
        Assert.Equal("57,80,03,8B,51,2F", cmd.m_sCommandString)
    End Sub

    <Fact>
    Public Sub FrameWithLengthByteCarriesItBeforeTheData()
        Dim cmd As New C_Command
        cmd.m_sCmdCode = "9A"
        cmd.m_cAddr = &H57
        cmd.m_cFuncCode = &H80
        cmd.m_cSubFuncCode = &H6
        cmd.m_bHaveDataLenByte = True
        cmd.m_bHaveDataByte = True
        cmd.m_cDataLength = 3
        cmd.m_acCommandDataBytes = New Byte() {&H41, &H42, &H43}

        ' The length byte 3 follows the command code, then the three data bytes. The CRC covers
        ' all eight bytes before it.
        Assert.Equal(New Byte() {&H57, &H80, &H6, &H9A, &H3, &H41, &H42, &H43, &HFC, &H62}, cmd.m_acCommandBytes)
    End Sub

    <Fact>
    Public Sub CommandDataTakesVariablesSetBeforeOrAfterIt()
        Dim cmd As New C_Command
        cmd.m_sCommandData = "({v1},{v2}), 12, 22"
        ' Before any variable list is set, each placeholder reads as 00 and the parentheses are
        ' dropped.
        Assert.Equal("00,00,12,22", cmd.m_sCommandData)

        cmd.m_acVarList = New Byte() {&H2B, &H2C}

        ' Setting the list afterwards fills {v1} and {v2} in order.
        Assert.Equal("2B,2C,12,22", cmd.m_sCommandData)
    End Sub

    <Fact>
    Public Sub MissingListFileFallsBackToTheEmbeddedCatalogue()
        Dim cmdSet As New C_CommandSet

        ' The file does not exist, so the load falls back to the embedded catalogue.
        cmdSet.Delta_TED_LoadCommandFromXML(IO.Path.Combine(IO.Path.GetTempPath(), "no-such-list.xml"))

        Dim cmd As C_Command = cmdSet.m_CMDItemsAll.Cast(Of C_Command).Single(Function(c) c.m_sCommandID = "MFR_MODEL")
        Assert.Equal("9A", cmd.m_sCmdCode)
        Assert.Equal(15, cmd.m_iDataLength)
        Assert.Equal("Invalid data", cmdSet.DS.ErrorCode.FindByEID("03").EDesc)
        Assert.Null(cmdSet.DS.ErrorCode.FindByEID("0C"))
    End Sub

    <Fact>
    Public Sub LookUpFindsOnlyCommandsInUseAndTheTwoAddressCommands()
        Dim cmdSet As New C_CommandSet
        cmdSet.Delta_TED_LoadCommandFromXML(IO.Path.Combine(IO.Path.GetTempPath(), "no-such-list.xml"))
        Dim listIDs As New Collection
        listIDs.Add("READ_VOUT")

        cmdSet.Delta_TED_LoadInUseCommand(listIDs)

        ' The look-up ignores surrounding spaces and letter case.
        Assert.Equal("READ_VOUT", cmdSet.Delta_TED_FindCommand(" 8b ").m_sCommandID)
        ' A code whose command is not in the in-use list gives Nothing, and GetCmdCode gives "".
        Assert.Null(cmdSet.Delta_TED_FindCommand("89"))
        Assert.Equal("", cmdSet.Delta_TED_GetCmdCode("READ_IIN"))
        Assert.Equal("READ_VOUT", cmdSet.Delta_TED_GetCmdID("8B"))
        ' FE and FF are found although neither was listed as in use.
        Assert.Equal("NON_PMBUS_CTRL_ADDR_ADAPTER", cmdSet.Delta_TED_FindCommand("FE").m_sCommandID)
        Assert.Equal("NON_PMBUS_READ_ADDR", cmdSet.Delta_TED_FindCommand("FF").m_sCommandID)
    End Sub

End Class
