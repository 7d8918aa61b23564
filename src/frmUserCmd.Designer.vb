<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserCmd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkbx_UserCmd = New System.Windows.Forms.CheckBox()
        Me.chkbxUserCmdWrite = New System.Windows.Forms.CheckBox()
        Me.txt_APC_Res = New System.Windows.Forms.TextBox()
        Me.txt_APC_Cmd = New System.Windows.Forms.TextBox()
        Me.numDataStart = New System.Windows.Forms.NumericUpDown()
        Me.txtDisLabel = New System.Windows.Forms.TextBox()
        Me.HelpProviderHG = New System.Windows.Forms.HelpProvider()
        CType(Me.numDataStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProviderHG.SetHelpKeyword(Me.btnExit, "frmUserCmd.htm#btnExit")
        Me.HelpProviderHG.SetHelpNavigator(Me.btnExit, System.Windows.Forms.HelpNavigator.Topic)
        Me.btnExit.Location = New System.Drawing.Point(99, 308)
        Me.btnExit.Name = "btnExit"
        Me.HelpProviderHG.SetShowHelp(Me.btnExit, True)
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "OK"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "APC Command"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "APC Response"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Data Start Position"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Data Display Label:"
        '
        'chkbx_UserCmd
        '
        Me.chkbx_UserCmd.AutoSize = True
        Me.chkbx_UserCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderHG.SetHelpKeyword(Me.chkbx_UserCmd, "frmUserCmd.htm#chkbx_UserCmd")
        Me.HelpProviderHG.SetHelpNavigator(Me.chkbx_UserCmd, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkbx_UserCmd.Location = New System.Drawing.Point(31, 190)
        Me.chkbx_UserCmd.Name = "chkbx_UserCmd"
        Me.HelpProviderHG.SetShowHelp(Me.chkbx_UserCmd, True)
        Me.chkbx_UserCmd.Size = New System.Drawing.Size(153, 17)
        Me.chkbx_UserCmd.TabIndex = 5
        Me.chkbx_UserCmd.Text = "Enable User Command"
        Me.chkbx_UserCmd.UseVisualStyleBackColor = True
        '
        'chkbxUserCmdWrite
        '
        Me.chkbxUserCmdWrite.AutoSize = True
        Me.chkbxUserCmdWrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderHG.SetHelpKeyword(Me.chkbxUserCmdWrite, "frmUserCmd.htm#chkbxUserCmdWrite")
        Me.HelpProviderHG.SetHelpNavigator(Me.chkbxUserCmdWrite, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkbxUserCmdWrite.Location = New System.Drawing.Point(31, 229)
        Me.chkbxUserCmdWrite.Name = "chkbxUserCmdWrite"
        Me.HelpProviderHG.SetShowHelp(Me.chkbxUserCmdWrite, True)
        Me.chkbxUserCmdWrite.Size = New System.Drawing.Size(181, 17)
        Me.chkbxUserCmdWrite.TabIndex = 6
        Me.chkbxUserCmdWrite.Text = "Write User Data to Log File"
        Me.chkbxUserCmdWrite.UseVisualStyleBackColor = True
        '
        'txt_APC_Res
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.txt_APC_Res, "frmUserCmd.htm#Label2")
        Me.HelpProviderHG.SetHelpNavigator(Me.txt_APC_Res, System.Windows.Forms.HelpNavigator.Topic)
        Me.txt_APC_Res.Location = New System.Drawing.Point(135, 67)
        Me.txt_APC_Res.Name = "txt_APC_Res"
        Me.HelpProviderHG.SetShowHelp(Me.txt_APC_Res, True)
        Me.txt_APC_Res.Size = New System.Drawing.Size(66, 20)
        Me.txt_APC_Res.TabIndex = 7
        '
        'txt_APC_Cmd
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.txt_APC_Cmd, "frmUserCmd.htm#Label1")
        Me.HelpProviderHG.SetHelpNavigator(Me.txt_APC_Cmd, System.Windows.Forms.HelpNavigator.Topic)
        Me.txt_APC_Cmd.Location = New System.Drawing.Point(135, 28)
        Me.txt_APC_Cmd.Name = "txt_APC_Cmd"
        Me.HelpProviderHG.SetShowHelp(Me.txt_APC_Cmd, True)
        Me.txt_APC_Cmd.Size = New System.Drawing.Size(66, 20)
        Me.txt_APC_Cmd.TabIndex = 8
        '
        'numDataStart
        '
        Me.numDataStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderHG.SetHelpKeyword(Me.numDataStart, "frmUserCmd.htm#numDataStart")
        Me.HelpProviderHG.SetHelpNavigator(Me.numDataStart, System.Windows.Forms.HelpNavigator.Topic)
        Me.numDataStart.Location = New System.Drawing.Point(162, 102)
        Me.numDataStart.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.numDataStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDataStart.Name = "numDataStart"
        Me.HelpProviderHG.SetShowHelp(Me.numDataStart, True)
        Me.numDataStart.Size = New System.Drawing.Size(39, 26)
        Me.numDataStart.TabIndex = 9
        Me.numDataStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtDisLabel
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.txtDisLabel, "frmUserCmd.htm#Label4")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtDisLabel, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtDisLabel.Location = New System.Drawing.Point(153, 145)
        Me.txtDisLabel.MaxLength = 15
        Me.txtDisLabel.Name = "txtDisLabel"
        Me.HelpProviderHG.SetShowHelp(Me.txtDisLabel, True)
        Me.txtDisLabel.Size = New System.Drawing.Size(102, 20)
        Me.txtDisLabel.TabIndex = 10
        Me.txtDisLabel.Text = "123456789012345"
        '
        'HelpProviderHG
        '
        Me.HelpProviderHG.HelpNamespace = "PressureControl.chm"
        '
        'frmUserCmd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(284, 343)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtDisLabel)
        Me.Controls.Add(Me.numDataStart)
        Me.Controls.Add(Me.txt_APC_Cmd)
        Me.Controls.Add(Me.txt_APC_Res)
        Me.Controls.Add(Me.chkbxUserCmdWrite)
        Me.Controls.Add(Me.chkbx_UserCmd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProviderHG.SetHelpKeyword(Me, "frmUserCmd.htm")
        Me.HelpProviderHG.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "frmUserCmd"
        Me.HelpProviderHG.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Configureable Command"
        CType(Me.numDataStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkbx_UserCmd As System.Windows.Forms.CheckBox
    Friend WithEvents chkbxUserCmdWrite As System.Windows.Forms.CheckBox
    Friend WithEvents txt_APC_Res As System.Windows.Forms.TextBox
    Friend WithEvents txt_APC_Cmd As System.Windows.Forms.TextBox
    Friend WithEvents numDataStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDisLabel As System.Windows.Forms.TextBox
    Friend WithEvents HelpProviderHG As System.Windows.Forms.HelpProvider
End Class
