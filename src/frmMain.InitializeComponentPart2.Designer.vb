Imports isilhid

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        GroupBox5.Controls.Add(Me.Label37)
        GroupBox5.Controls.Add(Me.CONVCFG32)
        GroupBox5.Controls.Add(Me.Label38)
        GroupBox5.Controls.Add(Me.CONVCFG54)
        GroupBox5.Controls.Add(Me.GroupBox9)
        GroupBox5.Controls.Add(Me.WriteReg18)
        GroupBox5.Location = New System.Drawing.Point(744, 15)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(533, 157)
        GroupBox5.TabIndex = 130
        GroupBox5.TabStop = False
        GroupBox5.Text = "CONV CFG (Reg 0x12)"
        ToolTip1.SetToolTip(GroupBox5, "CONV CFG (Reg 0x12)")
        CONVCFG0.AutoSize = True
        CONVCFG0.Location = New System.Drawing.Point(306, 105)
        CONVCFG0.Name = "CONVCFG0"
        CONVCFG0.Size = New System.Drawing.Size(77, 13)
        CONVCFG0.TabIndex = 140
        CONVCFG0.Text = "CTRL Type [0]"
        CONVCFG0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        CONVCFG80.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CONVCFG80.FormattingEnabled = True
        CONVCFG80.Location = New System.Drawing.Point(306, 124)
        CONVCFG80.Name = "CONVCFG80"
        CONVCFG80.Size = New System.Drawing.Size(125, 21)
        CONVCFG80.TabIndex = 139
        GroupBox11.Controls.Add(Me.CONVCFG10)
        GroupBox11.Controls.Add(Me.CONVCFG11)
        GroupBox11.Location = New System.Drawing.Point(302, 29)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New System.Drawing.Size(134, 61)
        GroupBox11.TabIndex = 138
        GroupBox11.TabStop = False
        GroupBox11.Text = "FCTRL EN [1]"
        CONVCFG10.AutoSize = True
        CONVCFG10.Location = New System.Drawing.Point(4, 38)
        CONVCFG10.Name = "CONVCFG10"
        CONVCFG10.Size = New System.Drawing.Size(85, 17)
        CONVCFG10.TabIndex = 5
        CONVCFG10.Text = "Variable Fsw"
        CONVCFG10.UseVisualStyleBackColor = True
        CONVCFG11.AutoSize = True
        CONVCFG11.Location = New System.Drawing.Point(4, 19)
        CONVCFG11.Name = "CONVCFG11"
        CONVCFG11.Size = New System.Drawing.Size(65, 17)
        CONVCFG11.TabIndex = 4
        CONVCFG11.Text = "FLL Fsw"
        CONVCFG11.UseVisualStyleBackColor = True
        GroupBox10.Controls.Add(Me.CONVCFG60)
        GroupBox10.Controls.Add(Me.CONVCFG61)
        GroupBox10.Location = New System.Drawing.Point(156, 29)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Size = New System.Drawing.Size(134, 61)
        GroupBox10.TabIndex = 137
        GroupBox10.TabStop = False
        GroupBox10.Text = "DSCHG [6]"
        CONVCFG60.AutoSize = True
        CONVCFG60.Location = New System.Drawing.Point(4, 38)
        CONVCFG60.Name = "CONVCFG60"
        CONVCFG60.Size = New System.Drawing.Size(127, 17)
        CONVCFG60.TabIndex = 5
        CONVCFG60.TabStop = True
        CONVCFG60.Text = "Soft DSCHG disabled"
        CONVCFG60.UseVisualStyleBackColor = True
        CONVCFG61.AutoSize = True
        CONVCFG61.Location = New System.Drawing.Point(4, 19)
        CONVCFG61.Name = "CONVCFG61"
        CONVCFG61.Size = New System.Drawing.Size(126, 17)
        CONVCFG61.TabIndex = 4
        CONVCFG61.TabStop = True
        CONVCFG61.Text = "Soft DSCHG enabled"
        CONVCFG61.UseVisualStyleBackColor = True
        ReadReg18.Location = New System.Drawing.Point(451, 96)
        ReadReg18.Name = "ReadReg18"
        ReadReg18.Size = New System.Drawing.Size(68, 26)
        ReadReg18.TabIndex = 136
        ReadReg18.Text = "Read Reg"
        ReadReg18.UseVisualStyleBackColor = True
        Label37.AutoSize = True
        Label37.Location = New System.Drawing.Point(160, 105)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(69, 13)
        Label37.TabIndex = 135
        Label37.Text = "FMODE [3:2]"
        Label37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        CONVCFG32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CONVCFG32.FormattingEnabled = True
        CONVCFG32.Location = New System.Drawing.Point(159, 124)
        CONVCFG32.Name = "CONVCFG32"
        CONVCFG32.Size = New System.Drawing.Size(125, 21)
        CONVCFG32.TabIndex = 134
        Label38.AutoSize = True
        Label38.Location = New System.Drawing.Point(12, 105)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(82, 13)
        Label38.TabIndex = 133
        Label38.Text = "DVSRATE [5:4]"
        Label38.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        CONVCFG54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CONVCFG54.FormattingEnabled = True
        CONVCFG54.Location = New System.Drawing.Point(10, 124)
        CONVCFG54.Name = "CONVCFG54"
        CONVCFG54.Size = New System.Drawing.Size(125, 21)
        CONVCFG54.TabIndex = 132
        GroupBox9.Controls.Add(Me.CONVCFG70)
        GroupBox9.Controls.Add(Me.CONVCFG71)
        GroupBox9.Location = New System.Drawing.Point(10, 29)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New System.Drawing.Size(134, 61)
        GroupBox9.TabIndex = 131
        GroupBox9.TabStop = False
        GroupBox9.Text = "Soft Start EN_AND [7]"
        CONVCFG70.AutoSize = True
        CONVCFG70.Location = New System.Drawing.Point(4, 38)
        CONVCFG70.Name = "CONVCFG70"
        CONVCFG70.Size = New System.Drawing.Size(99, 17)
        CONVCFG70.TabIndex = 5
        CONVCFG70.TabStop = True
        CONVCFG70.Text = "Soft Start inhibit"
        CONVCFG70.UseVisualStyleBackColor = True
        CONVCFG71.AutoSize = True
        CONVCFG71.Location = New System.Drawing.Point(4, 19)
        CONVCFG71.Name = "CONVCFG71"
        CONVCFG71.Size = New System.Drawing.Size(110, 17)
        CONVCFG71.TabIndex = 4
        CONVCFG71.TabStop = True
        CONVCFG71.Text = "Soft Start enabled"
        CONVCFG71.UseVisualStyleBackColor = True
        WriteReg18.Location = New System.Drawing.Point(451, 41)
        WriteReg18.Name = "WriteReg18"
        WriteReg18.Size = New System.Drawing.Size(68, 26)
        WriteReg18.TabIndex = 2
        WriteReg18.Text = "Write Reg"
        WriteReg18.UseVisualStyleBackColor = True
        gboxVCOM0.Controls.Add(Me.GroupBox4)
        gboxVCOM0.Controls.Add(Me.lblVCOMout0)
        gboxVCOM0.Controls.Add(Me.Label67)
        gboxVCOM0.Controls.Add(Me.WriteReg17)
        gboxVCOM0.Controls.Add(Me.ReadReg17)
        gboxVCOM0.Location = New System.Drawing.Point(223, 15)
        gboxVCOM0.Name = "gboxVCOM0"
        gboxVCOM0.Size = New System.Drawing.Size(495, 157)
        gboxVCOM0.TabIndex = 120
        gboxVCOM0.TabStop = False
        gboxVCOM0.Text = "VSET (Reg 0x11)"
        GroupBox4.Controls.Add(Me.Label107)
        GroupBox4.Controls.Add(Me.Label40)
        GroupBox4.Controls.Add(Me.Label39)
        GroupBox4.Controls.Add(Me.Label36)
        GroupBox4.Controls.Add(Me.vset_hex_0)
        GroupBox4.Controls.Add(Me.Label35)
        GroupBox4.Controls.Add(Me.vset_dec_0)
        GroupBox4.Controls.Add(Me.Label148)
        GroupBox4.Controls.Add(Me.Reg14_19_4_0_0)
        GroupBox4.Controls.Add(Me.Reg14_19_VOUT_0)
        GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        GroupBox4.Location = New System.Drawing.Point(16, 22)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(377, 128)
        GroupBox4.TabIndex = 146
        GroupBox4.TabStop = False
        GroupBox4.Text = "VSET Control"
        Label107.AutoSize = True
        Label107.Location = New System.Drawing.Point(4, 111)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(268, 13)
        Label107.TabIndex = 93
        Label107.Text = "Note: follow datasheet specified VOUT operating range"
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(347, 66)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(27, 13)
        Label40.TabIndex = 92
        Label40.Text = "Max"
        Label39.AutoSize = True
        Label39.Location = New System.Drawing.Point(9, 66)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(24, 13)
        Label39.TabIndex = 91
        Label39.Text = "Min"
        Label36.AutoSize = True
        Label36.BackColor = System.Drawing.SystemColors.ControlLightLight
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.Location = New System.Drawing.Point(199, 85)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(34, 16)
        Label36.TabIndex = 90
        Label36.Text = "HEX"
        vset_hex_0.Location = New System.Drawing.Point(156, 83)
        vset_hex_0.Name = "vset_hex_0"
        vset_hex_0.ReadOnly = True
        vset_hex_0.Size = New System.Drawing.Size(41, 20)
        vset_hex_0.TabIndex = 89
        Label35.AutoSize = True
        Label35.BackColor = System.Drawing.SystemColors.ControlLightLight
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.Location = New System.Drawing.Point(110, 85)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(35, 16)
        Label35.TabIndex = 88
        Label35.Text = "DEC"
        vset_dec_0.Location = New System.Drawing.Point(68, 83)
        vset_dec_0.Name = "vset_dec_0"
        vset_dec_0.ReadOnly = True
        vset_dec_0.Size = New System.Drawing.Size(41, 20)
        vset_dec_0.TabIndex = 87
        Label148.AutoSize = True
        Label148.BackColor = System.Drawing.SystemColors.ControlLightLight
        Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label148.Location = New System.Drawing.Point(287, 85)
        Label148.Name = "Label148"
        Label148.Size = New System.Drawing.Size(16, 16)
        Label148.TabIndex = 86
        Label148.Text = "V"
        Reg14_19_4_0_0.LargeChange = 16
        Reg14_19_4_0_0.Location = New System.Drawing.Point(6, 34)
        Reg14_19_4_0_0.Maximum = 255
        Reg14_19_4_0_0.Name = "Reg14_19_4_0_0"
        Reg14_19_4_0_0.Size = New System.Drawing.Size(365, 45)
        Reg14_19_4_0_0.TabIndex = 84
        ToolTip1.SetToolTip(Reg14_19_4_0_0, "Slide the trackbar to set voltage..")
        Reg14_19_VOUT_0.Location = New System.Drawing.Point(244, 83)
        Reg14_19_VOUT_0.Name = "Reg14_19_VOUT_0"
        Reg14_19_VOUT_0.ReadOnly = True
        Reg14_19_VOUT_0.Size = New System.Drawing.Size(41, 20)
        Reg14_19_VOUT_0.TabIndex = 85
        lblVCOMout0.AutoSize = True
        lblVCOMout0.Location = New System.Drawing.Point(8, 185)
        lblVCOMout0.Name = "lblVCOMout0"
        lblVCOMout0.Size = New System.Drawing.Size(51, 13)
        lblVCOMout0.TabIndex = 125
        lblVCOMout0.Text = "VSET (V)"
        lblVCOMout0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.AutoSize = True
        Label67.Location = New System.Drawing.Point(5, 210)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(57, 13)
        Label67.TabIndex = 122
        Label67.Text = "DAC Code"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        WriteReg17.Location = New System.Drawing.Point(410, 41)
        WriteReg17.Name = "WriteReg17"
        WriteReg17.Size = New System.Drawing.Size(68, 26)
        WriteReg17.TabIndex = 90
        WriteReg17.Text = "Write Reg"
        WriteReg17.UseVisualStyleBackColor = True
        ReadReg17.Location = New System.Drawing.Point(410, 96)
        ReadReg17.Name = "ReadReg17"
        ReadReg17.Size = New System.Drawing.Size(68, 26)
        ReadReg17.TabIndex = 87
        ReadReg17.Text = "Read Reg"
        ReadReg17.UseVisualStyleBackColor = True
        TabPage20.Controls.Add(Me.GroupBox13)
        TabPage20.Controls.Add(Me.Groupbox_OTP)
        TabPage20.Controls.Add(Me.GroupBox_MSC_config_1)
        TabPage20.Controls.Add(Me.GroupBox_DBG_DATA_1)
        TabPage20.Controls.Add(Me.GroupBox1_DBG_op)
        TabPage20.Location = New System.Drawing.Point(4, 22)
        TabPage20.Name = "TabPage20"
        TabPage20.Size = New System.Drawing.Size(1288, 337)
        TabPage20.TabIndex = 12
        TabPage20.Text = "OTP"
        TabPage20.UseVisualStyleBackColor = True
        GroupBox13.Controls.Add(Me.Label42)
        GroupBox13.Controls.Add(Me.CFGI2CregTB14_0)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_0)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_1)
        GroupBox13.Controls.Add(Me.WriteReg20)
        GroupBox13.Controls.Add(Me.ReadReg20)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_2)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_7)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_6)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_3)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_5)
        GroupBox13.Controls.Add(Me.CFGI2Creg14_4)
        GroupBox13.Controls.Add(Me.Label44)
        GroupBox13.Controls.Add(Me.Label45)
        GroupBox13.Controls.Add(Me.Label46)
        GroupBox13.Controls.Add(Me.Label47)
        GroupBox13.Controls.Add(Me.Label48)
        GroupBox13.Controls.Add(Me.Label49)
        GroupBox13.Controls.Add(Me.Label50)
        GroupBox13.Controls.Add(Me.Label51)
        GroupBox13.Location = New System.Drawing.Point(1047, 177)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Size = New System.Drawing.Size(230, 144)
        GroupBox13.TabIndex = 132
        GroupBox13.TabStop = False
        GroupBox13.Text = "CFG I2C (Reg 0x14)"
        Label42.AutoSize = True
        Label42.Location = New System.Drawing.Point(8, 75)
        Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(97, 13)
        Label42.TabIndex = 96
        Label42.Text = "7bit addr HEX (7:1)"
        CFGI2CregTB14_0.Location = New System.Drawing.Point(110, 75)
        CFGI2CregTB14_0.Name = "CFGI2CregTB14_0"
        CFGI2CregTB14_0.ReadOnly = True
        CFGI2CregTB14_0.Size = New System.Drawing.Size(51, 20)
        CFGI2CregTB14_0.TabIndex = 1
        CFGI2Creg14_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_0.Location = New System.Drawing.Point(190, 20)
        CFGI2Creg14_0.Name = "CFGI2Creg14_0"
        CFGI2Creg14_0.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_0.TabIndex = 153
        CFGI2Creg14_0.Text = "0"
        CFGI2Creg14_0.UseVisualStyleBackColor = True
        CFGI2Creg14_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_1.Location = New System.Drawing.Point(164, 20)
        CFGI2Creg14_1.Name = "CFGI2Creg14_1"
        CFGI2Creg14_1.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_1.TabIndex = 152
        CFGI2Creg14_1.Text = "0"
        CFGI2Creg14_1.UseVisualStyleBackColor = True
        WriteReg20.Location = New System.Drawing.Point(109, 100)
        WriteReg20.Name = "WriteReg20"
        WriteReg20.Size = New System.Drawing.Size(52, 23)
        WriteReg20.TabIndex = 97
        WriteReg20.Text = "Write"
        WriteReg20.UseVisualStyleBackColor = True
        ReadReg20.Location = New System.Drawing.Point(10, 99)
        ReadReg20.Name = "ReadReg20"
        ReadReg20.Size = New System.Drawing.Size(52, 23)
        ReadReg20.TabIndex = 2
        ReadReg20.Text = "Read"
        ReadReg20.UseVisualStyleBackColor = True
        CFGI2Creg14_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_2.Location = New System.Drawing.Point(138, 20)
        CFGI2Creg14_2.Name = "CFGI2Creg14_2"
        CFGI2Creg14_2.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_2.TabIndex = 151
        CFGI2Creg14_2.Text = "0"
        CFGI2Creg14_2.UseVisualStyleBackColor = True
        CFGI2Creg14_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_7.Location = New System.Drawing.Point(7, 20)
        CFGI2Creg14_7.Name = "CFGI2Creg14_7"
        CFGI2Creg14_7.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_7.TabIndex = 146
        CFGI2Creg14_7.Text = "0"
        CFGI2Creg14_7.UseVisualStyleBackColor = True
        CFGI2Creg14_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_6.Location = New System.Drawing.Point(33, 20)
        CFGI2Creg14_6.Name = "CFGI2Creg14_6"
        CFGI2Creg14_6.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_6.TabIndex = 147
        CFGI2Creg14_6.Text = "0"
        CFGI2Creg14_6.UseVisualStyleBackColor = True
        CFGI2Creg14_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_3.Location = New System.Drawing.Point(112, 20)
        CFGI2Creg14_3.Name = "CFGI2Creg14_3"
        CFGI2Creg14_3.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_3.TabIndex = 150
        CFGI2Creg14_3.Text = "0"
        CFGI2Creg14_3.UseVisualStyleBackColor = True
        CFGI2Creg14_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_5.Location = New System.Drawing.Point(59, 20)
        CFGI2Creg14_5.Name = "CFGI2Creg14_5"
        CFGI2Creg14_5.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_5.TabIndex = 148
        CFGI2Creg14_5.Text = "0"
        CFGI2Creg14_5.UseVisualStyleBackColor = True
        CFGI2Creg14_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CFGI2Creg14_4.Location = New System.Drawing.Point(86, 20)
        CFGI2Creg14_4.Name = "CFGI2Creg14_4"
        CFGI2Creg14_4.Size = New System.Drawing.Size(19, 20)
        CFGI2Creg14_4.TabIndex = 149
        CFGI2Creg14_4.Text = "0"
        CFGI2Creg14_4.UseVisualStyleBackColor = True
        Label44.AutoSize = True
        Label44.Location = New System.Drawing.Point(189, 46)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(19, 13)
        Label44.TabIndex = 103
        Label44.Text = "b0"
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(10, 46)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(19, 13)
        Label45.TabIndex = 96
        Label45.Text = "b7"
        Label46.AutoSize = True
        Label46.Location = New System.Drawing.Point(164, 46)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(19, 13)
        Label46.TabIndex = 102
        Label46.Text = "b1"
        Label47.AutoSize = True
        Label47.Location = New System.Drawing.Point(36, 46)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(19, 13)
        Label47.TabIndex = 97
        Label47.Text = "b6"
        Label48.AutoSize = True
        Label48.Location = New System.Drawing.Point(138, 46)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(19, 13)
        Label48.TabIndex = 101
        Label48.Text = "b2"
        Label49.AutoSize = True
        Label49.Location = New System.Drawing.Point(62, 46)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(19, 13)
        Label49.TabIndex = 98
        Label49.Text = "b5"
        Label50.AutoSize = True
        Label50.Location = New System.Drawing.Point(112, 46)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(19, 13)
        Label50.TabIndex = 100
        Label50.Text = "b3"
        Label51.AutoSize = True
        Label51.Location = New System.Drawing.Point(87, 46)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(19, 13)
        Label51.TabIndex = 99
        Label51.Text = "b4"
        Groupbox_OTP.Controls.Add(Me.GroupBox8)
        Groupbox_OTP.Controls.Add(Me.GroupBox7)
        Groupbox_OTP.Controls.Add(Me.GroupBox2)
        Groupbox_OTP.Controls.Add(Me.GroupBox35)
        Groupbox_OTP.Controls.Add(Me.GroupBox33)
        Groupbox_OTP.Controls.Add(Me.GroupBox24)
        Groupbox_OTP.Location = New System.Drawing.Point(10, 15)
        Groupbox_OTP.Name = "Groupbox_OTP"
        Groupbox_OTP.Size = New System.Drawing.Size(1267, 157)
        Groupbox_OTP.TabIndex = 148
        Groupbox_OTP.TabStop = False
        Groupbox_OTP.Text = "OTP_SETUP (Reg 0x06-0x0A)"
        GroupBox8.Controls.Add(Me.OTPCRCTB2)
        GroupBox8.Controls.Add(Me.Label34)
        GroupBox8.Controls.Add(Me.ReadReg16)
        GroupBox8.Controls.Add(Me.OTPCRCTB1)
        GroupBox8.Controls.Add(Me.Label32)
        GroupBox8.Location = New System.Drawing.Point(1106, 19)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New System.Drawing.Size(146, 119)
        GroupBox8.TabIndex = 139
        GroupBox8.TabStop = False
        GroupBox8.Text = "OTP HEADER (Reg 0x10)"
        OTPCRCTB2.Location = New System.Drawing.Point(69, 55)
        OTPCRCTB2.Name = "OTPCRCTB2"
        OTPCRCTB2.ReadOnly = True
        OTPCRCTB2.Size = New System.Drawing.Size(72, 20)
        OTPCRCTB2.TabIndex = 97
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(10, 55)
        Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(52, 13)
        Label34.TabIndex = 98
        Label34.Text = "(BIN)[6:0]"
        ReadReg16.Location = New System.Drawing.Point(13, 89)
        ReadReg16.Name = "ReadReg16"
        ReadReg16.Size = New System.Drawing.Size(52, 23)
        ReadReg16.TabIndex = 2
        ReadReg16.Text = "Read"
        ReadReg16.UseVisualStyleBackColor = True
        OTPCRCTB1.Location = New System.Drawing.Point(69, 26)
        OTPCRCTB1.Name = "OTPCRCTB1"
        OTPCRCTB1.ReadOnly = True
        OTPCRCTB1.Size = New System.Drawing.Size(72, 20)
        OTPCRCTB1.TabIndex = 1
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(5, 29)
        Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(56, 13)
        Label32.TabIndex = 96
        Label32.Text = "(HEX)[6:0]"
        GroupBox7.Controls.Add(Me.OTPCALCCRC2)
        GroupBox7.Controls.Add(Me.Label33)
        GroupBox7.Controls.Add(Me.ReadReg10)
        GroupBox7.Controls.Add(Me.OTPCALCCRC1)
        GroupBox7.Controls.Add(Me.Label31)
        GroupBox7.Location = New System.Drawing.Point(916, 20)
        GroupBox7.Name = "GroupBox7"
        GroupBox7.Size = New System.Drawing.Size(173, 118)
        GroupBox7.TabIndex = 138
        GroupBox7.TabStop = False
        GroupBox7.Text = "OTP CALC CRC (Reg 0x0A)"
        OTPCALCCRC2.Location = New System.Drawing.Point(90, 55)
        OTPCALCCRC2.Name = "OTPCALCCRC2"
        OTPCALCCRC2.ReadOnly = True
        OTPCALCCRC2.Size = New System.Drawing.Size(72, 20)
        OTPCALCCRC2.TabIndex = 97
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(33, 60)
        Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(52, 13)
        Label33.TabIndex = 98
        Label33.Text = "(BIN)[6:0]"
        ReadReg10.Location = New System.Drawing.Point(10, 89)
        ReadReg10.Name = "ReadReg10"
        ReadReg10.Size = New System.Drawing.Size(52, 23)
        ReadReg10.TabIndex = 2
        ReadReg10.Text = "Read"
        ReadReg10.UseVisualStyleBackColor = True
        OTPCALCCRC1.Location = New System.Drawing.Point(90, 25)
        OTPCALCCRC1.Name = "OTPCALCCRC1"
        OTPCALCCRC1.ReadOnly = True
        OTPCALCCRC1.Size = New System.Drawing.Size(72, 20)
        OTPCALCCRC1.TabIndex = 1
        Label31.AutoSize = True
        Label31.Location = New System.Drawing.Point(29, 28)
        Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(56, 13)
        Label31.TabIndex = 96
        Label31.Text = "(HEX)[6:0]"
        GroupBox2.Controls.Add(Me.Label27)
        GroupBox2.Controls.Add(Me.WriteReg8)
        GroupBox2.Controls.Add(Me.ReadReg8)
        GroupBox2.Controls.Add(Me.ComboBoxOTP2)
        GroupBox2.Controls.Add(Me.Label30)
        GroupBox2.Controls.Add(Me.ComboBoxOTP1)
        GroupBox2.Controls.Add(Me.Label23)
        GroupBox2.Controls.Add(Me.ComboBoxOTP4)
        GroupBox2.Controls.Add(Me.Label25)
        GroupBox2.Controls.Add(Me.ComboBoxOTP3)
        GroupBox2.Location = New System.Drawing.Point(418, 20)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(287, 130)
        GroupBox2.TabIndex = 137
        GroupBox2.TabStop = False
        GroupBox2.Text = "OTP RW CMD (Reg 0x08)"
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(150, 15)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(69, 13)
        Label27.TabIndex = 140
        Label27.Text = "OTP_RW [6]"
        Label27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        WriteReg8.Location = New System.Drawing.Point(182, 101)
        WriteReg8.Name = "WriteReg8"
        WriteReg8.Size = New System.Drawing.Size(52, 23)
        WriteReg8.TabIndex = 2
        WriteReg8.Text = "Write"
        WriteReg8.UseVisualStyleBackColor = True
        ReadReg8.Location = New System.Drawing.Point(32, 101)
        ReadReg8.Name = "ReadReg8"
        ReadReg8.Size = New System.Drawing.Size(52, 23)
        ReadReg8.TabIndex = 136
        ReadReg8.Text = "Read"
        ReadReg8.UseVisualStyleBackColor = True
        ComboBoxOTP2.FormattingEnabled = True
        ComboBoxOTP2.Location = New System.Drawing.Point(150, 32)
        ComboBoxOTP2.Name = "ComboBoxOTP2"
        ComboBoxOTP2.Size = New System.Drawing.Size(116, 21)
        ComboBoxOTP2.TabIndex = 139
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(9, 15)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(71, 13)
        Label30.TabIndex = 138
        Label30.Text = "OTP CMD [7]"
        Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ComboBoxOTP1.FormattingEnabled = True
        ComboBoxOTP1.Location = New System.Drawing.Point(9, 32)
        ComboBoxOTP1.Name = "ComboBoxOTP1"
        ComboBoxOTP1.Size = New System.Drawing.Size(116, 21)
        ComboBoxOTP1.TabIndex = 137
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(152, 55)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(118, 13)
        Label23.TabIndex = 135
        Label23.Text = "OTP_ADDR (HEX)[3:0]"
        Label23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ComboBoxOTP4.FormattingEnabled = True
        ComboBoxOTP4.Location = New System.Drawing.Point(152, 73)
        ComboBoxOTP4.Name = "ComboBoxOTP4"
        ComboBoxOTP4.Size = New System.Drawing.Size(116, 21)
        ComboBoxOTP4.TabIndex = 134
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(9, 55)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(96, 13)
        Label25.TabIndex = 133
        Label25.Text = "OTP RD CFG [5:4]"
        Label25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ComboBoxOTP3.FormattingEnabled = True
        ComboBoxOTP3.Location = New System.Drawing.Point(9, 73)
        ComboBoxOTP3.Name = "ComboBoxOTP3"
        ComboBoxOTP3.Size = New System.Drawing.Size(116, 21)
        ComboBoxOTP3.TabIndex = 132
        GroupBox35.Controls.Add(Me.ComboBoxOTP5)
        GroupBox35.Controls.Add(Me.WriteReg6)
        GroupBox35.Controls.Add(Me.ReadReg6)
        GroupBox35.Controls.Add(Me.Label28)
        GroupBox35.Location = New System.Drawing.Point(26, 20)
        GroupBox35.Name = "GroupBox35"
        GroupBox35.Size = New System.Drawing.Size(175, 119)
        GroupBox35.TabIndex = 132
        GroupBox35.TabStop = False
        GroupBox35.Text = "OTP WR TSETUP (Reg 0x06)"
        ComboBoxOTP5.FormattingEnabled = True
        ComboBoxOTP5.Location = New System.Drawing.Point(75, 46)
        ComboBoxOTP5.Name = "ComboBoxOTP5"
        ComboBoxOTP5.Size = New System.Drawing.Size(82, 21)
        ComboBoxOTP5.TabIndex = 135
        WriteReg6.Location = New System.Drawing.Point(90, 89)
        WriteReg6.Name = "WriteReg6"
        WriteReg6.Size = New System.Drawing.Size(52, 23)
        WriteReg6.TabIndex = 98
        WriteReg6.Text = "Write"
        WriteReg6.UseVisualStyleBackColor = True
        ReadReg6.Location = New System.Drawing.Point(9, 89)
        ReadReg6.Name = "ReadReg6"
        ReadReg6.Size = New System.Drawing.Size(52, 23)
        ReadReg6.TabIndex = 2
        ReadReg6.Text = "Read"
        ReadReg6.UseVisualStyleBackColor = True
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(5, 26)
        Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(82, 26)
        Label28.TabIndex = 96
        Label28.Text = "OTP WR TSET" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(usec)[1:0]"
        GroupBox33.Controls.Add(Me.Label29)
        GroupBox33.Controls.Add(Me.TextBoxRegOTPWRDATA)
        GroupBox33.Controls.Add(Me.Button100)
        GroupBox33.Controls.Add(Me.Button101)
        GroupBox33.Controls.Add(Me.WriteReg7)
        GroupBox33.Controls.Add(Me.ReadReg7)
        GroupBox33.Controls.Add(Me.Button102)
        GroupBox33.Controls.Add(Me.Button107)
        GroupBox33.Controls.Add(Me.Button106)
        GroupBox33.Controls.Add(Me.Button103)
        GroupBox33.Controls.Add(Me.Button105)
        GroupBox33.Controls.Add(Me.Button104)
        GroupBox33.Controls.Add(Me.Label8)
        GroupBox33.Controls.Add(Me.Label22)
        GroupBox33.Controls.Add(Me.Label9)
        GroupBox33.Controls.Add(Me.Label18)
        GroupBox33.Controls.Add(Me.Label10)
        GroupBox33.Controls.Add(Me.Label15)
        GroupBox33.Controls.Add(Me.Label11)
        GroupBox33.Controls.Add(Me.Label12)
        GroupBox33.Location = New System.Drawing.Point(224, 20)
        GroupBox33.Name = "GroupBox33"
        GroupBox33.Size = New System.Drawing.Size(175, 118)
        GroupBox33.TabIndex = 130
        GroupBox33.TabStop = False
        GroupBox33.Text = "OTP WR DATA (Reg 0x07)"
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(67, 71)
        Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(35, 13)
        Label29.TabIndex = 96
        Label29.Text = "(HEX)"
        TextBoxRegOTPWRDATA.Location = New System.Drawing.Point(109, 64)
        TextBoxRegOTPWRDATA.Name = "TextBoxRegOTPWRDATA"
        TextBoxRegOTPWRDATA.ReadOnly = True
        TextBoxRegOTPWRDATA.Size = New System.Drawing.Size(54, 20)
        TextBoxRegOTPWRDATA.TabIndex = 1
        Button100.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button100.Location = New System.Drawing.Point(143, 20)
        Button100.Name = "Button100"
        Button100.Size = New System.Drawing.Size(19, 20)
        Button100.TabIndex = 153
        Button100.Text = "0"
        Button100.UseVisualStyleBackColor = True
        Button101.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button101.Location = New System.Drawing.Point(124, 20)
        Button101.Name = "Button101"
        Button101.Size = New System.Drawing.Size(19, 20)
        Button101.TabIndex = 152
        Button101.Text = "0"
        Button101.UseVisualStyleBackColor = True
        WriteReg7.Location = New System.Drawing.Point(109, 89)
        WriteReg7.Name = "WriteReg7"
        WriteReg7.Size = New System.Drawing.Size(52, 23)
        WriteReg7.TabIndex = 97
        WriteReg7.Text = "Write"
        WriteReg7.UseVisualStyleBackColor = True
        ReadReg7.Location = New System.Drawing.Point(10, 88)
        ReadReg7.Name = "ReadReg7"
        ReadReg7.Size = New System.Drawing.Size(52, 23)
        ReadReg7.TabIndex = 2
        ReadReg7.Text = "Read"
        ReadReg7.UseVisualStyleBackColor = True
        Button102.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button102.Location = New System.Drawing.Point(104, 20)
        Button102.Name = "Button102"
        Button102.Size = New System.Drawing.Size(19, 20)
        Button102.TabIndex = 151
        Button102.Text = "0"
        Button102.UseVisualStyleBackColor = True
        Button107.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button107.Location = New System.Drawing.Point(7, 20)
        Button107.Name = "Button107"
        Button107.Size = New System.Drawing.Size(19, 20)
        Button107.TabIndex = 146
        Button107.Text = "0"
        Button107.UseVisualStyleBackColor = True
        Button106.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button106.Location = New System.Drawing.Point(26, 20)
        Button106.Name = "Button106"
        Button106.Size = New System.Drawing.Size(19, 20)
        Button106.TabIndex = 147
        Button106.Text = "0"
        Button106.UseVisualStyleBackColor = True
        Button103.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button103.Location = New System.Drawing.Point(85, 20)
        Button103.Name = "Button103"
        Button103.Size = New System.Drawing.Size(19, 20)
        Button103.TabIndex = 150
        Button103.Text = "0"
        Button103.UseVisualStyleBackColor = True
        Button105.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button105.Location = New System.Drawing.Point(46, 20)
        Button105.Name = "Button105"
        Button105.Size = New System.Drawing.Size(19, 20)
        Button105.TabIndex = 148
        Button105.Text = "0"
        Button105.UseVisualStyleBackColor = True
        Button104.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button104.Location = New System.Drawing.Point(65, 20)
        Button104.Name = "Button104"
        Button104.Size = New System.Drawing.Size(19, 20)
        Button104.TabIndex = 149
        Button104.Text = "0"
        Button104.UseVisualStyleBackColor = True
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(142, 46)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(19, 13)
        Label8.TabIndex = 103
        Label8.Text = "b0"
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(10, 46)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(19, 13)
        Label22.TabIndex = 96
        Label22.Text = "b7"
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(123, 46)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(19, 13)
        Label9.TabIndex = 102
        Label9.Text = "b1"
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(29, 46)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(19, 13)
        Label18.TabIndex = 97
        Label18.Text = "b6"
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(104, 46)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(19, 13)
        Label10.TabIndex = 101
        Label10.Text = "b2"
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(48, 46)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(19, 13)
        Label15.TabIndex = 98
        Label15.Text = "b5"
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(86, 46)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(19, 13)
        Label11.TabIndex = 100
        Label11.Text = "b3"
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(67, 46)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(19, 13)
        Label12.TabIndex = 99
        Label12.Text = "b4"
        GroupBox24.Controls.Add(Me.OTPRDDATA2)
        GroupBox24.Controls.Add(Me.Label24)
        GroupBox24.Controls.Add(Me.ReadReg9)
        GroupBox24.Controls.Add(Me.OTPRDDATA1)
        GroupBox24.Controls.Add(Me.Label26)
        GroupBox24.Location = New System.Drawing.Point(724, 20)
        GroupBox24.Name = "GroupBox24"
        GroupBox24.Size = New System.Drawing.Size(175, 119)
        GroupBox24.TabIndex = 129
        GroupBox24.TabStop = False
        GroupBox24.Text = "OTP RD DATA (Reg 0x09)"
        OTPRDDATA2.Location = New System.Drawing.Point(90, 60)
        OTPRDDATA2.Name = "OTPRDDATA2"
        OTPRDDATA2.ReadOnly = True
        OTPRDDATA2.Size = New System.Drawing.Size(72, 20)
        OTPRDDATA2.TabIndex = 98
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(33, 62)
        Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(52, 13)
        Label24.TabIndex = 97
        Label24.Text = "(BIN)[7:0]"
        ReadReg9.Location = New System.Drawing.Point(9, 89)
        ReadReg9.Name = "ReadReg9"
        ReadReg9.Size = New System.Drawing.Size(52, 23)
        ReadReg9.TabIndex = 2
        ReadReg9.Text = "Read"
        ReadReg9.UseVisualStyleBackColor = True
        OTPRDDATA1.Location = New System.Drawing.Point(90, 25)
        OTPRDDATA1.Name = "OTPRDDATA1"
        OTPRDDATA1.ReadOnly = True
        OTPRDDATA1.Size = New System.Drawing.Size(72, 20)
        OTPRDDATA1.TabIndex = 1
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(29, 28)
        Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(56, 13)
        Label26.TabIndex = 96
        Label26.Text = "(HEX)[7:0]"
        GroupBox_MSC_config_1.Controls.Add(Me.ReadReg5)
        GroupBox_MSC_config_1.Controls.Add(Me.Label21)
        GroupBox_MSC_config_1.Controls.Add(Me.ComboBox_MSCCFG2)
        GroupBox_MSC_config_1.Controls.Add(Me.LBL_DTEST_DBG1)
        GroupBox_MSC_config_1.Controls.Add(Me.ComboBox_MSCCFG1)
        GroupBox_MSC_config_1.Controls.Add(Me.GroupBox1)
        GroupBox_MSC_config_1.Controls.Add(Me.WriteReg5)
        GroupBox_MSC_config_1.Controls.Add(Me.GroupBox_Reg_valid_1)
        GroupBox_MSC_config_1.Location = New System.Drawing.Point(553, 177)
        GroupBox_MSC_config_1.Name = "GroupBox_MSC_config_1"
        GroupBox_MSC_config_1.Size = New System.Drawing.Size(282, 144)
        GroupBox_MSC_config_1.TabIndex = 147
        GroupBox_MSC_config_1.TabStop = False
        GroupBox_MSC_config_1.Text = "MISC CFG (Reg 0x05)"
        ReadReg5.Location = New System.Drawing.Point(220, 55)
        ReadReg5.Name = "ReadReg5"
        ReadReg5.Size = New System.Drawing.Size(52, 23)
        ReadReg5.TabIndex = 136
        ReadReg5.Text = "Read"
        ReadReg5.UseVisualStyleBackColor = True
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(154, 87)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(80, 13)
        Label21.TabIndex = 135
        Label21.Text = "DBG_SEL [1:0]"
        Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ComboBox_MSCCFG2.FormattingEnabled = True
        ComboBox_MSCCFG2.Location = New System.Drawing.Point(154, 103)
        ComboBox_MSCCFG2.Name = "ComboBox_MSCCFG2"
        ComboBox_MSCCFG2.Size = New System.Drawing.Size(119, 21)
        ComboBox_MSCCFG2.TabIndex = 134
        LBL_DTEST_DBG1.AutoSize = True
        LBL_DTEST_DBG1.Location = New System.Drawing.Point(10, 87)
        LBL_DTEST_DBG1.Name = "LBL_DTEST_DBG1"
        LBL_DTEST_DBG1.Size = New System.Drawing.Size(93, 13)
        LBL_DTEST_DBG1.TabIndex = 133
        LBL_DTEST_DBG1.Text = "DTEST_SEL [4:2]"
        LBL_DTEST_DBG1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ComboBox_MSCCFG1.FormattingEnabled = True
        ComboBox_MSCCFG1.Location = New System.Drawing.Point(10, 103)
        ComboBox_MSCCFG1.Name = "ComboBox_MSCCFG1"
        ComboBox_MSCCFG1.Size = New System.Drawing.Size(127, 21)
        ComboBox_MSCCFG1.TabIndex = 132
        GroupBox1.Controls.Add(Me.MSCCFGRB3)
        GroupBox1.Controls.Add(Me.MSCCFGRB2)
        GroupBox1.Location = New System.Drawing.Point(99, 18)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(115, 61)
        GroupBox1.TabIndex = 131
        GroupBox1.TabStop = False
        GroupBox1.Text = "Disable HF Clk [6]"
        MSCCFGRB3.AutoSize = True
        MSCCFGRB3.Location = New System.Drawing.Point(4, 34)
        MSCCFGRB3.Name = "MSCCFGRB3"
        MSCCFGRB3.Size = New System.Drawing.Size(60, 17)
        MSCCFGRB3.TabIndex = 5
        MSCCFGRB3.TabStop = True
        MSCCFGRB3.Text = "Disable"
        MSCCFGRB3.UseVisualStyleBackColor = True
        MSCCFGRB2.AutoSize = True
        MSCCFGRB2.Location = New System.Drawing.Point(4, 15)
        MSCCFGRB2.Name = "MSCCFGRB2"
        MSCCFGRB2.Size = New System.Drawing.Size(58, 17)
        MSCCFGRB2.TabIndex = 4
        MSCCFGRB2.TabStop = True
        MSCCFGRB2.Text = "Enable"
        MSCCFGRB2.UseVisualStyleBackColor = True
        WriteReg5.Location = New System.Drawing.Point(220, 18)
        WriteReg5.Name = "WriteReg5"
        WriteReg5.Size = New System.Drawing.Size(52, 23)
        WriteReg5.TabIndex = 2
        WriteReg5.Text = "Write"
        WriteReg5.UseVisualStyleBackColor = True
        GroupBox_Reg_valid_1.Controls.Add(Me.checkbox1)
        GroupBox_Reg_valid_1.Location = New System.Drawing.Point(6, 18)
        GroupBox_Reg_valid_1.Name = "GroupBox_Reg_valid_1"
        GroupBox_Reg_valid_1.Size = New System.Drawing.Size(83, 60)
        GroupBox_Reg_valid_1.TabIndex = 130
        GroupBox_Reg_valid_1.TabStop = False
        GroupBox_Reg_valid_1.Text = "Reg Valid [7]"
        checkbox1.AutoSize = True
        checkbox1.Location = New System.Drawing.Point(9, 27)
        checkbox1.Name = "checkbox1"
        checkbox1.Size = New System.Drawing.Size(65, 17)
        checkbox1.TabIndex = 146
        checkbox1.Text = "OTP DL"
        checkbox1.UseVisualStyleBackColor = True
        GroupBox_DBG_DATA_1.Controls.Add(Me.ReadReg4)
        GroupBox_DBG_DATA_1.Controls.Add(Me.Label6)
        GroupBox_DBG_DATA_1.Controls.Add(Me.TextBoxReg4_2)
        GroupBox_DBG_DATA_1.Controls.Add(Me.Label5)
        GroupBox_DBG_DATA_1.Controls.Add(Me.TextBoxReg4_1)
        GroupBox_DBG_DATA_1.Location = New System.Drawing.Point(337, 177)
        GroupBox_DBG_DATA_1.Name = "GroupBox_DBG_DATA_1"
        GroupBox_DBG_DATA_1.Size = New System.Drawing.Size(203, 144)
        GroupBox_DBG_DATA_1.TabIndex = 146
        GroupBox_DBG_DATA_1.TabStop = False
        GroupBox_DBG_DATA_1.Text = "DBG DATA (Reg 0x04)"
        ReadReg4.Location = New System.Drawing.Point(51, 89)
        ReadReg4.Name = "ReadReg4"
        ReadReg4.Size = New System.Drawing.Size(96, 20)
        ReadReg4.TabIndex = 2
        ReadReg4.Text = "Read DBG DATA"
        ReadReg4.UseVisualStyleBackColor = True
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(132, 61)
        Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(56, 13)
        Label6.TabIndex = 148
        Label6.Text = "(HEX)[7:0]"
        TextBoxReg4_2.Location = New System.Drawing.Point(118, 39)
        TextBoxReg4_2.Name = "TextBoxReg4_2"
        TextBoxReg4_2.ReadOnly = True
        TextBoxReg4_2.Size = New System.Drawing.Size(72, 20)
        TextBoxReg4_2.TabIndex = 147
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(28, 61)
        Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(52, 13)
        Label5.TabIndex = 146
        Label5.Text = "(BIN)[7:0]"
        TextBoxReg4_1.Location = New System.Drawing.Point(14, 39)
        TextBoxReg4_1.Name = "TextBoxReg4_1"
        TextBoxReg4_1.ReadOnly = True
        TextBoxReg4_1.Size = New System.Drawing.Size(72, 20)
        TextBoxReg4_1.TabIndex = 1
        GroupBox1_DBG_op.Controls.Add(Me.TextBoxReg1_5)
        GroupBox1_DBG_op.Controls.Add(Me.Label91)
        GroupBox1_DBG_op.Controls.Add(Me.Label90)
        GroupBox1_DBG_op.Controls.Add(Me.TextBoxReg1_4)
        GroupBox1_DBG_op.Controls.Add(Me.TextBoxReg1_3)
        GroupBox1_DBG_op.Controls.Add(Me.Label4)
        GroupBox1_DBG_op.Controls.Add(Me.ReadReg1)
        GroupBox1_DBG_op.Controls.Add(Me.Label7)
        GroupBox1_DBG_op.Controls.Add(Me.TextBoxReg1_1)
        GroupBox1_DBG_op.Controls.Add(Me.Label19)
        GroupBox1_DBG_op.Controls.Add(Me.TextBoxReg1_2)
        GroupBox1_DBG_op.Location = New System.Drawing.Point(10, 177)
        GroupBox1_DBG_op.Name = "GroupBox1_DBG_op"
        GroupBox1_DBG_op.Size = New System.Drawing.Size(312, 144)
        GroupBox1_DBG_op.TabIndex = 145
        GroupBox1_DBG_op.TabStop = False
        GroupBox1_DBG_op.Text = "RO_REG0 (Reg 0x01)"
        TextBoxReg1_5.Location = New System.Drawing.Point(136, 13)
        TextBoxReg1_5.Name = "TextBoxReg1_5"
        TextBoxReg1_5.ReadOnly = True
        TextBoxReg1_5.Size = New System.Drawing.Size(96, 20)
        TextBoxReg1_5.TabIndex = 132
        Label91.AutoSize = True
        Label91.Location = New System.Drawing.Point(6, 17)
        Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(98, 13)
        Label91.TabIndex = 133
        Label91.Text = "DTEST_RESVD[7]"
        Label90.AutoSize = True
        Label90.Location = New System.Drawing.Point(5, 67)
        Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(86, 13)
        Label90.TabIndex = 131
        Label90.Text = "DTEST_BUS [2]"
        TextBoxReg1_4.Location = New System.Drawing.Point(134, 63)
        TextBoxReg1_4.Name = "TextBoxReg1_4"
        TextBoxReg1_4.ReadOnly = True
        TextBoxReg1_4.Size = New System.Drawing.Size(96, 20)
        TextBoxReg1_4.TabIndex = 130
        TextBoxReg1_3.Location = New System.Drawing.Point(134, 115)
        TextBoxReg1_3.Name = "TextBoxReg1_3"
        TextBoxReg1_3.ReadOnly = True
        TextBoxReg1_3.Size = New System.Drawing.Size(96, 20)
        TextBoxReg1_3.TabIndex = 129
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(6, 119)
        Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(87, 13)
        Label4.TabIndex = 128
        Label4.Text = "OTP_DLOAD [0]"
        ReadReg1.Location = New System.Drawing.Point(254, 110)
        ReadReg1.Name = "ReadReg1"
        ReadReg1.Size = New System.Drawing.Size(52, 23)
        ReadReg1.TabIndex = 2
        ReadReg1.Text = "Read"
        ToolTip1.SetToolTip(ReadReg1, "Reads Reg0x01")
        ReadReg1.UseVisualStyleBackColor = True
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(6, 93)
        Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(105, 13)
        Label7.TabIndex = 127
        Label7.Text = "OTP_NOTPGMD [1]"
        TextBoxReg1_1.Location = New System.Drawing.Point(135, 38)
        TextBoxReg1_1.Name = "TextBoxReg1_1"
        TextBoxReg1_1.ReadOnly = True
        TextBoxReg1_1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        TextBoxReg1_1.Size = New System.Drawing.Size(96, 20)
        TextBoxReg1_1.TabIndex = 1
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(4, 42)
        Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(119, 13)
        Label19.TabIndex = 96
        Label19.Text = "SEQ_STATE(HEX)[6:3]"
        TextBoxReg1_2.Location = New System.Drawing.Point(134, 89)
        TextBoxReg1_2.Name = "TextBoxReg1_2"
        TextBoxReg1_2.ReadOnly = True
        TextBoxReg1_2.Size = New System.Drawing.Size(96, 20)
        TextBoxReg1_2.TabIndex = 0
        TabPage21.Controls.Add(Me.GroupBox27)
        TabPage21.Controls.Add(Me.GroupBox26)
        TabPage21.Controls.Add(Me.GroupBox25)
        TabPage21.Controls.Add(Me.GroupBox22)
        TabPage21.Controls.Add(Me.GroupBox20)
        TabPage21.Controls.Add(Me.GroupBox19)
        TabPage21.Controls.Add(Me.VOUTTRIMGB)
        TabPage21.Controls.Add(Me.GroupBox17)
        TabPage21.Controls.Add(Me.GroupBox16)
        TabPage21.Controls.Add(Me.GroupBox15)
        TabPage21.Controls.Add(Me.GroupBox14)
        TabPage21.Location = New System.Drawing.Point(4, 22)
        TabPage21.Margin = New System.Windows.Forms.Padding(2)
        TabPage21.Name = "TabPage21"
        TabPage21.Size = New System.Drawing.Size(1288, 337)
        TabPage21.TabIndex = 11
        TabPage21.Text = "Test/Trim"
        TabPage21.UseVisualStyleBackColor = True
        GroupBox27.Controls.Add(Me.PWRSTGTESTReg1F_2)
        GroupBox27.Controls.Add(Me.Label84)
        GroupBox27.Controls.Add(Me.PWRSTGTESTReg1F_5)
        GroupBox27.Controls.Add(Me.Label77)
        GroupBox27.Controls.Add(Me.PWRSTGTESTReg1F_7)
        GroupBox27.Controls.Add(Me.Label78)
        GroupBox27.Controls.Add(Me.PWRSTGTESTReg1F_4)
        GroupBox27.Controls.Add(Me.PWRSTGTESTReg1F_1)
    End Sub

End Class
