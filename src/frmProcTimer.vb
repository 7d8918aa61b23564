''' <summary>
''' Edits the process time and process range settings and applies the time to the main form's
''' setpoint timer. Process time is shown in seconds but stored in SetPtTimer as milliseconds.
''' Checking the default box fills in 5 seconds and 2.5 and saves them at once. OK checks the time,
''' saves both values, sets tmrSetPoint.Interval, then closes. Both boxes filter keystrokes so that
''' only numbers are typed in.
''' </summary>
Public Class frmProcTimer

    Private Sub frmProcTimer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        My.Settings.Reload()

        If ckbDefault.Checked = True Then

            'Default Values
            txtProcTime.Text = "5.0"
            txtProcRange.Text = "2.5"
            txtProcTime.Enabled = False
            txtProcRange.Enabled = False

        Else

            'Read value from Settings, convert to seconds
            txtProcTime.Enabled = True
            txtProcRange.Enabled = True
            ' SetPtTimer holds milliseconds, and / gives a Double, so a stored 2500 shows as 2.5.
            txtProcTime.Text = My.Settings.SetPtTimer / 1000
            txtProcRange.Text = My.Settings.ProcRange

        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' Val reads the seconds with their fraction, so 2.5 is saved as 2500 ms. Empty text or a
        ' lone decimal point reads as 0 and is refused.
        If CInt(Val(txtProcTime.Text) * 1000) = 0 Then
            MsgBox("Process Time must be Greater than 0", MsgBoxStyle.Critical, "Zero Time Input")
            Exit Sub
        Else
            'convert seconds to milliseconds and save to settings
            My.Settings.SetPtTimer = CInt(Val(txtProcTime.Text) * 1000)
            ' Unlike the time, the range is not checked, so an empty range box is saved as 0.
            My.Settings.ProcRange = Val(txtProcRange.Text)
            My.Settings.Save()
            My.Settings.Reload()
        End If

        'update tmrSetpoint
        frmMain.tmrSetPoint.Interval = My.Settings.SetPtTimer

        Me.Close()

    End Sub

    Private Sub ckbDefault_CheckedChanged(sender As Object, e As EventArgs) Handles ckbDefault.CheckedChanged

        If ckbDefault.Checked = True Then
            'Use default values

            txtProcTime.Text = "5"
            txtProcRange.Text = "2.5"
            txtProcTime.Enabled = False
            txtProcRange.Enabled = False

            ' These defaults are saved when the box is checked, even if OK is never pressed.
            My.Settings.SetPtTimer = 5000
            My.Settings.ProcRange = 2.5
            My.Settings.Save()
            My.Settings.Reload()

        Else
            'Use values from Settings

            My.Settings.Reload()
            txtProcTime.Enabled = True
            txtProcRange.Enabled = True
            txtProcTime.Text = My.Settings.SetPtTimer / 1000
            txtProcRange.Text = My.Settings.ProcRange

        End If

    End Sub

    Private Sub txtProcTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProcTime.KeyPress
        ' Accepts digits and control keys such as Backspace; a decimal point is accepted only
        ' while the text has none, so "." typed into "2.5" is dropped.
        If (Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) And
                 Not (e.KeyChar = "." And
                 txtProcTime.Text.IndexOf(".") < 0)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtProcRange_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtProcRange.KeyPress
        ' Same keystroke rule as the process time box.
        If (Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) And
                 Not (e.KeyChar = "." And
                 txtProcRange.Text.IndexOf(".") < 0)) Then
            e.Handled = True
        End If
    End Sub

End Class
