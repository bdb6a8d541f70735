''' <summary>
''' The PFC limit commands of the front-end (slot 0).
''' </summary>
Public Interface AppCmdSetPFC
    Function PFC_IIN_LIMIT_R(ByRef decPFC_IIN_LIMIT As Decimal) As Integer
    Function PFC_IIN_LIMIT_W(ByRef decPFC_IIN_LIMIT As Decimal) As Integer
    Function PFC_IOUT_LIMIT_R(ByRef decPFC_IOUT_LIMIT As Decimal) As Integer
    Function PFC_IOUT_LIMIT_W(ByRef decPFC_IOUT_LIMIT As Decimal) As Integer
End Interface
