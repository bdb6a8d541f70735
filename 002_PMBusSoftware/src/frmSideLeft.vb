''' <summary>
''' Hosts the machine-information form inside this form, choosing the multi- or single-slot variant
''' by the selected model's slot count. The child form is embedded as a borderless, maximized
''' control.
''' </summary>
Public Class frmSideLeft

    Private m_entireMachineInfo As EntireMachineInfo = Nothing

    Private Sub frmSideLeft_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
    Public Sub New(ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        InitializeComponent()

        Dim m_InfoModel As InfoModel = GlobalData.listInfoModel.Item(GlobalMethod.GetModelNameSelectedIndex)
        Dim m_slotAmount As Integer = m_InfoModel.GetSlotAmount


        ' Slot counts above 1 pick the multi-slot view, and exactly 1 picks the single-slot view.
        If m_slotAmount > 1 Then
            m_entireMachineInfo = New EntireMachineInfoMulti(refAppCmdSet, refCoefficientSet)
        ElseIf m_slotAmount = 1 Then
            m_entireMachineInfo = New EntireMachineInfoSingle(refAppCmdSet, refCoefficientSet)
        End If

        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection.
        m_entireMachineInfo.TopLevel = False
        m_entireMachineInfo.WindowState = FormWindowState.Maximized
        m_entireMachineInfo.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        m_entireMachineInfo.Visible = True

        Me.Controls.Add(m_entireMachineInfo)
    End Sub


    Public Function GetEntireMachineInfo() As EntireMachineInfo
        Return m_entireMachineInfo
    End Function

    Public Sub ShowAll()
        Me.Show()
        ' Shows this host form first, then passes the call to the embedded form.
        GetEntireMachineInfo.ShowAll()
    End Sub
End Class
