' Base user control for the right side: it keeps the model, command set and coefficient set given
' to its constructor and exposes them to subclasses through read-only properties. Its lower slot
' area is LayoutSlot1, while the upper area and the slot-cell setup are empty overridable hooks
' for subclasses. ShowAll runs the upper hook, then shows or hides LayoutSlot1's panel.
Imports System.Runtime.InteropServices

Public Class SideRightBase
    Inherits System.Windows.Forms.UserControl

#Region "This is for LayoutDemo"

    ''' <summary>
    ''' Declares the Win32 SendMessage function from user32 with every parameter and the result as
    ''' 32-bit integers.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessageA", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

#End Region
    ''' <summary>
    ''' The parameterless constructor leaves all three references Nothing, so the Get properties
    ''' return Nothing.
    ''' </summary>
    Public Sub New()

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    ''' <summary>
    ''' Stores the three references for the Get properties; nothing here checks them for Nothing.
    ''' </summary>
    Public Sub New(ByRef refModel As InfoModel, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)

        ' 設計工具需要此項呼叫。
        Me.InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        m_model = refModel
        m_appCmdSet = refAppCmdSet
        m_coefficientSet = refCoefficientSet

    End Sub

#Region "variable"
#Region "m_model"
    Private m_model As InfoModel = Nothing
    Protected ReadOnly Property GetInfoModel() As InfoModel
        Get
            Return m_model
        End Get
    End Property
#End Region
#Region "m_appCmdSet"
    Private m_coefficientSet As CoefficientSet = Nothing
    Private m_appCmdSet As AppCmdSet = Nothing
    Protected ReadOnly Property GetAppCmdSet() As AppCmdSet
        Get
            Return Me.m_appCmdSet
        End Get
    End Property
    Protected ReadOnly Property GetCoefficientSet() As CoefficientSet
        Get
            Return Me.m_coefficientSet
        End Get
    End Property
#End Region
#End Region

#Region "variable layoutSlot"
    ''' <summary>
    ''' Empty by default; derived classes size and fill slot cells here.
    ''' </summary>
    Protected Overridable Sub SetSlotCellSize(ByVal iSlotNoBegin As Integer, ByVal iSlotNoEnd As Integer, ByRef layoutSlot As LayoutSlot, Optional ByVal fixSize As Boolean = False)
    End Sub
    Protected Overridable Sub LoadSlotCell(ByVal iSlotNoBegin As Integer, ByVal iSlotNoEnd As Integer, ByVal iModuleNoBegin As Integer, ByVal iModuleNoEnd As Integer, ByRef layoutSlot As LayoutSlot)
    End Sub
#End Region

#Region "Enum"
    ''' <summary>
    ''' Values start at 1, so the default 0 matches no member.
    ''' </summary>
    Public Enum ProgressBarColor
        Green = 1
        Red = 2
        Yellow = 3
    End Enum
#End Region

#Region "show"
    Protected Overridable Sub ShowSideRightUp(ByVal isShow As Boolean)

    End Sub
    Protected Sub ShowSideRightDown(ByVal isShow As Boolean)
        LayoutSlot1.PanelSlot.Visible = isShow
    End Sub
    Public Sub ShowAll(ByVal isShow As Boolean)
        ShowSideRightUp(isShow)
        ShowSideRightDown(isShow)
    End Sub

    ''' <summary>
    ''' Returns Nothing unless a subclass provides an upper area.
    ''' </summary>
    Public Overridable Function GetRightUpModuleObject(ByVal index As Integer) As Object
        Dim layoutObject As Object = Nothing


        Return layoutObject
    End Function
    Public Overridable Sub ShowRightUpModuleObject(ByVal index As Integer, ByVal isShow As Boolean)

    End Sub
    ''' <summary>
    ''' Delegates to LayoutSlot1, so index follows that control's numbering.
    ''' </summary>
    Public Function GetRightDownModuleObject(ByVal index As Integer) As Object
        Dim layoutObject As Object
        layoutObject = LayoutSlot1.GetModuleObject(index)
        Return layoutObject
    End Function
    Public Sub ShowRightDownModuleObject(ByVal index As Integer, ByVal isShow As Boolean)
        LayoutSlot1.ShowModuleObject(index, isShow)
    End Sub
#End Region

End Class
