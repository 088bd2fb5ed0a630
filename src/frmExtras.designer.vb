Partial Class frmExtras
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabBank As System.Windows.Forms.TabControl
    Friend WithEvents btnTestModeAccess0 As System.Windows.Forms.Button
    Friend WithEvents lblAccessReg As System.Windows.Forms.Label
    Friend WithEvents lblAccessCode As System.Windows.Forms.Label
    Friend WithEvents lblInTestMode As System.Windows.Forms.Label
    Friend WithEvents btnTestModeAccess1 As System.Windows.Forms.Button
    Friend WithEvents manualbox As System.Windows.Forms.GroupBox
    Friend WithEvents btnReadWord As System.Windows.Forms.Button
    Friend WithEvents btnWriteWord As System.Windows.Forms.Button
    Friend WithEvents lblDeviceAddr As System.Windows.Forms.Label
    Friend WithEvents lblManualLSB As System.Windows.Forms.Label
    Friend WithEvents lblManualMSB As System.Windows.Forms.Label
    Friend WithEvents lblRegAddr As System.Windows.Forms.Label
    Friend WithEvents txtUpDnManualLSB As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtUpDnManualMSB As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtUpDnManualAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnManQuickSet2 As Button
    Friend WithEvents btnManQuickSet4 As Button
    Friend WithEvents btnManQuickSet3 As Button
    Friend WithEvents btnManQuickSet1 As Button
    Friend WithEvents btnManQuickSet0 As Button
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents btnAllTrim1 As Button
    Friend WithEvents btnSetAllBit14 As Button
    Friend WithEvents btnAllTrim0 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHIDConnect As System.Windows.Forms.Button
    Friend WithEvents txtI2Ctestaddr As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdateTestAddr As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtManAddr As System.Windows.Forms.TextBox
    Friend WithEvents chkUseWPmode As System.Windows.Forms.CheckBox
    Friend WithEvents WRITEALLOTP As System.Windows.Forms.Button
    Friend WithEvents READALLOTP As System.Windows.Forms.Button
    Friend WithEvents WRITEOTPCRC As Button
    Friend WithEvents GroupBox58 As GroupBox
    Friend WithEvents Label89 As Label
    Friend WithEvents btnReadGPIO As Button
    Friend WithEvents btnWriteGPIO As Button
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents chkGPIOport_two0 As CheckBox
    Friend WithEvents chkGPIOport_two1 As CheckBox
    Friend WithEvents chkGPIOport_two2 As CheckBox
    Friend WithEvents chkGPIOport_two3 As CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabBank = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.manualbox = New System.Windows.Forms.GroupBox()
        Me.lblRegAddr = New System.Windows.Forms.Label()
        Me.txtUpDnManualAddr = New System.Windows.Forms.NumericUpDown()
        Me.lblManualMSB = New System.Windows.Forms.Label()
        Me.txtUpDnManualMSB = New System.Windows.Forms.NumericUpDown()
        Me.lblManualLSB = New System.Windows.Forms.Label()
        Me.txtUpDnManualLSB = New System.Windows.Forms.NumericUpDown()
        Me.btnWriteWord = New System.Windows.Forms.Button()
        Me.btnReadWord = New System.Windows.Forms.Button()
        Me.btnManQuickSet0 = New System.Windows.Forms.Button()
        Me.btnManQuickSet1 = New System.Windows.Forms.Button()
        Me.btnManQuickSet2 = New System.Windows.Forms.Button()
        Me.btnManQuickSet3 = New System.Windows.Forms.Button()
        Me.btnManQuickSet4 = New System.Windows.Forms.Button()
        Me.chkUseWPmode = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtManAddr = New System.Windows.Forms.TextBox()
        Me.lblInTestMode = New System.Windows.Forms.Label()
        Me.btnTestModeAccess0 = New System.Windows.Forms.Button()
        Me.btnTestModeAccess1 = New System.Windows.Forms.Button()
        Me.lblAccessReg = New System.Windows.Forms.Label()
        Me.lblAccessCode = New System.Windows.Forms.Label()
        Me.lblDeviceAddr = New System.Windows.Forms.Label()
        Me.txtI2Ctestaddr = New System.Windows.Forms.TextBox()
        Me.btnUpdateTestAddr = New System.Windows.Forms.Button()
        Me.btnEnREAregspace = New System.Windows.Forms.Button()
        Me.gboxIOPAGE = New System.Windows.Forms.GroupBox()
        Me.cboIOPAGE = New System.Windows.Forms.ComboBox()
        Me.btnIOPAGEset = New System.Windows.Forms.Button()
        Me.READALLOTP = New System.Windows.Forms.Button()
        Me.WRITEALLOTP = New System.Windows.Forms.Button()
        Me.WRITEOTPCRC = New System.Windows.Forms.Button()
        Me.btnAllTrim0 = New System.Windows.Forms.Button()
        Me.btnAllTrim1 = New System.Windows.Forms.Button()
        Me.btnSetAllBit14 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnHIDConnect = New System.Windows.Forms.Button()
        Me.chkRepeatStart = New System.Windows.Forms.CheckBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.pnlSPIconfig = New System.Windows.Forms.Panel()
        Me.chkCPOL = New System.Windows.Forms.CheckBox()
        Me.chkCPHA = New System.Windows.Forms.CheckBox()
        Me.chkCS = New System.Windows.Forms.CheckBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.radioI2Cfreq0 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq1 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq2 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq3 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq4 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnGetDLLinfo = New System.Windows.Forms.Button()
        Me.txtGetDLLinfo = New System.Windows.Forms.TextBox()
        Me.btnGetHIDinfo = New System.Windows.Forms.Button()
        Me.txtGetHIDinfo = New System.Windows.Forms.TextBox()
        Me.btnClearHIDinfo = New System.Windows.Forms.Button()
        Me.gBoxSearch = New System.Windows.Forms.GroupBox()
        Me.txtSearchBit = New System.Windows.Forms.TextBox()
        Me.btnSearchReg = New System.Windows.Forms.Button()
        Me.btnSearchBit = New System.Windows.Forms.Button()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.chkGPIOport_one7 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one6 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one5 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one4 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one3 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one2 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one1 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one0 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.chkGPIOport_two7 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two6 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two5 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two4 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two3 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two2 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two1 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two0 = New System.Windows.Forms.CheckBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.btnWriteGPIO = New System.Windows.Forms.Button()
        Me.btnReadGPIO = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtWPaddr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSlaveAddr = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTotalReg = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtRegSize = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPARTNUM = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtREV = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.txtUpDnBBdelay = New System.Windows.Forms.NumericUpDown()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.txtUpDnBBcount = New System.Windows.Forms.NumericUpDown()
        Me.btnBBstart = New System.Windows.Forms.Button()
        Me.btnBBcancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.tabBank.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.manualbox.SuspendLayout()
        Me.gboxIOPAGE.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.pnlSPIconfig.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gBoxSearch.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.txtUpDnManualAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpDnManualMSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpDnManualLSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpDnBBdelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpDnBBcount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem
        '
        Me.ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuSave, Me.mnuExit})
        Me.ToolStripMenuItem.Name = "ToolStripMenuItem"
        Me.ToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem.Text = "File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(103, 22)
        Me.mnuOpen.Text = "Open"
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(103, 22)
        Me.mnuSave.Text = "Save"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(103, 22)
        Me.mnuExit.Text = "Exit"
        '
        'tabBank
        '
        Me.tabBank.Controls.Add(Me.TabPage7)
        Me.tabBank.Location = New System.Drawing.Point(12, 30)
        Me.tabBank.Name = "tabBank"
        Me.tabBank.Size = New System.Drawing.Size(930, 400)
        Me.tabBank.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.manualbox)
        Me.TabPage7.Controls.Add(Me.lblInTestMode)
        Me.TabPage7.Controls.Add(Me.btnTestModeAccess0)
        Me.TabPage7.Controls.Add(Me.btnTestModeAccess1)
        Me.TabPage7.Controls.Add(Me.lblAccessReg)
        Me.TabPage7.Controls.Add(Me.lblAccessCode)
        Me.TabPage7.Controls.Add(Me.lblDeviceAddr)
        Me.TabPage7.Controls.Add(Me.txtI2Ctestaddr)
        Me.TabPage7.Controls.Add(Me.btnUpdateTestAddr)
        Me.TabPage7.Controls.Add(Me.btnEnREAregspace)
        Me.TabPage7.Controls.Add(Me.gboxIOPAGE)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(922, 374)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Engineering"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'manualbox
        '
        Me.manualbox.Controls.Add(Me.lblRegAddr)
        Me.manualbox.Controls.Add(Me.txtUpDnManualAddr)
        Me.manualbox.Controls.Add(Me.lblManualMSB)
        Me.manualbox.Controls.Add(Me.txtUpDnManualMSB)
        Me.manualbox.Controls.Add(Me.lblManualLSB)
        Me.manualbox.Controls.Add(Me.txtUpDnManualLSB)
        Me.manualbox.Controls.Add(Me.btnWriteWord)
        Me.manualbox.Controls.Add(Me.btnReadWord)
        Me.manualbox.Controls.Add(Me.btnManQuickSet0)
        Me.manualbox.Controls.Add(Me.btnManQuickSet1)
        Me.manualbox.Controls.Add(Me.btnManQuickSet2)
        Me.manualbox.Controls.Add(Me.btnManQuickSet3)
        Me.manualbox.Controls.Add(Me.btnManQuickSet4)
        Me.manualbox.Controls.Add(Me.chkUseWPmode)
        Me.manualbox.Controls.Add(Me.Label3)
        Me.manualbox.Controls.Add(Me.txtManAddr)
        Me.manualbox.Location = New System.Drawing.Point(6, 6)
        Me.manualbox.Name = "manualbox"
        Me.manualbox.Size = New System.Drawing.Size(540, 160)
        Me.manualbox.TabIndex = 0
        Me.manualbox.TabStop = False
        Me.manualbox.Text = "Manual Word Access"
        '
        'lblRegAddr
        '
        Me.lblRegAddr.AutoSize = True
        Me.lblRegAddr.Location = New System.Drawing.Point(10, 63)
        Me.lblRegAddr.Name = "lblRegAddr"
        Me.lblRegAddr.Size = New System.Drawing.Size(88, 13)
        Me.lblRegAddr.TabIndex = 0
        Me.lblRegAddr.Text = "Reg Addr (hex)"
        '
        'txtUpDnManualAddr
        '
        Me.txtUpDnManualAddr.Hexadecimal = True
        Me.txtUpDnManualAddr.Location = New System.Drawing.Point(98, 60)
        Me.txtUpDnManualAddr.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtUpDnManualAddr.Name = "txtUpDnManualAddr"
        Me.txtUpDnManualAddr.Size = New System.Drawing.Size(50, 20)
        Me.txtUpDnManualAddr.TabIndex = 1
        '
        'lblManualMSB
        '
        Me.lblManualMSB.AutoSize = True
        Me.lblManualMSB.Location = New System.Drawing.Point(160, 63)
        Me.lblManualMSB.Name = "lblManualMSB"
        Me.lblManualMSB.Size = New System.Drawing.Size(57, 13)
        Me.lblManualMSB.TabIndex = 2
        Me.lblManualMSB.Text = "MSB (hex)"
        '
        'txtUpDnManualMSB
        '
        Me.txtUpDnManualMSB.Hexadecimal = True
        Me.txtUpDnManualMSB.Location = New System.Drawing.Point(222, 60)
        Me.txtUpDnManualMSB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtUpDnManualMSB.Name = "txtUpDnManualMSB"
        Me.txtUpDnManualMSB.Size = New System.Drawing.Size(50, 20)
        Me.txtUpDnManualMSB.TabIndex = 3
        '
        'lblManualLSB
        '
        Me.lblManualLSB.AutoSize = True
        Me.lblManualLSB.Location = New System.Drawing.Point(284, 63)
        Me.lblManualLSB.Name = "lblManualLSB"
        Me.lblManualLSB.Size = New System.Drawing.Size(57, 13)
        Me.lblManualLSB.TabIndex = 4
        Me.lblManualLSB.Text = "LSB (hex)"
        '
        'txtUpDnManualLSB
        '
        Me.txtUpDnManualLSB.Hexadecimal = True
        Me.txtUpDnManualLSB.Location = New System.Drawing.Point(344, 60)
        Me.txtUpDnManualLSB.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtUpDnManualLSB.Name = "txtUpDnManualLSB"
        Me.txtUpDnManualLSB.Size = New System.Drawing.Size(50, 20)
        Me.txtUpDnManualLSB.TabIndex = 5
        '
        'btnWriteWord
        '
        Me.btnWriteWord.Location = New System.Drawing.Point(410, 58)
        Me.btnWriteWord.Name = "btnWriteWord"
        Me.btnWriteWord.Size = New System.Drawing.Size(55, 23)
        Me.btnWriteWord.TabIndex = 6
        Me.btnWriteWord.Text = "Write"
        Me.btnWriteWord.UseVisualStyleBackColor = True
        '
        'btnReadWord
        '
        Me.btnReadWord.Location = New System.Drawing.Point(472, 58)
        Me.btnReadWord.Name = "btnReadWord"
        Me.btnReadWord.Size = New System.Drawing.Size(55, 23)
        Me.btnReadWord.TabIndex = 7
        Me.btnReadWord.Text = "Read"
        Me.btnReadWord.UseVisualStyleBackColor = True
        '
        'btnManQuickSet0
        '
        Me.btnManQuickSet0.Location = New System.Drawing.Point(10, 92)
        Me.btnManQuickSet0.Name = "btnManQuickSet0"
        Me.btnManQuickSet0.Size = New System.Drawing.Size(56, 23)
        Me.btnManQuickSet0.TabIndex = 8
        Me.btnManQuickSet0.Text = "0000"
        Me.btnManQuickSet0.UseVisualStyleBackColor = True
        '
        'btnManQuickSet1
        '
        Me.btnManQuickSet1.Location = New System.Drawing.Point(72, 92)
        Me.btnManQuickSet1.Name = "btnManQuickSet1"
        Me.btnManQuickSet1.Size = New System.Drawing.Size(56, 23)
        Me.btnManQuickSet1.TabIndex = 9
        Me.btnManQuickSet1.Text = "FFFF"
        Me.btnManQuickSet1.UseVisualStyleBackColor = True
        '
        'btnManQuickSet2
        '
        Me.btnManQuickSet2.Location = New System.Drawing.Point(134, 92)
        Me.btnManQuickSet2.Name = "btnManQuickSet2"
        Me.btnManQuickSet2.Size = New System.Drawing.Size(56, 23)
        Me.btnManQuickSet2.TabIndex = 10
        Me.btnManQuickSet2.Text = "07FF"
        Me.btnManQuickSet2.UseVisualStyleBackColor = True
        '
        'btnManQuickSet3
        '
        Me.btnManQuickSet3.Location = New System.Drawing.Point(196, 92)
        Me.btnManQuickSet3.Name = "btnManQuickSet3"
        Me.btnManQuickSet3.Size = New System.Drawing.Size(56, 23)
        Me.btnManQuickSet3.TabIndex = 11
        Me.btnManQuickSet3.Text = "0AAA"
        Me.btnManQuickSet3.UseVisualStyleBackColor = True
        '
        'btnManQuickSet4
        '
        Me.btnManQuickSet4.Location = New System.Drawing.Point(258, 92)
        Me.btnManQuickSet4.Name = "btnManQuickSet4"
        Me.btnManQuickSet4.Size = New System.Drawing.Size(56, 23)
        Me.btnManQuickSet4.TabIndex = 12
        Me.btnManQuickSet4.Text = "0555"
        Me.btnManQuickSet4.UseVisualStyleBackColor = True
        '
        'chkUseWPmode
        '
        Me.chkUseWPmode.Location = New System.Drawing.Point(10, 126)
        Me.chkUseWPmode.Name = "chkUseWPmode"
        Me.chkUseWPmode.Size = New System.Drawing.Size(100, 20)
        Me.chkUseWPmode.TabIndex = 13
        Me.chkUseWPmode.Text = "Use WP mode"
        Me.chkUseWPmode.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.chkUseWPmode, "Hide the manual I2C address and use WP mode")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "I2C Addr (hex)"
        '
        'txtManAddr
        '
        Me.txtManAddr.Location = New System.Drawing.Point(208, 126)
        Me.txtManAddr.Name = "txtManAddr"
        Me.txtManAddr.Size = New System.Drawing.Size(40, 20)
        Me.txtManAddr.TabIndex = 15
        '
        'lblInTestMode
        '
        Me.lblInTestMode.AutoSize = True
        Me.lblInTestMode.Location = New System.Drawing.Point(560, 10)
        Me.lblInTestMode.Name = "lblInTestMode"
        Me.lblInTestMode.Size = New System.Drawing.Size(113, 13)
        Me.lblInTestMode.TabIndex = 1
        Me.lblInTestMode.Text = "Test Mode Disabled"
        '
        'btnTestModeAccess0
        '
        Me.btnTestModeAccess0.Location = New System.Drawing.Point(560, 30)
        Me.btnTestModeAccess0.Name = "btnTestModeAccess0"
        Me.btnTestModeAccess0.Size = New System.Drawing.Size(120, 25)
        Me.btnTestModeAccess0.TabIndex = 2
        Me.btnTestModeAccess0.Text = "Enter Test Mode"
        Me.btnTestModeAccess0.UseVisualStyleBackColor = True
        '
        'btnTestModeAccess1
        '
        Me.btnTestModeAccess1.Location = New System.Drawing.Point(688, 30)
        Me.btnTestModeAccess1.Name = "btnTestModeAccess1"
        Me.btnTestModeAccess1.Size = New System.Drawing.Size(120, 25)
        Me.btnTestModeAccess1.TabIndex = 3
        Me.btnTestModeAccess1.Text = "Exit Test Mode"
        Me.btnTestModeAccess1.UseVisualStyleBackColor = True
        '
        'lblAccessReg
        '
        Me.lblAccessReg.AutoSize = True
        Me.lblAccessReg.Location = New System.Drawing.Point(560, 64)
        Me.lblAccessReg.Name = "lblAccessReg"
        Me.lblAccessReg.Size = New System.Drawing.Size(70, 13)
        Me.lblAccessReg.TabIndex = 4
        Me.lblAccessReg.Text = "Access Reg:"
        '
        'lblAccessCode
        '
        Me.lblAccessCode.AutoSize = True
        Me.lblAccessCode.Location = New System.Drawing.Point(560, 82)
        Me.lblAccessCode.Name = "lblAccessCode"
        Me.lblAccessCode.Size = New System.Drawing.Size(76, 13)
        Me.lblAccessCode.TabIndex = 5
        Me.lblAccessCode.Text = "Access Code:"
        '
        'lblDeviceAddr
        '
        Me.lblDeviceAddr.AutoSize = True
        Me.lblDeviceAddr.Location = New System.Drawing.Point(560, 107)
        Me.lblDeviceAddr.Name = "lblDeviceAddr"
        Me.lblDeviceAddr.Size = New System.Drawing.Size(119, 13)
        Me.lblDeviceAddr.TabIndex = 6
        Me.lblDeviceAddr.Text = "Test I2C Addr (hex)"
        '
        'txtI2Ctestaddr
        '
        Me.txtI2Ctestaddr.Location = New System.Drawing.Point(676, 104)
        Me.txtI2Ctestaddr.Name = "txtI2Ctestaddr"
        Me.txtI2Ctestaddr.Size = New System.Drawing.Size(40, 20)
        Me.txtI2Ctestaddr.TabIndex = 7
        '
        'btnUpdateTestAddr
        '
        Me.btnUpdateTestAddr.Location = New System.Drawing.Point(724, 102)
        Me.btnUpdateTestAddr.Name = "btnUpdateTestAddr"
        Me.btnUpdateTestAddr.Size = New System.Drawing.Size(84, 23)
        Me.btnUpdateTestAddr.TabIndex = 8
        Me.btnUpdateTestAddr.Text = "Update Addr"
        Me.btnUpdateTestAddr.UseVisualStyleBackColor = True
        '
        'btnEnREAregspace
        '
        Me.btnEnREAregspace.Location = New System.Drawing.Point(560, 134)
        Me.btnEnREAregspace.Name = "btnEnREAregspace"
        Me.btnEnREAregspace.Size = New System.Drawing.Size(160, 25)
        Me.btnEnREAregspace.TabIndex = 9
        Me.btnEnREAregspace.Text = "Enable REA Reg Space"
        Me.btnEnREAregspace.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.btnEnREAregspace, "Write 02h to register 95h")
        '
        'gboxIOPAGE
        '
        Me.gboxIOPAGE.Controls.Add(Me.cboIOPAGE)
        Me.gboxIOPAGE.Controls.Add(Me.btnIOPAGEset)
        Me.gboxIOPAGE.Location = New System.Drawing.Point(560, 170)
        Me.gboxIOPAGE.Name = "gboxIOPAGE"
        Me.gboxIOPAGE.Size = New System.Drawing.Size(248, 55)
        Me.gboxIOPAGE.TabIndex = 10
        Me.gboxIOPAGE.TabStop = False
        Me.gboxIOPAGE.Text = "IO PAGE"
        '
        'cboIOPAGE
        '
        Me.cboIOPAGE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIOPAGE.FormattingEnabled = True
        Me.cboIOPAGE.Location = New System.Drawing.Point(10, 20)
        Me.cboIOPAGE.Name = "cboIOPAGE"
        Me.cboIOPAGE.Size = New System.Drawing.Size(130, 21)
        Me.cboIOPAGE.TabIndex = 0
        '
        'btnIOPAGEset
        '
        Me.btnIOPAGEset.Location = New System.Drawing.Point(150, 19)
        Me.btnIOPAGEset.Name = "btnIOPAGEset"
        Me.btnIOPAGEset.Size = New System.Drawing.Size(88, 23)
        Me.btnIOPAGEset.TabIndex = 1
        Me.btnIOPAGEset.Text = "Set Page"
        Me.btnIOPAGEset.UseVisualStyleBackColor = True
        '
        'READALLOTP
        '
        Me.READALLOTP.Location = New System.Drawing.Point(12, 436)
        Me.READALLOTP.Name = "READALLOTP"
        Me.READALLOTP.Size = New System.Drawing.Size(100, 25)
        Me.READALLOTP.TabIndex = 2
        Me.READALLOTP.Text = "Read All OTP"
        Me.READALLOTP.UseVisualStyleBackColor = True
        '
        'WRITEALLOTP
        '
        Me.WRITEALLOTP.Location = New System.Drawing.Point(120, 436)
        Me.WRITEALLOTP.Name = "WRITEALLOTP"
        Me.WRITEALLOTP.Size = New System.Drawing.Size(100, 25)
        Me.WRITEALLOTP.TabIndex = 3
        Me.WRITEALLOTP.Text = "Write All OTP"
        Me.WRITEALLOTP.UseVisualStyleBackColor = True
        '
        'WRITEOTPCRC
        '
        Me.WRITEOTPCRC.Location = New System.Drawing.Point(228, 436)
        Me.WRITEOTPCRC.Name = "WRITEOTPCRC"
        Me.WRITEOTPCRC.Size = New System.Drawing.Size(100, 25)
        Me.WRITEOTPCRC.TabIndex = 4
        Me.WRITEOTPCRC.Text = "Write OTP CRC"
        Me.WRITEOTPCRC.UseVisualStyleBackColor = True
        '
        'btnAllTrim0
        '
        Me.btnAllTrim0.Location = New System.Drawing.Point(336, 436)
        Me.btnAllTrim0.Name = "btnAllTrim0"
        Me.btnAllTrim0.Size = New System.Drawing.Size(100, 25)
        Me.btnAllTrim0.TabIndex = 5
        Me.btnAllTrim0.Text = "Write All"
        Me.btnAllTrim0.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.btnAllTrim0, "Write all registers")
        '
        'btnAllTrim1
        '
        Me.btnAllTrim1.Location = New System.Drawing.Point(444, 436)
        Me.btnAllTrim1.Name = "btnAllTrim1"
        Me.btnAllTrim1.Size = New System.Drawing.Size(100, 25)
        Me.btnAllTrim1.TabIndex = 6
        Me.btnAllTrim1.Text = "Read All"
        Me.btnAllTrim1.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.btnAllTrim1, "Read all registers")
        '
        'btnSetAllBit14
        '
        Me.btnSetAllBit14.Location = New System.Drawing.Point(552, 436)
        Me.btnSetAllBit14.Name = "btnSetAllBit14"
        Me.btnSetAllBit14.Size = New System.Drawing.Size(100, 25)
        Me.btnSetAllBit14.TabIndex = 7
        Me.btnSetAllBit14.Text = "Set All b14"
        Me.btnSetAllBit14.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.btnSetAllBit14, "Toggle bit 14 (EEPROM write) on all registers")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnHIDConnect)
        Me.GroupBox1.Controls.Add(Me.chkRepeatStart)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 470)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 80)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "HID Bridge"
        '
        'btnHIDConnect
        '
        Me.btnHIDConnect.Location = New System.Drawing.Point(10, 20)
        Me.btnHIDConnect.Name = "btnHIDConnect"
        Me.btnHIDConnect.Size = New System.Drawing.Size(100, 25)
        Me.btnHIDConnect.TabIndex = 0
        Me.btnHIDConnect.Text = "CONNECT"
        Me.btnHIDConnect.UseVisualStyleBackColor = True
        '
        'chkRepeatStart
        '
        Me.chkRepeatStart.Checked = True
        Me.chkRepeatStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRepeatStart.Location = New System.Drawing.Point(10, 52)
        Me.chkRepeatStart.Name = "chkRepeatStart"
        Me.chkRepeatStart.Size = New System.Drawing.Size(100, 20)
        Me.chkRepeatStart.TabIndex = 1
        Me.chkRepeatStart.Text = "Repeat Start"
        Me.chkRepeatStart.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.pnlSPIconfig)
        Me.GroupBox19.Location = New System.Drawing.Point(138, 470)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(110, 80)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "SPI Config"
        '
        'pnlSPIconfig
        '
        Me.pnlSPIconfig.Controls.Add(Me.chkCPOL)
        Me.pnlSPIconfig.Controls.Add(Me.chkCPHA)
        Me.pnlSPIconfig.Controls.Add(Me.chkCS)
        Me.pnlSPIconfig.Location = New System.Drawing.Point(6, 16)
        Me.pnlSPIconfig.Name = "pnlSPIconfig"
        Me.pnlSPIconfig.Size = New System.Drawing.Size(98, 60)
        Me.pnlSPIconfig.TabIndex = 0
        '
        'chkCPOL
        '
        Me.chkCPOL.Location = New System.Drawing.Point(3, 0)
        Me.chkCPOL.Name = "chkCPOL"
        Me.chkCPOL.Size = New System.Drawing.Size(80, 20)
        Me.chkCPOL.TabIndex = 0
        Me.chkCPOL.Text = "CPOL"
        Me.chkCPOL.UseVisualStyleBackColor = True
        '
        'chkCPHA
        '
        Me.chkCPHA.Location = New System.Drawing.Point(3, 20)
        Me.chkCPHA.Name = "chkCPHA"
        Me.chkCPHA.Size = New System.Drawing.Size(80, 20)
        Me.chkCPHA.TabIndex = 1
        Me.chkCPHA.Text = "CPHA"
        Me.chkCPHA.UseVisualStyleBackColor = True
        '
        'chkCS
        '
        Me.chkCS.Location = New System.Drawing.Point(3, 40)
        Me.chkCS.Name = "chkCS"
        Me.chkCS.Size = New System.Drawing.Size(80, 20)
        Me.chkCS.TabIndex = 2
        Me.chkCS.Text = "CS"
        Me.chkCS.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.radioI2Cfreq0)
        Me.GroupBox27.Controls.Add(Me.radioI2Cfreq1)
        Me.GroupBox27.Controls.Add(Me.radioI2Cfreq2)
        Me.GroupBox27.Controls.Add(Me.radioI2Cfreq3)
        Me.GroupBox27.Controls.Add(Me.radioI2Cfreq4)
        Me.GroupBox27.Controls.Add(Me.radioI2Cfreq5)
        Me.GroupBox27.Location = New System.Drawing.Point(254, 470)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(170, 80)
        Me.GroupBox27.TabIndex = 10
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "I2C Frequency"
        '
        'radioI2Cfreq0
        '
        Me.radioI2Cfreq0.Location = New System.Drawing.Point(10, 16)
        Me.radioI2Cfreq0.Name = "radioI2Cfreq0"
        Me.radioI2Cfreq0.Size = New System.Drawing.Size(75, 20)
        Me.radioI2Cfreq0.TabIndex = 0
        Me.radioI2Cfreq0.TabStop = True
        Me.radioI2Cfreq0.Text = "100kHz"
        Me.radioI2Cfreq0.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq1
        '
        Me.radioI2Cfreq1.Location = New System.Drawing.Point(10, 36)
        Me.radioI2Cfreq1.Name = "radioI2Cfreq1"
        Me.radioI2Cfreq1.Size = New System.Drawing.Size(75, 20)
        Me.radioI2Cfreq1.TabIndex = 1
        Me.radioI2Cfreq1.TabStop = True
        Me.radioI2Cfreq1.Text = "200kHz"
        Me.radioI2Cfreq1.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq2
        '
        Me.radioI2Cfreq2.Checked = True
        Me.radioI2Cfreq2.Location = New System.Drawing.Point(10, 56)
        Me.radioI2Cfreq2.Name = "radioI2Cfreq2"
        Me.radioI2Cfreq2.Size = New System.Drawing.Size(75, 20)
        Me.radioI2Cfreq2.TabIndex = 2
        Me.radioI2Cfreq2.TabStop = True
        Me.radioI2Cfreq2.Text = "400kHz"
        Me.radioI2Cfreq2.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq3
        '
        Me.radioI2Cfreq3.Location = New System.Drawing.Point(90, 16)
        Me.radioI2Cfreq3.Name = "radioI2Cfreq3"
        Me.radioI2Cfreq3.Size = New System.Drawing.Size(75, 20)
        Me.radioI2Cfreq3.TabIndex = 3
        Me.radioI2Cfreq3.TabStop = True
        Me.radioI2Cfreq3.Text = "600kHz"
        Me.radioI2Cfreq3.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq4
        '
        Me.radioI2Cfreq4.Location = New System.Drawing.Point(90, 36)
        Me.radioI2Cfreq4.Name = "radioI2Cfreq4"
        Me.radioI2Cfreq4.Size = New System.Drawing.Size(75, 20)
        Me.radioI2Cfreq4.TabIndex = 4
        Me.radioI2Cfreq4.TabStop = True
        Me.radioI2Cfreq4.Text = "800kHz"
        Me.radioI2Cfreq4.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq5
        '
        Me.radioI2Cfreq5.Location = New System.Drawing.Point(90, 56)
        Me.radioI2Cfreq5.Name = "radioI2Cfreq5"
        Me.radioI2Cfreq5.Size = New System.Drawing.Size(75, 20)
        Me.radioI2Cfreq5.TabIndex = 5
        Me.radioI2Cfreq5.TabStop = True
        Me.radioI2Cfreq5.Text = "1MHz"
        Me.radioI2Cfreq5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnGetDLLinfo)
        Me.GroupBox5.Controls.Add(Me.txtGetDLLinfo)
        Me.GroupBox5.Controls.Add(Me.btnGetHIDinfo)
        Me.GroupBox5.Controls.Add(Me.txtGetHIDinfo)
        Me.GroupBox5.Controls.Add(Me.btnClearHIDinfo)
        Me.GroupBox5.Location = New System.Drawing.Point(430, 470)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(390, 80)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Bridge Info"
        '
        'btnGetDLLinfo
        '
        Me.btnGetDLLinfo.Location = New System.Drawing.Point(8, 18)
        Me.btnGetDLLinfo.Name = "btnGetDLLinfo"
        Me.btnGetDLLinfo.Size = New System.Drawing.Size(70, 23)
        Me.btnGetDLLinfo.TabIndex = 0
        Me.btnGetDLLinfo.Text = "DLL Info"
        Me.btnGetDLLinfo.UseVisualStyleBackColor = True
        '
        'txtGetDLLinfo
        '
        Me.txtGetDLLinfo.Location = New System.Drawing.Point(84, 20)
        Me.txtGetDLLinfo.Name = "txtGetDLLinfo"
        Me.txtGetDLLinfo.Size = New System.Drawing.Size(230, 20)
        Me.txtGetDLLinfo.TabIndex = 1
        Me.txtGetDLLinfo.ReadOnly = True
        '
        'btnGetHIDinfo
        '
        Me.btnGetHIDinfo.Location = New System.Drawing.Point(8, 48)
        Me.btnGetHIDinfo.Name = "btnGetHIDinfo"
        Me.btnGetHIDinfo.Size = New System.Drawing.Size(70, 23)
        Me.btnGetHIDinfo.TabIndex = 2
        Me.btnGetHIDinfo.Text = "HID Info"
        Me.btnGetHIDinfo.UseVisualStyleBackColor = True
        '
        'txtGetHIDinfo
        '
        Me.txtGetHIDinfo.Location = New System.Drawing.Point(84, 50)
        Me.txtGetHIDinfo.Name = "txtGetHIDinfo"
        Me.txtGetHIDinfo.Size = New System.Drawing.Size(230, 20)
        Me.txtGetHIDinfo.TabIndex = 3
        Me.txtGetHIDinfo.ReadOnly = True
        '
        'btnClearHIDinfo
        '
        Me.btnClearHIDinfo.Location = New System.Drawing.Point(320, 33)
        Me.btnClearHIDinfo.Name = "btnClearHIDinfo"
        Me.btnClearHIDinfo.Size = New System.Drawing.Size(62, 23)
        Me.btnClearHIDinfo.TabIndex = 4
        Me.btnClearHIDinfo.Text = "Clear"
        Me.btnClearHIDinfo.UseVisualStyleBackColor = True
        '
        'gBoxSearch
        '
        Me.gBoxSearch.Controls.Add(Me.txtSearchBit)
        Me.gBoxSearch.Controls.Add(Me.btnSearchReg)
        Me.gBoxSearch.Controls.Add(Me.btnSearchBit)
        Me.gBoxSearch.Location = New System.Drawing.Point(826, 470)
        Me.gBoxSearch.Name = "gBoxSearch"
        Me.gBoxSearch.Size = New System.Drawing.Size(150, 80)
        Me.gBoxSearch.TabIndex = 12
        Me.gBoxSearch.TabStop = False
        Me.gBoxSearch.Text = "Search"
        '
        'txtSearchBit
        '
        Me.txtSearchBit.Location = New System.Drawing.Point(8, 20)
        Me.txtSearchBit.Name = "txtSearchBit"
        Me.txtSearchBit.Size = New System.Drawing.Size(134, 20)
        Me.txtSearchBit.TabIndex = 0
        '
        'btnSearchReg
        '
        Me.btnSearchReg.Location = New System.Drawing.Point(6, 48)
        Me.btnSearchReg.Name = "btnSearchReg"
        Me.btnSearchReg.Size = New System.Drawing.Size(68, 23)
        Me.btnSearchReg.TabIndex = 1
        Me.btnSearchReg.Text = "Search Reg"
        Me.btnSearchReg.UseVisualStyleBackColor = True
        '
        'btnSearchBit
        '
        Me.btnSearchBit.Location = New System.Drawing.Point(76, 48)
        Me.btnSearchBit.Name = "btnSearchBit"
        Me.btnSearchBit.Size = New System.Drawing.Size(68, 23)
        Me.btnSearchBit.TabIndex = 2
        Me.btnSearchBit.Text = "Search Bit"
        Me.btnSearchBit.UseVisualStyleBackColor = True
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Label52)
        Me.GroupBox58.Controls.Add(Me.Label81)
        Me.GroupBox58.Controls.Add(Me.Label82)
        Me.GroupBox58.Controls.Add(Me.Label83)
        Me.GroupBox58.Controls.Add(Me.Label84)
        Me.GroupBox58.Controls.Add(Me.Label85)
        Me.GroupBox58.Controls.Add(Me.Label86)
        Me.GroupBox58.Controls.Add(Me.Label87)
        Me.GroupBox58.Controls.Add(Me.Label88)
        Me.GroupBox58.Controls.Add(Me.Label89)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one7)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one6)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one5)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one4)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one3)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one2)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one1)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one0)
        Me.GroupBox58.Controls.Add(Me.Label48)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two7)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two6)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two5)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two4)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two3)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two2)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two1)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two0)
        Me.GroupBox58.Controls.Add(Me.Label53)
        Me.GroupBox58.Controls.Add(Me.Label54)
        Me.GroupBox58.Controls.Add(Me.Label74)
        Me.GroupBox58.Controls.Add(Me.Label75)
        Me.GroupBox58.Controls.Add(Me.Label76)
        Me.GroupBox58.Controls.Add(Me.Label77)
        Me.GroupBox58.Controls.Add(Me.btnWriteGPIO)
        Me.GroupBox58.Controls.Add(Me.btnReadGPIO)
        Me.GroupBox58.Location = New System.Drawing.Point(12, 556)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(380, 155)
        Me.GroupBox58.TabIndex = 13
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "GPIO"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(8, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(20, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Bit"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(70, 20)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(13, 13)
        Me.Label81.TabIndex = 1
        Me.Label81.Text = "7"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(96, 20)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(13, 13)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "6"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(122, 20)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(13, 13)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "5"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(148, 20)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(13, 13)
        Me.Label84.TabIndex = 4
        Me.Label84.Text = "4"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(174, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(13, 13)
        Me.Label85.TabIndex = 5
        Me.Label85.Text = "3"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(200, 20)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(13, 13)
        Me.Label86.TabIndex = 6
        Me.Label86.Text = "2"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(226, 20)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(13, 13)
        Me.Label87.TabIndex = 7
        Me.Label87.Text = "1"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(252, 20)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(13, 13)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "0"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(8, 44)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(39, 13)
        Me.Label89.TabIndex = 9
        Me.Label89.Text = "Port 1"
        '
        'chkGPIOport_one7
        '
        Me.chkGPIOport_one7.Location = New System.Drawing.Point(68, 41)
        Me.chkGPIOport_one7.Name = "chkGPIOport_one7"
        Me.chkGPIOport_one7.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one7.TabIndex = 10
        Me.chkGPIOport_one7.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one6
        '
        Me.chkGPIOport_one6.Location = New System.Drawing.Point(94, 41)
        Me.chkGPIOport_one6.Name = "chkGPIOport_one6"
        Me.chkGPIOport_one6.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one6.TabIndex = 11
        Me.chkGPIOport_one6.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one5
        '
        Me.chkGPIOport_one5.Location = New System.Drawing.Point(120, 41)
        Me.chkGPIOport_one5.Name = "chkGPIOport_one5"
        Me.chkGPIOport_one5.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one5.TabIndex = 12
        Me.chkGPIOport_one5.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one4
        '
        Me.chkGPIOport_one4.Location = New System.Drawing.Point(146, 41)
        Me.chkGPIOport_one4.Name = "chkGPIOport_one4"
        Me.chkGPIOport_one4.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one4.TabIndex = 13
        Me.chkGPIOport_one4.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one3
        '
        Me.chkGPIOport_one3.Location = New System.Drawing.Point(172, 41)
        Me.chkGPIOport_one3.Name = "chkGPIOport_one3"
        Me.chkGPIOport_one3.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one3.TabIndex = 14
        Me.chkGPIOport_one3.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one2
        '
        Me.chkGPIOport_one2.Location = New System.Drawing.Point(198, 41)
        Me.chkGPIOport_one2.Name = "chkGPIOport_one2"
        Me.chkGPIOport_one2.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one2.TabIndex = 15
        Me.chkGPIOport_one2.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one1
        '
        Me.chkGPIOport_one1.Location = New System.Drawing.Point(224, 41)
        Me.chkGPIOport_one1.Name = "chkGPIOport_one1"
        Me.chkGPIOport_one1.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one1.TabIndex = 16
        Me.chkGPIOport_one1.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one0
        '
        Me.chkGPIOport_one0.Location = New System.Drawing.Point(250, 41)
        Me.chkGPIOport_one0.Name = "chkGPIOport_one0"
        Me.chkGPIOport_one0.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_one0.TabIndex = 17
        Me.chkGPIOport_one0.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 70)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 13)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "Port 2"
        '
        'chkGPIOport_two7
        '
        Me.chkGPIOport_two7.Location = New System.Drawing.Point(68, 67)
        Me.chkGPIOport_two7.Name = "chkGPIOport_two7"
        Me.chkGPIOport_two7.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two7.TabIndex = 19
        Me.chkGPIOport_two7.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two6
        '
        Me.chkGPIOport_two6.Location = New System.Drawing.Point(94, 67)
        Me.chkGPIOport_two6.Name = "chkGPIOport_two6"
        Me.chkGPIOport_two6.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two6.TabIndex = 20
        Me.chkGPIOport_two6.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two5
        '
        Me.chkGPIOport_two5.Location = New System.Drawing.Point(120, 67)
        Me.chkGPIOport_two5.Name = "chkGPIOport_two5"
        Me.chkGPIOport_two5.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two5.TabIndex = 21
        Me.chkGPIOport_two5.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two4
        '
        Me.chkGPIOport_two4.Location = New System.Drawing.Point(146, 67)
        Me.chkGPIOport_two4.Name = "chkGPIOport_two4"
        Me.chkGPIOport_two4.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two4.TabIndex = 22
        Me.chkGPIOport_two4.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two3
        '
        Me.chkGPIOport_two3.Location = New System.Drawing.Point(172, 67)
        Me.chkGPIOport_two3.Name = "chkGPIOport_two3"
        Me.chkGPIOport_two3.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two3.TabIndex = 23
        Me.chkGPIOport_two3.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two2
        '
        Me.chkGPIOport_two2.Location = New System.Drawing.Point(198, 67)
        Me.chkGPIOport_two2.Name = "chkGPIOport_two2"
        Me.chkGPIOport_two2.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two2.TabIndex = 24
        Me.chkGPIOport_two2.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two1
        '
        Me.chkGPIOport_two1.Location = New System.Drawing.Point(224, 67)
        Me.chkGPIOport_two1.Name = "chkGPIOport_two1"
        Me.chkGPIOport_two1.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two1.TabIndex = 25
        Me.chkGPIOport_two1.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two0
        '
        Me.chkGPIOport_two0.Location = New System.Drawing.Point(250, 67)
        Me.chkGPIOport_two0.Name = "chkGPIOport_two0"
        Me.chkGPIOport_two0.Size = New System.Drawing.Size(18, 20)
        Me.chkGPIOport_two0.TabIndex = 26
        Me.chkGPIOport_two0.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(62, 92)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(20, 13)
        Me.Label53.TabIndex = 27
        Me.Label53.Text = "MSB"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(244, 92)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(20, 13)
        Me.Label54.TabIndex = 28
        Me.Label54.Text = "LSB"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(286, 44)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(33, 13)
        Me.Label74.TabIndex = 29
        Me.Label74.Text = "GPIO1"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(286, 70)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(33, 13)
        Me.Label75.TabIndex = 30
        Me.Label75.Text = "GPIO2"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(200, 117)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(113, 13)
        Me.Label76.TabIndex = 31
        Me.Label76.Text = "Checked = 1 (high)"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(200, 133)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(119, 13)
        Me.Label77.TabIndex = 32
        Me.Label77.Text = "Unchecked = 0 (low)"
        '
        'btnWriteGPIO
        '
        Me.btnWriteGPIO.Location = New System.Drawing.Point(8, 116)
        Me.btnWriteGPIO.Name = "btnWriteGPIO"
        Me.btnWriteGPIO.Size = New System.Drawing.Size(90, 25)
        Me.btnWriteGPIO.TabIndex = 33
        Me.btnWriteGPIO.Text = "Write GPIO"
        Me.btnWriteGPIO.UseVisualStyleBackColor = True
        '
        'btnReadGPIO
        '
        Me.btnReadGPIO.Location = New System.Drawing.Point(104, 116)
        Me.btnReadGPIO.Name = "btnReadGPIO"
        Me.btnReadGPIO.Size = New System.Drawing.Size(90, 25)
        Me.btnReadGPIO.TabIndex = 34
        Me.btnReadGPIO.Text = "Read GPIO"
        Me.btnReadGPIO.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtWPaddr)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtSlaveAddr)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.txtTotalReg)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.txtRegSize)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtPARTNUM)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtREV)
        Me.GroupBox3.Location = New System.Drawing.Point(398, 556)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(280, 110)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Device Info"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "WP addr"
        '
        'txtWPaddr
        '
        Me.txtWPaddr.Location = New System.Drawing.Point(70, 20)
        Me.txtWPaddr.Name = "txtWPaddr"
        Me.txtWPaddr.Size = New System.Drawing.Size(64, 20)
        Me.txtWPaddr.TabIndex = 1
        Me.txtWPaddr.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Slave addr"
        '
        'txtSlaveAddr
        '
        Me.txtSlaveAddr.Location = New System.Drawing.Point(206, 20)
        Me.txtSlaveAddr.Name = "txtSlaveAddr"
        Me.txtSlaveAddr.Size = New System.Drawing.Size(64, 20)
        Me.txtSlaveAddr.TabIndex = 3
        Me.txtSlaveAddr.ReadOnly = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 51)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(57, 13)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "Total Reg"
        '
        'txtTotalReg
        '
        Me.txtTotalReg.Location = New System.Drawing.Point(70, 48)
        Me.txtTotalReg.Name = "txtTotalReg"
        Me.txtTotalReg.Size = New System.Drawing.Size(64, 20)
        Me.txtTotalReg.TabIndex = 5
        Me.txtTotalReg.ReadOnly = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(144, 51)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 13)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "Reg Size"
        '
        'txtRegSize
        '
        Me.txtRegSize.Location = New System.Drawing.Point(206, 48)
        Me.txtRegSize.Name = "txtRegSize"
        Me.txtRegSize.Size = New System.Drawing.Size(64, 20)
        Me.txtRegSize.TabIndex = 7
        Me.txtRegSize.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Part"
        '
        'txtPARTNUM
        '
        Me.txtPARTNUM.Location = New System.Drawing.Point(70, 76)
        Me.txtPARTNUM.Name = "txtPARTNUM"
        Me.txtPARTNUM.Size = New System.Drawing.Size(64, 20)
        Me.txtPARTNUM.TabIndex = 9
        Me.txtPARTNUM.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(144, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Rev"
        '
        'txtREV
        '
        Me.txtREV.Location = New System.Drawing.Point(206, 76)
        Me.txtREV.Name = "txtREV"
        Me.txtREV.Size = New System.Drawing.Size(64, 20)
        Me.txtREV.TabIndex = 11
        Me.txtREV.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label160)
        Me.GroupBox4.Controls.Add(Me.Label158)
        Me.GroupBox4.Controls.Add(Me.txtUpDnBBdelay)
        Me.GroupBox4.Controls.Add(Me.Label159)
        Me.GroupBox4.Controls.Add(Me.txtUpDnBBcount)
        Me.GroupBox4.Controls.Add(Me.btnBBstart)
        Me.GroupBox4.Controls.Add(Me.btnBBcancel)
        Me.GroupBox4.Location = New System.Drawing.Point(684, 556)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(288, 110)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pulse Train"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(8, 20)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(144, 13)
        Me.Label160.TabIndex = 0
        Me.Label160.Text = "GPIO1 bit 2 pulse train"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(8, 47)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(64, 13)
        Me.Label158.TabIndex = 1
        Me.Label158.Text = "Delay (ms)"
        '
        'txtUpDnBBdelay
        '
        Me.txtUpDnBBdelay.Location = New System.Drawing.Point(80, 44)
        Me.txtUpDnBBdelay.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtUpDnBBdelay.Name = "txtUpDnBBdelay"
        Me.txtUpDnBBdelay.Size = New System.Drawing.Size(70, 20)
        Me.txtUpDnBBdelay.TabIndex = 2
        Me.txtUpDnBBdelay.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(8, 75)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(33, 13)
        Me.Label159.TabIndex = 3
        Me.Label159.Text = "Count"
        '
        'txtUpDnBBcount
        '
        Me.txtUpDnBBcount.Location = New System.Drawing.Point(80, 72)
        Me.txtUpDnBBcount.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtUpDnBBcount.Name = "txtUpDnBBcount"
        Me.txtUpDnBBcount.Size = New System.Drawing.Size(70, 20)
        Me.txtUpDnBBcount.TabIndex = 4
        Me.txtUpDnBBcount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'btnBBstart
        '
        Me.btnBBstart.Location = New System.Drawing.Point(170, 42)
        Me.btnBBstart.Name = "btnBBstart"
        Me.btnBBstart.Size = New System.Drawing.Size(80, 23)
        Me.btnBBstart.TabIndex = 5
        Me.btnBBstart.Text = "Start"
        Me.btnBBstart.UseVisualStyleBackColor = True
        '
        'btnBBcancel
        '
        Me.btnBBcancel.Location = New System.Drawing.Point(170, 70)
        Me.btnBBcancel.Name = "btnBBcancel"
        Me.btnBBcancel.Size = New System.Drawing.Size(80, 23)
        Me.btnBBcancel.TabIndex = 6
        Me.btnBBcancel.Text = "Cancel"
        Me.btnBBcancel.UseVisualStyleBackColor = True
        '
        'frmExtras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(984, 721)
        Me.Controls.Add(Me.tabBank)
        Me.Controls.Add(Me.READALLOTP)
        Me.Controls.Add(Me.WRITEALLOTP)
        Me.Controls.Add(Me.WRITEOTPCRC)
        Me.Controls.Add(Me.btnAllTrim0)
        Me.Controls.Add(Me.btnAllTrim1)
        Me.Controls.Add(Me.btnSetAllBit14)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.GroupBox27)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gBoxSearch)
        Me.Controls.Add(Me.GroupBox58)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmExtras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmExtras"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabBank.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.manualbox.ResumeLayout(False)
        Me.manualbox.PerformLayout()
        Me.gboxIOPAGE.ResumeLayout(False)
        Me.gboxIOPAGE.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.pnlSPIconfig.ResumeLayout(False)
        Me.pnlSPIconfig.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.gBoxSearch.ResumeLayout(False)
        Me.gBoxSearch.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.txtUpDnManualAddr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpDnManualMSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpDnManualLSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpDnBBdelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpDnBBcount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
