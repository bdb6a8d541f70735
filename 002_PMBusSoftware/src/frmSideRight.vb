' Builds a right-side panel for the selected model: a chassis picture, a strip with one picture
' per installed module, and one slot form per module, laid out in 125-pixel slot columns. The
' constructor reads the model's module code list and occupied-slot list. It creates one slot form
' per module, plus a PFC form when the model has more than one slot. ShowAll must be called after
' construction. It sizes and fills the picture row and the slot row, both in reversed module
' order, and leaves every module picture and slot form hidden so callers can show them by index
' through ShowModuleImage and ShowModuleObject.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class frmSideRight
    ''' <summary>
    ''' Holds the slot forms in the order the constructor built them; LoadSlotCell reverses this
    ''' list in place before docking its items.
    ''' </summary>
    Private m_SlotOutput As New ArrayList
    ''' <summary>
    ''' Created only for models with more than one slot; LoadSlotCell docks it inside m_formPFC.
    ''' </summary>
    Private m_SlotOutputPFC As SlotOutputPFC = Nothing
    Private m_formPFC As FormPFC = Nothing

    Public Declare Auto Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

#Region "NestEnum"
    Public Enum ProgressBarColor
        Green = &H1
        Red = &H2
        Yellow = &H3
    End Enum

#End Region

    ''' <summary>
    ''' Works on the model at GlobalMethod.GetModelNameSelectedIndex; a slot amount below 1 creates
    ''' no slot forms.
    ''' </summary>
    Public Sub New(ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet, ByRef refFormPFC As FormPFC)
        InitializeComponent()
        Dim MixedModuleAmount As Integer
        Dim RowIndex As Integer = 1
        MixedModuleAmount = 1
        Dim ColumnIndex As Integer = 1
        m_SlotOutput.Clear()
        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim SlotAmount As Integer = infoModel.GetSlotAmount
        If (SlotAmount > 1) Then
            Dim slotCodeList As ArrayList = infoModel.GetModuleCurrentCode
            Dim cloneArray1 As ArrayList = slotCodeList.Clone
            Dim occupySlotList As ArrayList = infoModel.GetModuleOccupySlot
            Dim cloneArray2 As ArrayList = occupySlotList.Clone
            ' RowIndex grows by each module's occupied-slot count, so it marks the first slot the
            ' module covers, while ColumnIndex counts modules from 1. For example, codes {1,2,3}
            ' with occupy counts {1,2,1} create forms at RowIndex 1, 2 and 4 with ColumnIndex 1, 2
            ' and 3.
            For Each slotCode As Integer In cloneArray1
                Dim slotOccupyAmount As Integer = CType(cloneArray2(ColumnIndex - 1), Integer)
                ' Code 2 also receives its occupied-slot count, and code -1 builds a multi-slot
                ' form with its DC panel hidden. Any other code adds no form, so m_SlotOutput can
                ' end up shorter than the code list.
                Select Case slotCode
                    Case 1
                        m_SlotOutput.Add(New SlotOutputMulti(RowIndex, ColumnIndex, MixedModuleAmount, refAppCmdSet, refCoefficientSet))
                    Case 2
                        m_SlotOutput.Add(New SlotOutputMulti(RowIndex, ColumnIndex, MixedModuleAmount, refAppCmdSet, refCoefficientSet, slotOccupyAmount))
                    Case 3
                        m_SlotOutput.Add(New SlotOutputN(RowIndex, ColumnIndex, MixedModuleAmount, refAppCmdSet, refCoefficientSet))
                    Case -1
                        Dim slotOutputMulti As SlotOutputMulti = New SlotOutputMulti(RowIndex, ColumnIndex, MixedModuleAmount, refAppCmdSet, refCoefficientSet)
                        slotOutputMulti.RightSidePnl_DC.Visible = False
                        m_SlotOutput.Add(slotOutputMulti)
                End Select
                RowIndex += slotOccupyAmount
                ColumnIndex += 1
            Next

            ' The PFC form always gets position 0, 0 and a module count of 1, whatever the loop
            ' above produced.
            RowIndex = 0
            ColumnIndex = 0
            MixedModuleAmount = 1
            m_SlotOutputPFC = New SlotOutputPFC(RowIndex, ColumnIndex, MixedModuleAmount, refAppCmdSet, refCoefficientSet)
        ElseIf (SlotAmount = 1) Then
            ' A single-slot model gets one form at RowIndex 1, ColumnIndex 1.
            m_SlotOutput.Add(New SlotOutputSingle(RowIndex, ColumnIndex, MixedModuleAmount, refAppCmdSet, refCoefficientSet))
        End If
        m_formPFC = refFormPFC
    End Sub

    ''' <summary>
    ''' Keeps only numeric characters and '.' in their original order, so "V12.5a" gives "12.5";
    ''' Nothing or whitespace-only input gives an empty string.
    ''' </summary>
    Private Function GetNumbers(ByVal strp As String) As String
        Dim Result As String = String.Empty
        If (strp Is Nothing OrElse strp.Trim = "") Then
            Result = ""
            Return Result
        End If
        Dim char1 As Char
        For Each char1 In strp
            If (Char.IsNumber(char1) Or char1 = ".") Then
                Result &= char1.ToString
            End If
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Sends message &amp;H410 to the bar's window handle with the enum value as wParam; the handle
    ''' is narrowed to Int32 to fit the declared signature.
    ''' </summary>
    Private Shared Sub ChangeProgBarColor(ByVal ProgressBar_Name As ProgressBar, ByVal ProgressBar_Color As ProgressBarColor)
        SendMessage(ProgressBar_Name.Handle.ToInt32, &H410, ProgressBar_Color, 0)
    End Sub

    Private Sub frmSideRight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
    ''' <summary>
    ''' The PFC table and the slot panel stay hidden while the form is shown and both rows are
    ''' rebuilt; only the slot panel is made visible again at the end.
    ''' </summary>
    Public Sub ShowAll()
        Me.TableLayoutPanelPFC.Visible = False
        Me.PanelSlot.Visible = False
        Me.Show()

        ShowSideRightUp()
        ShowSideRightDown()
        Me.PanelSlot.Visible = True
    End Sub

    Protected Sub HideSideRightUp()
        Me.pbPhysicalImage.Visible = False
    End Sub

    Protected Sub ShowSideRightUp()
        SetPhysicalImageSize()
        LoadPhysicalImage()
        SetModuleImageSize()
        LoadModuleImage()
    End Sub

    Protected Sub HideSideRightDown()
        Me.TableLayoutPanelSlot.Visible = False
    End Sub

    Protected Sub ShowSideRightDown()
        SetSlotCellSize()
        LoadSlotCell()
    End Sub

    ''' <summary>
    ''' Each slot takes 125 pixels plus a fixed 100-pixel margin, so 4 slots give 100 + 500 = 600,
    ''' the same width used for single-slot models. The single-slot height change is relative, so it
    ''' applies again on every call.
    ''' </summary>
    Private Sub SetPhysicalImageSize()
        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim SlotAmount As Integer = infoModel.GetSlotAmount
        If (SlotAmount > 1) Then
            Me.pbPhysicalImage.Width = 100 + 125 * SlotAmount
            Me.pbPhysicalImage.BorderStyle = BorderStyle.None
        ElseIf (SlotAmount = 1) Then
            Me.pbPhysicalImage.Width = 600
            Me.pbPhysicalImage.Height -= 2
        End If
    End Sub

    Private Sub LoadPhysicalImage()
        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        ' The file name is the model's background name plus .jpg, looked up relative to the
        ' current working directory. If the file is missing, a built-in default picture is shown
        ' and the user is warned.
        Dim imageName As String = infoModel.GetBackgroundImage & ".jpg"
        Dim imagePath As String = ".\" & imageName

        If Not System.IO.File.Exists(imagePath) Then
            pbPhysicalImage.Image = My.Resources.PhysicalImageDefault
            MsgBox("Background image「" & imageName & "」not exist!" & vbCrLf & _
                   "Please adding the image file in the folder.",
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Warning!")
        Else
            ' Bitmap.FromFile keeps the file open for as long as the image is in use.
            pbPhysicalImage.Image = System.Drawing.Bitmap.FromFile(imagePath)
        End If
    End Sub

    ''' <summary>
    ''' The module strip is 125 pixels per slot, without the 100-pixel margin of the chassis
    ''' picture; single-slot models collapse it to zero size.
    ''' </summary>
    Private Sub SetModuleImageSize()
        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim SlotAmount As Integer = infoModel.GetSlotAmount
        Dim MixedModuleAmount As Integer = infoModel.GetModuleCurrentCode.Count
        If (SlotAmount > 1) Then
            Me.TableLayoutPanelImage.Visible = True
            TableLayoutPanelImage.Width = 125 * SlotAmount
        ElseIf (SlotAmount = 1) Then
            Me.TableLayoutPanelImage.Visible = False
            TableLayoutPanelImage.Width = 0
            TableLayoutPanelImage.Height = 0
        End If
    End Sub

    Private Sub LoadModuleImage()
        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim slotCodeList As ArrayList = infoModel.GetModuleCurrentCode
        Dim cloneArrayCode As ArrayList = slotCodeList.Clone
        ' Both lists are reversed copies, so column 0 shows the last module, matching the reversed
        ' order of the slot forms in LoadSlotCell.
        cloneArrayCode.Reverse()
        Dim MixedModuleAmount As Integer = slotCodeList.Count
        Dim SlotAmount As Integer = infoModel.GetSlotAmount
        Dim occupySlotList As ArrayList = infoModel.GetModuleOccupySlot

        Dim cloneArraySlot As ArrayList = occupySlotList.Clone
        cloneArraySlot.Reverse()
        Dim code As Integer = 0
        Dim Picwidth As Integer = 0
        Dim Space As Integer = 0
        Dim slotIndex As Integer = 0
        Dim Contwidth As Integer = 0
        ' The strip is cleared and its column count set even for single-slot models, but pictures
        ' are added only when there is more than one slot.
        Me.TableLayoutPanelImage.Controls.Clear()
        Me.TableLayoutPanelImage.ColumnCount = MixedModuleAmount
        If (SlotAmount > 1) Then
            Dim imageName As String = String.Empty
            Dim imagePath As String = String.Empty
            Dim pbx As System.Windows.Forms.PictureBox = Nothing
            Dim pnl As System.Windows.Forms.Panel = Nothing
            For column As Integer = 0 To MixedModuleAmount - 1
                code = CType(cloneArrayCode(column), Integer)
                imageName = code.ToString & ".jpg"
                imagePath = ".\" & imageName

                If System.IO.File.Exists(imagePath) Then
                    slotIndex = CType(cloneArraySlot(column), Integer)
                    Contwidth = 125 * slotIndex
                    ' Each column is 125 pixels per occupied slot.
                    Me.TableLayoutPanelImage.ColumnStyles(column) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, Contwidth)
                    ' Picture width depends on the module code; codes other than 1, 2 and 3 use
                    ' 102.
                    Select Case code
                        Case 1
                            Picwidth = 102
                        Case 2
                            Picwidth = 336
                        Case 3
                            Picwidth = 110
                        Case Else
                            Picwidth = 102
                    End Select
                    ' Centres the picture in its column. Code 2 spanning 3 slots gives (375 - 336)
                    ' / 2 = 19.5, which CType rounds to the even value 20.
                    Space = CType(((Contwidth - Picwidth) / 2), Integer)

                    pbx = New System.Windows.Forms.PictureBox
                    pbx.Image = System.Drawing.Bitmap.FromFile(imagePath)
                    ' Every picture is stretched to a fixed height of 247 pixels.
                    pbx.Size = New System.Drawing.Size(Picwidth, 247)

                    pnl = New System.Windows.Forms.Panel
                    pnl.Size = New System.Drawing.Size(Contwidth, 247)
                    pnl.Controls.Add(pbx)
                    pbx.Margin = System.Windows.Forms.Padding.Empty
                    pbx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
                    pbx.Location = New System.Drawing.Point(Space, 0)
                    TableLayoutPanelImage.Controls.Add(pnl, column, 0)
                    pnl.Margin = System.Windows.Forms.Padding.Empty
                Else
                    ' After this warning the column stays empty, so the Controls collection then
                    ' holds fewer panels than there are columns.
                    MsgBox("Module image「" & imageName & "」not exist!" & vbCrLf & _
                   "Please adding the image file in the folder.",
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Warning!")
                End If

            Next
            ' Every panel starts hidden. ShowModuleImage indexes the Controls collection in
            ' insertion order, which is the reversed module order.
            For index As Integer = 0 To Me.TableLayoutPanelImage.Controls.Count - 1
                ShowModuleImage(index, False)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The index counts panels in the order they were added, not modules in the model's order.
    ''' </summary>
    Public Sub ShowModuleImage(ByVal index As Integer, ByVal isShow As Boolean)
        Me.TableLayoutPanelImage.Controls(index).Visible = isShow
    End Sub

    Public Sub ClearAll()

    End Sub

    ''' <summary>
    ''' Uses the same width rule as SetPhysicalImageSize: the form and slot panel are 100 + 125
    ''' pixels per slot, and the slot table is 125 pixels per slot. The height is adjusted from its
    ''' current value, so each call adds 2 more pixels.
    ''' </summary>
    Private Sub SetSlotCellSize()

        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim SlotAmount As Integer = infoModel.GetSlotAmount
        Dim MixedModuleAmount As Integer = infoModel.GetModuleCurrentCode.Count
        If (SlotAmount > 1) Then
            Me.Width = 100 + 125 * SlotAmount
            Me.PanelSlot.Width = 100 + 125 * SlotAmount
            Me.TableLayoutPanelSlot.Width = 125 * SlotAmount
            Me.TableLayoutPanelSlot.Height += 2
        ElseIf (SlotAmount = 1) Then
            Me.Width = 600
            Me.PanelSlot.Width = 600
            Me.TableLayoutPanelSlot.Width = 600
            Me.TableLayoutPanelSlot.Height += 2
        End If
    End Sub

    Private Sub LoadSlotCell()

        Dim infoModel As InfoModel = CType(GlobalData.listInfoModel(GlobalMethod.GetModelNameSelectedIndex), InfoModel)
        Dim slotCodeList As ArrayList = infoModel.GetModuleCurrentCode 'load card code list
        Dim MixedModuleAmount As Integer = slotCodeList.Count 'the amount of card 
        Dim SlotAmount As Integer = infoModel.GetSlotAmount
        Dim occupySlotList As ArrayList = infoModel.GetModuleOccupySlot
        Dim cloneArray As ArrayList = occupySlotList.Clone
        cloneArray.Reverse()
        Dim index As Integer = 0
        Dim code As Integer = 0
        Dim Contwidth As Integer = 0
        ' The PFC table is emptied but nothing is added back to it; the PFC form goes into
        ' m_formPFC instead.
        Me.TableLayoutPanelPFC.Controls.Clear()
        Me.TableLayoutPanelSlot.Controls.Clear()
        Me.TableLayoutPanelSlot.ColumnCount = MixedModuleAmount
        If (SlotAmount > 1) Then
            ' Reverses the stored list in place to line it up with the reversed occupy counts, so
            ' a second call puts it back in constructor order.
            m_SlotOutput.Reverse()
            For Each slotOutput As Object In m_SlotOutput
                ' The occupy count at the same position sets the column width; for example, a
                ' module spanning 2 slots gets 250 pixels.
                code = CType(cloneArray(index), Integer) 'occupy slot count

                Contwidth = 125 * code

                Me.TableLayoutPanelSlot.ColumnStyles(index) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, Contwidth)

                ' A form must be non-top-level before it can be added as a child control. These
                ' properties are set late-bound through Object.
                slotOutput.TopLevel = False
                slotOutput.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                slotOutput.Visible = True
                Me.TableLayoutPanelSlot.Controls.Add(slotOutput, index, 0)
                slotOutput.Margin = New System.Windows.Forms.Padding(1)
                index += 1
            Next
            m_SlotOutputPFC.TopLevel = False
            m_SlotOutputPFC.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            ' Maximized so that it fills m_formPFC.
            m_SlotOutputPFC.WindowState = FormWindowState.Maximized
            m_SlotOutputPFC.Visible = True
            m_formPFC.Controls.Add(m_SlotOutputPFC)
        ElseIf (SlotAmount = 1) Then
            ' A single-slot model uses one 400-pixel column inside the 600-pixel table.
            Contwidth = 400
            Me.TableLayoutPanelSlot.ColumnStyles(index) = New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, Contwidth)
            Dim slotOutput As Object = m_SlotOutput(0)
            slotOutput.TopLevel = False
            slotOutput.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            slotOutput.Visible = True
            Me.TableLayoutPanelSlot.Controls.Add(CType(slotOutput, Control), index, 0)
            slotOutput.Margin = New System.Windows.Forms.Padding(1)
        End If
        ' Every slot form starts hidden. The loop runs over the module-code count, so it expects
        ' one docked control per code.
        For i As Integer = 0 To MixedModuleAmount - 1
            ShowModuleObject(i, False)
        Next
    End Sub

    Public Sub ShowModuleObject(ByVal index As Integer, ByVal isShow As Boolean)
        Me.TableLayoutPanelSlot.Controls(index).Visible = isShow
    End Sub

    ''' <summary>
    ''' Looks the control up by table column, so index 0 is the last module in constructor order; an
    ''' empty cell returns Nothing.
    ''' </summary>
    Public Function GetModuleObject(ByVal index As Integer) As Object
        Dim slotOutput As Object = Me.TableLayoutPanelSlot.GetControlFromPosition(index, 0)
        Return slotOutput
    End Function


End Class
