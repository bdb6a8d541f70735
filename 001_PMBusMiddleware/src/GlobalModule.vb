''' <summary>
''' Results of a send through C_IO. Zero is success; every other value is a link failure.
''' </summary>
Public Enum IO_ERROR_CODE
    SECCESS = 0
    COM_PORT_CLOSED
    COM_PORT_WRITE_ERROR
    ACK_CRC_Error
    ACK_No_Respond
End Enum

''' <summary>
''' Locks, test-mode flags and the frame helpers shared by the whole middleware.
''' </summary>
Public Module GlobalModule

    Public g_C_LockCommand As New Object
    Public g_C_LockComPort As New Object
    Public g_C_LockFile As New Object

    ' Set by ManageMode from TestManageMode.txt.
    Public IS_SIMULATION_MODE As Boolean = False
    Public IS_MONITOR_MODE As Boolean = False
    Public IS_DEVELOPER_MODE As Boolean = False

    ' Path of the command list; "" means PMBus_CommandList.xml beside the executable.
    Public sModel_Name As String = ""

    ''' <summary>
    ''' CRC-16/MODBUS: initial value FFFF, reflected polynomial A001. BitConverter puts the
    ''' low byte first, as the frames carry it.
    ''' </summary>
    Public Function ComputeCrc16(ByVal acData As Byte()) As UShort
        Dim iCrc As Integer = &HFFFF
        For Each cValue As Byte In acData
            iCrc = iCrc Xor cValue
            For i As Integer = 0 To 7
                If (iCrc And 1) = 1 Then
                    iCrc = (iCrc >> 1) Xor &HA001
                Else
                    iCrc = iCrc >> 1
                End If
            Next
        Next
        Return CUShort(iCrc)
    End Function

    ''' <summary>
    ''' Bytes as upper-case two-digit hex joined by ",", e.g. "57,80,03,8B".
    ''' </summary>
    Public Function Delta_TED_BytesToString(ByVal acBytes As Byte()) As String
        Dim sItems As New List(Of String)
        For Each cValue As Byte In acBytes
            sItems.Add(cValue.ToString("X2"))
        Next
        Return String.Join(",", sItems)
    End Function

    ''' <summary>
    ''' Data text to bytes: hex bytes separated by commas, brackets ignored, "{vN}" taking the
    ''' N-th byte of acVarArray ({v1} is the first). A variable not yet given counts as 0, so
    ''' data and variables can be set in either order. Nothing gives no bytes.
    ''' </summary>
    Public Function Delta_TED_StringToBytes(ByVal sData As String, ByVal acVarArray As Byte()) As Byte()
        Dim lstBytes As New List(Of Byte)
        If sData Is Nothing Then Return lstBytes.ToArray()
        For Each sItem As String In sData.Replace("(", "").Replace(")", "").Split(","c)
            sItem = sItem.Trim().ToUpper()
            If sItem = "" Then Continue For
            If sItem.StartsWith("{V") And sItem.EndsWith("}") Then
                Dim iVar As Integer = CInt(sItem.Substring(2, sItem.Length - 3))
                If acVarArray IsNot Nothing AndAlso iVar >= 1 AndAlso iVar <= acVarArray.Length Then
                    lstBytes.Add(acVarArray(iVar - 1))
                Else
                    lstBytes.Add(0)
                End If
            Else
                lstBytes.Add(Convert.ToByte(sItem, 16))
            End If
        Next
        Return lstBytes.ToArray()
    End Function

End Module
