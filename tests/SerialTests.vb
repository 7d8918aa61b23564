Imports System.IO

Public Class SerialTests

    <Fact>
    Public Sub ComPortAndBaudRateOpenAndCloseThePort()
        Run(Sub()
                Dim main As frmMain = StartMain()
                ' The baud rate is chosen before opening; while the port is open, the other rate
                ' items are disabled.
                main.set_BAUD115200.PerformClick()
                DeviceLog.Open(main)
                Assert.True(main.SerialPort1.IsOpen)
                Assert.Equal(115200, main.SerialPort1.BaudRate)
                Assert.Equal("Close Serial Port", main.SerialPortToolStripMenuItem.Text)
                Assert.Equal(Color.Red, main.SerialPortToolStripMenuItem.ForeColor)
                ' DeviceLog.Open selects /dev/ttyUSB0 and clicks the menu item, and a successful
                ' open also stores that port in the saved Port1 setting.
                Assert.Equal(DeviceLog.Port & " Open", main.ToolStripStatusLabel1.Text)
                Assert.Equal(DeviceLog.Port, Settings().Port1)
                Assert.False(main.set_BAUD9600.Enabled)

                ' A second click on the same item closes the port and restores the green Open
                ' text.
                main.SerialPortToolStripMenuItem.PerformClick()
                Assert.False(main.SerialPort1.IsOpen)
                Assert.Equal("Open Serial Port", main.SerialPortToolStripMenuItem.Text)
                Assert.Equal(Color.Green, main.SerialPortToolStripMenuItem.ForeColor)
                Assert.Equal("Serial Port Closed", main.ToolStripStatusLabel1.Text)
                Assert.True(main.set_BAUD9600.Enabled)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub APortThatIsGoneShowsItsErrorAndStaysClosed()
        Run(Sub()
                ' Port1 is set before the form starts, so the open is tried on a port that does
                ' not exist.
                Settings().Port1 = "/dev/ttyUSB7"
                Try
                    Dim main As frmMain = StartMain()
                    main.SerialPortToolStripMenuItem.PerformClick()
                    ' The failure shows as exactly one message box; the port stays closed and
                    ' polling never starts.
                    WaitUntil(Function() Messages.Count > 0)
                    Assert.Single(Messages)
                    Assert.False(main.SerialPort1.IsOpen)
                    Assert.Equal("Open Serial Port", main.SerialPortToolStripMenuItem.Text)
                    Assert.False(main.tmrPoll.Enabled)
                Finally
                    ' This restores the controller's port in Finally, so later tests do not start
                    ' with the missing one saved.
                    Settings().Port1 = DeviceLog.Port
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub PollingSendsR5R6AndTheUserCommandRoundAndRound()
        Run(Sub()
                Dim main As frmMain = StartMain()
                ' A DeviceLog records the log's length when it is made, so it counts only commands
                ' sent after this point.
                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                ' WaitFor allows other commands between the expected ones, so Take(4) is what
                ' checks that the very first four polls alternate exactly.
                Dim polls As List(Of String) = device.WaitFor("R5", "R6", "R5", "R6")
                Assert.Equal({"R5", "R6", "R5", "R6"}, polls.Take(4))
                main.pData.UserCommand = "UC1"
                main.pData.UserCommandEnable = True
                ' A fresh log skips the earlier polls. The cycle may be mid-way when UC1 is
                ' enabled, so its start is located with IndexOf before checking UC1, R5, R6 in
                ' turn.
                device = New DeviceLog()
                polls = device.WaitFor("UC1", "R5", "R6", "UC1")
                Dim first As Integer = polls.IndexOf("UC1")
                Assert.Equal({"UC1", "R5", "R6", "UC1"}, polls.Skip(first).Take(4))
            End Sub)
    End Sub

    <Fact>
    Public Sub SetPointButtonsSendTheControlModeTheSetPointAndSelectIt()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                ' A pressure set-point button sends T11, then S1 followed by the value, then D1.
                ' The value also becomes pData.SetPoint.
                main.txtPSP3.Text = "31.5"
                main.rbPSP3.PerformClick()
                device.WaitFor("T11", "S131.5", "D1")
                Assert.Equal(31.5F, main.pData.SetPoint)
                main.txtVSP2.Text = "25"
                main.rbVSP2.PerformClick()
                ' A valve button sends T10 instead. Both triples are in the same log, and each is
                ' found from its mode command.
                Dim commands As List(Of String) = device.WaitFor("T10", "S125", "D1")
                Dim pressureCommands As Integer = commands.IndexOf("T11")
                Assert.Equal({"T11", "S131.5", "D1"}, commands.Skip(pressureCommands).Take(3))
                Assert.Equal({"T10", "S125", "D1"}, commands.Skip(commands.IndexOf("T10")).Take(3))
                Assert.Equal(25.0F, main.pData.SetPoint)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub ValveCommandsSendOpenCloseHoldAndClearTheSetPoints()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                main.rbPSP1.PerformClick()
                ' Open and Hold uncheck the chosen set-point button. Open sets the set point to
                ' 100, and Close sets it to 0.
                main.btnOpen.PerformClick()
                Assert.False(main.rbPSP1.Checked)
                Assert.Equal(100.0F, main.pData.SetPoint)
                main.btnClose.PerformClick()
                Assert.Equal(0.0F, main.pData.SetPoint)
                main.rbVSP1.PerformClick()
                main.btnHold.PerformClick()
                Assert.False(main.rbVSP1.Checked)
                ' The expected order is the mode command from each button click, then O, C and H
                ' from the valve buttons.
                device.WaitFor("T11", "O", "C", "T10", "H")
            End Sub)
    End Sub

    <Fact>
    Public Sub TerminalSendsTypedCommandsClearsAndSaves()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                main.txtInput.Text = "ZZ9"
                ' Pressing Enter in the input box sends its text to the device and empties the
                ' box.
                Raise(main, "txtInput_KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.Equal("", main.txtInput.Text)
                device.WaitFor("ZZ9")

                ' Save writes the eMessage text set here into the file whose name is typed into
                ' the save dialog from FileName.
                main.pData.eMessage = "?ZZ9" & vbCrLf
                FileName = Path.Combine(Path.GetTempPath(), "pressure-terminal.txt")
                File.Delete(FileName)
                main.btnSaveTerminal.PerformClick()
                Assert.Equal("?ZZ9", File.ReadAllText(FileName).Trim())

                ' Clear empties both the terminal box and eMessage.
                main.btnClear.PerformClick()
                Assert.Equal("", main.txtTerminal.Text)
                Assert.Equal("", main.pData.eMessage)
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoRunSendsTheStepsInOrderAndStops()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                main.AutoRunToolStripMenuItem.PerformClick()
                Assert.True(main.pnlAutoRun.Visible)
                Assert.False(main.pnlSetPoints.Visible)
                ' Each step pairs a command box with its time box. The empty fourth command means
                ' a run without looping ends after A3.
                Dim steps As TextBox()() = {New TextBox() {main.txtARcmd1, main.txtARtime1}, New TextBox() {main.txtARcmd2, main.txtARtime2},
                                            New TextBox() {main.txtARcmd3, main.txtARtime3}, New TextBox() {main.txtARcmd4, main.txtARtime4}}
                Dim commands As String() = {"A1", "A2", "A3", ""}
                Dim times As String() = {"200", "1500", "200", "200"}
                For i As Integer = 0 To 3
                    steps(i)(0).Text = commands(i)
                    steps(i)(1).Text = times(i)
                Next
                main.btnARstart.PerformClick()
                Assert.Equal("Stop Auto Run", main.btnARstart.Text)
                ' Step 2 has the longest time, so while A2 is current its label is coral and step
                ' 1's label has gone back to gray.
                device.WaitFor("A1", "A2")
                Assert.Equal(Color.Coral, main.lblAR2.BackColor)
                Assert.Equal(Color.LightGray, main.lblAR1.BackColor)
                device.WaitFor("A1", "A2", "A3")
                ' Without looping, the timer stops itself after the last non-empty step, and the
                ' button text resets.
                WaitUntil(Function() Not main.tmrAutoRun.Enabled)
                Assert.Equal("Start Auto Run", main.btnARstart.Text)

                ' Run Continuos starts over after the last step, until Stop Auto Run.
                main.chkbxAutoRunLoop.Checked = True
                main.txtARtime2.Text = "200"
                device = New DeviceLog()
                main.btnARstart.PerformClick()
                ' With looping on, A1 follows A3 again; the next click stops the run.
                device.WaitFor("A1", "A2", "A3", "A1", "A2")
                main.btnARstart.PerformClick()
                Assert.False(main.tmrAutoRun.Enabled)

                ' A time that is not a number stops the run with one error box.
                main.txtARtime1.Text = ""
                main.btnARstart.PerformClick()
                ' Both conditions are awaited together because the error box is read only on a
                ' later tick of the answering timer.
                Assert.True(WaitUntil(Function() Not main.tmrAutoRun.Enabled And Messages.Count > 0))
                Assert.Equal("Start Auto Run", main.btnARstart.Text)
                Assert.Single(Messages)
                Messages.Clear()

                ' An empty first command starts nothing.
                main.txtARcmd1.Text = ""
                main.btnARstart.PerformClick()
                Assert.False(main.tmrAutoRun.Enabled)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SlowPumpSendsTheSteppedSetPointsUntilCompleted()
        Run(Sub()
                ' Going from 50 down to 40 over a time of 2 at interval 0.5 gives 2 / 0.5 = 4
                ' steps of (50 - 40) / 4 = 2.5, that is 47.5, 45, 42.5 and 40.
                Settings().StartPressure = 50
                Settings().EndPressure = 40
                Settings().PumpDownTime = 2
                Settings().PumpInterval = 0.5
                Dim main As frmMain = StartMain()
                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                main.spEnableToolStripMenuItem.PerformClick()
                main.btnSlowPump.PerformClick()
                Assert.Equal("Stop Slow Pump", main.btnSlowPump.Text)
                ' Only this order is required; polls and other commands may fall between these
                ' commands.
                device.WaitFor("T11", "S147.5", "D1", "S145", "S142.5", "T11", "S140", "D1")
                WaitUntil(Function() main.txtTerminal.Text.Contains("Slow Pump Completed"))
                Assert.EndsWith("Slow Pump Completed" & vbCrLf, main.txtTerminal.Text)
                ' When the run completes, the set point is left at the final step's value, and the
                ' button text resets.
                Assert.Equal(40.0F, main.pData.SetPoint)
                Assert.Equal("Start Slow Pump", main.btnSlowPump.Text)

                ' Two clicks start the pump and then stop it at once. Stopping aborts the run,
                ' stops its timer and empties the queue of remaining set points.
                main.btnSlowPump.PerformClick()
                main.btnSlowPump.PerformClick()
                Assert.False(main.tmrSlowPump.Enabled)
                Assert.EndsWith("Slow Pump Aborted" & vbCrLf, main.txtTerminal.Text)
                Assert.Empty(main.pData.SlowPumpQueue)
            End Sub)
    End Sub

End Class
