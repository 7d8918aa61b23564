''' <summary>
''' Starts the main form the way the program does and checks its first state, then checks that
''' closing it with the port open stops polling and closes the port. StartMain builds the form
''' through the application's main-form creation, and DeviceLog.Open picks the controller's port and
''' opens it from the menu. Any message box shown along the way would land in Messages.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsWithItsPartsAndThePortsFound()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Assert.Empty(Messages)
                Assert.Equal("Pressure Control", main.Text)
                Assert.True(main.LightningChartBasic1.Visible)
                Assert.Equal(5, main.LightningChartBasic1.PointLineSeries.Count)
                Assert.True(main.pnlSetPoints.Visible)
                Assert.True(main.pnlTerminal.Visible)
                ' The port list must match what the system reports, in the same order, and include
                ' the controller's port.
                Assert.Equal(IO.Ports.SerialPort.GetPortNames(), main.cboxPorts.Items.Cast(Of String).ToArray())
                Assert.Contains(DeviceLog.Port, main.cboxPorts.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingStopsPollingAndClosesThePort()
        Run(Sub()
                Dim main As frmMain = StartMain()
                DeviceLog.Open(main)
                Assert.True(main.SerialPort1.IsOpen)
                Assert.True(main.tmrPoll.Enabled)
                main.Close()
                Assert.False(main.tmrPoll.Enabled)
                Assert.False(main.SerialPort1.IsOpen)
                Assert.Empty(Messages)
            End Sub)
    End Sub

End Class
