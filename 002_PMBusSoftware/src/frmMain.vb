' The main window of a PMBus configuration tool. It lists the serial ports, opens the chosen one
' through the shared gateway g_GW, sets how the adapter gets its address, reads MFR_MODEL from the
' device and builds a layout control sized by the model's slot count. btnConn_Click sets the
' order: preprocess command, adapter address, model recognition, window size, command list from
' XML, menu entries, layout, then a first device search. btnDisConn_Click closes the port and puts
' the controls back in the disconnected state. After that, a timer, the Monitoring menu and a scan
' button each run further search passes, and each checks the shared bIsDeviceSearching flag so
' that no new pass starts while one is running.
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Xml
Imports PMBus_Middleware

Public Class frmMain

    ''' <summary>
    ''' Layout control placed in Panel1 and chosen by slot count. It is Nothing until the first
    ''' successful model recognition, and each connect disposes it and builds a new one. The search
    ''' handlers below call it without a null check.
    ''' </summary>
    Private m_machineKind As MachineKindBase = Nothing
    Private m_refFormPFC As FormPFC = Nothing
    ''' <summary>
    ''' Created on the first About click and reused for every later dialog.
    ''' </summary>
    Private m_formAbout As frmAbout = Nothing
    Private m_refFormDemo As FormDemo = Nothing

    ''' <summary>
    ''' Gets the form ready in the disconnected state. It hooks gateway events, lists the serial
    ''' ports, selects Default address mode and enables only the connection controls.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Assigning the WithEvents field connects pIO_EventReceived to the gateway's EventReceived
        ' events.
        pIO = g_GW

        If (g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True) Then
            SetVisible(False)
            lbModelOutputType.Visible = False
        ElseIf (g_UserLevel = "Advanced") Then
            SetVisible(False)
            lbModelOutputType.Visible = False
        Else
            SetVisible(False)
            lbModelOutputType.Visible = False
        End If

        ' 0 is the normal level. In this file only miDemo_Click raises it to 1, and only while the
        ' demo dialog is open.
        GUILevel = 0
        Me.Text = "Configurable Power Management System v03.16"
        Dim bLoadXmlFileError As Boolean = False

        ' Every port name is offered. With no ports the combo stays empty, and btnConn_Click then
        ' refuses to connect.
        For nPortNum As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cbConnector.Items.Add(My.Computer.Ports.SerialPortNames(nPortNum))
        Next
        If (My.Computer.Ports.SerialPortNames.Count <> 0) Then cbConnector.SelectedIndex = 0

        ' The values set in this file are 0 for monitoring, 2 for global settings, 3 for alarm
        ' details and 4 for developer.
        iDisplayState = 0

        ' This must run before SetToolStripStatus. nudAdapAddr_Enabled reads
        ' cbAddrMode.SelectedIndex and shows an error box when it is still -1.
        InitAdapterAddrMode()
        bIsInitial = False
        InitMenuStrip()
        ' Feature menus stay disabled until a connection succeeds. SetToolStripStatus(True)
        ' enables Connect and the address controls and disables Disconnect.
        SetMenuStripStatus(False)
        SetToolStripStatus(True)
        SetFormMain(Me)
    End Sub


    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing while connected goes through Disconnect, so a pass still running stops as it does
        ' there and does not restart the timer on a new default instance. Such a pass pumps
        ' messages (Application.DoEvents) and would also take the quit message that ends the
        ' program, so the window then closes once the program is idle again.
        If (btnDisConn.Enabled) Then
            btnDisConn_Click(sender, e)
            If (bIsDeviceSearching) Then
                e.Cancel = True
                AddHandler Application.Idle, AddressOf CloseWhenIdle
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unhooks itself first, so Close runs once per idle. Close enters FormClosing again, and by
    ''' then btnDisConn is disabled by DisconnectStatus, so the close goes through.
    ''' </summary>
    Private Sub CloseWhenIdle(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf CloseWhenIdle
        Close()
    End Sub

    ''' <summary>
    ''' The order of these items fixes the indexes used by every Select Case on cbAddrMode: 0 GPIO,
    ''' 1 Default, 2 Change.
    ''' </summary>
    Private Sub InitAdapterAddrMode()

        cbAddrMode.Items.Add("GPIO Mode")
        cbAddrMode.Items.Add("Default Mode")
        cbAddrMode.Items.Add("Change Mode")
        ' Setting the index raises cbAddrMode_SelectedIndexChanged, which puts &H57 in
        ' nudAdapAddr.
        cbAddrMode.SelectedIndex = 1

        ' In Default mode the address box is disabled whatever the argument is.
        nudAdapAddr_Enabled(False)
    End Sub

    Private Sub SetVisible(ByVal isVisible As Boolean)

    End Sub

    ''' <summary>
    ''' Fills listInfoModelAll from the Model elements under /Configurations/Models. Each model gets
    ''' only its Name and CommandList from the file, and every other field takes the fixed defaults
    ''' set below. Errors are shown in a message box and not thrown.
    ''' </summary>
    Public Sub Delta_TED_LoadConfigFromXML(Optional ByVal sFile As String = "")
        'Load Configuration XML file
        Dim configXml As New XmlDocument()
        ' With no resolver, external entities and DTDs named in the file are not fetched.
        configXml.XmlResolver = Nothing
        Dim configXMLNode As XmlNode
        Dim itemXMLNode As XmlNode

        Try
            ' An empty argument means Config.xml in the application directory. Both branches build
            ' the same path.
            If (sFile = "") Then
                If (g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True) Then
                    sFile = My.Application.Info.DirectoryPath & "\Config.xml"
                Else
                    sFile = My.Application.Info.DirectoryPath & "\Config.xml"
                End If
            End If
            ' When the file is absent the embedded resource is loaded instead. If that resource
            ' name is not found, the stream is Nothing, Load throws, and the Catch below reports
            ' it.
            If Not (IO.File.Exists(sFile)) Then
                Dim stream As IO.Stream = Me.[GetType]().Assembly.GetManifestResourceStream("PMBus_Software.PMBus_Config.xml")
                configXml.Load(stream)
            Else
                configXml.Load(sFile)
            End If

            ' If the Models node is missing, SelectSingleNode returns Nothing and the next line
            ' throws NullReferenceException, which the Catch reports.
            configXMLNode = configXml.SelectSingleNode("/Configurations/Models")
            Dim configXMLNodeList As XmlNodeList = configXMLNode.SelectNodes("Model")
            Dim sModelName As String = ""
            Dim sType As String = ""
            Dim nSlotAmount As Integer = 1
            Dim nOutputAmount As Integer = 0
            Dim sCommandList As String = ""
            Dim sImage As String = ""
            ' Cleared first so loading again does not duplicate models. A Model element without a
            ' Name or CommandList attribute throws, and the models added before it are kept.
            listInfoModelAll.Clear()
            For Each itemXMLNode In configXMLNodeList
                sModelName = itemXMLNode.Attributes("Name").InnerText.ToString()
                sCommandList = itemXMLNode.Attributes("CommandList").InnerText.ToString()
                ' Every model starts with an empty type and image, 1 slot and 0 outputs. The real
                ' slot count is set only when ParseModelName reads MFR_MODEL from a device.
                Dim objInfoModel As New InfoModel(sModelName, sType, nSlotAmount, nOutputAmount, sCommandList, sImage)
                listInfoModelAll.Add(objInfoModel)
            Next
        Catch ex As Exception
            MsgBox("Load Config File Error : " & ex.Message)
        Finally
            configXml = Nothing
        End Try


    End Sub


    ''' <summary>
    ''' Reads every Model name from Config.xml in the application directory and passes the
    ''' collection to Delta_TED_LoadInUseConfig. This loader has no embedded fallback, so a missing
    ''' file ends in the error box.
    ''' </summary>
    Public Sub Delta_TED_LoadInUseConfigFromXML()

        'GUI隱藏功能用
        Dim configXml As New XmlDocument()
        configXml.XmlResolver = Nothing
        Dim configXMLNode As XmlNode
        Dim itemXMLNode As XmlNode
        Dim configFileName As String = ""
        Dim listModelName As Collection

        Try
            configFileName = My.Application.Info.DirectoryPath & "\Config.xml"
            configXml.Load(configFileName)

            configXMLNode = configXml.SelectSingleNode("/Configurations/Models")
            Dim configXMLNodeList As XmlNodeList = configXMLNode.SelectNodes("Model")
            listModelName = New Collection
            listModelName.Clear()
            Dim nodeModelName As String = ""

            For Each itemXMLNode In configXMLNodeList
                nodeModelName = itemXMLNode.Attributes("Name").InnerText.ToString()
                listModelName.Add(nodeModelName)

            Next
            Delta_TED_LoadInUseConfig(listModelName)
        Catch ex As Exception
            MsgBox("Load Config File Error : " & ex.Message)
        Finally
            configXml = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Filled by Delta_TED_LoadConfigFromXML and copied by Delta_TED_LoadInUseConfig.
    ''' </summary>
    Private listInfoModelAll As New ArrayList
    ''' <summary>
    ''' Clears GlobalData.listInfoModel and then adds every model from listInfoModelAll in order.
    ''' The same InfoModel objects end up in both lists.
    ''' </summary>
    Public Sub Delta_TED_LoadInUseConfig(Optional ByRef listModelName As Collection = Nothing)

        Dim objInfoModel As InfoModel = Nothing
        Dim sModelName As String = ""

        GlobalData.listInfoModel.Clear()
        For i As Integer = 0 To listInfoModelAll.Count - 1
            objInfoModel = listInfoModelAll.Item(i)
            sModelName = objInfoModel.GetName
            GlobalData.listInfoModel.Add(objInfoModel)
        Next

    End Sub

    ''' <summary>
    ''' Limits the in-use command set to MFR_MODEL before the model is known, so
    ''' RecognizeMachineKind can read it. After recognition, Delta_TED_LoadInUseCommandFromXML
    ''' passes the model's own list.
    ''' </summary>
    Public Sub Delta_TED_LoadPreprocessCommand()

        Dim listCMDInUse As New Collection
        Dim sCMDInUse As String = ""

        listCMDInUse.Clear()

        sCMDInUse = "MFR_MODEL"
        listCMDInUse.Add(sCMDInUse)

        g_GW.C_CommandSet.Delta_TED_LoadInUseCommand(listCMDInUse)

    End Sub

    ''' <summary>
    ''' Loads the model's command list and hands the IDs to the command set. This needs m_model, so
    ''' it must run after RecognizeMachineKind.
    ''' </summary>
    Public Sub Delta_TED_LoadInUseCommandFromXML()
        'Load Command XML file
        Dim commandXml As New XmlDocument()
        commandXml.XmlResolver = Nothing
        Dim commandXMLNode As XmlNode
        Dim itemXMLNode As XmlNode
        ' The file is named after the model's command list. For example, a command list of
        ' "MEG-A5K0F44" gives "MEG-A5K0F44.xml".
        Dim commandFileName As String = m_model.GetCommandList & ".xml"
        ' ".\" resolves against the current working directory, which need not be the application
        ' directory used for Config.xml.
        Dim commandFilePathName As String = ".\" & commandFileName

        Try
            If Not (IO.File.Exists(commandFilePathName)) Then
                Dim stream As IO.Stream = Me.[GetType]().Assembly.GetManifestResourceStream("")
                commandXml.Load(stream)
            Else
                commandXml.Load(commandFilePathName)
            End If
            ' Only the first Command element is read. A file without one makes the next line
            ' throw, which the Catch reports.
            commandXMLNode = commandXml.SelectSingleNode("/CommandList/Command")
            Dim commandXMLNodeList As XmlNodeList = commandXMLNode.SelectNodes("CMD")
            Dim listCMDInUse As New Collection
            listCMDInUse.Clear()
            Dim sCMDInUse As String = ""

            For Each itemXMLNode In commandXMLNodeList
                ' IDs are upper-cased and trimmed, so " mfr_model" and "MFR_MODEL" count as the
                ' same command.
                sCMDInUse = itemXMLNode.Attributes("ID").InnerText.ToString().ToUpper.Trim
                listCMDInUse.Add(sCMDInUse)
            Next

            g_GW.C_CommandSet.Delta_TED_LoadInUseCommand(listCMDInUse)

        Catch ex As Exception
            ' Any failure, including malformed XML or a missing attribute, shows this same "not
            ' exist" message.
            MsgBox("Command list" & "「" & commandFileName & "」" & "not exist!" & vbNewLine &
                   "Please adding the list file in the folder.", MsgBoxStyle.OkOnly, "Error!")
        Finally
            commandXml = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Runs one search pass straight away, then lets the timer repeat it.
    ''' </summary>
    Private Sub MonitoringToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMonitoring.Click
        'scan all connected 
        iDisplayState = 0
        Timer1_ScanAddr_Tick_Once()
        Timer_ScanAddr.Start()
    End Sub
    Private Sub ModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miModule.Click
    End Sub
    ''' <summary>
    ''' The timer stops while the modal dialog is open. miBasicSettingsInit starts it again once the
    ''' dialog closes.
    ''' </summary>
    Private Sub BasicSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miBasicSettings.Click
        Timer_ScanAddr.Stop()
        miBasicSettingsInit()
    End Sub

    Private Sub GlobalSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miGlobalSettings.Click
        Timer_ScanAddr.Stop()
        iDisplayState = 2
        miCommonSettingsInit()
    End Sub
    ''' <summary>
    ''' Statistics, Alarm details and Developer stop the timer and leave it stopped until Monitoring
    ''' or a settings dialog starts it again.
    ''' </summary>
    Private Sub StatisticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miStatistics.Click
        Timer_ScanAddr.Stop()
    End Sub

    Private Sub AlarmDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAlarmDetails.Click
        Timer_ScanAddr.Stop()
        iDisplayState = 3
    End Sub

    Private Sub DeveloperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDeveloper.Click
        Timer_ScanAddr.Stop()
        iDisplayState = 4
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
    End Sub

    Private Sub miAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAbout.Click
        If (IsNothing(m_formAbout)) Then m_formAbout = New frmAbout()
        m_formAbout.ShowDialog()
    End Sub

    Private m_sMFR_MODEL As String = ""
    Public ReadOnly Property GetValue_MFR_MODEL() As String
        Get
            Return m_sMFR_MODEL
        End Get
    End Property
    ''' <summary>
    ''' An empty model string is stored as "NONE", so the property never returns an empty string.
    ''' </summary>
    Public Sub SetValue_MFR_MODEL(ByVal sMFR_MODEL As String)
        Dim sTempMFR_MODEL As String = sMFR_MODEL
        If (sTempMFR_MODEL = "") Then sTempMFR_MODEL = "NONE"
        m_sMFR_MODEL = sTempMFR_MODEL
    End Sub

    ''' <summary>
    ''' The adapter address, kept between 0 and &amp;H7F by SetValue_ADDR_ADAPTER.
    ''' </summary>
    Private m_decADDR_ADAPTER As Decimal = &H57
    Public ReadOnly Property GetValue_ADDR_ADAPTER() As Decimal
        Get
            Return m_decADDR_ADAPTER
        End Get
    End Property

    ''' <summary>
    ''' An out-of-range value is reported and the old value kept. For example, &amp;H80 shows
    ''' "ADDR_ADAPTER = 0x80" and leaves m_decADDR_ADAPTER unchanged.
    ''' </summary>
    Public Sub SetValue_ADDR_ADAPTER(ByVal decADDR_ADAPTER As Decimal)
        If decADDR_ADAPTER < 0 Or &H7F < decADDR_ADAPTER Then
            MsgBox("ADDR_ADAPTER = 0x" & Hex(CInt(decADDR_ADAPTER)), vbOKOnly, "Error!")
        Else
            m_decADDR_ADAPTER = decADDR_ADAPTER
        End If
    End Sub

    Public Sub SetControlItem_ADDR_ADAPTER()
    End Sub
    ''' <summary>
    ''' Resets the shared cycle counters before the first search of a connection. The counter
    ''' becomes 1 and all 14 entries of g_iCycleCount(0..6, 0..1) become 2, so that array needs at
    ''' least those bounds.
    ''' </summary>
    Private Sub InitCycleCheck()
        g_iCycleCheckCounting = 1
        For i As Integer = 0 To 6
            For j As Integer = 0 To 1
                g_iCycleCount(i, j) = 2
            Next
        Next
    End Sub

    ''' <summary>
    ''' Set by RecognizeMachineKind. It is read by SetMainSize, LoadMachineKind, the menu entry
    ''' points and the command list loader.
    ''' </summary>
    Dim m_model As InfoModel = Nothing
    Private STATUS_LOADING As String = "STATUS : LOADING..."
    Private STATUS_SEARCHING As String = "STATUS : SEARCHING FOR DEVICE..."
    Private STATUS_CONNECTED As String = "STATUS : CONNECTED"
    Private STATUS_DISCONNECTED As String = "STATUS : DISCONNECTED"

    ''' <summary>
    ''' Reads MFR_MODEL through AppCmdSet. Only error code 1 parses the name and makes it the single
    ''' entry of GlobalData.listInfoModel and m_model. Codes -1, 0 or any other leave nSlotAmount at
    ''' 0, so the function shows the slot error and returns False, and m_model keeps its previous
    ''' value. A parsed model with fewer than 1 slot is rejected the same way.
    ''' </summary>
    Private Function RecognizeMachineKind() As Boolean
        Dim objInfoModel As InfoModel = Nothing
        Dim nSlotAmount As Integer = 0
        Dim appCmdSet As New AppCmdSet
        Dim errorCode As Integer = 0
        Dim sMFR_MODEL As String = ""
        errorCode = appCmdSet.MFR_MODEL_R(sMFR_MODEL)
        If errorCode = -1 Or errorCode = 0 Then

        ElseIf errorCode = 1 Then
            SetValue_MFR_MODEL(sMFR_MODEL)

            objInfoModel = ParseModelName(sMFR_MODEL)
            nSlotAmount = objInfoModel.GetSlotAmount
            GlobalData.listInfoModel.Clear()
            GlobalData.listInfoModel.Add(objInfoModel)
            m_model = objInfoModel
            ' Selects entry 0, the model just added.
            SetModelNameSelectedIndex(0)
        End If
        If nSlotAmount < 1 Then
            MsgBox("INCORRECT SLOT AMOUNT", vbOKOnly, "Error!")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds an InfoModel from the MFR_MODEL text split on spaces. With three parts and a legal
    ''' second part, the slot count comes from one character of the first part. With two parts the
    ''' model has a single slot and current code "A1". Any other part count leaves only the name
    ''' set. An exception, such as a name too short for a Substring, is shown in a box and the
    ''' partly filled model is still returned.
    ''' </summary>
    Private Function ParseModelName(ByVal sModelName As String) As InfoModel
        Dim newInfoModel As New InfoModel

        Try
            newInfoModel.SetName(sModelName)
            Dim astrArg As String() = sModelName.Split(New Char() {" "c})
            Dim IsParseOK As Boolean = False
            If (astrArg.Count = 3) Then
                If (newInfoModel.IsLegalPostfixCode(CStr(astrArg.GetValue(1)))) Then
                    '                  MEG-A5K0F44C2A9S0
                    If (sModelName.Substring(0, 9) = "MEG-A5K0F") Then
                        ' For example, first part "MEG-A5K0F44C2A9S0" gives the command list
                        ' "MEG-A5K0F44" (11 characters) and, on the next line, slot character "4"
                        ' at index 9.
                        newInfoModel.SetCommandList(sModelName.Substring(0, 11))
                        newInfoModel.SetSlotAmount(astrArg.GetValue(0).Substring(9, 1))
                        newInfoModel.SetModuleCurrentCode(CStr(astrArg.GetValue(1)))
                        newInfoModel.CalculateModuleAmount()
                    Else
                        ' Other three-part names use a 9-character command list, the slot digit at
                        ' index 8 and a 7-character image name.
                        newInfoModel.SetCommandList(sModelName.Substring(0, 9))
                        newInfoModel.SetSlotAmount(astrArg.GetValue(0).Substring(8, 1))
                        newInfoModel.SetBackgroundImage(astrArg.GetValue(0).Substring(0, 7))
                        newInfoModel.SetModuleCurrentCode(CStr(astrArg.GetValue(1)))
                        newInfoModel.CalculateModuleAmount()
                    End If

                    If (newInfoModel.IsLegalPostfixCode) Then
                        IsParseOK = True
                    End If
                End If
            ElseIf (astrArg.Count = 2) Then
                'Change as Single MFR_MODEL
                newInfoModel.SetCommandList(sModelName.Substring(0, 8))
                newInfoModel.SetSlotAmount(1)
                newInfoModel.SetBackgroundImage(sModelName.Substring(0, 8))
                newInfoModel.SetModuleCurrentCode("A1")
                newInfoModel.CalculateModuleAmount()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "ParseModelName")
        End Try
        Return newInfoModel
    End Function

    ''' <summary>
    ''' Reads the master and adapter addresses into the ByRef arguments. Developer level with
    ''' developer mode uses READ_ADDR, and any other case uses NON_PMBUS_READ_ADDR. Only error code
    ''' 1 returns True.
    ''' </summary>
    Private Function AdapterAddrModeRead(ByRef decADDR_MASTER As Decimal, ByRef decADDR_ADAPTER As Decimal) As Boolean
        Dim appCmdSet As New AppCmdSet
        Dim errorCode As Integer = 0
        If (g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True) Then
            errorCode = appCmdSet.READ_ADDR(decADDR_MASTER, decADDR_ADAPTER)
        Else
            errorCode = appCmdSet.NON_PMBUS_READ_ADDR(decADDR_MASTER, decADDR_ADAPTER)
        End If
        If errorCode = -1 Or errorCode = 0 Then
        ElseIf errorCode = 1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Sends the mode code together with the value now in nudAdapAddr as the new adapter address.
    ''' Only error code 1 counts as success.
    ''' </summary>
    Private Function AdapterAddrModeChange(ByVal decMODE As Decimal) As Boolean
        Dim appCmdSet As New AppCmdSet
        Dim errorCode As Integer = 0
        Dim decADDR_ADAPTER_NEW As Decimal = nudAdapAddr.Value
        If (g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True) Then
            errorCode = appCmdSet.CTRL_ADDR_ADAPTER(decMODE, decADDR_ADAPTER_NEW)
        Else
            errorCode = appCmdSet.NON_PMBUS_CTRL_ADDR_ADAPTER(decMODE, decADDR_ADAPTER_NEW)
        End If
        If errorCode = -1 Or errorCode = 0 Then
        ElseIf errorCode = 1 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Checks the address box and then applies the selected mode. sAdapAddr keeps the last known
    ''' adapter address as a hex string and falls back to "57" after any device failure. It returns
    ''' False only when validation fails. Device errors are shown, but the connect continues.
    ''' </summary>
    Private Function AdapterAddrMode() As Boolean
        Dim decADDR_MASTER As Decimal = 0
        Dim decADDR_ADAPTER As Decimal = 0

        If (IsLegalNudAdapAddr() = False) Then Return False

        Select Case cbAddrMode.SelectedIndex
            Case 0 'GPIO Mode
                ' GPIO mode sends code 0, then reads back the address the adapter now uses and
                ' shows it in the box.
                If (AdapterAddrModeChange(&H0)) Then
                    If AdapterAddrModeRead(decADDR_MASTER, decADDR_ADAPTER) Then
                        sAdapAddr = Hex(CInt(decADDR_ADAPTER))
                        nudAdapAddr.Value = decADDR_ADAPTER
                    Else
                        sAdapAddr = Hex(&H57)
                        MsgBox("FAILED TO READ ADDRESS", vbOKOnly, "Error!")
                    End If
                Else
                    sAdapAddr = Hex(&H57)
                    MsgBox("FAILED TO CHANGE ADDRESS", vbOKOnly, "Error!")
                End If
            Case 1 'Default Mode
                ' Default mode sends code 1. sAdapAddr becomes "57" whether or not the command
                ' succeeds.
                If (AdapterAddrModeChange(&H1)) Then
                    sAdapAddr = Hex(&H57)
                Else
                    sAdapAddr = Hex(&H57)
                    MsgBox("FAILED TO INITIALIZE ADDRESS", vbOKOnly, "Error!")
                End If
            Case 2 'Change Mode
                ' Change mode sends code 2 only when the box differs from the last known address.
                ' Hex gives upper-case digits without a prefix, so sAdapAddr "57" with a box value
                ' of &H57 sends nothing.
                If (sAdapAddr <> Hex(CInt(nudAdapAddr.Value))) Then
                    If (AdapterAddrModeChange(&H2)) Then
                        If AdapterAddrModeRead(decADDR_MASTER, decADDR_ADAPTER) Then
                            sAdapAddr = Hex(CInt(decADDR_ADAPTER))
                            nudAdapAddr.Value = decADDR_ADAPTER
                        Else
                            sAdapAddr = Hex(&H57)
                            MsgBox("FAILED TO READ ADDRESS", vbOKOnly, "Error!")
                        End If
                    Else
                        sAdapAddr = Hex(&H57)
                        MsgBox("FAILED TO CHANGE ADDRESS", vbOKOnly, "Error!")
                    End If
                End If
            Case Else
                MsgBox("AdapterAddrMode : " & cbAddrMode.SelectedIndex.ToString(), vbOKOnly, "Error!")
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Sizes the window by slot count. From 2 to 9 slots the width is 551 plus 125 per slot. For
    ''' example, 4 slots give 1051, then 1055 after the +4, with height 765-10=755 and panel width
    ''' 1025. More than 9 slots are capped at the width for 8 (1555) with a taller window and panel.
    ''' One slot uses a fixed 1051 before the adjustments.
    ''' </summary>
    Private Sub SetMainSize()
        Dim nSlotAmount As Integer = m_model.GetSlotAmount
        If (nSlotAmount > 9) Then
            Me.Width = 551 + 125 * 8
            Me.Height = 850 + 15
            Me.Panel1.Height = 750
        ElseIf (nSlotAmount > 1) Then
            Me.Width = 551 + 125 * nSlotAmount
            Me.Height = 750 + 15
            Me.Panel1.Height = 650
        ElseIf (nSlotAmount = 1) Then
            Me.Width = 1051
            Me.Height = 750 + 15
            Me.Panel1.Height = 650
        End If
        Me.Width += 4
        Me.Height -= 10
        Me.Panel1.Width = Me.Width - 30

    End Sub
    Private Sub LoadMachineKind()
        ' The layout is rebuilt on every connect from the model just read, so it matches the
        ' window size chosen in SetMainSize.
        If Not IsNothing(m_machineKind) Then m_machineKind.Dispose()
        Me.Panel1.Controls.Clear()
        Dim nSlotAmount As Integer = m_model.GetSlotAmount
        ' Uses the same thresholds as SetMainSize, so each layout lands in a panel sized for it.
        ' Only the 2 to 9 slot layout gets the demo form.
        If (nSlotAmount > 9) Then
            m_machineKind = New MachineKindDoubleObjectLayer(m_model, Me.m_refFormPFC, Me)
        ElseIf (nSlotAmount > 1) Then
            m_machineKind = New MachineKindImageObjectLayer(m_model, Me.m_refFormPFC, Me, m_refFormDemo)
        ElseIf (nSlotAmount = 1) Then
            m_machineKind = New MachineKindSingle(m_model)
        End If
        ' m_machineKind is never Nothing here, because btnConn_Click stops before this point when
        ' RecognizeMachineKind finds fewer than 1 slot.
        Me.Panel1.Controls.Add(m_machineKind)
        m_machineKind.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        m_machineKind.Location = New Point(0, 0)
        m_machineKind.Show()
    End Sub
    ''' <summary>
    ''' The PFC menu shows only at developer user level, in developer mode, on a model with more
    ''' than one slot.
    ''' </summary>
    Private Sub LoadFormPFCEntryPoint()
        If (g_UserLevel = "Developer" And g_GW.IsDeveloperMode = True And m_model.GetSlotAmount > 1) Then
            miPFC.Visible = True
        Else
            miPFC.Visible = False
        End If
    End Sub

    Private Sub LoadFormDemoEntryPoint()
        If (0 = 1 And m_model.GetSlotAmount > 1) Then
            miDemo.Visible = True
        Else
            miDemo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Connects in a fixed order, because each step needs the one before it. The address mode must
    ''' be set before MFR_MODEL can be read, the model before the window size and command list, and
    ''' the layout before the search. Failures in address mode or recognition go through
    ''' btnDisConn_Click, which closes the port and restores the controls.
    ''' </summary>
    Private Sub btnConn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConn.Click
        If (cbConnector.Text = "") Then
            MsgBox("Please check your COM port.")
            Return
        End If
        Dim bIsSearchingSucceeded As Boolean
        Try
            ' If the port fails to open, the exception is shown and the controls stay as they
            ' were.
            g_GW.m_sPortName = cbConnector.Text
            g_GW.Delta_TED_OpenComPort()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return
        End Try

        ClearStack()
        SetIsDisconnectClick(False)
        SetToolStripStatus(False)
        SetPromptStatus(STATUS_LOADING, Color.Silver)
        ' Lets the window repaint the LOADING status before the blocking serial calls below.
        Application.DoEvents()

        Delta_TED_LoadPreprocessCommand()

        If (AdapterAddrMode() = False) Then
            btnDisConn_Click(sender, e)
            Exit Sub
        End If

        If (RecognizeMachineKind() = False) Then

            btnDisConn_Click(sender, e)
            Exit Sub
        End If

        SetMainSize()
        Delta_TED_LoadInUseCommandFromXML()
        LoadFormPFCEntryPoint()
        LoadFormDemoEntryPoint()
        LoadMachineKind()
        m_machineKind.ShowAll()
        SetPromptStatus(STATUS_SEARCHING, Color.Khaki)
        Me.Cursor = Cursors.WaitCursor
        ' bIsFirstConnecting is True only during this first search pass of a connection.
        bIsFirstConnecting = True
        InitCycleCheck()
        bIsSearchingSucceeded = m_machineKind.DeviceSearching()
        bIsFirstConnecting = False
        ' DisconnectStatus changes only the controls and status text. It does not call
        ' Delta_TED_CloseComPort.
        If (Not bIsSearchingSucceeded) Then
            DisconnectStatus()
        Else
            ConnectStatus()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SetPromptStatus(ByVal status As String, ByVal argbColor As Color)
        lbTsStatus.Text = status
        lbTsStatusColor.BackColor = argbColor

    End Sub
    ''' <summary>
    ''' Re-enables the connection controls, hides the PFC and Demo entries, disables the feature
    ''' menus and shows a red status.
    ''' </summary>
    Private Sub DisconnectStatus()
        SetToolStripStatus(True)
        InitMenuStrip()
        SetMenuStripStatus(False)
        SetPromptStatus(STATUS_DISCONNECTED, Color.Red)
    End Sub
    Private Sub ConnectStatus()
        SetMenuStripStatus(True)
        SetPromptStatus(STATUS_CONNECTED, Color.FromArgb(0, &HC0, 0))
    End Sub
    Private Sub InitMenuStrip()
        miMonitoring.Visible = True
        miPFC.Visible = False
        miDemo.Visible = False
        miAbout.Visible = True
    End Sub
    Private Sub SetMenuStripStatus(ByVal isEnabled As Boolean)

        ' Monitoring stays disabled whatever the argument is, and About is always enabled.
        miMonitoring.Enabled = False 'MonitoringToolStripMenuItem
        miModule.Enabled = isEnabled ' ModuleToolStripMenuItem
        miBasicSettings.Enabled = isEnabled ' BasicSettingsToolStripMenuItem
        miGlobalSettings.Enabled = isEnabled ' GlobalSettingsToolStripMenuItem
        miStatistics.Enabled = isEnabled ' StatisticsToolStripMenuItem
        miAlarmDetails.Enabled = isEnabled ' AlarmDetailsToolStripMenuItem
        miDeveloper.Enabled = isEnabled ' DeveloperToolStripMenuItem
        miPFC.Enabled = isEnabled ' miPFC_ToolStripMenuItem
        miDemo.Enabled = isEnabled ' miDemo_ToolStripMenuItem
        miAbout.Enabled = True
    End Sub

    ''' <summary>
    ''' Disconnect always takes the opposite state from the other controls, so only one of Connect
    ''' and Disconnect can be clicked.
    ''' </summary>
    Private Sub SetToolStripStatus(ByVal isEnabled As Boolean)
        nudAdapAddr_Enabled(isEnabled)
        cbAddrMode.Enabled = isEnabled
        btnConn.Enabled = isEnabled
        btnDisConn.Enabled = Not isEnabled
        cbConnector.Enabled = isEnabled
    End Sub
    ''' <summary>
    ''' Closes the port first, then stops scanning, records the disconnect click for shared code and
    ''' hides the layout. Because all of this sits in one Try, if closing the port throws, the later
    ''' steps are skipped and only the exception is shown.
    ''' </summary>
    Private Sub btnDisConn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisConn.Click
        Try
            g_GW.Delta_TED_CloseComPort()
            Timer_ScanAddr.Stop()
            SetIsDisconnectClick(True)
            ' The layout is hidden here; the next connect disposes it and builds a new one.
            If (Not IsNothing(m_machineKind)) Then m_machineKind.Hide()
            DisconnectStatus()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


    Private Delegate Sub DelegateUpdateMain(ByVal Instring As Byte())

    ''' <summary>
    ''' Decodes a response frame. Byte 0 is the header, bytes 1 and 2 are codes, and byte 3 is an
    ''' error code turned into text. Data starts at byte 4. For codes "07" and "08", byte 4 is a
    ''' count and that many bytes follow from byte 5. For example, a count of 3 reads bytes 5, 6 and
    ''' 7. A frame shorter than these indexes throws IndexOutOfRangeException.
    ''' </summary>
    Private Sub ONLoadB(ByVal Instring As Byte())

        Dim sb As New System.Text.StringBuilder((Instring.Length * 2))
        Dim Header = Instring(0).ToString("X2")
        Dim ErrCode = TranslateErrCode(Instring(3).ToString("X2"))
        Dim Data0 = Instring(1).ToString("X2")
        Dim Data1 = Instring(2).ToString("X2")

        Select Case Data1
            Case "00"

            Case "01"
                Dim AAA(1) As String
                AAA(0) = Instring(4).ToString("X2")
            Case "02"

            Case "03"
                Dim AAA(2) As String
                AAA(0) = Instring(4).ToString("X2")
                AAA(1) = Instring(5).ToString("X2")
            Case "06"

            Case "07"
                Dim number As Integer = Convert.ToInt32(Instring(4).ToString("X2"), 16)
                Dim AAA(number) As String
                Dim i As Integer
                For i = 0 To number - 1
                    AAA(i) = Instring(i + 5).ToString("X2")
                Next
            Case "08"
                Dim number As Integer = Convert.ToInt32(Instring(4).ToString("X2"), 16)
                Dim AAA(number) As String
                For i As Integer = 0 To number - 1
                    AAA(i) = Instring(i + 5).ToString("X2")
                Next
            Case "09"
                Dim AAA(3) As String
                AAA(0) = Instring(4).ToString("X2")
                AAA(1) = Instring(5).ToString("X2")
                AAA(1) = Instring(6).ToString("X2")
        End Select

    End Sub
    ''' <summary>
    ''' Maps a two-digit upper-case hex error code to text. ToString("X2") in ONLoadB gives upper
    ''' case, so its codes match here. A lower-case "0a" or any code above "0B" gives "Reserved".
    ''' </summary>
    Public Function TranslateErrCode(ByVal sError As String) As String
        Select Case sError
            Case "00"
                Return "No error"
            Case "01"
                Return "Invalid function code"
            Case "02"
                Return "Invalid function sub-code"
            Case "03"
                Return "Invalid data"
            Case "04"
                Return "CRC error"
            Case "05"
                Return "Invalid address"
            Case "06"
                Return "Read timeout"
            Case "07"
                Return "I2C bus collision"
            Case "08"
                Return "Input protocol collision"
            Case "09"
                Return "I2C PEC error"
            Case "0A"
                Return "EEPROM error"
            Case "0B"
                Return "Adapter busy"
            Case Else
                Return "Reserved"
        End Select

    End Function

    ''' <summary>
    ''' ShowDialog blocks until the settings dialog closes, and only then does scanning start again.
    ''' </summary>
    Sub miBasicSettingsInit()
        frmBasicSettings.ShowDialog()
        Timer_ScanAddr.Start()
    End Sub

    Sub miCommonSettingsInit()
        frmCommonSettings.ShowDialog()
        Timer_ScanAddr.Start()
    End Sub
    Sub miDeveloperInit()
    End Sub
    Private WithEvents pIO As C_IO
    ''' <summary>
    ''' Copies the first two bytes of the event data, so m_acDataBytes needs at least two. BitArray
    ''' counts from the lowest bit of byte 0, so index 1 is bit 1 of that byte. For example, a first
    ''' byte of &amp;H02 sets isHostNotified_CML. The flag is never cleared here.
    ''' </summary>
    Private Sub pIO_EventReceived(ByVal C_Event As PMBus_Middleware.C_Event) Handles pIO.EventReceived
        Dim EventBytes(1) As Byte
        Array.Copy(C_Event.m_acDataBytes, 0, EventBytes, 0, 2)
        Dim ByteToBits As New BitArray(EventBytes)
        If ByteToBits(1) Then
            isHostNotified_CML = True
        End If

    End Sub

    Private Function HandleResult(ByVal sResult As String) As Boolean
        Return CmdHandleResult(sResult)
    End Function


    ''' <summary>
    ''' Runs one search pass unless one is already running. m_machineKind must exist, so this needs
    ''' a completed connect.
    ''' </summary>
    Private Sub Timer1_ScanAddr_Tick_Once()
        If (bIsDeviceSearching) Then
            Return
        End If
        Dim bIsScanningSucceeded As Boolean = m_machineKind.DeviceSearching()
        If Not bIsScanningSucceeded Then
            DisconnectStatus()
        Else
            ConnectStatus()
            If isCAPABILITY_SMBALERT Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' The busy check matters here. A search pass pumps messages, so the timer can tick again
    ''' before DeviceSearching returns.
    ''' </summary>
    Private Sub Timer_ScanAddr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_ScanAddr.Tick

        If (bIsDeviceSearching) Then
            Return
        End If
        Dim bIsScanningSucceeded As Boolean = m_machineKind.DeviceSearching()
        If Not bIsScanningSucceeded Then
            DisconnectStatus()
        Else
            ConnectStatus()
            If isCAPABILITY_SMBALERT Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same single pass as the timer. It needs a layout from a completed connect.
    ''' </summary>
    Private Sub btnScanAddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanAddr.Click
        If (bIsDeviceSearching) Then
            Return
        End If

        Dim bIsScanningSucceeded As Boolean = m_machineKind.DeviceSearching()
        If Not bIsScanningSucceeded Then
            DisconnectStatus()
        Else
            ConnectStatus()
        End If
    End Sub
    Private Sub Timer_SMBAlert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbModelName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Rejects values above &amp;H7F, clamping the box to &amp;H7F first. In GPIO mode it also
    ''' requires a multiple of 8 and suggests the neighbours. For example, &amp;H53 has remainder 3,
    ''' so the message offers "0x50 or 0x58". The upper suggestion appears only below &amp;H78, so
    ''' &amp;H7B offers only "0x78".
    ''' </summary>
    Private Function IsLegalNudAdapAddr() As Boolean

        If (nudAdapAddr.Value > &H7F) Then
            nudAdapAddr.Value = &H7F
            MsgBox("The value of the adapter address cannot be greater than 0x7F.", MsgBoxStyle.OkOnly, "Error!")
            Return False
        End If

        If (cbAddrMode.SelectedIndex = 0) Then
            Dim remainder As UInteger = nudAdapAddr.Value Mod 8
            If (remainder <> 0) Then
                Dim sMore As String = Hex(nudAdapAddr.Value - remainder + 8)
                Dim sLess As String = Hex(nudAdapAddr.Value - remainder)
                Dim sHex As String = "0x" & sLess
                If nudAdapAddr.Value < (&H7F - 7) Then
                    sHex = sHex & " or " & "0x" & sMore
                End If
                sHex = sHex & " is recommended."
                Dim sMSG As String = "The value of the adapter address is incorrect." + vbNewLine + sHex + vbNewLine + "Please try again."
                MsgBox(sMSG, MsgBoxStyle.OkOnly, "Error!")
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Choosing a mode presets the box: GPIO to &amp;H50, and Default and Change to &amp;H57. The
    ''' box's enabled state then follows nudAdapAddr_Enabled.
    ''' </summary>
    Private Sub cbAddrMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddrMode.SelectedIndexChanged

        Select Case cbAddrMode.SelectedIndex
            Case 0 'GPIO Mode
                nudAdapAddr.Value = &H50
            Case 1 'Default Mode
                nudAdapAddr.Value = &H57
            Case 2 'Change Mode
                nudAdapAddr.Value = &H57

            Case Else
                MsgBox("AdapterAddrMode : " & cbAddrMode.SelectedIndex.ToString(), vbOKOnly, "Error!")
        End Select

        nudAdapAddr_Enabled(True)
    End Sub

    ''' <summary>
    ''' Default mode always disables the box, and the other two modes follow isEnabled. An index of
    ''' -1 or any unlisted index shows an error box.
    ''' </summary>
    Private Sub nudAdapAddr_Enabled(ByVal isEnabled As Boolean)
        Select Case cbAddrMode.SelectedIndex
            Case 0 'GPIO Mode
                nudAdapAddr.Enabled = isEnabled
            Case 1 'Default Mode
                nudAdapAddr.Enabled = False
            Case 2 'Change Mode
                nudAdapAddr.Enabled = isEnabled

            Case Else
                MsgBox("AdapterAddrMode : " & cbAddrMode.SelectedIndex.ToString(), vbOKOnly, "Error!")
        End Select

    End Sub

    ''' <summary>
    ''' Show returns at once, so the PFC form runs without a modal wait while this window stays
    ''' disabled.
    ''' </summary>
    Private Sub miPFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPFC.Click
        Me.Enabled = False
        m_refFormPFC.Show()

    End Sub

    ''' <summary>
    ''' Scanning is stopped and GUILevel is 1 for as long as the modal demo dialog is open.
    ''' Afterwards the level returns to 0, the previous page is restored if there is one, and the
    ''' timer starts again.
    ''' </summary>
    Private Sub miDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDemo.Click
        Timer_ScanAddr.Stop()
        Me.Enabled = False
        GUILevel = 1
        m_refFormDemo.ShowDialog()
        GUILevel = 0
        Call SwitchBackOriginalPageIfExist()
        Timer_ScanAddr.Start()
    End Sub

    ''' <summary>
    ''' Both fields start at offset 0 and share the same four bytes. Writing Int32 = -1 and then
    ''' reading UInt32 gives &amp;HFFFFFFFF.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> _
    Public Structure EvilUnion
        <FieldOffset(0)> Public Int32 As Integer
        <FieldOffset(0)> Public UInt32 As UInteger
    End Structure

End Class
