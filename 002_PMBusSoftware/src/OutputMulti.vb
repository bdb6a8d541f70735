' Holds the identity strings and five converted limit values for one slot, module and output
' position, and links that position to a module settings form. The constructor stores the
' coefficient set, creates the form and disables the link; FormModuleSettingInit initialises the
' form and enables the link, so it must run before the link can be clicked. Clicking the link
' records the slot, module and output numbers in GlobalModule and shows the form while the main
' address-scan timer is stopped. Each limit setter takes the M, B and R coefficients for its own
' command from the stored coefficient set and keeps the value GlobalMethod.HandleCoefficient
' returns.
Option Strict Off

Partial Public Class OutputMulti
    Inherits OutputBase

    ''' <summary>
    ''' Set only through SetCoefficientSet, and read by every limit setter for its M, B and R
    ''' coefficients, so it must be non-null before any SetValue_ limit call.
    ''' </summary>
    Protected m_refCoefficientSet As CoefficientSetMulti = Nothing
    Private m_frmModule As frmModule = Nothing

    Private m_sMODULE_NAME As String = ""
    Private m_sMODULE_SERIAL As String = ""
    Private m_sMODULE_FW_VERSION As String = ""

    ''' <summary>
    ''' Converted limits start at 0 and change only through their SetValue_ methods.
    ''' </summary>
    Private m_singleVOUT_OV_WARN_LIMIT As Single = 0
    Private m_singleVOUT_UV_WARN_LIMIT As Single = 0
    Private m_singleVOUT_UV_FAULT_LIMIT As Single = 0
    Private m_singlePFC_IIN_LIMIT As Single = 0
    Private m_singlePFC_IOUT_LIMIT As Single = 0

    ''' <summary>
    ''' This designer constructor creates no module form, so FormModuleSettingInit would find
    ''' m_frmModule still Nothing; only the link click creates the form on demand.
    ''' </summary>
    Public Sub New()
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。

    End Sub

    Public Sub New(ByVal iSlotNo As Integer, ByVal iModuleNo As Integer, ByVal iOutputNo As Integer, ByRef refAppCmdSet As AppCmdSet, ByRef refCoefficientSet As CoefficientSet)
        MyBase.New(iSlotNo, iModuleNo, iOutputNo, refAppCmdSet, refCoefficientSet)

        ' The coefficient set is stored before the form is created, so frmModule already sees it
        ' when it is constructed with Me.
        SetCoefficientSet(refCoefficientSet)
        m_frmModule = New frmModule(Me)          'generate a form for the related default module
        InitializeComponent()
        ' The link stays disabled until FormModuleSettingInit has initialised the form.
        linklbModule.Enabled = False

    End Sub

    Public ReadOnly Property GetCoefficientSet() As CoefficientSetMulti
        Get
            Return m_refCoefficientSet
        End Get
    End Property

    ''' <summary>
    ''' Because Option Strict is Off, a CoefficientSet can be assigned to the CoefficientSetMulti
    ''' field, and the conversion is checked at run time. A null argument only shows a message box
    ''' and leaves the previous reference in place.
    ''' </summary>
    Protected Sub SetCoefficientSet(ByRef refCoefficientSet As CoefficientSet)
        If IsNothing(refCoefficientSet) Then
            MsgBox(" SlotNo " & GetSlotNo() & "-" & GetOutputNo() & vbCrLf &
                   "OutputMulti::SetCoefficientSet()",
                   MsgBoxStyle.OkOnly, "Error!")
        Else
            m_refCoefficientSet = refCoefficientSet
        End If
    End Sub

    Public Sub FormModuleSettingInit()
        m_frmModule.Init()
        linklbModule.Enabled = True
    End Sub

    ''' <summary>
    ''' The slot, module and output numbers are written to shared GlobalModule fields before the
    ''' form opens, so any code that reads them then sees this output.
    ''' </summary>
    Private Sub linklbModule_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linklbModule.LinkClicked
        GlobalModule.iModuleClickedForPage = GetSlotNo()
        GlobalModule.iModuleClickedForModuleNo = GetModuleNo()
        GlobalModule.iModuleClickedForPhase = GetOutputNo()
        ModuleSettingClick()
    End Sub

    Private Sub ModuleSettingClick()

        ' The address-scan timer is stopped while the form is shown and started again when
        ' ShowForm returns.
        frmMain.Timer_ScanAddr.Stop()

        ' A form created here has not gone through Init, unlike the one FormModuleSettingInit
        ' prepares.
        If (IsNothing(m_frmModule)) Then
            m_frmModule = New frmModule(Me)
        End If

        GlobalMethod.ShowForm(m_frmModule)

        frmMain.Timer_ScanAddr.Start()

    End Sub

#Region "Parameters"

    Public ReadOnly Property GetValue_MODULE_NAME As String
        Get
            Return m_sMODULE_NAME
        End Get
    End Property

    Public Overridable Sub SetValue_MODULE_NAME(ByVal sMODULE_NAME As String)
        ' In VB, Nothing compares equal to "", so both get the default; for slot 3 the name
        ' becomes " MODULE 3 ", with its spaces.
        If sMODULE_NAME = "" Then
            sMODULE_NAME = " MODULE " & GetSlotNo.ToString & " "
        End If
        m_sMODULE_NAME = sMODULE_NAME
    End Sub

    Public Sub SetControlItem_MODULE_NAME()
        lbMODULE_NAME.Text = GetValue_MODULE_NAME
    End Sub

    Public ReadOnly Property GetValue_MODULE_SERIAL As String
        Get
            Return m_sMODULE_SERIAL
        End Get
    End Property

    Public Sub SetValue_MODULE_SERIAL(ByVal sMODULE_SERIAL As String)
        ' An empty or Nothing serial is stored as "NONE"; the firmware version setter below
        ' follows the same rule.
        If sMODULE_SERIAL = "" Then
            sMODULE_SERIAL = "NONE"
        End If
        m_sMODULE_SERIAL = sMODULE_SERIAL
    End Sub

    Public ReadOnly Property GetValue_MODULE_FW_VERSION As String
        Get
            Return m_sMODULE_FW_VERSION
        End Get
    End Property

    Public Sub SetValue_MODULE_FW_VERSION(ByVal sMODULE_FW_VERSION As String)
        If sMODULE_FW_VERSION = "" Then
            sMODULE_FW_VERSION = "NONE"
        End If
        m_sMODULE_FW_VERSION = sMODULE_FW_VERSION
    End Sub

    Public ReadOnly Property GetValue_VOUT_OV_WARN_LIMIT As Single
        Get
            Return m_singleVOUT_OV_WARN_LIMIT
        End Get
    End Property

    Public Sub SetValue_VOUT_OV_WARN_LIMIT(ByVal decVOUT_OV_WARN_LIMIT As Decimal)

        ' A zero limit shows a message box reading 0.00V and is then replaced by 9999 before
        ' conversion, so the stored value never comes from the zero itself. The other four limit
        ' setters follow this same pattern, with amps shown for the PFC limits.
        If decVOUT_OV_WARN_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo() & "-" & GetOutputNo() & vbCrLf &
                   " VOUT_OV_WARN_LIMIT actual value " & decVOUT_OV_WARN_LIMIT.ToString("F2") & "V",
                   MsgBoxStyle.OkOnly, "Error!")
            decVOUT_OV_WARN_LIMIT = 9999
        End If

        ' The coefficients come from the VOUT_OV_WARN_LIMIT entry of the coefficient set, and each
        ' limit uses its own entry.
        Dim byteM As Integer = GetCoefficientSet.GET_VOUT_OV_WARN_LIMIT.GetM
        Dim byteB As Integer = GetCoefficientSet.GET_VOUT_OV_WARN_LIMIT.GetB
        Dim byteR As Integer = GetCoefficientSet.GET_VOUT_OV_WARN_LIMIT.GetR
        m_singleVOUT_OV_WARN_LIMIT = GlobalMethod.HandleCoefficient(decVOUT_OV_WARN_LIMIT, byteM, byteB, byteR, False)
    End Sub

    Public ReadOnly Property GetValue_VOUT_UV_WARN_LIMIT As Single
        Get
            Return m_singleVOUT_UV_WARN_LIMIT
        End Get
    End Property

    Public Sub SetValue_VOUT_UV_WARN_LIMIT(ByVal decVOUT_UV_WARN_LIMIT As Decimal)

        If decVOUT_UV_WARN_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo() & "-" & GetOutputNo() & vbCrLf &
                   " VOUT_UV_WARN_LIMIT actual value " & decVOUT_UV_WARN_LIMIT.ToString("F2") & "V",
                   MsgBoxStyle.OkOnly, "Error!")
            decVOUT_UV_WARN_LIMIT = 9999
        End If

        Dim byteM As Integer = GetCoefficientSet.GET_VOUT_UV_WARN_LIMIT.GetM
        Dim byteB As Integer = GetCoefficientSet.GET_VOUT_UV_WARN_LIMIT.GetB
        Dim byteR As Integer = GetCoefficientSet.GET_VOUT_UV_WARN_LIMIT.GetR
        m_singleVOUT_UV_WARN_LIMIT = GlobalMethod.HandleCoefficient(decVOUT_UV_WARN_LIMIT, byteM, byteB, byteR, False)
    End Sub

    Public ReadOnly Property GetValue_VOUT_UV_FAULT_LIMIT As Single
        Get
            Return m_singleVOUT_UV_FAULT_LIMIT
        End Get
    End Property

    Public Sub SetValue_VOUT_UV_FAULT_LIMIT(ByVal decVOUT_UV_FAULT_LIMIT As Decimal)

        If decVOUT_UV_FAULT_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo() & "-" & GetOutputNo() & vbCrLf &
                   " VOUT_UV_FAULT_LIMIT actual value " & decVOUT_UV_FAULT_LIMIT.ToString("F2") & "V",
                   MsgBoxStyle.OkOnly, "Error!")
            decVOUT_UV_FAULT_LIMIT = 9999
        End If

        Dim byteM As Integer = GetCoefficientSet.GET_VOUT_UV_FAULT_LIMIT.GetM
        Dim byteB As Integer = GetCoefficientSet.GET_VOUT_UV_FAULT_LIMIT.GetB
        Dim byteR As Integer = GetCoefficientSet.GET_VOUT_UV_FAULT_LIMIT.GetR
        m_singleVOUT_UV_FAULT_LIMIT = GlobalMethod.HandleCoefficient(decVOUT_UV_FAULT_LIMIT, byteM, byteB, byteR, False)
    End Sub

    Public ReadOnly Property GetValue_PFC_IIN_LIMIT As Single
        Get
            Return m_singlePFC_IIN_LIMIT
        End Get
    End Property

    Public Sub SetValue_PFC_IIN_LIMIT(ByVal decPFC_IIN_LIMIT As Decimal)

        If decPFC_IIN_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo() & "-" & GetOutputNo() & vbCrLf &
                   " PFC_IIN_LIMIT actual value " & decPFC_IIN_LIMIT.ToString("F2") & "A",
                   MsgBoxStyle.OkOnly, "Error!")
            decPFC_IIN_LIMIT = 9999
        End If

        Dim byteM As Integer = GetCoefficientSet.GET_PFC_IIN_LIMIT.GetM
        Dim byteB As Integer = GetCoefficientSet.GET_PFC_IIN_LIMIT.GetB
        Dim byteR As Integer = GetCoefficientSet.GET_PFC_IIN_LIMIT.GetR
        m_singlePFC_IIN_LIMIT = GlobalMethod.HandleCoefficient(decPFC_IIN_LIMIT, byteM, byteB, byteR, False)
    End Sub

    Public ReadOnly Property GetValue_PFC_IOUT_LIMIT As Single
        Get
            Return m_singlePFC_IOUT_LIMIT
        End Get
    End Property

    Public Sub SetValue_PFC_IOUT_LIMIT(ByVal decPFC_IOUT_LIMIT As Decimal)

        If decPFC_IOUT_LIMIT = 0 Then
            MsgBox(" SlotNo " & GetSlotNo() & "-" & GetOutputNo() & vbCrLf &
                   " PFC_IOUT_LIMIT actual value " & decPFC_IOUT_LIMIT.ToString("F2") & "A",
                   MsgBoxStyle.OkOnly, "Error!")
            decPFC_IOUT_LIMIT = 9999
        End If

        Dim byteM As Integer = GetCoefficientSet.GET_PFC_IOUT_LIMIT.GetM
        Dim byteB As Integer = GetCoefficientSet.GET_PFC_IOUT_LIMIT.GetB
        Dim byteR As Integer = GetCoefficientSet.GET_PFC_IOUT_LIMIT.GetR
        m_singlePFC_IOUT_LIMIT = GlobalMethod.HandleCoefficient(decPFC_IOUT_LIMIT, byteM, byteB, byteR, False)
    End Sub

#End Region


End Class
