' Runs the main pressure-control window's startup, shutdown, layout and menu commands. Startup
' lists the serial ports, binds the readout labels to the shared PressureData object pData and
' resets its set-point and timing fields. The menu handlers drive a fixed order. Opening the
' serial port starts tmrPoll. Choosing Excel or Text creates the log target and enables Start Log
' File. Start/Stop toggles tmrFileWrite and pData.LogToFile. Close File, or closing the form,
' saves the workbook or closes the text writer. The spreadsheet state lives in the shared fields
' workbook, SheetNumber and Row, which the Excel and New Sheet handlers reset to a fresh sheet.
Imports Arction.LightningChartBasic

Imports ClosedXML.Excel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these arrays holds a single SeriesPoint. Clear Graph resets GraphPressure(0).X to 0,
    ''' which restarts the pressure trace at the left of the axis.
    ''' </summary>
    Dim GraphValve(0) As SeriesPoint
    Dim GraphPressure(0) As SeriesPoint
    Dim GraphSetPoint(0) As SeriesPoint
    Dim GraphMax(0) As SeriesPoint
    Dim GraphMin(0) As SeriesPoint
    Dim GraphOff(0) As SeriesPoint
    ' Declare a System.IO.StreamWriter variable.

    Dim sw As Stopwatch = New Stopwatch()
    Dim swProcTime As Stopwatch = New Stopwatch()
    Dim swProcRange As Stopwatch = New Stopwatch()
    '#      pSetPoints variable name is for the radio buttons
    '#                 The buttons are in order from left to right and top 
    '#                 to bottom including the Controlling button       
    Dim pSetPoints(14) As RadioButton
    '#      txtPSetPoint is are the fields for the setpoint values
    Dim txtPSetPoint(14) As TextBox
    ''' <summary>
    ''' In VB, Dim x(10) gives indices 0 through 10, so each of these three arrays has eleven slots.
    ''' pSetPoints and txtPSetPoint, declared with 14, have fifteen.
    ''' </summary>
    Dim txtARcmd(10) As TextBox
    Dim txtARtime(10) As TextBox
    Dim lblAR(10) As Label

    ''' <summary>
    ''' pData is the one data source for the label bindings, and it carries log, set-point and
    ''' user-command state between the handlers in this form.
    ''' </summary>
    Public WithEvents pData As New PressureData

    ''' <summary>
    ''' The bindings are kept as WithEvents fields so the Format handlers below can attach to them
    ''' once AddBindings assigns them.
    ''' </summary>
    Private WithEvents PressureBinding As Binding
    Private WithEvents ValveBinding As Binding
    Private WithEvents MessageBinding As Binding
    Private WithEvents UserCmdBinding As Binding

    ''' <summary>
    ''' Runs its setup steps in order, and any exception stops the remaining steps and only shows a
    ''' message. GetComPorts runs first. Selecting the saved port there raises SelectedIndexChanged,
    ''' and a few lines later PortName is set from My.Settings.Port1 again, even if that port is no
    ''' longer listed.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Get the com ports that are avaiable and provide
            '# information banner for not com ports being detected
            GetComPorts()

            ' Logging cannot start until a file type is picked from the Excel or Text menu, which
            ' re-enables this item.
            StartLogFileToolStripMenuItem.Enabled = False
            ResizeForm()
            AddBindings()
            ' With NewLine set to a carriage return alone, SerialPort ReadLine and WriteLine use
            ' CR as the line terminator.
            SerialPort1.NewLine = vbCr
            spArrays()
            ' Setting point off so no Controlling is enabled when program starts
            pData.Graph_SetPoint = False
            ' Initialize the serial port selection
            SerialPort1.PortName = My.Settings.Port1
            ' Load the slider bar values for Set Point
            lblScrlValue.Text = vscrbSetPoint.Value
            ' Set the Set Point range; starts at 0% close valve
            ' setpointRange is bound to displaying on the form
            pData.setpointRange = vscrbSetPoint.Value
            ' Store Set Point timer values in main form
            ' tmrBit value is set in frmProcTimer
            tmrSetPoint.Interval = My.Settings.SetPtTimer
            ' Setting the range cycle test values to zero
            ' The values are stored in pData so they can be passed
            ' to the autorun runControlProc form
            pData.rMax = 0
            pData.rMin = 0
            ' ProcTime and RangeTime are held as strings, so they are reset to the text "0" rather
            ' than a number.
            pData.ProcTime = "0"
            pData.RangeTime = "0"
            ' Both help namespaces point at the same local compiled help file. The Help menu item
            ' opens the one stored on HelpProvider1.
            HTMLHelpClass.HelpNamespace = HTMLHelpClass.GetLocalHelpFileName("PressureControl.chm")
            HelpProvider1.HelpNamespace = HTMLHelpClass.GetLocalHelpFileName("PressureControl.chm")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Form Load")
        End Try

    End Sub

    ''' <summary>
    ''' InitializeChart runs after InitializeComponent because it works on the chart control the
    ''' designer creates. If either call fails, a message is shown and construction still completes.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            InitializeChart()
            ' Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            MessageBox.Show(ex.Message, "New")
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The poll timer stops first so no new command is queued or sent, the
    ''' transmit queue is emptied, and then the port closes. tmrFileWrite stops before the log is
    ''' saved so no row is added while the file is being written.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            tmrPoll.Enabled = False

            pData.TxQueue.Clear()

            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            If tmrFileWrite.Enabled Then
                tmrFileWrite.Enabled = False
            End If

            ' The workbook lives only in memory until SaveAs, so closing the form with a
            ' spreadsheet log open is what writes it to disk. A text log's writer is closed, which
            ' writes out its buffered rows.
            If pData.IsExcelFile Then
                workbook.SaveAs(pData.LogFileName)
            ElseIf objWriter IsNot Nothing Then
                objWriter.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Form Closing")
        End Try

    End Sub

    ''' <summary>
    ''' Centres the set-point and auto-run panels horizontally at the terminal panel's height. For
    ''' example, a 1200-wide form and a 400-wide panel give X = 600 - 200 = 400. The Double results
    ''' are converted implicitly to Integer.
    ''' </summary>
    Private Sub ResizeForm()

        pnlSetPoints.Location = New Point(Me.Width / 2 - pnlSetPoints.Width / 2, pnlTerminal.Location.Y)
        pnlAutoRun.Location = New Point(Me.Width / 2 - pnlAutoRun.Width / 2, pnlTerminal.Location.Y)
        ' Keeps the status strip slightly narrower than the form, for example 1206 / 1.005 = 1200.
        StatusStrip1.Width = Me.Width / 1.005

    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ResizeForm()
    End Sub

    ''' <summary>
    ''' Picks one of two layouts by form width. Above 1100 pixels the chart scales with the form.
    ''' For example, an 1200 x 800 form gives a chart about 1183 x 727 and panels at Y = 800 / 1.65,
    ''' about 485. Otherwise the chart is fixed at 999 wide and the panels sit at Height / 1.75.
    ''' </summary>
    Private Sub SetSize()
        Try
            SplitContainer1.Location = New Point(System.Convert.ToInt32(Me.Width / 2 - SplitContainer1.Width / 2))

            If Me.Width > 1100 Then
                ' BeginUpdate and EndUpdate bracket the size change so the chart applies width and
                ' height as one update.
                LightningChartBasic1.BeginUpdate()
                LightningChartBasic1.Width = Me.Width / 1.014
                LightningChartBasic1.Height = Me.Height / 1.1
                LightningChartBasic1.EndUpdate()

                pnlCommand.Location = New Point(60, Me.Height / 1.65)
                pnlSetPointTimer.Location = New Point(60, Me.Height / 1.4)
                pnlSetPoints.Location = New Point(Me.Width / 2 - pnlSetPoints.Width / 2, Me.Height / 1.65)
                pnlTerminal.Location = New Point(Me.Width - 60 - pnlTerminal.Width, Me.Height / 1.65)
            Else
                LightningChartBasic1.BeginUpdate()
                LightningChartBasic1.Width = 999
                LightningChartBasic1.Height = Me.Height / 1.1
                LightningChartBasic1.EndUpdate()

                pnlCommand.Location = New Point(60, Me.Height / 1.75)
                pnlSetPointTimer.Location = New Point(60, Me.Height / 1.5)
                pnlSetPoints.Location = New Point(Me.Width / 2 - pnlSetPoints.Width / 2, Me.Height / 1.75)
                pnlTerminal.Location = New Point(Me.Width - 40 - pnlTerminal.Width, Me.Height / 1.75)
            End If

            ' The final placement centres the split container horizontally and pins it to the top
            ' of the form.
            SplitContainer1.Location = New Point(System.Convert.ToInt32(Me.Width / 2 - SplitContainer1.Width / 2), 0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Set Size")
        End Try

    End Sub

    ''' <summary>
    ''' The "##0.00" pattern always shows two decimals and at least one integer digit, so 5.5
    ''' displays as "5.50" and 0.123 as "0.12". The valve handler below uses the same pattern.
    ''' </summary>
    Private Sub PressureBinding_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs) Handles _
                    PressureBinding.Format
        e.Value = Format(e.Value, "##0.00")
    End Sub

    Private Sub ValveBinding_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs) Handles _
                    ValveBinding.Format
        e.Value = Format(e.Value, "##0.00")
    End Sub

    ''' <summary>
    ''' Each binding ties a control's Text to a pData property by name. Only the pressure and valve
    ''' bindings have Format handlers; the message and user-data text show unformatted.
    ''' </summary>
    Private Sub AddBindings()
        Try
            PressureBinding = New Binding("Text", pData, "Pressure")
            lblPressure.DataBindings.Add(PressureBinding)
            ValveBinding = New Binding("Text", pData, "ValveAngle")
            lblValvePosition.DataBindings.Add(ValveBinding)
            MessageBinding = New Binding("Text", pData, "eMessage")
            txtTerminal.DataBindings.Add(MessageBinding)
            UserCmdBinding = New Binding("Text", pData, "UserData")
            lblUserData.DataBindings.Add(UserCmdBinding)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Bindings")
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    ExitToolStripMenuItem.Click
        ' Application.Exit still raises FormClosing, so an open log is saved and the port closed
        ' on this path too.
        Application.Exit()
    End Sub

    Private Sub GraphFastToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    GraphFastToolStripMenuItem.Click
        ' A 94 ms graph tick gives the fast view and 990 ms the slow one. Each speed item unchecks
        ' the other so only one shows as selected, and the X-axis title changes to match.
        tmrGraphSpeed.Interval = 94
        GraphSlowToolStripMenuItem.Checked = False
        LightningChartBasic1.XAxis.Title.Text = "Seconds"
    End Sub

    Private Sub GraphSlowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    GraphSlowToolStripMenuItem.Click
        tmrGraphSpeed.Interval = 990
        GraphFastToolStripMenuItem.Checked = False
        LightningChartBasic1.XAxis.Title.Text = "10 Seconds / div"
    End Sub

    Private Sub cboxPorts_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboxPorts.SelectedIndexChanged
        Try
            ' SerialPort refuses a new PortName while the port is open, so a selection made then
            ' raises an error that is caught and shown.
            SerialPort1.PortName = cboxPorts.SelectedItem
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Select Com Port")
        End Try
    End Sub

    ''' <summary>
    ''' The two baud items are mutually exclusive checks. They are disabled while the port is open,
    ''' so the rate is picked before opening.
    ''' </summary>
    Private Sub set_BAUD9600_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles set_BAUD9600.Click
        SerialPort1.BaudRate = 9600
        set_BAUD9600.Checked = True
        set_BAUD115200.Checked = False
    End Sub

    Private Sub set_BAUD115200_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles set_BAUD115200.Click
        SerialPort1.BaudRate = 115200
        set_BAUD115200.Checked = True
        set_BAUD9600.Checked = False
    End Sub

    ''' <summary>
    ''' Acts as a toggle. When the port is open, polling stops before the close so tmrPoll does not
    ''' use a closed port. Otherwise Open runs first, so the UI changes, the started poll timer and
    ''' the saved port name happen only if the open succeeds. Green text offers Open and red offers
    ''' Close.
    ''' </summary>
    Private Sub SerialPortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    SerialPortToolStripMenuItem.Click
        Try
            If SerialPort1.IsOpen Then
                tmrPoll.Enabled = False
                SerialPort1.Close()
                SerialPortToolStripMenuItem.ForeColor = Color.Green
                SerialPortToolStripMenuItem.Text = "Open Serial Port"
                ToolStripStatusLabel1.Text = "Serial Port Closed"
                set_BAUD9600.Enabled = True
                set_BAUD115200.Enabled = True
                ToolStripStatusLabel_Tx.BackColor = Color.Gray
                ToolStripStatusLabel_Rx.BackColor = Color.Gray
                Exit Sub
            End If

            SerialPort1.Open()
            SerialPortToolStripMenuItem.ForeColor = Color.Red
            SerialPortToolStripMenuItem.Text = "Close Serial Port"
            ToolStripStatusLabel1.Text = SerialPort1.PortName + " Open"
            tmrPoll.Enabled = True
            set_BAUD9600.Enabled = False
            set_BAUD115200.Enabled = False
            My.Settings.Port1 = SerialPort1.PortName
            ToolStripStatusLabel_Tx.BackColor = Color.ForestGreen
            ToolStripStatusLabel_Rx.BackColor = Color.ForestGreen

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Open Port")
        End Try
    End Sub

    Private Sub ProcessTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    ProcessTimerToolStripMenuItem.Click
        ' The process-timer dialog is modal, so the main form waits until it closes.
        frmProcTimer.ShowDialog()
    End Sub

    Private Sub UserCommandToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    UserCommandToolStripMenuItem.Click

        ' The modal dialog may change the user-command settings, so they are read only after it
        ' returns. The command, response, data position and label are copied to pData only when
        ' enabled, while the enable flag itself is always copied.
        frmUserCmd.ShowDialog()

        Try
            If My.Settings.UserCmdEnable = True Then
                pnlUserCmd.Visible = True
                pnlUserCmd.Enabled = True
                pData.UserCommand = My.Settings.APCcmd
                pData.UserResponse = My.Settings.APCresp
                pData.DataPosition = My.Settings.DataStart
                lblUserLabel.Text = My.Settings.DataLabel
            Else
                pnlUserCmd.Visible = False
                pnlUserCmd.Enabled = False
            End If
            pData.UserCommandEnable = My.Settings.UserCmdEnable
        Catch ex As Exception
            MessageBox.Show(ex.Message, "User Command")
        End Try

    End Sub

    ''' <summary>
    ''' Stops the write timer before saving, then either writes the whole in-memory workbook or
    ''' flushes and releases the text writer. Start Log is disabled and the file-type menu
    ''' re-enabled, so a new file must be chosen before logging again.
    ''' </summary>
    Private Sub CloseFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    CloseFileToolStripMenuItem.Click
        Try

            If tmrFileWrite.Enabled Then
                tmrFileWrite.Enabled = False
            End If

            If pData.IsExcelFile Then
                workbook.SaveAs(pData.LogFileName)
            Else
                objWriter.Close()
                objWriter.Dispose()
            End If

            ToolStripStatusLabel2.ForeColor = Color.Black
            StartLogFileToolStripMenuItem.Text = "Start Log File"
            StartLogFileToolStripMenuItem.Enabled = False
            CloseFileToolStripMenuItem.Enabled = False
            FileTypeToolStripMenuItem.Enabled = True
            ToolStripStatusLabel2.Text = "Log File Closed"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Close Log File")
        End Try
    End Sub

    ''' <summary>
    ''' Only records the file name and builds a new in-memory workbook here; nothing reaches disk
    ''' until Close File or form closing calls SaveAs.
    ''' </summary>
    Private Sub ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcelToolStripMenuItem.Click
        Try
            TextToolStripMenuItem.Checked = False
            SaveFileDialog1.Title = "Start a Open Office Calc File"
            SaveFileDialog1.Filter = "Calc Worksheet File|*.xlsx"
            SaveFileDialog1.FileName = ""
            ' Any result other than OK unchecks the menu item and leaves the current log state
            ' alone.
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                pData.LogFileName = SaveFileDialog1.FileName
                ToolStripStatusLabel2.Text = "Log File: " & SaveFileDialog1.FileName
                StartLogFileToolStripMenuItem.Enabled = True
                pData.IsExcelFile = True
                FileTypeToolStripMenuItem.Enabled = False
                CloseFileToolStripMenuItem.Enabled = True

                pData.LogFileName = SaveFileDialog1.FileName

                ' reset the Excel page number and data array position
                workbook = New XLWorkbook()
                SheetNumber = 0
                Row = 3
                ' With SheetNumber 0 the first sheet is named "Sheet 1". The bold range A2:I2
                ' covers all nine possible header columns.
                Dim ws As IXLWorksheet = workbook.Worksheets.Add("Sheet " & (SheetNumber + 1))
                Dim r1 As IXLRange = ws.Range("A2:I2")

                ' select the header cell
                r1.Style.Font.SetBold()

                ' select Column A and format the number
                ws.Column("A").Style.NumberFormat.SetFormat("0.0")

                ' Add the date
                ws.Cell(1, 1).Style.NumberFormat.NumberFormatId = XLPredefinedFormat.DateTime.DayMonthAbbrYear2WithDashes
                ' The date goes in A1 with a day-month-year date format, and the time of day goes
                ' beside it in B1.
                ws.Cell(1, 1).Value = DateTime.Now.Date

                ' Add the time
                ws.Cell(1, 2).Value = DateTime.Now.TimeOfDay

                ws.Cell(2, 1).Value = "Seconds"
                ws.Cell(2, 2).Value = "Pressure"
                ws.Cell(2, 3).Value = "Valve Pos"
                ws.Cell(2, 4).Value = "Set Point"

                ' Need to add the columns if the Settings are enabled
                If pData.SetPointTimerEnabled = True Then
                    ws.Cell(2, 5).Value = "r Max"
                    ws.Cell(2, 6).Value = "r Min"
                    ws.Cell(2, 7).Value = "Proc Time"
                    ws.Cell(2, 8).Value = "Range Time"
                    If pData.UserCommandEnable = True Then
                        ws.Cell(2, 9).Value = "User Cmd"
                    End If
                Else

                    If pData.UserCommandEnable = True Then
                        ws.Cell(2, 5).Value = "User Cmd"
                    End If

                End If
            Else
                ExcelToolStripMenuItem.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calc File")
        End Try
    End Sub

    ''' <summary>
    ''' SheetNumber is incremented before the limit check, so sheets "Sheet 2" through "Sheet 21"
    ''' can be added. The 21st request is refused, and later requests keep being refused. Row is
    ''' reset to 3 so data starts under the new headers.
    ''' </summary>
    Private Sub NewSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSheetToolStripMenuItem.Click
        Try
            SheetNumber = SheetNumber + 1
            If SheetNumber >= 21 Then
                MsgBox("Maximum number of sheets reached.  Close file and start a new file")
                Exit Sub
            End If

            ' Add a worksheet
            Dim ws As IXLWorksheet = workbook.Worksheets.Add("Sheet " & (SheetNumber + 1))
            Dim r1 As IXLRange = ws.Range("A2:I2")
            Row = 3

            ' select the header cell
            r1.Style.Font.SetBold()

            ' select Column A and format the number
            ws.Column("A").Style.NumberFormat.SetFormat("0.0")

            ' Add the date
            ws.Cell(1, 1).Style.NumberFormat.NumberFormatId = XLPredefinedFormat.DateTime.DayMonthAbbrYear2WithDashes
            ws.Cell(1, 1).Value = DateTime.Now.Date

            ' Add the time
            ws.Cell(1, 2).Value = DateTime.Now.TimeOfDay

            ws.Cell(2, 1).Value = "Seconds"
            ws.Cell(2, 2).Value = "Pressure"
            ws.Cell(2, 3).Value = "Valve Pos"
            ws.Cell(2, 4).Value = "Set Point"

            ' Need to add the columns if the Settings are enabled
            If pData.SetPointTimerEnabled = True Then
                ws.Cell(2, 5).Value = "r Max"
                ws.Cell(2, 6).Value = "r Min"
                ws.Cell(2, 7).Value = "Proc Time"
                ws.Cell(2, 8).Value = "Range Time"
                If pData.UserCommandEnable = True Then
                    ws.Cell(2, 9).Value = "User Cmd"
                End If
            Else
                If pData.UserCommandEnable = True Then
                    ws.Cell(2, 5).Value = "User Cmd"
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Calc Sheet")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the spreadsheet path, the file is created and opened as soon as the dialog returns
    ''' OK. Its first line is the current date and time, and its second is the comma-separated
    ''' header.
    ''' </summary>
    Private Sub TextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    TextToolStripMenuItem.Click
        Try
            ExcelToolStripMenuItem.Checked = False
            SaveFileDialog1.Title = "Start a Text Log File"
            SaveFileDialog1.Filter = "Text File|*.txt"
            SaveFileDialog1.FileName = ""
            SaveFileDialog1.InitialDirectory = My.Settings.LastDirectory

            If SaveFileDialog1.ShowDialog = DialogResult.OK Then

                ' The StreamWriter is opened on the chosen path, which replaces any existing file
                ' of that name.
                objWriter = New System.IO.StreamWriter(SaveFileDialog1.FileName)
                objWriter.Write(DateTime.Now & vbCrLf)
                ' The folder is remembered so later text-log and graph-save dialogs open there.
                My.Settings.LastDirectory = IO.Path.GetDirectoryName(SaveFileDialog1.FileName)

                ' Add the header names
                objWriter.Write("Seconds,Pressure,Valve Pos,Set Point")

                ' With both flags on, the header reads "Seconds,Pressure,Valve Pos,Set
                ' Point,rMax,rMin,Proc Time,Range Time,User Cmd". With only the user command on,
                ' User Cmd follows Set Point.
                If pData.SetPointTimerEnabled = True Then
                    objWriter.Write(",rMax,rMin,Proc Time,Range Time")
                    If pData.UserCommandEnable = True Then
                        objWriter.Write(",User Cmd")
                    End If
                Else
                    If pData.UserCommandEnable = True Then
                        objWriter.Write(",User Cmd")
                    End If
                End If

                objWriter.Write(vbCrLf)

                ToolStripStatusLabel2.Text = "Log File: " & SaveFileDialog1.FileName
                StartLogFileToolStripMenuItem.Enabled = True
                CloseFileToolStripMenuItem.Enabled = True
                pData.IsExcelFile = False
                FileTypeToolStripMenuItem.Enabled = False
            Else
                TextToolStripMenuItem.Checked = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Open Text Log File")
        End Try
    End Sub

    ''' <summary>
    ''' Toggles logging by the state of tmrFileWrite. Each start resets FileTime to 0. Stopping
    ''' leaves the file open so logging can be resumed, and for a spreadsheet it enables New Sheet
    ''' so the next run can go on a fresh sheet.
    ''' </summary>
    Private Sub StartLogFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    StartLogFileToolStripMenuItem.Click
        Try
            ' This watch sets the start time for when log data is recorded
            ' It effects the pData.Elapsedime value
            If tmrFileWrite.Enabled = False Then
                pData.LogToFile = True
                FileTime = 0
                tmrFileWrite.Enabled = True
                ToolStripStatusLabel2.ForeColor = Color.Green
                StartLogFileToolStripMenuItem.ForeColor = Color.Red
                StartLogFileToolStripMenuItem.Text = "Stop Log File"
            Else
                tmrFileWrite.Enabled = False
                pData.LogToFile = False
                StartLogFileToolStripMenuItem.ForeColor = Color.Green
                ToolStripStatusLabel2.ForeColor = Color.Red
                StartLogFileToolStripMenuItem.Text = "Start Log File"
                If pData.IsExcelFile Then
                    NewSheetToolStripMenuItem.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Log File")
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the graph timer. Stopping also stops the sw stopwatch, so its elapsed time holds
    ''' while the graph is paused.
    ''' </summary>
    Private Sub StartGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    StartGraphToolStripMenuItem.Click
        Try
            If tmrGraphSpeed.Enabled Then
                tmrGraphSpeed.Enabled = False
                sw.Stop()
                StartGraphToolStripMenuItem.ForeColor = Color.Green
                StartGraphToolStripMenuItem.Text = "Start Graph"
            Else
                tmrGraphSpeed.Enabled = True
                StartGraphToolStripMenuItem.ForeColor = Color.Red
                StartGraphToolStripMenuItem.Text = "Stop Graph"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Start Graph")
        End Try
    End Sub

    Private Sub ClearGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    ClearGraphToolStripMenuItem.Click

        Try
            ' Empties the five point-line series, indices 0 through 4, then resets the X counter
            ' and axis so plotting restarts on a 0 to 20 view with band 0 hidden.
            LightningChartBasic1.PointLineSeries(0).Clear()
            LightningChartBasic1.PointLineSeries(1).Clear()
            LightningChartBasic1.PointLineSeries(2).Clear()
            LightningChartBasic1.PointLineSeries(3).Clear()
            LightningChartBasic1.PointLineSeries(4).Clear()
            GraphPressure(0).X = 0
            LightningChartBasic1.XAxis.ScrollPosition = 0
            LightningChartBasic1.XAxis.Maximum = 20
            LightningChartBasic1.XAxis.Minimum = 0
            LightningChartBasic1.Bands(0).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Clear Graph")
        End Try

    End Sub

    Private Sub SaveGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    SaveGraphToolStripMenuItem.Click
        Try
            SaveFileDialog1.Title = "Save Graph to JPEG File"
            SaveFileDialog1.Filter = "JPEG Files (*.jpg)|*.jpg"
            SaveFileDialog1.FileName = ""
            SaveFileDialog1.InitialDirectory = My.Settings.LastDirectory
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' The chart control writes the image to the chosen path. A cancelled dialog saves
                ' nothing.
                LightningChartBasic1.SaveToFile(SaveFileDialog1.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Graph Save")
        End Try
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Opens the help file whose path the form load stored on HelpProvider1.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    ''' <summary>
    ''' Rebuilds the port list from the ports the system reports, and reselects the saved port if it
    ''' is still present.
    ''' </summary>
    Private Sub GetComPorts()

        Dim i As Integer
        Dim sPorts As String

        Try
            ' i starts at -1 and counts up once per port, so it stays -1 only when no port was
            ' found. Two ports, for example, leave it at 1.
            i = -1
            ' Clear the ComboBox

            cboxPorts.Items.Clear()

            For Each sPorts In My.Computer.Ports.SerialPortNames
                cboxPorts.Items.Add(sPorts)
                i = i + 1
            Next sPorts

            ' Check to see if the settings com port is active to set it in the combox4
            If cboxPorts.Items.Contains(My.Settings.Port1) Then
                'set index to that item
                cboxPorts.SelectedItem = My.Settings.Port1
            End If

            ' An empty port list only raises a warning; the form still loads with no port selected
            ' in the list.
            If i = -1 Then
                MsgBox("No Serial Port Found", MsgBoxStyle.Critical, "Pressure Control")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Com Ports")
        End Try
    End Sub

End Class
