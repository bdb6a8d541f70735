' Stand-in for the chart types of System.Windows.Forms.DataVisualization (the framework's Chart
' control), referenced only where the build is not on Windows: Mono's assembly of that name is an
' empty shell whose ChartAreas.Add and Series.Add throw NotImplementedException. It keeps the members
' that ParameterChart uses and draws the series of the first chart area as lines, with the Y scale
' and grid, the X labels of the points, the point values and the legend text.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    <Flags()> _
    Public Enum AreaAlignmentStyles
        AxesView = 4
        Cursor = 8
    End Enum

    Public Enum IntervalAutoMode
        VariableCount = 1
    End Enum

    Public Enum ChartDashStyle
        Dash = 1
        Solid = 5
    End Enum

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Axis
        Public Property IntervalAutoMode As IntervalAutoMode
        Public ReadOnly Property MajorGrid As New Grid
        ' NaN: the axis follows the points.
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property AlignmentStyle As AreaAlignmentStyles
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Friend Label As String
        Friend YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ' X is kept as the point's axis label (the series is drawn X-indexed); only the first Y counts.
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue As Object()) As Integer
            ' Unlike the framework's AddXY, which keeps a numeric X as the point's X value and
            ' stores every Y value up to YValuesPerPoint, this stub always turns X into a label
            ' string and keeps only the first Y value.
            Add(New DataPoint With {.Label = Convert.ToString(xValue), .YValue = Convert.ToDouble(yValue(0))})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Legend As String
        Public Property LegendText As String
        Public Property BorderWidth As Integer = 1
        Public Property IsValueShownAsLabel As Boolean
        ''' <summary>
        ''' This stub stores these two properties but drawing never reads them. Points are always
        ''' placed by index and carry a single Y value. In the framework, IsXValueIndexed set to
        ''' False places points by their X values.
        ''' </summary>
        Public Property IsXValueIndexed As Boolean
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits Collection(Of Legend)
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly s_colors As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10)}

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim g As Graphics = e.Graphics
            ' Only the first chart area is drawn. Every series goes into it as a line, whatever
            ' its ChartArea and ChartType say. The framework draws each series in its named area
            ' with its own chart type.
            Dim area As ChartArea = ChartAreas(0)
            Dim lineH As Integer = Font.Height

            ' Y range: the axis limits where set, else the span of the points.
            Dim n As Integer = 0
            Dim lo As Double = Double.MaxValue
            Dim hi As Double = Double.MinValue
            For Each s As Series In Series
                n = Math.Max(n, s.Points.Count)
                For Each p As DataPoint In s.Points
                    lo = Math.Min(lo, p.YValue)
                    hi = Math.Max(hi, p.YValue)
                Next
            Next
            Dim yMin As Double = If(Double.IsNaN(area.AxisY.Minimum), If(lo > hi, 0, Math.Floor(lo)), area.AxisY.Minimum)
            Dim yMax As Double = If(Double.IsNaN(area.AxisY.Maximum), If(lo > hi, 1, Math.Ceiling(hi)), area.AxisY.Maximum)
            If yMax <= yMin Then yMax = yMin + 1

            ' About five Y intervals of 1, 2 or 5 times a power of ten.
            Dim raw As Double = (yMax - yMin) / 5
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim stepY As Double = mag * If(raw / mag > 5, 10, If(raw / mag > 2, 5, If(raw / mag > 1, 2, 1)))
            Dim ticks As New List(Of Double)
            For k As Double = Math.Ceiling(yMin / stepY) To Math.Floor(yMax / stepY)
                ticks.Add(k * stepY)
            Next

            ' Y labels on the left, legend on the right, X labels below.
            Dim leftW As Single = 0
            For Each v As Double In ticks
                leftW = Math.Max(leftW, g.MeasureString(v.ToString("G6"), Font).Width)
            Next
            Dim legendW As Single = 0
            If Legends.Count > 0 Then
                For Each s As Series In Series
                    legendW = Math.Max(legendW, g.MeasureString(LegendTextOf(s), Font).Width + 30)
                Next
            End If
            Dim plot As New RectangleF(leftW + 10, lineH, Width - leftW - legendW - 30, Height - 3 * lineH)
            If plot.Width < 1 OrElse plot.Height < 1 Then Return

            Dim right As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
            For Each v As Double In ticks
                Dim y As Single = YOf(v, yMin, yMax, plot)
                If area.AxisY.MajorGrid.Enabled Then
                    Using pen As Pen = GridPen(area.AxisY.MajorGrid)
                        g.DrawLine(pen, plot.Left, y, plot.Right, y)
                    End Using
                End If
                g.DrawString(v.ToString("G6"), Font, Brushes.Black, plot.Left - 4, y, right)
            Next

            ' Only as many X labels as fit side by side.
            If n > 0 Then
                Dim labels As DataPointCollection = Series(0).Points
                For Each s As Series In Series
                    If s.Points.Count = n Then labels = s.Points
                Next
                Dim labelW As Single = 0
                For Each p As DataPoint In labels
                    labelW = Math.Max(labelW, g.MeasureString(p.Label, Font).Width + 6)
                Next
                Dim every As Integer = Math.Max(1, CInt(Math.Ceiling(n * labelW / plot.Width)))
                For i As Integer = 0 To n - 1 Step every
                    Dim x As Single = XOf(i, n, plot)
                    If area.AxisX.MajorGrid.Enabled Then
                        Using pen As Pen = GridPen(area.AxisX.MajorGrid)
                            g.DrawLine(pen, x, plot.Top, x, plot.Bottom)
                        End Using
                    End If
                    g.DrawString(labels(i).Label, Font, Brushes.Black, x, plot.Bottom + 4, center)
                Next
            End If
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            For k As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(k)
                Dim color As Color = s_colors(k Mod s_colors.Length)
                Dim pts(s.Points.Count - 1) As PointF
                For i As Integer = 0 To pts.Length - 1
                    pts(i) = New PointF(XOf(i, n, plot), YOf(s.Points(i).YValue, yMin, yMax, plot))
                Next
                g.SetClip(plot)
                g.SmoothingMode = SmoothingMode.AntiAlias
                Using pen As New Pen(color, s.BorderWidth)
                    If pts.Length > 1 Then g.DrawLines(pen, pts)
                    If pts.Length = 1 Then g.DrawEllipse(pen, pts(0).X - 2, pts(0).Y - 2, 4, 4)
                End Using
                If s.IsValueShownAsLabel Then
                    For i As Integer = 0 To pts.Length - 1
                        g.DrawString(s.Points(i).YValue.ToString(), Font, Brushes.Black, pts(i).X, pts(i).Y - lineH - 2, center)
                    Next
                End If
                g.ResetClip()
                g.SmoothingMode = SmoothingMode.Default
                ' This stub draws an entry for every series whenever any legend exists, whatever
                ' Series.Legend names. The framework lists a series only in the legend that
                ' Series.Legend names.
                If Legends.Count > 0 Then
                    Dim y As Single = plot.Top + k * lineH + lineH \ 2
                    Using pen As New Pen(color, s.BorderWidth)
                        g.DrawLine(pen, plot.Right + 10, y, plot.Right + 30, y)
                    End Using
                    g.DrawString(LegendTextOf(s), Font, Brushes.Black, plot.Right + 34, y - lineH \ 2)
                End If
            Next
        End Sub

        Private Shared Function LegendTextOf(ByVal s As Series) As String
            Return If(String.IsNullOrEmpty(s.LegendText), s.Name, s.LegendText)
        End Function

        Private Shared Function GridPen(ByVal grid As Grid) As Pen
            Dim pen As New Pen(grid.LineColor)
            If grid.LineDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
            Return pen
        End Function

        Private Shared Function XOf(ByVal i As Integer, ByVal n As Integer, ByVal plot As RectangleF) As Single
            Return plot.Left + (i + 0.5F) * plot.Width / n
        End Function

        Private Shared Function YOf(ByVal v As Double, ByVal yMin As Double, ByVal yMax As Double, ByVal plot As RectangleF) As Single
            Return CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)
        End Function
    End Class

End Namespace
