''' <summary>
''' Adds six more coefficients to the inherited sixteen, all created with default values. Two of
''' them are also reachable through the CoefficientSetPFC interface. Code that holds only that
''' interface type therefore gets the same objects as code using this class, so changes made through
''' either path are shared.
''' </summary>
Public Class CoefficientSetMulti
    Inherits CoefficientSet
    Implements CoefficientSetPFC

    Private m_coeff_READ_VIN As New Coefficient
    Private m_coeff_VOUT_OV_WARN_LIMIT As New Coefficient
    Private m_coeff_VOUT_UV_WARN_LIMIT As New Coefficient
    Private m_coeff_VOUT_UV_FAULT_LIMIT As New Coefficient
    Private m_coeff_PFC_IIN_LIMIT As New Coefficient
    Private m_coeff_PFC_IOUT_LIMIT As New Coefficient

    Public Function GET_READ_VIN() As Coefficient
        Return m_coeff_READ_VIN
    End Function
    Public Function GET_VOUT_OV_WARN_LIMIT() As Coefficient
        Return m_coeff_VOUT_OV_WARN_LIMIT
    End Function
    Public Function GET_VOUT_UV_WARN_LIMIT() As Coefficient
        Return m_coeff_VOUT_UV_WARN_LIMIT
    End Function
    Public Function GET_VOUT_UV_FAULT_LIMIT() As Coefficient
        Return m_coeff_VOUT_UV_FAULT_LIMIT
    End Function
    ''' <summary>
    ''' Through CoefficientSetPFC, this returns the same stored instance as a direct call on the
    ''' class does.
    ''' </summary>
    Function GET_PFC_IIN_LIMIT() As Coefficient Implements CoefficientSetPFC.GET_PFC_IIN_LIMIT
        Return m_coeff_PFC_IIN_LIMIT
    End Function
    Function GET_PFC_IOUT_LIMIT() As Coefficient Implements CoefficientSetPFC.GET_PFC_IOUT_LIMIT
        Return m_coeff_PFC_IOUT_LIMIT
    End Function

End Class
