' Stand-in for the chart control of System.Windows.Forms.DataVisualization, which Mono cannot
' create (Chart.ChartAreas.Add throws NotImplementedException there). It keeps only the members
' that the program's designers and code use, and draws each series as a line over its area's axes.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartValueType
        Auto
        [Double]
        Time
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Number
        Seconds
    End Enum

    Public Enum GradientStyle
        None
        HorizontalCenter
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    Public Enum LightStyle
        None
        Simplistic
        Realistic
    End Enum

    Public Enum SeriesChartType
        Line
        Spline
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A collection of named elements, indexed by position or by name.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                ' A missing name makes First throw InvalidOperationException in this stub, where
                ' the library's name indexer throws ArgumentException.
                Return Me.First(Function(x) x.Name = name)
            End Get
        End Property
    End Class

    Public Class AxisScaleView
        Public Property SmallScrollMinSize As Double
    End Class

    Public Class AxisScrollBar
        Public Property BackColor As Color
        Public Property ButtonColor As Color
        Public Property IsPositionedInside As Boolean = True
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ''' <summary>
        ''' Interval and the interval settings are stored but never used in drawing: each axis shows
        ''' only its two end values, where the library labels every interval.
        ''' </summary>
        Public Property Interval As Double
        Public Property MaximumAutoSize As Single = 75
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public ReadOnly Property ScaleView As New AxisScaleView
        Public ReadOnly Property ScrollBar As New AxisScrollBar
    End Class

    Public Class Cursor
        Public Property IntervalType As DateTimeIntervalType
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property LineWidth As Integer = 1
    End Class

    Public Class ChartArea3DStyle
        Public Property Inclination As Integer
        Public Property IsRightAngleAxes As Boolean = True
        Public Property LightStyle As LightStyle
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property CursorY As New Cursor
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public Property BackColor As Color = Color.White
        Public Property BackGradientStyle As GradientStyle
        Public Property ShadowOffset As Integer
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    ''' <summary>The points of a series; AddY numbers them 1, 2, 3 … on the X axis.</summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Owner As Series

        Public Function AddY(ByVal yValue As Object) As Integer
            ' The stored XValue is Count + 1, where the library's AddY leaves XValue at 0 and
            ' places the point by its index.
            Return AddXY(Count + 1, yValue)
        End Function

        Public Function AddXY(ByVal xValue As Object, ByVal yValue As Object) As Integer
            Dim x As Double
            ' An X value that does not parse as a number, such as a DateTime, gets the point's
            ' position here, where the library stores a DateTime X as its OLE Automation date.
            If Not Double.TryParse(Convert.ToString(xValue), x) Then x = Count + 1
            Add(New DataPoint With {.XValue = x, .YValues = {Convert.ToDouble(yValue)}})
            Return Count - 1
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner?.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Changed()
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Friend Chart As Chart
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property ToolTip As String = ""
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public ReadOnly Property Points As New DataPointCollection With {.Owner = Me}

        Friend Sub Changed()
            If Chart IsNot Nothing AndAlso Chart.IsHandleCreated Then Chart.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)
        Friend Chart As Chart

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Chart = Chart
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class HitTestResult
        Public Property Series As Series
        Public Property PointIndex As Integer = -1
        Public Property [Object] As Object
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly Palette() As Color = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod}
        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection With {.Chart = Me}

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Function PlotArea() As Rectangle
            Return New Rectangle(50, 10, Math.Max(1, Width - 70), Math.Max(1, Height - 45))
        End Function

        ''' <summary>The X and Y ranges: the axis limits where set, else the points' own.</summary>
        Private Sub Ranges(ByRef x0 As Double, ByRef x1 As Double, ByRef y0 As Double, ByRef y1 As Double)
            Dim pts = Series.SelectMany(Function(s) s.Points).ToList()
            x0 = If(pts.Count > 0, pts.Min(Function(p) p.XValue), 0)
            x1 = If(pts.Count > 0, pts.Max(Function(p) p.XValue), 1)
            y0 = If(pts.Count > 0, pts.Min(Function(p) p.YValues(0)), 0)
            y1 = If(pts.Count > 0, pts.Max(Function(p) p.YValues(0)), 1)
            If ChartAreas.Count > 0 Then
                Dim area = ChartAreas(0)
                If Not Double.IsNaN(area.AxisX.Minimum) Then x0 = area.AxisX.Minimum
                If Not Double.IsNaN(area.AxisX.Maximum) Then x1 = area.AxisX.Maximum
                If Not Double.IsNaN(area.AxisY.Minimum) Then y0 = area.AxisY.Minimum
                If Not Double.IsNaN(area.AxisY.Maximum) Then y1 = area.AxisY.Maximum
            End If
            If x1 <= x0 Then x1 = x0 + 1
            If y1 <= y0 Then y1 = y0 + 1
        End Sub

        Private Function ToScreen(ByVal p As DataPoint, ByVal x0 As Double, ByVal x1 As Double, ByVal y0 As Double, ByVal y1 As Double) As PointF
            Dim r = PlotArea()
            Return New PointF(CSng(r.Left + (p.XValue - x0) / (x1 - x0) * r.Width),
                              CSng(r.Bottom - (p.YValues(0) - y0) / (y1 - y0) * r.Height))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim r = PlotArea()
            Dim x0, x1, y0, y1 As Double
            Ranges(x0, x1, y0, y1)
            ' Only the first area is filled and labelled, and all series share its ranges whatever
            ' ChartArea they name, where the library draws each series in its own area.
            If ChartAreas.Count > 0 Then
                Using b As New SolidBrush(ChartAreas(0).BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            g.DrawRectangle(Pens.Black, r)
            g.DrawString(y1.ToString("0.##"), Font, Brushes.Black, 2, r.Top)
            g.DrawString(y0.ToString("0.##"), Font, Brushes.Black, 2, r.Bottom - Font.Height)
            g.DrawString(x0.ToString("0.##"), Font, Brushes.Black, r.Left, r.Bottom + 2)
            g.DrawString(x1.ToString("0.##"), Font, Brushes.Black, r.Right - 30, r.Bottom + 2)
            If ChartAreas.Count > 0 Then
                g.DrawString(ChartAreas(0).AxisX.Title, Font, Brushes.Black, r.Left + r.Width \ 2 - 20, r.Bottom + 2)
                g.DrawString(ChartAreas(0).AxisY.Title, Font, Brushes.Black, r.Left + 4, r.Top + 2)
            End If
            Dim clip = g.Clip
            g.SetClip(r)
            For i As Integer = 0 To Series.Count - 1
                Dim s = Series(i)
                If s.Points.Count < 2 Then Continue For
                Dim c As Color = If(s.Color.IsEmpty, Palette(i Mod Palette.Length), s.Color)
                Using pen As New Pen(c, Math.Max(1, s.BorderWidth))
                    ' Spline series are drawn as straight segments here too, unlike the library,
                    ' which draws them as a curve.
                    g.DrawLines(pen, s.Points.Select(Function(p) ToScreen(p, x0, x1, y0, y1)).ToArray())
                End Using
            Next
            g.Clip = clip
        End Sub

        ''' <summary>The point of any series nearest to (x, y) within 6 pixels, else an empty result.</summary>
        Public Function HitTest(ByVal x As Integer, ByVal y As Integer) As HitTestResult
            ' Only data points are found here, where the library's HitTest also reports axes,
            ' legends, titles and the plot area, with a ChartElementType this result lacks.
            Dim x0, x1, y0, y1 As Double
            Ranges(x0, x1, y0, y1)
            Dim best As New HitTestResult
            Dim bestDist As Double = 6
            For Each s In Series
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p = ToScreen(s.Points(i), x0, x1, y0, y1)
                    Dim d As Double = Math.Sqrt((p.X - x) ^ 2 + (p.Y - y) ^ 2)
                    If d <= bestDist Then
                        bestDist = d
                        best = New HitTestResult With {.Series = s, .PointIndex = i, .Object = s.Points(i)}
                    End If
                Next
            Next
            Return best
        End Function
    End Class

End Namespace
