Imports System.IO

Public Class ReceiveTests

    <Fact>
    Public Sub AnswersOnThePortShowInTheLabelsAndTheTerminal()
        ' socat links two raw pseudo-terminals: the program opens /dev/ttyUSB9, and the test
        ' writes the device's answers into the far end.
        Dim farEnd As String = "/tmp/ttyUSB9.far"
        File.Delete(farEnd)
        File.Delete("/dev/ttyUSB9")
        Dim socat As Process = Process.Start("socat", "pty,raw,echo=0,link=/dev/ttyUSB9 pty,raw,echo=0,link=" & farEnd)
        Try
            ' Both links appear only after socat has set them up, so the port cannot be chosen
            ' before this wait.
            WaitUntil(Function() File.Exists(farEnd) And File.Exists("/dev/ttyUSB9"))
            Using device As New FileStream(farEnd, FileMode.Open, FileAccess.ReadWrite)
                Run(Sub()
                        Dim main As frmMain = StartMain()
                        main.cboxPorts.SelectedItem = "/dev/ttyUSB9"
                        main.SerialPortToolStripMenuItem.PerformClick()
                        ' The answers are three carriage-return-ended lines: a pressure reading, a
                        ' valve position and one that matches no rule. After the handlers run, the
                        ' poll tick shows P+045.2 as 45.20 and V+100.0 as 100.00, and the
                        ' unmatched line goes to the terminal with CrLf.
                        Dim answers As Byte() = Text.Encoding.ASCII.GetBytes("P+045.2" & vbCr & "V+100.0" & vbCr & "?X9" & vbCr)
                        device.Write(answers, 0, answers.Length)
                        device.Flush()
                        For i As Integer = 1 To 3
                            Raise(main, "SerialPort1_DataReceived")
                        Next
                        Raise(main, "tmrPoll_Tick")
                        Assert.Equal("45.20", main.lblPressure.Text)
                        Assert.Equal("100.00", main.lblValvePosition.Text)
                        Assert.Equal("?X9" & vbCrLf, main.txtTerminal.Text)
                        Assert.Empty(Messages)
                    End Sub)
            End Using
        Finally
            ' These steps run even when an assertion fails, so the next run's deletions and socat
            ' links start fresh.
            socat.Kill()
            File.Delete(farEnd)
            File.Delete("/dev/ttyUSB9")
        End Try
    End Sub

    <Fact>
    Public Sub ParseRulesSortTheAnswers()
        Run(Sub()
                Dim main As frmMain = StartMain()
                Dim data As PressureData = main.pData
                data.UserCommandEnable = True
                data.UserResponse = "AB"
                ' With response "AB" and DataPosition 4, the value is taken from the fourth
                ' character on, so "AB:12.5" gives "12.5".
                data.DataPosition = 4
                For Each answer As String In {"AB:12.5", "P-001.5", "V+033.3", "Hello"}
                    data.RxQueue.Enqueue(answer)
                Next
                ' The assertions follow with no pumping, so setting StartParse must work through
                ' the whole queue at once.
                data.StartParse = True
                Assert.Equal("12.5", data.UserData)
                ' P and V answers keep their sign and show two decimals, so P-001.5 shows as
                ' -1.50.
                Assert.Equal("-1.50", main.lblPressure.Text)
                Assert.Equal("33.30", main.lblValvePosition.Text)
                Assert.Equal("Hello" & vbCrLf, main.txtTerminal.Text)
                Assert.Empty(data.RxQueue)

                ' With the user command off, its answer is only a line for the terminal.
                data.UserCommandEnable = False
                data.RxQueue.Enqueue("AB:99")
                data.StartParse = True
                Assert.Equal("12.5", data.UserData)
                Assert.Equal("Hello" & vbCrLf & "AB:99" & vbCrLf, main.txtTerminal.Text)
            End Sub)
    End Sub

End Class
