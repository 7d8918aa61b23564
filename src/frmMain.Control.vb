' Drives a serial-connected pressure controller from the main form. Timers poll the device, plot
' readings, log them to a worksheet or text file, and time how long pressure takes to settle near
' a set point. tmrPoll adds requests to pData.TxQueue, which the button handlers also fill, and
' empties that queue to SerialPort1; received lines go to pData.RxQueue. tmrGraphSpeed and
' tmrFileWrite sample the shared pData values on each tick, each moving its own time value on by
' 0.1. A pressure set point click arms swProcTime and tmrProcTime, and their ticks start
' tmrSetPoint and swProcRange once pressure enters the rMin to rMax window.
Imports Arction.LightningChartBasic
Imports Arction.LightningChartBasic.Configuration
Imports Arction.LightningChartBasic.Events
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports ClosedXML
Imports ClosedXML.Excel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cycles PollStep through 0, 1 and, only while pData.UserCommandEnable is set, 2, so each tick
    ''' queues one request. With the user command on, the order is R5, R6, user command, R5 and so
    ''' on. With it off, the order is R5, R6, R5.
    ''' </summary>
    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick

        Try
            'check that serial port is open
            If SerialPort1.IsOpen = False Then
                ' Without this clear, commands queued by buttons while the port is closed would
                ' all be sent together once it opens.
                pData.TxQueue.Clear()
                Exit Sub
            End If

            Select Case PollStep
                Case 0
                    pData.TxQueue.Enqueue("R5")
                    PollStep = 1
                    Exit Select
                Case 1
                    pData.TxQueue.Enqueue("R6")
                    'increment
                    If pData.UserCommandEnable = True Then
                        ' UserCommandEnable is read here, after R6 is queued, so turning it off
                        ' mid-cycle skips straight back to R5.
                        PollStep = 2
                    Else
                        PollStep = 0
                    End If
                    Exit Select
                Case 2
                    pData.TxQueue.Enqueue(pData.UserCommand)
                    PollStep = 0
                    Exit Select
            End Select
            pData.StartParse = True

            ' Sends everything queued since the last tick, including commands queued by button
            ' handlers, in first-in order, and ends each one with a carriage return only.
            Do Until pData.TxQueue.Count = 0
                Dim TxString As String = pData.TxQueue.Dequeue
                SerialPort1.Write(TxString & vbCr)
            Loop

            ToolStripStatusLabel_Tx.BackColor = Color.LimeGreen

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Poll Timer")

        End Try

    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Try
            ' ReadLine blocks until the port's NewLine sequence arrives, so each event queues one
            ' whole line; SerialPort raises DataReceived on a worker thread, not the UI thread.
            Dim RxString As String = SerialPort1.ReadLine
            'enqueue to Rx pData.Queue
            pData.RxQueue.Enqueue(RxString)
            SetRxLED(Color.LimeGreen)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Data Receive")

        End Try

    End Sub
    Private Sub InitializeChart()

        ' YAxes(0) is shared by set point, pressure, max and min, while YAxes(1) carries valve
        ' angle. The order these are added below fixes the series indices 0 to 4 that
        ' tmrGraphSpeed_Tick relies on.
        Dim pSetPointLineSeries As New Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(0))
        Dim pValveLineSeries As New Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(1))
        Dim pPressureLineSeries As New Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(0))
        Dim pMaxLineSeries As New Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(0))
        Dim pMinLineSeries As New Series.PointLineSeries(LightningChartBasic1, LightningChartBasic1.YAxes(0))
        Dim sbandValue As New Series.Band(LightningChartBasic1, LightningChartBasic1.YAxes(0))

        Try
            LightningChartBasic1.BeginUpdate()

            ' Clearing first means a repeated call rebuilds the same five series instead of
            ' appending more.
            LightningChartBasic1.PointLineSeries.Clear()

            LightningChartBasic1.DropOldSeriesData = False
            ' Add empty PointLine Series.
            LightningChartBasic1.PointLineSeries.Add(pSetPointLineSeries)
            LightningChartBasic1.PointLineSeries.Add(pValveLineSeries)
            LightningChartBasic1.PointLineSeries.Add(pPressureLineSeries)
            LightningChartBasic1.PointLineSeries.Add(pMaxLineSeries)
            LightningChartBasic1.PointLineSeries.Add(pMinLineSeries)
            LightningChartBasic1.Bands.Add(sbandValue)
            ' The single band spans an X range and is drawn behind the series. It stays hidden
            ' until ProcTimer_Tick shows it for the in-range window.
            LightningChartBasic1.Bands(0).Binding = AxisBinding.XAxis
            LightningChartBasic1.Bands(0).AssignYAxisIndex = 0
            LightningChartBasic1.Bands(0).Behind = True
            LightningChartBasic1.Bands(0).Fill.Color = Color.Beige
            LightningChartBasic1.Bands(0).Fill.Style = RectFillStyle.Fill
            LightningChartBasic1.Bands(0).BorderColor = Color.Green
            LightningChartBasic1.Bands(0).Visible = False

            ' Set the Chart properties.
            LightningChartBasic1.PointLineSeries(0).LineStyle.Color = Color.Black
            LightningChartBasic1.PointLineSeries(1).LineStyle.Color = Color.Blue
            LightningChartBasic1.PointLineSeries(2).LineStyle.Color = Color.Tomato
            LightningChartBasic1.PointLineSeries(3).LineStyle.Color = Color.Gold
            ' Max and min share one colour because they draw the two edges of the same tolerance
            ' window.
            LightningChartBasic1.PointLineSeries(4).LineStyle.Color = Color.Gold
            LightningChartBasic1.PointLineSeries(0).LineStyle.AntiAliasing = LineAntialias.None
            LightningChartBasic1.PointLineSeries(1).LineStyle.AntiAliasing = LineAntialias.None
            LightningChartBasic1.PointLineSeries(2).LineStyle.AntiAliasing = LineAntialias.None
            LightningChartBasic1.PointLineSeries(3).LineStyle.AntiAliasing = LineAntialias.None
            LightningChartBasic1.PointLineSeries(4).LineStyle.AntiAliasing = LineAntialias.None
            LightningChartBasic1.PointLineSeries(0).LineStyle.Width = 1.0F
            LightningChartBasic1.PointLineSeries(1).LineStyle.Width = 1.0F
            LightningChartBasic1.PointLineSeries(2).LineStyle.Width = 1.0F
            LightningChartBasic1.PointLineSeries(3).LineStyle.Width = 1.0F
            LightningChartBasic1.PointLineSeries(4).LineStyle.Width = 1.0F

            pSetPointLineSeries.PointsVisible = False

            LightningChartBasic1.EndUpdate()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Init Chart")

        End Try

    End Sub
    ''' <summary>
    ''' Each tick adds one point to each of the five series. Every point takes its X from
    ''' GraphPressure(0).X, which grows by 0.1 per tick whatever the timer interval, so X counts
    ''' ticks divided by ten. Example: after 50 ticks all series are at X = 5.0.
    ''' </summary>
    Private Sub tmrGraphSpeed_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGraphSpeed.Tick

        Try
            GraphPressure(0).Y = pData.Pressure
            GraphPressure(0).X = GraphPressure(0).X + 0.1

            GraphValve(0).Y = pData.ValveAngle
            GraphValve(0).X = GraphPressure(0).X

            GraphSetPoint(0).Y = pData.SetPoint
            GraphSetPoint(0).X = GraphPressure(0).X

            GraphMax(0).Y = pData.rMax
            GraphMax(0).X = GraphPressure(0).X

            GraphMin(0).Y = pData.rMin
            GraphMin(0).X = GraphPressure(0).X

            ' -10 lies below both the -5 full-scale minimum and the -1 floor of set point view, so
            ' parked max/min lines fall outside the visible range.
            GraphOff(0).Y = -10
            GraphOff(0).X = GraphPressure(0).X

            LightningChartBasic1.BeginUpdate()
            ' Scrolling to the newest X keeps the latest sample in view.
            LightningChartBasic1.XAxis.ScrollPosition = GraphValve(0).X
            LightningChartBasic1.PointLineSeries(0).AddPoints(GraphSetPoint, False)
            LightningChartBasic1.PointLineSeries(1).AddPoints(GraphValve, False)
            LightningChartBasic1.PointLineSeries(2).AddPoints(GraphPressure, False)
            ' tmrProcTime running means a pressure set point is being timed, so the tolerance
            ' lines follow rMax and rMin; otherwise they are parked at -10.
            If tmrProcTime.Enabled = True Then
                LightningChartBasic1.PointLineSeries(3).AddPoints(GraphMax, False)
                LightningChartBasic1.PointLineSeries(4).AddPoints(GraphMin, False)
            Else
                LightningChartBasic1.PointLineSeries(3).AddPoints(GraphOff, False)
                LightningChartBasic1.PointLineSeries(4).AddPoints(GraphOff, False)
            End If
            LightningChartBasic1.EndUpdate()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Plot Graph")

        End Try

    End Sub

    Private Sub btnResetValve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetValve.Click

        ' Restores the valve axis to 0 to 100 with 5 units of margin on each side.
        LightningChartBasic1.YAxes(1).Maximum = 105
        LightningChartBasic1.YAxes(1).Minimum = -5

    End Sub

    Private Sub btnGraphSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphSize.Click

        ' Toggles the pressure axis between a window around the set point and the full -5 to 105
        ' scale; the button text names the view the next click will show.
        If pData.Graph_SetPoint = False Then
            pData.Graph_SetPoint = True
            btnGraphSize.Text = "View Full Scale"
            SetGraphRange()
        Else
            pData.Graph_SetPoint = False
            btnGraphSize.Text = "View Set Point"
            LightningChartBasic1.YAxes(0).Maximum = 105
            LightningChartBasic1.YAxes(0).Minimum = -5
            LightningChartBasic1.YAxes(0).LabelsFormat = "0"
        End If


    End Sub
    ''' <summary>
    ''' Acts only in set point view. The window is the rounded set point plus and minus
    ''' setpointRange, capped at 105 and floored at -1. Example: set point 98.6 and range 10 round
    ''' to 99 and give 89 to 105 after capping 109; set point 3 and range 5 give -1 to 8. Math.Round
    ''' sends halves to the even number, so 2.5 becomes 2.
    ''' </summary>
    Private Sub SetGraphRange()
        Dim nSetPoint As Integer
        Dim SPMaximum As Integer
        Dim SPMinimum As Integer

        If pData.Graph_SetPoint = True Then
            nSetPoint = Math.Round(pData.SetPoint)
            SPMaximum = nSetPoint + pData.setpointRange
            SPMinimum = nSetPoint - pData.setpointRange

            If SPMaximum < 105 Then
                LightningChartBasic1.YAxes(0).Maximum = SPMaximum
            Else
                LightningChartBasic1.YAxes(0).Maximum = 105
            End If

            If SPMinimum > -1 Then
                LightningChartBasic1.YAxes(0).Minimum = (SPMinimum)
            Else
                LightningChartBasic1.YAxes(0).Minimum = -1
            End If
            ' Windows with a range under 7 get one decimal place on the labels, so the tick values
            ' stay distinct.
            If pData.setpointRange < 7 Then
                LightningChartBasic1.YAxes(0).LabelsFormat = "0.0"
            Else
                LightningChartBasic1.YAxes(0).LabelsFormat = "0"
            End If
        End If

    End Sub

    Private Sub vscrbSetPoint_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vscrbSetPoint.Scroll
        Try

            ' The scroll value is the half-width of the set point window. It shows at once only in
            ' set point view; otherwise it is kept for the next switch to that view.
            pData.setpointRange = vscrbSetPoint.Value
            SetGraphRange()
            lblScrlValue.Text = vscrbSetPoint.Value

        Catch ex As Exception

            MessageBox.Show(ex.Message, "SP Range ScrollBar")

        End Try
    End Sub

    ''' <summary>
    ''' Writes one record per tick while logging is on, either to a worksheet row or as a
    ''' comma-separated line. With both SetPointTimerEnabled and UserCommandEnable on there are nine
    ''' columns: time, pressure, valve, set point, max, min, process time, range time and user data.
    ''' With only the user command on, user data moves to column 5.
    ''' </summary>
    Private Sub tmrFileWrite_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFileWrite.Tick
        Try

            If pData.LogToFile = False Then
                Exit Sub
            End If

            ' Decimal holds 0.1 exactly, so repeated adds do not drift; the rounding to one
            ' decimal below fixes the written form.
            FileTime = FileTime + 0.1D

            If pData.IsExcelFile = True Then

                ' Row moves down by one per tick; this handler only fills cells and does not save
                ' the workbook.
                workbook.Worksheets(SheetNumber).Cell(Row, 1).Value = Math.Round(FileTime, 1)
                workbook.Worksheets(SheetNumber).Cell(Row, 2).Value = pData.Pressure
                workbook.Worksheets(SheetNumber).Cell(Row, 3).Value = pData.ValveAngle
                workbook.Worksheets(SheetNumber).Cell(Row, 4).Value = pData.SetPoint


                If pData.SetPointTimerEnabled = True Then

                    workbook.Worksheets(SheetNumber).Cell(Row, 5).Value = pData.rMax
                    workbook.Worksheets(SheetNumber).Cell(Row, 6).Value = pData.rMin
                    workbook.Worksheets(SheetNumber).Cell(Row, 7).Value = pData.ProcTime
                    workbook.Worksheets(SheetNumber).Cell(Row, 8).Value = pData.RangeTime

                    If pData.UserCommandEnable = True Then
                        workbook.Worksheets(SheetNumber).Cell(Row, 9).Value = pData.UserData
                    End If

                Else

                    If pData.UserCommandEnable = True Then
                        workbook.Worksheets(SheetNumber).Cell(Row, 5).Value = pData.UserData
                    End If

                End If

                Row = Row + 1
                ' Returning here keeps the worksheet branch from also writing to objWriter.
                Exit Sub

            End If

            ' Values are turned into text with the default conversion, and the record is ended by
            ' the CR LF written at the end.
            objWriter.Write(Math.Round(FileTime, 1) & "," & pData.Pressure & "," & pData.ValveAngle & "," & pData.SetPoint)

            If pData.SetPointTimerEnabled = True Then

                objWriter.Write("," & pData.rMax & "," & pData.rMin & "," & pData.ProcTime & "," & pData.RangeTime)

                If pData.UserCommandEnable = True Then
                    objWriter.Write("," & pData.UserData)
                End If

            Else

                If pData.UserCommandEnable = True Then
                    objWriter.Write("," & pData.UserData)
                End If

            End If

            objWriter.Write(vbCrLf)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "File Write Timer")

        End Try
    End Sub
    ''' <summary>
    ''' Fills the control arrays so handlers can loop by index. Indices 0 to 9 hold the pressure set
    ''' point buttons and text boxes, and 10 to 14 hold the valve ones, with each button at the same
    ''' index as its text box. The txtARcmd, txtARtime and lblAR arrays start at index 1, so index 0
    ''' is left unset.
    ''' </summary>
    Private Sub spArrays()
        Try

            pSetPoints(0) = rbPSP1
            pSetPoints(1) = rbPSP2
            pSetPoints(2) = rbPSP3
            pSetPoints(3) = rbPSP4
            pSetPoints(4) = rbPSP5
            pSetPoints(5) = rbPSP6
            pSetPoints(6) = rbPSP7
            pSetPoints(7) = rbPSP8
            pSetPoints(8) = rbPSP9
            pSetPoints(9) = rbPSP10
            pSetPoints(10) = rbVSP1
            pSetPoints(11) = rbVSP2
            pSetPoints(12) = rbVSP3
            pSetPoints(13) = rbVSP4
            pSetPoints(14) = rbVSP5

            txtPSetPoint(0) = txtPSP1
            txtPSetPoint(1) = txtPSP2
            txtPSetPoint(2) = txtPSP3
            txtPSetPoint(3) = txtPSP4
            txtPSetPoint(4) = txtPSP5
            txtPSetPoint(5) = txtPSP6
            txtPSetPoint(6) = txtPSP7
            txtPSetPoint(7) = txtPSP8
            txtPSetPoint(8) = txtPSP9
            txtPSetPoint(9) = txtPSP10
            txtPSetPoint(10) = txtVSP1
            txtPSetPoint(11) = txtVSP2
            txtPSetPoint(12) = txtVSP3
            txtPSetPoint(13) = txtVSP4
            txtPSetPoint(14) = txtVSP5

            txtARcmd(1) = txtARcmd1
            txtARcmd(2) = txtARcmd2
            txtARcmd(3) = txtARcmd3
            txtARcmd(4) = txtARcmd4
            txtARcmd(5) = txtARcmd5
            txtARcmd(6) = txtARcmd6
            txtARcmd(7) = txtARcmd7
            txtARcmd(8) = txtARcmd8
            txtARcmd(9) = txtARcmd9
            txtARcmd(10) = txtARcmd10

            txtARtime(1) = txtARtime1
            txtARtime(2) = txtARtime2
            txtARtime(3) = txtARtime3
            txtARtime(4) = txtARtime4
            txtARtime(5) = txtARtime5
            txtARtime(6) = txtARtime6
            txtARtime(7) = txtARtime7
            txtARtime(8) = txtARtime8
            txtARtime(9) = txtARtime9
            txtARtime(10) = txtARtime10

            lblAR(1) = lblAR1
            lblAR(2) = lblAR2
            lblAR(3) = lblAR3
            lblAR(4) = lblAR4
            lblAR(5) = lblAR5
            lblAR(6) = lblAR6
            lblAR(7) = lblAR7
            lblAR(8) = lblAR8
            lblAR(9) = lblAR9
            lblAR(10) = lblAR10

        Catch ex As Exception

            MessageBox.Show(ex.Message, "SP Array")

        End Try
    End Sub

    ''' <summary>
    ''' Finds the first checked set point button and reads the text box at the same index. Indices
    ''' above 9 are valve set points and send T10; 0 to 9 are pressure set points and send T11. S1
    ''' with the text and then D1 follow, so a pressure click on "50" queues T11, S150, D1 for the
    ''' next poll tick.
    ''' </summary>
    Private Sub SetPoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbVSP4.Click, rbVSP3.Click, rbVSP2.Click, rbVSP1.Click, rbPSP8.Click, rbPSP7.Click, rbPSP6.Click, rbPSP5.Click, rbPSP4.Click, rbPSP3.Click, rbPSP2.Click, rbPSP1.Click, rbVSP5.Click, rbPSP10.Click, rbPSP9.Click
        Try

            Dim SPstring As String = ""
            Dim nArrayIndex As Integer
            Dim bPressureCommand As Boolean

            ' After Exit For, nArrayIndex keeps the matched index, which the test below relies on.
            For nArrayIndex = 0 To 14
                If pSetPoints(nArrayIndex).Checked = True Then
                    SPstring = Me.txtPSetPoint(nArrayIndex).Text
                    Exit For
                End If
            Next

            If nArrayIndex > 9 Then
                pData.TxQueue.Enqueue("T10")
                pData.SetPoint = Convert.ToSingle(SPstring)
                bPressureCommand = False
            Else
                pData.TxQueue.Enqueue("T11")
                pData.SetPoint = Convert.ToSingle(SPstring)
                bPressureCommand = True
            End If

            pData.TxQueue.Enqueue("S1" & SPstring)
            pData.TxQueue.Enqueue("D1")

            ' Only pressure set points with the set point timer on restart timing. The window is
            ' recomputed, both times show 0, swProcTime restarts and tmrProcTime is enabled if it
            ' was off. spTimerExpired is cleared so ProcTimer_Tick may arm tmrSetPoint again.
            If bPressureCommand = True Then
                If pData.SetPointTimerEnabled = True Then
                    'trigger the process timer and plot
                    CalculateMaxMin()
                    pData.ProcTime = "0"
                    pData.RangeTime = "0"
                    lblProcesstime.Text = pData.ProcTime
                    lblRangeTime.Text = pData.RangeTime
                    If swProcTime.IsRunning = True Then
                        swProcTime.Reset()
                        swProcTime.Start()
                    Else
                        tmrProcTime.Enabled = True
                        swProcTime.Reset()
                        swProcTime.Start()
                    End If
                    pData.spTimerExpired = False
                End If
            Else
                ' A valve set point stops both stopwatches without resetting them, so their last
                ' elapsed times are kept.
                swProcTime.Stop()
                swProcRange.Stop()
            End If

            ' Called last so the graph window centres on the new pData.SetPoint.
            SetGraphRange()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "SP Changed")

        End Try
    End Sub

    ''' <summary>
    ''' The window is a percentage of the set point, not a fixed amount. Example: ProcRange 5 and
    ''' set point 40 give range 0.05, so rMax is 42 and rMin is 38. A set point of 0 gives a
    ''' zero-width window.
    ''' </summary>
    Private Sub CalculateMaxMin()

        Dim range As Single = My.Settings.ProcRange / 100.0F

        pData.rMax = pData.SetPoint * (1.0F + range)
        pData.rMin = pData.SetPoint * (1.0F - range)

    End Sub

    ''' <summary>
    ''' Each tick tests whether pressure lies strictly between rMin and rMax. On entering the window
    ''' it arms tmrSetPoint once per set point change, restarts swProcRange and shades the band.
    ''' Leaving the window cancels all of these. The process and range time labels are then
    ''' refreshed.
    ''' </summary>
    Private Sub ProcTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProcTime.Tick

        If pData.SetPointTimerEnabled = False Then
            'if the proc timer tick is on and the setpoint timer is false, then stop any range and process timer
            ' Should never get here
            swProcTime.Stop()
            swProcRange.Stop()
            Exit Sub
        End If

        ' Comparisons are strict, so a pressure exactly at rMax or rMin counts as out of range,
        ' and with both at 0 nothing is in range.
        Dim bPressureInRange As Boolean = (pData.Pressure < pData.rMax) And (pData.Pressure > pData.rMin)

        'if the pressure is in the range
        If bPressureInRange = True Then
            'if the setpoint timer is turned off
            'and the timer has not expired
            If (tmrSetPoint.Enabled = False And pData.spTimerExpired = False) Then
                'start the setpoint timer
                tmrSetPoint.Start()       'uses set point
                'during this period the timer will continue to run
                swProcRange.Reset()
                swProcRange.Start()
                'shade the graph part
                LightningChartBasic1.Bands(0).Visible = True
                LightningChartBasic1.Bands(0).ValueBegin = GraphPressure(0).X
                ' Divides SetPtTimer by 1000 to get X units, so 5000 gives a band 5 units wide,
                ' which is 50 graph ticks at 0.1 per tick.
                LightningChartBasic1.Bands(0).ValueEnd = LightningChartBasic1.Bands(0).ValueBegin + (My.Settings.SetPtTimer / 1000.0)
            End If
        Else
            ' Stopwatch.Reset also stops swProcRange, so the range label below stops updating and
            ' the count starts from zero on the next entry.
            swProcRange.Reset()
            tmrSetPoint.Stop()
            LightningChartBasic1.Bands(0).Visible = False
            pData.RangeTime = "0"
            lblRangeTime.Text = ""
        End If

        ' Only the Minutes and Seconds components are shown, so time past an hour wraps. Worked
        ' example: 65,456 ms gives "1:05.45"; hundredths are cut, not rounded.
        pData.ProcTime = String.Format("{0:0}:{1:00}.{2:00}", swProcTime.Elapsed.Minutes, swProcTime.Elapsed.Seconds, swProcTime.Elapsed.Milliseconds \ 10)
        lblProcesstime.Text = pData.ProcTime
        If swProcRange.IsRunning = True Then
            ' Only the Seconds component is shown, so 61.2 s in range would read "1.20".
            pData.RangeTime = String.Format("{0:#0}.{1:00}", swProcRange.Elapsed.Seconds, swProcRange.Elapsed.Milliseconds \ 10)
            lblRangeTime.Text = pData.RangeTime
        End If

    End Sub

    ''' <summary>
    ''' Fires once pressure has stayed in the window for the whole interval. Stopping both
    ''' stopwatches freezes the process time label at the settling time. spTimerExpired keeps
    ''' ProcTimer_Tick from rearming until the next pressure set point click.
    ''' </summary>
    Private Sub tmrSetPoint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSetPoint.Tick

        'timer interval is fixed.
        'within each setpoint change, once the timer interval has run to completion then it can be run again.

        pData.spTimerExpired = True
        tmrSetPoint.Stop()
        swProcRange.Stop()
        swProcTime.Stop()
        ' Shows the full interval as the in-range time. For example, Interval 5000 gives "5.00"
        ' and 2500 gives "2.50".
        pData.RangeTime = String.Format("{0:#0}.{1:00}", tmrSetPoint.Interval \ 1000, (tmrSetPoint.Interval Mod 1000) \ 10)
        lblRangeTime.Text = pData.RangeTime

    End Sub

    Private Sub cboxSetPointTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboxSetPointTimer.CheckedChanged

        ' Unchecking hides the band and shows pData's last time strings. Stopwatches still running
        ' are stopped by ProcTimer_Tick on its next tick, since it checks SetPointTimerEnabled
        ' first.
        If cboxSetPointTimer.Checked = True Then
            pData.SetPointTimerEnabled = True
        Else
            pData.SetPointTimerEnabled = False
            LightningChartBasic1.Bands(0).Visible = False
            lblRangeTime.Text = pData.RangeTime
            lblProcesstime.Text = pData.ProcTime
        End If

    End Sub

    Private Sub ClearTerminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'clear the terminal
        txtTerminal.Text = ""
        pData.eMessage = ""
    End Sub

    Private Sub btnSaveTerminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTerminal.Click

        Try
            SaveFileDialog1.Title = "Save to Text File"
            SaveFileDialog1.Filter = "Text Files (*txt)|*.txt"
            SaveFileDialog1.FileName = ""
            SaveFileDialog1.InitialDirectory = My.Settings.LastDirectory

            SaveFileDialog1.ShowDialog()

            ' FileName is cleared before the dialog opens, so an empty name means it was
            ' cancelled; the chosen folder is stored in LastDirectory for the next save.
            If SaveFileDialog1.FileName.Length = 0 Then Exit Sub

            txtTerminal.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            My.Settings.LastDirectory = Path.GetDirectoryName(SaveFileDialog1.FileName)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Save Terminal Data")

        End Try

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        ' Queues O only while the port is open, then stops timing and unchecks every set point
        ' button. The graphed set point becomes 100 and the tolerance window is cleared to zero.
        If SerialPort1.IsOpen = True Then pData.TxQueue.Enqueue("O")
        swProcTime.Stop()
        tmrSetPoint.Stop()
        tmrProcTime.Stop()
        pData.SetPoint = 100.0
        pData.rMax = 0.0F
        pData.rMin = 0.0F
        pData.ProcTime = "0"
        pData.RangeTime = "0"
        For i = 0 To 14
            pSetPoints(i).Checked = False
        Next i

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Same as btnOpen_Click except that it queues C and sets the set point to 0.
        If SerialPort1.IsOpen = True Then pData.TxQueue.Enqueue("C")
        swProcTime.Stop()
        tmrSetPoint.Stop()
        tmrProcTime.Stop()
        pData.SetPoint = 0.0
        pData.rMax = 0.0F
        pData.rMin = 0.0F
        pData.ProcTime = "0"
        pData.RangeTime = "0"
        For i = 0 To 14
            pSetPoints(i).Checked = False
        Next i

    End Sub

    Private Sub btnHold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHold.Click

        ' Unlike Open and Close, Hold leaves SetPoint, rMax, rMin and the time strings unchanged.
        If SerialPort1.IsOpen = True Then pData.TxQueue.Enqueue("H")
        swProcTime.Stop()
        tmrSetPoint.Stop()
        tmrProcTime.Stop()
        For i = 0 To 14
            pSetPoints(i).Checked = False
        Next i

    End Sub

    Private Sub txtInput_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Len returns an Integer that VB treats as True when non-zero, so any non-empty text
            ' is queued as typed and sent on the next poll tick.
            If Len(txtInput.Text) Then
                pData.TxQueue.Enqueue(txtInput.Text)
                txtInput.Text = ""
            End If
        End If

    End Sub

    Private Sub ParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParametersToolStripMenuItem.Click
        frmSlowPump.Show()


    End Sub

    Private Sub spEnableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spEnableToolStripMenuItem.Click
        ' Toggles between the slow pump button and the set point panel; exactly one of the two is
        ' enabled and visible at a time.
        If spEnableToolStripMenuItem.Checked = True Then
            spEnableToolStripMenuItem.Checked = False
            btnSlowPump.Enabled = False
            btnSlowPump.Visible = False
            pnlSetPoints.Enabled = True
            pnlSetPoints.Visible = True
        Else
            spEnableToolStripMenuItem.Checked = True
            btnSlowPump.Enabled = True
            btnSlowPump.Visible = True
            pnlSetPoints.Enabled = False
            pnlSetPoints.Visible = False
        End If

    End Sub

    Private Sub btnSlowPump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlowPump.Click

        ' tmrSlowPump.Enabled shows whether a run is active. Starting fills SlowPumpQueue before
        ' the timer starts; stopping empties the queue so a later start does not resume the old
        ' run.
        If tmrSlowPump.Enabled = False Then
            btnSlowPump.Text = "Stop Slow Pump"
            CalculateSlowPump()
            tmrSlowPump.Start()
        Else
            tmrSlowPump.Enabled = False
            pData.SlowPumpQueue.Clear()
            btnSlowPump.Text = "Start Slow Pump"
            txtTerminal.Text = txtTerminal.Text & "Slow Pump Aborted" & vbCrLf
        End If


    End Sub
    ''' <summary>
    ''' Splits the drop from StartPressure to EndPressure into equal steps, one every PumpInterval
    ''' seconds across PumpDownTime seconds. Example: start 100, end 20, time 60 and interval 5 give
    ''' 12 steps of 80/12, about 6.67 each. The values queued are about 93.33, 86.67 and so on down
    ''' to about 20, with tmrSlowPump firing every 5000 ms.
    ''' </summary>
    Private Sub CalculateSlowPump()
        Dim StartPress As Single
        Dim EndPress As Single
        Dim PumptoTime As Integer
        Dim PumpDownInt As Single
        Dim nPumpSteps As Integer
        Dim SetPointDiff As Single
        Dim SetPointStep As Single
        Dim nSetPoint As Single
        Dim dSetPoint As New Decimal(99.11)

        StartPress = My.Settings.StartPressure
        EndPress = My.Settings.EndPressure
        PumptoTime = My.Settings.PumpDownTime
        PumpDownInt = My.Settings.PumpInterval

        ' The quotient is rounded to an Integer on assignment, halves to even, so time 50 with
        ' interval 20 gives 2 steps, 40 s in total. The last set point still reaches EndPress
        ' because the step size uses the rounded count.
        nPumpSteps = PumptoTime / PumpDownInt
        tmrSlowPump.Interval = PumpDownInt * 1000
        SetPointDiff = StartPress - EndPress
        SetPointStep = SetPointDiff / nPumpSteps
        nSetPoint = StartPress

        ' The first queued value is already one step below StartPress, so StartPress itself is
        ' never queued.
        For i = 1 To nPumpSteps
            'Calculate the setpoint
            dSetPoint = nSetPoint - SetPointStep
            nSetPoint = dSetPoint
            'enqueue the setpoint
            pData.SlowPumpQueue.Enqueue(nSetPoint)
        Next

    End Sub

    Private Sub tmrSlowPump_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSlowPump.Tick

        'take the setpoint out of the queue and output them
        Dim newSetPoint As Single

        ' The tick that finds the queue empty ends the run, so completion is reported one interval
        ' after the last set point is sent.
        If pData.SlowPumpQueue.Count = 0 Then
            tmrSlowPump.Enabled = False
            btnSlowPump.Text = "Start Slow Pump"
            txtTerminal.Text = txtTerminal.Text & "Slow Pump Completed" & vbCrLf
        Else
            newSetPoint = pData.SlowPumpQueue.Dequeue
            pData.SetPoint = newSetPoint
            ' Sent as a pressure set point, as the set point buttons send it.
            pData.TxQueue.Enqueue("T11")
            ' The Single is joined with default formatting, so a value such as 93.33 can be sent
            ' with several decimal places.
            pData.TxQueue.Enqueue("S1" & newSetPoint)
            pData.TxQueue.Enqueue("D1")
        End If

    End Sub

End Class
