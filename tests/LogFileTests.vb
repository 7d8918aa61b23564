Imports System.IO
Imports ClosedXML.Excel

Public Class LogFileTests

    ''' <summary>
    ''' Returns a temp-folder path with any earlier file of that name removed, so the assertions
    ''' read only what this test wrote.
    ''' </summary>
    Private Shared Function LogPath(ByVal name As String) As String
        Dim fullName As String = Path.Combine(Path.GetTempPath(), name)
        File.Delete(fullName)
        Return fullName
    End Function

    ''' <summary>
    ''' The first click starts logging, each raised tick writes one row from the values pData holds
    ''' at that moment, and the second click stops logging. The Seconds column rises by 0.1 per
    ''' tick, so three ticks give 0.1, 0.2 and 0.3.
    ''' </summary>
    Private Shared Sub LogRows(ByVal main As frmMain, ByVal rows As Integer)
        main.StartLogFileToolStripMenuItem.PerformClick()
        For i As Integer = 1 To rows
            Raise(main, "tmrFileWrite_Tick")
        Next
        main.StartLogFileToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub CalcLogWritesHeadersRowsAndNewSheetsAndCloseFileSavesIt()
        Run(Sub()
                Dim main As frmMain = StartMain()
                ' Logging stays unavailable until a file type has been chosen and its file named.
                Assert.False(main.StartLogFileToolStripMenuItem.Enabled)
                ' FileName is what the dialog-answering timer types into the save dialog that
                ' choosing Excel opens.
                FileName = LogPath("pressure-log.xlsx")
                main.ExcelToolStripMenuItem.PerformClick()
                Assert.True(main.StartLogFileToolStripMenuItem.Enabled)
                Assert.False(main.FileTypeToolStripMenuItem.Enabled)
                main.pData.Pressure = 12.5
                main.pData.ValveAngle = 60
                main.pData.SetPoint = 30
                ' Sheet 1 gets three rows; NewSheet then starts Sheet 2, which gets two rows, and
                ' the Seconds count starts again at 0.1.
                LogRows(main, 3)
                Assert.True(main.NewSheetToolStripMenuItem.Enabled)
                main.NewSheetToolStripMenuItem.PerformClick()
                LogRows(main, 2)
                ' Nineteen more clicks bring the workbook to 21 sheets with no message. The next
                ' click is refused with a message box instead of a new sheet.
                For i As Integer = 3 To 21
                    main.NewSheetToolStripMenuItem.PerformClick()
                Next
                Assert.Empty(Messages)
                main.NewSheetToolStripMenuItem.PerformClick()
                ' The box is read and closed only on a later tick of the answering timer, so its
                ' text appears only after pumping.
                WaitUntil(Function() Messages.Count > 0)
                Assert.StartsWith("Maximum number of sheets reached", Messages.Single())
                main.CloseFileToolStripMenuItem.PerformClick()
                Assert.True(main.FileTypeToolStripMenuItem.Enabled)
                Assert.False(main.StartLogFileToolStripMenuItem.Enabled)

                ' Row 2 holds the headers and data starts at row 3, so three ticks fill rows 3 to
                ' 5 and leave row 6 empty. The fifth header is blank because the user command is
                ' off.
                Using workbook As New XLWorkbook(FileName)
                    Assert.Equal(21, workbook.Worksheets.Count)
                    Dim first As IXLWorksheet = workbook.Worksheet("Sheet 1")
                    Assert.Equal({"Seconds", "Pressure", "Valve Pos", "Set Point", ""}, Enumerable.Range(1, 5).Select(Function(c) first.Cell(2, c).GetString()))
                    Assert.Equal({0.1, 0.2, 0.3}, Enumerable.Range(3, 3).Select(Function(r) first.Cell(r, 1).GetDouble()))
                    Assert.Equal({12.5, 60.0, 30.0}, Enumerable.Range(2, 3).Select(Function(c) first.Cell(5, c).GetDouble()))
                    Assert.True(first.Cell(6, 1).IsEmpty())
                    Dim second As IXLWorksheet = workbook.Worksheet("Sheet 2")
                    Assert.Equal("Seconds", second.Cell(2, 1).GetString())
                    Assert.Equal({0.1, 0.2}, Enumerable.Range(3, 2).Select(Function(r) second.Cell(r, 1).GetDouble()))
                    Assert.True(second.Cell(5, 1).IsEmpty())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TextLogWritesTheDateHeaderAndARowEachTick()
        Run(Sub()
                Dim main As frmMain = StartMain()
                ' With FileName still Nothing the dialog is cancelled, which leaves Excel
                ' unchecked and logging disabled.
                main.ExcelToolStripMenuItem.PerformClick()
                Assert.False(main.ExcelToolStripMenuItem.Checked)
                Assert.False(main.StartLogFileToolStripMenuItem.Enabled)
                Assert.True(main.FileTypeToolStripMenuItem.Enabled)

                FileName = LogPath("pressure-log.txt")
                main.TextToolStripMenuItem.PerformClick()
                Assert.True(main.StartLogFileToolStripMenuItem.Enabled)
                main.pData.Pressure = 12.5
                main.pData.ValveAngle = 60
                main.pData.SetPoint = 30
                LogRows(main, 2)
                main.CloseFileToolStripMenuItem.PerformClick()
                Dim lines As String() = File.ReadAllLines(FileName)
                Assert.True(Date.TryParse(lines(0), Nothing))
                Assert.Equal({"Seconds,Pressure,Valve Pos,Set Point", "0.1,12.5,60,30", "0.2,12.5,60,30"}, lines.Skip(1))

                ' Closing the program with a text log open writes out its rows.
                FileName = LogPath("pressure-open.txt")
                main.TextToolStripMenuItem.PerformClick()
                LogRows(main, 1)
                ' Logging was stopped but the file was never closed from the menu, so this checks
                ' that closing the form writes the pending row.
                main.Close()
                Assert.Equal("0.1,12.5,60,30", File.ReadAllLines(FileName).Last())
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub LogColumnsFollowTheSetPointTimerAndTheUserCommand()
        Run(Sub()
                Dim main As frmMain = StartMain()
                ' Enabling the user command adds a User Cmd column filled from UserData. The other
                ' values stay 0 because this new form's data was never set.
                main.pData.UserCommandEnable = True
                main.pData.UserData = "7.5"
                FileName = LogPath("pressure-user.txt")
                main.TextToolStripMenuItem.PerformClick()
                LogRows(main, 1)
                main.CloseFileToolStripMenuItem.PerformClick()
                Assert.Equal({"Seconds,Pressure,Valve Pos,Set Point,User Cmd", "0.1,0,0,0,7.5"}, File.ReadAllLines(FileName).Skip(1))

                ' The set-point timer adds r Max, r Min, Proc Time and Range Time before User Cmd,
                ' so in the sheet these are columns 5 to 9.
                main.cboxSetPointTimer.Checked = True
                main.pData.rMax = 31
                main.pData.rMin = 29
                FileName = LogPath("pressure-both.xlsx")
                main.ExcelToolStripMenuItem.PerformClick()
                LogRows(main, 1)
                ' The path is kept in a local variable because the workbook is read from it only
                ' after Close, which is expected to have saved it.
                Dim saved As String = FileName
                main.Close()
                Using workbook As New XLWorkbook(saved)
                    Dim sheet As IXLWorksheet = workbook.Worksheet(1)
                    Assert.Equal({"r Max", "r Min", "Proc Time", "Range Time", "User Cmd"}, Enumerable.Range(5, 5).Select(Function(c) sheet.Cell(2, c).GetString()))
                    ' With no timer run, both times read 0, while r Max and r Min hold the limits
                    ' set above.
                    Assert.Equal({"31", "29", "0", "0", "7.5"}, Enumerable.Range(5, 5).Select(Function(c) sheet.Cell(3, c).GetString()))
                End Using
                Assert.Empty(Messages)
            End Sub)
    End Sub

End Class
