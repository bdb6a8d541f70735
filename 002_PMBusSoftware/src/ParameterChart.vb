Public Class ParameterChart
    Private _data_queue As MonitorValueQueue

    ''' <summary>
    ''' MonitorValueQueue class setting
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ValueQueue As Queue
        Get
            ' The getter returns a copy, but the setter below stores the caller's queue itself.
            Return _data_queue.GetValueQueue
        End Get
        Set(ByVal value As Queue)
            _data_queue.ValueQueue = value
        End Set
    End Property

    ''' <summary>
    ''' MonitorValueQueue class setting
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TimeQueue As Queue
        Get
            Return _data_queue.GetTimeQueue
        End Get
        Set(ByVal value As Queue)
            ' DrawChart reads one time per value, so a replacement TimeQueue needs at least as
            ' many entries as ValueQueue.
            _data_queue.TimeQueue = value
        End Set
    End Property

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        '' data queue init
        _data_queue = New MonitorValueQueue(0)

    End Sub

    ''' <summary>
    ''' Form load event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ParameterChart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' From here on the chart is rebuilt every 1000 ms.
        DrawTimer.Start()
    End Sub

    ''' <summary>
    ''' Form closing event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

    End Sub

    ''' <summary>
    ''' Set Chart visible
    ''' </summary>
    ''' <param name="isShow"></param>
    ''' <remarks></remarks>
    Public Sub SetValuePointDIsplay(ByVal isShow As Boolean)
        Chart.Series(0).IsValueShownAsLabel = isShow
    End Sub

    ''' <summary>
    ''' Draw the chart
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DrawChart()
        ' Each tick rebuilds every point from the queues, so old points must go first.
        Chart.Series(0).Points.Clear()

        Dim sTime As Array = _data_queue.GetTimeArray
        Dim Value As Array = _data_queue.GetValueArray

        ' The count comes from ValueQueue only and also indexes the time array.
        Dim lastIndex As Integer = _data_queue.GetQueueCount - 1
        Dim time As Date = Date.MinValue

        For j = 0 To lastIndex

            time = sTime(j)
            ' a trick for show data from queue 0 .
            If Value(j) = -99.9 Then
            Else
                ' X is a text label, and the series is X-indexed, so points are evenly spaced
                ' whatever the time gaps.
                Chart.Series(0).Points.AddXY(time.ToString("HH:mm:ss"), Value(j))
            End If

        Next
        ' This forces an immediate repaint with the new points.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Set Y range 
    ''' </summary>
    ''' <param name="Min"></param>
    ''' <param name="Max"></param>
    ''' <remarks></remarks>
    Public Sub SetYRange(ByVal Min As Double, ByVal Max As Double)
        Chart.ChartAreas(0).AxisY.Minimum = Min
        Chart.ChartAreas(0).AxisY.Maximum = Max
    End Sub

    ''' <summary>
    ''' DrawTimer event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DrawTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawTimer.Tick
        DrawChart()
    End Sub

End Class
