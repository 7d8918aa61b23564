''' <summary>
''' Tests the program's dialogs by clicking their menu items on frmMain and then checking the
''' persisted settings, the main form's controls and its timers. Before opening a dialog, each test
''' seeds the settings it needs and assigns OnDialog. OnDialog receives the shown form and works its
''' controls. It must be assigned before the PerformClick that opens the dialog, because the
''' callback reads and changes the dialog while it is still visible.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub ProcessTimerSavesTimeAndRangeAndRefusesZero()
        Run(Sub()
                ' Captured before anything changes, so the final assertion can prove the dialog's
                ' saves left an untouched setting as it was.
                Dim port As String = Settings().Port1
                ' The timer is stored in milliseconds but the dialog shows seconds, so 3000 here
                ' is expected back as the text "3".
                Settings().SetPtTimer = 3000
                Settings().ProcRange = 1.5
                ' Saved so that the dialog, when it loads, reads these values rather than earlier
                ' ones.
                Settings().Save()
                Dim main As frmMain = StartMain()
                Dim shown As String() = Nothing
                Dim stayedOpen As Boolean
                OnDialog = Sub(f As Form)
                               Dim dialog As frmProcTimer = CType(f, frmProcTimer)
                               shown = {dialog.txtProcTime.Text, dialog.txtProcRange.Text}
                               ' Zero and then empty text are each refused with a message, and the
                               ' dialog stays open. Only the third click, with 2.5 and 4, is
                               ' accepted.
                               dialog.txtProcTime.Text = "0"
                               dialog.btnOK.PerformClick()
                               dialog.txtProcTime.Text = ""
                               dialog.btnOK.PerformClick()
                               ' Read after both refused clicks, so it shows that neither refusal
                               ' closed the dialog.
                               stayedOpen = dialog.Visible
                               dialog.txtProcTime.Text = "2.5"
                               dialog.txtProcRange.Text = "4"
                               dialog.btnOK.PerformClick()
                           End Sub
                main.ProcessTimerToolStripMenuItem.PerformClick()
                Assert.Equal({"3", "1.5"}, shown)
                ' Two entries, one per refused click, show that empty text gets the same message
                ' as zero.
                Assert.Equal({"Process Time must be Greater than 0", "Process Time must be Greater than 0"}, Messages)
                Assert.True(stayedOpen)
                ' 2.5 seconds converts to 2500 milliseconds, and the running set-point timer takes
                ' the same interval at once.
                Assert.Equal(2500, Settings().SetPtTimer)
                Assert.Equal(4.0F, Settings().ProcRange)
                Assert.Equal(2500, main.tmrSetPoint.Interval)

                OnDialog = Sub(f As Form)
                               Dim dialog As frmProcTimer = CType(f, frmProcTimer)
                               ' Checking Default must restore the defaults: 5 in the text box and
                               ' 5000 and 2.5 in the settings.
                               dialog.ckbDefault.Checked = True
                               ' Reloading before reading proves the defaults were stored when the
                               ' box was checked, not only held in memory.
                               Settings().Reload()
                               shown = {dialog.txtProcTime.Text, CStr(Settings().SetPtTimer), CStr(Settings().ProcRange)}
                               dialog.btnOK.PerformClick()
                           End Sub
                main.ProcessTimerToolStripMenuItem.PerformClick()
                Assert.Equal({"5", "5000", "2.5"}, shown)
                ' Settings that the dialog did not touch keep their values through its saves.
                Assert.Equal({"10", port}, {Settings().SP1, Settings().Port1})
                ' The timer follows the restored default of 5000 ms, not the 2500 ms set earlier
                ' in this test.
                Assert.Equal(5000, main.tmrSetPoint.Interval)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetPointTimerTimesTheRangeAndShowsTheBand()
        Run(Sub()
                Settings().SetPtTimer = 1000
                ' A range of 2 splits evenly around the set point, so set point 50 gives rMax 51
                ' and rMin 49.
                Settings().ProcRange = 2
                Dim main As frmMain = StartMain()
                Dim band As Arction.LightningChartBasic.Series.Band = main.LightningChartBasic1.Bands(0)
                main.cboxSetPointTimer.Checked = True
                main.txtPSP5.Text = "50"
                main.rbPSP5.PerformClick()
                Assert.Equal(51.0F, main.pData.rMax, 3)
                Assert.Equal(49.0F, main.pData.rMin, 3)
                ' Choosing a set point with the set-point timer box checked starts the process
                ' clock.
                Assert.True(main.tmrProcTime.Enabled)

                ' 50.5 lies between 49 and 51, so the next tick starts the set-point timer and
                ' shows the band.
                main.pData.Pressure = 50.5
                Raise(main, "ProcTimer_Tick")
                Assert.True(main.tmrSetPoint.Enabled)
                Assert.True(band.Visible)
                Assert.Equal(1.0, band.ValueEnd - band.ValueBegin, 6)
                ' The process time reads minutes, seconds and hundredths and starts at 0:00.
                Assert.Matches("^0:00\.\d\d$", main.lblProcesstime.Text)
                Assert.Matches("^\d+\.\d+$", main.lblRangeTime.Text)

                ' Waits for the 1000 ms set-point timer to run out, after which the timer is off
                ' and the range time is fixed at 1.00.
                Assert.True(WaitUntil(Function() main.pData.spTimerExpired))
                Assert.False(main.tmrSetPoint.Enabled)
                Assert.Equal("1.00", main.lblRangeTime.Text)
                ' Two ticks 50 ms apart leave both labels unchanged, which shows both clocks stop
                ' once the timer has expired.
                Raise(main, "ProcTimer_Tick")
                Dim stopped As String = main.lblProcesstime.Text
                Threading.Thread.Sleep(50)
                Raise(main, "ProcTimer_Tick")
                Assert.Equal({stopped, "1.00"}, {main.lblProcesstime.Text, main.lblRangeTime.Text})

                ' Leaving the range resets the range time and hides the band.
                main.pData.Pressure = 51
                ' 51 equals rMax and already counts as outside the range, so the upper bound is
                ' exclusive.
                Raise(main, "ProcTimer_Tick")
                Assert.False(band.Visible)
                Assert.Equal("", main.lblRangeTime.Text)
                ' The range time string returns to "0" while its label is emptied.
                Assert.Equal("0", main.pData.RangeTime)
            End Sub)
    End Sub

    <Fact>
    Public Sub UserCommandDialogSetsThePanelThePollAndTheData()
        Run(Sub()
                ' As on a new start: the dialog is new and the user command was enabled before.
                Settings().UserCmdEnable = True
                ' Clearing the form's default instance makes the next use create a fresh dialog
                ' that loads its state from the settings.
                PressureControl.My.MyProject.Forms.frmUserCmd = Nothing
                Dim main As frmMain = StartMain()
                Dim enabledShown As Boolean
                OnDialog = Sub(f As Form)
                               Dim dialog As frmUserCmd = CType(f, frmUserCmd)
                               ' Shows that the new dialog took its checkbox state from
                               ' UserCmdEnable, which was set before it existed.
                               enabledShown = dialog.chkbx_UserCmd.Checked
                               dialog.txt_APC_Cmd.Text = "UC7"
                               dialog.txt_APC_Res.Text = "UR"
                               dialog.numDataStart.Value = 4
                               dialog.txtDisLabel.Text = "Torr"
                               dialog.chkbx_UserCmd.Checked = True
                               dialog.chkbxUserCmdWrite.Checked = True
                               dialog.btnExit.PerformClick()
                           End Sub
                main.UserCommandToolStripMenuItem.PerformClick()
                Assert.True(enabledShown)
                ' Exit saves all six fields at once, with numbers and flags compared as text.
                Assert.Equal({"UC7", "UR", "4", "Torr", "True", "True"},
                             {Settings().APCcmd, Settings().APCresp, CStr(Settings().DataStart), Settings().DataLabel, CStr(Settings().UserCmdEnable), CStr(Settings().UserCmdLog)})
                Assert.True(main.pnlUserCmd.Visible)
                Assert.Equal("Torr", main.lblUserLabel.Text)

                Dim device As New DeviceLog()
                DeviceLog.Open(main)
                ' With the user command on, each poll sends UC7 after the pressure read R5 and the
                ' valve read R6.
                device.WaitFor("R5", "R6", "UC7")
                ' With DataStart 4, the shown value starts at the fourth character of the reply,
                ' counting from 1, so "UR=12.3" gives "12.3".
                main.pData.RxQueue.Enqueue("UR=12.3")
                main.pData.StartParse = True
                Assert.Equal("12.3", main.lblUserData.Text)

                OnDialog = Sub(f As Form)
                               Dim dialog As frmUserCmd = CType(f, frmUserCmd)
                               dialog.chkbx_UserCmd.Checked = False
                               dialog.btnExit.PerformClick()
                           End Sub
                main.UserCommandToolStripMenuItem.PerformClick()
                Assert.False(main.pnlUserCmd.Visible)
                device = New DeviceLog()
                ' Polls are skipped up to the first R5 because a UC7 sent before the dialog closed
                ' may still be logged. From that R5 on, no UC7 may appear.
                Dim polls As List(Of String) = device.WaitFor("R5", "R6", "R5", "R6", "R5")
                Assert.DoesNotContain("UC7", polls.Skip(polls.IndexOf("R5")))
            End Sub)
    End Sub

    <Fact>
    Public Sub SlowPumpParametersAreBoundToTheSettings()
        Run(Sub()
                Settings().StartPressure = 80
                Settings().PumpDownTime = 30
                Dim main As frmMain = StartMain()
                main.ParametersToolStripMenuItem.PerformClick()
                ' The menu item shows the default instance, so the test reads that same instance
                ' back.
                Dim parameters As frmSlowPump = PressureControl.My.MyProject.Forms.frmSlowPump
                Assert.True(parameters.Visible)
                Assert.Equal("80", parameters.txtStartPressure.Text)
                Assert.Equal("30", parameters.txtPumpDown.Text)
                parameters.txtEndPressure.Text = "15"
                parameters.txtInterval.Text = "2.5"
                ' The settings change as soon as the text changes, before OK is clicked, because
                ' the fields are bound to the settings.
                Assert.Equal(15.0F, Settings().EndPressure)
                Assert.Equal(2.5F, Settings().PumpInterval)
                parameters.btnOK.PerformClick()
                Assert.False(parameters.Visible)

                ' The menu item toggles between the slow-pump button and the set-point panel, one
                ' hidden whenever the other is shown.
                main.spEnableToolStripMenuItem.PerformClick()
                Assert.True(main.btnSlowPump.Visible)
                Assert.False(main.pnlSetPoints.Visible)
                main.spEnableToolStripMenuItem.PerformClick()
                Assert.False(main.btnSlowPump.Visible)
                Assert.True(main.pnlSetPoints.Visible)
            End Sub)
    End Sub

End Class
