''' <summary>
''' Edits six user settings: a command, its response text, a data start number, a display label and
''' two on/off flags. Loading the form copies the stored values into the controls. The exit button
''' writes them back, converting the numeric value to Integer, then saves and reloads the settings
''' before closing.
''' </summary>
Public Class frmUserCmd

 
    Private Sub frmUserCmd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txt_APC_Cmd.Text = My.Settings.APCcmd
        txt_APC_Res.Text = My.Settings.APCresp
        numDataStart.Value = My.Settings.DataStart
        txtDisLabel.Text = My.Settings.DataLabel
        chkbx_UserCmd.Checked = My.Settings.UserCmdEnable
        chkbxUserCmdWrite.Checked = My.Settings.UserCmdLog

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
     
        My.Settings.APCcmd = txt_APC_Cmd.Text
        My.Settings.APCresp = txt_APC_Res.Text
        My.Settings.DataStart = CInt(numDataStart.Value)
        My.Settings.DataLabel = txtDisLabel.Text
        My.Settings.UserCmdEnable = chkbx_UserCmd.Checked
        My.Settings.UserCmdLog = chkbxUserCmdWrite.Checked
        My.Settings.Save()
        My.Settings.Reload()
        Me.Close()
    End Sub
End Class
