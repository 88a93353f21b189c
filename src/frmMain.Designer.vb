Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gboxSelect = New System.Windows.Forms.GroupBox
        Me.rbMotor16 = New System.Windows.Forms.RadioButton
        Me.rbMotor15 = New System.Windows.Forms.RadioButton
        Me.rbMotor14 = New System.Windows.Forms.RadioButton
        Me.rbMotor13 = New System.Windows.Forms.RadioButton
        Me.rbMotor12 = New System.Windows.Forms.RadioButton
        Me.rbMotor11 = New System.Windows.Forms.RadioButton
        Me.rbMotor10 = New System.Windows.Forms.RadioButton
        Me.rbMotor9 = New System.Windows.Forms.RadioButton
        Me.rbMotor8 = New System.Windows.Forms.RadioButton
        Me.rbMotor7 = New System.Windows.Forms.RadioButton
        Me.rbMotor6 = New System.Windows.Forms.RadioButton
        Me.rbMotor5 = New System.Windows.Forms.RadioButton
        Me.rbMotor4 = New System.Windows.Forms.RadioButton
        Me.rbMotor3 = New System.Windows.Forms.RadioButton
        Me.rbMotor2 = New System.Windows.Forms.RadioButton
        Me.rbMotor1 = New System.Windows.Forms.RadioButton
        Me.gboxSlaves = New System.Windows.Forms.GroupBox
        Me.btnChangeSlaves = New System.Windows.Forms.Button
        Me.numSlaves = New System.Windows.Forms.NumericUpDown
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblMotorsConfigured = New System.Windows.Forms.Label
        Me.lblMotorsConnected = New System.Windows.Forms.Label
        Me.btnTestConnection = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbPorts = New System.Windows.Forms.ComboBox
        Me.btnOpenPort = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnHome = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.rbHome5 = New System.Windows.Forms.RadioButton
        Me.rbHome4 = New System.Windows.Forms.RadioButton
        Me.rbHome3 = New System.Windows.Forms.RadioButton
        Me.rbHome2 = New System.Windows.Forms.RadioButton
        Me.rbHome1 = New System.Windows.Forms.RadioButton
        Me.rbHome0 = New System.Windows.Forms.RadioButton
        Me.btnShowGraph = New System.Windows.Forms.Button
        Me.btnJ1 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtRPM = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rbMode = New System.Windows.Forms.RadioButton
        Me.rbPosition = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ckbInput4 = New System.Windows.Forms.CheckBox
        Me.ckbInput3 = New System.Windows.Forms.CheckBox
        Me.ckbInput2 = New System.Windows.Forms.CheckBox
        Me.ckbInput1 = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblI4 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lblI3 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lblI2 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.lblI1 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtAccelerationSet = New System.Windows.Forms.TextBox
        Me.txtVelocitySet = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ckbOutput2 = New System.Windows.Forms.CheckBox
        Me.ckbOutput1 = New System.Windows.Forms.CheckBox
        Me.btnSoftStop = New System.Windows.Forms.Button
        Me.btnHardStop = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtVelocity = New System.Windows.Forms.TextBox
        Me.lblModeSet = New System.Windows.Forms.Label
        Me.txtNewPosition = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblEncIndex = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.lblOutput2 = New System.Windows.Forms.Label
        Me.lblOutput1 = New System.Windows.Forms.Label
        Me.lblInput4 = New System.Windows.Forms.Label
        Me.lblInput3 = New System.Windows.Forms.Label
        Me.lblInput2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblInput1 = New System.Windows.Forms.Label
        Me.lblAccelerationSet = New System.Windows.Forms.Label
        Me.lblVelocitySet = New System.Windows.Forms.Label
        Me.lblMicroStep = New System.Windows.Forms.Label
        Me.lblInitLoadError = New System.Windows.Forms.Label
        Me.lblLoadError = New System.Windows.Forms.Label
        Me.lblEncCPR = New System.Windows.Forms.Label
        Me.lblDirection = New System.Windows.Forms.Label
        Me.lblDecay = New System.Windows.Forms.Label
        Me.lblHoldCurrent = New System.Windows.Forms.Label
        Me.lblRunCurrent = New System.Windows.Forms.Label
        Me.lblSoftVer = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnSpUpdate = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblWaitSeq9 = New System.Windows.Forms.Label
        Me.lblWaitSeq8 = New System.Windows.Forms.Label
        Me.lblWaitSeq7 = New System.Windows.Forms.Label
        Me.lblWaitSeq6 = New System.Windows.Forms.Label
        Me.lblWaitSeq5 = New System.Windows.Forms.Label
        Me.lblWaitSeq4 = New System.Windows.Forms.Label
        Me.lblWaitSeq3 = New System.Windows.Forms.Label
        Me.lblWaitSeq2 = New System.Windows.Forms.Label
        Me.lblWaitSeq1 = New System.Windows.Forms.Label
        Me.lblWaitSeq0 = New System.Windows.Forms.Label
        Me.lblSpRecSeq9 = New System.Windows.Forms.Label
        Me.lblSpRecSeq8 = New System.Windows.Forms.Label
        Me.lblSpRecSeq7 = New System.Windows.Forms.Label
        Me.lblSpRecSeq6 = New System.Windows.Forms.Label
        Me.lblSpRecSeq5 = New System.Windows.Forms.Label
        Me.lblSpRecSeq4 = New System.Windows.Forms.Label
        Me.lblSpRecSeq3 = New System.Windows.Forms.Label
        Me.lblSpRecSeq2 = New System.Windows.Forms.Label
        Me.lblSpRecSeq1 = New System.Windows.Forms.Label
        Me.lblSpRecSeq0 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblValueSP9 = New System.Windows.Forms.Label
        Me.lblValueSP8 = New System.Windows.Forms.Label
        Me.lblValueSP7 = New System.Windows.Forms.Label
        Me.lblValueSP6 = New System.Windows.Forms.Label
        Me.lblValueSP5 = New System.Windows.Forms.Label
        Me.lblValueSP4 = New System.Windows.Forms.Label
        Me.lblValueSP3 = New System.Windows.Forms.Label
        Me.lblValueSP2 = New System.Windows.Forms.Label
        Me.lblValueSP1 = New System.Windows.Forms.Label
        Me.lblValueSP0 = New System.Windows.Forms.Label
        Me.lblMotorSP9 = New System.Windows.Forms.Label
        Me.lblMotorSP8 = New System.Windows.Forms.Label
        Me.lblMotorSP7 = New System.Windows.Forms.Label
        Me.lblMotorSP6 = New System.Windows.Forms.Label
        Me.lblMotorSP5 = New System.Windows.Forms.Label
        Me.lblMotorSP4 = New System.Windows.Forms.Label
        Me.lblMotorSP3 = New System.Windows.Forms.Label
        Me.lblMotorSP2 = New System.Windows.Forms.Label
        Me.lblMotorSP1 = New System.Windows.Forms.Label
        Me.lblMotorSP0 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssComPort = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssTx = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssRx = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssMotorSelected = New System.Windows.Forms.ToolStripStatusLabel
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrTxStack = New System.Windows.Forms.Timer(Me.components)
        Me.tmrComPoll = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDelay = New System.Windows.Forms.Timer(Me.components)
        Me.MotorDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tmrComLEDs = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gboxSelect.SuspendLayout()
        Me.gboxSlaves.SuspendLayout()
        CType(Me.numSlaves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.MotorDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(587, 345)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gboxSelect)
        Me.TabPage1.Controls.Add(Me.gboxSlaves)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(579, 319)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Connection"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gboxSelect
        '
        Me.gboxSelect.Controls.Add(Me.rbMotor16)
        Me.gboxSelect.Controls.Add(Me.rbMotor15)
        Me.gboxSelect.Controls.Add(Me.rbMotor14)
        Me.gboxSelect.Controls.Add(Me.rbMotor13)
        Me.gboxSelect.Controls.Add(Me.rbMotor12)
        Me.gboxSelect.Controls.Add(Me.rbMotor11)
        Me.gboxSelect.Controls.Add(Me.rbMotor10)
        Me.gboxSelect.Controls.Add(Me.rbMotor9)
        Me.gboxSelect.Controls.Add(Me.rbMotor8)
        Me.gboxSelect.Controls.Add(Me.rbMotor7)
        Me.gboxSelect.Controls.Add(Me.rbMotor6)
        Me.gboxSelect.Controls.Add(Me.rbMotor5)
        Me.gboxSelect.Controls.Add(Me.rbMotor4)
        Me.gboxSelect.Controls.Add(Me.rbMotor3)
        Me.gboxSelect.Controls.Add(Me.rbMotor2)
        Me.gboxSelect.Controls.Add(Me.rbMotor1)
        Me.gboxSelect.Enabled = False
        Me.gboxSelect.Location = New System.Drawing.Point(363, 25)
        Me.gboxSelect.Name = "gboxSelect"
        Me.gboxSelect.Size = New System.Drawing.Size(195, 228)
        Me.gboxSelect.TabIndex = 8
        Me.gboxSelect.TabStop = False
        Me.gboxSelect.Text = "Select a Motor To Test:"
        '
        'rbMotor16
        '
        Me.rbMotor16.AutoSize = True
        Me.rbMotor16.Enabled = False
        Me.rbMotor16.Location = New System.Drawing.Point(114, 194)
        Me.rbMotor16.Name = "rbMotor16"
        Me.rbMotor16.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor16.TabIndex = 15
        Me.rbMotor16.Tag = "15"
        Me.rbMotor16.Text = "Motor 16"
        Me.rbMotor16.UseVisualStyleBackColor = True
        '
        'rbMotor15
        '
        Me.rbMotor15.AutoSize = True
        Me.rbMotor15.Enabled = False
        Me.rbMotor15.Location = New System.Drawing.Point(114, 171)
        Me.rbMotor15.Name = "rbMotor15"
        Me.rbMotor15.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor15.TabIndex = 14
        Me.rbMotor15.Tag = "14"
        Me.rbMotor15.Text = "Motor 15"
        Me.rbMotor15.UseVisualStyleBackColor = True
        '
        'rbMotor14
        '
        Me.rbMotor14.AutoSize = True
        Me.rbMotor14.Enabled = False
        Me.rbMotor14.Location = New System.Drawing.Point(114, 148)
        Me.rbMotor14.Name = "rbMotor14"
        Me.rbMotor14.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor14.TabIndex = 13
        Me.rbMotor14.Tag = "13"
        Me.rbMotor14.Text = "Motor 14"
        Me.rbMotor14.UseVisualStyleBackColor = True
        '
        'rbMotor13
        '
        Me.rbMotor13.AutoSize = True
        Me.rbMotor13.Enabled = False
        Me.rbMotor13.Location = New System.Drawing.Point(114, 125)
        Me.rbMotor13.Name = "rbMotor13"
        Me.rbMotor13.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor13.TabIndex = 12
        Me.rbMotor13.Tag = "12"
        Me.rbMotor13.Text = "Motor 13"
        Me.rbMotor13.UseVisualStyleBackColor = True
        '
        'rbMotor12
        '
        Me.rbMotor12.AutoSize = True
        Me.rbMotor12.Enabled = False
        Me.rbMotor12.Location = New System.Drawing.Point(114, 102)
        Me.rbMotor12.Name = "rbMotor12"
        Me.rbMotor12.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor12.TabIndex = 11
        Me.rbMotor12.Tag = "11"
        Me.rbMotor12.Text = "Motor 12"
        Me.rbMotor12.UseVisualStyleBackColor = True
        '
        'rbMotor11
        '
        Me.rbMotor11.AutoSize = True
        Me.rbMotor11.Enabled = False
        Me.rbMotor11.Location = New System.Drawing.Point(114, 79)
        Me.rbMotor11.Name = "rbMotor11"
        Me.rbMotor11.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor11.TabIndex = 10
        Me.rbMotor11.Tag = "10"
        Me.rbMotor11.Text = "Motor 11"
        Me.rbMotor11.UseVisualStyleBackColor = True
        '
        'rbMotor10
        '
        Me.rbMotor10.AutoSize = True
        Me.rbMotor10.Enabled = False
        Me.rbMotor10.Location = New System.Drawing.Point(114, 56)
        Me.rbMotor10.Name = "rbMotor10"
        Me.rbMotor10.Size = New System.Drawing.Size(67, 17)
        Me.rbMotor10.TabIndex = 9
        Me.rbMotor10.Tag = "9"
        Me.rbMotor10.Text = "Motor 10"
        Me.rbMotor10.UseVisualStyleBackColor = True
        '
        'rbMotor9
        '
        Me.rbMotor9.AutoSize = True
        Me.rbMotor9.Enabled = False
        Me.rbMotor9.Location = New System.Drawing.Point(114, 33)
        Me.rbMotor9.Name = "rbMotor9"
        Me.rbMotor9.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor9.TabIndex = 8
        Me.rbMotor9.Tag = "8"
        Me.rbMotor9.Text = "Motor 9"
        Me.rbMotor9.UseVisualStyleBackColor = True
        '
        'rbMotor8
        '
        Me.rbMotor8.AutoSize = True
        Me.rbMotor8.Enabled = False
        Me.rbMotor8.Location = New System.Drawing.Point(17, 194)
        Me.rbMotor8.Name = "rbMotor8"
        Me.rbMotor8.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor8.TabIndex = 7
        Me.rbMotor8.Tag = "7"
        Me.rbMotor8.Text = "Motor 8"
        Me.rbMotor8.UseVisualStyleBackColor = True
        '
        'rbMotor7
        '
        Me.rbMotor7.AutoSize = True
        Me.rbMotor7.Enabled = False
        Me.rbMotor7.Location = New System.Drawing.Point(17, 171)
        Me.rbMotor7.Name = "rbMotor7"
        Me.rbMotor7.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor7.TabIndex = 6
        Me.rbMotor7.Tag = "6"
        Me.rbMotor7.Text = "Motor 7"
        Me.rbMotor7.UseVisualStyleBackColor = True
        '
        'rbMotor6
        '
        Me.rbMotor6.AutoSize = True
        Me.rbMotor6.Enabled = False
        Me.rbMotor6.Location = New System.Drawing.Point(17, 148)
        Me.rbMotor6.Name = "rbMotor6"
        Me.rbMotor6.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor6.TabIndex = 5
        Me.rbMotor6.Tag = "5"
        Me.rbMotor6.Text = "Motor 6"
        Me.rbMotor6.UseVisualStyleBackColor = True
        '
        'rbMotor5
        '
        Me.rbMotor5.AutoSize = True
        Me.rbMotor5.Enabled = False
        Me.rbMotor5.Location = New System.Drawing.Point(17, 125)
        Me.rbMotor5.Name = "rbMotor5"
        Me.rbMotor5.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor5.TabIndex = 4
        Me.rbMotor5.Tag = "4"
        Me.rbMotor5.Text = "Motor 5"
        Me.rbMotor5.UseVisualStyleBackColor = True
        '
        'rbMotor4
        '
        Me.rbMotor4.AutoSize = True
        Me.rbMotor4.Enabled = False
        Me.rbMotor4.Location = New System.Drawing.Point(17, 102)
        Me.rbMotor4.Name = "rbMotor4"
        Me.rbMotor4.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor4.TabIndex = 3
        Me.rbMotor4.Tag = "3"
        Me.rbMotor4.Text = "Motor 4"
        Me.rbMotor4.UseVisualStyleBackColor = True
        '
        'rbMotor3
        '
        Me.rbMotor3.AutoSize = True
        Me.rbMotor3.Enabled = False
        Me.rbMotor3.Location = New System.Drawing.Point(17, 79)
        Me.rbMotor3.Name = "rbMotor3"
        Me.rbMotor3.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor3.TabIndex = 2
        Me.rbMotor3.Tag = "2"
        Me.rbMotor3.Text = "Motor 3"
        Me.rbMotor3.UseVisualStyleBackColor = True
        '
        'rbMotor2
        '
        Me.rbMotor2.AutoSize = True
        Me.rbMotor2.Enabled = False
        Me.rbMotor2.Location = New System.Drawing.Point(17, 56)
        Me.rbMotor2.Name = "rbMotor2"
        Me.rbMotor2.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor2.TabIndex = 1
        Me.rbMotor2.Tag = "1"
        Me.rbMotor2.Text = "Motor 2"
        Me.rbMotor2.UseVisualStyleBackColor = True
        '
        'rbMotor1
        '
        Me.rbMotor1.AutoSize = True
        Me.rbMotor1.Enabled = False
        Me.rbMotor1.Location = New System.Drawing.Point(17, 33)
        Me.rbMotor1.Name = "rbMotor1"
        Me.rbMotor1.Size = New System.Drawing.Size(61, 17)
        Me.rbMotor1.TabIndex = 0
        Me.rbMotor1.Tag = "0"
        Me.rbMotor1.Text = "Motor 1"
        Me.rbMotor1.UseVisualStyleBackColor = True
        '
        'gboxSlaves
        '
        Me.gboxSlaves.Controls.Add(Me.btnChangeSlaves)
        Me.gboxSlaves.Controls.Add(Me.numSlaves)
        Me.gboxSlaves.Enabled = False
        Me.gboxSlaves.Location = New System.Drawing.Point(181, 147)
        Me.gboxSlaves.Name = "gboxSlaves"
        Me.gboxSlaves.Size = New System.Drawing.Size(163, 78)
        Me.gboxSlaves.TabIndex = 7
        Me.gboxSlaves.TabStop = False
        Me.gboxSlaves.Text = "Change Number of Slaves:"
        '
        'btnChangeSlaves
        '
        Me.btnChangeSlaves.Location = New System.Drawing.Point(16, 41)
        Me.btnChangeSlaves.Name = "btnChangeSlaves"
        Me.btnChangeSlaves.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeSlaves.TabIndex = 9
        Me.btnChangeSlaves.Text = "OK"
        Me.btnChangeSlaves.UseVisualStyleBackColor = True
        '
        'numSlaves
        '
        Me.numSlaves.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSlaves.Location = New System.Drawing.Point(114, 39)
        Me.numSlaves.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.numSlaves.Name = "numSlaves"
        Me.numSlaves.Size = New System.Drawing.Size(40, 26)
        Me.numSlaves.TabIndex = 8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblMotorsConfigured)
        Me.GroupBox2.Controls.Add(Me.lblMotorsConnected)
        Me.GroupBox2.Controls.Add(Me.btnTestConnection)
        Me.GroupBox2.Location = New System.Drawing.Point(181, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(163, 104)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Test Connection"
        '
        'lblMotorsConfigured
        '
        Me.lblMotorsConfigured.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorsConfigured.Location = New System.Drawing.Point(19, 56)
        Me.lblMotorsConfigured.Name = "lblMotorsConfigured"
        Me.lblMotorsConfigured.Size = New System.Drawing.Size(122, 15)
        Me.lblMotorsConfigured.TabIndex = 2
        Me.lblMotorsConfigured.Text = "Motors Configured:"
        '
        'lblMotorsConnected
        '
        Me.lblMotorsConnected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorsConnected.Location = New System.Drawing.Point(19, 78)
        Me.lblMotorsConnected.Name = "lblMotorsConnected"
        Me.lblMotorsConnected.Size = New System.Drawing.Size(122, 15)
        Me.lblMotorsConnected.TabIndex = 1
        Me.lblMotorsConnected.Text = "Motors Connected: "
        '
        'btnTestConnection
        '
        Me.btnTestConnection.Enabled = False
        Me.btnTestConnection.Location = New System.Drawing.Point(19, 23)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Size = New System.Drawing.Size(98, 23)
        Me.btnTestConnection.TabIndex = 0
        Me.btnTestConnection.Text = "Test Connection"
        Me.btnTestConnection.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbPorts)
        Me.GroupBox1.Controls.Add(Me.btnOpenPort)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(131, 107)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Com Port"
        '
        'cbPorts
        '
        Me.cbPorts.FormattingEnabled = True
        Me.cbPorts.Location = New System.Drawing.Point(18, 72)
        Me.cbPorts.Name = "cbPorts"
        Me.cbPorts.Size = New System.Drawing.Size(93, 21)
        Me.cbPorts.TabIndex = 2
        '
        'btnOpenPort
        '
        Me.btnOpenPort.Location = New System.Drawing.Point(18, 28)
        Me.btnOpenPort.Name = "btnOpenPort"
        Me.btnOpenPort.Size = New System.Drawing.Size(93, 23)
        Me.btnOpenPort.TabIndex = 1
        Me.btnOpenPort.Text = "Open Com Port"
        Me.btnOpenPort.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnHome)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.btnShowGraph)
        Me.TabPage2.Controls.Add(Me.btnJ1)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txtRPM)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.txtAccelerationSet)
        Me.TabPage2.Controls.Add(Me.txtVelocitySet)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.btnSoftStop)
        Me.TabPage2.Controls.Add(Me.btnHardStop)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.txtVelocity)
        Me.TabPage2.Controls.Add(Me.lblModeSet)
        Me.TabPage2.Controls.Add(Me.txtNewPosition)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.txtPosition)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(579, 319)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Motor Test"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.FlatAppearance.BorderSize = 3
        Me.btnHome.Location = New System.Drawing.Point(325, 189)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(75, 38)
        Me.btnHome.TabIndex = 39
        Me.btnHome.Text = "Home"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbHome5)
        Me.GroupBox8.Controls.Add(Me.rbHome4)
        Me.GroupBox8.Controls.Add(Me.rbHome3)
        Me.GroupBox8.Controls.Add(Me.rbHome2)
        Me.GroupBox8.Controls.Add(Me.rbHome1)
        Me.GroupBox8.Controls.Add(Me.rbHome0)
        Me.GroupBox8.Location = New System.Drawing.Point(201, 184)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(104, 132)
        Me.GroupBox8.TabIndex = 38
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Home To:"
        '
        'rbHome5
        '
        Me.rbHome5.AutoSize = True
        Me.rbHome5.Location = New System.Drawing.Point(6, 109)
        Me.rbHome5.Name = "rbHome5"
        Me.rbHome5.Size = New System.Drawing.Size(88, 17)
        Me.rbHome5.TabIndex = 5
        Me.rbHome5.TabStop = True
        Me.rbHome5.Text = "Loading Error"
        Me.rbHome5.UseVisualStyleBackColor = True
        '
        'rbHome4
        '
        Me.rbHome4.AutoSize = True
        Me.rbHome4.Location = New System.Drawing.Point(6, 91)
        Me.rbHome4.Name = "rbHome4"
        Me.rbHome4.Size = New System.Drawing.Size(58, 17)
        Me.rbHome4.TabIndex = 4
        Me.rbHome4.TabStop = True
        Me.rbHome4.Text = "Input 4"
        Me.rbHome4.UseVisualStyleBackColor = True
        '
        'rbHome3
        '
        Me.rbHome3.AutoSize = True
        Me.rbHome3.Location = New System.Drawing.Point(6, 73)
        Me.rbHome3.Name = "rbHome3"
        Me.rbHome3.Size = New System.Drawing.Size(58, 17)
        Me.rbHome3.TabIndex = 3
        Me.rbHome3.TabStop = True
        Me.rbHome3.Text = "Input 3"
        Me.rbHome3.UseVisualStyleBackColor = True
        '
        'rbHome2
        '
        Me.rbHome2.AutoSize = True
        Me.rbHome2.Location = New System.Drawing.Point(6, 55)
        Me.rbHome2.Name = "rbHome2"
        Me.rbHome2.Size = New System.Drawing.Size(58, 17)
        Me.rbHome2.TabIndex = 2
        Me.rbHome2.TabStop = True
        Me.rbHome2.Text = "Input 2"
        Me.rbHome2.UseVisualStyleBackColor = True
        '
        'rbHome1
        '
        Me.rbHome1.AutoSize = True
        Me.rbHome1.Location = New System.Drawing.Point(6, 37)
        Me.rbHome1.Name = "rbHome1"
        Me.rbHome1.Size = New System.Drawing.Size(58, 17)
        Me.rbHome1.TabIndex = 1
        Me.rbHome1.TabStop = True
        Me.rbHome1.Text = "Input 1"
        Me.rbHome1.UseVisualStyleBackColor = True
        '
        'rbHome0
        '
        Me.rbHome0.AutoSize = True
        Me.rbHome0.Location = New System.Drawing.Point(6, 19)
        Me.rbHome0.Name = "rbHome0"
        Me.rbHome0.Size = New System.Drawing.Size(94, 17)
        Me.rbHome0.TabIndex = 0
        Me.rbHome0.TabStop = True
        Me.rbHome0.Text = "Encoder Index"
        Me.rbHome0.UseVisualStyleBackColor = True
        '
        'btnShowGraph
        '
        Me.btnShowGraph.Location = New System.Drawing.Point(475, 249)
        Me.btnShowGraph.Name = "btnShowGraph"
        Me.btnShowGraph.Size = New System.Drawing.Size(75, 37)
        Me.btnShowGraph.TabIndex = 37
        Me.btnShowGraph.Text = "Show Graph"
        Me.btnShowGraph.UseVisualStyleBackColor = True
        '
        'btnJ1
        '
        Me.btnJ1.Location = New System.Drawing.Point(113, 189)
        Me.btnJ1.Name = "btnJ1"
        Me.btnJ1.Size = New System.Drawing.Size(75, 36)
        Me.btnJ1.TabIndex = 21
        Me.btnJ1.Text = "Initialize" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "J1"
        Me.btnJ1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(441, 133)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 19)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "RPM"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRPM
        '
        Me.txtRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRPM.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRPM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRPM.Location = New System.Drawing.Point(445, 95)
        Me.txtRPM.Name = "txtRPM"
        Me.txtRPM.ReadOnly = True
        Me.txtRPM.Size = New System.Drawing.Size(105, 35)
        Me.txtRPM.TabIndex = 35
        Me.txtRPM.Text = "0"
        Me.txtRPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRPM.WordWrap = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbMode)
        Me.GroupBox7.Controls.Add(Me.rbPosition)
        Me.GroupBox7.Location = New System.Drawing.Point(311, 252)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(92, 62)
        Me.GroupBox7.TabIndex = 34
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Control Mode"
        '
        'rbMode
        '
        Me.rbMode.AutoSize = True
        Me.rbMode.Location = New System.Drawing.Point(14, 39)
        Me.rbMode.Name = "rbMode"
        Me.rbMode.Size = New System.Drawing.Size(62, 17)
        Me.rbMode.TabIndex = 2
        Me.rbMode.Text = "Velocity"
        Me.rbMode.UseVisualStyleBackColor = True
        '
        'rbPosition
        '
        Me.rbPosition.AutoSize = True
        Me.rbPosition.Checked = True
        Me.rbPosition.Location = New System.Drawing.Point(14, 17)
        Me.rbPosition.Name = "rbPosition"
        Me.rbPosition.Size = New System.Drawing.Size(62, 17)
        Me.rbPosition.TabIndex = 1
        Me.rbPosition.TabStop = True
        Me.rbPosition.Text = "Position"
        Me.rbPosition.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ckbInput4)
        Me.GroupBox6.Controls.Add(Me.ckbInput3)
        Me.GroupBox6.Controls.Add(Me.ckbInput2)
        Me.GroupBox6.Controls.Add(Me.ckbInput1)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.lblI4)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.lblI3)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.lblI2)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.lblI1)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(9, 184)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(87, 132)
        Me.GroupBox6.TabIndex = 33
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Input Status"
        '
        'ckbInput4
        '
        Me.ckbInput4.AutoSize = True
        Me.ckbInput4.Location = New System.Drawing.Point(57, 105)
        Me.ckbInput4.Name = "ckbInput4"
        Me.ckbInput4.Size = New System.Drawing.Size(15, 14)
        Me.ckbInput4.TabIndex = 13
        Me.ckbInput4.UseVisualStyleBackColor = True
        '
        'ckbInput3
        '
        Me.ckbInput3.AutoSize = True
        Me.ckbInput3.Location = New System.Drawing.Point(57, 84)
        Me.ckbInput3.Name = "ckbInput3"
        Me.ckbInput3.Size = New System.Drawing.Size(15, 14)
        Me.ckbInput3.TabIndex = 12
        Me.ckbInput3.UseVisualStyleBackColor = True
        '
        'ckbInput2
        '
        Me.ckbInput2.AutoSize = True
        Me.ckbInput2.Location = New System.Drawing.Point(57, 63)
        Me.ckbInput2.Name = "ckbInput2"
        Me.ckbInput2.Size = New System.Drawing.Size(15, 14)
        Me.ckbInput2.TabIndex = 11
        Me.ckbInput2.UseVisualStyleBackColor = True
        '
        'ckbInput1
        '
        Me.ckbInput1.AutoSize = True
        Me.ckbInput1.Location = New System.Drawing.Point(57, 42)
        Me.ckbInput1.Name = "ckbInput1"
        Me.ckbInput1.Size = New System.Drawing.Size(15, 14)
        Me.ckbInput1.TabIndex = 10
        Me.ckbInput1.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(13, 20)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(68, 13)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Value   Scan"
        '
        'lblI4
        '
        Me.lblI4.AutoSize = True
        Me.lblI4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI4.Location = New System.Drawing.Point(27, 103)
        Me.lblI4.Name = "lblI4"
        Me.lblI4.Size = New System.Drawing.Size(14, 15)
        Me.lblI4.TabIndex = 7
        Me.lblI4.Text = "x"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(10, 104)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(14, 13)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "4"
        '
        'lblI3
        '
        Me.lblI3.AutoSize = True
        Me.lblI3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI3.Location = New System.Drawing.Point(27, 82)
        Me.lblI3.Name = "lblI3"
        Me.lblI3.Size = New System.Drawing.Size(14, 15)
        Me.lblI3.TabIndex = 5
        Me.lblI3.Text = "x"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(10, 83)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(14, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "3"
        '
        'lblI2
        '
        Me.lblI2.AutoSize = True
        Me.lblI2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI2.Location = New System.Drawing.Point(27, 61)
        Me.lblI2.Name = "lblI2"
        Me.lblI2.Size = New System.Drawing.Size(14, 15)
        Me.lblI2.TabIndex = 3
        Me.lblI2.Text = "x"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(10, 62)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(14, 13)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "2"
        '
        'lblI1
        '
        Me.lblI1.AutoSize = True
        Me.lblI1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI1.Location = New System.Drawing.Point(27, 40)
        Me.lblI1.Name = "lblI1"
        Me.lblI1.Size = New System.Drawing.Size(14, 15)
        Me.lblI1.TabIndex = 1
        Me.lblI1.Text = "x"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(10, 41)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "1"
        '
        'txtAccelerationSet
        '
        Me.txtAccelerationSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtAccelerationSet.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccelerationSet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAccelerationSet.Location = New System.Drawing.Point(112, 95)
        Me.txtAccelerationSet.MaxLength = 11
        Me.txtAccelerationSet.Name = "txtAccelerationSet"
        Me.txtAccelerationSet.Size = New System.Drawing.Size(105, 35)
        Me.txtAccelerationSet.TabIndex = 32
        Me.txtAccelerationSet.Text = "0"
        Me.txtAccelerationSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVelocitySet
        '
        Me.txtVelocitySet.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtVelocitySet.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVelocitySet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVelocitySet.Location = New System.Drawing.Point(262, 95)
        Me.txtVelocitySet.MaxLength = 11
        Me.txtVelocitySet.Name = "txtVelocitySet"
        Me.txtVelocitySet.Size = New System.Drawing.Size(105, 35)
        Me.txtVelocitySet.TabIndex = 31
        Me.txtVelocitySet.Text = "0"
        Me.txtVelocitySet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(112, 133)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(105, 43)
        Me.Label46.TabIndex = 30
        Me.Label46.Text = "Acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Set"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(262, 133)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(105, 19)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "Velocity Set"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ckbOutput2)
        Me.GroupBox4.Controls.Add(Me.ckbOutput1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(102, 252)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(93, 64)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Force Outputs"
        '
        'ckbOutput2
        '
        Me.ckbOutput2.AutoSize = True
        Me.ckbOutput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbOutput2.Location = New System.Drawing.Point(15, 42)
        Me.ckbOutput2.Name = "ckbOutput2"
        Me.ckbOutput2.Size = New System.Drawing.Size(67, 17)
        Me.ckbOutput2.TabIndex = 1
        Me.ckbOutput2.Text = "Output 2"
        Me.ckbOutput2.UseVisualStyleBackColor = True
        '
        'ckbOutput1
        '
        Me.ckbOutput1.AutoSize = True
        Me.ckbOutput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbOutput1.Location = New System.Drawing.Point(15, 19)
        Me.ckbOutput1.Name = "ckbOutput1"
        Me.ckbOutput1.Size = New System.Drawing.Size(67, 17)
        Me.ckbOutput1.TabIndex = 0
        Me.ckbOutput1.Text = "Output 1"
        Me.ckbOutput1.UseVisualStyleBackColor = True
        '
        'btnSoftStop
        '
        Me.btnSoftStop.Location = New System.Drawing.Point(8, 71)
        Me.btnSoftStop.Name = "btnSoftStop"
        Me.btnSoftStop.Size = New System.Drawing.Size(75, 36)
        Me.btnSoftStop.TabIndex = 24
        Me.btnSoftStop.Text = "Soft Stop"
        Me.btnSoftStop.UseVisualStyleBackColor = True
        '
        'btnHardStop
        '
        Me.btnHardStop.Location = New System.Drawing.Point(9, 20)
        Me.btnHardStop.Name = "btnHardStop"
        Me.btnHardStop.Size = New System.Drawing.Size(75, 36)
        Me.btnHardStop.TabIndex = 23
        Me.btnHardStop.Text = "Hard Stop"
        Me.btnHardStop.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(445, 198)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 19)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Velocity"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVelocity
        '
        Me.txtVelocity.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVelocity.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVelocity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVelocity.Location = New System.Drawing.Point(445, 160)
        Me.txtVelocity.Name = "txtVelocity"
        Me.txtVelocity.ReadOnly = True
        Me.txtVelocity.Size = New System.Drawing.Size(105, 35)
        Me.txtVelocity.TabIndex = 18
        Me.txtVelocity.Text = "0"
        Me.txtVelocity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtVelocity.WordWrap = False
        '
        'lblModeSet
        '
        Me.lblModeSet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeSet.Location = New System.Drawing.Point(217, 55)
        Me.lblModeSet.Name = "lblModeSet"
        Me.lblModeSet.Size = New System.Drawing.Size(150, 19)
        Me.lblModeSet.TabIndex = 15
        Me.lblModeSet.Text = "Motor Position Set"
        Me.lblModeSet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNewPosition
        '
        Me.txtNewPosition.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtNewPosition.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPosition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNewPosition.Location = New System.Drawing.Point(217, 17)
        Me.txtNewPosition.MaxLength = 11
        Me.txtNewPosition.Name = "txtNewPosition"
        Me.txtNewPosition.Size = New System.Drawing.Size(150, 35)
        Me.txtNewPosition.TabIndex = 14
        Me.txtNewPosition.Text = "0"
        Me.txtNewPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(400, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 19)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Motor Position"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPosition
        '
        Me.txtPosition.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPosition.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPosition.Location = New System.Drawing.Point(400, 17)
        Me.txtPosition.MaxLength = 11
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.ReadOnly = True
        Me.txtPosition.Size = New System.Drawing.Size(150, 35)
        Me.txtPosition.TabIndex = 12
        Me.txtPosition.Text = "0"
        Me.txtPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPosition.WordWrap = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.lblEncIndex)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.btnUpdate)
        Me.TabPage3.Controls.Add(Me.lblOutput2)
        Me.TabPage3.Controls.Add(Me.lblOutput1)
        Me.TabPage3.Controls.Add(Me.lblInput4)
        Me.TabPage3.Controls.Add(Me.lblInput3)
        Me.TabPage3.Controls.Add(Me.lblInput2)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.lblInput1)
        Me.TabPage3.Controls.Add(Me.lblAccelerationSet)
        Me.TabPage3.Controls.Add(Me.lblVelocitySet)
        Me.TabPage3.Controls.Add(Me.lblMicroStep)
        Me.TabPage3.Controls.Add(Me.lblInitLoadError)
        Me.TabPage3.Controls.Add(Me.lblLoadError)
        Me.TabPage3.Controls.Add(Me.lblEncCPR)
        Me.TabPage3.Controls.Add(Me.lblDirection)
        Me.TabPage3.Controls.Add(Me.lblDecay)
        Me.TabPage3.Controls.Add(Me.lblHoldCurrent)
        Me.TabPage3.Controls.Add(Me.lblRunCurrent)
        Me.TabPage3.Controls.Add(Me.lblSoftVer)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(579, 319)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Motor Defaults"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(277, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(221, 13)
        Me.Label20.TabIndex = 73
        Me.Label20.Text = "Changes to I/O settings require a power reset"
        '
        'lblEncIndex
        '
        Me.lblEncIndex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEncIndex.Location = New System.Drawing.Point(359, 253)
        Me.lblEncIndex.Name = "lblEncIndex"
        Me.lblEncIndex.Size = New System.Drawing.Size(32, 13)
        Me.lblEncIndex.TabIndex = 72
        Me.lblEncIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(277, 253)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(76, 13)
        Me.Label47.TabIndex = 71
        Me.Label47.Text = "Encoder Index"
        '
        'btnUpdate
        '
        Me.btnUpdate.Enabled = False
        Me.btnUpdate.Location = New System.Drawing.Point(482, 16)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 38)
        Me.btnUpdate.TabIndex = 70
        Me.btnUpdate.Text = "Update" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Settings"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'lblOutput2
        '
        Me.lblOutput2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutput2.Location = New System.Drawing.Point(350, 225)
        Me.lblOutput2.Name = "lblOutput2"
        Me.lblOutput2.Size = New System.Drawing.Size(32, 13)
        Me.lblOutput2.TabIndex = 69
        Me.lblOutput2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOutput1
        '
        Me.lblOutput1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutput1.Location = New System.Drawing.Point(350, 199)
        Me.lblOutput1.Name = "lblOutput1"
        Me.lblOutput1.Size = New System.Drawing.Size(32, 13)
        Me.lblOutput1.TabIndex = 68
        Me.lblOutput1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInput4
        '
        Me.lblInput4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput4.Location = New System.Drawing.Point(350, 175)
        Me.lblInput4.Name = "lblInput4"
        Me.lblInput4.Size = New System.Drawing.Size(32, 13)
        Me.lblInput4.TabIndex = 67
        Me.lblInput4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInput3
        '
        Me.lblInput3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput3.Location = New System.Drawing.Point(350, 150)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(32, 13)
        Me.lblInput3.TabIndex = 66
        Me.lblInput3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInput2
        '
        Me.lblInput2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput2.Location = New System.Drawing.Point(350, 125)
        Me.lblInput2.Name = "lblInput2"
        Me.lblInput2.Size = New System.Drawing.Size(32, 13)
        Me.lblInput2.TabIndex = 65
        Me.lblInput2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(277, 224)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "Output 2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(277, 199)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 63
        Me.Label16.Text = "Output 1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(277, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "Input 4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(277, 149)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Input 3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(277, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Input 2"
        '
        'lblInput1
        '
        Me.lblInput1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInput1.Location = New System.Drawing.Point(350, 99)
        Me.lblInput1.Name = "lblInput1"
        Me.lblInput1.Size = New System.Drawing.Size(32, 13)
        Me.lblInput1.TabIndex = 59
        Me.lblInput1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAccelerationSet
        '
        Me.lblAccelerationSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAccelerationSet.Location = New System.Drawing.Point(146, 243)
        Me.lblAccelerationSet.Name = "lblAccelerationSet"
        Me.lblAccelerationSet.Size = New System.Drawing.Size(50, 13)
        Me.lblAccelerationSet.TabIndex = 58
        Me.lblAccelerationSet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVelocitySet
        '
        Me.lblVelocitySet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVelocitySet.Location = New System.Drawing.Point(146, 218)
        Me.lblVelocitySet.Name = "lblVelocitySet"
        Me.lblVelocitySet.Size = New System.Drawing.Size(50, 13)
        Me.lblVelocitySet.TabIndex = 57
        Me.lblVelocitySet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMicroStep
        '
        Me.lblMicroStep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMicroStep.Location = New System.Drawing.Point(146, 193)
        Me.lblMicroStep.Name = "lblMicroStep"
        Me.lblMicroStep.Size = New System.Drawing.Size(50, 13)
        Me.lblMicroStep.TabIndex = 56
        Me.lblMicroStep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInitLoadError
        '
        Me.lblInitLoadError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInitLoadError.Location = New System.Drawing.Point(146, 168)
        Me.lblInitLoadError.Name = "lblInitLoadError"
        Me.lblInitLoadError.Size = New System.Drawing.Size(50, 13)
        Me.lblInitLoadError.TabIndex = 55
        Me.lblInitLoadError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLoadError
        '
        Me.lblLoadError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLoadError.Location = New System.Drawing.Point(146, 143)
        Me.lblLoadError.Name = "lblLoadError"
        Me.lblLoadError.Size = New System.Drawing.Size(50, 13)
        Me.lblLoadError.TabIndex = 54
        Me.lblLoadError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEncCPR
        '
        Me.lblEncCPR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEncCPR.Location = New System.Drawing.Point(146, 117)
        Me.lblEncCPR.Name = "lblEncCPR"
        Me.lblEncCPR.Size = New System.Drawing.Size(50, 13)
        Me.lblEncCPR.TabIndex = 53
        Me.lblEncCPR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDirection
        '
        Me.lblDirection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDirection.Location = New System.Drawing.Point(383, 287)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.Size = New System.Drawing.Size(50, 13)
        Me.lblDirection.TabIndex = 52
        Me.lblDirection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDecay
        '
        Me.lblDecay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDecay.Location = New System.Drawing.Point(146, 90)
        Me.lblDecay.Name = "lblDecay"
        Me.lblDecay.Size = New System.Drawing.Size(50, 13)
        Me.lblDecay.TabIndex = 51
        Me.lblDecay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHoldCurrent
        '
        Me.lblHoldCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHoldCurrent.Location = New System.Drawing.Point(146, 66)
        Me.lblHoldCurrent.Name = "lblHoldCurrent"
        Me.lblHoldCurrent.Size = New System.Drawing.Size(50, 13)
        Me.lblHoldCurrent.TabIndex = 50
        Me.lblHoldCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRunCurrent
        '
        Me.lblRunCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRunCurrent.Location = New System.Drawing.Point(146, 41)
        Me.lblRunCurrent.Name = "lblRunCurrent"
        Me.lblRunCurrent.Size = New System.Drawing.Size(50, 13)
        Me.lblRunCurrent.TabIndex = 49
        Me.lblRunCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoftVer
        '
        Me.lblSoftVer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoftVer.Location = New System.Drawing.Point(146, 16)
        Me.lblSoftVer.Name = "lblSoftVer"
        Me.lblSoftVer.Size = New System.Drawing.Size(181, 13)
        Me.lblSoftVer.TabIndex = 48
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(277, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 47
        Me.Label12.Text = "Input 1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 243)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Acceleration setting"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 218)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Velocity setting"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 193)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Micro Steps/step"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Initialization Load Error"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Load Threshhold"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Encoder counts/rev"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(277, 287)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Direction CW/CCW"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Decay Mode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Hold Current"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Run Current"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Software Version"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnSpUpdate)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(579, 319)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Set Points"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnSpUpdate
        '
        Me.btnSpUpdate.Location = New System.Drawing.Point(493, 25)
        Me.btnSpUpdate.Name = "btnSpUpdate"
        Me.btnSpUpdate.Size = New System.Drawing.Size(75, 36)
        Me.btnSpUpdate.TabIndex = 2
        Me.btnSpUpdate.Text = "Update" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Settings"
        Me.btnSpUpdate.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq9)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq8)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq7)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq6)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq5)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq4)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq3)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq2)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq1)
        Me.GroupBox5.Controls.Add(Me.lblWaitSeq0)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq9)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq8)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq7)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq6)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq5)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq4)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq3)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq2)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq1)
        Me.GroupBox5.Controls.Add(Me.lblSpRecSeq0)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Location = New System.Drawing.Point(258, 14)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(222, 292)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Recipe"
        '
        'lblWaitSeq9
        '
        Me.lblWaitSeq9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq9.Location = New System.Drawing.Point(141, 268)
        Me.lblWaitSeq9.Name = "lblWaitSeq9"
        Me.lblWaitSeq9.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq9.TabIndex = 55
        Me.lblWaitSeq9.Text = "65535"
        Me.lblWaitSeq9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq8
        '
        Me.lblWaitSeq8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq8.Location = New System.Drawing.Point(141, 240)
        Me.lblWaitSeq8.Name = "lblWaitSeq8"
        Me.lblWaitSeq8.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq8.TabIndex = 54
        Me.lblWaitSeq8.Text = "65535"
        Me.lblWaitSeq8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq7
        '
        Me.lblWaitSeq7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq7.Location = New System.Drawing.Point(141, 214)
        Me.lblWaitSeq7.Name = "lblWaitSeq7"
        Me.lblWaitSeq7.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq7.TabIndex = 53
        Me.lblWaitSeq7.Text = "65535"
        Me.lblWaitSeq7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq6
        '
        Me.lblWaitSeq6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq6.Location = New System.Drawing.Point(141, 189)
        Me.lblWaitSeq6.Name = "lblWaitSeq6"
        Me.lblWaitSeq6.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq6.TabIndex = 52
        Me.lblWaitSeq6.Text = "65535"
        Me.lblWaitSeq6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq5
        '
        Me.lblWaitSeq5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq5.Location = New System.Drawing.Point(141, 163)
        Me.lblWaitSeq5.Name = "lblWaitSeq5"
        Me.lblWaitSeq5.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq5.TabIndex = 51
        Me.lblWaitSeq5.Text = "65535"
        Me.lblWaitSeq5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq4
        '
        Me.lblWaitSeq4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq4.Location = New System.Drawing.Point(141, 138)
        Me.lblWaitSeq4.Name = "lblWaitSeq4"
        Me.lblWaitSeq4.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq4.TabIndex = 50
        Me.lblWaitSeq4.Text = "65535"
        Me.lblWaitSeq4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq3
        '
        Me.lblWaitSeq3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq3.Location = New System.Drawing.Point(141, 114)
        Me.lblWaitSeq3.Name = "lblWaitSeq3"
        Me.lblWaitSeq3.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq3.TabIndex = 49
        Me.lblWaitSeq3.Text = "65535"
        Me.lblWaitSeq3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq2
        '
        Me.lblWaitSeq2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq2.Location = New System.Drawing.Point(141, 91)
        Me.lblWaitSeq2.Name = "lblWaitSeq2"
        Me.lblWaitSeq2.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq2.TabIndex = 48
        Me.lblWaitSeq2.Text = "65535"
        Me.lblWaitSeq2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq1
        '
        Me.lblWaitSeq1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq1.Location = New System.Drawing.Point(141, 65)
        Me.lblWaitSeq1.Name = "lblWaitSeq1"
        Me.lblWaitSeq1.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq1.TabIndex = 47
        Me.lblWaitSeq1.Text = "65535"
        Me.lblWaitSeq1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWaitSeq0
        '
        Me.lblWaitSeq0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaitSeq0.Location = New System.Drawing.Point(141, 37)
        Me.lblWaitSeq0.Name = "lblWaitSeq0"
        Me.lblWaitSeq0.Size = New System.Drawing.Size(50, 15)
        Me.lblWaitSeq0.TabIndex = 46
        Me.lblWaitSeq0.Text = "65535"
        Me.lblWaitSeq0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq9
        '
        Me.lblSpRecSeq9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq9.Location = New System.Drawing.Point(86, 266)
        Me.lblSpRecSeq9.Name = "lblSpRecSeq9"
        Me.lblSpRecSeq9.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq9.TabIndex = 45
        Me.lblSpRecSeq9.Text = "15"
        Me.lblSpRecSeq9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq8
        '
        Me.lblSpRecSeq8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq8.Location = New System.Drawing.Point(86, 240)
        Me.lblSpRecSeq8.Name = "lblSpRecSeq8"
        Me.lblSpRecSeq8.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq8.TabIndex = 44
        Me.lblSpRecSeq8.Text = "15"
        Me.lblSpRecSeq8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq7
        '
        Me.lblSpRecSeq7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq7.Location = New System.Drawing.Point(86, 215)
        Me.lblSpRecSeq7.Name = "lblSpRecSeq7"
        Me.lblSpRecSeq7.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq7.TabIndex = 43
        Me.lblSpRecSeq7.Text = "15"
        Me.lblSpRecSeq7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq6
        '
        Me.lblSpRecSeq6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq6.Location = New System.Drawing.Point(86, 189)
        Me.lblSpRecSeq6.Name = "lblSpRecSeq6"
        Me.lblSpRecSeq6.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq6.TabIndex = 42
        Me.lblSpRecSeq6.Text = "15"
        Me.lblSpRecSeq6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq5
        '
        Me.lblSpRecSeq5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq5.Location = New System.Drawing.Point(86, 162)
        Me.lblSpRecSeq5.Name = "lblSpRecSeq5"
        Me.lblSpRecSeq5.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq5.TabIndex = 41
        Me.lblSpRecSeq5.Text = "15"
        Me.lblSpRecSeq5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq4
        '
        Me.lblSpRecSeq4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq4.Location = New System.Drawing.Point(86, 136)
        Me.lblSpRecSeq4.Name = "lblSpRecSeq4"
        Me.lblSpRecSeq4.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq4.TabIndex = 40
        Me.lblSpRecSeq4.Text = "15"
        Me.lblSpRecSeq4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq3
        '
        Me.lblSpRecSeq3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq3.Location = New System.Drawing.Point(86, 111)
        Me.lblSpRecSeq3.Name = "lblSpRecSeq3"
        Me.lblSpRecSeq3.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq3.TabIndex = 39
        Me.lblSpRecSeq3.Text = "15"
        Me.lblSpRecSeq3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq2
        '
        Me.lblSpRecSeq2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq2.Location = New System.Drawing.Point(86, 85)
        Me.lblSpRecSeq2.Name = "lblSpRecSeq2"
        Me.lblSpRecSeq2.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq2.TabIndex = 38
        Me.lblSpRecSeq2.Text = "15"
        Me.lblSpRecSeq2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq1
        '
        Me.lblSpRecSeq1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq1.Location = New System.Drawing.Point(86, 62)
        Me.lblSpRecSeq1.Name = "lblSpRecSeq1"
        Me.lblSpRecSeq1.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq1.TabIndex = 37
        Me.lblSpRecSeq1.Text = "15"
        Me.lblSpRecSeq1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpRecSeq0
        '
        Me.lblSpRecSeq0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSpRecSeq0.Location = New System.Drawing.Point(86, 37)
        Me.lblSpRecSeq0.Name = "lblSpRecSeq0"
        Me.lblSpRecSeq0.Size = New System.Drawing.Size(25, 15)
        Me.lblSpRecSeq0.TabIndex = 36
        Me.lblSpRecSeq0.Text = "15"
        Me.lblSpRecSeq0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(138, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "Wait Time"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(66, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 13)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "Set Point #"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 268)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Sequence 9"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 242)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Sequence 8"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 216)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 13)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Sequence 7"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 190)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Sequence 6"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 164)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Sequence 5"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 138)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 13)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Sequqnce 4"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 112)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Sequence 3"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 86)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Sequance 2"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(6, 60)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 13)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "Sequence 1"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 34)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Sequence 0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblValueSP9)
        Me.GroupBox3.Controls.Add(Me.lblValueSP8)
        Me.GroupBox3.Controls.Add(Me.lblValueSP7)
        Me.GroupBox3.Controls.Add(Me.lblValueSP6)
        Me.GroupBox3.Controls.Add(Me.lblValueSP5)
        Me.GroupBox3.Controls.Add(Me.lblValueSP4)
        Me.GroupBox3.Controls.Add(Me.lblValueSP3)
        Me.GroupBox3.Controls.Add(Me.lblValueSP2)
        Me.GroupBox3.Controls.Add(Me.lblValueSP1)
        Me.GroupBox3.Controls.Add(Me.lblValueSP0)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP9)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP8)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP7)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP6)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP5)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP4)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP3)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP2)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP1)
        Me.GroupBox3.Controls.Add(Me.lblMotorSP0)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(217, 292)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Set Points"
        '
        'lblValueSP9
        '
        Me.lblValueSP9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP9.Location = New System.Drawing.Point(131, 268)
        Me.lblValueSP9.Name = "lblValueSP9"
        Me.lblValueSP9.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP9.TabIndex = 54
        Me.lblValueSP9.Text = "-2000000"
        Me.lblValueSP9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP8
        '
        Me.lblValueSP8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP8.Location = New System.Drawing.Point(131, 247)
        Me.lblValueSP8.Name = "lblValueSP8"
        Me.lblValueSP8.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP8.TabIndex = 53
        Me.lblValueSP8.Text = "-2000000"
        Me.lblValueSP8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP7
        '
        Me.lblValueSP7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP7.Location = New System.Drawing.Point(131, 221)
        Me.lblValueSP7.Name = "lblValueSP7"
        Me.lblValueSP7.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP7.TabIndex = 52
        Me.lblValueSP7.Text = "-2000000"
        Me.lblValueSP7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP6
        '
        Me.lblValueSP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP6.Location = New System.Drawing.Point(131, 195)
        Me.lblValueSP6.Name = "lblValueSP6"
        Me.lblValueSP6.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP6.TabIndex = 51
        Me.lblValueSP6.Text = "-2000000"
        Me.lblValueSP6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP5
        '
        Me.lblValueSP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP5.Location = New System.Drawing.Point(131, 169)
        Me.lblValueSP5.Name = "lblValueSP5"
        Me.lblValueSP5.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP5.TabIndex = 50
        Me.lblValueSP5.Text = "-2000000"
        Me.lblValueSP5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP4
        '
        Me.lblValueSP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP4.Location = New System.Drawing.Point(131, 143)
        Me.lblValueSP4.Name = "lblValueSP4"
        Me.lblValueSP4.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP4.TabIndex = 49
        Me.lblValueSP4.Text = "-2000000"
        Me.lblValueSP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP3
        '
        Me.lblValueSP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP3.Location = New System.Drawing.Point(131, 117)
        Me.lblValueSP3.Name = "lblValueSP3"
        Me.lblValueSP3.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP3.TabIndex = 48
        Me.lblValueSP3.Text = "-2000000"
        Me.lblValueSP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP2
        '
        Me.lblValueSP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP2.Location = New System.Drawing.Point(131, 91)
        Me.lblValueSP2.Name = "lblValueSP2"
        Me.lblValueSP2.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP2.TabIndex = 47
        Me.lblValueSP2.Text = "-2000000"
        Me.lblValueSP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP1
        '
        Me.lblValueSP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP1.Location = New System.Drawing.Point(131, 65)
        Me.lblValueSP1.Name = "lblValueSP1"
        Me.lblValueSP1.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP1.TabIndex = 46
        Me.lblValueSP1.Text = "-2000000"
        Me.lblValueSP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValueSP0
        '
        Me.lblValueSP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValueSP0.Location = New System.Drawing.Point(131, 37)
        Me.lblValueSP0.Name = "lblValueSP0"
        Me.lblValueSP0.Size = New System.Drawing.Size(60, 15)
        Me.lblValueSP0.TabIndex = 45
        Me.lblValueSP0.Text = "-2000000"
        Me.lblValueSP0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP9
        '
        Me.lblMotorSP9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP9.Location = New System.Drawing.Point(84, 266)
        Me.lblMotorSP9.Name = "lblMotorSP9"
        Me.lblMotorSP9.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP9.TabIndex = 44
        Me.lblMotorSP9.Text = "15"
        Me.lblMotorSP9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP8
        '
        Me.lblMotorSP8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP8.Location = New System.Drawing.Point(84, 240)
        Me.lblMotorSP8.Name = "lblMotorSP8"
        Me.lblMotorSP8.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP8.TabIndex = 43
        Me.lblMotorSP8.Text = "15"
        Me.lblMotorSP8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP7
        '
        Me.lblMotorSP7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP7.Location = New System.Drawing.Point(84, 215)
        Me.lblMotorSP7.Name = "lblMotorSP7"
        Me.lblMotorSP7.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP7.TabIndex = 42
        Me.lblMotorSP7.Text = "15"
        Me.lblMotorSP7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP6
        '
        Me.lblMotorSP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP6.Location = New System.Drawing.Point(84, 190)
        Me.lblMotorSP6.Name = "lblMotorSP6"
        Me.lblMotorSP6.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP6.TabIndex = 41
        Me.lblMotorSP6.Text = "15"
        Me.lblMotorSP6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP5
        '
        Me.lblMotorSP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP5.Location = New System.Drawing.Point(84, 166)
        Me.lblMotorSP5.Name = "lblMotorSP5"
        Me.lblMotorSP5.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP5.TabIndex = 40
        Me.lblMotorSP5.Text = "15"
        Me.lblMotorSP5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP4
        '
        Me.lblMotorSP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP4.Location = New System.Drawing.Point(84, 138)
        Me.lblMotorSP4.Name = "lblMotorSP4"
        Me.lblMotorSP4.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP4.TabIndex = 39
        Me.lblMotorSP4.Text = "15"
        Me.lblMotorSP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP3
        '
        Me.lblMotorSP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP3.Location = New System.Drawing.Point(84, 114)
        Me.lblMotorSP3.Name = "lblMotorSP3"
        Me.lblMotorSP3.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP3.TabIndex = 38
        Me.lblMotorSP3.Text = "15"
        Me.lblMotorSP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP2
        '
        Me.lblMotorSP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP2.Location = New System.Drawing.Point(84, 88)
        Me.lblMotorSP2.Name = "lblMotorSP2"
        Me.lblMotorSP2.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP2.TabIndex = 37
        Me.lblMotorSP2.Text = "15"
        Me.lblMotorSP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP1
        '
        Me.lblMotorSP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP1.Location = New System.Drawing.Point(84, 62)
        Me.lblMotorSP1.Name = "lblMotorSP1"
        Me.lblMotorSP1.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP1.TabIndex = 36
        Me.lblMotorSP1.Text = "15"
        Me.lblMotorSP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMotorSP0
        '
        Me.lblMotorSP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotorSP0.Location = New System.Drawing.Point(84, 37)
        Me.lblMotorSP0.Name = "lblMotorSP0"
        Me.lblMotorSP0.Size = New System.Drawing.Size(25, 15)
        Me.lblMotorSP0.TabIndex = 35
        Me.lblMotorSP0.Text = "15"
        Me.lblMotorSP0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(143, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(39, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "Value"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(78, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(39, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Motor"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 268)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Set Point 9"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 242)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 13)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "Set Point 8"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 216)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 13)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "Set Point 7"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 190)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Set Point 6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 164)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Set Point 5"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 138)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Set Point 4"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Set Point 3"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 86)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Set Point 2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 60)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Set Point 1"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Set Point 0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssComPort, Me.tssTx, Me.tssRx, Me.tssMotorSelected})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 348)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(594, 24)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssComPort
        '
        Me.tssComPort.Name = "tssComPort"
        Me.tssComPort.Size = New System.Drawing.Size(97, 19)
        Me.tssComPort.Text = "Com Port Closed"
        '
        'tssTx
        '
        Me.tssTx.AutoSize = False
        Me.tssTx.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssTx.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssTx.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssTx.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.tssTx.Name = "tssTx"
        Me.tssTx.Size = New System.Drawing.Size(16, 19)
        Me.tssTx.Text = "Tx"
        '
        'tssRx
        '
        Me.tssRx.AutoSize = False
        Me.tssRx.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tssRx.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tssRx.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssRx.Margin = New System.Windows.Forms.Padding(3, 3, 0, 2)
        Me.tssRx.Name = "tssRx"
        Me.tssRx.Size = New System.Drawing.Size(16, 19)
        Me.tssRx.Text = "Rx"
        '
        'tssMotorSelected
        '
        Me.tssMotorSelected.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.tssMotorSelected.Name = "tssMotorSelected"
        Me.tssMotorSelected.Size = New System.Drawing.Size(106, 19)
        Me.tssMotorSelected.Text = "No Motor Selected"
        '
        'tmrTxStack
        '
        Me.tmrTxStack.Interval = 50
        '
        'tmrDelay
        '
        Me.tmrDelay.Interval = 1000
        '
        'MotorDataBindingSource
        '
        Me.MotorDataBindingSource.DataSource = GetType(MotorData)
        '
        'tmrComLEDs
        '
        Me.tmrComLEDs.Enabled = True
        Me.tmrComLEDs.Interval = 500
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 372)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Net Controls"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gboxSelect.ResumeLayout(False)
        Me.gboxSelect.PerformLayout()
        Me.gboxSlaves.ResumeLayout(False)
        CType(Me.numSlaves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.MotorDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
