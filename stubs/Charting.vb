' Stand-in for the Chart of System.Windows.Forms.DataVisualization, which Mono cannot create
' (its BeginInit throws). Built in place of the framework's assembly when not on Windows: a Chart
' control holding ChartAreas and Series that draws each series' points as a line with markers,
' redrawn as points come and go.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' ChartType is stored but never read: every series is drawn as a line through its points with
    ''' markers. The real Chart draws SeriesChartType.Point as markers only and Spline as a curve.
    ''' ChartArea names are also ignored, so all series share the first area's plot.
    ''' </summary>
    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Spline = 4
    End Enum

    Public Class Axis
        Public Property Title As String = ""
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Function AddXY(ByVal xValue As Double, ByVal yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property MarkerSize As Integer = 5
        Public ReadOnly Property Points As New DataPointCollection()
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Series As New List(Of Series)

        Private WithEvents Repainter As New Timer With {.Interval = 250, .Enabled = True}
        Private PointsDrawn As Integer

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        ''' <summary>Redraws when the number of points has changed, as the real chart redraws on each change.</summary>
        Private Sub Repainter_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Repainter.Tick
            Dim count As Integer = Series.Sum(Function(s) s.Points.Count)
            ' Only a change in the total point count triggers a redraw here. A point whose values
            ' change while the count stays the same is not redrawn until something else
            ' invalidates the control, whereas the real Chart redraws on any change.
            If count <> PointsDrawn Then Invalidate()
            PointsDrawn = count
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Repainter.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Draws the first area's axes and titles, and every series scaled to its points' range.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim plot As New Rectangle(60, 10, Width - 75, Height - 55)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            e.Graphics.DrawRectangle(Pens.Gray, plot)
            e.Graphics.DrawString(ChartAreas(0).AxisX.Title, Font, Brushes.Black, plot.Left + plot.Width \ 2 - 40, plot.Bottom + 22)
            e.Graphics.DrawString(ChartAreas(0).AxisY.Title, Font, Brushes.Black, 2, plot.Top + plot.Height \ 2)
            Dim all As New List(Of DataPoint)
            For Each s As Series In Series
                all.AddRange(s.Points)
            Next
            If all.Count = 0 Then Return
            Dim xMin As Double = all.Min(Function(p) p.XValue), xMax As Double = all.Max(Function(p) p.XValue)
            Dim yMin As Double = all.Min(Function(p) p.YValues(0)), yMax As Double = all.Max(Function(p) p.YValues(0))
            e.Graphics.DrawString(xMin.ToString("G4") & " .. " & xMax.ToString("G4"), Font, Brushes.Black, plot.Left, plot.Bottom + 4)
            e.Graphics.DrawString(yMax.ToString("G4"), Font, Brushes.Black, 2, plot.Top)
            e.Graphics.DrawString(yMin.ToString("G4"), Font, Brushes.Black, 2, plot.Bottom - 14)
            For Each s As Series In Series
                Dim pts As PointF() = s.Points.Select(Function(p) New PointF(
                    CSng(plot.Left + plot.Width * If(xMax > xMin, (p.XValue - xMin) / (xMax - xMin), 0.5)),
                    CSng(plot.Bottom - plot.Height * If(yMax > yMin, (p.YValues(0) - yMin) / (yMax - yMin), 0.5)))).ToArray()
                If pts.Length > 1 Then e.Graphics.DrawLines(Pens.Blue, pts)
                For Each pt As PointF In pts
                    e.Graphics.FillEllipse(Brushes.Blue, pt.X - s.MarkerSize - 1, pt.Y - s.MarkerSize - 1, 2 * s.MarkerSize + 2, 2 * s.MarkerSize + 2)
                Next
            Next
        End Sub

    End Class

End Namespace
