' Sends PMBus-style commands through the shared gateway g_GW from a developer form. Typing a
' command name looks it up in the command set and fills the description and the allowed
' transaction types. The send button then fills the found command object with address, function
' code, sub-function code and hex data, sends it under g_C_LockCommand, and logs the sent string
' and the acknowledgement bytes to two text boxes. The other buttons call fixed manufacturer,
' write-protect and store/restore routines on MEG2K1X1Function at the address in sAdapAddr, and
' show any non-empty result string as an error. Two helpers convert between text and
' space-separated hex pairs.
Imports PMBus_Middleware

Partial Public Class frmDeveloper
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs on every keystroke, so CMD, bIsDataLen and the combo contents follow whatever partial
	''' text is typed. The field dataLength is reset only when no command matches.
	''' </summary>
	Private Sub tbCmd_TextChanged(sender As Object, e As System.EventArgs) Handles tbCmd.TextChanged
		CMD = g_GW.C_CommandSet.Delta_TED_FindCommand(tbCmd.Text)

		' With no match, the combo is refilled with all eight transaction names but nothing is
		' selected. The send handler looks the name up again and rejects unknown commands before
		' it reads the selection.
		If IsNothing(CMD) Then
			tbCmdDesc.Clear()
			cbCmdType.SelectedIndex = -1

			dataLength = 0
			cbCmdType.Items.Clear()

			cbCmdType.Items.Add("Process_Call")
			cbCmdType.Items.Add("Send_Byte")
			cbCmdType.Items.Add("Read_Byte")
			cbCmdType.Items.Add("Write_Byte")
			cbCmdType.Items.Add("Read_Word")
			cbCmdType.Items.Add("Write_Word")
			cbCmdType.Items.Add("Read_Block")
			cbCmdType.Items.Add("Write_Block")

			bIsDataLen = False

			Exit Sub
		End If

		tbCmdDesc.Clear()
		tbCmdDesc.AppendText(CMD.m_sCommandID + ": ")
		tbCmdDesc.AppendText("Data Length = " + CMD.m_iDataLength.ToString() + "; ")
		tbCmdDesc.AppendText("Active Area = " + CMD.m_sActiveArea + ";")

		cbCmdType.Items.Clear()

		bIsDataLen = False
		' A stored data length of -1 is the only case that sets bIsDataLen; it is cleared above
		' for every other command.
		If CMD.m_iDataLength = -1 Then
			bIsDataLen = True
		End If

		' m_sCmdType is a comma-separated list. For example, "Read_Word, Write_Word" gives the two
		' trimmed items "Read_Word" and "Write_Word", and the first one is preselected.
		Dim arr As String() = CMD.m_sCmdType.Split(","c)

		For j As Integer = 0 To arr.Length - 1
			cbCmdType.Items.Add(arr(j).Trim())
		Next
		cbCmdType.SelectedIndex = 0
	End Sub

	Private Sub btnManCmdSend_Click(sender As System.Object, e As System.EventArgs) Handles btnManCmdSend.Click
		Dim result As String = ""
		Dim errMsg As String = ""
		Dim err As Integer = 0
		Dim ack() As Byte
		' The group box stays disabled for the whole transaction. The Finally block re-enables it
		' on every exit path, including exceptions.
		gbManCmd.Enabled = False

		Try
		' Holding g_C_LockCommand keeps this transaction from overlapping other code that takes
		' the same lock around g_GW.
		SyncLock g_C_LockCommand
			Dim manCmd As PMBus_Middleware.C_Command = g_GW.C_CommandSet.Delta_TED_FindCommand(tbCmd.Text)

			If IsNothing(manCmd) Then
				MsgBox("This command is not supported.", MsgBoxStyle.OkOnly, "Management System")
				' The label sits inside the SyncLock, so jumping there releases the lock and still
				' runs the Finally block.
				GoTo Exit_Sub
			End If

			If tbAddr.Text = "" Then
				MsgBox("Address is empty.")
				gbManCmd.Enabled = True
				' Exit Sub inside SyncLock still releases the lock. The Finally block also
				' re-enables the group box.
				Exit Sub
			Else
				' Address and FunctionCode are parsed as hex, so "58" becomes 0x58 (88). Text that
				' is not hex throws; that exception is not caught here, and only the Finally block
				' runs.
				manCmd.m_cAddr = Convert.ToByte(tbAddr.Text, 16)
				manCmd.m_cFuncCode = Convert.ToByte(FunctionCode, 16)
			End If

			' Each transaction name sets a sub-function code and two flags: whether a length byte
			' is sent and whether data bytes are sent. FunctionSubCode and both flags are fields,
			' so if no case matches they keep their values from the previous send.
			Select Case cbCmdType.Items.Item(cbCmdType.SelectedIndex)
				Case "Read_Byte"
					FunctionSubCode = "01"
					bHaveDataLenByte = False
					bHaveDataByte = False
				Case "Write_Byte"
					FunctionSubCode = "00"
					bHaveDataLenByte = False
					bHaveDataByte = True
				Case "Read_Word"
					FunctionSubCode = "03"
					bHaveDataLenByte = False
					bHaveDataByte = False
				Case "Write_Word"
					FunctionSubCode = "02"
					bHaveDataLenByte = False
					bHaveDataByte = True
				Case "Read_Block"
					FunctionSubCode = "07"
					bHaveDataLenByte = False
					bHaveDataByte = False
				Case "Write_Block"
					FunctionSubCode = "06"
					bHaveDataLenByte = True
					bHaveDataByte = True
				Case "Process_Call"
					FunctionSubCode = "08"
					bHaveDataLenByte = True
					bHaveDataByte = True
				Case "Send_Byte"
					FunctionSubCode = "0A"
					bHaveDataLenByte = False
					bHaveDataByte = False
			End Select

			manCmd.m_cSubFuncCode = Convert.ToByte(FunctionSubCode, 16)
			manCmd.m_bHaveDataLenByte = bHaveDataLenByte
			manCmd.m_bHaveDataByte = bHaveDataByte

			Dim dataLength As Integer
			sDataString = tbData.Text.ToUpper()
			' The byte count is the number of hex digits halved and rounded up. For example, "1A2"
			' has 3 digits, so Ceiling(1.5) gives 2 bytes.
			dataLength = CInt(Math.Ceiling(sDataString.Length / 2))

			If (bHaveDataLenByte = True) Then
				' For Process_Call the length byte equals the number of typed data bytes.
				' Write_Block always sends 0x0F, whatever data is typed.
				If (FunctionSubCode = "08") Then '8: Process Call => data length = command data length
					' The count goes through two-digit hex text and back, so 5 becomes "05" and
					' then 5. Counts above 255 produce three digits, and Convert.ToByte then
					' overflows.
					manCmd.m_cDataLength = Convert.ToByte(dataLength.ToString("X2"), 16)
				Else
					manCmd.m_cDataLength = Convert.ToByte("0F", 16)
				End If
			End If

			' A VB array bound is the upper index, so tempPara has one spare slot. DataInput holds
			' exactly dataLength bytes, or none when the data box is empty.
			Dim tempPara(dataLength) As String
			Dim DataInput(dataLength - 1) As Byte
			If (bHaveDataByte = True) Then
				For i As Integer = 0 To dataLength - 1
					' With an odd digit count the last chunk is a single digit. For example, "ABC"
					' gives "AB" and "C", which become 0xAB and 0x0C.
					tempPara(i) = sDataString.Substring(i * 2, Math.Min(2, sDataString.Length - i * 2))
					DataInput(i) = Convert.ToByte(tempPara(i), 16)
				Next

				' Data bytes are assigned only for transaction types that carry data. Otherwise
				' the command object keeps whatever bytes it already held.
				manCmd.m_acCommandDataBytes = DataInput
			End If

			Dim strSendCMD As String = manCmd.m_sCommandString
			' Write to log
			My.Forms.frmLOG.txtFrmLog.AppendText("SEND >> " & strSendCMD & Environment.NewLine)
			txtManCmdLog.AppendText("SEND >> " & strSendCMD & Environment.NewLine)
			' A non-zero return code is a gateway-level error and is translated by
			' Delta_TED_GetErrorMsg. Zero means an acknowledgement arrived in acACKReceived.
			err = g_GW.Delta_TED_SendCMDAndGetACK(manCmd, 0, -1)

			If err <> 0 Then
				errMsg = result & " error: " & g_GW.Delta_TED_GetErrorMsg(err)
			Else
				' Byte index 3 of the acknowledgement is a status byte. A non-zero value is looked
				' up as a generator error by its two-digit hex text, so 0x1F becomes "1F".
				If g_GW.acACKReceived(3) <> &H0 Then
					errMsg = result & " error: " & g_GW.Delta_TED_GetGeneratorErrorMsg(g_GW.acACKReceived(3).ToString("X2"))
				Else
					ack = g_GW.acACKReceived

					'Middleware get raw data
					My.Forms.frmLOG.txtFrmLog.AppendText("ACK  >> ")
					txtManCmdLog.AppendText("ACK  >> ")
					' Each byte is logged as two uppercase hex digits followed by a comma, so
					' 0x07, 0xA0 gives "07,A0,".
					For Each item As Byte In ack
						My.Forms.frmLOG.txtFrmLog.AppendText(item.ToString("X2") & ",")
						txtManCmdLog.AppendText(item.ToString("X2") & ",")
					Next
					My.Forms.frmLOG.txtFrmLog.AppendText(Environment.NewLine)
					txtManCmdLog.AppendText(Environment.NewLine)
				End If
			End If
Exit_Sub:
		End SyncLock
		Finally
			gbManCmd.Enabled = True
		End Try
	End Sub

	''' <summary>
	''' Encodes with the system default code page and joins lowercase hex pairs with spaces, so "AB"
	''' gives "41 42".
	''' </summary>
	Public Function AsciiStringToHexString(ByVal asciiString As String) As String
		Dim ascii() As Byte = System.Text.Encoding.Default.GetBytes(asciiString)
		Dim byteCount As Integer = ascii.Length
		Dim s(byteCount - 1) As String

		For i As Integer = 0 To byteCount - 1
			s(i) = ascii(i).ToString("x2")
		Next

		Return String.Join(" ", s)
	End Function

	''' <summary>
	''' Splits on spaces, dropping empty entries, and converts each token through a VB "&amp;h"
	''' literal to an integer and then a character, so "41 42" gives "AB". A token that is not hex
	''' makes the conversion throw.
	''' </summary>
	Public Function HexStringToAsciiString(ByVal hexString As String) As String
		Dim bytes() As String = hexString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

		For i As Integer = 0 To bytes.Length - 1
			bytes(i) = Chr(CInt((String.Format("&h{0}", bytes(i)))))
		Next

		Return String.Join(String.Empty, bytes)
	End Function

	Private Sub frmDeveloper_Load(sender As Object, e As EventArgs) Handles MyBase.Load

	End Sub

	Private Sub btnClearLog_Click(sender As System.Object, e As System.EventArgs) Handles btnClearLog.Click
		txtManCmdLog.Clear()
	End Sub

	''' <summary>
	''' Writes each manufacturer field to the device in turn. A failure shows a message box but does
	''' not stop the later writes. Text fields use sub-code 0x06 (Write_Block in the manual table),
	''' and numeric fields use 0x02 (Write_Word). A numeric field that fails Decimal.TryParse is
	''' never sent; a local message replaces the result string instead.
	''' </summary>
	Private Sub btnMANUFACTURER_Send_Click(sender As System.Object, e As System.EventArgs) Handles btnMANUFACTURER_Send.Click
		Dim sResult As String
		Dim sDataString As String

		Dim sMFR_ID As String = ""
		Dim sMFR_MODEL As String = ""
		Dim sMFR_REVISION As String = ""
		Dim sMFR_LOCATION As String = ""
		Dim sMFR_DATE As String = ""
		Dim sMFR_SERIAL As String = ""
		Dim sCOM_FW_VERSION As String = ""
		Dim sPSU_FW_VERSION As String = ""
		Dim sMFR_TINLET_MAX As String = ""
		Dim sMFR_TINLET_MIN As String = ""

		Dim nMFR_VOUT_MAX As Decimal = Nothing
		Dim nMFR_IOUT_MAX As Decimal = Nothing
		Dim nMFR_POUT_MAX As Decimal = Nothing
		Dim nMFR_TAMBIENT_MAX As Decimal = Nothing

		' The selected model's slot count decides whether location, date and communication
		' firmware version are written; they are written only when it exceeds one.
		Dim model As InfoModel = GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex)
		Dim nSlots As Integer = model.GetSlotAmount

		gbMANUFACTURER.Enabled = False
		' MFR_ID
		sMFR_ID = txtMFR_ID.Text
		sResult = g_GW.MEG2K1X1Function.MFR_ID(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sMFR_ID, True, True)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		' MFR_MODEL
		sMFR_MODEL = txtMFR_MODEL.Text
		sResult = g_GW.MEG2K1X1Function.MFR_MODEL(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sMFR_MODEL, True, True)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		' MFR_REVISION
		sMFR_REVISION = txtMFR_REVISION.Text
		sResult = g_GW.MEG2K1X1Function.MFR_REVISION(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sMFR_REVISION, True, True)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		If nSlots > 1 Then
			' MFR_LOCATION
			sMFR_LOCATION = txtMFR_LOCATION.Text
			sResult = g_GW.MEG2K1X1Function.MFR_LOCATION(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sMFR_LOCATION, True, True)
			If sResult <> "" Then
				MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
			Else
			End If
		End If

		' MFR_DATE
		If nSlots > 1 Then
			sMFR_DATE = txtMFR_DATE.Text
			sResult = g_GW.MEG2K1X1Function.MFR_DATE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sMFR_DATE, True, True)
			If sResult <> "" Then
				MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
			Else
			End If
		End If

		' MFR_SERIAL
		sMFR_SERIAL = txtMFR_SERIAL.Text
		sResult = g_GW.MEG2K1X1Function.MFR_SERIAL(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sMFR_SERIAL, True, True)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		' MFR_VOUT_MAX
		sResult = If(Decimal.TryParse(txtMFR_VOUT_MAX.Text, nMFR_VOUT_MAX), g_GW.MEG2K1X1Function.MFR_VOUT_MAX(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("02", 16), nMFR_VOUT_MAX, False, True), "MFR_VOUT_MAX value is not a number")
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		' MFR_IOUT_MAX
		sResult = If(Decimal.TryParse(txtMFR_IOUT_MAX.Text, nMFR_IOUT_MAX), g_GW.MEG2K1X1Function.MFR_IOUT_MAX(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("02", 16), nMFR_IOUT_MAX, False, True), "MFR_IOUT_MAX value is not a number")
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		' MFR_POUT_MAX
		sResult = If(Decimal.TryParse(txtMFR_POUT_MAX.Text, nMFR_POUT_MAX), g_GW.MEG2K1X1Function.MFR_POUT_MAX(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("02", 16), nMFR_POUT_MAX, False, True), "MFR_POUT_MAX value is not a number")
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		' MFR_TAMBIENT_MAX
		sResult = If(Decimal.TryParse(txtMFR_TAMBIENT_MAX.Text, nMFR_TAMBIENT_MAX), g_GW.MEG2K1X1Function.MFR_TAMBIENT_MAX(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("02", 16), nMFR_TAMBIENT_MAX, False, True), "MFR_TAMBIENT_MAX value is not a number")
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If

		If nSlots > 1 Then
			' COM_FW_VERSION
			sCOM_FW_VERSION = txtCOM_FW_VERSION.Text
			sResult = g_GW.MEG2K1X1Function.COM_FW_VERSION(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("06", 16), sCOM_FW_VERSION, True, True)
			If sResult <> "" Then
				MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
			Else
			End If
		End If
		gbMANUFACTURER.Enabled = True
	End Sub

	''' <summary>
	''' Selection index 0 sets the last of the eight flags, 1 the seventh, 2 the sixth, and 3 none.
	''' With no selection, the array keeps the all-False values from ReDim, which is the same as
	''' index 3.
	''' </summary>
	Private Sub btnWriteProtect_Click(sender As Object, e As System.EventArgs) Handles btnWriteProtect.Click
		' Send Command
		Dim sResult As String = ""

		Dim bWriteProtection As Boolean()
		ReDim bWriteProtection(7)

		If cbWriteProtect.SelectedIndex = 0 Then
			bWriteProtection = {0, 0, 0, 0, 0, 0, 0, 1}
		ElseIf cbWriteProtect.SelectedIndex = 1 Then
			bWriteProtection = {0, 0, 0, 0, 0, 0, 1, 0}
		ElseIf cbWriteProtect.SelectedIndex = 2 Then
			bWriteProtection = {0, 0, 0, 0, 0, 1, 0, 0}
		ElseIf cbWriteProtect.SelectedIndex = 3 Then
			bWriteProtection = {0, 0, 0, 0, 0, 0, 0, 0}
		End If

		' The integer literals convert to Boolean (1 is True). The BitArray keeps element order,
		' so array element 0 is bit index 0.
		Dim bitArrayParms As BitArray = New BitArray(bWriteProtection)
		' Sub-code 0x00 matches Write_Byte in the manual table.
		sResult = g_GW.MEG2K1X1Function.WRITE_PROTECT(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), bitArrayParms, False, True)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If
	End Sub

	Private Sub btnSTORE_DEFAULT_ALL_Click(sender As System.Object, e As System.EventArgs) Handles btnSTORE_DEFAULT_ALL.Click
		Dim sResult As String = ""

		' Send Command
		sResult = g_GW.MEG2K1X1Function.STORE_DEFAULT_ALL(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("0A", 16), False, False)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If
	End Sub

	Private Sub btnSTORE_DEFAULT_CODE_Click(sender As System.Object, e As System.EventArgs) Handles btnSTORE_DEFAULT_CODE.Click
		Dim sResult As String = ""
		Dim sDataString As String

		sDataString = txtSTORE_DEFAULT_CODE.Text
		' Send Command
		sResult = g_GW.MEG2K1X1Function.STORE_DEFAULT_CODE(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("00", 16), sDataString, False, True)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If
	End Sub

	Private Sub btnRESTORE_DEFAULT_ALL_Click(sender As System.Object, e As System.EventArgs) Handles btnRESTORE_DEFAULT_ALL.Click
		Dim sResult As String = ""

		' Send Command
		sResult = g_GW.MEG2K1X1Function.RESTORE_DEFAULT_ALL(Convert.ToByte(sAdapAddr, 16), Convert.ToByte("80", 16), Convert.ToByte("0A", 16), False, False)
		If sResult <> "" Then
			MsgBox("Error :" & sResult, MsgBoxStyle.OkOnly, "Management System")
		Else
		End If
	End Sub
End Class
