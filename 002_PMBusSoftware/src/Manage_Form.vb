''' <summary>
''' Keeps one shared ParameterChart window each for output power, temperature, input voltage and two
''' fan speeds, so every caller reaches the same window for a given chart. Each getter checks
''' IsDisposed and builds a fresh form when the user has closed the previous one, so callers can
''' show the returned form without tracking its lifetime. ProgramEnd closes every form still
''' referenced and drops the reference, for use when the program shuts down.
''' </summary>
Public Class Manage_Form

    ''' <summary>
    ''' Shared initializers create all five forms on the first use of Manage_Form, before any getter
    ''' runs, so the IsDisposed checks start with a live object.
    ''' </summary>
    Private Shared _frmOutputPowerChart As New ParameterChart
    Private Shared _frmTemperatureChart As New ParameterChart
    Private Shared _frmInputVoltageChart As New ParameterChart
    Private Shared _frmFanSpeed1Chart As New ParameterChart
    Private Shared _frmFanSpeed2Chart As New ParameterChart

    'Add Parameter Chart Form -----------------------------------------------------------------------------------------2010.09.13
    Public Shared Property FrmOutputPowerChart()
        Get
            'Re-new the Form if the previous form is closed.
            If _frmOutputPowerChart.IsDisposed Then _frmOutputPowerChart = New ParameterChart
            Return _frmOutputPowerChart
        End Get
        Set(ByVal value)
            ' The value is not checked here; under implicit conversion, assigning something that
            ' is not a ParameterChart fails at run time with an InvalidCastException.
            _frmOutputPowerChart = value
        End Set
    End Property
    Public Shared Property FrmTemperatureChart()
        Get
            If _frmTemperatureChart.IsDisposed Then _frmTemperatureChart = New ParameterChart
            Return _frmTemperatureChart
        End Get
        Set(ByVal value)
            _frmTemperatureChart = value
        End Set
    End Property
    Public Shared Property FrmInputVoltageChart()
        Get
            If _frmInputVoltageChart.IsDisposed Then _frmInputVoltageChart = New ParameterChart
            Return _frmInputVoltageChart
        End Get
        Set(ByVal value)
            _frmInputVoltageChart = value
        End Set
    End Property
    Public Shared Property FrmFanSpeed1Chart()
        Get
            If _frmFanSpeed1Chart.IsDisposed Then _frmFanSpeed1Chart = New ParameterChart
            Return _frmFanSpeed1Chart
        End Get
        Set(ByVal value)
            _frmFanSpeed1Chart = value
        End Set
    End Property
    Public Shared Property FrmFanSpeed2Chart()
        Get
            If _frmFanSpeed2Chart.IsDisposed Then _frmFanSpeed2Chart = New ParameterChart
            Return _frmFanSpeed2Chart
        End Get
        Set(ByVal value)
            _frmFanSpeed2Chart = value
        End Set
    End Property

    'Close All Form When Program End-----------------------------------------------------------------------------------2010.09.25
    Public Shared Sub ProgramEnd()

        ' The Nothing test guards the Close call, so a form cleared by a setter or by an earlier
        ' ProgramEnd call is skipped rather than raising an exception.
        If Not _frmOutputPowerChart Is Nothing Then
            _frmOutputPowerChart.Close()
            ' Clearing the field releases the reference to the closed form so it is not held for
            ' the rest of the run.
            _frmOutputPowerChart = Nothing
        End If
        If Not _frmTemperatureChart Is Nothing Then
            _frmTemperatureChart.Close()
            _frmTemperatureChart = Nothing
        End If
        If Not _frmInputVoltageChart Is Nothing Then
            _frmInputVoltageChart.Close()
            _frmInputVoltageChart = Nothing
        End If
        If Not _frmFanSpeed1Chart Is Nothing Then
            _frmFanSpeed1Chart.Close()
            _frmFanSpeed1Chart = Nothing
        End If
        If Not _frmFanSpeed2Chart Is Nothing Then
            _frmFanSpeed2Chart.Close()
            _frmFanSpeed2Chart = Nothing
        End If

    End Sub
End Class
