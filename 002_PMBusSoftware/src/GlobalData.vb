''' <summary>
''' Holds program-wide shared state and constants: an untyped ArrayList named listInfoModel, two
''' flags that start as not searching and first connecting, and fixed limits for slot and output
''' counts. Current codes run from 1 to 3, with the MIN and MAX names sharing the values of codes 1
''' and 3, and -1 to -3 as sentinel values below that range. Voltage codes are bounded by the
''' letters "A" and "W", followed by base widths and heights for the layout panels.
''' </summary>
Module GlobalData

    Public listInfoModel As New ArrayList

    Public bIsDeviceSearching As Boolean = False
    Public bIsFirstConnecting As Boolean = True

    Public Const SLOT_AMOUNT_LIMIT As Integer = 15
    Public Const SINGLE_LAYER_SLOT_AMOUNT_LIMIT As Integer = 9
    Public Const DOUBLE_LAYER_SLOT_AMOUNT_LIMIT As Integer = 8
    Public Const OUTPUT_AMOUNT_LIMIT As Integer = 2

    Public Const CURRENT_CODE_NONE As Integer = -3
    Public Const CURRENT_CODE_PFC As Integer = -2
    Public Const CURRENT_CODE_NULL As Integer = -1
    Public Const CURRENT_CODE_MIN As Integer = 1
    Public Const CURRENT_CODE_1 As Integer = 1
    Public Const CURRENT_CODE_2 As Integer = 2
    Public Const CURRENT_CODE_3 As Integer = 3
    Public Const CURRENT_CODE_MAX As Integer = 3
    Public Const VOLTAGE_CODE_MIN As String = "A"
    Public Const VOLTAGE_CODE_MAX As String = "W"

    Public Const IMAGE_WIDTH_CURRENT_CODE_1 As Integer = 102
    Public Const IMAGE_WIDTH_CURRENT_CODE_2 As Integer = 336
    Public Const IMAGE_WIDTH_CURRENT_CODE_3 As Integer = 110

    Public Const BASE_SLOT_WIDTH As Integer = 125
    Public Const BASE_PANEL_WIDTH_LEFT As Integer = 415
    Public Const BASE_PANEL_WIDTH_RIGHT As Integer = 100
    Public Const BASE_CHANNEL_STATUS_HEIGHT As Integer = 20
    Public Const BASE_PANEL_HEIGHT_IMAGE_OBJECT_LAYER As Integer = 650
    Public Const BASE_PANEL_HEIGHT_DOUBLE_OBJECT_LAYER As Integer = 750

End Module
