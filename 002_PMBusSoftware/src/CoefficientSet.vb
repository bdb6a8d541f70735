''' <summary>
''' Keeps one Coefficient per register name, each created with the defaults M = 1, B = 0 and R = 0
''' when the set is constructed. There are no setters for these fields, so the objects are never
''' replaced. Because Coefficient is a class, each GET_ function hands out a reference to the stored
''' object, not a copy. A caller changes a register's coefficients by calling SetMBR on that
''' returned object, and every later GET_ call for the same name sees the change.
''' </summary>
Public Class CoefficientSet
    ''' <summary>
    ''' Until SetMBR is called on one of these sixteen objects, it reports M = 1, B = 0 and R = 0.
    ''' </summary>
    Private m_coeff_READ_TEMPERATURE_1 As New Coefficient
    Private m_coeff_READ_FAN_SPEED_1 As New Coefficient
    Private m_coeff_READ_FAN_SPEED_2 As New Coefficient
    Private m_coeff_READ_POUT As New Coefficient
    Private m_coeff_VOUT_OV_FAULT_LIMIT As New Coefficient
    Private m_coeff_IOUT_OC_FAULT_LIMIT As New Coefficient
    Private m_coeff_OT_FAULT_LIMIT As New Coefficient
    Private m_coeff_UT_FAULT_LIMIT As New Coefficient
    Private m_coeff_VOUT_COMMAND As New Coefficient
    Private m_coeff_VOUT_MAX As New Coefficient
    Private m_coeff_VOUT_MIN As New Coefficient
    Private m_coeff_IOUT_COMMAND As New Coefficient
    Private m_coeff_IOUT_MAX As New Coefficient
    Private m_coeff_IOUT_MIN As New Coefficient
    Private m_coeff_READ_VOUT As New Coefficient
    Private m_coeff_READ_IOUT As New Coefficient

    ''' <summary>
    ''' Calling GET_READ_POUT().SetMBR(2, 10, 1) updates the object held in this set, so a second
    ''' GET_READ_POUT() returns M = 2, B = 10 and R = 1.
    ''' </summary>
    Function GET_READ_POUT() As Coefficient
        Return m_coeff_READ_POUT
    End Function
    Function GET_READ_TEMPERATURE_1() As Coefficient
        Return m_coeff_READ_TEMPERATURE_1
    End Function
    Function GET_READ_FAN_SPEED_1() As Coefficient
        Return m_coeff_READ_FAN_SPEED_1
    End Function
    Function GET_READ_FAN_SPEED_2() As Coefficient
        Return m_coeff_READ_FAN_SPEED_2
    End Function
    Function GET_VOUT_OV_FAULT_LIMIT() As Coefficient
        Return m_coeff_VOUT_OV_FAULT_LIMIT
    End Function
    Function GET_IOUT_OC_FAULT_LIMIT() As Coefficient
        Return m_coeff_IOUT_OC_FAULT_LIMIT
    End Function
    Function GET_OT_FAULT_LIMIT() As Coefficient
        Return m_coeff_OT_FAULT_LIMIT
    End Function
    Function GET_UT_FAULT_LIMIT() As Coefficient
        Return m_coeff_UT_FAULT_LIMIT
    End Function
    Function GET_VOUT_COMMAND() As Coefficient
        Return m_coeff_VOUT_COMMAND
    End Function
    Function GET_VOUT_MAX() As Coefficient
        Return m_coeff_VOUT_MAX
    End Function
    Function GET_VOUT_MIN() As Coefficient
        Return m_coeff_VOUT_MIN
    End Function
    Function GET_IOUT_COMMAND() As Coefficient
        Return m_coeff_IOUT_COMMAND
    End Function
    Function GET_IOUT_MAX() As Coefficient
        Return m_coeff_IOUT_MAX
    End Function
    Function GET_IOUT_MIN() As Coefficient
        Return m_coeff_IOUT_MIN
    End Function
    Function GET_READ_VOUT() As Coefficient
        Return m_coeff_READ_VOUT
    End Function
    ''' <summary>
    ''' Like every getter here, this returns the same instance on every call for the life of the
    ''' set.
    ''' </summary>
    Function GET_READ_IOUT() As Coefficient
        Return m_coeff_READ_IOUT
    End Function
End Class
