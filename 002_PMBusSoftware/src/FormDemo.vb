Public Class FormDemo
    Private m_refFormMain As frmMain = Nothing                                                      'the reference of main form
    ''' <summary>
    ''' Holds one tile per module in reverse order: each new tile goes to index 0, so the last
    ''' module comes first.
    ''' </summary>
    Private m_SlotOutput As New ArrayList                                                           'control list
    Private Const MINIMUM_WIDTH As Integer = 1366                                                   'minimum width of the form
    Private Const MINIMUM_HEIGHT As Integer = 768                                                   'minimum heigh tof the form
    ''' <summary>
    ''' True only while MultiInfoUpdate runs, so a tick that fires during its DoEvents calls returns
    ''' at once.
    ''' </summary>
    Private m_isUpdate As Boolean = False                                                           'updating flag
    Sub New(ByRef formMain As frmMain)
        ' This call is required by the designer.
        InitializeComponent()
        m_refFormMain = formMain
        'this whole field is used to initialize the control model.
        'if you don't clear, it will occur the display problem.
        Me.m_SlotOutput.Clear()
        ' index is the first slot number of each module, passed to its tile. With occupancy 1, 2,
        ' 1 the tiles get 1, 2 and 4.
        Dim index As Integer = 1                                                                    'record current point of the channel of module.
        Dim modulenum As Integer = 1                                                                'record current point of the amount of module.
        ' Every method below re-reads the selected model. It must still be the model used here, or
        ' the slot and module counts won't match the tiles.
        Dim thisinfo As InfoModel = DirectCast(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)     'get information of selected model information object
        Dim slot As Integer = thisinfo.GetSlotAmount                                                'get slot amount of selected model information object
        If slot > 1 Then
            Dim slotctrl As ArrayList = CType(thisinfo.GetModuleCurrentCode, ArrayList)             'get controlname (1... n)
            Dim slotctrl_temp As ArrayList = CType(slotctrl.Clone, ArrayList)                       'create a copy of the controlname list.
            Dim moduleoccupyslot As ArrayList = CType(thisinfo.GetModuleOccupySlot, ArrayList)      'get module occupy slot (1 or 2)
            Dim moduleoccupyslot_temp As ArrayList = CType(moduleoccupyslot.Clone, ArrayList)       'create a copy of the moduleoccupyslot list.
            ' Any code other than 1, 2, 3 or -1 adds no tile, but index and modulenum still
            ' advance.
            For Each itemslotctrl As Integer In slotctrl_temp
                Dim itemoccupyslot As Integer = moduleoccupyslot_temp(modulenum - 1)                'get item occupy slot of the current module
                Select Case itemslotctrl                                                            'select the code that matches the current item which is definded in the modulecode.xml/XXX.xml.
                    Case 1, 2, 3                                                                    'add the demo control as the module definition
                        Me.m_SlotOutput.Insert(0, New CtrlDemo(index, slot))
                    Case -1                                                                         'add the demo control as one module and hide it
                        Dim temp = New CtrlDemo(index, slot)
                        temp.Panel1.Visible = False
                        Me.m_SlotOutput.Insert(0, temp)
                End Select
                index += itemoccupyslot                                                             'add the pointer to next card
                modulenum += 1
            Next

        ElseIf slot = 1 Then                                                                        'just one module
            'this case, just add the demo control and hide it
            Dim temp = New CtrlDemo(index, slot)
            temp.Panel1.Visible = False
            Me.m_SlotOutput.Insert(0, temp)
        End If
        Me.Text = ""
    End Sub
    'show the all subwindow
    Public Sub ShowAll()
        ' The table stays hidden while its cells are rebuilt so the partial layout is not drawn.
        TableLayoutPanelSlot.Visible = False
        SetSlotCellSize()                                                                           'set the slot cell size
        SetSlotCell()                                                                               'set the slot cell
        TableLayoutPanelSlot.Visible = True
    End Sub
    'set the slot cell size
    Private Sub SetSlotCellSize()
        Dim thisinfo As InfoModel = DirectCast(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)     'get information of selected model information object
        Dim slot As Integer = thisinfo.GetSlotAmount                                                                            'get slot amount of selected model information object
        Dim slotctrl As ArrayList = CType(thisinfo.GetModuleCurrentCode, ArrayList)                                             'get controlname (1... n)
        Dim modulenum As Integer = slotctrl.Count                                                                               'record current point of the amount of module.
        ' More than four slots use three rows of two tiles, higher on the panel. Otherwise two
        ' rows of two are centred lower. Three rows of 200 fit in the 620 height.
        If slot > 4 Then
            TableLayoutPanelSlot.Top = 135
            TableLayoutPanelSlot.Height = 620
            TableLayoutPanelSlot.ColumnCount = 2
            TableLayoutPanelSlot.RowCount = 3
        Else
            TableLayoutPanelSlot.Top = 235
            TableLayoutPanelSlot.Height = 415
            TableLayoutPanelSlot.ColumnCount = 2
            TableLayoutPanelSlot.RowCount = 2
        End If
    End Sub
    'set the slot cell
    Private Sub SetSlotCell()
        TableLayoutPanelSlot.Controls.Clear()
        Dim thisinfo As InfoModel = DirectCast(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)     'get information of selected model information object
        Dim slot As Integer = thisinfo.GetSlotAmount                                                                            'get slot amount of selected model information object
        Dim slotctrl As ArrayList = CType(thisinfo.GetModuleCurrentCode, ArrayList)                                             'get controlname (1... n)
        Dim modulenum As Integer = slotctrl.Count                                                                               'record current point of the amount of module.
        Dim indexColumn As Integer = 0                                                                                          'record the index of column
        Dim indexRow As Integer = 0                                                                                             'record the index of row
        Dim cellUnitHeight As Integer = 200                                                                                     'record the height of cell
        ' Tiles fill the grid left to right, two per row. Since m_SlotOutput is reversed, the last
        ' module sits top-left.
        For Each item In m_SlotOutput
            If indexColumn = 0 Then
                ' Set once per row, on its first column. The designer adds only three row styles,
                ' so at most six tiles fit.
                TableLayoutPanelSlot.RowStyles(indexRow) = New RowStyle(SizeType.Absolute, cellUnitHeight)
            Else
                'else do nothing
            End If
            ' A tile is a form. It must stop being top-level before it can be added as a child
            ' control.
            item.TopLevel = False
            item.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            item.Visible = True
            TableLayoutPanelSlot.Controls.Add(item, indexColumn, indexRow)
            item.Margin = New Padding(1)
            indexColumn += 1
            indexColumn = indexColumn Mod 2
            If indexColumn = 0 Then
                indexRow += 1
            Else
                'else do nothing
            End If
        Next
        ' All tiles start hidden. MultiInfoUpdate shows each one as it reaches it.
        For index As Integer = 0 To modulenum - 1
            TableLayoutPanelSlot.Controls(index).Visible = False
        Next
    End Sub
    'closing the form
    Private Sub FormDemo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerScan.Stop()
        e.Cancel = True
        Me.Hide()
        m_refFormMain.Enabled = True
    End Sub
    'double clicked the exit button
    Private Sub pbClose_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbClose.DoubleClick
        TimerScan.Stop()
        Me.Hide()
        m_refFormMain.Enabled = True
    End Sub
    'init the subwindom
    Public Sub Init(ByVal iModuleNo As Integer, ByVal iModuleAmount As Integer, ByRef refSlotOutput As OutputBase)
        Dim ctrlSlot As CtrlDemo = CType(TableLayoutPanelSlot.Controls.Item(iModuleAmount - iModuleNo), CtrlDemo)
        ctrlSlot.Init(refSlotOutput)
    End Sub
    'change the size of the form
    Private Sub ChangeSize()
        ' Any failure while sizing is shown in a message box rather than stopping Load.
        Try
            Dim left = 0
            Dim top = 0
            Dim rect As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds

            Const temp As Integer = 1
            If ((rect.Width <= MINIMUM_WIDTH) Or (rect.Height <= MINIMUM_HEIGHT)) Or (temp = 1) Then
                Me.Size = New System.Drawing.Size(MINIMUM_WIDTH, MINIMUM_HEIGHT)
            Else
                Me.Size = New System.Drawing.Size(rect.Width, rect.Height)
                left = Convert.ToInt32((Me.Size.Width - panelMain.Width) / 2)
                top = Convert.ToInt32((Me.Size.Height - panelMain.Height) / 2)
            End If

            Me.Location = New System.Drawing.Point(0, 0)
            panelMain.Location = New System.Drawing.Point(left, top)
        Catch ex As Exception
            MsgBox("Exception - Change Size : " & ex.ToString)
        End Try

    End Sub
    'load the form
    Private Sub FormDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ChangeSize()
        GlobalMethod.ClearPageStack()                                                               'clear the page stack
        'get the information from all modules
        If MultiInfoUpdate() = False Then
            MsgBox("Failed to get the channel information, it is recommended to restart the program!", MsgBoxStyle.OkOnly, "Error!")
        End If
    End Sub
    'using time to realise multi thread function.
    Private Function MultiInfoUpdate() As Boolean
        TimerScan.Stop()
        m_isUpdate = True
        Application.DoEvents()
        Dim result As Boolean = True
        Dim thisinfo As InfoModel = DirectCast(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)     'get information of selected model information object
        Dim slot As Integer = thisinfo.GetSlotAmount                                                                            'get slot amount of selected model information object
        Dim slotctrl As ArrayList = CType(thisinfo.GetModuleCurrentCode, ArrayList)                                             'get controlname (1... n)
        Dim modulenum As Integer = slotctrl.Count                                                                               'record current point of the amount of module.
        Dim modulecount As Integer = 1                                                                                          'record current point of the amount of module.
        Dim moduleoccupyslot As ArrayList = CType(thisinfo.GetModuleOccupySlot, ArrayList)                                      'get module occupy slot (1 or 2)
        ' slotnum is bumped inside the loop so a module taking two slots skips the next number.
        ' With occupancy 2, 1, 1 over four slots, the modules get slots 1, 3 and 4.
        For slotnum As Integer = 1 To slot
            ' Module modulecount is at Controls(modulenum - modulecount) because the tiles were
            ' added in reverse.
            Dim item As Object = TableLayoutPanelSlot.Controls(modulenum - modulecount)
            Dim slotitem As CtrlDemo = Nothing
            Select Case CType(slotctrl(modulecount - 1), Integer)                                                               'select the code that matches the current item which is definded in the modulecode.xml/XXX.xml.
                Case 1, 2, 3
                    slotitem = CType(item, CtrlDemo)
                Case -1
                    slotitem = CType(item, CtrlDemo)
            End Select
            ' A tile with an output is marked pass and its slider enabled. One without is marked
            ' fail and its slider disabled. Both become visible.
            If slotitem.IsSlotOutputNothing = False Then                                                                    'detect module is nothing or not
                slotitem.SetControlItem_PassOrFail(True)
                slotitem.Visible = True
                TableLayoutPanelSlot.Controls(modulenum - modulecount).Visible = True
                Application.DoEvents()
                slotitem.SetSlidebarEnabled(True)
                ' The scan stops at the first tile in use, so later tiles keep their old readings
                ' until the next pass.
                If slotitem.IsUsed Then
                    Exit For
                Else
                    ' The update runs between SwitchIntoNewPage and SwitchOutFromNewPage for the
                    ' module's first slot number.
                    GlobalMethod.SwitchIntoNewPage(slotnum)
                    Dim updateResult = slotitem.RealTimeUpdate()
                    GlobalMethod.SwitchOutFromNewPage()
                    ' A result of 0 marks the pass as failed but goes on to the next module. -1
                    ' ends the scan. Anything else counts as success.
                    If updateResult = 0 Then
                        result = False
                    ElseIf updateResult = -1 Then
                        Exit For
                    Else
                        'do nothing
                    End If
                End If
            Else
                slotitem.SetControlItem_PassOrFail(False)
                slotitem.Visible = True
                TableLayoutPanelSlot.Controls(modulenum - modulecount).Visible = True
                Application.DoEvents()
                slotitem.SetSlidebarEnabled(False)
            End If
            slotnum += (moduleoccupyslot(modulecount - 1) - 1)
            modulecount += 1
        Next
        m_isUpdate = False
        TimerScan.Start()
        Return result
    End Function
    'update the information each times.
    Private Function GetInfoSingle() As Boolean
        Return False
    End Function
    'using time to realise multi thread function.
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScan.Tick
        ' Stopped so ticks can't pile up during a long update. When m_isUpdate is set, the update
        ' already running restarts the timer. Once the form is hidden, an update that ran under the
        ' close has restarted it, and this tick leaves it stopped.
        TimerScan.Stop()
        If m_isUpdate Or Not Me.Visible Then
            Exit Sub
        Else
            Dim thisinfo As InfoModel = DirectCast(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)     'get information of selected model information object
            Dim slot As Integer = thisinfo.GetSlotAmount                                                                            'get slot amount of selected model information object
            Dim slotctrl As ArrayList = CType(thisinfo.GetModuleCurrentCode, ArrayList)                                             'get controlname (1... n)
            Dim modulenum As Integer = slotctrl.Count                                                                               'record current point of the amount of module.
            Dim modulecount As Integer = 1                                                                                          'record current point of the amount of module.
            Dim moduleoccupyslot As ArrayList = CType(thisinfo.GetModuleOccupySlot, ArrayList)                                      'get module occupy slot (1 or 2)
            For slotnum As Integer = 1 To slot
                Dim slotitem As CtrlDemo = CType(TableLayoutPanelSlot.Controls(modulenum - modulecount), CtrlDemo)
                ' While any tile is in use the refresh is skipped and retried one interval later.
                If slotitem.IsUsed Then
                    TimerScan.Start()
                    Exit Sub
                End If
                slotnum += (moduleoccupyslot(modulecount - 1) - 1)
                modulecount += 1
            Next
            ' MultiInfoUpdate has already restarted the timer, whether it succeeds or fails.
            If MultiInfoUpdate() = False Then
                MsgBox("Failed to get the channel information, it is recommended to restart the program!", MsgBoxStyle.OkOnly, "Error!")
                Exit Sub
            Else
                'do nothing
            End If
        End If
    End Sub

End Class
