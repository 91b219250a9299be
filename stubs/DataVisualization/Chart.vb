' Stand-in for the .NET Framework chart (System.Windows.Forms.DataVisualization), which Mono lacks:
' Mono's copy throws NotImplementedException as soon as a ChartArea or a Series is added. It keeps
' series and points, and paints each series as a plain polyline across the control, nothing more.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddXY(ByVal xValue As Double, ByVal yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = New Double() {yValue}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property ChartType As SeriesChartType
        Public ReadOnly Property Points As New DataPointCollection()
    End Class

    Public Class Chart
        Inherits Control

        Private Shared ReadOnly Couleurs As Color() = {Color.Blue, Color.Red, Color.Green, Color.Orange, Color.Purple, Color.Brown}

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)()
        Public ReadOnly Property Series As New Collection(Of Series)()

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim mini As Double = Double.MaxValue
            Dim maxi As Double = Double.MinValue
            For Each serie As Series In Series
                For Each point As DataPoint In serie.Points
                    mini = Math.Min(mini, point.YValues(0))
                    maxi = Math.Max(maxi, point.YValues(0))
                Next
            Next
            If maxi <= mini Then maxi = mini + 1
            For i As Integer = 0 To Series.Count - 1
                Dim points As DataPointCollection = Series.Item(i).Points
                If points.Count < 2 Then Continue For
                Dim trace(points.Count - 1) As PointF
                For j As Integer = 0 To points.Count - 1
                    ' Points are spread evenly by their index, and both XValue and ChartType are
                    ' ignored, unlike the .NET chart, which places each point by its X value on
                    ' drawn axes.
                    trace(j) = New PointF(CSng(j * (Width - 1) / (points.Count - 1)),
                                          CSng((maxi - points.Item(j).YValues(0)) * (Height - 1) / (maxi - mini)))
                Next
                Using crayon As New Pen(Couleurs(i Mod Couleurs.Length))
                    e.Graphics.DrawLines(crayon, trace)
                End Using
            Next
        End Sub
    End Class

End Namespace
