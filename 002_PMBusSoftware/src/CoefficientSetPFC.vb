''' <summary>
''' The coefficients of the PFC limits.
''' </summary>
Public Interface CoefficientSetPFC
    Function GET_PFC_IIN_LIMIT() As Coefficient
    Function GET_PFC_IOUT_LIMIT() As Coefficient
End Interface
