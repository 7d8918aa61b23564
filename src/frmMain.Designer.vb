Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Tx = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Rx = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabelVerInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ComPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cboxPorts = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.set_BAUD9600 = New System.Windows.Forms.ToolStripMenuItem
        Me.set_BAUD115200 = New System.Windows.Forms.ToolStripMenuItem
        Me.GraphSpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GraphFastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GraphSlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProcessTimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserCommandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SlowPumpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.spEnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoRunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SerialPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrGraphSpeed = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.LightningChartBasic1 = New Arction.LightningChartBasic.LightningChartBasic
        Me.pnlAutoRun = New System.Windows.Forms.Panel
        Me.chkbxAutoRunLoop = New System.Windows.Forms.CheckBox
        Me.lblAR6 = New System.Windows.Forms.Label
        Me.lblAR10 = New System.Windows.Forms.Label
        Me.lblAR9 = New System.Windows.Forms.Label
        Me.lblAR8 = New System.Windows.Forms.Label
        Me.txtARtime6 = New System.Windows.Forms.TextBox
        Me.txtARcmd6 = New System.Windows.Forms.TextBox
        Me.txtARtime10 = New System.Windows.Forms.TextBox
        Me.txtARcmd10 = New System.Windows.Forms.TextBox
        Me.txtARtime9 = New System.Windows.Forms.TextBox
        Me.txtARcmd9 = New System.Windows.Forms.TextBox
        Me.txtARtime8 = New System.Windows.Forms.TextBox
        Me.txtARcmd8 = New System.Windows.Forms.TextBox
        Me.lblAR7 = New System.Windows.Forms.Label
        Me.txtARtime7 = New System.Windows.Forms.TextBox
        Me.txtARcmd7 = New System.Windows.Forms.TextBox
        Me.lblAR5 = New System.Windows.Forms.Label
        Me.lblAR4 = New System.Windows.Forms.Label
        Me.lblAR3 = New System.Windows.Forms.Label
        Me.lblAR2 = New System.Windows.Forms.Label
        Me.txtARtime5 = New System.Windows.Forms.TextBox
        Me.txtARcmd5 = New System.Windows.Forms.TextBox
        Me.txtARtime4 = New System.Windows.Forms.TextBox
        Me.txtARcmd4 = New System.Windows.Forms.TextBox
        Me.txtARtime3 = New System.Windows.Forms.TextBox
        Me.txtARcmd3 = New System.Windows.Forms.TextBox
        Me.txtARtime2 = New System.Windows.Forms.TextBox
        Me.txtARcmd2 = New System.Windows.Forms.TextBox
        Me.lblAR1 = New System.Windows.Forms.Label
        Me.txtARtime1 = New System.Windows.Forms.TextBox
        Me.btnARstart = New System.Windows.Forms.Button
        Me.txtARcmd1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.pnlUserCmd = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblUserData = New System.Windows.Forms.Label
        Me.lblUserLabel = New System.Windows.Forms.Label
        Me.pnlCommand = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnHold = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.btnSlowPump = New System.Windows.Forms.Button
        Me.pnlSetPoints = New System.Windows.Forms.Panel
        Me.txtPSP10 = New System.Windows.Forms.TextBox
        Me.rbPSP10 = New System.Windows.Forms.RadioButton
        Me.txtPSP9 = New System.Windows.Forms.TextBox
        Me.rbPSP9 = New System.Windows.Forms.RadioButton
        Me.txtVSP5 = New System.Windows.Forms.TextBox
        Me.rbVSP5 = New System.Windows.Forms.RadioButton
        Me.txtVSP4 = New System.Windows.Forms.TextBox
        Me.rbVSP4 = New System.Windows.Forms.RadioButton
        Me.txtVSP3 = New System.Windows.Forms.TextBox
        Me.rbVSP3 = New System.Windows.Forms.RadioButton
        Me.txtVSP2 = New System.Windows.Forms.TextBox
        Me.rbVSP2 = New System.Windows.Forms.RadioButton
        Me.txtVSP1 = New System.Windows.Forms.TextBox
        Me.rbVSP1 = New System.Windows.Forms.RadioButton
        Me.txtPSP8 = New System.Windows.Forms.TextBox
        Me.rbPSP8 = New System.Windows.Forms.RadioButton
        Me.txtPSP7 = New System.Windows.Forms.TextBox
        Me.rbPSP7 = New System.Windows.Forms.RadioButton
        Me.txtPSP6 = New System.Windows.Forms.TextBox
        Me.rbPSP6 = New System.Windows.Forms.RadioButton
        Me.txtPSP5 = New System.Windows.Forms.TextBox
        Me.rbPSP5 = New System.Windows.Forms.RadioButton
        Me.txtPSP4 = New System.Windows.Forms.TextBox
        Me.rbPSP4 = New System.Windows.Forms.RadioButton
        Me.txtPSP3 = New System.Windows.Forms.TextBox
        Me.rbPSP3 = New System.Windows.Forms.RadioButton
        Me.txtPSP2 = New System.Windows.Forms.TextBox
        Me.rbPSP2 = New System.Windows.Forms.RadioButton
        Me.txtPSP1 = New System.Windows.Forms.TextBox
        Me.rbPSP1 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnResetValve = New System.Windows.Forms.Button
        Me.pnlScroll = New System.Windows.Forms.Panel
        Me.lblScrlValue = New System.Windows.Forms.Label
        Me.vscrbSetPoint = New System.Windows.Forms.VScrollBar
        Me.btnGraphSize = New System.Windows.Forms.Button
        Me.pnlTerminal = New System.Windows.Forms.Panel
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.btnSaveTerminal = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtTerminal = New System.Windows.Forms.RichTextBox
        Me.pnlSetPointTimer = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboxSetPointTimer = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblRangeTime = New System.Windows.Forms.Label
        Me.lblProcesstime = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lblPressure = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblValvePosition = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.tmrFileWrite = New System.Windows.Forms.Timer(Me.components)
        Me.tmrProcTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSetPoint = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSlowPump = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSerialLED = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAutoRun = New System.Windows.Forms.Timer(Me.components)
        Me.PressureDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.LightningChartBasic1.SuspendLayout()
        Me.pnlAutoRun.SuspendLayout()
        Me.pnlUserCmd.SuspendLayout()
        Me.pnlCommand.SuspendLayout()
        Me.pnlSetPoints.SuspendLayout()
        Me.pnlScroll.SuspendLayout()
        Me.pnlTerminal.SuspendLayout()
        Me.pnlSetPointTimer.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PressureDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel_Tx, Me.ToolStripStatusLabel_Rx, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabelVerInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 614)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(992, 24)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(123, 19)
        Me.ToolStripStatusLabel1.Text = "Serial Port Closed"
        '
        'ToolStripStatusLabel_Tx
        '
        Me.ToolStripStatusLabel_Tx.BackColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel_Tx.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel_Tx.Name = "ToolStripStatusLabel_Tx"
        Me.ToolStripStatusLabel_Tx.Size = New System.Drawing.Size(23, 19)
        Me.ToolStripStatusLabel_Tx.Text = "Tx"
        '
        'ToolStripStatusLabel_Rx
        '
        Me.ToolStripStatusLabel_Rx.BackColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel_Rx.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel_Rx.Name = "ToolStripStatusLabel_Rx"
        Me.ToolStripStatusLabel_Rx.Size = New System.Drawing.Size(23, 19)
        Me.ToolStripStatusLabel_Rx.Text = "Rx"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(107, 19)
        Me.ToolStripStatusLabel2.Text = "Log File Closed"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(644, 19)
        Me.ToolStripStatusLabel3.Spring = True
        '
        'ToolStripStatusLabelVerInfo
        '
        Me.ToolStripStatusLabelVerInfo.AutoSize = False
        Me.ToolStripStatusLabelVerInfo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabelVerInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabelVerInfo.Name = "ToolStripStatusLabelVerInfo"
        Me.ToolStripStatusLabelVerInfo.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStripStatusLabelVerInfo.Size = New System.Drawing.Size(52, 19)
        Me.ToolStripStatusLabelVerInfo.Text = "Ver 4.0"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.ConfigureToolStripMenuItem, Me.SerialPortToolStripMenuItem, Me.LogFileToolStripMenuItem, Me.StartLogFileToolStripMenuItem, Me.StartGraphToolStripMenuItem, Me.ClearGraphToolStripMenuItem, Me.SaveGraphToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(994, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ComPortToolStripMenuItem, Me.ToolStripMenuItem1, Me.GraphSpeedToolStripMenuItem, Me.ProcessTimerToolStripMenuItem, Me.UserCommandToolStripMenuItem, Me.SlowPumpToolStripMenuItem, Me.AutoRunToolStripMenuItem})
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        Me.ConfigureToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.ConfigureToolStripMenuItem.Text = "Configure"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(154, 6)
        '
        'ComPortToolStripMenuItem
        '
        Me.ComPortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboxPorts})
        Me.ComPortToolStripMenuItem.Name = "ComPortToolStripMenuItem"
        Me.ComPortToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ComPortToolStripMenuItem.Text = "Com Port"
        '
        'cboxPorts
        '
        Me.cboxPorts.BackColor = System.Drawing.SystemColors.Window
        Me.cboxPorts.MaxDropDownItems = 10
        Me.cboxPorts.Name = "cboxPorts"
        Me.cboxPorts.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.set_BAUD9600, Me.set_BAUD115200})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.ToolStripMenuItem1.Text = "Baud Rate"
        '
        'set_BAUD9600
        '
        Me.set_BAUD9600.Checked = True
        Me.set_BAUD9600.CheckState = System.Windows.Forms.CheckState.Checked
        Me.set_BAUD9600.Name = "set_BAUD9600"
        Me.set_BAUD9600.Size = New System.Drawing.Size(142, 22)
        Me.set_BAUD9600.Text = "9600 (Serial)"
        '
        'set_BAUD115200
        '
        Me.set_BAUD115200.Name = "set_BAUD115200"
        Me.set_BAUD115200.Size = New System.Drawing.Size(142, 22)
        Me.set_BAUD115200.Text = "115200 (USB)"
        '
        'GraphSpeedToolStripMenuItem
        '
        Me.GraphSpeedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GraphFastToolStripMenuItem, Me.GraphSlowToolStripMenuItem})
        Me.GraphSpeedToolStripMenuItem.Name = "GraphSpeedToolStripMenuItem"
        Me.GraphSpeedToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.GraphSpeedToolStripMenuItem.Text = "Graph Speed"
        '
        'GraphFastToolStripMenuItem
        '
        Me.GraphFastToolStripMenuItem.Checked = True
        Me.GraphFastToolStripMenuItem.CheckOnClick = True
        Me.GraphFastToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GraphFastToolStripMenuItem.Name = "GraphFastToolStripMenuItem"
        Me.GraphFastToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.GraphFastToolStripMenuItem.Text = "Fast (default) 1 sec / div"
        '
        'GraphSlowToolStripMenuItem
        '
        Me.GraphSlowToolStripMenuItem.CheckOnClick = True
        Me.GraphSlowToolStripMenuItem.Name = "GraphSlowToolStripMenuItem"
        Me.GraphSlowToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.GraphSlowToolStripMenuItem.Text = "Slow - 10 sec / div"
        '
        'ProcessTimerToolStripMenuItem
        '
        Me.ProcessTimerToolStripMenuItem.Name = "ProcessTimerToolStripMenuItem"
        Me.ProcessTimerToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ProcessTimerToolStripMenuItem.Text = "Process Timer"
        '
        'UserCommandToolStripMenuItem
        '
        Me.UserCommandToolStripMenuItem.Name = "UserCommandToolStripMenuItem"
        Me.UserCommandToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.UserCommandToolStripMenuItem.Text = "User Command"
        '
        'SlowPumpToolStripMenuItem
        '
        Me.SlowPumpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.spEnableToolStripMenuItem, Me.ParametersToolStripMenuItem})
        Me.SlowPumpToolStripMenuItem.Name = "SlowPumpToolStripMenuItem"
        Me.SlowPumpToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SlowPumpToolStripMenuItem.Text = "Slow Pump"
        '
        'spEnableToolStripMenuItem
        '
        Me.spEnableToolStripMenuItem.Name = "spEnableToolStripMenuItem"
        Me.spEnableToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.spEnableToolStripMenuItem.Text = "Enable"
        '
        'ParametersToolStripMenuItem
        '
        Me.ParametersToolStripMenuItem.Name = "ParametersToolStripMenuItem"
        Me.ParametersToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ParametersToolStripMenuItem.Text = "Parameters"
        '
        'AutoRunToolStripMenuItem
        '
        Me.AutoRunToolStripMenuItem.CheckOnClick = True
        Me.AutoRunToolStripMenuItem.Name = "AutoRunToolStripMenuItem"
        Me.AutoRunToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AutoRunToolStripMenuItem.Text = "Auto Run"
        '
        'SerialPortToolStripMenuItem
        '
        Me.SerialPortToolStripMenuItem.ForeColor = System.Drawing.Color.Green
        Me.SerialPortToolStripMenuItem.Name = "SerialPortToolStripMenuItem"
        Me.SerialPortToolStripMenuItem.Size = New System.Drawing.Size(104, 20)
        Me.SerialPortToolStripMenuItem.Text = "Open Serial Port"
        '
        'LogFileToolStripMenuItem
        '
        Me.LogFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseFileToolStripMenuItem, Me.FileTypeToolStripMenuItem, Me.NewSheetToolStripMenuItem})
        Me.LogFileToolStripMenuItem.Name = "LogFileToolStripMenuItem"
        Me.LogFileToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.LogFileToolStripMenuItem.Text = "Log File"
        '
        'CloseFileToolStripMenuItem
        '
        Me.CloseFileToolStripMenuItem.Enabled = False
        Me.CloseFileToolStripMenuItem.Name = "CloseFileToolStripMenuItem"
        Me.CloseFileToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CloseFileToolStripMenuItem.Text = "Close File"
        '
        'FileTypeToolStripMenuItem
        '
        Me.FileTypeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcelToolStripMenuItem, Me.TextToolStripMenuItem})
        Me.FileTypeToolStripMenuItem.Name = "FileTypeToolStripMenuItem"
        Me.FileTypeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FileTypeToolStripMenuItem.Text = "File Type"
        '
        'ExcelToolStripMenuItem
        '
        Me.ExcelToolStripMenuItem.CheckOnClick = True
        Me.ExcelToolStripMenuItem.Name = "ExcelToolStripMenuItem"
        Me.ExcelToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ExcelToolStripMenuItem.Text = "Open Office Calc"
        '
        'TextToolStripMenuItem
        '
        Me.TextToolStripMenuItem.CheckOnClick = True
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        Me.TextToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.TextToolStripMenuItem.Text = "Text (csv)"
        '
        'NewSheetToolStripMenuItem
        '
        Me.NewSheetToolStripMenuItem.Enabled = False
        Me.NewSheetToolStripMenuItem.Name = "NewSheetToolStripMenuItem"
        Me.NewSheetToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.NewSheetToolStripMenuItem.Text = "New Work Sheet"
        '
        'StartLogFileToolStripMenuItem
        '
        Me.StartLogFileToolStripMenuItem.Enabled = False
        Me.StartLogFileToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StartLogFileToolStripMenuItem.Name = "StartLogFileToolStripMenuItem"
        Me.StartLogFileToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.StartLogFileToolStripMenuItem.Text = "Start Log File"
        '
        'StartGraphToolStripMenuItem
        '
        Me.StartGraphToolStripMenuItem.ForeColor = System.Drawing.Color.Green
        Me.StartGraphToolStripMenuItem.Name = "StartGraphToolStripMenuItem"
        Me.StartGraphToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.StartGraphToolStripMenuItem.Text = "Start Graph"
        '
        'ClearGraphToolStripMenuItem
        '
        Me.ClearGraphToolStripMenuItem.Name = "ClearGraphToolStripMenuItem"
        Me.ClearGraphToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.ClearGraphToolStripMenuItem.Text = "Clear Graph"
        '
        'SaveGraphToolStripMenuItem
        '
        Me.SaveGraphToolStripMenuItem.Name = "SaveGraphToolStripMenuItem"
        Me.SaveGraphToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.SaveGraphToolStripMenuItem.Text = "Save Graph"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'tmrGraphSpeed
        '
        Me.tmrGraphSpeed.Interval = 94
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LightningChartBasic1
        '
        Me.LightningChartBasic1.AllowPan = True
        Me.LightningChartBasic1.AllowZoom = False
        Me.LightningChartBasic1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LightningChartBasic1.AntiAliasLevel = CType(4, UInt32)
        Me.LightningChartBasic1.AutoShrinkYAxesGap = True
        Me.LightningChartBasic1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LightningChartBasic1.AutoYFit = CType(resources.GetObject("LightningChartBasic1.AutoYFit"), Arction.LightningChartBasic.AutoYFit)
        Me.LightningChartBasic1.BackColor = System.Drawing.Color.LightGray
        Me.LightningChartBasic1.Background = CType(resources.GetObject("LightningChartBasic1.Background"), Arction.LightningChartBasic.Fill)
        Me.LightningChartBasic1.Bands = CType(resources.GetObject("LightningChartBasic1.Bands"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.Band))
        Me.LightningChartBasic1.BarSeries = CType(resources.GetObject("LightningChartBasic1.BarSeries"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.BarSeries))
        Me.LightningChartBasic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LightningChartBasic1.ChartEventMarkers = CType(resources.GetObject("LightningChartBasic1.ChartEventMarkers"), System.Collections.Generic.List(Of Arction.LightningChartBasic.EventMarkers.ChartEventMarker))
        Me.LightningChartBasic1.ConstantLines = CType(resources.GetObject("LightningChartBasic1.ConstantLines"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.ConstantLine))
        Me.LightningChartBasic1.Controls.Add(Me.pnlAutoRun)
        Me.LightningChartBasic1.Controls.Add(Me.pnlUserCmd)
        Me.LightningChartBasic1.Controls.Add(Me.StatusStrip1)
        Me.LightningChartBasic1.Controls.Add(Me.pnlCommand)
        Me.LightningChartBasic1.Controls.Add(Me.btnSlowPump)
        Me.LightningChartBasic1.Controls.Add(Me.pnlSetPoints)
        Me.LightningChartBasic1.Controls.Add(Me.btnResetValve)
        Me.LightningChartBasic1.Controls.Add(Me.pnlScroll)
        Me.LightningChartBasic1.Controls.Add(Me.btnGraphSize)
        Me.LightningChartBasic1.Controls.Add(Me.pnlTerminal)
        Me.LightningChartBasic1.Controls.Add(Me.pnlSetPointTimer)
        Me.LightningChartBasic1.Controls.Add(Me.SplitContainer1)
        Me.LightningChartBasic1.DropOldEventMarkers = True
        Me.LightningChartBasic1.DropOldSeriesData = True
        Me.LightningChartBasic1.FreeformPointLineSeries = CType(resources.GetObject("LightningChartBasic1.FreeformPointLineSeries"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.FreeformPointLineSeries))
        Me.LightningChartBasic1.GraphBackground = CType(resources.GetObject("LightningChartBasic1.GraphBackground"), Arction.LightningChartBasic.Fill)
        Me.LightningChartBasic1.GraphMargins = New System.Windows.Forms.Padding(60, 40, 60, 300)
        Me.LightningChartBasic1.LegendBox = CType(resources.GetObject("LightningChartBasic1.LegendBox"), Arction.LightningChartBasic.LegendBox)
        Me.LightningChartBasic1.LineSeriesCursors = CType(resources.GetObject("LightningChartBasic1.LineSeriesCursors"), System.Collections.Generic.List(Of Arction.LightningChartBasic.LineSeriesCursor))
        Me.LightningChartBasic1.Location = New System.Drawing.Point(0, 27)
        Me.LightningChartBasic1.MinimumSize = New System.Drawing.Size(900, 350)
        Me.LightningChartBasic1.MouseInteraction = True
        Me.LightningChartBasic1.Name = "LightningChartBasic1"
        Me.LightningChartBasic1.PointLineSeries = CType(resources.GetObject("LightningChartBasic1.PointLineSeries"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Series.PointLineSeries))
        Me.LightningChartBasic1.RaiseEventsAfterDraw = False
        Me.LightningChartBasic1.ScrollBars = CType(resources.GetObject("LightningChartBasic1.ScrollBars"), System.Collections.Generic.List(Of Arction.LightningChartBasic.ScrollBar))
        Me.LightningChartBasic1.Size = New System.Drawing.Size(994, 640)
        Me.LightningChartBasic1.StackedYAxesGap = 20
        Me.LightningChartBasic1.TabIndex = 6
        Me.LightningChartBasic1.ThrowChartExceptions = False
        Me.LightningChartBasic1.Title = CType(resources.GetObject("LightningChartBasic1.Title"), Arction.LightningChartBasic.Titles.ChartTitle)
        Me.LightningChartBasic1.XAxis = CType(resources.GetObject("LightningChartBasic1.XAxis"), Arction.LightningChartBasic.Axes.AxisX)
        Me.LightningChartBasic1.YAxes = CType(resources.GetObject("LightningChartBasic1.YAxes"), System.Collections.Generic.List(Of Arction.LightningChartBasic.Axes.AxisY))
        Me.LightningChartBasic1.YAxesLayout = CType(3, Arction.LightningChartBasic.YAxesLayout)
        Me.LightningChartBasic1.ZoomFactor = 0.001
        Me.LightningChartBasic1.ZoomRectLine = CType(resources.GetObject("LightningChartBasic1.ZoomRectLine"), Arction.LightningChartBasic.LineStyle)
        '
        'pnlAutoRun
        '
        Me.pnlAutoRun.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlAutoRun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAutoRun.Controls.Add(Me.chkbxAutoRunLoop)
        Me.pnlAutoRun.Controls.Add(Me.lblAR6)
        Me.pnlAutoRun.Controls.Add(Me.lblAR10)
        Me.pnlAutoRun.Controls.Add(Me.lblAR9)
        Me.pnlAutoRun.Controls.Add(Me.lblAR8)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime6)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd6)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime10)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd10)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime9)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd9)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime8)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd8)
        Me.pnlAutoRun.Controls.Add(Me.lblAR7)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime7)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd7)
        Me.pnlAutoRun.Controls.Add(Me.lblAR5)
        Me.pnlAutoRun.Controls.Add(Me.lblAR4)
        Me.pnlAutoRun.Controls.Add(Me.lblAR3)
        Me.pnlAutoRun.Controls.Add(Me.lblAR2)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime5)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd5)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime4)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd4)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime3)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd3)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime2)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd2)
        Me.pnlAutoRun.Controls.Add(Me.lblAR1)
        Me.pnlAutoRun.Controls.Add(Me.txtARtime1)
        Me.pnlAutoRun.Controls.Add(Me.btnARstart)
        Me.pnlAutoRun.Controls.Add(Me.txtARcmd1)
        Me.pnlAutoRun.Controls.Add(Me.Label11)
        Me.pnlAutoRun.Controls.Add(Me.Label12)
        Me.pnlAutoRun.Controls.Add(Me.Label13)
        Me.pnlAutoRun.Enabled = False
        Me.pnlAutoRun.Location = New System.Drawing.Point(321, 317)
        Me.pnlAutoRun.Name = "pnlAutoRun"
        Me.pnlAutoRun.Size = New System.Drawing.Size(326, 209)
        Me.pnlAutoRun.TabIndex = 18
        Me.pnlAutoRun.Visible = False
        '
        'chkbxAutoRunLoop
        '
        Me.chkbxAutoRunLoop.AutoSize = True
        Me.chkbxAutoRunLoop.Location = New System.Drawing.Point(196, 67)
        Me.chkbxAutoRunLoop.Name = "chkbxAutoRunLoop"
        Me.chkbxAutoRunLoop.Size = New System.Drawing.Size(96, 17)
        Me.chkbxAutoRunLoop.TabIndex = 61
        Me.chkbxAutoRunLoop.Text = "Run Continuos"
        Me.chkbxAutoRunLoop.UseVisualStyleBackColor = True
        '
        'lblAR6
        '
        Me.lblAR6.AutoSize = True
        Me.lblAR6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR6.Location = New System.Drawing.Point(9, 176)
        Me.lblAR6.Name = "lblAR6"
        Me.lblAR6.Size = New System.Drawing.Size(13, 13)
        Me.lblAR6.TabIndex = 60
        Me.lblAR6.Text = "6"
        '
        'lblAR10
        '
        Me.lblAR10.AutoSize = True
        Me.lblAR10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR10.Location = New System.Drawing.Point(164, 176)
        Me.lblAR10.Name = "lblAR10"
        Me.lblAR10.Size = New System.Drawing.Size(19, 13)
        Me.lblAR10.TabIndex = 59
        Me.lblAR10.Text = "10"
        '
        'lblAR9
        '
        Me.lblAR9.AutoSize = True
        Me.lblAR9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR9.Location = New System.Drawing.Point(167, 150)
        Me.lblAR9.Name = "lblAR9"
        Me.lblAR9.Size = New System.Drawing.Size(13, 13)
        Me.lblAR9.TabIndex = 58
        Me.lblAR9.Text = "9"
        '
        'lblAR8
        '
        Me.lblAR8.AutoSize = True
        Me.lblAR8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR8.Location = New System.Drawing.Point(167, 124)
        Me.lblAR8.Name = "lblAR8"
        Me.lblAR8.Size = New System.Drawing.Size(13, 13)
        Me.lblAR8.TabIndex = 57
        Me.lblAR8.Text = "8"
        '
        'txtARtime6
        '
        Me.txtARtime6.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime6.Location = New System.Drawing.Point(95, 173)
        Me.txtARtime6.Name = "txtARtime6"
        Me.txtARtime6.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime6.TabIndex = 56
        Me.txtARtime6.Text = My.MySettings.Default.ARtime6
        '
        'txtARcmd6
        '
        Me.txtARcmd6.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd6.Location = New System.Drawing.Point(30, 173)
        Me.txtARcmd6.Name = "txtARcmd6"
        Me.txtARcmd6.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd6.TabIndex = 55
        Me.txtARcmd6.Text = My.MySettings.Default.ARcmd6
        '
        'txtARtime10
        '
        Me.txtARtime10.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime10.Location = New System.Drawing.Point(251, 173)
        Me.txtARtime10.Name = "txtARtime10"
        Me.txtARtime10.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime10.TabIndex = 54
        Me.txtARtime10.Text = My.MySettings.Default.ARtime10
        '
        'txtARcmd10
        '
        Me.txtARcmd10.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd10.Location = New System.Drawing.Point(186, 173)
        Me.txtARcmd10.Name = "txtARcmd10"
        Me.txtARcmd10.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd10.TabIndex = 53
        Me.txtARcmd10.Text = My.MySettings.Default.ARcmd10
        '
        'txtARtime9
        '
        Me.txtARtime9.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime9.Location = New System.Drawing.Point(251, 147)
        Me.txtARtime9.Name = "txtARtime9"
        Me.txtARtime9.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime9.TabIndex = 52
        Me.txtARtime9.Text = My.MySettings.Default.ARtime9
        '
        'txtARcmd9
        '
        Me.txtARcmd9.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd9.Location = New System.Drawing.Point(186, 147)
        Me.txtARcmd9.Name = "txtARcmd9"
        Me.txtARcmd9.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd9.TabIndex = 51
        Me.txtARcmd9.Text = My.MySettings.Default.ARcmd9
        '
        'txtARtime8
        '
        Me.txtARtime8.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime8.Location = New System.Drawing.Point(251, 121)
        Me.txtARtime8.Name = "txtARtime8"
        Me.txtARtime8.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime8.TabIndex = 50
        Me.txtARtime8.Text = My.MySettings.Default.ARtime8
        '
        'txtARcmd8
        '
        Me.txtARcmd8.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd8.Location = New System.Drawing.Point(186, 121)
        Me.txtARcmd8.Name = "txtARcmd8"
        Me.txtARcmd8.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd8.TabIndex = 49
        Me.txtARcmd8.Text = My.MySettings.Default.ARcmd8
        '
        'lblAR7
        '
        Me.lblAR7.AutoSize = True
        Me.lblAR7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR7.Location = New System.Drawing.Point(167, 98)
        Me.lblAR7.Name = "lblAR7"
        Me.lblAR7.Size = New System.Drawing.Size(13, 13)
        Me.lblAR7.TabIndex = 48
        Me.lblAR7.Text = "7"
        '
        'txtARtime7
        '
        Me.txtARtime7.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime7.Location = New System.Drawing.Point(251, 95)
        Me.txtARtime7.Name = "txtARtime7"
        Me.txtARtime7.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime7.TabIndex = 47
        Me.txtARtime7.Text = My.MySettings.Default.ARtime7
        '
        'txtARcmd7
        '
        Me.txtARcmd7.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd7.Location = New System.Drawing.Point(186, 95)
        Me.txtARcmd7.Name = "txtARcmd7"
        Me.txtARcmd7.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd7.TabIndex = 46
        Me.txtARcmd7.Text = My.MySettings.Default.ARcmd7
        '
        'lblAR5
        '
        Me.lblAR5.AutoSize = True
        Me.lblAR5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR5.Location = New System.Drawing.Point(10, 149)
        Me.lblAR5.Name = "lblAR5"
        Me.lblAR5.Size = New System.Drawing.Size(13, 13)
        Me.lblAR5.TabIndex = 43
        Me.lblAR5.Text = "5"
        '
        'lblAR4
        '
        Me.lblAR4.AutoSize = True
        Me.lblAR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR4.Location = New System.Drawing.Point(10, 123)
        Me.lblAR4.Name = "lblAR4"
        Me.lblAR4.Size = New System.Drawing.Size(13, 13)
        Me.lblAR4.TabIndex = 42
        Me.lblAR4.Text = "4"
        '
        'lblAR3
        '
        Me.lblAR3.AutoSize = True
        Me.lblAR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR3.Location = New System.Drawing.Point(10, 97)
        Me.lblAR3.Name = "lblAR3"
        Me.lblAR3.Size = New System.Drawing.Size(13, 13)
        Me.lblAR3.TabIndex = 41
        Me.lblAR3.Text = "3"
        '
        'lblAR2
        '
        Me.lblAR2.AutoSize = True
        Me.lblAR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR2.Location = New System.Drawing.Point(10, 71)
        Me.lblAR2.Name = "lblAR2"
        Me.lblAR2.Size = New System.Drawing.Size(13, 13)
        Me.lblAR2.TabIndex = 40
        Me.lblAR2.Text = "2"
        '
        'txtARtime5
        '
        Me.txtARtime5.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime5.Location = New System.Drawing.Point(94, 146)
        Me.txtARtime5.Name = "txtARtime5"
        Me.txtARtime5.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime5.TabIndex = 39
        Me.txtARtime5.Text = My.MySettings.Default.ARtime5
        '
        'txtARcmd5
        '
        Me.txtARcmd5.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd5.Location = New System.Drawing.Point(29, 146)
        Me.txtARcmd5.Name = "txtARcmd5"
        Me.txtARcmd5.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd5.TabIndex = 38
        Me.txtARcmd5.Text = My.MySettings.Default.ARcmd5
        '
        'txtARtime4
        '
        Me.txtARtime4.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime4.Location = New System.Drawing.Point(94, 120)
        Me.txtARtime4.Name = "txtARtime4"
        Me.txtARtime4.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime4.TabIndex = 37
        Me.txtARtime4.Text = My.MySettings.Default.ARtime4
        '
        'txtARcmd4
        '
        Me.txtARcmd4.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd4.Location = New System.Drawing.Point(29, 120)
        Me.txtARcmd4.Name = "txtARcmd4"
        Me.txtARcmd4.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd4.TabIndex = 36
        Me.txtARcmd4.Text = My.MySettings.Default.ARcmd4
        '
        'txtARtime3
        '
        Me.txtARtime3.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime3.Location = New System.Drawing.Point(94, 94)
        Me.txtARtime3.Name = "txtARtime3"
        Me.txtARtime3.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime3.TabIndex = 35
        Me.txtARtime3.Text = My.MySettings.Default.ARtime3
        '
        'txtARcmd3
        '
        Me.txtARcmd3.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd3.Location = New System.Drawing.Point(29, 94)
        Me.txtARcmd3.Name = "txtARcmd3"
        Me.txtARcmd3.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd3.TabIndex = 34
        Me.txtARcmd3.Text = My.MySettings.Default.ARcmd3
        '
        'txtARtime2
        '
        Me.txtARtime2.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime2.Location = New System.Drawing.Point(94, 68)
        Me.txtARtime2.Name = "txtARtime2"
        Me.txtARtime2.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime2.TabIndex = 33
        Me.txtARtime2.Text = My.MySettings.Default.ARtime2
        '
        'txtARcmd2
        '
        Me.txtARcmd2.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd2.Location = New System.Drawing.Point(29, 68)
        Me.txtARcmd2.Name = "txtARcmd2"
        Me.txtARcmd2.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd2.TabIndex = 32
        Me.txtARcmd2.Text = My.MySettings.Default.ARcmd2
        '
        'lblAR1
        '
        Me.lblAR1.AutoSize = True
        Me.lblAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAR1.Location = New System.Drawing.Point(10, 45)
        Me.lblAR1.Name = "lblAR1"
        Me.lblAR1.Size = New System.Drawing.Size(13, 13)
        Me.lblAR1.TabIndex = 31
        Me.lblAR1.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtARtime1
        '
        Me.txtARtime1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.txtARtime1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARtime1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARtime1.Location = New System.Drawing.Point(94, 42)
        Me.txtARtime1.Name = "txtARtime1"
        Me.txtARtime1.Size = New System.Drawing.Size(48, 20)
        Me.txtARtime1.TabIndex = 30
        Me.txtARtime1.Text = My.MySettings.Default.ARtime1
        '
        'btnARstart
        '
        Me.btnARstart.Location = New System.Drawing.Point(196, 23)
        Me.btnARstart.Name = "btnARstart"
        Me.btnARstart.Size = New System.Drawing.Size(95, 32)
        Me.btnARstart.TabIndex = 29
        Me.btnARstart.Text = "Start Auto Run"
        Me.btnARstart.UseVisualStyleBackColor = True
        '
        'txtARcmd1
        '
        Me.txtARcmd1.BackColor = System.Drawing.Color.OrangeRed
        Me.txtARcmd1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ARcmd1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtARcmd1.Location = New System.Drawing.Point(29, 42)
        Me.txtARcmd1.Name = "txtARcmd1"
        Me.txtARcmd1.Size = New System.Drawing.Size(48, 20)
        Me.txtARcmd1.TabIndex = 28
        Me.txtARcmd1.Text = My.MySettings.Default.ARcmd1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(90, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 14)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Time (ms)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(22, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 14)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Command"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(126, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Auto Run"
        '
        'pnlUserCmd
        '
        Me.pnlUserCmd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUserCmd.Controls.Add(Me.Label10)
        Me.pnlUserCmd.Controls.Add(Me.lblUserData)
        Me.pnlUserCmd.Controls.Add(Me.lblUserLabel)
        Me.pnlUserCmd.Location = New System.Drawing.Point(678, 360)
        Me.pnlUserCmd.Name = "pnlUserCmd"
        Me.pnlUserCmd.Size = New System.Drawing.Size(182, 45)
        Me.pnlUserCmd.TabIndex = 17
        Me.pnlUserCmd.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(48, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "User Command"
        '
        'lblUserData
        '
        Me.lblUserData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserData.Location = New System.Drawing.Point(128, 25)
        Me.lblUserData.Name = "lblUserData"
        Me.lblUserData.Size = New System.Drawing.Size(47, 15)
        Me.lblUserData.TabIndex = 1
        '
        'lblUserLabel
        '
        Me.lblUserLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserLabel.Location = New System.Drawing.Point(4, 25)
        Me.lblUserLabel.Name = "lblUserLabel"
        Me.lblUserLabel.Size = New System.Drawing.Size(120, 15)
        Me.lblUserLabel.TabIndex = 0
        '
        'pnlCommand
        '
        Me.pnlCommand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCommand.Controls.Add(Me.Label8)
        Me.pnlCommand.Controls.Add(Me.btnHold)
        Me.pnlCommand.Controls.Add(Me.btnClose)
        Me.pnlCommand.Controls.Add(Me.btnOpen)
        Me.pnlCommand.Location = New System.Drawing.Point(60, 415)
        Me.pnlCommand.Name = "pnlCommand"
        Me.pnlCommand.Size = New System.Drawing.Size(185, 66)
        Me.pnlCommand.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-1, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(185, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Valve Commands"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnHold
        '
        Me.btnHold.Location = New System.Drawing.Point(125, 30)
        Me.btnHold.Name = "btnHold"
        Me.btnHold.Size = New System.Drawing.Size(52, 31)
        Me.btnHold.TabIndex = 16
        Me.btnHold.Text = "Hold"
        Me.btnHold.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(64, 30)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(52, 31)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(3, 30)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(52, 31)
        Me.btnOpen.TabIndex = 14
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnSlowPump
        '
        Me.btnSlowPump.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSlowPump.Enabled = False
        Me.btnSlowPump.Location = New System.Drawing.Point(236, 374)
        Me.btnSlowPump.Name = "btnSlowPump"
        Me.btnSlowPump.Size = New System.Drawing.Size(75, 34)
        Me.btnSlowPump.TabIndex = 7
        Me.btnSlowPump.Text = "Start Slow Pump"
        Me.btnSlowPump.UseVisualStyleBackColor = True
        Me.btnSlowPump.Visible = False
        '
        'pnlSetPoints
        '
        Me.pnlSetPoints.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.pnlSetPoints.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSetPoints.Controls.Add(Me.txtPSP10)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP10)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP9)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP9)
        Me.pnlSetPoints.Controls.Add(Me.txtVSP5)
        Me.pnlSetPoints.Controls.Add(Me.rbVSP5)
        Me.pnlSetPoints.Controls.Add(Me.txtVSP4)
        Me.pnlSetPoints.Controls.Add(Me.rbVSP4)
        Me.pnlSetPoints.Controls.Add(Me.txtVSP3)
        Me.pnlSetPoints.Controls.Add(Me.rbVSP3)
        Me.pnlSetPoints.Controls.Add(Me.txtVSP2)
        Me.pnlSetPoints.Controls.Add(Me.rbVSP2)
        Me.pnlSetPoints.Controls.Add(Me.txtVSP1)
        Me.pnlSetPoints.Controls.Add(Me.rbVSP1)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP8)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP8)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP7)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP7)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP6)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP6)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP5)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP5)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP4)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP4)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP3)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP3)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP2)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP2)
        Me.pnlSetPoints.Controls.Add(Me.txtPSP1)
        Me.pnlSetPoints.Controls.Add(Me.rbPSP1)
        Me.pnlSetPoints.Controls.Add(Me.Label6)
        Me.pnlSetPoints.Controls.Add(Me.Label5)
        Me.pnlSetPoints.Controls.Add(Me.Label2)
        Me.pnlSetPoints.Location = New System.Drawing.Point(317, 400)
        Me.pnlSetPoints.Name = "pnlSetPoints"
        Me.pnlSetPoints.Size = New System.Drawing.Size(322, 198)
        Me.pnlSetPoints.TabIndex = 8
        '
        'txtPSP10
        '
        Me.txtPSP10.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP10.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP10.ForeColor = System.Drawing.Color.White
        Me.txtPSP10.Location = New System.Drawing.Point(134, 163)
        Me.txtPSP10.Name = "txtPSP10"
        Me.txtPSP10.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP10.TabIndex = 38
        Me.txtPSP10.Text = My.MySettings.Default.SP10
        Me.txtPSP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP10
        '
        Me.rbPSP10.AutoSize = True
        Me.rbPSP10.Location = New System.Drawing.Point(114, 166)
        Me.rbPSP10.Name = "rbPSP10"
        Me.rbPSP10.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP10.TabIndex = 53
        Me.rbPSP10.UseVisualStyleBackColor = True
        '
        'txtPSP9
        '
        Me.txtPSP9.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP9.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP9.ForeColor = System.Drawing.Color.White
        Me.txtPSP9.Location = New System.Drawing.Point(134, 137)
        Me.txtPSP9.Name = "txtPSP9"
        Me.txtPSP9.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP9.TabIndex = 37
        Me.txtPSP9.Text = My.MySettings.Default.SP9
        Me.txtPSP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP9
        '
        Me.rbPSP9.AutoSize = True
        Me.rbPSP9.Location = New System.Drawing.Point(114, 140)
        Me.rbPSP9.Name = "rbPSP9"
        Me.rbPSP9.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP9.TabIndex = 52
        Me.rbPSP9.UseVisualStyleBackColor = True
        '
        'txtVSP5
        '
        Me.txtVSP5.BackColor = System.Drawing.Color.DarkBlue
        Me.txtVSP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVSP5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP15", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVSP5.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSP5.ForeColor = System.Drawing.Color.White
        Me.txtVSP5.Location = New System.Drawing.Point(248, 163)
        Me.txtVSP5.Name = "txtVSP5"
        Me.txtVSP5.Size = New System.Drawing.Size(59, 24)
        Me.txtVSP5.TabIndex = 43
        Me.txtVSP5.Text = My.MySettings.Default.SP15
        Me.txtVSP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbVSP5
        '
        Me.rbVSP5.AutoSize = True
        Me.rbVSP5.Location = New System.Drawing.Point(228, 166)
        Me.rbVSP5.Name = "rbVSP5"
        Me.rbVSP5.Size = New System.Drawing.Size(14, 13)
        Me.rbVSP5.TabIndex = 58
        Me.rbVSP5.UseVisualStyleBackColor = True
        '
        'txtVSP4
        '
        Me.txtVSP4.BackColor = System.Drawing.Color.DarkBlue
        Me.txtVSP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVSP4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP14", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVSP4.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSP4.ForeColor = System.Drawing.Color.White
        Me.txtVSP4.Location = New System.Drawing.Point(248, 137)
        Me.txtVSP4.Name = "txtVSP4"
        Me.txtVSP4.Size = New System.Drawing.Size(59, 24)
        Me.txtVSP4.TabIndex = 42
        Me.txtVSP4.Text = My.MySettings.Default.SP14
        Me.txtVSP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbVSP4
        '
        Me.rbVSP4.AutoSize = True
        Me.rbVSP4.Location = New System.Drawing.Point(228, 140)
        Me.rbVSP4.Name = "rbVSP4"
        Me.rbVSP4.Size = New System.Drawing.Size(14, 13)
        Me.rbVSP4.TabIndex = 57
        Me.rbVSP4.UseVisualStyleBackColor = True
        '
        'txtVSP3
        '
        Me.txtVSP3.BackColor = System.Drawing.Color.DarkBlue
        Me.txtVSP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVSP3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP13", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVSP3.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSP3.ForeColor = System.Drawing.Color.White
        Me.txtVSP3.Location = New System.Drawing.Point(248, 109)
        Me.txtVSP3.Name = "txtVSP3"
        Me.txtVSP3.Size = New System.Drawing.Size(59, 24)
        Me.txtVSP3.TabIndex = 41
        Me.txtVSP3.Text = My.MySettings.Default.SP13
        Me.txtVSP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbVSP3
        '
        Me.rbVSP3.AutoSize = True
        Me.rbVSP3.Location = New System.Drawing.Point(228, 112)
        Me.rbVSP3.Name = "rbVSP3"
        Me.rbVSP3.Size = New System.Drawing.Size(14, 13)
        Me.rbVSP3.TabIndex = 56
        Me.rbVSP3.UseVisualStyleBackColor = True
        '
        'txtVSP2
        '
        Me.txtVSP2.BackColor = System.Drawing.Color.DarkBlue
        Me.txtVSP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVSP2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVSP2.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSP2.ForeColor = System.Drawing.Color.White
        Me.txtVSP2.Location = New System.Drawing.Point(248, 81)
        Me.txtVSP2.Name = "txtVSP2"
        Me.txtVSP2.Size = New System.Drawing.Size(59, 24)
        Me.txtVSP2.TabIndex = 40
        Me.txtVSP2.Text = My.MySettings.Default.SP12
        Me.txtVSP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbVSP2
        '
        Me.rbVSP2.AutoSize = True
        Me.rbVSP2.Location = New System.Drawing.Point(228, 84)
        Me.rbVSP2.Name = "rbVSP2"
        Me.rbVSP2.Size = New System.Drawing.Size(14, 13)
        Me.rbVSP2.TabIndex = 55
        Me.rbVSP2.UseVisualStyleBackColor = True
        '
        'txtVSP1
        '
        Me.txtVSP1.BackColor = System.Drawing.Color.DarkBlue
        Me.txtVSP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVSP1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP11", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVSP1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSP1.ForeColor = System.Drawing.Color.White
        Me.txtVSP1.Location = New System.Drawing.Point(248, 53)
        Me.txtVSP1.Name = "txtVSP1"
        Me.txtVSP1.Size = New System.Drawing.Size(59, 24)
        Me.txtVSP1.TabIndex = 39
        Me.txtVSP1.Text = My.MySettings.Default.SP11
        Me.txtVSP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbVSP1
        '
        Me.rbVSP1.AutoSize = True
        Me.rbVSP1.Location = New System.Drawing.Point(228, 56)
        Me.rbVSP1.Name = "rbVSP1"
        Me.rbVSP1.Size = New System.Drawing.Size(14, 13)
        Me.rbVSP1.TabIndex = 54
        Me.rbVSP1.UseVisualStyleBackColor = True
        '
        'txtPSP8
        '
        Me.txtPSP8.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP8.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP8.ForeColor = System.Drawing.Color.White
        Me.txtPSP8.Location = New System.Drawing.Point(134, 109)
        Me.txtPSP8.Name = "txtPSP8"
        Me.txtPSP8.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP8.TabIndex = 36
        Me.txtPSP8.Text = My.MySettings.Default.SP8
        Me.txtPSP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP8
        '
        Me.rbPSP8.AutoSize = True
        Me.rbPSP8.Location = New System.Drawing.Point(114, 112)
        Me.rbPSP8.Name = "rbPSP8"
        Me.rbPSP8.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP8.TabIndex = 51
        Me.rbPSP8.UseVisualStyleBackColor = True
        '
        'txtPSP7
        '
        Me.txtPSP7.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP7.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP7.ForeColor = System.Drawing.Color.White
        Me.txtPSP7.Location = New System.Drawing.Point(134, 81)
        Me.txtPSP7.Name = "txtPSP7"
        Me.txtPSP7.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP7.TabIndex = 35
        Me.txtPSP7.Text = My.MySettings.Default.SP7
        Me.txtPSP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP7
        '
        Me.rbPSP7.AutoSize = True
        Me.rbPSP7.Location = New System.Drawing.Point(114, 84)
        Me.rbPSP7.Name = "rbPSP7"
        Me.rbPSP7.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP7.TabIndex = 50
        Me.rbPSP7.UseVisualStyleBackColor = True
        '
        'txtPSP6
        '
        Me.txtPSP6.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP6.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP6.ForeColor = System.Drawing.Color.White
        Me.txtPSP6.Location = New System.Drawing.Point(134, 53)
        Me.txtPSP6.Name = "txtPSP6"
        Me.txtPSP6.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP6.TabIndex = 34
        Me.txtPSP6.Text = My.MySettings.Default.SP6
        Me.txtPSP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP6
        '
        Me.rbPSP6.AutoSize = True
        Me.rbPSP6.Location = New System.Drawing.Point(114, 56)
        Me.rbPSP6.Name = "rbPSP6"
        Me.rbPSP6.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP6.TabIndex = 49
        Me.rbPSP6.UseVisualStyleBackColor = True
        '
        'txtPSP5
        '
        Me.txtPSP5.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP5.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP5.ForeColor = System.Drawing.Color.White
        Me.txtPSP5.Location = New System.Drawing.Point(36, 163)
        Me.txtPSP5.Name = "txtPSP5"
        Me.txtPSP5.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP5.TabIndex = 33
        Me.txtPSP5.Text = My.MySettings.Default.SP5
        Me.txtPSP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP5
        '
        Me.rbPSP5.AutoSize = True
        Me.rbPSP5.Location = New System.Drawing.Point(16, 166)
        Me.rbPSP5.Name = "rbPSP5"
        Me.rbPSP5.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP5.TabIndex = 48
        Me.rbPSP5.UseVisualStyleBackColor = True
        '
        'txtPSP4
        '
        Me.txtPSP4.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP4.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP4.ForeColor = System.Drawing.Color.White
        Me.txtPSP4.Location = New System.Drawing.Point(36, 137)
        Me.txtPSP4.Name = "txtPSP4"
        Me.txtPSP4.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP4.TabIndex = 32
        Me.txtPSP4.Text = My.MySettings.Default.SP4
        Me.txtPSP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP4
        '
        Me.rbPSP4.AutoSize = True
        Me.rbPSP4.Location = New System.Drawing.Point(16, 140)
        Me.rbPSP4.Name = "rbPSP4"
        Me.rbPSP4.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP4.TabIndex = 47
        Me.rbPSP4.UseVisualStyleBackColor = True
        '
        'txtPSP3
        '
        Me.txtPSP3.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP3.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP3.ForeColor = System.Drawing.Color.White
        Me.txtPSP3.Location = New System.Drawing.Point(36, 109)
        Me.txtPSP3.Name = "txtPSP3"
        Me.txtPSP3.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP3.TabIndex = 31
        Me.txtPSP3.Text = My.MySettings.Default.SP3
        Me.txtPSP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP3
        '
        Me.rbPSP3.AutoSize = True
        Me.rbPSP3.Location = New System.Drawing.Point(16, 112)
        Me.rbPSP3.Name = "rbPSP3"
        Me.rbPSP3.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP3.TabIndex = 46
        Me.rbPSP3.UseVisualStyleBackColor = True
        '
        'txtPSP2
        '
        Me.txtPSP2.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP2.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP2.ForeColor = System.Drawing.Color.White
        Me.txtPSP2.Location = New System.Drawing.Point(36, 81)
        Me.txtPSP2.Name = "txtPSP2"
        Me.txtPSP2.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP2.TabIndex = 30
        Me.txtPSP2.Text = My.MySettings.Default.SP2
        Me.txtPSP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP2
        '
        Me.rbPSP2.AutoSize = True
        Me.rbPSP2.Location = New System.Drawing.Point(16, 84)
        Me.rbPSP2.Name = "rbPSP2"
        Me.rbPSP2.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP2.TabIndex = 45
        Me.rbPSP2.UseVisualStyleBackColor = True
        '
        'txtPSP1
        '
        Me.txtPSP1.BackColor = System.Drawing.Color.DarkRed
        Me.txtPSP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPSP1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SP1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtPSP1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPSP1.ForeColor = System.Drawing.Color.White
        Me.txtPSP1.Location = New System.Drawing.Point(36, 53)
        Me.txtPSP1.Name = "txtPSP1"
        Me.txtPSP1.Size = New System.Drawing.Size(59, 24)
        Me.txtPSP1.TabIndex = 29
        Me.txtPSP1.Text = My.MySettings.Default.SP1
        Me.txtPSP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbPSP1
        '
        Me.rbPSP1.AutoSize = True
        Me.rbPSP1.Location = New System.Drawing.Point(16, 56)
        Me.rbPSP1.Name = "rbPSP1"
        Me.rbPSP1.Size = New System.Drawing.Size(14, 13)
        Me.rbPSP1.TabIndex = 44
        Me.rbPSP1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(224, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 14)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Valve Position"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(69, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 14)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Pressure"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(139, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Set Points"
        '
        'btnResetValve
        '
        Me.btnResetValve.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetValve.Location = New System.Drawing.Point(897, 10)
        Me.btnResetValve.Name = "btnResetValve"
        Me.btnResetValve.Size = New System.Drawing.Size(75, 23)
        Me.btnResetValve.TabIndex = 7
        Me.btnResetValve.Text = "Reset Scale"
        Me.btnResetValve.UseVisualStyleBackColor = True
        '
        'pnlScroll
        '
        Me.pnlScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlScroll.Controls.Add(Me.lblScrlValue)
        Me.pnlScroll.Controls.Add(Me.vscrbSetPoint)
        Me.pnlScroll.Location = New System.Drawing.Point(3, 302)
        Me.pnlScroll.Name = "pnlScroll"
        Me.pnlScroll.Size = New System.Drawing.Size(30, 127)
        Me.pnlScroll.TabIndex = 16
        '
        'lblScrlValue
        '
        Me.lblScrlValue.Location = New System.Drawing.Point(1, 101)
        Me.lblScrlValue.Name = "lblScrlValue"
        Me.lblScrlValue.Size = New System.Drawing.Size(26, 16)
        Me.lblScrlValue.TabIndex = 16
        Me.lblScrlValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vscrbSetPoint
        '
        Me.vscrbSetPoint.LargeChange = 2
        Me.vscrbSetPoint.Location = New System.Drawing.Point(1, 2)
        Me.vscrbSetPoint.Maximum = 10
        Me.vscrbSetPoint.Minimum = 1
        Me.vscrbSetPoint.Name = "vscrbSetPoint"
        Me.vscrbSetPoint.Size = New System.Drawing.Size(26, 99)
        Me.vscrbSetPoint.TabIndex = 15
        Me.vscrbSetPoint.Value = 9
        '
        'btnGraphSize
        '
        Me.btnGraphSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGraphSize.AutoSize = True
        Me.btnGraphSize.Location = New System.Drawing.Point(106, 374)
        Me.btnGraphSize.Name = "btnGraphSize"
        Me.btnGraphSize.Size = New System.Drawing.Size(86, 23)
        Me.btnGraphSize.TabIndex = 13
        Me.btnGraphSize.Text = "View Set Point"
        Me.btnGraphSize.UseVisualStyleBackColor = True
        '
        'pnlTerminal
        '
        Me.pnlTerminal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTerminal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTerminal.Controls.Add(Me.txtInput)
        Me.pnlTerminal.Controls.Add(Me.btnSaveTerminal)
        Me.pnlTerminal.Controls.Add(Me.btnClear)
        Me.pnlTerminal.Controls.Add(Me.txtTerminal)
        Me.pnlTerminal.Location = New System.Drawing.Point(676, 403)
        Me.pnlTerminal.Name = "pnlTerminal"
        Me.pnlTerminal.Size = New System.Drawing.Size(263, 210)
        Me.pnlTerminal.TabIndex = 11
        '
        'txtInput
        '
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInput.Location = New System.Drawing.Point(6, 10)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(89, 20)
        Me.txtInput.TabIndex = 4
        '
        'btnSaveTerminal
        '
        Me.btnSaveTerminal.Location = New System.Drawing.Point(203, 7)
        Me.btnSaveTerminal.Name = "btnSaveTerminal"
        Me.btnSaveTerminal.Size = New System.Drawing.Size(55, 23)
        Me.btnSaveTerminal.TabIndex = 3
        Me.btnSaveTerminal.Text = "Save"
        Me.btnSaveTerminal.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(132, 7)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(55, 23)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtTerminal
        '
        Me.txtTerminal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTerminal.Location = New System.Drawing.Point(0, 35)
        Me.txtTerminal.Name = "txtTerminal"
        Me.txtTerminal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtTerminal.Size = New System.Drawing.Size(261, 226)
        Me.txtTerminal.TabIndex = 1
        Me.txtTerminal.Text = ""
        '
        'pnlSetPointTimer
        '
        Me.pnlSetPointTimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSetPointTimer.BackColor = System.Drawing.Color.Transparent
        Me.pnlSetPointTimer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSetPointTimer.Controls.Add(Me.Label1)
        Me.pnlSetPointTimer.Controls.Add(Me.cboxSetPointTimer)
        Me.pnlSetPointTimer.Controls.Add(Me.Label4)
        Me.pnlSetPointTimer.Controls.Add(Me.Label3)
        Me.pnlSetPointTimer.Controls.Add(Me.lblRangeTime)
        Me.pnlSetPointTimer.Controls.Add(Me.lblProcesstime)
        Me.pnlSetPointTimer.Location = New System.Drawing.Point(60, 490)
        Me.pnlSetPointTimer.Name = "pnlSetPointTimer"
        Me.pnlSetPointTimer.Size = New System.Drawing.Size(185, 118)
        Me.pnlSetPointTimer.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Set Point Timer"
        '
        'cboxSetPointTimer
        '
        Me.cboxSetPointTimer.AutoSize = True
        Me.cboxSetPointTimer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboxSetPointTimer.Location = New System.Drawing.Point(8, 94)
        Me.cboxSetPointTimer.Name = "cboxSetPointTimer"
        Me.cboxSetPointTimer.Size = New System.Drawing.Size(150, 18)
        Me.cboxSetPointTimer.TabIndex = 13
        Me.cboxSetPointTimer.Text = "Enable Set Point Timer"
        Me.cboxSetPointTimer.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Range Timer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Process Timer"
        '
        'lblRangeTime
        '
        Me.lblRangeTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRangeTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangeTime.ForeColor = System.Drawing.Color.Black
        Me.lblRangeTime.Location = New System.Drawing.Point(114, 61)
        Me.lblRangeTime.Name = "lblRangeTime"
        Me.lblRangeTime.Size = New System.Drawing.Size(64, 22)
        Me.lblRangeTime.TabIndex = 10
        Me.lblRangeTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProcesstime
        '
        Me.lblProcesstime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProcesstime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcesstime.ForeColor = System.Drawing.Color.Black
        Me.lblProcesstime.Location = New System.Drawing.Point(114, 30)
        Me.lblProcesstime.Name = "lblProcesstime"
        Me.lblProcesstime.Size = New System.Drawing.Size(64, 22)
        Me.lblProcesstime.TabIndex = 9
        Me.lblProcesstime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SplitContainer1.Location = New System.Drawing.Point(181, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblPressure)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblValvePosition)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Size = New System.Drawing.Size(600, 35)
        Me.SplitContainer1.SplitterDistance = 300
        Me.SplitContainer1.TabIndex = 6
        '
        'lblPressure
        '
        Me.lblPressure.BackColor = System.Drawing.Color.Maroon
        Me.lblPressure.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPressure.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressure.ForeColor = System.Drawing.Color.SeaShell
        Me.lblPressure.Location = New System.Drawing.Point(96, 10)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(64, 22)
        Me.lblPressure.TabIndex = 6
        Me.lblPressure.Text = "99.99"
        Me.lblPressure.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkRed
        Me.Label7.Location = New System.Drawing.Point(3, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 22)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Pressure"
        '
        'lblValvePosition
        '
        Me.lblValvePosition.BackColor = System.Drawing.Color.DarkBlue
        Me.lblValvePosition.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblValvePosition.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValvePosition.ForeColor = System.Drawing.Color.Lavender
        Me.lblValvePosition.Location = New System.Drawing.Point(220, 10)
        Me.lblValvePosition.Name = "lblValvePosition"
        Me.lblValvePosition.Size = New System.Drawing.Size(64, 22)
        Me.lblValvePosition.TabIndex = 8
        Me.lblValvePosition.Text = "99.99"
        Me.lblValvePosition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(87, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(129, 22)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Valve Position"
        '
        'tmrFileWrite
        '
        Me.tmrFileWrite.Interval = 94
        '
        'tmrSetPoint
        '
        Me.tmrSetPoint.Interval = 5000
        '
        'tmrSlowPump
        '
        Me.tmrSlowPump.Interval = 1000
        '
        'tmrSerialLED
        '
        Me.tmrSerialLED.Enabled = True
        Me.tmrSerialLED.Interval = 500
        '
        'tmrAutoRun
        '
        Me.tmrAutoRun.Interval = 1000
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\GarriLin\VB Files\Pressure Control - Pro\PressureControl\PressureControl.chm"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 672)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LightningChartBasic1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Pressure Control"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.LightningChartBasic1.ResumeLayout(False)
        Me.LightningChartBasic1.PerformLayout()
        Me.pnlAutoRun.ResumeLayout(False)
        Me.pnlAutoRun.PerformLayout()
        Me.pnlUserCmd.ResumeLayout(False)
        Me.pnlUserCmd.PerformLayout()
        Me.pnlCommand.ResumeLayout(False)
        Me.pnlSetPoints.ResumeLayout(False)
        Me.pnlSetPoints.PerformLayout()
        Me.pnlScroll.ResumeLayout(False)
        Me.pnlTerminal.ResumeLayout(False)
        Me.pnlTerminal.PerformLayout()
        Me.pnlSetPointTimer.ResumeLayout(False)
        Me.pnlSetPointTimer.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PressureDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
