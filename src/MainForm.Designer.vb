Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.UserCommandTextbox = New System.Windows.Forms.TextBox()
        Me.SendUserCommandButton = New System.Windows.Forms.Button()
        Me.SelectedModemTextbox = New System.Windows.Forms.TextBox()
        Me.CheckModemsButton = New System.Windows.Forms.Button()
        Me.StatusTextbox = New System.Windows.Forms.TextBox()
        Me.DitAmp = New System.Windows.Forms.Button()
        Me.DitFreq = New System.Windows.Forms.Button()
        Me.DitAmpVal = New System.Windows.Forms.NumericUpDown()
        Me.DitFreqVal = New System.Windows.Forms.NumericUpDown()
        Me.PdGainVal = New System.Windows.Forms.NumericUpDown()
        Me.PdGain = New System.Windows.Forms.Button()
        Me.BiasAlVal = New System.Windows.Forms.NumericUpDown()
        Me.BiasAl = New System.Windows.Forms.Button()
        Me.RstBa = New System.Windows.Forms.Button()
        Me.Rescan = New System.Windows.Forms.Button()
        Me.DcBiasVal = New System.Windows.Forms.NumericUpDown()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RunModGB = New System.Windows.Forms.GroupBox()
        Me.DC_lbl = New System.Windows.Forms.Label()
        Me.RmMan = New System.Windows.Forms.RadioButton()
        Me.RmAuto = New System.Windows.Forms.RadioButton()
        Me.DcBiasGB = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StepBias = New System.Windows.Forms.ComboBox()
        Me.ScanRestart = New System.Windows.Forms.Button()
        Me.PPGB = New System.Windows.Forms.GroupBox()
        Me.PdNot = New System.Windows.Forms.RadioButton()
        Me.PdInv = New System.Windows.Forms.RadioButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadCOMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutUsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COMConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaudRateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopBitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Clear = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Clear_graph = New System.Windows.Forms.Button()
        Me.Graphic_GB = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TimeVal = New System.Windows.Forms.NumericUpDown()
        Me.TotalTime = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Records = New System.Windows.Forms.Button()
        Me.save_Graph = New System.Windows.Forms.Button()
        Me.LblDB = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.TLGB = New System.Windows.Forms.GroupBox()
        Me.TransLvl = New System.Windows.Forms.Button()
        Me.TransLvlVal = New System.Windows.Forms.NumericUpDown()
        Me.DAGB = New System.Windows.Forms.GroupBox()
        Me.DFGB = New System.Windows.Forms.GroupBox()
        Me.BAGB = New System.Windows.Forms.GroupBox()
        Me.PGGB = New System.Windows.Forms.GroupBox()
        Me.ToolTip_Main = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveParam = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabMBC = New System.Windows.Forms.TabControl()
        Me.TabSettings = New System.Windows.Forms.TabPage()
        Me.PD_SetGB = New System.Windows.Forms.GroupBox()
        Me.Dith_setGB = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GlobalBox = New System.Windows.Forms.GroupBox()
        Me.LD_conf = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Num_config = New System.Windows.Forms.ComboBox()
        Me.ACbox = New System.Windows.Forms.GroupBox()
        Me.AC_MIN = New System.Windows.Forms.Button()
        Me.AC_MAX = New System.Windows.Forms.Button()
        Me.AC_QUAD = New System.Windows.Forms.Button()
        Me.TabMonitor = New System.Windows.Forms.TabPage()
        Me.TabExpert = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Step_Bias = New System.Windows.Forms.NumericUpDown()
        Me.StartH = New System.Windows.Forms.Button()
        Me.TabUsine = New System.Windows.Forms.TabPage()
        Me.DE2 = New System.Windows.Forms.Button()
        Me.DE1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Sn_txt = New System.Windows.Forms.TextBox()
        Me.Send_SN = New System.Windows.Forms.Button()
        Me.Gb_Kp = New System.Windows.Forms.GroupBox()
        Me.Send_Kp = New System.Windows.Forms.Button()
        Me.Kp = New System.Windows.Forms.NumericUpDown()
        Me.Phase_GB = New System.Windows.Forms.GroupBox()
        Me.SendW = New System.Windows.Forms.Button()
        Me.Omega = New System.Windows.Forms.NumericUpDown()
        Me.TimerH = New System.Windows.Forms.Timer(Me.components)
        Me.SaveGraphDialog = New System.Windows.Forms.SaveFileDialog()
        Me.SaveDialogH1H2 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.DitAmpVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DitFreqVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PdGainVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BiasAlVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DcBiasVal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RunModGB.SuspendLayout()
        Me.DcBiasGB.SuspendLayout()
        Me.PPGB.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Graphic_GB.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TimeVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TLGB.SuspendLayout()
        CType(Me.TransLvlVal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DAGB.SuspendLayout()
        Me.DFGB.SuspendLayout()
        Me.BAGB.SuspendLayout()
        Me.PGGB.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMBC.SuspendLayout()
        Me.TabSettings.SuspendLayout()
        Me.PD_SetGB.SuspendLayout()
        Me.Dith_setGB.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GlobalBox.SuspendLayout()
        Me.ACbox.SuspendLayout()
        Me.TabMonitor.SuspendLayout()
        Me.TabExpert.SuspendLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step_Bias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabUsine.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gb_Kp.SuspendLayout()
        CType(Me.Kp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Phase_GB.SuspendLayout()
        CType(Me.Omega, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UserCommandTextbox
        '
        Me.UserCommandTextbox.AccessibleDescription = "TextBox to enter user command."
        Me.UserCommandTextbox.AccessibleName = "User Command TextBox"
        Me.UserCommandTextbox.Location = New System.Drawing.Point(265, 190)
        Me.UserCommandTextbox.Name = "UserCommandTextbox"
        Me.UserCommandTextbox.Size = New System.Drawing.Size(78, 20)
        Me.UserCommandTextbox.TabIndex = 25
        '
        'SendUserCommandButton
        '
        Me.SendUserCommandButton.AccessibleDescription = "Button to send an user command to the modem."
        Me.SendUserCommandButton.AccessibleName = "Send User Command Button"
        Me.SendUserCommandButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SendUserCommandButton.Location = New System.Drawing.Point(265, 158)
        Me.SendUserCommandButton.Name = "SendUserCommandButton"
        Me.SendUserCommandButton.Size = New System.Drawing.Size(78, 23)
        Me.SendUserCommandButton.TabIndex = 24
        Me.SendUserCommandButton.Text = "Send Custom Command"
        '
        'SelectedModemTextbox
        '
        Me.SelectedModemTextbox.AccessibleDescription = "TextBox displaying Selected modem."
        Me.SelectedModemTextbox.AccessibleName = "Selected Modem CheckBox"
        Me.SelectedModemTextbox.Enabled = False
        Me.SelectedModemTextbox.Location = New System.Drawing.Point(5, 93)
        Me.SelectedModemTextbox.Name = "SelectedModemTextbox"
        Me.SelectedModemTextbox.ReadOnly = True
        Me.SelectedModemTextbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectedModemTextbox.Size = New System.Drawing.Size(120, 20)
        Me.SelectedModemTextbox.TabIndex = 22
        Me.SelectedModemTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckModemsButton
        '
        Me.CheckModemsButton.AccessibleDescription = "Button to check available modems."
        Me.CheckModemsButton.AccessibleName = "Check Modems Button"
        Me.CheckModemsButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckModemsButton.Location = New System.Drawing.Point(5, 61)
        Me.CheckModemsButton.Name = "CheckModemsButton"
        Me.CheckModemsButton.Size = New System.Drawing.Size(120, 23)
        Me.CheckModemsButton.TabIndex = 21
        Me.CheckModemsButton.Text = "Connect"
        '
        'StatusTextbox
        '
        Me.StatusTextbox.AccessibleDescription = "TextBox to display information and status."
        Me.StatusTextbox.AccessibleName = "Status TextBox"
        Me.StatusTextbox.Location = New System.Drawing.Point(349, 160)
        Me.StatusTextbox.Multiline = True
        Me.StatusTextbox.Name = "StatusTextbox"
        Me.StatusTextbox.ReadOnly = True
        Me.StatusTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.StatusTextbox.Size = New System.Drawing.Size(117, 38)
        Me.StatusTextbox.TabIndex = 19
        '
        'DitAmp
        '
        Me.DitAmp.AccessibleDescription = ""
        Me.DitAmp.AccessibleName = ""
        Me.DitAmp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DitAmp.Location = New System.Drawing.Point(22, 47)
        Me.DitAmp.Name = "DitAmp"
        Me.DitAmp.Size = New System.Drawing.Size(78, 23)
        Me.DitAmp.TabIndex = 30
        Me.DitAmp.Text = "Send"
        '
        'DitFreq
        '
        Me.DitFreq.AccessibleDescription = ""
        Me.DitFreq.AccessibleName = ""
        Me.DitFreq.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DitFreq.Location = New System.Drawing.Point(22, 45)
        Me.DitFreq.Name = "DitFreq"
        Me.DitFreq.Size = New System.Drawing.Size(78, 23)
        Me.DitFreq.TabIndex = 32
        Me.DitFreq.Text = "Send"
        '
        'DitAmpVal
        '
        Me.DitAmpVal.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DitAmpVal.Location = New System.Drawing.Point(10, 21)
        Me.DitAmpVal.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.DitAmpVal.Name = "DitAmpVal"
        Me.DitAmpVal.Size = New System.Drawing.Size(105, 20)
        Me.DitAmpVal.TabIndex = 33
        Me.DitAmpVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DitAmpVal.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'DitFreqVal
        '
        Me.DitFreqVal.Increment = New Decimal(New Integer() {40, 0, 0, 0})
        Me.DitFreqVal.Location = New System.Drawing.Point(10, 19)
        Me.DitFreqVal.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.DitFreqVal.Name = "DitFreqVal"
        Me.DitFreqVal.Size = New System.Drawing.Size(105, 20)
        Me.DitFreqVal.TabIndex = 34
        Me.DitFreqVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DitFreqVal.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'PdGainVal
        '
        Me.PdGainVal.Location = New System.Drawing.Point(7, 19)
        Me.PdGainVal.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.PdGainVal.Name = "PdGainVal"
        Me.PdGainVal.Size = New System.Drawing.Size(104, 20)
        Me.PdGainVal.TabIndex = 43
        Me.PdGainVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PdGainVal.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PdGain
        '
        Me.PdGain.AccessibleDescription = ""
        Me.PdGain.AccessibleName = ""
        Me.PdGain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PdGain.Location = New System.Drawing.Point(19, 45)
        Me.PdGain.Name = "PdGain"
        Me.PdGain.Size = New System.Drawing.Size(78, 23)
        Me.PdGain.TabIndex = 42
        Me.PdGain.Text = "Send"
        '
        'BiasAlVal
        '
        Me.BiasAlVal.DecimalPlaces = 1
        Me.BiasAlVal.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.BiasAlVal.Location = New System.Drawing.Point(7, 19)
        Me.BiasAlVal.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.BiasAlVal.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.BiasAlVal.Name = "BiasAlVal"
        Me.BiasAlVal.Size = New System.Drawing.Size(104, 20)
        Me.BiasAlVal.TabIndex = 45
        Me.BiasAlVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BiasAlVal.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'BiasAl
        '
        Me.BiasAl.AccessibleDescription = ""
        Me.BiasAl.AccessibleName = ""
        Me.BiasAl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BiasAl.Location = New System.Drawing.Point(17, 45)
        Me.BiasAl.Name = "BiasAl"
        Me.BiasAl.Size = New System.Drawing.Size(78, 23)
        Me.BiasAl.TabIndex = 44
        Me.BiasAl.Text = "Send"
        '
        'RstBa
        '
        Me.RstBa.AccessibleDescription = ""
        Me.RstBa.AccessibleName = ""
        Me.RstBa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RstBa.Location = New System.Drawing.Point(7, 71)
        Me.RstBa.Name = "RstBa"
        Me.RstBa.Size = New System.Drawing.Size(104, 23)
        Me.RstBa.TabIndex = 46
        Me.RstBa.Text = "Reset Alarm"
        Me.RstBa.Visible = False
        '
        'Rescan
        '
        Me.Rescan.AccessibleDescription = ""
        Me.Rescan.AccessibleName = ""
        Me.Rescan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Rescan.Location = New System.Drawing.Point(25, 147)
        Me.Rescan.Name = "Rescan"
        Me.Rescan.Size = New System.Drawing.Size(116, 23)
        Me.Rescan.TabIndex = 47
        Me.Rescan.Text = "Refresh Screen"
        '
        'DcBiasVal
        '
        Me.DcBiasVal.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDown
        Me.DcBiasVal.DecimalPlaces = 3
        Me.DcBiasVal.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.DcBiasVal.InterceptArrowKeys = False
        Me.DcBiasVal.Location = New System.Drawing.Point(52, 19)
        Me.DcBiasVal.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DcBiasVal.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.DcBiasVal.Name = "DcBiasVal"
        Me.DcBiasVal.Size = New System.Drawing.Size(105, 20)
        Me.DcBiasVal.TabIndex = 51
        Me.DcBiasVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DcBiasVal.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(5, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox1.TabIndex = 52
        '
        'RunModGB
        '
        Me.RunModGB.Controls.Add(Me.DC_lbl)
        Me.RunModGB.Controls.Add(Me.RmMan)
        Me.RunModGB.Controls.Add(Me.RmAuto)
        Me.RunModGB.Controls.Add(Me.DcBiasGB)
        Me.RunModGB.Controls.Add(Me.ScanRestart)
        Me.RunModGB.Location = New System.Drawing.Point(6, 6)
        Me.RunModGB.Name = "RunModGB"
        Me.RunModGB.Size = New System.Drawing.Size(213, 191)
        Me.RunModGB.TabIndex = 54
        Me.RunModGB.TabStop = False
        Me.RunModGB.Text = "Running Mode"
        '
        'DC_lbl
        '
        Me.DC_lbl.AutoSize = True
        Me.DC_lbl.Location = New System.Drawing.Point(47, 58)
        Me.DC_lbl.Name = "DC_lbl"
        Me.DC_lbl.Size = New System.Drawing.Size(58, 13)
        Me.DC_lbl.TabIndex = 78
        Me.DC_lbl.Text = "DC BIAS : "
        '
        'RmMan
        '
        Me.RmMan.AutoSize = True
        Me.RmMan.Location = New System.Drawing.Point(14, 87)
        Me.RmMan.Name = "RmMan"
        Me.RmMan.Size = New System.Drawing.Size(49, 17)
        Me.RmMan.TabIndex = 56
        Me.RmMan.Text = "MAN"
        Me.RmMan.UseVisualStyleBackColor = True
        '
        'RmAuto
        '
        Me.RmAuto.AutoSize = True
        Me.RmAuto.Checked = True
        Me.RmAuto.Location = New System.Drawing.Point(14, 26)
        Me.RmAuto.Name = "RmAuto"
        Me.RmAuto.Size = New System.Drawing.Size(55, 17)
        Me.RmAuto.TabIndex = 55
        Me.RmAuto.TabStop = True
        Me.RmAuto.Text = "AUTO"
        Me.RmAuto.UseVisualStyleBackColor = True
        '
        'DcBiasGB
        '
        Me.DcBiasGB.Controls.Add(Me.Label4)
        Me.DcBiasGB.Controls.Add(Me.StepBias)
        Me.DcBiasGB.Controls.Add(Me.DcBiasVal)
        Me.DcBiasGB.Location = New System.Drawing.Point(14, 106)
        Me.DcBiasGB.Name = "DcBiasGB"
        Me.DcBiasGB.Size = New System.Drawing.Size(184, 77)
        Me.DcBiasGB.TabIndex = 66
        Me.DcBiasGB.TabStop = False
        Me.DcBiasGB.Text = "DC Bias voltage (V)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Step (V):"
        '
        'StepBias
        '
        Me.StepBias.FormattingEnabled = True
        Me.StepBias.Items.AddRange(New Object() {"1", "0,1", "0,01", "0,001"})
        Me.StepBias.Location = New System.Drawing.Point(96, 50)
        Me.StepBias.Name = "StepBias"
        Me.StepBias.Size = New System.Drawing.Size(61, 21)
        Me.StepBias.TabIndex = 76
        Me.StepBias.Text = "0,1"
        '
        'ScanRestart
        '
        Me.ScanRestart.AccessibleDescription = ""
        Me.ScanRestart.AccessibleName = ""
        Me.ScanRestart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ScanRestart.Location = New System.Drawing.Point(89, 23)
        Me.ScanRestart.Name = "ScanRestart"
        Me.ScanRestart.Size = New System.Drawing.Size(105, 23)
        Me.ScanRestart.TabIndex = 72
        Me.ScanRestart.Text = "Scan Restart"
        '
        'PPGB
        '
        Me.PPGB.Controls.Add(Me.PdNot)
        Me.PPGB.Controls.Add(Me.PdInv)
        Me.PPGB.Location = New System.Drawing.Point(23, 21)
        Me.PPGB.Name = "PPGB"
        Me.PPGB.Size = New System.Drawing.Size(118, 81)
        Me.PPGB.TabIndex = 55
        Me.PPGB.TabStop = False
        Me.PPGB.Text = "Signal"
        '
        'PdNot
        '
        Me.PdNot.AutoSize = True
        Me.PdNot.Checked = True
        Me.PdNot.Location = New System.Drawing.Point(30, 49)
        Me.PdNot.Name = "PdNot"
        Me.PdNot.Size = New System.Drawing.Size(63, 17)
        Me.PdNot.TabIndex = 56
        Me.PdNot.TabStop = True
        Me.PdNot.Text = "Not Inv."
        Me.PdNot.UseVisualStyleBackColor = True
        '
        'PdInv
        '
        Me.PdInv.AutoSize = True
        Me.PdInv.Location = New System.Drawing.Point(30, 26)
        Me.PdInv.Name = "PdInv"
        Me.PdInv.Size = New System.Drawing.Size(64, 17)
        Me.PdInv.TabIndex = 55
        Me.PdInv.Text = "Inverted"
        Me.PdInv.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.Settings, Me.ExpertToolStripMenuItem, Me.AboutUsToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(546, 24)
        Me.MenuStrip1.TabIndex = 56
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadCOMToolStripMenuItem, Me.LoadToolStripMenuItem1, Me.SaveToolStripMenuItem1, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'ReloadCOMToolStripMenuItem
        '
        Me.ReloadCOMToolStripMenuItem.Name = "ReloadCOMToolStripMenuItem"
        Me.ReloadCOMToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ReloadCOMToolStripMenuItem.Text = "Reload COM"
        '
        'LoadToolStripMenuItem1
        '
        Me.LoadToolStripMenuItem1.Enabled = False
        Me.LoadToolStripMenuItem1.Name = "LoadToolStripMenuItem1"
        Me.LoadToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.LoadToolStripMenuItem1.Text = "Load..."
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.SaveToolStripMenuItem1.Text = "Save"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'Settings
        '
        Me.Settings.Name = "Settings"
        Me.Settings.Size = New System.Drawing.Size(72, 20)
        Me.Settings.Text = "Advanced"
        '
        'ExpertToolStripMenuItem
        '
        Me.ExpertToolStripMenuItem.Enabled = False
        Me.ExpertToolStripMenuItem.Name = "ExpertToolStripMenuItem"
        Me.ExpertToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.ExpertToolStripMenuItem.Text = "Diagnostic"
        '
        'AboutUsToolStripMenuItem1
        '
        Me.AboutUsToolStripMenuItem1.Name = "AboutUsToolStripMenuItem1"
        Me.AboutUsToolStripMenuItem1.Size = New System.Drawing.Size(77, 20)
        Me.AboutUsToolStripMenuItem1.Text = "About Us..."
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.LoadToolStripMenuItem.Text = "Load..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'COMConfigToolStripMenuItem
        '
        Me.COMConfigToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaudRateToolStripMenuItem, Me.ParityToolStripMenuItem, Me.StopBitToolStripMenuItem})
        Me.COMConfigToolStripMenuItem.Name = "COMConfigToolStripMenuItem"
        Me.COMConfigToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.COMConfigToolStripMenuItem.Text = "COM Config"
        '
        'BaudRateToolStripMenuItem
        '
        Me.BaudRateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.BaudRateToolStripMenuItem.Name = "BaudRateToolStripMenuItem"
        Me.BaudRateToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.BaudRateToolStripMenuItem.Text = "Baud Rate"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem2.Text = "9600"
        '
        'ParityToolStripMenuItem
        '
        Me.ParityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NoneToolStripMenuItem})
        Me.ParityToolStripMenuItem.Name = "ParityToolStripMenuItem"
        Me.ParityToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ParityToolStripMenuItem.Text = "Parity"
        '
        'NoneToolStripMenuItem
        '
        Me.NoneToolStripMenuItem.Name = "NoneToolStripMenuItem"
        Me.NoneToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.NoneToolStripMenuItem.Text = "None"
        '
        'StopBitToolStripMenuItem
        '
        Me.StopBitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BitToolStripMenuItem})
        Me.StopBitToolStripMenuItem.Name = "StopBitToolStripMenuItem"
        Me.StopBitToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.StopBitToolStripMenuItem.Text = "Stop Bit"
        '
        'BitToolStripMenuItem
        '
        Me.BitToolStripMenuItem.Name = "BitToolStripMenuItem"
        Me.BitToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.BitToolStripMenuItem.Text = "1 bit"
        '
        'AboutUsToolStripMenuItem
        '
        Me.AboutUsToolStripMenuItem.Name = "AboutUsToolStripMenuItem"
        Me.AboutUsToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.AboutUsToolStripMenuItem.Text = "About Us..."
        '
        'Clear
        '
        Me.Clear.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Clear.Location = New System.Drawing.Point(349, 213)
        Me.Clear.Name = "Clear"
        Me.Clear.Size = New System.Drawing.Size(75, 23)
        Me.Clear.TabIndex = 57
        Me.Clear.Text = "Clear"
        Me.Clear.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.ScaleBreakStyle.Spacing = 1.0R
        ChartArea1.AxisX.Title = "Time (sec)"
        ChartArea1.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisY.Interval = 2.0R
        ChartArea1.AxisY.MajorTickMark.Interval = 1.0R
        ChartArea1.AxisY.Maximum = 10.0R
        ChartArea1.AxisY.Minimum = -10.0R
        ChartArea1.AxisY.Title = "DC BIAS"
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(19, 6)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series2.ChartArea = "ChartArea1"
        Series2.Name = "Series2"
        Series2.Points.Add(DataPoint1)
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(489, 320)
        Me.Chart1.TabIndex = 58
        Me.Chart1.Text = "Chart1"
        Title1.Name = "Title1"
        Title1.Text = "DC BIAS "
        Me.Chart1.Titles.Add(Title1)
        '
        'Clear_graph
        '
        Me.Clear_graph.Location = New System.Drawing.Point(34, 67)
        Me.Clear_graph.Name = "Clear_graph"
        Me.Clear_graph.Size = New System.Drawing.Size(75, 23)
        Me.Clear_graph.TabIndex = 59
        Me.Clear_graph.Text = "Clear Graph"
        Me.Clear_graph.UseVisualStyleBackColor = True
        '
        'Graphic_GB
        '
        Me.Graphic_GB.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Graphic_GB.Controls.Add(Me.GroupBox3)
        Me.Graphic_GB.Controls.Add(Me.save_Graph)
        Me.Graphic_GB.Controls.Add(Me.LblDB)
        Me.Graphic_GB.Controls.Add(Me.Label1)
        Me.Graphic_GB.Controls.Add(Me.Clear_graph)
        Me.Graphic_GB.Location = New System.Drawing.Point(19, 332)
        Me.Graphic_GB.Name = "Graphic_GB"
        Me.Graphic_GB.Size = New System.Drawing.Size(489, 129)
        Me.Graphic_GB.TabIndex = 62
        Me.Graphic_GB.TabStop = False
        Me.Graphic_GB.Text = "Graphic controls"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TimeVal)
        Me.GroupBox3.Controls.Add(Me.TotalTime)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Records)
        Me.GroupBox3.Location = New System.Drawing.Point(144, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(219, 109)
        Me.GroupBox3.TabIndex = 74
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Records settings:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Step time (sec):"
        '
        'TimeVal
        '
        Me.TimeVal.Location = New System.Drawing.Point(121, 19)
        Me.TimeVal.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.TimeVal.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TimeVal.Name = "TimeVal"
        Me.TimeVal.Size = New System.Drawing.Size(73, 20)
        Me.TimeVal.TabIndex = 65
        Me.TimeVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TimeVal.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TotalTime
        '
        Me.TotalTime.Location = New System.Drawing.Point(121, 48)
        Me.TotalTime.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TotalTime.Name = "TotalTime"
        Me.TotalTime.Size = New System.Drawing.Size(73, 20)
        Me.TotalTime.TabIndex = 72
        Me.TotalTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Total Time (hour):"
        '
        'Records
        '
        Me.Records.AccessibleRole = System.Windows.Forms.AccessibleRole.CheckButton
        Me.Records.Location = New System.Drawing.Point(70, 75)
        Me.Records.Name = "Records"
        Me.Records.Size = New System.Drawing.Size(75, 23)
        Me.Records.TabIndex = 70
        Me.Records.Text = "Records"
        Me.Records.UseVisualStyleBackColor = True
        '
        'save_Graph
        '
        Me.save_Graph.Location = New System.Drawing.Point(34, 38)
        Me.save_Graph.Name = "save_Graph"
        Me.save_Graph.Size = New System.Drawing.Size(75, 23)
        Me.save_Graph.TabIndex = 73
        Me.save_Graph.Text = "Save Graph"
        Me.save_Graph.UseVisualStyleBackColor = True
        '
        'LblDB
        '
        Me.LblDB.AutoSize = True
        Me.LblDB.Location = New System.Drawing.Point(409, 60)
        Me.LblDB.Name = "LblDB"
        Me.LblDB.Size = New System.Drawing.Size(23, 13)
        Me.LblDB.TabIndex = 64
        Me.LblDB.Text = "0 V"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(369, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Current DC Bias:"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "fichier.txt"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "ini"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Fichiers config(*.ini)|*.ini|Tous les fichiers (*.*)|*.*"
        '
        'TLGB
        '
        Me.TLGB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TLGB.Controls.Add(Me.TransLvl)
        Me.TLGB.Controls.Add(Me.TransLvlVal)
        Me.TLGB.Location = New System.Drawing.Point(385, 318)
        Me.TLGB.Name = "TLGB"
        Me.TLGB.Size = New System.Drawing.Size(124, 75)
        Me.TLGB.TabIndex = 67
        Me.TLGB.TabStop = False
        Me.TLGB.Text = "Transfert Level (%)"
        Me.TLGB.Visible = False
        '
        'TransLvl
        '
        Me.TransLvl.AccessibleDescription = ""
        Me.TransLvl.AccessibleName = ""
        Me.TransLvl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TransLvl.Location = New System.Drawing.Point(22, 46)
        Me.TransLvl.Name = "TransLvl"
        Me.TransLvl.Size = New System.Drawing.Size(78, 23)
        Me.TransLvl.TabIndex = 45
        Me.TransLvl.Text = "Send"
        '
        'TransLvlVal
        '
        Me.TransLvlVal.DecimalPlaces = 1
        Me.TransLvlVal.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TransLvlVal.Location = New System.Drawing.Point(10, 20)
        Me.TransLvlVal.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.TransLvlVal.Name = "TransLvlVal"
        Me.TransLvlVal.Size = New System.Drawing.Size(105, 20)
        Me.TransLvlVal.TabIndex = 39
        Me.TransLvlVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TransLvlVal.Value = New Decimal(New Integer() {500, 0, 0, 65536})
        '
        'DAGB
        '
        Me.DAGB.Controls.Add(Me.DitAmp)
        Me.DAGB.Controls.Add(Me.DitAmpVal)
        Me.DAGB.Location = New System.Drawing.Point(20, 108)
        Me.DAGB.Name = "DAGB"
        Me.DAGB.Size = New System.Drawing.Size(124, 77)
        Me.DAGB.TabIndex = 68
        Me.DAGB.TabStop = False
        Me.DAGB.Text = "Amplitude (mV)"
        '
        'DFGB
        '
        Me.DFGB.Controls.Add(Me.DitFreq)
        Me.DFGB.Controls.Add(Me.DitFreqVal)
        Me.DFGB.Location = New System.Drawing.Point(20, 21)
        Me.DFGB.Name = "DFGB"
        Me.DFGB.Size = New System.Drawing.Size(124, 73)
        Me.DFGB.TabIndex = 69
        Me.DFGB.TabStop = False
        Me.DFGB.Text = "Frequency (Hz)"
        '
        'BAGB
        '
        Me.BAGB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BAGB.Controls.Add(Me.BiasAl)
        Me.BAGB.Controls.Add(Me.BiasAlVal)
        Me.BAGB.Controls.Add(Me.RstBa)
        Me.BAGB.Location = New System.Drawing.Point(385, 212)
        Me.BAGB.Name = "BAGB"
        Me.BAGB.Size = New System.Drawing.Size(124, 100)
        Me.BAGB.TabIndex = 70
        Me.BAGB.TabStop = False
        Me.BAGB.Text = "Bias Alarm (V)"
        Me.BAGB.Visible = False
        '
        'PGGB
        '
        Me.PGGB.Controls.Add(Me.PdGain)
        Me.PGGB.Controls.Add(Me.PdGainVal)
        Me.PGGB.Location = New System.Drawing.Point(23, 108)
        Me.PGGB.Name = "PGGB"
        Me.PGGB.Size = New System.Drawing.Size(118, 77)
        Me.PGGB.TabIndex = 71
        Me.PGGB.TabStop = False
        Me.PGGB.Text = "Gain"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.AutomaticDelay = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'SaveParam
        '
        Me.SaveParam.AccessibleDescription = ""
        Me.SaveParam.AccessibleName = ""
        Me.SaveParam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SaveParam.Location = New System.Drawing.Point(25, 23)
        Me.SaveParam.Name = "SaveParam"
        Me.SaveParam.Size = New System.Drawing.Size(116, 23)
        Me.SaveParam.TabIndex = 73
        Me.SaveParam.Text = "Save Config"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(136, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'TabMBC
        '
        Me.TabMBC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabMBC.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabMBC.Controls.Add(Me.TabSettings)
        Me.TabMBC.Controls.Add(Me.TabMonitor)
        Me.TabMBC.Controls.Add(Me.TabExpert)
        Me.TabMBC.Controls.Add(Me.TabUsine)
        Me.TabMBC.Location = New System.Drawing.Point(5, 119)
        Me.TabMBC.Name = "TabMBC"
        Me.TabMBC.SelectedIndex = 0
        Me.TabMBC.Size = New System.Drawing.Size(535, 504)
        Me.TabMBC.TabIndex = 74
        '
        'TabSettings
        '
        Me.TabSettings.Controls.Add(Me.TLGB)
        Me.TabSettings.Controls.Add(Me.PD_SetGB)
        Me.TabSettings.Controls.Add(Me.Dith_setGB)
        Me.TabSettings.Controls.Add(Me.PictureBox2)
        Me.TabSettings.Controls.Add(Me.GlobalBox)
        Me.TabSettings.Controls.Add(Me.ACbox)
        Me.TabSettings.Controls.Add(Me.RunModGB)
        Me.TabSettings.Controls.Add(Me.BAGB)
        Me.TabSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSettings.Size = New System.Drawing.Size(527, 475)
        Me.TabSettings.TabIndex = 0
        Me.TabSettings.Text = "Settings"
        Me.TabSettings.UseVisualStyleBackColor = True
        '
        'PD_SetGB
        '
        Me.PD_SetGB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PD_SetGB.Controls.Add(Me.PPGB)
        Me.PD_SetGB.Controls.Add(Me.PGGB)
        Me.PD_SetGB.Location = New System.Drawing.Point(18, 237)
        Me.PD_SetGB.Name = "PD_SetGB"
        Me.PD_SetGB.Size = New System.Drawing.Size(165, 207)
        Me.PD_SetGB.TabIndex = 80
        Me.PD_SetGB.TabStop = False
        Me.PD_SetGB.Text = "Photodiode settings:"
        Me.PD_SetGB.Visible = False
        '
        'Dith_setGB
        '
        Me.Dith_setGB.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Dith_setGB.Controls.Add(Me.DFGB)
        Me.Dith_setGB.Controls.Add(Me.DAGB)
        Me.Dith_setGB.Location = New System.Drawing.Point(205, 237)
        Me.Dith_setGB.Name = "Dith_setGB"
        Me.Dith_setGB.Size = New System.Drawing.Size(165, 207)
        Me.Dith_setGB.TabIndex = 79
        Me.Dith_setGB.TabStop = False
        Me.Dith_setGB.Text = "Dither settings:"
        Me.Dith_setGB.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(94, 223)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(339, 193)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 81
        Me.PictureBox2.TabStop = False
        '
        'GlobalBox
        '
        Me.GlobalBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GlobalBox.Controls.Add(Me.LD_conf)
        Me.GlobalBox.Controls.Add(Me.Label5)
        Me.GlobalBox.Controls.Add(Me.SaveParam)
        Me.GlobalBox.Controls.Add(Me.Num_config)
        Me.GlobalBox.Controls.Add(Me.Rescan)
        Me.GlobalBox.Location = New System.Drawing.Point(355, 6)
        Me.GlobalBox.Name = "GlobalBox"
        Me.GlobalBox.Size = New System.Drawing.Size(166, 191)
        Me.GlobalBox.TabIndex = 78
        Me.GlobalBox.TabStop = False
        Me.GlobalBox.Text = "Global settings:"
        '
        'LD_conf
        '
        Me.LD_conf.AccessibleDescription = ""
        Me.LD_conf.AccessibleName = ""
        Me.LD_conf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LD_conf.Location = New System.Drawing.Point(25, 65)
        Me.LD_conf.Name = "LD_conf"
        Me.LD_conf.Size = New System.Drawing.Size(116, 23)
        Me.LD_conf.TabIndex = 79
        Me.LD_conf.Text = "Load Config"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "Config:"
        '
        'Num_config
        '
        Me.Num_config.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Num_config.FormattingEnabled = True
        Me.Num_config.Items.AddRange(New Object() {"1", "2", "3"})
        Me.Num_config.Location = New System.Drawing.Point(68, 107)
        Me.Num_config.Name = "Num_config"
        Me.Num_config.Size = New System.Drawing.Size(73, 21)
        Me.Num_config.TabIndex = 80
        '
        'ACbox
        '
        Me.ACbox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ACbox.Controls.Add(Me.AC_MIN)
        Me.ACbox.Controls.Add(Me.AC_MAX)
        Me.ACbox.Controls.Add(Me.AC_QUAD)
        Me.ACbox.Location = New System.Drawing.Point(225, 6)
        Me.ACbox.Name = "ACbox"
        Me.ACbox.Size = New System.Drawing.Size(124, 191)
        Me.ACbox.TabIndex = 78
        Me.ACbox.TabStop = False
        Me.ACbox.Text = "Auto Calibration"
        '
        'AC_MIN
        '
        Me.AC_MIN.AccessibleDescription = ""
        Me.AC_MIN.AccessibleName = ""
        Me.AC_MIN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AC_MIN.Location = New System.Drawing.Point(10, 85)
        Me.AC_MIN.Name = "AC_MIN"
        Me.AC_MIN.Size = New System.Drawing.Size(104, 23)
        Me.AC_MIN.TabIndex = 75
        Me.AC_MIN.Text = "MIN"
        '
        'AC_MAX
        '
        Me.AC_MAX.AccessibleDescription = ""
        Me.AC_MAX.AccessibleName = ""
        Me.AC_MAX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AC_MAX.Location = New System.Drawing.Point(10, 147)
        Me.AC_MAX.Name = "AC_MAX"
        Me.AC_MAX.Size = New System.Drawing.Size(104, 23)
        Me.AC_MAX.TabIndex = 77
        Me.AC_MAX.Text = "MAX"
        '
        'AC_QUAD
        '
        Me.AC_QUAD.AccessibleDescription = ""
        Me.AC_QUAD.AccessibleName = ""
        Me.AC_QUAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AC_QUAD.Location = New System.Drawing.Point(10, 23)
        Me.AC_QUAD.Name = "AC_QUAD"
        Me.AC_QUAD.Size = New System.Drawing.Size(104, 23)
        Me.AC_QUAD.TabIndex = 76
        Me.AC_QUAD.Text = "QUAD"
        '
        'TabMonitor
        '
        Me.TabMonitor.Controls.Add(Me.Chart1)
        Me.TabMonitor.Controls.Add(Me.Graphic_GB)
        Me.TabMonitor.Location = New System.Drawing.Point(4, 25)
        Me.TabMonitor.Name = "TabMonitor"
        Me.TabMonitor.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMonitor.Size = New System.Drawing.Size(527, 475)
        Me.TabMonitor.TabIndex = 1
        Me.TabMonitor.Text = "Monitoring"
        Me.TabMonitor.UseVisualStyleBackColor = True
        '
        'TabExpert
        '
        Me.TabExpert.Controls.Add(Me.Label6)
        Me.TabExpert.Controls.Add(Me.Chart3)
        Me.TabExpert.Controls.Add(Me.Chart2)
        Me.TabExpert.Controls.Add(Me.Step_Bias)
        Me.TabExpert.Controls.Add(Me.StartH)
        Me.TabExpert.Location = New System.Drawing.Point(4, 25)
        Me.TabExpert.Name = "TabExpert"
        Me.TabExpert.Size = New System.Drawing.Size(527, 475)
        Me.TabExpert.TabIndex = 2
        Me.TabExpert.Text = "Expert Settings"
        Me.TabExpert.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(159, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(222, 13)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "Warning : Don't forget to switch on your laser."
        '
        'Chart3
        '
        Me.Chart3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.AxisX.Title = "BV (mV)"
        ChartArea2.AxisY.Title = "Data2"
        ChartArea2.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea2)
        Me.Chart3.Location = New System.Drawing.Point(107, 289)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Name = "BV-10000"
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Size = New System.Drawing.Size(406, 177)
        Me.Chart3.TabIndex = 91
        Me.Chart3.Text = "Chart3"
        '
        'Chart2
        '
        Me.Chart2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.AxisX.Title = "BV (mV)"
        ChartArea3.AxisY.Title = "Data1"
        ChartArea3.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea3)
        Me.Chart2.Location = New System.Drawing.Point(107, 90)
        Me.Chart2.Name = "Chart2"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "BV-10000"
        Me.Chart2.Series.Add(Series6)
        Me.Chart2.Size = New System.Drawing.Size(406, 177)
        Me.Chart2.TabIndex = 90
        Me.Chart2.Text = "Chart2"
        '
        'Step_Bias
        '
        Me.Step_Bias.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Step_Bias.Location = New System.Drawing.Point(-141, 143)
        Me.Step_Bias.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Step_Bias.Name = "Step_Bias"
        Me.Step_Bias.Size = New System.Drawing.Size(100, 20)
        Me.Step_Bias.TabIndex = 89
        Me.Step_Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Step_Bias.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'StartH
        '
        Me.StartH.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.StartH.Location = New System.Drawing.Point(15, 250)
        Me.StartH.Name = "StartH"
        Me.StartH.Size = New System.Drawing.Size(75, 53)
        Me.StartH.TabIndex = 88
        Me.StartH.Text = "Start Diagnostic"
        Me.StartH.UseVisualStyleBackColor = True
        '
        'TabUsine
        '
        Me.TabUsine.Controls.Add(Me.DE2)
        Me.TabUsine.Controls.Add(Me.DE1)
        Me.TabUsine.Controls.Add(Me.GroupBox1)
        Me.TabUsine.Controls.Add(Me.Gb_Kp)
        Me.TabUsine.Controls.Add(Me.Clear)
        Me.TabUsine.Controls.Add(Me.Phase_GB)
        Me.TabUsine.Controls.Add(Me.StatusTextbox)
        Me.TabUsine.Controls.Add(Me.SendUserCommandButton)
        Me.TabUsine.Controls.Add(Me.UserCommandTextbox)
        Me.TabUsine.Location = New System.Drawing.Point(4, 25)
        Me.TabUsine.Name = "TabUsine"
        Me.TabUsine.Size = New System.Drawing.Size(527, 475)
        Me.TabUsine.TabIndex = 3
        Me.TabUsine.Text = "Usine"
        Me.TabUsine.UseVisualStyleBackColor = True
        '
        'DE2
        '
        Me.DE2.AccessibleDescription = ""
        Me.DE2.AccessibleName = ""
        Me.DE2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DE2.Location = New System.Drawing.Point(40, 374)
        Me.DE2.Name = "DE2"
        Me.DE2.Size = New System.Drawing.Size(98, 23)
        Me.DE2.TabIndex = 77
        Me.DE2.Text = "Dither Disable"
        '
        'DE1
        '
        Me.DE1.AccessibleDescription = ""
        Me.DE1.AccessibleName = ""
        Me.DE1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DE1.Location = New System.Drawing.Point(40, 345)
        Me.DE1.Name = "DE1"
        Me.DE1.Size = New System.Drawing.Size(98, 23)
        Me.DE1.TabIndex = 76
        Me.DE1.Text = "Dither Enable"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Sn_txt)
        Me.GroupBox1.Controls.Add(Me.Send_SN)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(118, 87)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Serial Number"
        '
        'Sn_txt
        '
        Me.Sn_txt.Location = New System.Drawing.Point(9, 19)
        Me.Sn_txt.MaxLength = 7
        Me.Sn_txt.Name = "Sn_txt"
        Me.Sn_txt.Size = New System.Drawing.Size(100, 20)
        Me.Sn_txt.TabIndex = 1
        Me.Sn_txt.Text = "SCP1540"
        Me.Sn_txt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Send_SN
        '
        Me.Send_SN.Location = New System.Drawing.Point(20, 45)
        Me.Send_SN.Name = "Send_SN"
        Me.Send_SN.Size = New System.Drawing.Size(75, 23)
        Me.Send_SN.TabIndex = 0
        Me.Send_SN.Text = "Send"
        Me.Send_SN.UseVisualStyleBackColor = True
        '
        'Gb_Kp
        '
        Me.Gb_Kp.Controls.Add(Me.Send_Kp)
        Me.Gb_Kp.Controls.Add(Me.Kp)
        Me.Gb_Kp.Location = New System.Drawing.Point(33, 117)
        Me.Gb_Kp.Name = "Gb_Kp"
        Me.Gb_Kp.Size = New System.Drawing.Size(118, 77)
        Me.Gb_Kp.TabIndex = 74
        Me.Gb_Kp.TabStop = False
        Me.Gb_Kp.Text = "Kp"
        '
        'Send_Kp
        '
        Me.Send_Kp.AccessibleDescription = ""
        Me.Send_Kp.AccessibleName = ""
        Me.Send_Kp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Send_Kp.Location = New System.Drawing.Point(20, 41)
        Me.Send_Kp.Name = "Send_Kp"
        Me.Send_Kp.Size = New System.Drawing.Size(78, 23)
        Me.Send_Kp.TabIndex = 42
        Me.Send_Kp.Text = "Send"
        '
        'Kp
        '
        Me.Kp.DecimalPlaces = 2
        Me.Kp.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Kp.Location = New System.Drawing.Point(7, 19)
        Me.Kp.Maximum = New Decimal(New Integer() {255, 0, 0, 131072})
        Me.Kp.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Kp.Name = "Kp"
        Me.Kp.Size = New System.Drawing.Size(104, 20)
        Me.Kp.TabIndex = 43
        Me.Kp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Kp.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'Phase_GB
        '
        Me.Phase_GB.Controls.Add(Me.SendW)
        Me.Phase_GB.Controls.Add(Me.Omega)
        Me.Phase_GB.Location = New System.Drawing.Point(33, 200)
        Me.Phase_GB.Name = "Phase_GB"
        Me.Phase_GB.Size = New System.Drawing.Size(118, 77)
        Me.Phase_GB.TabIndex = 73
        Me.Phase_GB.TabStop = False
        Me.Phase_GB.Text = "Phase"
        '
        'SendW
        '
        Me.SendW.AccessibleDescription = ""
        Me.SendW.AccessibleName = ""
        Me.SendW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SendW.Location = New System.Drawing.Point(20, 41)
        Me.SendW.Name = "SendW"
        Me.SendW.Size = New System.Drawing.Size(78, 23)
        Me.SendW.TabIndex = 42
        Me.SendW.Text = "Send"
        '
        'Omega
        '
        Me.Omega.Location = New System.Drawing.Point(7, 19)
        Me.Omega.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Omega.Name = "Omega"
        Me.Omega.Size = New System.Drawing.Size(104, 20)
        Me.Omega.TabIndex = 43
        Me.Omega.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Omega.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TimerH
        '
        Me.TimerH.Interval = 5000
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(546, 630)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.CheckModemsButton)
        Me.Controls.Add(Me.SelectedModemTextbox)
        Me.Controls.Add(Me.TabMBC)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = My.Resources.Resources.iconum
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(545, 650)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DG MBC Control "
        CType(Me.DitAmpVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DitFreqVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PdGainVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BiasAlVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DcBiasVal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RunModGB.ResumeLayout(False)
        Me.RunModGB.PerformLayout()
        Me.DcBiasGB.ResumeLayout(False)
        Me.DcBiasGB.PerformLayout()
        Me.PPGB.ResumeLayout(False)
        Me.PPGB.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Graphic_GB.ResumeLayout(False)
        Me.Graphic_GB.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TimeVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TLGB.ResumeLayout(False)
        CType(Me.TransLvlVal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DAGB.ResumeLayout(False)
        Me.DFGB.ResumeLayout(False)
        Me.BAGB.ResumeLayout(False)
        Me.PGGB.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMBC.ResumeLayout(False)
        Me.TabSettings.ResumeLayout(False)
        Me.PD_SetGB.ResumeLayout(False)
        Me.Dith_setGB.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GlobalBox.ResumeLayout(False)
        Me.GlobalBox.PerformLayout()
        Me.ACbox.ResumeLayout(False)
        Me.TabMonitor.ResumeLayout(False)
        Me.TabExpert.ResumeLayout(False)
        Me.TabExpert.PerformLayout()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step_Bias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabUsine.ResumeLayout(False)
        Me.TabUsine.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gb_Kp.ResumeLayout(False)
        CType(Me.Kp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Phase_GB.ResumeLayout(False)
        CType(Me.Omega, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
