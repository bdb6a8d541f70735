''' <summary>
''' Base control for machine views that keeps the model, command set and coefficient set handed to
''' its constructor and exposes them to subclasses through protected accessors. The parameterless
''' constructor leaves all three as Nothing. Subclasses assign m_sideLeft and m_sideRight and
''' override the hooks. Initialize runs SetMachineKindSize, then LoadPanelLeft, then LoadPanelRight,
''' but those hooks do nothing here, and the constructors never call Initialize. ShowAll needs both
''' side fields to be set first, because each starts as Nothing. DeviceSearching returns False
''' unless a subclass overrides it.
''' </summary>
Public Class MachineKindBase

    Dim m_model As InfoModel = Nothing
    Dim m_coefficientSet As CoefficientSet = Nothing
    Dim m_appCmdSet As AppCmdSet = Nothing
    Protected m_sideLeft As SideLeftMachineInfoBase = Nothing
    Protected m_sideRight As SideRightBase = Nothing

    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByRef refModel As InfoModel, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        InitializeComponent()
        m_model = refModel
        m_appCmdSet = refAppCmdSet
        m_coefficientSet = refCoefficientSet
    End Sub
    Protected ReadOnly Property GetInfoModel() As InfoModel
        Get
            Return m_model
        End Get
    End Property
    Protected ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return m_appCmdSet
        End Get
    End Property
    Protected ReadOnly Property GetCoefficientSet() As CoefficientSet
        Get
            Return m_coefficientSet
        End Get
    End Property
    Protected Function GetCoefficientSetToInit() As CoefficientSet
        Return m_coefficientSet
    End Function
    Protected Function GetMachineInfo() As SideLeftMachineInfoBase
        Return m_sideLeft
    End Function
    Protected Function GetSlotInfo() As SideRightBase
        Return m_sideRight
    End Function
    Protected Overridable Sub Initialize()
        SetMachineKindSize()
        LoadPanelLeft()
        LoadPanelRight()
    End Sub
    Protected Overridable Sub SetMachineKindSize()

    End Sub
    Protected Overridable Sub LoadPanelLeft()

    End Sub
    Protected Overridable Sub LoadPanelRight()

    End Sub
    Public Sub ShowAll()
        GetMachineInfo.Visible = True
        GetSlotInfo.Visible = True
        GetMachineInfo.ShowAll(True)
        GetSlotInfo.ShowAll(True)
    End Sub
    Public Overridable Function DeviceSearching() As Boolean
        Return False
    End Function
End Class
