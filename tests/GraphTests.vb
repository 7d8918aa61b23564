Imports System.IO
Imports Arction.LightningChartBasic

Public Class GraphTests

    <Fact>
    Public Sub StartGraphAddsAPointToEachSeriesEveryTickUntilStopped()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim chart As LightningChartBasic = main.LightningChartBasic1
                main.pData.Pressure = 40
                main.pData.ValveAngle = 60
                main.StartGraphToolStripMenuItem.PerformClick()
                Assert.True(main.tmrGraphSpeed.Enabled)
                Assert.Equal("Stop Graph", main.StartGraphToolStripMenuItem.Text)
                ' Stopped so that only the three ticks raised below add points and the counts are
                ' exact.
                main.tmrGraphSpeed.Enabled = False
                For i As Integer = 1 To 3
                    Raise(main, "tmrGraphSpeed_Tick")
                Next
                Assert.All(chart.PointLineSeries, Sub(s) Assert.Equal(3, s.Points.Count))
                ' Each tick moves X on by 0.1. The values are rounded because repeated sums of 0.1
                ' are not exact in floating point.
                Assert.Equal({0.1, 0.2, 0.3}, chart.PointLineSeries(2).Points.Select(Function(p) Math.Round(p.X, 6)))
                ' Series 2 carries the pressure and series 1 the valve angle, each taken from
                ' pData at the tick.
                Assert.Equal(40, chart.PointLineSeries(2).Points(0).Y)
                Assert.Equal(60, chart.PointLineSeries(1).Points(0).Y)
                ' Turned back on so the Stop click has a running timer to stop, and the assertion
                ' below shows that it did.
                main.tmrGraphSpeed.Enabled = True
                main.StartGraphToolStripMenuItem.PerformClick()
                Assert.False(main.tmrGraphSpeed.Enabled)
                Assert.Equal("Start Graph", main.StartGraphToolStripMenuItem.Text)
                Assert.Equal(Color.Green, main.StartGraphToolStripMenuItem.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearGraphEmptiesTheSeriesAndResetsTheWindow()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim chart As LightningChartBasic = main.LightningChartBasic1
                ' 250 ticks of 0.1 reach X = 25, past the 20-wide window, so the window scrolls to
                ' 5 to 25.
                For i As Integer = 1 To 250
                    Raise(main, "tmrGraphSpeed_Tick")
                Next
                ' Made visible so that the clear has something to hide.
                chart.Bands(0).Visible = True
                Assert.Equal(25, chart.XAxis.Maximum, 6)
                Assert.Equal(5, chart.XAxis.Minimum, 6)
                main.ClearGraphToolStripMenuItem.PerformClick()
                Assert.All(chart.PointLineSeries, Sub(s) Assert.Empty(s.Points))
                Assert.Equal(0, chart.XAxis.Minimum)
                Assert.Equal(20, chart.XAxis.Maximum)
                Assert.False(chart.Bands(0).Visible)
                ' After the clear, the first tick starts again at X = 0.1, not after the old
                ' points.
                Raise(main, "tmrGraphSpeed_Tick")
                Assert.Equal(0.1, chart.PointLineSeries(0).Points(0).X, 6)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveGraphWritesAJpegOfTheChart()
        Run(Sub()
                Dim main As frmMain = StartMain()
                For i As Integer = 1 To 20
                    Raise(main, "tmrGraphSpeed_Tick")
                Next
                FileName = Path.Combine(Path.GetTempPath(), "pressure-graph.jpg")
                ' Deleted first, so the image read below can only come from this save.
                File.Delete(FileName)
                main.SaveGraphToolStripMenuItem.PerformClick()
                Using picture As Image = Image.FromFile(FileName)
                    Assert.Equal(Imaging.ImageFormat.Jpeg, picture.RawFormat)
                    ' The JPEG has the chart control's own size in pixels.
                    Assert.Equal(main.LightningChartBasic1.Size, picture.Size)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub GraphSpeedSetsTheTickAndTheAxisTitle()
        Run(Sub()
                Dim main As frmMain = StartMain()
                main.GraphSlowToolStripMenuItem.PerformClick()
                ' The slow speed ticks every 990 ms, and the axis title changes to match.
                Assert.Equal(990, main.tmrGraphSpeed.Interval)
                Assert.Equal("10 Seconds / div", main.LightningChartBasic1.XAxis.Title.Text)
                Assert.False(main.GraphFastToolStripMenuItem.Checked)
                main.GraphFastToolStripMenuItem.PerformClick()
                ' The fast speed ticks every 94 ms with the plain title.
                Assert.Equal(94, main.tmrGraphSpeed.Interval)
                Assert.Equal("Seconds", main.LightningChartBasic1.XAxis.Title.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetPointViewFollowsTheSetPointAndTheRangeBar()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim pressureAxis As Axes.AxisY = main.LightningChartBasic1.YAxes(0)
                main.pData.SetPoint = 42.6
                main.vscrbSetPoint.Value = 5
                Raise(main, "vscrbSetPoint_Scroll")
                Assert.Equal("5", main.lblScrlValue.Text)
                main.btnGraphSize.PerformClick()
                Assert.Equal("View Full Scale", main.btnGraphSize.Text)
                ' The set point 42.6 is taken as 43, and the scroll value 5 sets the half-width:
                ' 43 - 5 = 38 and 43 + 5 = 48. This narrow view uses one decimal in its labels.
                Assert.Equal({38.0, 48.0, "0.0"}, {pressureAxis.Minimum, pressureAxis.Maximum, pressureAxis.LabelsFormat})

                main.vscrbSetPoint.Value = 9
                Raise(main, "vscrbSetPoint_Scroll")
                ' With a half-width of 9, the window is 34 to 52 and the labels drop to whole
                ' numbers.
                Assert.Equal({34.0, 52.0, "0"}, {pressureAxis.Minimum, pressureAxis.Maximum, pressureAxis.LabelsFormat})
                main.pData.SetPoint = 100
                Raise(main, "vscrbSetPoint_Scroll")
                ' At set point 100 the upper edge stops at 105, the full-scale maximum, rather
                ' than 109.
                Assert.Equal(105, pressureAxis.Maximum)
                main.pData.SetPoint = 3
                Raise(main, "vscrbSetPoint_Scroll")
                ' At set point 3 the lower edge comes out at -1, not 3 - 9 = -6.
                Assert.Equal(-1, pressureAxis.Minimum)

                main.btnGraphSize.PerformClick()
                Assert.Equal("View Set Point", main.btnGraphSize.Text)
                ' Full scale restores -5 to 105 and whole-number labels.
                Assert.Equal({-5.0, 105.0, "0"}, {pressureAxis.Minimum, pressureAxis.Maximum, pressureAxis.LabelsFormat})
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetScaleSetsTheValveAxis()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim valveAxis As Axes.AxisY = main.LightningChartBasic1.YAxes(1)
                ' The valve axis is moved off its scale first, so the reset has to change it back.
                valveAxis.Minimum = 20
                valveAxis.Maximum = 30
                main.btnResetValve.PerformClick()
                Assert.Equal(-5, valveAxis.Minimum)
                Assert.Equal(105, valveAxis.Maximum)
            End Sub)
    End Sub

End Class
