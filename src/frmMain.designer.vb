Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: La procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.boxRS232 = New System.Windows.Forms.GroupBox
        Me.cboStopbit = New System.Windows.Forms.ComboBox
        Me.cboFormat = New System.Windows.Forms.ComboBox
        Me.cboParity = New System.Windows.Forms.ComboBox
        Me.cboBaudrate = New System.Windows.Forms.ComboBox
        Me.cboPort = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.boxController = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.chkBox8 = New System.Windows.Forms.CheckBox
        Me.chkBox7 = New System.Windows.Forms.CheckBox
        Me.chkBox6 = New System.Windows.Forms.CheckBox
        Me.chkBox5 = New System.Windows.Forms.CheckBox
        Me.chkBox4 = New System.Windows.Forms.CheckBox
        Me.chkBox3 = New System.Windows.Forms.CheckBox
        Me.chkBox2 = New System.Windows.Forms.CheckBox
        Me.chkBox1 = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Slider8 = New System.Windows.Forms.TrackBar
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Slider7 = New System.Windows.Forms.TrackBar
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Slider6 = New System.Windows.Forms.TrackBar
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Slider5 = New System.Windows.Forms.TrackBar
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Slider4 = New System.Windows.Forms.TrackBar
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Slider3 = New System.Windows.Forms.TrackBar
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Slider2 = New System.Windows.Forms.TrackBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Slider1 = New System.Windows.Forms.TrackBar
        Me.btnOff = New System.Windows.Forms.Button
        Me.btnOn = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.itemFile = New System.Windows.Forms.ToolStripMenuItem
        Me.itemLoadSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.itemSaveSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.itemExit = New System.Windows.Forms.ToolStripMenuItem
        Me.itemRS232 = New System.Windows.Forms.ToolStripMenuItem
        Me.itemConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.itemDisconnect = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.itemClearBuffers = New System.Windows.Forms.ToolStripMenuItem
        Me.itemHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.itemAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblSetting = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblPosition = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblDirection = New System.Windows.Forms.ToolStripStatusLabel
        Me.rtbDisplay = New System.Windows.Forms.RichTextBox
        Me.boxTX = New System.Windows.Forms.GroupBox
        Me.txtIndex = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtPulse = New System.Windows.Forms.TextBox
        Me.boxRX = New System.Windows.Forms.GroupBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tltSliderValue = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDelayRX = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtDelayTX = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnAllCentered = New System.Windows.Forms.Button
        Me.btnAllEnabled = New System.Windows.Forms.Button
        Me.btnAllDisabled = New System.Windows.Forms.Button
        Me.boxRS232.SuspendLayout()
        Me.boxController.SuspendLayout()
        CType(Me.Slider8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.boxTX.SuspendLayout()
        Me.boxRX.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxRS232
        '
        Me.boxRS232.Controls.Add(Me.cboStopbit)
        Me.boxRS232.Controls.Add(Me.cboFormat)
        Me.boxRS232.Controls.Add(Me.cboParity)
        Me.boxRS232.Controls.Add(Me.cboBaudrate)
        Me.boxRS232.Controls.Add(Me.cboPort)
        Me.boxRS232.Controls.Add(Me.Label5)
        Me.boxRS232.Controls.Add(Me.Label4)
        Me.boxRS232.Controls.Add(Me.Label3)
        Me.boxRS232.Controls.Add(Me.Label2)
        Me.boxRS232.Controls.Add(Me.Label1)
        Me.boxRS232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxRS232.Location = New System.Drawing.Point(5, 44)
        Me.boxRS232.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.boxRS232.Name = "boxRS232"
        Me.boxRS232.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.boxRS232.Size = New System.Drawing.Size(147, 173)
        Me.boxRS232.TabIndex = 0
        Me.boxRS232.TabStop = False
        Me.boxRS232.Text = "RS232 setting"
        '
        'cboStopbit
        '
        Me.cboStopbit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStopbit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStopbit.FormattingEnabled = True
        Me.cboStopbit.Location = New System.Drawing.Point(71, 142)
        Me.cboStopbit.Name = "cboStopbit"
        Me.cboStopbit.Size = New System.Drawing.Size(65, 21)
        Me.cboStopbit.TabIndex = 20
        Me.cboStopbit.TabStop = False
        '
        'cboFormat
        '
        Me.cboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormat.FormattingEnabled = True
        Me.cboFormat.Location = New System.Drawing.Point(71, 114)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(65, 21)
        Me.cboFormat.TabIndex = 19
        Me.cboFormat.TabStop = False
        '
        'cboParity
        '
        Me.cboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity.FormattingEnabled = True
        Me.cboParity.Location = New System.Drawing.Point(71, 86)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(65, 21)
        Me.cboParity.TabIndex = 18
        Me.cboParity.TabStop = False
        '
        'cboBaudrate
        '
        Me.cboBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaudrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaudrate.FormattingEnabled = True
        Me.cboBaudrate.Location = New System.Drawing.Point(71, 58)
        Me.cboBaudrate.Name = "cboBaudrate"
        Me.cboBaudrate.Size = New System.Drawing.Size(65, 21)
        Me.cboBaudrate.TabIndex = 17
        Me.cboBaudrate.TabStop = False
        '
        'cboPort
        '
        Me.cboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPort.FormattingEnabled = True
        Me.cboPort.Location = New System.Drawing.Point(71, 30)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.Size = New System.Drawing.Size(65, 21)
        Me.cboPort.TabIndex = 16
        Me.cboPort.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 150)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Stop Bit"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 122)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Format"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 94)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Parity"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Baud "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 38)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Port:"
        '
        'boxController
        '
        Me.boxController.Controls.Add(Me.Label30)
        Me.boxController.Controls.Add(Me.Label26)
        Me.boxController.Controls.Add(Me.Label22)
        Me.boxController.Controls.Add(Me.Label18)
        Me.boxController.Controls.Add(Me.Label14)
        Me.boxController.Controls.Add(Me.Label10)
        Me.boxController.Controls.Add(Me.Label9)
        Me.boxController.Controls.Add(Me.Label40)
        Me.boxController.Controls.Add(Me.chkBox8)
        Me.boxController.Controls.Add(Me.chkBox7)
        Me.boxController.Controls.Add(Me.chkBox6)
        Me.boxController.Controls.Add(Me.chkBox5)
        Me.boxController.Controls.Add(Me.chkBox4)
        Me.boxController.Controls.Add(Me.chkBox3)
        Me.boxController.Controls.Add(Me.chkBox2)
        Me.boxController.Controls.Add(Me.chkBox1)
        Me.boxController.Controls.Add(Me.Label35)
        Me.boxController.Controls.Add(Me.Label36)
        Me.boxController.Controls.Add(Me.Label37)
        Me.boxController.Controls.Add(Me.Slider8)
        Me.boxController.Controls.Add(Me.Label31)
        Me.boxController.Controls.Add(Me.Label32)
        Me.boxController.Controls.Add(Me.Label33)
        Me.boxController.Controls.Add(Me.Slider7)
        Me.boxController.Controls.Add(Me.Label27)
        Me.boxController.Controls.Add(Me.Label28)
        Me.boxController.Controls.Add(Me.Label29)
        Me.boxController.Controls.Add(Me.Slider6)
        Me.boxController.Controls.Add(Me.Label23)
        Me.boxController.Controls.Add(Me.Label24)
        Me.boxController.Controls.Add(Me.Label25)
        Me.boxController.Controls.Add(Me.Slider5)
        Me.boxController.Controls.Add(Me.Label19)
        Me.boxController.Controls.Add(Me.Label20)
        Me.boxController.Controls.Add(Me.Label21)
        Me.boxController.Controls.Add(Me.Slider4)
        Me.boxController.Controls.Add(Me.Label15)
        Me.boxController.Controls.Add(Me.Label16)
        Me.boxController.Controls.Add(Me.Label17)
        Me.boxController.Controls.Add(Me.Slider3)
        Me.boxController.Controls.Add(Me.Label11)
        Me.boxController.Controls.Add(Me.Label12)
        Me.boxController.Controls.Add(Me.Label13)
        Me.boxController.Controls.Add(Me.Slider2)
        Me.boxController.Controls.Add(Me.Label8)
        Me.boxController.Controls.Add(Me.Label7)
        Me.boxController.Controls.Add(Me.Label6)
        Me.boxController.Controls.Add(Me.Slider1)
        Me.boxController.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxController.Location = New System.Drawing.Point(5, 374)
        Me.boxController.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.boxController.Name = "boxController"
        Me.boxController.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.boxController.Size = New System.Drawing.Size(577, 304)
        Me.boxController.TabIndex = 3
        Me.boxController.TabStop = False
        Me.boxController.Text = "Controller"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(498, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 13)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "servo 8"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(428, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 13)
        Me.Label26.TabIndex = 48
        Me.Label26.Text = "servo 7"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(358, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "servo 6"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(288, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 13)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "servo 5"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(218, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "servo 4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(148, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "servo 3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(78, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "servo 2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 13)
        Me.Label40.TabIndex = 42
        Me.Label40.Text = "servo 1"
        '
        'chkBox8
        '
        Me.chkBox8.AutoSize = True
        Me.chkBox8.Location = New System.Drawing.Point(513, 43)
        Me.chkBox8.Name = "chkBox8"
        Me.chkBox8.Size = New System.Drawing.Size(15, 14)
        Me.chkBox8.TabIndex = 24
        Me.chkBox8.TabStop = False
        Me.chkBox8.UseVisualStyleBackColor = True
        '
        'chkBox7
        '
        Me.chkBox7.AutoSize = True
        Me.chkBox7.Location = New System.Drawing.Point(443, 43)
        Me.chkBox7.Name = "chkBox7"
        Me.chkBox7.Size = New System.Drawing.Size(15, 14)
        Me.chkBox7.TabIndex = 23
        Me.chkBox7.TabStop = False
        Me.chkBox7.UseVisualStyleBackColor = True
        '
        'chkBox6
        '
        Me.chkBox6.AutoSize = True
        Me.chkBox6.Location = New System.Drawing.Point(373, 43)
        Me.chkBox6.Name = "chkBox6"
        Me.chkBox6.Size = New System.Drawing.Size(15, 14)
        Me.chkBox6.TabIndex = 22
        Me.chkBox6.TabStop = False
        Me.chkBox6.UseVisualStyleBackColor = True
        '
        'chkBox5
        '
        Me.chkBox5.AutoSize = True
        Me.chkBox5.Location = New System.Drawing.Point(303, 43)
        Me.chkBox5.Name = "chkBox5"
        Me.chkBox5.Size = New System.Drawing.Size(15, 14)
        Me.chkBox5.TabIndex = 21
        Me.chkBox5.TabStop = False
        Me.chkBox5.UseVisualStyleBackColor = True
        '
        'chkBox4
        '
        Me.chkBox4.AutoSize = True
        Me.chkBox4.Location = New System.Drawing.Point(233, 43)
        Me.chkBox4.Name = "chkBox4"
        Me.chkBox4.Size = New System.Drawing.Size(15, 14)
        Me.chkBox4.TabIndex = 20
        Me.chkBox4.TabStop = False
        Me.chkBox4.UseVisualStyleBackColor = True
        '
        'chkBox3
        '
        Me.chkBox3.AutoSize = True
        Me.chkBox3.Location = New System.Drawing.Point(163, 43)
        Me.chkBox3.Name = "chkBox3"
        Me.chkBox3.Size = New System.Drawing.Size(15, 14)
        Me.chkBox3.TabIndex = 19
        Me.chkBox3.TabStop = False
        Me.chkBox3.UseVisualStyleBackColor = True
        '
        'chkBox2
        '
        Me.chkBox2.AutoSize = True
        Me.chkBox2.Location = New System.Drawing.Point(93, 43)
        Me.chkBox2.Name = "chkBox2"
        Me.chkBox2.Size = New System.Drawing.Size(15, 14)
        Me.chkBox2.TabIndex = 18
        Me.chkBox2.TabStop = False
        Me.chkBox2.UseVisualStyleBackColor = True
        '
        'chkBox1
        '
        Me.chkBox1.AutoSize = True
        Me.chkBox1.Location = New System.Drawing.Point(23, 43)
        Me.chkBox1.Name = "chkBox1"
        Me.chkBox1.Size = New System.Drawing.Size(15, 14)
        Me.chkBox1.TabIndex = 17
        Me.chkBox1.TabStop = False
        Me.chkBox1.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(545, 279)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 13)
        Me.Label35.TabIndex = 40
        Me.Label35.Text = "0,5"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(545, 173)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(22, 13)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "1,5"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(545, 67)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(22, 13)
        Me.Label37.TabIndex = 38
        Me.Label37.Text = "2,5"
        '
        'Slider8
        '
        Me.Slider8.Location = New System.Drawing.Point(510, 60)
        Me.Slider8.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider8.Maximum = 25
        Me.Slider8.Minimum = 5
        Me.Slider8.Name = "Slider8"
        Me.Slider8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider8.Size = New System.Drawing.Size(45, 240)
        Me.Slider8.TabIndex = 8
        Me.Slider8.Tag = "8"
        Me.Slider8.Value = 15
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(475, 279)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 13)
        Me.Label31.TabIndex = 35
        Me.Label31.Text = "0,5"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(475, 173)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 13)
        Me.Label32.TabIndex = 34
        Me.Label32.Text = "1,5"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(475, 67)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 13)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "2,5"
        '
        'Slider7
        '
        Me.Slider7.Location = New System.Drawing.Point(440, 60)
        Me.Slider7.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider7.Maximum = 25
        Me.Slider7.Minimum = 5
        Me.Slider7.Name = "Slider7"
        Me.Slider7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider7.Size = New System.Drawing.Size(45, 240)
        Me.Slider7.TabIndex = 7
        Me.Slider7.Tag = "7"
        Me.Slider7.Value = 15
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(405, 279)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 13)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "0,5"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(405, 173)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 13)
        Me.Label28.TabIndex = 29
        Me.Label28.Text = "1,5"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(405, 67)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 13)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "2,5"
        '
        'Slider6
        '
        Me.Slider6.Location = New System.Drawing.Point(370, 60)
        Me.Slider6.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider6.Maximum = 25
        Me.Slider6.Minimum = 5
        Me.Slider6.Name = "Slider6"
        Me.Slider6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider6.Size = New System.Drawing.Size(45, 240)
        Me.Slider6.TabIndex = 6
        Me.Slider6.Tag = "6"
        Me.Slider6.Value = 15
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(335, 279)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 13)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "0,5"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(335, 173)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "1,5"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(335, 67)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 13)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "2,5"
        '
        'Slider5
        '
        Me.Slider5.Location = New System.Drawing.Point(300, 60)
        Me.Slider5.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider5.Maximum = 25
        Me.Slider5.Minimum = 5
        Me.Slider5.Name = "Slider5"
        Me.Slider5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider5.Size = New System.Drawing.Size(45, 240)
        Me.Slider5.TabIndex = 5
        Me.Slider5.Tag = "5"
        Me.Slider5.Value = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(265, 279)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "0,5"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(265, 173)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 13)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "1,5"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(265, 67)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "2,5"
        '
        'Slider4
        '
        Me.Slider4.Location = New System.Drawing.Point(230, 60)
        Me.Slider4.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider4.Maximum = 25
        Me.Slider4.Minimum = 5
        Me.Slider4.Name = "Slider4"
        Me.Slider4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider4.Size = New System.Drawing.Size(45, 240)
        Me.Slider4.TabIndex = 4
        Me.Slider4.Tag = "4"
        Me.Slider4.Value = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(195, 279)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "0,5"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(195, 173)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "1,5"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(195, 67)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "2,5"
        '
        'Slider3
        '
        Me.Slider3.Location = New System.Drawing.Point(160, 60)
        Me.Slider3.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider3.Maximum = 25
        Me.Slider3.Minimum = 5
        Me.Slider3.Name = "Slider3"
        Me.Slider3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider3.Size = New System.Drawing.Size(45, 240)
        Me.Slider3.TabIndex = 3
        Me.Slider3.Tag = "3"
        Me.Slider3.Value = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(125, 279)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "0,5"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(125, 173)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "1,5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(125, 67)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "2,5"
        '
        'Slider2
        '
        Me.Slider2.Location = New System.Drawing.Point(90, 60)
        Me.Slider2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider2.Maximum = 25
        Me.Slider2.Minimum = 5
        Me.Slider2.Name = "Slider2"
        Me.Slider2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider2.Size = New System.Drawing.Size(45, 240)
        Me.Slider2.TabIndex = 2
        Me.Slider2.Tag = "2"
        Me.Slider2.Value = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(55, 279)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "0,5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(55, 173)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "1,5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(55, 67)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "2,5"
        '
        'Slider1
        '
        Me.Slider1.Location = New System.Drawing.Point(20, 60)
        Me.Slider1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Slider1.Maximum = 25
        Me.Slider1.Minimum = 5
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider1.Size = New System.Drawing.Size(45, 240)
        Me.Slider1.TabIndex = 1
        Me.Slider1.Tag = "1"
        Me.Slider1.Value = 15
        '
        'btnOff
        '
        Me.btnOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOff.Location = New System.Drawing.Point(12, 56)
        Me.btnOff.Name = "btnOff"
        Me.btnOff.Size = New System.Drawing.Size(74, 23)
        Me.btnOff.TabIndex = 50
        Me.btnOff.TabStop = False
        Me.btnOff.Text = "Off"
        Me.btnOff.UseVisualStyleBackColor = True
        '
        'btnOn
        '
        Me.btnOn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOn.Location = New System.Drawing.Point(12, 24)
        Me.btnOn.Name = "btnOn"
        Me.btnOn.Size = New System.Drawing.Size(74, 23)
        Me.btnOn.TabIndex = 12
        Me.btnOn.TabStop = False
        Me.btnOn.Text = "On"
        Me.btnOn.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemFile, Me.itemRS232, Me.itemHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(713, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'itemFile
        '
        Me.itemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemLoadSettings, Me.itemSaveSettings, Me.ToolStripSeparator2, Me.itemExit})
        Me.itemFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemFile.Name = "itemFile"
        Me.itemFile.Size = New System.Drawing.Size(39, 20)
        Me.itemFile.Text = "File"
        '
        'itemLoadSettings
        '
        Me.itemLoadSettings.Name = "itemLoadSettings"
        Me.itemLoadSettings.Size = New System.Drawing.Size(153, 22)
        Me.itemLoadSettings.Text = "Load Settings"
        '
        'itemSaveSettings
        '
        Me.itemSaveSettings.Name = "itemSaveSettings"
        Me.itemSaveSettings.Size = New System.Drawing.Size(153, 22)
        Me.itemSaveSettings.Text = "Save Settings"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(150, 6)
        '
        'itemExit
        '
        Me.itemExit.Name = "itemExit"
        Me.itemExit.Size = New System.Drawing.Size(153, 22)
        Me.itemExit.Text = "Exit"
        '
        'itemRS232
        '
        Me.itemRS232.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemConnect, Me.itemDisconnect, Me.ToolStripSeparator1, Me.itemClearBuffers})
        Me.itemRS232.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemRS232.Name = "itemRS232"
        Me.itemRS232.Size = New System.Drawing.Size(57, 20)
        Me.itemRS232.Text = "RS232"
        '
        'itemConnect
        '
        Me.itemConnect.Name = "itemConnect"
        Me.itemConnect.Size = New System.Drawing.Size(148, 22)
        Me.itemConnect.Text = "Connect"
        '
        'itemDisconnect
        '
        Me.itemDisconnect.Name = "itemDisconnect"
        Me.itemDisconnect.Size = New System.Drawing.Size(148, 22)
        Me.itemDisconnect.Text = "Disconnect"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(145, 6)
        '
        'itemClearBuffers
        '
        Me.itemClearBuffers.Name = "itemClearBuffers"
        Me.itemClearBuffers.Size = New System.Drawing.Size(148, 22)
        Me.itemClearBuffers.Text = "Clear Buffers"
        '
        'itemHelp
        '
        Me.itemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemAbout})
        Me.itemHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemHelp.Name = "itemHelp"
        Me.itemHelp.Size = New System.Drawing.Size(45, 20)
        Me.itemHelp.Text = "Help"
        '
        'itemAbout
        '
        Me.itemAbout.Name = "itemAbout"
        Me.itemAbout.Size = New System.Drawing.Size(109, 22)
        Me.itemAbout.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblSetting, Me.lblStatus, Me.lblPosition, Me.lblDirection})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 679)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(713, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblSetting
        '
        Me.lblSetting.Name = "lblSetting"
        Me.lblSetting.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'lblPosition
        '
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(0, 17)
        '
        'lblDirection
        '
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.Size = New System.Drawing.Size(0, 17)
        '
        'rtbDisplay
        '
        Me.rtbDisplay.BackColor = System.Drawing.Color.White
        Me.rtbDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbDisplay.Location = New System.Drawing.Point(7, 14)
        Me.rtbDisplay.Name = "rtbDisplay"
        Me.rtbDisplay.ReadOnly = True
        Me.rtbDisplay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbDisplay.ShortcutsEnabled = False
        Me.rtbDisplay.Size = New System.Drawing.Size(513, 290)
        Me.rtbDisplay.TabIndex = 0
        Me.rtbDisplay.TabStop = False
        Me.rtbDisplay.Text = ""
        '
        'boxTX
        '
        Me.boxTX.Controls.Add(Me.txtIndex)
        Me.boxTX.Controls.Add(Me.Label39)
        Me.boxTX.Controls.Add(Me.Label38)
        Me.boxTX.Controls.Add(Me.txtPulse)
        Me.boxTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxTX.Location = New System.Drawing.Point(5, 308)
        Me.boxTX.Name = "boxTX"
        Me.boxTX.Size = New System.Drawing.Size(147, 45)
        Me.boxTX.TabIndex = 10
        Me.boxTX.TabStop = False
        Me.boxTX.Text = "TX buffer"
        '
        'txtIndex
        '
        Me.txtIndex.BackColor = System.Drawing.SystemColors.Window
        Me.txtIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndex.ForeColor = System.Drawing.Color.Black
        Me.txtIndex.Location = New System.Drawing.Point(41, 20)
        Me.txtIndex.Name = "txtIndex"
        Me.txtIndex.ReadOnly = True
        Me.txtIndex.Size = New System.Drawing.Size(30, 20)
        Me.txtIndex.TabIndex = 9
        Me.txtIndex.TabStop = False
        Me.txtIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 13)
        Me.Label39.TabIndex = 11
        Me.Label39.Text = "Index"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(73, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Pulse"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPulse
        '
        Me.txtPulse.BackColor = System.Drawing.SystemColors.Window
        Me.txtPulse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulse.ForeColor = System.Drawing.Color.Black
        Me.txtPulse.Location = New System.Drawing.Point(106, 20)
        Me.txtPulse.Name = "txtPulse"
        Me.txtPulse.ReadOnly = True
        Me.txtPulse.Size = New System.Drawing.Size(30, 20)
        Me.txtPulse.TabIndex = 10
        Me.txtPulse.TabStop = False
        Me.txtPulse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'boxRX
        '
        Me.boxRX.Controls.Add(Me.rtbDisplay)
        Me.boxRX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxRX.Location = New System.Drawing.Point(180, 44)
        Me.boxRX.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.boxRX.Name = "boxRX"
        Me.boxRX.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.boxRX.Size = New System.Drawing.Size(528, 309)
        Me.boxRX.TabIndex = 9
        Me.boxRX.TabStop = False
        Me.boxRX.Text = "RX buffer"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDelayRX)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtDelayTX)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(147, 45)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Delay ms"
        '
        'txtDelayRX
        '
        Me.txtDelayRX.BackColor = System.Drawing.SystemColors.Menu
        Me.txtDelayRX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelayRX.Location = New System.Drawing.Point(106, 20)
        Me.txtDelayRX.Name = "txtDelayRX"
        Me.txtDelayRX.Size = New System.Drawing.Size(30, 20)
        Me.txtDelayRX.TabIndex = 25
        Me.txtDelayRX.TabStop = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(86, 29)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(20, 13)
        Me.Label41.TabIndex = 24
        Me.Label41.Text = "Rx"
        '
        'txtDelayTX
        '
        Me.txtDelayTX.BackColor = System.Drawing.SystemColors.Menu
        Me.txtDelayTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelayTX.Location = New System.Drawing.Point(41, 20)
        Me.txtDelayTX.Name = "txtDelayTX"
        Me.txtDelayTX.Size = New System.Drawing.Size(30, 20)
        Me.txtDelayTX.TabIndex = 23
        Me.txtDelayTX.TabStop = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(22, 29)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 22
        Me.Label34.Text = "Tx"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnOn)
        Me.GroupBox2.Controls.Add(Me.btnOff)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(612, 595)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(96, 83)
        Me.GroupBox2.TabIndex = 51
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Loop"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnLoad)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(612, 501)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(96, 83)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Configuration"
        '
        'btnLoad
        '
        Me.btnLoad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoad.Location = New System.Drawing.Point(12, 24)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(74, 23)
        Me.btnLoad.TabIndex = 12
        Me.btnLoad.TabStop = False
        Me.btnLoad.Text = "Load"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(12, 56)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 23)
        Me.btnSave.TabIndex = 50
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnAllCentered)
        Me.GroupBox4.Controls.Add(Me.btnAllEnabled)
        Me.GroupBox4.Controls.Add(Me.btnAllDisabled)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(612, 374)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(96, 115)
        Me.GroupBox4.TabIndex = 53
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Options"
        '
        'btnAllCentered
        '
        Me.btnAllCentered.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllCentered.Location = New System.Drawing.Point(12, 88)
        Me.btnAllCentered.Name = "btnAllCentered"
        Me.btnAllCentered.Size = New System.Drawing.Size(74, 23)
        Me.btnAllCentered.TabIndex = 51
        Me.btnAllCentered.TabStop = False
        Me.btnAllCentered.Text = "All Centered"
        Me.btnAllCentered.UseVisualStyleBackColor = True
        '
        'btnAllEnabled
        '
        Me.btnAllEnabled.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllEnabled.Location = New System.Drawing.Point(12, 24)
        Me.btnAllEnabled.Name = "btnAllEnabled"
        Me.btnAllEnabled.Size = New System.Drawing.Size(74, 23)
        Me.btnAllEnabled.TabIndex = 12
        Me.btnAllEnabled.TabStop = False
        Me.btnAllEnabled.Text = "All Enabled"
        Me.btnAllEnabled.UseVisualStyleBackColor = True
        '
        'btnAllDisabled
        '
        Me.btnAllDisabled.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllDisabled.Location = New System.Drawing.Point(12, 56)
        Me.btnAllDisabled.Name = "btnAllDisabled"
        Me.btnAllDisabled.Size = New System.Drawing.Size(74, 23)
        Me.btnAllDisabled.TabIndex = 50
        Me.btnAllDisabled.TabStop = False
        Me.btnAllDisabled.Text = "All Disabled"
        Me.btnAllDisabled.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 701)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.boxTX)
        Me.Controls.Add(Me.boxRX)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.boxController)
        Me.Controls.Add(Me.boxRS232)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eight Servos Controller v1.0.0"
        Me.boxRS232.ResumeLayout(False)
        Me.boxRS232.PerformLayout()
        Me.boxController.ResumeLayout(False)
        Me.boxController.PerformLayout()
        CType(Me.Slider8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.boxTX.ResumeLayout(False)
        Me.boxTX.PerformLayout()
        Me.boxRX.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
