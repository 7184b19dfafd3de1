' Replacement for the framework's chart control (System.Windows.Forms.DataVisualization.Charting),
' whose Mono build throws NotImplementedException from ChartAreas.Add. It draws its own series:
' an Area series as a filled shape with an edge, a Line series as a line, the points from left to
' right in the order added, scaled from 0 to the largest value with a labelled value axis.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only two members here, where the real SeriesChartType has many more.
    ''' </summary>
    Public Enum SeriesChartType
        Line
        Area
    End Enum

    Public Enum GradientStyle
        TopBottom
    End Enum

    Public Enum ChartDashStyle
        NotSet
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New SeriesCollection(Me)

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim top As Double = 0
            For Each line As Series In Series
                For Each point As DataPoint In line.Points
                    top = Math.Max(top, point.YValues(0))
                Next
            Next
            If top <= 0 Then top = 1
            Dim plot As New Rectangle(48, 10, Math.Max(1, Width - 58), Math.Max(1, Height - 20))
            For i As Integer = 0 To 4
                Dim y As Integer = plot.Bottom - plot.Height * i \ 4
                e.Graphics.DrawLine(Pens.Gainsboro, plot.Left, y, plot.Right, y)
                TextRenderer.DrawText(e.Graphics, (top * i / 4).ToString("0.##"), Font, New Rectangle(0, y - 8, plot.Left - 4, 16), ForeColor, TextFormatFlags.Right)
            Next
            e.Graphics.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
            For Each line As Series In Series
                Dim count As Integer = line.Points.Count
                If count < 2 Then Continue For
                Dim corners(count - 1) As PointF
                For i As Integer = 0 To count - 1
                    corners(i) = New PointF(plot.Left + CSng(plot.Width * i / (count - 1)), plot.Bottom - CSng(plot.Height * line.Points(i).YValues(0) / top))
                Next
                Dim fill As Color = If(line.Color.IsEmpty, Color.SteelBlue, line.Color)
                If line.ChartType = SeriesChartType.Area Then
                    Dim shape As New List(Of PointF)(corners)
                    shape.Add(New PointF(plot.Right, plot.Bottom))
                    shape.Add(New PointF(plot.Left, plot.Bottom))
                    Using brush As New SolidBrush(fill)
                        e.Graphics.FillPolygon(brush, shape.ToArray())
                    End Using
                    fill = If(line.BorderColor.IsEmpty, fill, line.BorderColor)
                End If
                Using pen As New Pen(fill, 2)
                    e.Graphics.DrawLines(pen, corners)
                End Using
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class ChartArea3DStyle
        Public Property PointDepth As Integer
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Private ReadOnly owner As Chart

        Friend Sub New(ByVal owner As Chart)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Owner = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        ''' <summary>
        ''' Stored only: this stub draws every series into one plot, where the real Chart draws each
        ''' series in the ChartArea of this name.
        ''' </summary>
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        ''' <summary>
        ''' This and BackGradientStyle are stored but not drawn. The stub paints one solid colour
        ''' with a solid two-pixel edge, where the real Chart dashes the border and fills with a
        ''' gradient.
        ''' </summary>
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BackGradientStyle As GradientStyle
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    ''' <summary>The points of a series; every change redraws the chart that holds it.</summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Owner As Chart

        Public Overloads Sub Add(ByVal y As Double)
            Add(New DataPoint(Count, y))
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class DataPoint
        Public ReadOnly Property YValues As Double()

        ''' <summary>Points are drawn in the order added, so x is not kept.</summary>
        Public Sub New(ByVal x As Double, ByVal y As Double)
            YValues = {y}
        End Sub
    End Class

End Namespace
