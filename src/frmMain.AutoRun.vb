Imports ClosedXML.Excel
Imports System.IO.Ports
Imports System.Threading
Imports System.Timers
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "AutoRun Variables and Methods"

    '*** When the MenuStrip1 option for AutoRun mode is selected
    '    enable the AutoRun panel on the Setup Tab and disable the setpoint panel,
    '    this way the Setpoint panel is locked out while in Autorun mode
    Private Sub AutoRunToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoRunToolStripMenuItem.Click

        Try
            ' Clears any step highlight left from an earlier run, whichever way the mode is
            ' switched.
            SetLabelBackColor()

            If AutoRunToolStripMenuItem.Checked = True Then
                pnlAutoRun.Enabled = True
                pnlAutoRun.Visible = True
                pnlSetPoints.Enabled = False
                pnlSetPoints.Visible = False
            Else
                ' Stopping the timer here keeps commands from being queued after the setpoint
                ' panel is back.
                tmrAutoRun.Enabled = False
                btnARstart.Text = "Start Auto Run"
                pnlAutoRun.Enabled = False
                pnlAutoRun.Visible = False
                pnlSetPoints.Enabled = True
                pnlSetPoints.Visible = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Auto Run Selected")
        End Try

    End Sub

    '*** Start or Stop the Autorun timer and set the variables required
    '    to track the number of sets and run in continuous loop if configured
    Private Sub btnARstart_Click(sender As Object, e As EventArgs) Handles btnARstart.Click
        Try
            ' With an empty first command, the button starts nothing but still stops a running
            ' timer.
            If txtARcmd1.Text = "" And tmrAutoRun.Enabled = False Then Exit Sub

            'If the timer is enabled then button function is to disable and reset, 
            'otherwise the button is to enable the timer
            If tmrAutoRun.Enabled Then
                tmrAutoRun.Enabled = False
                btnARstart.Text = "Start Auto Run"
            Else
                pData.ARstep = 1
                pData.ARcount = 0
                ' ARcount is the number of filled boxes before the first empty one. For example,
                ' boxes 1 to 3 filled and box 4 empty gives 3, and later boxes are ignored.
                For i = 1 To 10
                    If txtARcmd(i).Text = "" Then
                        pData.ARcount = i - 1
                        Exit For
                    Else
                        pData.ARcount = i
                    End If
                Next i
                ' The first command goes out 1000 ms after start. Later waits come from the step
                ' time boxes.
                tmrAutoRun.Interval = 1000
                btnARstart.Text = "Stop Auto Run"
                tmrAutoRun.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Auto Run Start")
        End Try

    End Sub

    '*** Set flag if the AutoRun is set to loop continuously
    Private Sub chkbxAutoRunLoop_CheckedChanged(sender As Object, e As EventArgs) Handles chkbxAutoRunLoop.CheckedChanged
        If chkbxAutoRunLoop.Checked = True Then
            pData.ARcontinuos = True
        Else
            pData.ARcontinuos = False
        End If
    End Sub

    '*** Reset the background colors of the AutoRun labels
    Private Sub SetLabelBackColor()
        For idx As Integer = 1 To 10
            lblAR(idx).BackColor = Color.LightGray
        Next idx
    End Sub

    '*** Transmit the User entered command to the serial port and then
    '    increment or reset the timer and step number
    Private Sub tmrAutoRun_Tick(sender As Object, e As EventArgs) Handles tmrAutoRun.Tick

        Try

            SetLabelBackColor()

            ' Last step. After it, a looping run waits for this step's time before starting over.
            If pData.ARstep = pData.ARcount Then
                lblAR(pData.ARstep).BackColor = Color.Coral
                pData.TxQueue.Enqueue(txtARcmd(pData.ARstep).Text)
                If pData.ARcontinuos Then
                    tmrAutoRun.Interval = txtARtime(pData.ARstep).Text
                    pData.ARstep = 1
                Else
                    tmrAutoRun.Enabled = False
                    btnARstart.Text = "Start Auto Run"
                End If
            Else
                lblAR(pData.ARstep).BackColor = Color.Coral
                pData.TxQueue.Enqueue(txtARcmd(pData.ARstep).Text)
                ' Each step's time box is the wait in milliseconds after its command. It must be a
                ' whole number above zero, or this throws after the command is queued and before
                ' the step advances, and the run stops.
                tmrAutoRun.Interval = txtARtime(pData.ARstep).Text
                pData.ARstep = pData.ARstep + 1
            End If

        Catch ex As Exception
            tmrAutoRun.Enabled = False
            btnARstart.Text = "Start Auto Run"
            MessageBox.Show(ex.Message, "Auto Run Timer")
        End Try

    End Sub

#End Region

#Region "Status Bar Serial LED updates"

    Delegate Sub SetLED(ByVal LEDcolor As Color)

    Private Sub SetRxLED(ByVal LEDcolor As Color)

        ' Controls may only be changed on the thread that created them, so calls from another
        ' thread are passed to the UI thread.
        If Me.StatusStrip1.InvokeRequired Then

            Dim d As New SetLED(AddressOf SetRxLED)
            Me.StatusStrip1.Invoke(d, New Object() {LEDcolor})

        Else

            Me.ToolStripStatusLabel_Rx.BackColor = LEDcolor

        End If

    End Sub

    Private Sub tmrSerialLED_Tick(sender As Object, e As EventArgs) Handles tmrSerialLED.Tick

        ' Both lights are set on every tick, so a color set by SetRxLED lasts only until the next
        ' tick.
        If Me.SerialPort1.IsOpen = True Then
            Me.ToolStripStatusLabel_Tx.BackColor = Color.ForestGreen
            Me.ToolStripStatusLabel_Rx.BackColor = Color.ForestGreen
        Else
            Me.ToolStripStatusLabel_Tx.BackColor = Color.Gray
            Me.ToolStripStatusLabel_Rx.BackColor = Color.Gray
        End If

    End Sub

#End Region

End Class
