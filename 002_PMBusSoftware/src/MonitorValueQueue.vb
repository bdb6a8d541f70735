Public Class MonitorValueQueue
    ''' <summary>
    ''' System Queue class to store data
    ''' </summary>
    ''' <remarks></remarks>
    Public ValueQueue As Queue
    ''' <summary>
    ''' System Queue class to store current data measured time
    ''' </summary>
    ''' <remarks></remarks>
    Public TimeQueue As Queue
    ''' <summary>
    ''' Current maximum data in ValueQueue
    ''' </summary>
    ''' <remarks></remarks>
    Public MaxValue As Double = 5
    ''' <summary>
    ''' Current minimum data in ValueQueue except the init value -99.9
    ''' </summary>
    ''' <remarks></remarks>
    Public MinValue As Double = -5
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="queueSize">Pre-set data length, then ValueQueue length = queueSize + 1 </param>
    ''' <remarks></remarks>
    Sub New(ByVal queueSize As Integer)
        ' VB array bounds are inclusive, so this holds queueSize + 1 elements; queueSize 0 gives
        ' one slot.
        Dim value(queueSize) As Double
        ' -99.9 marks a slot with no reading yet. A real reading of exactly -99.9 is treated the
        ' same and is skipped by the minimum search and by the chart.
        InitialArray(value, -99.9)
        Dim valuetime(queueSize) As Date
        ValueQueue = New Queue(value)
        ' Times start at Date.MinValue, one per value slot, so both queues have the same length.
        TimeQueue = New Queue(valuetime)
    End Sub

    ''' <summary>
    ''' InitialArray sub routine
    ''' </summary>
    ''' <param name="array">sigle dimension array</param>
    ''' <param name="initValue">init value</param>
    ''' <remarks></remarks>
    Private Sub InitialArray(ByRef array As Array, ByVal initValue As Double)
        For i As Integer = 0 To array.Length - 1
            array(i) = initValue
        Next
    End Sub

    ''' <summary>
    ''' Call this sub to append new queue data
    ''' </summary>
    ''' <param name="value">current value</param>
    ''' <param name="time">current time</param>
    ''' <remarks></remarks>
    Public Sub AddValue(ByVal value As Double, ByVal time As Date)
        '' ValueQueue 
        ValueQueue.Enqueue(value)
        ' Enqueue then dequeue keeps the length fixed and drops the oldest entry. For example,
        ' with 3 slots, adding d to [a, b, c] gives [b, c, d].
        ValueQueue.Dequeue()
        '' CheckValueBound 
        CheckValueBound(value)

        '' TimeQueue
        TimeQueue.Enqueue(time)
        TimeQueue.Dequeue()
    End Sub

    ''' <summary>
    ''' Get ValueQueue current data count
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQueueCount()
        Return ValueQueue.Count
    End Function

    ''' <summary>
    ''' Get ValueQueue one data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetValue() As Double
        ' This removes the element, so the queue stays one shorter afterwards, because AddValue
        ' keeps whatever length it finds. TimeQueue is not touched here.
        Return ValueQueue.Dequeue
    End Function

    ''' <summary>
    '''  Peek ValueQueue one data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PeekValue() As Double
        Return ValueQueue.Peek
    End Function

    ''' <summary>
    ''' Get TimeQueue one data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTime() As Date
        ' This removes the time only; ValueQueue keeps its length.
        Return TimeQueue.Dequeue
    End Function

    ''' <summary>
    ''' Get ValueQueue all data, convert to array
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetValueArray() As Array
        Return ValueQueue.ToArray
    End Function

    ''' <summary>
    ''' Get TimeQueue all data, convert to array
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTimeArray() As Array
        Return TimeQueue.ToArray
    End Function

    ''' <summary>
    ''' Get ValueQueue clone data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetValueQueue() As Queue
        ' This is a shallow copy, so the caller can dequeue from it without shortening this queue.
        Return ValueQueue.Clone
    End Function
    ''' <summary>
    ''' Get TimeQueue clone data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTimeQueue() As Queue
        Return TimeQueue.Clone
    End Function

    ''' <summary>
    ''' Get MaxValue and MinValue 
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Private Sub CheckValueBound(ByVal value As Double)
        ' The values are sorted as a copy so the queue keeps its time order.
        Dim squeue As Queue = ValueQueue.Clone
        Dim sortarray As Array = squeue.ToArray
        '' cheeck MaxValue
        Array.Sort(sortarray)
        ' The last sorted element is the maximum. While only -99.9 entries remain, MaxValue is
        ' -99.9.
        MaxValue = sortarray(squeue.Count - 1)

        '' Check MinValue
        MinValue = GetMinNotInitValue(sortarray)

    End Sub

    ''' <summary>
    ''' Get minimum data, except the init value -99.9 
    ''' </summary>
    ''' <param name="sortedArray"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetMinNotInitValue(ByVal sortedArray As Array) As Double
        ' When every entry is -99.9, this returns 0.
        Dim temp As Double = 0
        For Each tempvalue In sortedArray
            If tempvalue = -99.9 Then
            Else
                ' The array is sorted ascending, so the first value that is not -99.9 is the
                ' smallest real reading.
                temp = tempvalue
                Exit For
            End If
        Next
        Return temp
    End Function

End Class
