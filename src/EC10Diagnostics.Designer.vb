<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EC10Diagnostics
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EC10Diagnostics))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommunicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetectCOMPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.StartComm = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinishComm = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataLoggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinishLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutEC10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpUsingTheInterfaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusBar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CloseLoop = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LambdaITerm = New System.Windows.Forms.TextBox()
        Me.LambdaPTerm = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.WB_DTerm = New System.Windows.Forms.TextBox()
        Me.WB_ITerm = New System.Windows.Forms.TextBox()
        Me.WB_PTerm = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LambdaPWTrim = New System.Windows.Forms.TextBox()
        Me.IpCurrent = New System.Windows.Forms.TextBox()
        Me.Lambda = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CurrentTemp = New System.Windows.Forms.TextBox()
        Me.HeaterSetPoint = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.engTempComp = New System.Windows.Forms.TextBox()
        Me.airTempComp = New System.Windows.Forms.TextBox()
        Me.mainFuelComp = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ShortTermTrim = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.pw_microsec = New System.Windows.Forms.TextBox()
        Me.stepperPositionCnt = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.FrequencyOption = New System.Windows.Forms.TextBox()
        Me.DeratedProportional = New System.Windows.Forms.TextBox()
        Me.dterm = New System.Windows.Forms.TextBox()
        Me.iterm = New System.Windows.Forms.TextBox()
        Me.pterm = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BatteryVoltage = New System.Windows.Forms.TextBox()
        Me.pressure = New System.Windows.Forms.TextBox()
        Me.EngineTemperatureF = New System.Windows.Forms.TextBox()
        Me.EngineTemperature = New System.Windows.Forms.TextBox()
        Me.AirTemperatureF = New System.Windows.Forms.TextBox()
        Me.AirTemperature = New System.Windows.Forms.TextBox()
        Me.OilPressure = New System.Windows.Forms.TextBox()
        Me.OilPressureB = New System.Windows.Forms.TextBox()
        Me.GenFrequency = New System.Windows.Forms.TextBox()
        Me.mag_pickup = New System.Windows.Forms.TextBox()
        Me.SecondTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SaveCommonDialog = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.dataLogIndicator = New System.Windows.Forms.Label()
        Me.commIndicator = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CommunicationToolStripMenuItem, Me.DataLoggingToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(971, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(46, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.MenuExit.Size = New System.Drawing.Size(167, 26)
        Me.MenuExit.Text = "Exit"
        '
        'CommunicationToolStripMenuItem
        '
        Me.CommunicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetectCOMPort, Me.ToolStripSeparator1, Me.StartComm, Me.FinishComm})
        Me.CommunicationToolStripMenuItem.Name = "CommunicationToolStripMenuItem"
        Me.CommunicationToolStripMenuItem.Size = New System.Drawing.Size(128, 24)
        Me.CommunicationToolStripMenuItem.Text = "Communication"
        '
        'DetectCOMPort
        '
        Me.DetectCOMPort.Name = "DetectCOMPort"
        Me.DetectCOMPort.Size = New System.Drawing.Size(235, 26)
        Me.DetectCOMPort.Text = "Detect COM Port"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(232, 6)
        '
        'StartComm
        '
        Me.StartComm.Name = "StartComm"
        Me.StartComm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StartComm.Size = New System.Drawing.Size(235, 26)
        Me.StartComm.Text = "Start Comm..."
        '
        'FinishComm
        '
        Me.FinishComm.Name = "FinishComm"
        Me.FinishComm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FinishComm.Size = New System.Drawing.Size(235, 26)
        Me.FinishComm.Text = "Finish Comm..."
        '
        'DataLoggingToolStripMenuItem
        '
        Me.DataLoggingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartLog, Me.FinishLog})
        Me.DataLoggingToolStripMenuItem.Name = "DataLoggingToolStripMenuItem"
        Me.DataLoggingToolStripMenuItem.Size = New System.Drawing.Size(114, 24)
        Me.DataLoggingToolStripMenuItem.Text = "Data Logging"
        '
        'StartLog
        '
        Me.StartLog.Name = "StartLog"
        Me.StartLog.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.StartLog.Size = New System.Drawing.Size(238, 26)
        Me.StartLog.Text = "Start Logging"
        '
        'FinishLog
        '
        Me.FinishLog.Name = "FinishLog"
        Me.FinishLog.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.FinishLog.Size = New System.Drawing.Size(238, 26)
        Me.FinishLog.Text = "Finish Logging"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutEC10, Me.HelpUsingTheInterfaceToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutEC10
        '
        Me.AboutEC10.Name = "AboutEC10"
        Me.AboutEC10.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AboutEC10.Size = New System.Drawing.Size(302, 26)
        Me.AboutEC10.Text = "About EC10"
        '
        'HelpUsingTheInterfaceToolStripMenuItem
        '
        Me.HelpUsingTheInterfaceToolStripMenuItem.Name = "HelpUsingTheInterfaceToolStripMenuItem"
        Me.HelpUsingTheInterfaceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.HelpUsingTheInterfaceToolStripMenuItem.Size = New System.Drawing.Size(302, 26)
        Me.HelpUsingTheInterfaceToolStripMenuItem.Text = "Help using the interface"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 748)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(971, 26)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusBar
        '
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(133, 20)
        Me.StatusBar.Tag = ""
        Me.StatusBar.Text = "StatusBar Message"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Window
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(673, 39)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Size = New System.Drawing.Size(250, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(676, 104)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 36)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "EC10 Diagnostics"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CloseLoop)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(25, 154)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(461, 425)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Wideband Sensing"
        '
        'CloseLoop
        '
        Me.CloseLoop.AutoSize = True
        Me.CloseLoop.BackColor = System.Drawing.SystemColors.Window
        Me.CloseLoop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CloseLoop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseLoop.ForeColor = System.Drawing.Color.Black
        Me.CloseLoop.Location = New System.Drawing.Point(160, 387)
        Me.CloseLoop.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CloseLoop.Name = "CloseLoop"
        Me.CloseLoop.Padding = New System.Windows.Forms.Padding(4)
        Me.CloseLoop.Size = New System.Drawing.Size(151, 27)
        Me.CloseLoop.TabIndex = 4
        Me.CloseLoop.Text = "Lambda PI Control"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.LambdaITerm)
        Me.GroupBox5.Controls.Add(Me.LambdaPTerm)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(247, 240)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(187, 131)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Lambda PI Control"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(17, 73)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 17)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "I-Term"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(19, 23)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 17)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "P-Term"
        '
        'LambdaITerm
        '
        Me.LambdaITerm.Enabled = False
        Me.LambdaITerm.Location = New System.Drawing.Point(20, 93)
        Me.LambdaITerm.Margin = New System.Windows.Forms.Padding(4)
        Me.LambdaITerm.Name = "LambdaITerm"
        Me.LambdaITerm.Size = New System.Drawing.Size(79, 22)
        Me.LambdaITerm.TabIndex = 1
        Me.LambdaITerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LambdaPTerm
        '
        Me.LambdaPTerm.Enabled = False
        Me.LambdaPTerm.Location = New System.Drawing.Point(20, 43)
        Me.LambdaPTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.LambdaPTerm.Name = "LambdaPTerm"
        Me.LambdaPTerm.Size = New System.Drawing.Size(79, 22)
        Me.LambdaPTerm.TabIndex = 0
        Me.LambdaPTerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.WB_DTerm)
        Me.GroupBox4.Controls.Add(Me.WB_ITerm)
        Me.GroupBox4.Controls.Add(Me.WB_PTerm)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(24, 174)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(199, 197)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Heater PID Control"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(17, 135)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "D-Term"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(17, 81)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "I-Term"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(17, 27)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "P-Term"
        '
        'WB_DTerm
        '
        Me.WB_DTerm.Enabled = False
        Me.WB_DTerm.Location = New System.Drawing.Point(20, 155)
        Me.WB_DTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.WB_DTerm.Name = "WB_DTerm"
        Me.WB_DTerm.Size = New System.Drawing.Size(79, 22)
        Me.WB_DTerm.TabIndex = 2
        Me.WB_DTerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WB_ITerm
        '
        Me.WB_ITerm.Enabled = False
        Me.WB_ITerm.Location = New System.Drawing.Point(20, 101)
        Me.WB_ITerm.Margin = New System.Windows.Forms.Padding(4)
        Me.WB_ITerm.Name = "WB_ITerm"
        Me.WB_ITerm.Size = New System.Drawing.Size(79, 22)
        Me.WB_ITerm.TabIndex = 1
        Me.WB_ITerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WB_PTerm
        '
        Me.WB_PTerm.Enabled = False
        Me.WB_PTerm.Location = New System.Drawing.Point(20, 47)
        Me.WB_PTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.WB_PTerm.Name = "WB_PTerm"
        Me.WB_PTerm.Size = New System.Drawing.Size(79, 22)
        Me.WB_PTerm.TabIndex = 0
        Me.WB_PTerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.LambdaPWTrim)
        Me.GroupBox3.Controls.Add(Me.IpCurrent)
        Me.GroupBox3.Controls.Add(Me.Lambda)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(247, 27)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(187, 203)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Operating Parameters"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(104, 162)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 17)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(17, 138)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 17)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Pulse Width Trim"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(104, 107)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 17)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "uA"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(19, 82)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Ip Current"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(104, 53)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 17)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "AFR"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(17, 28)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 17)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Lambda"
        '
        'LambdaPWTrim
        '
        Me.LambdaPWTrim.Enabled = False
        Me.LambdaPWTrim.Location = New System.Drawing.Point(20, 158)
        Me.LambdaPWTrim.Margin = New System.Windows.Forms.Padding(4)
        Me.LambdaPWTrim.Name = "LambdaPWTrim"
        Me.LambdaPWTrim.Size = New System.Drawing.Size(79, 22)
        Me.LambdaPWTrim.TabIndex = 2
        Me.LambdaPWTrim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IpCurrent
        '
        Me.IpCurrent.Enabled = False
        Me.IpCurrent.Location = New System.Drawing.Point(20, 102)
        Me.IpCurrent.Margin = New System.Windows.Forms.Padding(4)
        Me.IpCurrent.Name = "IpCurrent"
        Me.IpCurrent.Size = New System.Drawing.Size(79, 22)
        Me.IpCurrent.TabIndex = 1
        Me.IpCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lambda
        '
        Me.Lambda.Enabled = False
        Me.Lambda.Location = New System.Drawing.Point(20, 48)
        Me.Lambda.Margin = New System.Windows.Forms.Padding(4)
        Me.Lambda.Name = "Lambda"
        Me.Lambda.Size = New System.Drawing.Size(79, 22)
        Me.Lambda.TabIndex = 0
        Me.Lambda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.CurrentTemp)
        Me.GroupBox2.Controls.Add(Me.HeaterSetPoint)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(24, 27)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(199, 136)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Heater Control"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(104, 104)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "mV"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(104, 54)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "mV"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 79)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Current Temperature"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(17, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Heater Setpoint"
        '
        'CurrentTemp
        '
        Me.CurrentTemp.Enabled = False
        Me.CurrentTemp.Location = New System.Drawing.Point(20, 99)
        Me.CurrentTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.CurrentTemp.Name = "CurrentTemp"
        Me.CurrentTemp.Size = New System.Drawing.Size(79, 22)
        Me.CurrentTemp.TabIndex = 1
        Me.CurrentTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HeaterSetPoint
        '
        Me.HeaterSetPoint.Enabled = False
        Me.HeaterSetPoint.Location = New System.Drawing.Point(20, 49)
        Me.HeaterSetPoint.Margin = New System.Windows.Forms.Padding(4)
        Me.HeaterSetPoint.Name = "HeaterSetPoint"
        Me.HeaterSetPoint.Size = New System.Drawing.Size(79, 22)
        Me.HeaterSetPoint.TabIndex = 0
        Me.HeaterSetPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.engTempComp)
        Me.GroupBox6.Controls.Add(Me.airTempComp)
        Me.GroupBox6.Controls.Add(Me.mainFuelComp)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(508, 157)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(435, 91)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Fuel Compensations"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(380, 52)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 17)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(241, 52)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 17)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(104, 52)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 17)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(292, 27)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 17)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Eng Temp Comp"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(153, 27)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 17)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Air Temp Comp"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(16, 27)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(123, 17)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Main Fuel Comp"
        '
        'engTempComp
        '
        Me.engTempComp.Enabled = False
        Me.engTempComp.Location = New System.Drawing.Point(296, 47)
        Me.engTempComp.Margin = New System.Windows.Forms.Padding(4)
        Me.engTempComp.Name = "engTempComp"
        Me.engTempComp.Size = New System.Drawing.Size(79, 22)
        Me.engTempComp.TabIndex = 2
        Me.engTempComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'airTempComp
        '
        Me.airTempComp.Enabled = False
        Me.airTempComp.Location = New System.Drawing.Point(157, 47)
        Me.airTempComp.Margin = New System.Windows.Forms.Padding(4)
        Me.airTempComp.Name = "airTempComp"
        Me.airTempComp.Size = New System.Drawing.Size(79, 22)
        Me.airTempComp.TabIndex = 1
        Me.airTempComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mainFuelComp
        '
        Me.mainFuelComp.Enabled = False
        Me.mainFuelComp.Location = New System.Drawing.Point(20, 47)
        Me.mainFuelComp.Margin = New System.Windows.Forms.Padding(4)
        Me.mainFuelComp.Name = "mainFuelComp"
        Me.mainFuelComp.Size = New System.Drawing.Size(79, 22)
        Me.mainFuelComp.TabIndex = 0
        Me.mainFuelComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.ShortTermTrim)
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(509, 267)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(179, 103)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Narrowband Sensing"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(104, 57)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 17)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(17, 32)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 17)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Short Term Trim"
        '
        'ShortTermTrim
        '
        Me.ShortTermTrim.Enabled = False
        Me.ShortTermTrim.Location = New System.Drawing.Point(20, 52)
        Me.ShortTermTrim.Margin = New System.Windows.Forms.Padding(4)
        Me.ShortTermTrim.Name = "ShortTermTrim"
        Me.ShortTermTrim.Size = New System.Drawing.Size(79, 22)
        Me.ShortTermTrim.TabIndex = 0
        Me.ShortTermTrim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label28)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Controls.Add(Me.Label25)
        Me.GroupBox8.Controls.Add(Me.pw_microsec)
        Me.GroupBox8.Controls.Add(Me.stepperPositionCnt)
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(509, 385)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(179, 194)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Engine Control"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(104, 117)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(23, 17)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "us"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(17, 92)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 17)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Pulse Width"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(104, 59)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 17)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Steps"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(17, 34)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 17)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Throttle Position"
        '
        'pw_microsec
        '
        Me.pw_microsec.Enabled = False
        Me.pw_microsec.Location = New System.Drawing.Point(20, 112)
        Me.pw_microsec.Margin = New System.Windows.Forms.Padding(4)
        Me.pw_microsec.Name = "pw_microsec"
        Me.pw_microsec.Size = New System.Drawing.Size(79, 22)
        Me.pw_microsec.TabIndex = 1
        Me.pw_microsec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'stepperPositionCnt
        '
        Me.stepperPositionCnt.Enabled = False
        Me.stepperPositionCnt.Location = New System.Drawing.Point(20, 54)
        Me.stepperPositionCnt.Margin = New System.Windows.Forms.Padding(4)
        Me.stepperPositionCnt.Name = "stepperPositionCnt"
        Me.stepperPositionCnt.Size = New System.Drawing.Size(79, 22)
        Me.stepperPositionCnt.TabIndex = 0
        Me.stepperPositionCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.Label30)
        Me.GroupBox9.Controls.Add(Me.Label29)
        Me.GroupBox9.Controls.Add(Me.FrequencyOption)
        Me.GroupBox9.Controls.Add(Me.DeratedProportional)
        Me.GroupBox9.Controls.Add(Me.dterm)
        Me.GroupBox9.Controls.Add(Me.iterm)
        Me.GroupBox9.Controls.Add(Me.pterm)
        Me.GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox9.Location = New System.Drawing.Point(710, 268)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(231, 311)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Speed Control"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(17, 244)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(156, 17)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "Frequency Selection"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(19, 183)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(129, 17)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "De-rated P Term"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(17, 129)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 17)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "D-Term"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(17, 78)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 17)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "I-Term"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(17, 25)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 17)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "P-Term"
        '
        'FrequencyOption
        '
        Me.FrequencyOption.Enabled = False
        Me.FrequencyOption.Location = New System.Drawing.Point(20, 263)
        Me.FrequencyOption.Margin = New System.Windows.Forms.Padding(4)
        Me.FrequencyOption.Name = "FrequencyOption"
        Me.FrequencyOption.Size = New System.Drawing.Size(79, 22)
        Me.FrequencyOption.TabIndex = 4
        Me.FrequencyOption.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DeratedProportional
        '
        Me.DeratedProportional.Enabled = False
        Me.DeratedProportional.Location = New System.Drawing.Point(20, 202)
        Me.DeratedProportional.Margin = New System.Windows.Forms.Padding(4)
        Me.DeratedProportional.Name = "DeratedProportional"
        Me.DeratedProportional.Size = New System.Drawing.Size(79, 22)
        Me.DeratedProportional.TabIndex = 3
        Me.DeratedProportional.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dterm
        '
        Me.dterm.Enabled = False
        Me.dterm.Location = New System.Drawing.Point(20, 149)
        Me.dterm.Margin = New System.Windows.Forms.Padding(4)
        Me.dterm.Name = "dterm"
        Me.dterm.Size = New System.Drawing.Size(79, 22)
        Me.dterm.TabIndex = 2
        Me.dterm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'iterm
        '
        Me.iterm.Enabled = False
        Me.iterm.Location = New System.Drawing.Point(20, 96)
        Me.iterm.Margin = New System.Windows.Forms.Padding(4)
        Me.iterm.Name = "iterm"
        Me.iterm.Size = New System.Drawing.Size(79, 22)
        Me.iterm.TabIndex = 1
        Me.iterm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pterm
        '
        Me.pterm.Enabled = False
        Me.pterm.Location = New System.Drawing.Point(20, 43)
        Me.pterm.Margin = New System.Windows.Forms.Padding(4)
        Me.pterm.Name = "pterm"
        Me.pterm.Size = New System.Drawing.Size(79, 22)
        Me.pterm.TabIndex = 0
        Me.pterm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label53)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.Controls.Add(Me.Label50)
        Me.GroupBox10.Controls.Add(Me.Label49)
        Me.GroupBox10.Controls.Add(Me.Label48)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Controls.Add(Me.Label46)
        Me.GroupBox10.Controls.Add(Me.Label45)
        Me.GroupBox10.Controls.Add(Me.Label44)
        Me.GroupBox10.Controls.Add(Me.Label43)
        Me.GroupBox10.Controls.Add(Me.Label42)
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.BatteryVoltage)
        Me.GroupBox10.Controls.Add(Me.pressure)
        Me.GroupBox10.Controls.Add(Me.EngineTemperatureF)
        Me.GroupBox10.Controls.Add(Me.EngineTemperature)
        Me.GroupBox10.Controls.Add(Me.AirTemperatureF)
        Me.GroupBox10.Controls.Add(Me.AirTemperature)
        Me.GroupBox10.Controls.Add(Me.OilPressure)
        Me.GroupBox10.Controls.Add(Me.OilPressureB)
        Me.GroupBox10.Controls.Add(Me.GenFrequency)
        Me.GroupBox10.Controls.Add(Me.mag_pickup)
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(24, 589)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(919, 148)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Engine Parameters"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(857, 110)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 17)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = "F"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(771, 85)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(134, 17)
        Me.Label52.TabIndex = 28
        Me.Label52.Text = "Eng Temperature"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(677, 110)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(16, 17)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "F"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(591, 85)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(126, 17)
        Me.Label50.TabIndex = 26
        Me.Label50.Text = "Air Temperature"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(497, 110)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(26, 17)
        Me.Label49.TabIndex = 25
        Me.Label49.Text = "psi"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(411, 85)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(98, 17)
        Me.Label48.TabIndex = 24
        Me.Label48.Text = "Oil Pressure"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(317, 110)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 17)
        Me.Label47.TabIndex = 23
        Me.Label47.Text = "vdc"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(231, 85)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(120, 17)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "Battery Voltage"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(137, 110)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(25, 17)
        Me.Label45.TabIndex = 21
        Me.Label45.Text = "Hz"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(51, 85)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(163, 17)
        Me.Label44.TabIndex = 20
        Me.Label44.Text = "Generator Frequency"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(857, 50)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 17)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "C"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(771, 27)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(134, 17)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "Eng Temperature"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(677, 52)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 17)
        Me.Label41.TabIndex = 17
        Me.Label41.Text = "C"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(591, 27)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(126, 17)
        Me.Label40.TabIndex = 16
        Me.Label40.Text = "Air Temperature"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(497, 52)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 17)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "bar"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(411, 27)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(98, 17)
        Me.Label38.TabIndex = 14
        Me.Label38.Text = "Oil Pressure"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(317, 52)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 17)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "kPa"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(231, 28)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(139, 17)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Manifold Pressure"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(137, 52)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 17)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "RPM"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(51, 27)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(109, 17)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "Engine Speed"
        '
        'BatteryVoltage
        '
        Me.BatteryVoltage.Enabled = False
        Me.BatteryVoltage.Location = New System.Drawing.Point(233, 105)
        Me.BatteryVoltage.Margin = New System.Windows.Forms.Padding(4)
        Me.BatteryVoltage.Name = "BatteryVoltage"
        Me.BatteryVoltage.Size = New System.Drawing.Size(79, 22)
        Me.BatteryVoltage.TabIndex = 9
        Me.BatteryVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pressure
        '
        Me.pressure.Enabled = False
        Me.pressure.Location = New System.Drawing.Point(233, 47)
        Me.pressure.Margin = New System.Windows.Forms.Padding(4)
        Me.pressure.Name = "pressure"
        Me.pressure.Size = New System.Drawing.Size(79, 22)
        Me.pressure.TabIndex = 8
        Me.pressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EngineTemperatureF
        '
        Me.EngineTemperatureF.Enabled = False
        Me.EngineTemperatureF.Location = New System.Drawing.Point(773, 105)
        Me.EngineTemperatureF.Margin = New System.Windows.Forms.Padding(4)
        Me.EngineTemperatureF.Name = "EngineTemperatureF"
        Me.EngineTemperatureF.Size = New System.Drawing.Size(79, 22)
        Me.EngineTemperatureF.TabIndex = 7
        Me.EngineTemperatureF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EngineTemperature
        '
        Me.EngineTemperature.Enabled = False
        Me.EngineTemperature.Location = New System.Drawing.Point(773, 47)
        Me.EngineTemperature.Margin = New System.Windows.Forms.Padding(4)
        Me.EngineTemperature.Name = "EngineTemperature"
        Me.EngineTemperature.Size = New System.Drawing.Size(79, 22)
        Me.EngineTemperature.TabIndex = 6
        Me.EngineTemperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AirTemperatureF
        '
        Me.AirTemperatureF.Enabled = False
        Me.AirTemperatureF.Location = New System.Drawing.Point(593, 105)
        Me.AirTemperatureF.Margin = New System.Windows.Forms.Padding(4)
        Me.AirTemperatureF.Name = "AirTemperatureF"
        Me.AirTemperatureF.Size = New System.Drawing.Size(79, 22)
        Me.AirTemperatureF.TabIndex = 5
        Me.AirTemperatureF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AirTemperature
        '
        Me.AirTemperature.Enabled = False
        Me.AirTemperature.Location = New System.Drawing.Point(593, 47)
        Me.AirTemperature.Margin = New System.Windows.Forms.Padding(4)
        Me.AirTemperature.Name = "AirTemperature"
        Me.AirTemperature.Size = New System.Drawing.Size(79, 22)
        Me.AirTemperature.TabIndex = 4
        Me.AirTemperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OilPressure
        '
        Me.OilPressure.Enabled = False
        Me.OilPressure.Location = New System.Drawing.Point(413, 105)
        Me.OilPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.OilPressure.Name = "OilPressure"
        Me.OilPressure.Size = New System.Drawing.Size(79, 22)
        Me.OilPressure.TabIndex = 3
        Me.OilPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OilPressureB
        '
        Me.OilPressureB.Enabled = False
        Me.OilPressureB.Location = New System.Drawing.Point(413, 47)
        Me.OilPressureB.Margin = New System.Windows.Forms.Padding(4)
        Me.OilPressureB.Name = "OilPressureB"
        Me.OilPressureB.Size = New System.Drawing.Size(79, 22)
        Me.OilPressureB.TabIndex = 2
        Me.OilPressureB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GenFrequency
        '
        Me.GenFrequency.Enabled = False
        Me.GenFrequency.Location = New System.Drawing.Point(53, 105)
        Me.GenFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.GenFrequency.Name = "GenFrequency"
        Me.GenFrequency.Size = New System.Drawing.Size(79, 22)
        Me.GenFrequency.TabIndex = 1
        Me.GenFrequency.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mag_pickup
        '
        Me.mag_pickup.Enabled = False
        Me.mag_pickup.Location = New System.Drawing.Point(53, 47)
        Me.mag_pickup.Margin = New System.Windows.Forms.Padding(4)
        Me.mag_pickup.Name = "mag_pickup"
        Me.mag_pickup.Size = New System.Drawing.Size(79, 22)
        Me.mag_pickup.TabIndex = 0
        Me.mag_pickup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SecondTimer
        '
        Me.SecondTimer.Enabled = True
        Me.SecondTimer.Interval = 1000
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ListBox1)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.dataLogIndicator)
        Me.GroupBox11.Controls.Add(Me.commIndicator)
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(27, 35)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(627, 115)
        Me.GroupBox11.TabIndex = 13
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Communication Status"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(497, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(109, 68)
        Me.ListBox1.TabIndex = 12
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Info
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.ForeColor = System.Drawing.Color.Chocolate
        Me.Label55.Location = New System.Drawing.Point(249, 41)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(230, 62)
        Me.Label55.TabIndex = 11
        Me.Label55.Text = "If no COM Port number appears in this box, go to Communication and click on Detect" &
    " COM Port."
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(297, 20)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(134, 17)
        Me.Label54.TabIndex = 9
        Me.Label54.Text = "Active COM Ports"
        '
        'dataLogIndicator
        '
        Me.dataLogIndicator.AutoSize = True
        Me.dataLogIndicator.BackColor = System.Drawing.SystemColors.Window
        Me.dataLogIndicator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dataLogIndicator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataLogIndicator.ForeColor = System.Drawing.Color.Black
        Me.dataLogIndicator.Location = New System.Drawing.Point(25, 64)
        Me.dataLogIndicator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dataLogIndicator.Name = "dataLogIndicator"
        Me.dataLogIndicator.Padding = New System.Windows.Forms.Padding(4)
        Me.dataLogIndicator.Size = New System.Drawing.Size(136, 27)
        Me.dataLogIndicator.TabIndex = 7
        Me.dataLogIndicator.Text = "DATA LOGGING"
        Me.dataLogIndicator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'commIndicator
        '
        Me.commIndicator.AutoSize = True
        Me.commIndicator.BackColor = System.Drawing.SystemColors.Window
        Me.commIndicator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.commIndicator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commIndicator.ForeColor = System.Drawing.Color.Black
        Me.commIndicator.Location = New System.Drawing.Point(24, 27)
        Me.commIndicator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.commIndicator.Name = "commIndicator"
        Me.commIndicator.Padding = New System.Windows.Forms.Padding(4)
        Me.commIndicator.Size = New System.Drawing.Size(157, 27)
        Me.commIndicator.TabIndex = 6
        Me.commIndicator.Text = "COMMUNICATIONS"
        Me.commIndicator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 38400
        Me.SerialPort1.ReceivedBytesThreshold = 6
        '
        'EC10Diagnostics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 774)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "EC10Diagnostics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "EC10 Diagnostics Part #53501_A_1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommunicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetectCOMPort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StartComm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinishComm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataLoggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinishLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutEC10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpUsingTheInterfaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CurrentTemp As System.Windows.Forms.TextBox
    Friend WithEvents HeaterSetPoint As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WB_DTerm As System.Windows.Forms.TextBox
    Friend WithEvents WB_ITerm As System.Windows.Forms.TextBox
    Friend WithEvents WB_PTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LambdaITerm As System.Windows.Forms.TextBox
    Friend WithEvents LambdaPTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LambdaPWTrim As System.Windows.Forms.TextBox
    Friend WithEvents IpCurrent As System.Windows.Forms.TextBox
    Friend WithEvents Lambda As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents engTempComp As System.Windows.Forms.TextBox
    Friend WithEvents airTempComp As System.Windows.Forms.TextBox
    Friend WithEvents mainFuelComp As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ShortTermTrim As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents pw_microsec As System.Windows.Forms.TextBox
    Friend WithEvents stepperPositionCnt As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents FrequencyOption As System.Windows.Forms.TextBox
    Friend WithEvents DeratedProportional As System.Windows.Forms.TextBox
    Friend WithEvents dterm As System.Windows.Forms.TextBox
    Friend WithEvents iterm As System.Windows.Forms.TextBox
    Friend WithEvents pterm As System.Windows.Forms.TextBox
    Friend WithEvents BatteryVoltage As System.Windows.Forms.TextBox
    Friend WithEvents pressure As System.Windows.Forms.TextBox
    Friend WithEvents EngineTemperatureF As System.Windows.Forms.TextBox
    Friend WithEvents EngineTemperature As System.Windows.Forms.TextBox
    Friend WithEvents AirTemperatureF As System.Windows.Forms.TextBox
    Friend WithEvents AirTemperature As System.Windows.Forms.TextBox
    Friend WithEvents OilPressure As System.Windows.Forms.TextBox
    Friend WithEvents OilPressureB As System.Windows.Forms.TextBox
    Friend WithEvents GenFrequency As System.Windows.Forms.TextBox
    Friend WithEvents mag_pickup As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents SecondTimer As System.Windows.Forms.Timer
    Friend WithEvents CloseLoop As System.Windows.Forms.Label
    Friend WithEvents SaveCommonDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents dataLogIndicator As System.Windows.Forms.Label
    Friend WithEvents commIndicator As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label55 As Label
    Friend WithEvents ListBox1 As ListBox
End Class
