''' <summary>
''' Globals shared by the screens. g_GW is created by the start-up before frmMain loads; sAdapAddr
''' holds the adapter address as hexadecimal text, the Default Mode address at start.
''' </summary>
Module GlobalModule

    Public g_GW As PMBus_Middleware.C_IO = Nothing
    Public sAdapAddr As String = "57"
    Public g_UserLevel As String = ""

    ''' <summary>
    ''' The values equal the slots a module takes, so they can be summed against the slot amount.
    ''' </summary>
    Public Enum ModuleOccupySlot
        OCCUPY_0_SLOT = 0
        OCCUPY_1_SLOT = 1
        OCCUPY_3_SLOT = 3
    End Enum
    Public Enum eOutputCode
        ZUXD160 = 1
        ZUXD600 = 2
        ZUXD1200 = 3
    End Enum
    Public Enum eFormSlot
        FormPFC = 0
    End Enum
    Public Enum ePhaseNO
        Phase_1 = 1
    End Enum

    Public g_iCycleCheckCounting As Integer = 0
    Public g_iCycleCount(6, 1) As Integer
    Public iDisplayState As Integer = 0
    Public bIsInitial As Boolean = True

    Public iModuleClickedForPage As Integer = 0
    Public iModuleClickedForModuleNo As Integer = 0
    Public iModuleClickedForPhase As Integer = 0

    Public isCAPABILITY_SMBALERT As Boolean = False
    Public isHostNotified_CML As Boolean = False
    Public isDevPwdPassed As Boolean = False
    Public bSimplicity As Boolean = False

    Public sStateCAPABILITY As String = ""
    Public sStateON_OFF_CONFIG As String = ""
    Public sStateFAN_CONFIG_1_2 As String = ""

    ''' <summary>
    ''' STATUS_WORD bit names by bit index, and the same names in the order an alarm is reported.
    ''' </summary>
    Public sAlarmNameSpecOrder() As String = {"None_Above", "CML", "Temperature", "Undervoltage", "Overcurrent", "Overvoltage", "OFF", "Busy",
                                              "Unknown", "Other", "FANS", "POWER_GOOD", "MFR", "INPUT", "IOUT", "VOUT"}
    Public sAlarmNamePromptOrder() As String = {"Overvoltage", "Overcurrent", "Undervoltage", "Temperature", "VOUT", "IOUT", "INPUT", "FANS",
                                                "CML", "POWER_GOOD", "OFF", "MFR", "Other", "Busy", "Unknown", "None_Above"}

End Module
