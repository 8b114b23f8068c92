' Stand-in for System.Windows.Forms.DataVisualization.Charting (the Chart control): Mono's assembly is an
' empty shell and no package registry serves one. The chart paints one bar per point of its first series,
' with the point's X label and its value.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartColorPalette
        Pastel
    End Enum

    Public Enum LightStyle
        Realistic
    End Enum

    Public Class ChartArea3DStyle
        Public Property LightStyle As LightStyle
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        Public Sub AddXY(xValue As Object, yValue As Double)
            Add(New DataPoint With {.AxisLabel = CStr(xValue), .YValue = yValue})
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As New List(Of Series)
        Public Property Palette As ChartColorPalette

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not Series.Any OrElse Not Series(0).Points.Any Then Return
            Dim points As DataPointCollection = Series(0).Points
            Dim top As Double = Math.Max(points.Max(Function(p) p.YValue), 0.000001)
            Dim slot As Integer = ClientSize.Width \ points.Count
            Dim plotHeight As Integer = ClientSize.Height - 40
            For i As Integer = 0 To points.Count - 1
                Dim barHeight As Integer = CInt(plotHeight * Math.Max(points(i).YValue, 0) / top)
                Dim bar As New Rectangle(i * slot + slot \ 4, 20 + plotHeight - barHeight, slot \ 2, barHeight)
                e.Graphics.FillRectangle(Brushes.SteelBlue, bar)
                e.Graphics.DrawString(points(i).YValue.ToString("0.###"), Font, Brushes.Black, bar.X, bar.Y - 16)
                e.Graphics.DrawString(points(i).AxisLabel, Font, Brushes.Black, bar.X, ClientSize.Height - 18)
            Next
        End Sub
    End Class

End Namespace
