' Stand-in for ComponentOne's C1Chart control, which no registry here serves: it draws each shown series of
' the first chart group as a line through its Y values, in the series' symbol colour, and the X axis title
' below them. The other members are kept as they are set.
Imports System.ComponentModel

Namespace C1.Win.C1Chart

    Public Enum SeriesDisplayEnum
        Show
        Hide
    End Enum

    Public Enum LinePatternEnum
        Solid
    End Enum

    Public Enum Chart2DTypeEnum
        XYPlot
    End Enum

    <Flags>
    Public Enum ButtonMaskEnum
        None = 0
        Size = 1
        AxesType = 2
        ChartType = 4
        SelectSeries = 8
    End Enum

    Public Class Title
        Public Visible As Boolean = True
    End Class

    Public Class Axis
        Public AnnotationRotation As Integer
        Public Visible As Boolean = True
        Public UnitMajor As Double
        Public Text As String
    End Class

    Public Class Area
        Public ReadOnly AxisX As New Axis, AxisY As New Axis
    End Class

    Public Class LineStyle
        Public Pattern As LinePatternEnum
    End Class

    Public Class SymbolStyle
        Public Color, OutlineColor As Color
    End Class

    Public Class ChartDataArray
        Public Values As Double() = {}

        Public Sub CopyDataIn(data As Array)
            Values = (From v In data.Cast(Of Object)() Select Convert.ToDouble(v)).ToArray()
        End Sub
    End Class

    Public Class ChartDataSeries
        Public Display As SeriesDisplayEnum
        Public Label As String
        Public ReadOnly Y As New ChartDataArray
        Public ReadOnly LineStyle As New LineStyle
        Public ReadOnly SymbolStyle As New SymbolStyle
    End Class

    Public Class ChartDataSeriesCollection
        Inherits ObjectModel.Collection(Of ChartDataSeries)

        Public Function AddNewSeries() As ChartDataSeries
            Dim series As New ChartDataSeries
            Add(series)
            Return series
        End Function
    End Class

    Public Class ChartData
        Public ReadOnly SeriesList As New ChartDataSeriesCollection
    End Class

    Public Class ChartGroup
        Public ReadOnly ChartData As New ChartData
        Public ChartType As Chart2DTypeEnum
    End Class

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly ChartGroups As New List(Of ChartGroup) From {New ChartGroup, New ChartGroup}
        Public ReadOnly Header As New Title, Footer As New Title
        Public ReadOnly ChartArea As New Area
        Public PropBag As String
        Public ButtonMask As ButtonMaskEnum

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using fmt As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Far}
                e.Graphics.DrawString(ChartArea.AxisX.Text, Font, Brushes.Black, ClientRectangle, fmt)
            End Using
            Dim shown = (From s In ChartGroups(0).ChartData.SeriesList
                         Where s.Display = SeriesDisplayEnum.Show AndAlso s.Y.Values.Length > 1).ToList()
            If shown.Count = 0 Then Return
            Dim last As Integer = shown.Max(Function(s) s.Y.Values.Length) - 1
            Dim low As Double = shown.Min(Function(s) s.Y.Values.Min())
            Dim high As Double = shown.Max(Function(s) s.Y.Values.Max())
            If high = low Then high = low + 1
            For Each s In shown
                ' Points are spaced evenly by index across the width, because series here have no
                ' X values. An XYPlot in C1Chart places them by their X data instead. All shown
                ' series share one Y range, taken from all of their values.
                Dim points = s.Y.Values.Select(Function(v, i) New PointF(CSng(i * (Width - 1) / last), CSng((high - v) * (Height - 1) / (high - low)))).ToArray()
                Using p As New Pen(s.SymbolStyle.Color)
                    e.Graphics.DrawLines(p, points)
                End Using
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
