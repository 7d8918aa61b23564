' Stand-in for the Arction LightningChartBasic chart control, which no registry serves. It holds
' only the types and members that PressureControl uses, keeps what the program sets, draws the
' line series and the band, and saves that drawing as a JPEG file.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Namespace Arction.LightningChartBasic

    Public Class LightningChartBasic
        Inherits UserControl

        Private UpdateCount As Integer
        Private BandsValue As New List(Of Series.Band)
        Private PointLineSeriesValue As New List(Of Series.PointLineSeries)
        Private XAxisValue As New Axes.AxisX
        Private YAxesValue As New List(Of Axes.AxisY) From {New Axes.AxisY, New Axes.AxisY}

        Public Property AllowPan As Boolean
        Public Property AllowZoom As Boolean
        Public Property AntiAliasLevel As UInteger
        Public Property AutoShrinkYAxesGap As Boolean
        Public Property AutoYFit As AutoYFit
        Public Property Background As Fill
        Public Property BarSeries As List(Of Series.BarSeries)
        Public Property ChartEventMarkers As List(Of EventMarkers.ChartEventMarker)
        Public Property ConstantLines As List(Of Series.ConstantLine)
        Public Property DropOldEventMarkers As Boolean
        Public Property DropOldSeriesData As Boolean
        Public Property FreeformPointLineSeries As List(Of Series.FreeformPointLineSeries)
        Public Property GraphBackground As Fill
        Public Property GraphMargins As Padding
        Public Property LegendBox As LegendBox
        Public Property LineSeriesCursors As List(Of LineSeriesCursor)
        Public Property MouseInteraction As Boolean
        Public Property RaiseEventsAfterDraw As Boolean
        Public Property ScrollBars As List(Of ScrollBar)
        Public Property StackedYAxesGap As Integer
        Public Property ThrowChartExceptions As Boolean
        Public Property Title As Titles.ChartTitle
        Public Property YAxesLayout As YAxesLayout
        Public Property ZoomFactor As Double
        Public Property ZoomRectLine As LineStyle

        ' The designer hands in Nothing for what its resources lack: the chart keeps its own then.
        Public Property Bands As List(Of Series.Band)
            Get
                Return BandsValue
            End Get
            Set(ByVal value As List(Of Series.Band))
                If value IsNot Nothing Then BandsValue = value
            End Set
        End Property

        Public Property PointLineSeries As List(Of Series.PointLineSeries)
            Get
                Return PointLineSeriesValue
            End Get
            Set(ByVal value As List(Of Series.PointLineSeries))
                If value IsNot Nothing Then PointLineSeriesValue = value
            End Set
        End Property

        Public Property XAxis As Axes.AxisX
            Get
                Return XAxisValue
            End Get
            Set(ByVal value As Axes.AxisX)
                If value IsNot Nothing Then XAxisValue = value
            End Set
        End Property

        Public Property YAxes As List(Of Axes.AxisY)
            Get
                Return YAxesValue
            End Get
            Set(ByVal value As List(Of Axes.AxisY))
                If value IsNot Nothing Then YAxesValue = value
            End Set
        End Property

        Public Sub BeginUpdate()
            UpdateCount += 1
        End Sub

        Public Sub EndUpdate()
            If UpdateCount > 0 Then UpdateCount -= 1
            If UpdateCount = 0 Then Invalidate()
        End Sub

        Public Sub SaveToFile(ByVal fileName As String)
            Using picture As New Bitmap(Width, Height)
                Using g As Graphics = Graphics.FromImage(picture)
                    g.Clear(BackColor)
                    Draw(g)
                End Using
                picture.Save(fileName, ImageFormat.Jpeg)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If UpdateCount = 0 Then Draw(e.Graphics)
        End Sub

        Private Sub Draw(ByVal g As Graphics)
            Dim area As New Rectangle(GraphMargins.Left, GraphMargins.Top, Width - GraphMargins.Horizontal, Height - GraphMargins.Vertical)
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            Dim span As Double = XAxis.Maximum - XAxis.Minimum
            If span <= 0 Then Return
            Dim ToX = Function(x As Double) CSng(area.Left + (x - XAxis.Minimum) / span * area.Width)
            Dim ToY = Function(y As Double, axis As Axes.AxisY) CSng(area.Bottom - (y - axis.Minimum) / (axis.Maximum - axis.Minimum) * area.Height)

            g.FillRectangle(Brushes.White, area)
            g.SetClip(area)
            For Each band As Series.Band In Bands
                If band.Visible Then
                    Using fill As New SolidBrush(band.Fill.Color)
                        g.FillRectangle(fill, ToX(band.ValueBegin), area.Top, ToX(band.ValueEnd) - ToX(band.ValueBegin), area.Height)
                    End Using
                End If
            Next
            For Each line As Series.PointLineSeries In PointLineSeries
                Dim points As New List(Of PointF)
                For Each p As SeriesPoint In line.Points
                    If p.X >= XAxis.Minimum - span AndAlso p.X <= XAxis.Maximum Then points.Add(New PointF(ToX(p.X), ToY(p.Y, line.YAxis)))
                Next
                If points.Count > 1 Then
                    Using pen As New Pen(line.LineStyle.Color, line.LineStyle.Width)
                        g.DrawLines(pen, points.ToArray())
                    End Using
                End If
            Next
            g.ResetClip()
            g.DrawRectangle(Pens.Black, area)
            g.DrawString(XAxis.Title.Text, Font, Brushes.Black, area.Left + area.Width \ 2, area.Bottom + 4)
        End Sub

    End Class

    Public Structure SeriesPoint
        Public X As Double
        Public Y As Double
    End Structure

    Public Class Fill
        Public Property Color As Color = Color.White
        Public Property Style As Configuration.RectFillStyle
    End Class

    Public Class LineStyle
        Public Property Color As Color = Color.Black
        Public Property Width As Single = 1.0F
        Public Property AntiAliasing As Configuration.LineAntialias
    End Class

    Public Enum YAxesLayout
        Layered = 3
    End Enum

    Public Class AutoYFit
    End Class

    Public Class LegendBox
    End Class

    Public Class LineSeriesCursor
    End Class

    Public Class ScrollBar
    End Class

End Namespace

Namespace Arction.LightningChartBasic.Configuration

    Public Enum AxisBinding
        XAxis
        YAxis
    End Enum

    Public Enum RectFillStyle
        None
        Fill
    End Enum

    Public Enum LineAntialias
        None
        Normal
    End Enum

End Namespace

Namespace Arction.LightningChartBasic.Titles

    Public Class ChartTitle
    End Class

    Public Class AxisTitle
        Public Property Text As String = ""
    End Class

End Namespace

Namespace Arction.LightningChartBasic.EventMarkers

    Public Class ChartEventMarker
    End Class

End Namespace

Namespace Arction.LightningChartBasic.Axes

    Public Class AxisX
        Private ScrollPositionValue As Double

        Public Property Minimum As Double = 0
        Public Property Maximum As Double = 20
        Public Property Title As New Titles.AxisTitle

        ''' <summary>
        ''' The newest X: past Maximum, the window moves on so that it stays at the right edge.
        ''' </summary>
        Public Property ScrollPosition As Double
            Get
                Return ScrollPositionValue
            End Get
            Set(ByVal value As Double)
                ScrollPositionValue = value
                If value > Maximum Then
                    Minimum += value - Maximum
                    Maximum = value
                End If
            End Set
        End Property
    End Class

    Public Class AxisY
        Public Property Minimum As Double = -5
        Public Property Maximum As Double = 105
        Public Property LabelsFormat As String = "0"
    End Class

End Namespace

Namespace Arction.LightningChartBasic.Series

    Public Class PointLineSeries
        Public ReadOnly Points As New List(Of SeriesPoint)
        Public ReadOnly YAxis As Axes.AxisY
        Private ReadOnly Chart As LightningChartBasic

        Public Property LineStyle As New LineStyle
        Public Property PointsVisible As Boolean

        Public Sub New(ByVal owner As LightningChartBasic, ByVal axis As Axes.AxisY)
            Chart = owner
            YAxis = axis
        End Sub

        Public Sub AddPoints(ByVal newPoints As SeriesPoint(), ByVal updateView As Boolean)
            Points.AddRange(newPoints)
            If updateView Then Chart.Invalidate()
        End Sub

        Public Sub Clear()
            Points.Clear()
            Chart.Invalidate()
        End Sub
    End Class

    Public Class Band
        Public Property Binding As Configuration.AxisBinding
        Public Property AssignYAxisIndex As Integer
        Public Property Behind As Boolean
        Public Property Fill As New Fill
        Public Property BorderColor As Color
        Public Property Visible As Boolean = True
        Public Property ValueBegin As Double
        Public Property ValueEnd As Double

        Public Sub New(ByVal owner As LightningChartBasic, ByVal axis As Axes.AxisY)
        End Sub
    End Class

    Public Class BarSeries
    End Class

    Public Class ConstantLine
    End Class

    Public Class FreeformPointLineSeries
    End Class

End Namespace
