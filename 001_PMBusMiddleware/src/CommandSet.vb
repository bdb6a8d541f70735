' Loads PMBus command definitions and error codes from an XML file, or from an embedded resource
' when the file is absent, into m_CMDItemsAll and the DS ErrorCode table.
' Delta_TED_LoadInUseCommand then copies the commands whose IDs are requested into m_CMDItems and
' appends two fixed adapter commands. The lookup functions scan only m_CMDItems, so the XML load
' must run before the in-use load or only the two fixed entries exist. C_Command and BaseCommand
' hold the fields of one frame and rebuild its bytes, ending in a two-byte CRC, on every read of
' m_acCommandBytes or m_sCommandString.
Imports System.Xml
Public Class C_CommandSet

    ''' <summary>
    ''' Holds the same C_Command objects that sit in m_CMDItemsAll, not copies, so changing a
    ''' command through either collection changes it in both.
    ''' </summary>
    Public m_CMDItems As Collection = New Collection 'save the commands that activate in the GUI platform
    Public m_CMDItemsAll As Collection = New Collection 'save all command config info
    Public m_EventItems As Collection = New Collection
    ''' <summary>
    ''' Receives one ErrorCode row per Code node in the XML; rows are only ever appended here, never
    ''' cleared.
    ''' </summary>
    Public DS As DataSet_E = New DataSet_E

    ''' <summary>
    ''' Upper-cases and trims the input before comparing, so "fe " matches the stored "FE". The
    ''' match is on exact text, so "A" does not find a command stored as "0A". Returns Nothing when
    ''' no in-use command matches; the Collection is 1-based, hence the loop from 1 to Count.
    ''' </summary>
    Public Function Delta_TED_FindCommand(ByVal sCmdCode As String) As C_Command

        Dim i As Integer

        sCmdCode = sCmdCode.ToUpper.Trim()
        With m_CMDItems
            For i = 1 To .Count
                If CType(m_CMDItems(i), C_Command).m_sCmdCode = sCmdCode Then
                    Return m_CMDItems(i)
                End If
            Next
        End With

        Return Nothing
    End Function


    ''' <summary>
    ''' Unlike Delta_TED_FindCommand, the input is neither trimmed nor upper-cased, so the code must
    ''' already be in the stored upper-case form to match. The function returns "" when nothing
    ''' matches; the first match wins.
    ''' </summary>
    Public Function Delta_TED_GetCmdID(ByVal sCmdCode As String) As String

        Delta_TED_GetCmdID = ""
        Dim iCmd As C_Command
        With m_CMDItems
            For i As Integer = 1 To .Count
                iCmd = CType(m_CMDItems(i), C_Command)
                If iCmd.m_sCmdCode = sCmdCode Then
                    Delta_TED_GetCmdID = iCmd.m_sCommandID
                    Exit For
                End If
            Next
        End With

    End Function


    ''' <summary>
    ''' Stored IDs are upper-cased by the m_sCommandID setter, but sCmdID is compared as given, so a
    ''' lower-case ID returns "". Only m_CMDItems is searched, so a command loaded from XML but not
    ''' marked in use is not found.
    ''' </summary>
    Public Function Delta_TED_GetCmdCode(ByVal sCmdID As String) As String

        Delta_TED_GetCmdCode = ""
        Dim iCmd As C_Command
        With m_CMDItems
            For i As Integer = 1 To .Count
                iCmd = CType(m_CMDItems(i), C_Command)
                If iCmd.m_sCommandID = sCmdID Then
                    Delta_TED_GetCmdCode = iCmd.m_sCmdCode
                    Exit For
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' The order of m_CMDItems follows listCmdID, not the XML. IDs with no match are skipped
    ''' silently, and a repeated ID adds the same object twice. Entries must be upper-case to equal
    ''' the stored IDs.
    ''' </summary>
    Public Sub Delta_TED_LoadInUseCommand(ByRef listCmdID As Collection)


        Dim iCmd As C_Command
        ' Clearing first makes each call replace the in-use set rather than add to it.
        m_CMDItems.Clear()
        With listCmdID
            For i As Integer = 1 To .Count
                For j As Integer = 1 To m_CMDItemsAll.Count
                    iCmd = CType(m_CMDItemsAll(j), C_Command)
                    If iCmd.m_sCommandID = listCmdID(i) Then
                        m_CMDItems.Add(iCmd)
                        Exit For
                    End If
                Next
            Next
        End With

        ' These two entries are appended on every call whatever listCmdID holds, so m_CMDItems
        ' always ends with FE and FF. The string lengths "2" and "0" are converted implicitly to
        ' the Integer property.
        iCmd = New C_Command
        iCmd.m_sCmdCode = "FE"
        iCmd.m_sCommandID = "NON_PMBUS_CTRL_ADDR_ADAPTER"
        iCmd.m_sCmdType = "Write_Word"
        iCmd.m_iDataLength = "2"
        iCmd.m_sActiveArea = ""
        m_CMDItems.Add(iCmd)

        iCmd = New C_Command
        iCmd.m_sCmdCode = "FF"
        iCmd.m_sCommandID = "NON_PMBUS_READ_ADDR"
        iCmd.m_sCmdType = "Read_Word"
        iCmd.m_iDataLength = "0"
        iCmd.m_sActiveArea = ""
        m_CMDItems.Add(iCmd)

    End Sub


    ''' <summary>
    ''' Any failure, including a missing node or attribute (a null reference) or a DataLen that is
    ''' neither "?" nor a number, stops the whole load at that point and shows a message box instead
    ''' of throwing. Commands already added stay in m_CMDItemsAll, and the error codes are then not
    ''' loaded at all.
    ''' </summary>
    Public Sub Delta_TED_LoadCommandFromXML(Optional ByVal sFile As String = "")

        Dim iXmlDoc As XmlDocument = New XmlDocument
        Dim iXmlNode As XmlNode
        Dim iXmlNodelist As XmlNodeList
        Try
            ' An empty argument means the file beside the executable.
            If sFile = "" Then
                sFile = My.Application.Info.DirectoryPath + "\PMBus_CommandList.xml"
            End If
            ' When the file does not exist, the XML embedded in the assembly under that manifest
            ' name is used instead.
            If System.IO.File.Exists(sFile) = False Then
                Dim myStream As System.IO.Stream
                myStream = Me.GetType.Assembly.GetManifestResourceStream("PMBus_Middleware.PMBus_CommandList.xml")
                iXmlDoc.Load(myStream)
            Else
                iXmlDoc.Load(sFile)
            End If

            'get command list
            iXmlNode = iXmlDoc.SelectSingleNode("/CommandList/Command")
            iXmlNodelist = iXmlNode.SelectNodes("CMD")
            Dim in_Cmd As C_Command
            Dim in_sLenArea As String = ""
            ' m_CMDItemsAll is rebuilt on every call, while the DS ErrorCode rows below are not
            ' cleared, so a second call appends duplicate error rows.
            m_CMDItemsAll.Clear()
            For Each iXmlNode In iXmlNodelist
                in_Cmd = New C_Command
                in_Cmd.m_sCommandID = iXmlNode.Attributes("ID").InnerText.ToString.ToUpper.Trim
                ' The m_sCmdCode setter parses this text as hex, so a Head such as "78" sets the
                ' byte to 0x78 (120). Non-hex text or a value above FF throws and aborts the load
                ' through the Catch.
                in_Cmd.m_sCmdCode = iXmlNode.Attributes("Head").InnerText.ToString.ToUpper.Trim
                in_sLenArea = iXmlNode.Attributes("DataLen").InnerText.ToString.Trim
                ' "?" marks a command whose data length is not fixed; it is stored as -1, outside
                ' the 0–255 range that real lengths use.
                If in_sLenArea = "?" Then
                    in_Cmd.m_iDataLength = "-1"
                Else
                    in_Cmd.m_iDataLength = in_sLenArea
                End If
                in_Cmd.m_sActiveArea = iXmlNode.Attributes("ActiveArea").InnerText.ToString.ToUpper.Trim
                in_Cmd.m_sCmdType = iXmlNode.Attributes("Type").InnerText.ToString.Trim
                m_CMDItemsAll.Add(in_Cmd)
            Next

            'get error code list
            iXmlNode = iXmlDoc.SelectSingleNode("/CommandList/ErrorCode")
            iXmlNodelist = iXmlNode.SelectNodes("Code")

            Dim eCode As DataSet_E.ErrorCodeRow
            For Each iXmlNode In iXmlNodelist
                eCode = DS.ErrorCode.NewErrorCodeRow
                eCode.EID = iXmlNode.Attributes("EID").InnerText.ToString
                eCode.EDesc = iXmlNode.Attributes("EDesc").InnerText.ToString
                DS.ErrorCode.AddErrorCodeRow(eCode)
            Next
        Catch ex As Exception
            ' The error is reported to the user and swallowed, so callers cannot tell a failed
            ' load from a successful one except by what the collections contain.
            MsgBox("Load Command List File Error : " & ex.Message)
        Finally
            iXmlDoc = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' MemberwiseClone copies only references, so the copy shares the same three Collections and DS
    ''' with the original; a Clear or Add on either is seen by both.
    ''' </summary>
    Public Function ShallowCopy() As C_CommandSet
        Return CType(Me.MemberwiseClone(), C_CommandSet)
    End Function

End Class


''' <summary>
''' Adds a command code byte, a data length and text data with variables to BaseCommand, and inserts
''' the code byte into the frame after the sub-function code.
''' </summary>
Public Class C_Command
    Inherits BaseCommand

    ''' <summary>
    ''' Kept in step with sCmdCode by both property setters, so either form can be set first.
    ''' </summary>
    Private cCmdCode As Byte
    Private sCmdCode As String
    Private sCMDNameWithCase As String
    ''' <summary>
    ''' Holds -1 when the XML gave "?" for DataLen. It is separate from cDataLength, the byte
    ''' actually written into a frame.
    ''' </summary>
    Private iDataLength As Integer
    Private ActiveArea As String
    Private CmdType As String 'is "Read Byte" or "Read Word" or "write byte" "write word"..., initialize in the UI
    Private sData As String 'Store the execution data convert from sDataWithVar that remove the variables
    Private sDataWithVar As String 'Store the original configurations that attached with variables
    Private acVarArray() As Byte 'Store the bytes of variables

    ''' <summary>
    ''' CmdCode of C_Command Class
    ''' </summary>
    ''' <value>指令碼 Ex: 78</value>
    ''' <returns>Return Byte傳回 cCmdCode，將sCmdCode設定為cCmdCode</returns>
    ''' <remarks></remarks>
    Public Property m_cCmdCode() As Byte
        Get
            Return cCmdCode
        End Get
        Set(ByVal Value As Byte)
            cCmdCode = Value
            sCmdCode = Value.ToString("X2")
        End Set
    End Property
    ''' <summary>
    ''' command code Ex: "78", default "" 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>將指令碼儲存設定為sCmdCode，將cCmdCode設定為sCmdCode的16進制碼</remarks>
    Public Property m_sCmdCode() As String
        Get
            Return sCmdCode
        End Get
        Set(ByVal Value As String)
            sCmdCode = Value
            ' Setting "78" gives the byte 0x78. Text is stored as given, so setting "a" keeps "a"
            ' as the string but the byte is 0x0A, and setting m_cCmdCode to 10 would store "0A"
            ' instead.
            cCmdCode = Convert.ToByte(Value, 16)
        End Set
    End Property

    ''' <summary>
    ''' data length, is 0-255, Ex: "8" default value "-1"(not assigned the number of date length)
    ''' </summary>
    ''' <value>要設定的值</value>
    ''' <returns>回傳iDataLength</returns>
    ''' <remarks>值儲存為iDataLength，用於設定連線中的資料，資料長度為0-255</remarks>
    Public Property m_iDataLength() As Integer
        Get
            Return iDataLength
        End Get
        Set(ByVal Value As Integer)
            iDataLength = Value
        End Set
    End Property

    ''' <summary>
    ''' Active area
    ''' </summary>
    ''' <value>啟用屬性值</value>
    ''' <returns>回傳連結屬性值</returns>
    ''' <remarks>將Value的空白去除及都改大寫後設定為ActiveArea。可確認連結屬性值</remarks>
    Public Property m_sActiveArea() As String
        Get
            Return ActiveArea
        End Get
        Set(ByVal Value As String)
            ActiveArea = Value.Trim().ToUpper()
        End Set
    End Property

    ''' <summary>
    ''' Command type, is to define the R/W command, Ex: "Read_Byte"
    ''' </summary>
    ''' <value>要設定的值</value>
    ''' <returns>回傳CmdType</returns>
    ''' <remarks>將設定的值去除空白存入CmdType，兩端的空白都移除</remarks>
    Public Property m_sCmdType() As String
        Get
            Return CmdType
        End Get
        Set(ByVal Value As String)
            CmdType = Value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Command data, is the data input by user, Ex: "({v1},{v2}), 12, 22"
    ''' </summary>
    ''' <value>要設定的值，資料輸入</value>
    ''' <returns>回傳sData</returns>
    ''' <remarks>先將設定的值，儲存在sDataWithVar，再將sDataWithVar轉為Byte，
    ''' 最後再轉回字串儲存在sData，sDataWithVar和sData是要執行加變數的資料，
    ''' acVarArray是變數陣列</remarks>
    Public Property m_sCommandData() As String
        Get
            Return sData
        End Get
        Set(ByVal Value As String)
            ' The raw text, variables included, is kept in sDataWithVar, while acDataBytes and
            ' sData are derived from it and acVarArray. The getter therefore returns text rebuilt
            ' from the bytes, not the text that was set.
            sDataWithVar = Value 'prevent the variables cannot be saved, populate when display
            acDataBytes = GlobalModule.Delta_TED_StringToBytes(sDataWithVar, acVarArray)
            sData = GlobalModule.Delta_TED_BytesToString(acDataBytes)
        End Set
    End Property

    ''' <summary>
    ''' store variable list, Ex: v1>(2b...), v2>(2c)
    ''' </summary>
    ''' <value>要設定的值</value>
    ''' <returns>回傳acVarArray</returns>
    ''' <remarks>先將acVarArray設定為欲設定變數值，再將acVarArray使用Delta_TED_StringToBytes
    ''' 將acVarArray值存入acDataBytes，再將acDataBytes轉換為字串存入sData，sDataWithVar和sData是要執行加變數的資料，
    '''  acVarArray是變數陣列</remarks>
    Public Property m_acVarList() As Byte()
        Get
            Return acVarArray
        End Get
        Set(ByVal Value As Byte())
            ' Re-runs the same conversion on the stored sDataWithVar, so setting the data and the
            ' variables in either order gives the same acDataBytes once both are set.
            acVarArray = Value 'prevent the variables cannot be saved, populate when display
            acDataBytes = GlobalModule.Delta_TED_StringToBytes(sDataWithVar, acVarArray)
            sData = GlobalModule.Delta_TED_BytesToString(acDataBytes)
        End Set
    End Property

    ''' <summary>
    ''' Frame with both flags: address, function code, sub-function code, command code, length byte,
    ''' data, then CRC. For two data bytes, acCMDByte gets 5 + 2 + 2 = 9 bytes (indices 0–8); the
    ''' CRC covers the first 7 and fills indices 7 and 8. cDataLength is written as stored, not
    ''' computed from acDataBytes.
    ''' </summary>
    Protected Overrides Sub Delta_TED_CreateCommand()
        If bHaveDataLenByte And bHaveDataByte Then
            ReDim acCMDByte(5 + acDataBytes.Length + 2 - 1)
            Dim tmpBytes(5 + acDataBytes.Length - 1) As Byte
            acCMDByte(0) = cAddr
            acCMDByte(1) = cFuncCode
            acCMDByte(2) = cSubFuncCode
            acCMDByte(3) = cCmdCode
            acCMDByte(4) = cDataLength
            Array.Copy(acDataBytes, 0, acCMDByte, 5, acDataBytes.Length)
            Array.Copy(acCMDByte, 0, tmpBytes, 0, tmpBytes.Length)
            ' The frame reserves exactly two bytes for the CRC, so the value from ComputeCrc16
            ' must convert to two bytes. BitConverter lays them out in the machine's byte order.
            Dim tmpCrcBytes() As Byte = BitConverter.GetBytes(GlobalModule.ComputeCrc16(tmpBytes))
            Array.Copy(tmpCrcBytes, 0, acCMDByte, 5 + acDataBytes.Length, tmpCrcBytes.Length)
            sCMDString = GlobalModule.Delta_TED_BytesToString(acCMDByte)
        ElseIf bHaveDataLenByte And Not bHaveDataByte Then
            ' With a length byte but no data, nothing is rebuilt, so acCMDByte and sCMDString keep
            ' whatever an earlier build left, or Nothing if there was none.
            Exit Sub
        ElseIf Not bHaveDataLenByte And bHaveDataByte Then
            ReDim acCMDByte(4 + acDataBytes.Length + 2 - 1)
            Dim tmpBytes(4 + acDataBytes.Length - 1) As Byte
            acCMDByte(0) = cAddr
            acCMDByte(1) = cFuncCode
            acCMDByte(2) = cSubFuncCode
            acCMDByte(3) = cCmdCode
            Array.Copy(acDataBytes, 0, acCMDByte, 4, acDataBytes.Length)
            Array.Copy(acCMDByte, 0, tmpBytes, 0, tmpBytes.Length)
            Dim tmpCrcBytes() As Byte = BitConverter.GetBytes(GlobalModule.ComputeCrc16(tmpBytes))
            Array.Copy(tmpCrcBytes, 0, acCMDByte, 4 + acDataBytes.Length, tmpCrcBytes.Length)
            sCMDString = GlobalModule.Delta_TED_BytesToString(acCMDByte)
        ElseIf Not bHaveDataLenByte And Not bHaveDataByte Then
            ' With neither flag set, the frame is 6 bytes: four header bytes, and the CRC over
            ' those four at indices 4 and 5.
            ReDim acCMDByte(5)
            Dim tmpBytes(3) As Byte
            acCMDByte(0) = cAddr
            acCMDByte(1) = cFuncCode
            acCMDByte(2) = cSubFuncCode
            acCMDByte(3) = cCmdCode
            Array.Copy(acCMDByte, 0, tmpBytes, 0, tmpBytes.Length)
            Dim tmpCrcBytes() As Byte = BitConverter.GetBytes(GlobalModule.ComputeCrc16(tmpBytes))
            Array.Copy(tmpCrcBytes, 0, acCMDByte, 4, tmpCrcBytes.Length)
            sCMDString = GlobalModule.Delta_TED_BytesToString(acCMDByte)
        End If
    End Sub

    ''' <summary>
    ''' The copy shares the data, variable and frame arrays with the original, because only their
    ''' references are copied.
    ''' </summary>
    Public Overrides Function ShallowCopy() As BaseCommand
        Return CType(Me.MemberwiseClone(), C_Command)
    End Function


End Class

''' <summary>
''' Builds a frame from address, function and sub-function codes, an optional length byte and
''' optional data, then appends a CRC. The two flags, not the array contents, choose which parts are
''' present.
''' </summary>
Public Class BaseCommand

    'Base Command
    Protected cAddr As Byte 'Delta_TED_TreeConfig.cID
    Protected cFuncCode As Byte 'Delta_TED_TreeConfig.cFunc
    Protected cSubFuncCode As Byte
    Private sCMDName As String
    ''' <summary>
    ''' Together with bHaveDataByte, selects one of the four frame layouts in
    ''' Delta_TED_CreateCommand.
    ''' </summary>
    Protected bHaveDataLenByte As Boolean
    Protected cDataLength As Byte 'is a byte
    Protected bHaveDataByte As Boolean
    ''' <summary>
    ''' Must be set (not Nothing) whenever bHaveDataByte is true, since the frame builders read its
    ''' Length.
    ''' </summary>
    Protected acDataBytes() As Byte
    ''' <summary>
    ''' Returned directly by m_acCommandBytes, so a caller that changes the returned array changes
    ''' this field until the next rebuild.
    ''' </summary>
    Protected acCMDByte() As Byte 'final byte array of command
    Protected sCMDString As String 'final string with "space" to display

    Public Property m_cAddr() As Byte
        Get
            Return cAddr
        End Get
        Set(ByVal value As Byte)
            cAddr = value
        End Set
    End Property

    Public Property m_cFuncCode() As Byte
        Get
            Return cFuncCode
        End Get
        Set(ByVal value As Byte)
            cFuncCode = value
        End Set
    End Property

    Public Property m_cSubFuncCode() As Byte
        Get
            Return cSubFuncCode
        End Get
        Set(ByVal value As Byte)
            cSubFuncCode = value
        End Set
    End Property

    ''' <summary>
    ''' Command ID Name, Ex: "Read_Vout", default "" 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>將指令碼儲存設定為sCMDName，將值轉為大寫並去除兩端空白</remarks>
    Public Property m_sCommandID() As String
        Get
            Return sCMDName
        End Get
        Set(ByVal Value As String)
            sCMDName = Value.Trim().ToUpper()
        End Set
    End Property

    Public Property m_bHaveDataLenByte() As Boolean
        Get
            Return bHaveDataLenByte
        End Get
        Set(ByVal value As Boolean)
            bHaveDataLenByte = value
        End Set
    End Property

    Public Property m_cDataLength() As Byte
        Get
            Return cDataLength
        End Get
        Set(ByVal value As Byte)
            cDataLength = value
        End Set
    End Property

    Public Property m_bHaveDataByte() As Boolean
        Get
            Return bHaveDataByte
        End Get
        Set(ByVal value As Boolean)
            bHaveDataByte = value
        End Set
    End Property

    Public Property m_acCommandDataBytes() As Byte()
        Get
            Return acDataBytes
        End Get
        Set(ByVal value As Byte())
            acDataBytes = value
        End Set
    End Property

    ''' <summary>
    ''' Each read rebuilds the frame from the current fields, so later property changes appear on
    ''' the next read. Because the call is virtual, a C_Command builds its own layout here.
    ''' </summary>
    Public ReadOnly Property m_acCommandBytes() As Byte()
        Get
            Delta_TED_CreateCommand()
            Return acCMDByte
        End Get
    End Property

    Public ReadOnly Property m_sCommandString() As String
        Get
            Delta_TED_CreateCommand()
            Return sCMDString
        End Get
    End Property

    ''' <summary>
    ''' Base layout without a command code. For three data bytes and no length byte, the frame is 3
    ''' + 3 + 2 = 8 bytes, with the CRC over the first 6 placed at indices 6 and 7.
    ''' </summary>
    Protected Overridable Sub Delta_TED_CreateCommand()
        If bHaveDataLenByte And bHaveDataByte Then
            ReDim acCMDByte(4 + acDataBytes.Length + 2 - 1)
            Dim tmpBytes(4 + acDataBytes.Length - 1) As Byte
            acCMDByte(0) = cAddr
            acCMDByte(1) = cFuncCode
            acCMDByte(2) = cSubFuncCode
            acCMDByte(3) = cDataLength
            Array.Copy(acDataBytes, 0, acCMDByte, 4, acDataBytes.Length)
            Array.Copy(acCMDByte, 0, tmpBytes, 0, tmpBytes.Length)
            Dim tmpCrcBytes() As Byte = BitConverter.GetBytes(GlobalModule.ComputeCrc16(tmpBytes))
            Array.Copy(tmpCrcBytes, 0, acCMDByte, 4 + acDataBytes.Length, tmpCrcBytes.Length)
            sCMDString = GlobalModule.Delta_TED_BytesToString(acCMDByte)
        ElseIf bHaveDataLenByte And Not bHaveDataByte Then
            Exit Sub
        ElseIf Not bHaveDataLenByte And bHaveDataByte Then
            ReDim acCMDByte(3 + acDataBytes.Length + 2 - 1)
            Dim tmpBytes(3 + acDataBytes.Length - 1) As Byte
            acCMDByte(0) = cAddr
            acCMDByte(1) = cFuncCode
            acCMDByte(2) = cSubFuncCode
            Array.Copy(acDataBytes, 0, acCMDByte, 3, acDataBytes.Length)
            Array.Copy(acCMDByte, 0, tmpBytes, 0, tmpBytes.Length)
            Dim tmpCrcBytes() As Byte = BitConverter.GetBytes(GlobalModule.ComputeCrc16(tmpBytes))
            Array.Copy(tmpCrcBytes, 0, acCMDByte, 3 + acDataBytes.Length, tmpCrcBytes.Length)
            sCMDString = GlobalModule.Delta_TED_BytesToString(acCMDByte)
        ElseIf Not bHaveDataLenByte And Not bHaveDataByte Then
            ' With neither flag set, the frame is 5 bytes: the three header bytes and their CRC.
            ReDim acCMDByte(4)
            Dim tmpBytes(2) As Byte
            acCMDByte(0) = cAddr
            acCMDByte(1) = cFuncCode
            acCMDByte(2) = cSubFuncCode
            Array.Copy(acCMDByte, 0, tmpBytes, 0, tmpBytes.Length)
            Dim tmpCrcBytes() As Byte = BitConverter.GetBytes(GlobalModule.ComputeCrc16(tmpBytes))
            Array.Copy(tmpCrcBytes, 0, acCMDByte, 3, tmpCrcBytes.Length)
            sCMDString = GlobalModule.Delta_TED_BytesToString(acCMDByte)
        End If
    End Sub

    ''' <summary>
    ''' Overridden in C_Command so that a copy taken through a BaseCommand reference keeps its
    ''' C_Command type and layout.
    ''' </summary>
    Public Overridable Function ShallowCopy() As BaseCommand
        Return CType(Me.MemberwiseClone(), BaseCommand)
    End Function


End Class

Public Class BaseCommandSet

End Class

''' <summary>
''' Holds the fields of one event frame: address, function codes, error code, device address, data
''' and CRC bytes. No method here builds the frame or checks its CRC.
''' </summary>
Public Class C_Event
    Private cAddr As Byte
    Private cFuncCode As Byte 'set fixed
    Private cSubFuncCode As Byte 'set fixed
    Private cErrCode As Byte
    Private cDeviceAddr As Byte
    ''' <summary>
    ''' Stored and returned by reference through m_acDataBytes, so the caller's array and this field
    ''' stay the same object.
    ''' </summary>
    Private acDataBytes() As Byte
    Private acCrcBytes() As Byte

    Public Property m_cAddr() As Byte
        Get
            Return cAddr
        End Get
        Set(ByVal value As Byte)
            cAddr = value
        End Set
    End Property

    Public Property m_cFuncCode() As Byte
        Get
            Return cFuncCode
        End Get
        Set(ByVal value As Byte)
            cFuncCode = value
        End Set
    End Property

    Public Property m_cSubFuncCode() As Byte
        Get
            Return cSubFuncCode
        End Get
        Set(ByVal value As Byte)
            cSubFuncCode = value
        End Set
    End Property

    Public Property m_cErrCode() As Byte
        Get
            Return cErrCode
        End Get
        Set(ByVal value As Byte)
            cErrCode = value
        End Set
    End Property

    Public Property m_cDeviceAddr() As Byte
        Get
            Return cDeviceAddr
        End Get
        Set(ByVal value As Byte)
            cDeviceAddr = value
        End Set
    End Property

    Public Property m_acDataBytes() As Byte()
        Get
            Return acDataBytes
        End Get
        Set(ByVal value() As Byte)
            acDataBytes = value
        End Set
    End Property

    Public Property m_acCrcBytes() As Byte()
        Get
            Return acCrcBytes
        End Get
        Set(ByVal value() As Byte)
            acCrcBytes = value
        End Set
    End Property

End Class
