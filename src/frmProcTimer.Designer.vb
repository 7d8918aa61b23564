<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProcTimer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProcTimer))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ckbDefault = New System.Windows.Forms.CheckBox()
        Me.txtProcRange = New System.Windows.Forms.TextBox()
        Me.txtProcTime = New System.Windows.Forms.TextBox()
        Me.HelpProviderHG = New System.Windows.Forms.HelpProvider()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stabilization Time (seconds):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Stabilization Range (+/- %):"
        '
        'btnOK
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.btnOK, "frmProcTimer.htm#btnOK")
        Me.HelpProviderHG.SetHelpNavigator(Me.btnOK, System.Windows.Forms.HelpNavigator.Topic)
        Me.btnOK.Location = New System.Drawing.Point(105, 216)
        Me.btnOK.Name = "btnOK"
        Me.HelpProviderHG.SetShowHelp(Me.btnOK, True)
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ckbDefault
        '
        Me.ckbDefault.AutoSize = True
        Me.ckbDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderHG.SetHelpKeyword(Me.ckbDefault, "frmProcTimer.htm#ckbDefault")
        Me.HelpProviderHG.SetHelpNavigator(Me.ckbDefault, System.Windows.Forms.HelpNavigator.Topic)
        Me.ckbDefault.Location = New System.Drawing.Point(52, 156)
        Me.ckbDefault.Name = "ckbDefault"
        Me.HelpProviderHG.SetShowHelp(Me.ckbDefault, True)
        Me.ckbDefault.Size = New System.Drawing.Size(128, 18)
        Me.ckbDefault.TabIndex = 3
        Me.ckbDefault.Text = "Use Default Values"
        Me.ckbDefault.UseVisualStyleBackColor = True
        '
        'txtProcRange
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.txtProcRange, "frmProcTimer.htm#Label2")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtProcRange, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtProcRange.Location = New System.Drawing.Point(196, 106)
        Me.txtProcRange.MaxLength = 4
        Me.txtProcRange.Name = "txtProcRange"
        Me.HelpProviderHG.SetShowHelp(Me.txtProcRange, True)
        Me.txtProcRange.Size = New System.Drawing.Size(55, 20)
        Me.txtProcRange.TabIndex = 5
        Me.txtProcRange.Text = "2.5"
        Me.txtProcRange.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProcRange.WordWrap = False
        '
        'txtProcTime
        '
        Me.HelpProviderHG.SetHelpKeyword(Me.txtProcTime, "frmProcTimer.htm#Label1")
        Me.HelpProviderHG.SetHelpNavigator(Me.txtProcTime, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtProcTime.Location = New System.Drawing.Point(196, 53)
        Me.txtProcTime.MaxLength = 2
        Me.txtProcTime.Name = "txtProcTime"
        Me.HelpProviderHG.SetShowHelp(Me.txtProcTime, True)
        Me.txtProcTime.Size = New System.Drawing.Size(55, 20)
        Me.txtProcTime.TabIndex = 4
        Me.txtProcTime.Text = "5"
        Me.txtProcTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HelpProviderHG
        '
        Me.HelpProviderHG.HelpNamespace = "PressureControl.chm"
        '
        'frmProcTimer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtProcRange)
        Me.Controls.Add(Me.txtProcTime)
        Me.Controls.Add(Me.ckbDefault)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProviderHG.SetHelpKeyword(Me, "frmProcTimer.htm")
        Me.HelpProviderHG.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProcTimer"
        Me.HelpProviderHG.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configure Process Timer"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ckbDefault As System.Windows.Forms.CheckBox
    Friend WithEvents txtProcTime As System.Windows.Forms.TextBox
    Friend WithEvents txtProcRange As System.Windows.Forms.TextBox
    Friend WithEvents HelpProviderHG As System.Windows.Forms.HelpProvider
End Class
