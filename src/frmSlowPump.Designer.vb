<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlowPump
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
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInterval = New System.Windows.Forms.TextBox
        Me.txtPumpDown = New System.Windows.Forms.TextBox
        Me.txtEndPressure = New System.Windows.Forms.TextBox
        Me.txtStartPressure = New System.Windows.Forms.TextBox
        Me.HelpProviderHG = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.btnOK, "frmSlowPump.htm#btnOK")
        Me.HelpProviderHG.SetHelpNavigator(Me.btnOK, System.Windows.Forms.HelpNavigator.Topic)
        Me.btnOK.Location = New System.Drawing.Point(100, 216)
        Me.btnOK.Name = "btnOK"
        Me.HelpProviderHG.SetShowHelp(Me.btnOK, True)
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Starting Pressure (%FS):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ending Pressure (%FS):"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Pump Down (seconds):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(61, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Interval (msec):"
        '
        'txtInterval
        '
        Me.txtInterval.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PumpInterval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpProviderHG.SetHelpKeyword(Me.txtInterval, "frmSlowPump.htm#Label4")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtInterval, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtInterval.Location = New System.Drawing.Point(158, 150)
        Me.txtInterval.Name = "txtInterval"
        Me.HelpProviderHG.SetShowHelp(Me.txtInterval, True)
        Me.txtInterval.Size = New System.Drawing.Size(65, 20)
        Me.txtInterval.TabIndex = 8
        Me.txtInterval.Text = My.MySettings.Default.PumpInterval
        Me.txtInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInterval.WordWrap = False
        '
        'txtPumpDown
        '
        Me.txtPumpDown.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PumpDownTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpProviderHG.SetHelpKeyword(Me.txtPumpDown, "frmSlowPump.htm#Label3")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtPumpDown, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtPumpDown.Location = New System.Drawing.Point(158, 106)
        Me.txtPumpDown.Name = "txtPumpDown"
        Me.HelpProviderHG.SetShowHelp(Me.txtPumpDown, True)
        Me.txtPumpDown.Size = New System.Drawing.Size(65, 20)
        Me.txtPumpDown.TabIndex = 7
        Me.txtPumpDown.Text = My.MySettings.Default.PumpDownTime
        Me.txtPumpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPumpDown.WordWrap = False
        '
        'txtEndPressure
        '
        Me.txtEndPressure.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "EndPressure", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpProviderHG.SetHelpKeyword(Me.txtEndPressure, "frmSlowPump.htm#Label2")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtEndPressure, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtEndPressure.Location = New System.Drawing.Point(158, 62)
        Me.txtEndPressure.Name = "txtEndPressure"
        Me.HelpProviderHG.SetShowHelp(Me.txtEndPressure, True)
        Me.txtEndPressure.Size = New System.Drawing.Size(65, 20)
        Me.txtEndPressure.TabIndex = 6
        Me.txtEndPressure.Text = My.MySettings.Default.EndPressure
        Me.txtEndPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEndPressure.WordWrap = False
        '
        'txtStartPressure
        '
        Me.txtStartPressure.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "StartPressure", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpProviderHG.SetHelpKeyword(Me.txtStartPressure, "frmSlowPump.htm#Label1")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtStartPressure, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtStartPressure.Location = New System.Drawing.Point(158, 18)
        Me.txtStartPressure.Name = "txtStartPressure"
        Me.HelpProviderHG.SetShowHelp(Me.txtStartPressure, True)
        Me.txtStartPressure.Size = New System.Drawing.Size(65, 20)
        Me.txtStartPressure.TabIndex = 5
        Me.txtStartPressure.Text = My.MySettings.Default.StartPressure
        Me.txtStartPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStartPressure.WordWrap = False
        '
        'HelpProviderHG
        '
        Me.HelpProviderHG.HelpNamespace = "PressureControl.chm"
        '
        'frmSlowPump
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtInterval)
        Me.Controls.Add(Me.txtPumpDown)
        Me.Controls.Add(Me.txtEndPressure)
        Me.Controls.Add(Me.txtStartPressure)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.HelpProviderHG.SetHelpKeyword(Me, "frmSlowPump.htm")
        Me.HelpProviderHG.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "frmSlowPump"
        Me.HelpProviderHG.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slow Pump Configuration"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStartPressure As System.Windows.Forms.TextBox
    Friend WithEvents txtEndPressure As System.Windows.Forms.TextBox
    Friend WithEvents txtPumpDown As System.Windows.Forms.TextBox
    Friend WithEvents txtInterval As System.Windows.Forms.TextBox
    Friend WithEvents HelpProviderHG As System.Windows.Forms.HelpProvider
End Class
