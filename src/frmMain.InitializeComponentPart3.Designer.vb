Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.GroupBox27.Controls.Add(Me.Label82)
        Me.GroupBox27.Controls.Add(Me.WriteReg31)
        Me.GroupBox27.Controls.Add(Me.Label83)
        Me.GroupBox27.Controls.Add(Me.ReadReg31)
        Me.GroupBox27.Location = New System.Drawing.Point(640, 152)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(376, 105)
        Me.GroupBox27.TabIndex = 143
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "PWRSTG_TEST(Reg 0x1F)"
        '
        'PWRSTGTESTReg1F_2
        '
        Me.PWRSTGTESTReg1F_2.FormattingEnabled = True
        Me.PWRSTGTESTReg1F_2.Location = New System.Drawing.Point(136, 61)
        Me.PWRSTGTESTReg1F_2.Name = "PWRSTGTESTReg1F_2"
        Me.PWRSTGTESTReg1F_2.Size = New System.Drawing.Size(102, 21)
        Me.PWRSTGTESTReg1F_2.TabIndex = 143
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(134, 84)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(91, 13)
        Me.Label84.TabIndex = 142
        Me.Label84.Text = "BO_RDSTEST[2]"
        '
        'PWRSTGTESTReg1F_5
        '
        Me.PWRSTGTESTReg1F_5.FormattingEnabled = True
        Me.PWRSTGTESTReg1F_5.Location = New System.Drawing.Point(136, 18)
        Me.PWRSTGTESTReg1F_5.Name = "PWRSTGTESTReg1F_5"
        Me.PWRSTGTESTReg1F_5.Size = New System.Drawing.Size(102, 21)
        Me.PWRSTGTESTReg1F_5.TabIndex = 141
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(134, 42)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(91, 13)
        Me.Label77.TabIndex = 140
        Me.Label77.Text = "BU_RDSTEST[5]"
        '
        'PWRSTGTESTReg1F_7
        '
        Me.PWRSTGTESTReg1F_7.FormattingEnabled = True
        Me.PWRSTGTESTReg1F_7.Location = New System.Drawing.Point(10, 19)
        Me.PWRSTGTESTReg1F_7.Name = "PWRSTGTESTReg1F_7"
        Me.PWRSTGTESTReg1F_7.Size = New System.Drawing.Size(102, 21)
        Me.PWRSTGTESTReg1F_7.TabIndex = 139
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 42)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(106, 13)
        Me.Label78.TabIndex = 138
        Me.Label78.Text = "BU_PWRTEST[[7:6]"
        '
        'PWRSTGTESTReg1F_4
        '
        Me.PWRSTGTESTReg1F_4.FormattingEnabled = True
        Me.PWRSTGTESTReg1F_4.Location = New System.Drawing.Point(256, 19)
        Me.PWRSTGTESTReg1F_4.Name = "PWRSTGTESTReg1F_4"
        Me.PWRSTGTESTReg1F_4.Size = New System.Drawing.Size(114, 21)
        Me.PWRSTGTESTReg1F_4.TabIndex = 137
        '
        'PWRSTGTESTReg1F_1
        '
        Me.PWRSTGTESTReg1F_1.FormattingEnabled = True
        Me.PWRSTGTESTReg1F_1.Location = New System.Drawing.Point(255, 61)
        Me.PWRSTGTESTReg1F_1.Name = "PWRSTGTESTReg1F_1"
        Me.PWRSTGTESTReg1F_1.Size = New System.Drawing.Size(114, 21)
        Me.PWRSTGTESTReg1F_1.TabIndex = 135
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(254, 42)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(103, 13)
        Me.Label82.TabIndex = 136
        Me.Label82.Text = "BO_PWRTEST[4:3]"
        '
        'WriteReg31
        '
        Me.WriteReg31.Location = New System.Drawing.Point(66, 66)
        Me.WriteReg31.Name = "WriteReg31"
        Me.WriteReg31.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg31.TabIndex = 98
        Me.WriteReg31.Text = "Write"
        Me.WriteReg31.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(253, 84)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(83, 13)
        Me.Label83.TabIndex = 96
        Me.Label83.Text = "BYP_TEST[1:0]"
        '
        'ReadReg31
        '
        Me.ReadReg31.Location = New System.Drawing.Point(6, 66)
        Me.ReadReg31.Name = "ReadReg31"
        Me.ReadReg31.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg31.TabIndex = 2
        Me.ReadReg31.Text = "Read"
        Me.ReadReg31.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.CFG_DTESTATEST_TB)
        Me.GroupBox26.Controls.Add(Me.CFGTESTBUSReg1E_6)
        Me.GroupBox26.Controls.Add(Me.Label73)
        Me.GroupBox26.Controls.Add(Me.CFGTESTBUSReg1E_7)
        Me.GroupBox26.Controls.Add(Me.Label74)
        Me.GroupBox26.Controls.Add(Me.CFGTESTBUSReg1E_5)
        Me.GroupBox26.Controls.Add(Me.CFGTESTBUSReg1E_2)
        Me.GroupBox26.Controls.Add(Me.Label75)
        Me.GroupBox26.Controls.Add(Me.ReadReg30)
        Me.GroupBox26.Controls.Add(Me.WriteReg30)
        Me.GroupBox26.Controls.Add(Me.Label76)
        Me.GroupBox26.Location = New System.Drawing.Point(373, 257)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(904, 76)
        Me.GroupBox26.TabIndex = 142
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "CFG_TESTBUS(Reg 0x1E)"
        '
        'CFG_DTESTATEST_TB
        '
        Me.CFG_DTESTATEST_TB.Location = New System.Drawing.Point(215, 29)
        Me.CFG_DTESTATEST_TB.Name = "CFG_DTESTATEST_TB"
        Me.CFG_DTESTATEST_TB.ReadOnly = True
        Me.CFG_DTESTATEST_TB.Size = New System.Drawing.Size(146, 20)
        Me.CFG_DTESTATEST_TB.TabIndex = 142
        '
        'CFGTESTBUSReg1E_6
        '
        Me.CFGTESTBUSReg1E_6.FormattingEnabled = True
        Me.CFGTESTBUSReg1E_6.Location = New System.Drawing.Point(106, 28)
        Me.CFGTESTBUSReg1E_6.Name = "CFGTESTBUSReg1E_6"
        Me.CFGTESTBUSReg1E_6.Size = New System.Drawing.Size(71, 21)
        Me.CFGTESTBUSReg1E_6.TabIndex = 141
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(104, 51)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(75, 13)
        Me.Label73.TabIndex = 140
        Me.Label73.Text = "ATEST_EN[6]"
        '
        'CFGTESTBUSReg1E_7
        '
        Me.CFGTESTBUSReg1E_7.FormattingEnabled = True
        Me.CFGTESTBUSReg1E_7.Location = New System.Drawing.Point(6, 28)
        Me.CFGTESTBUSReg1E_7.Name = "CFGTESTBUSReg1E_7"
        Me.CFGTESTBUSReg1E_7.Size = New System.Drawing.Size(72, 21)
        Me.CFGTESTBUSReg1E_7.TabIndex = 139
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(4, 51)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(76, 13)
        Me.Label74.TabIndex = 138
        Me.Label74.Text = "DTEST_EN[7]"
        '
        'CFGTESTBUSReg1E_5
        '
        Me.CFGTESTBUSReg1E_5.FormattingEnabled = True
        Me.CFGTESTBUSReg1E_5.Location = New System.Drawing.Point(409, 28)
        Me.CFGTESTBUSReg1E_5.Name = "CFGTESTBUSReg1E_5"
        Me.CFGTESTBUSReg1E_5.Size = New System.Drawing.Size(177, 21)
        Me.CFGTESTBUSReg1E_5.TabIndex = 137
        '
        'CFGTESTBUSReg1E_2
        '
        Me.CFGTESTBUSReg1E_2.FormattingEnabled = True
        Me.CFGTESTBUSReg1E_2.Location = New System.Drawing.Point(604, 28)
        Me.CFGTESTBUSReg1E_2.Name = "CFGTESTBUSReg1E_2"
        Me.CFGTESTBUSReg1E_2.Size = New System.Drawing.Size(177, 21)
        Me.CFGTESTBUSReg1E_2.TabIndex = 135
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(407, 51)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(123, 13)
        Me.Label75.TabIndex = 136
        Me.Label75.Text = "TEST_BLOCK_SEL[5:3]"
        '
        'ReadReg30
        '
        Me.ReadReg30.Location = New System.Drawing.Point(827, 48)
        Me.ReadReg30.Name = "ReadReg30"
        Me.ReadReg30.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg30.TabIndex = 2
        Me.ReadReg30.Text = "Read"
        Me.ReadReg30.UseVisualStyleBackColor = True
        '
        'WriteReg30
        '
        Me.WriteReg30.Location = New System.Drawing.Point(827, 19)
        Me.WriteReg30.Name = "WriteReg30"
        Me.WriteReg30.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg30.TabIndex = 98
        Me.WriteReg30.Text = "Write"
        Me.WriteReg30.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(598, 52)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(117, 13)
        Me.Label76.TabIndex = 96
        Me.Label76.Text = "TEST_FUNC_SEL[2:0]"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.FCTRLCFGReg1D_6)
        Me.GroupBox25.Controls.Add(Me.Label72)
        Me.GroupBox25.Controls.Add(Me.FCTRLCFGReg1D_7)
        Me.GroupBox25.Controls.Add(Me.Label71)
        Me.GroupBox25.Controls.Add(Me.FCTRLCFGReg1D_5)
        Me.GroupBox25.Controls.Add(Me.FCTRLCFGReg1D_3)
        Me.GroupBox25.Controls.Add(Me.Label69)
        Me.GroupBox25.Controls.Add(Me.WriteReg29)
        Me.GroupBox25.Controls.Add(Me.Label70)
        Me.GroupBox25.Controls.Add(Me.ReadReg29)
        Me.GroupBox25.Location = New System.Drawing.Point(5, 364)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(362, 126)
        Me.GroupBox25.TabIndex = 141
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "FCTRL_CFG(Reg 0x1D)"
        '
        'FCTRLCFGReg1D_6
        '
        Me.FCTRLCFGReg1D_6.FormattingEnabled = True
        Me.FCTRLCFGReg1D_6.Location = New System.Drawing.Point(168, 72)
        Me.FCTRLCFGReg1D_6.Name = "FCTRLCFGReg1D_6"
        Me.FCTRLCFGReg1D_6.Size = New System.Drawing.Size(120, 21)
        Me.FCTRLCFGReg1D_6.TabIndex = 141
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(166, 95)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(95, 13)
        Me.Label72.TabIndex = 140
        Me.Label72.Text = "OT_FLT_MASK[6]"
        '
        'FCTRLCFGReg1D_7
        '
        Me.FCTRLCFGReg1D_7.FormattingEnabled = True
        Me.FCTRLCFGReg1D_7.Location = New System.Drawing.Point(10, 30)
        Me.FCTRLCFGReg1D_7.Name = "FCTRLCFGReg1D_7"
        Me.FCTRLCFGReg1D_7.Size = New System.Drawing.Size(140, 21)
        Me.FCTRLCFGReg1D_7.TabIndex = 139
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(8, 53)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(68, 13)
        Me.Label71.TabIndex = 138
        Me.Label71.Text = "OT_TEST[7]"
        '
        'FCTRLCFGReg1D_5
        '
        Me.FCTRLCFGReg1D_5.FormattingEnabled = True
        Me.FCTRLCFGReg1D_5.Location = New System.Drawing.Point(10, 75)
        Me.FCTRLCFGReg1D_5.Name = "FCTRLCFGReg1D_5"
        Me.FCTRLCFGReg1D_5.Size = New System.Drawing.Size(140, 21)
        Me.FCTRLCFGReg1D_5.TabIndex = 137
        '
        'FCTRLCFGReg1D_3
        '
        Me.FCTRLCFGReg1D_3.FormattingEnabled = True
        Me.FCTRLCFGReg1D_3.Location = New System.Drawing.Point(168, 30)
        Me.FCTRLCFGReg1D_3.Name = "FCTRLCFGReg1D_3"
        Me.FCTRLCFGReg1D_3.Size = New System.Drawing.Size(120, 21)
        Me.FCTRLCFGReg1D_3.TabIndex = 135
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(5, 95)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(96, 13)
        Me.Label69.TabIndex = 136
        Me.Label69.Text = "FCTRL_LIMIT[5:4]"
        '
        'WriteReg29
        '
        Me.WriteReg29.Location = New System.Drawing.Point(304, 30)
        Me.WriteReg29.Name = "WriteReg29"
        Me.WriteReg29.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg29.TabIndex = 98
        Me.WriteReg29.Text = "Write"
        Me.WriteReg29.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(166, 53)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(103, 13)
        Me.Label70.TabIndex = 96
        Me.Label70.Text = "FCTRL_RTRIM[3:0]"
        '
        'ReadReg29
        '
        Me.ReadReg29.Location = New System.Drawing.Point(304, 72)
        Me.ReadReg29.Name = "ReadReg29"
        Me.ReadReg29.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg29.TabIndex = 2
        Me.ReadReg29.Text = "Read"
        Me.ReadReg29.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.FCTRLTGTReg1C_7)
        Me.GroupBox22.Controls.Add(Me.FCTRLTGTReg1C_6)
        Me.GroupBox22.Controls.Add(Me.Label66)
        Me.GroupBox22.Controls.Add(Me.WriteReg28)
        Me.GroupBox22.Controls.Add(Me.Label68)
        Me.GroupBox22.Controls.Add(Me.ReadReg28)
        Me.GroupBox22.Location = New System.Drawing.Point(1024, 151)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(253, 106)
        Me.GroupBox22.TabIndex = 140
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "FCTRL_TGT(Reg 0x1C)"
        '
        'FCTRLTGTReg1C_7
        '
        Me.FCTRLTGTReg1C_7.FormattingEnabled = True
        Me.FCTRLTGTReg1C_7.Location = New System.Drawing.Point(10, 19)
        Me.FCTRLTGTReg1C_7.Name = "FCTRLTGTReg1C_7"
        Me.FCTRLTGTReg1C_7.Size = New System.Drawing.Size(137, 21)
        Me.FCTRLTGTReg1C_7.TabIndex = 137
        '
        'FCTRLTGTReg1C_6
        '
        Me.FCTRLTGTReg1C_6.FormattingEnabled = True
        Me.FCTRLTGTReg1C_6.Location = New System.Drawing.Point(10, 67)
        Me.FCTRLTGTReg1C_6.Name = "FCTRLTGTReg1C_6"
        Me.FCTRLTGTReg1C_6.Size = New System.Drawing.Size(137, 21)
        Me.FCTRLTGTReg1C_6.TabIndex = 135
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 42)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(93, 13)
        Me.Label66.TabIndex = 136
        Me.Label66.Text = "HF_CLK_TEST[7]"
        '
        'WriteReg28
        '
        Me.WriteReg28.Location = New System.Drawing.Point(176, 19)
        Me.WriteReg28.Name = "WriteReg28"
        Me.WriteReg28.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg28.TabIndex = 98
        Me.WriteReg28.Text = "Write"
        Me.WriteReg28.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 90)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(81, 13)
        Me.Label68.TabIndex = 96
        Me.Label68.Text = "RIP_RSET[6:0]"
        '
        'ReadReg28
        '
        Me.ReadReg28.Location = New System.Drawing.Point(176, 67)
        Me.ReadReg28.Name = "ReadReg28"
        Me.ReadReg28.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg28.TabIndex = 2
        Me.ReadReg28.Text = "Read"
        Me.ReadReg28.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RIPCTRIMReg1B_7)
        Me.GroupBox20.Controls.Add(Me.RIPCTRIMReg1B_3)
        Me.GroupBox20.Controls.Add(Me.Label64)
        Me.GroupBox20.Controls.Add(Me.WriteReg27)
        Me.GroupBox20.Controls.Add(Me.Label65)
        Me.GroupBox20.Controls.Add(Me.ReadReg27)
        Me.GroupBox20.Location = New System.Drawing.Point(1024, 15)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(253, 126)
        Me.GroupBox20.TabIndex = 139
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "MOD_TRIM (Reg 0x1B)"
        '
        'RIPCTRIMReg1B_7
        '
        Me.RIPCTRIMReg1B_7.FormattingEnabled = True
        Me.RIPCTRIMReg1B_7.Location = New System.Drawing.Point(10, 37)
        Me.RIPCTRIMReg1B_7.Name = "RIPCTRIMReg1B_7"
        Me.RIPCTRIMReg1B_7.Size = New System.Drawing.Size(152, 21)
        Me.RIPCTRIMReg1B_7.TabIndex = 137
        '
        'RIPCTRIMReg1B_3
        '
        Me.RIPCTRIMReg1B_3.FormattingEnabled = True
        Me.RIPCTRIMReg1B_3.Location = New System.Drawing.Point(10, 83)
        Me.RIPCTRIMReg1B_3.Name = "RIPCTRIMReg1B_3"
        Me.RIPCTRIMReg1B_3.Size = New System.Drawing.Size(99, 21)
        Me.RIPCTRIMReg1B_3.TabIndex = 135
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 60)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(86, 13)
        Me.Label64.TabIndex = 136
        Me.Label64.Text = "RIP_CTRIM[7:4]"
        '
        'WriteReg27
        '
        Me.WriteReg27.Location = New System.Drawing.Point(176, 37)
        Me.WriteReg27.Name = "WriteReg27"
        Me.WriteReg27.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg27.TabIndex = 98
        Me.WriteReg27.Text = "Write"
        Me.WriteReg27.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 106)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(105, 13)
        Me.Label65.TabIndex = 96
        Me.Label65.Text = "FCTRL_CTRIM [3:0]"
        '
        'ReadReg27
        '
        Me.ReadReg27.Location = New System.Drawing.Point(178, 83)
        Me.ReadReg27.Name = "ReadReg27"
        Me.ReadReg27.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg27.TabIndex = 2
        Me.ReadReg27.Text = "Read"
        Me.ReadReg27.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.VOUTTRIM2Reg1A_7)
        Me.GroupBox19.Controls.Add(Me.VOUTTRIM2Reg1A_5)
        Me.GroupBox19.Controls.Add(Me.Label62)
        Me.GroupBox19.Controls.Add(Me.WriteReg26)
        Me.GroupBox19.Controls.Add(Me.Label63)
        Me.GroupBox19.Controls.Add(Me.ReadReg26)
        Me.GroupBox19.Location = New System.Drawing.Point(768, 15)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(248, 126)
        Me.GroupBox19.TabIndex = 138
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "VOUT_TRIM2 (Reg 0x1A)"
        '
        'VOUTTRIM2Reg1A_7
        '
        Me.VOUTTRIM2Reg1A_7.FormattingEnabled = True
        Me.VOUTTRIM2Reg1A_7.Location = New System.Drawing.Point(10, 37)
        Me.VOUTTRIM2Reg1A_7.Name = "VOUTTRIM2Reg1A_7"
        Me.VOUTTRIM2Reg1A_7.Size = New System.Drawing.Size(102, 21)
        Me.VOUTTRIM2Reg1A_7.TabIndex = 137
        '
        'VOUTTRIM2Reg1A_5
        '
        Me.VOUTTRIM2Reg1A_5.FormattingEnabled = True
        Me.VOUTTRIM2Reg1A_5.Location = New System.Drawing.Point(136, 37)
        Me.VOUTTRIM2Reg1A_5.Name = "VOUTTRIM2Reg1A_5"
        Me.VOUTTRIM2Reg1A_5.Size = New System.Drawing.Size(102, 21)
        Me.VOUTTRIM2Reg1A_5.TabIndex = 135
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 60)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(116, 13)
        Me.Label62.TabIndex = 136
        Me.Label62.Text = "BB_BLANK_TRIM[7:6]"
        '
        'WriteReg26
        '
        Me.WriteReg26.Location = New System.Drawing.Point(136, 85)
        Me.WriteReg26.Name = "WriteReg26"
        Me.WriteReg26.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg26.TabIndex = 98
        Me.WriteReg26.Text = "Write"
        Me.WriteReg26.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(134, 60)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(81, 13)
        Me.Label63.TabIndex = 96
        Me.Label63.Text = "Vout_Gain [5:0]"
        '
        'ReadReg26
        '
        Me.ReadReg26.Location = New System.Drawing.Point(10, 85)
        Me.ReadReg26.Name = "ReadReg26"
        Me.ReadReg26.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg26.TabIndex = 2
        Me.ReadReg26.Text = "Read"
        Me.ReadReg26.UseVisualStyleBackColor = True
        '
        'VOUTTRIMGB
        '
        Me.VOUTTRIMGB.Controls.Add(Me.VOUTTRIMReg19_4)
        Me.VOUTTRIMGB.Controls.Add(Me.Label61)
        Me.VOUTTRIMGB.Controls.Add(Me.VOUTTRIMReg19_7)
        Me.VOUTTRIMGB.Controls.Add(Me.VOUTTRIMReg19_6)
        Me.VOUTTRIMGB.Controls.Add(Me.Label59)
        Me.VOUTTRIMGB.Controls.Add(Me.WriteReg25)
        Me.VOUTTRIMGB.Controls.Add(Me.Label60)
        Me.VOUTTRIMGB.Controls.Add(Me.ReadReg25)
        Me.VOUTTRIMGB.Location = New System.Drawing.Point(261, 152)
        Me.VOUTTRIMGB.Name = "VOUTTRIMGB"
        Me.VOUTTRIMGB.Size = New System.Drawing.Size(373, 105)
        Me.VOUTTRIMGB.TabIndex = 137
        Me.VOUTTRIMGB.TabStop = False
        Me.VOUTTRIMGB.Text = "VOUT_TRIM (Reg 0x19)"
        '
        'VOUTTRIMReg19_4
        '
        Me.VOUTTRIMReg19_4.FormattingEnabled = True
        Me.VOUTTRIMReg19_4.Location = New System.Drawing.Point(264, 19)
        Me.VOUTTRIMReg19_4.Name = "VOUTTRIMReg19_4"
        Me.VOUTTRIMReg19_4.Size = New System.Drawing.Size(102, 21)
        Me.VOUTTRIMReg19_4.TabIndex = 139
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(261, 42)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(87, 13)
        Me.Label61.TabIndex = 138
        Me.Label61.Text = "Vout_Offset [4:0]"
        '
        'VOUTTRIMReg19_7
        '
        Me.VOUTTRIMReg19_7.FormattingEnabled = True
        Me.VOUTTRIMReg19_7.Location = New System.Drawing.Point(9, 19)
        Me.VOUTTRIMReg19_7.Name = "VOUTTRIMReg19_7"
        Me.VOUTTRIMReg19_7.Size = New System.Drawing.Size(102, 21)
        Me.VOUTTRIMReg19_7.TabIndex = 137
        '
        'VOUTTRIMReg19_6
        '
        Me.VOUTTRIMReg19_6.FormattingEnabled = True
        Me.VOUTTRIMReg19_6.Location = New System.Drawing.Point(135, 19)
        Me.VOUTTRIMReg19_6.Name = "VOUTTRIMReg19_6"
        Me.VOUTTRIMReg19_6.Size = New System.Drawing.Size(102, 21)
        Me.VOUTTRIMReg19_6.TabIndex = 135
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(7, 42)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(75, 13)
        Me.Label59.TabIndex = 136
        Me.Label59.Text = "Vout_Unlck[7]"
        '
        'WriteReg25
        '
        Me.WriteReg25.Location = New System.Drawing.Point(135, 67)
        Me.WriteReg25.Name = "WriteReg25"
        Me.WriteReg25.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg25.TabIndex = 98
        Me.WriteReg25.Text = "Write"
        Me.WriteReg25.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(133, 42)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(95, 13)
        Me.Label60.TabIndex = 96
        Me.Label60.Text = "ERRG_TRIM [6:5]"
        '
        'ReadReg25
        '
        Me.ReadReg25.Location = New System.Drawing.Point(9, 67)
        Me.ReadReg25.Name = "ReadReg25"
        Me.ReadReg25.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg25.TabIndex = 2
        Me.ReadReg25.Text = "Read"
        Me.ReadReg25.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.WOCTRIMReg18_77)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.WOCTRIMReg18_6)
        Me.GroupBox17.Controls.Add(Me.Label93)
        Me.GroupBox17.Controls.Add(Me.WOCTRIMReg18_5)
        Me.GroupBox17.Controls.Add(Me.Label92)
        Me.GroupBox17.Controls.Add(Me.WOCTRIMReg18_7)
        Me.GroupBox17.Controls.Add(Me.WOCTRIMReg18_3)
        Me.GroupBox17.Controls.Add(Me.WOCTRIMLBL_7)
        Me.GroupBox17.Controls.Add(Me.WriteReg24)
        Me.GroupBox17.Controls.Add(Me.WOCTRIMLBL_3)
        Me.GroupBox17.Controls.Add(Me.ReadReg24)
        Me.GroupBox17.Location = New System.Drawing.Point(4, 142)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(250, 191)
        Me.GroupBox17.TabIndex = 136
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "WOC_TRIM (Reg 0x18)"
        '
        'WOCTRIMReg18_77
        '
        Me.WOCTRIMReg18_77.FormattingEnabled = True
        Me.WOCTRIMReg18_77.Items.AddRange(New Object() {"0x0 ", "0x1 "})
        Me.WOCTRIMReg18_77.Location = New System.Drawing.Point(142, 141)
        Me.WOCTRIMReg18_77.Name = "WOCTRIMReg18_77"
        Me.WOCTRIMReg18_77.Size = New System.Drawing.Size(102, 21)
        Me.WOCTRIMReg18_77.TabIndex = 143
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(141, 164)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(93, 13)
        Me.Label94.TabIndex = 142
        Me.Label94.Text = "TRI DAMP INH[7]"
        '
        'WOCTRIMReg18_6
        '
        Me.WOCTRIMReg18_6.FormattingEnabled = True
        Me.WOCTRIMReg18_6.Items.AddRange(New Object() {"0x0 100%", "0x1 50%"})
        Me.WOCTRIMReg18_6.Location = New System.Drawing.Point(136, 89)
        Me.WOCTRIMReg18_6.Name = "WOCTRIMReg18_6"
        Me.WOCTRIMReg18_6.Size = New System.Drawing.Size(102, 21)
        Me.WOCTRIMReg18_6.TabIndex = 141
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(135, 112)
        Me.Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(88, 13)
        Me.Label93.TabIndex = 140
        Me.Label93.Text = "BU_SZ_NFET[6]"
        '
        'WOCTRIMReg18_5
        '
        Me.WOCTRIMReg18_5.FormattingEnabled = True
        Me.WOCTRIMReg18_5.Items.AddRange(New Object() {"0x0 100%", "0x1 55%", "0x2 55%", "0x3 10%"})
        Me.WOCTRIMReg18_5.Location = New System.Drawing.Point(10, 90)
        Me.WOCTRIMReg18_5.Name = "WOCTRIMReg18_5"
        Me.WOCTRIMReg18_5.Size = New System.Drawing.Size(102, 21)
        Me.WOCTRIMReg18_5.TabIndex = 139
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(8, 113)
        Me.Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(96, 13)
        Me.Label92.TabIndex = 138
        Me.Label92.Text = "BU_SZ_PFET[5:4]"
        '
        'WOCTRIMReg18_7
        '
        Me.WOCTRIMReg18_7.FormattingEnabled = True
        Me.WOCTRIMReg18_7.Location = New System.Drawing.Point(10, 23)
        Me.WOCTRIMReg18_7.Name = "WOCTRIMReg18_7"
        Me.WOCTRIMReg18_7.Size = New System.Drawing.Size(102, 21)
        Me.WOCTRIMReg18_7.TabIndex = 137
        '
        'WOCTRIMReg18_3
        '
        Me.WOCTRIMReg18_3.FormattingEnabled = True
        Me.WOCTRIMReg18_3.Location = New System.Drawing.Point(136, 23)
        Me.WOCTRIMReg18_3.Name = "WOCTRIMReg18_3"
        Me.WOCTRIMReg18_3.Size = New System.Drawing.Size(102, 21)
        Me.WOCTRIMReg18_3.TabIndex = 135
        '
        'WOCTRIMLBL_7
        '
        Me.WOCTRIMLBL_7.AutoSize = True
        Me.WOCTRIMLBL_7.Location = New System.Drawing.Point(8, 46)
        Me.WOCTRIMLBL_7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.WOCTRIMLBL_7.Name = "WOCTRIMLBL_7"
        Me.WOCTRIMLBL_7.Size = New System.Drawing.Size(108, 13)
        Me.WOCTRIMLBL_7.TabIndex = 136
        Me.WOCTRIMLBL_7.Text = "WOC_BO_TRIM[7:4]"
        '
        'WriteReg24
        '
        Me.WriteReg24.Location = New System.Drawing.Point(81, 154)
        Me.WriteReg24.Name = "WriteReg24"
        Me.WriteReg24.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg24.TabIndex = 98
        Me.WriteReg24.Text = "Write"
        Me.WriteReg24.UseVisualStyleBackColor = True
        '
        'WOCTRIMLBL_3
        '
        Me.WOCTRIMLBL_3.AutoSize = True
        Me.WOCTRIMLBL_3.Location = New System.Drawing.Point(134, 46)
        Me.WOCTRIMLBL_3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.WOCTRIMLBL_3.Name = "WOCTRIMLBL_3"
        Me.WOCTRIMLBL_3.Size = New System.Drawing.Size(111, 13)
        Me.WOCTRIMLBL_3.TabIndex = 96
        Me.WOCTRIMLBL_3.Text = "WOC_BU_TRIM [3:0]"
        '
        'ReadReg24
        '
        Me.ReadReg24.Location = New System.Drawing.Point(10, 154)
        Me.ReadReg24.Name = "ReadReg24"
        Me.ReadReg24.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg24.TabIndex = 2
        Me.ReadReg24.Text = "Read"
        Me.ReadReg24.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.OTUVTRIMReg7)
        Me.GroupBox16.Controls.Add(Me.OTUVTRIMReg3)
        Me.GroupBox16.Controls.Add(Me.Label57)
        Me.GroupBox16.Controls.Add(Me.WriteReg23)
        Me.GroupBox16.Controls.Add(Me.Label58)
        Me.GroupBox16.Controls.Add(Me.ReadReg23)
        Me.GroupBox16.Location = New System.Drawing.Point(512, 15)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(250, 126)
        Me.GroupBox16.TabIndex = 135
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "OT_UV_TRIM (Reg 0x17)"
        '
        'OTUVTRIMReg7
        '
        Me.OTUVTRIMReg7.FormattingEnabled = True
        Me.OTUVTRIMReg7.Location = New System.Drawing.Point(10, 37)
        Me.OTUVTRIMReg7.Name = "OTUVTRIMReg7"
        Me.OTUVTRIMReg7.Size = New System.Drawing.Size(102, 21)
        Me.OTUVTRIMReg7.TabIndex = 137
        '
        'OTUVTRIMReg3
        '
        Me.OTUVTRIMReg3.FormattingEnabled = True
        Me.OTUVTRIMReg3.Location = New System.Drawing.Point(136, 37)
        Me.OTUVTRIMReg3.Name = "OTUVTRIMReg3"
        Me.OTUVTRIMReg3.Size = New System.Drawing.Size(102, 21)
        Me.OTUVTRIMReg3.TabIndex = 135
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 60)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(76, 13)
        Me.Label57.TabIndex = 136
        Me.Label57.Text = "OT_TRIM[7:4]"
        '
        'WriteReg23
        '
        Me.WriteReg23.Location = New System.Drawing.Point(136, 85)
        Me.WriteReg23.Name = "WriteReg23"
        Me.WriteReg23.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg23.TabIndex = 98
        Me.WriteReg23.Text = "Write"
        Me.WriteReg23.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(134, 60)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(79, 13)
        Me.Label58.TabIndex = 96
        Me.Label58.Text = "UV_TRIM [3:0]"
        '
        'ReadReg23
        '
        Me.ReadReg23.Location = New System.Drawing.Point(10, 85)
        Me.ReadReg23.Name = "ReadReg23"
        Me.ReadReg23.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg23.TabIndex = 2
        Me.ReadReg23.Text = "Read"
        Me.ReadReg23.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.FusePGM_Reg16)
        Me.GroupBox15.Controls.Add(Me.BGCFGReg16_7)
        Me.GroupBox15.Controls.Add(Me.WriteReg22)
        Me.GroupBox15.Controls.Add(Me.ReadReg22)
        Me.GroupBox15.Controls.Add(Me.BGCFGReg16_3)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.BGCFGReg)
        Me.GroupBox15.Location = New System.Drawing.Point(234, 15)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(268, 126)
        Me.GroupBox15.TabIndex = 134
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "BG_CFG (Reg 0x16)"
        '
        'FusePGM_Reg16
        '
        Me.FusePGM_Reg16.Controls.Add(Me.BGCFGReg16_4)
        Me.FusePGM_Reg16.Controls.Add(Me.BGCFGReg16_5)
        Me.FusePGM_Reg16.Location = New System.Drawing.Point(4, 67)
        Me.FusePGM_Reg16.Name = "FusePGM_Reg16"
        Me.FusePGM_Reg16.Size = New System.Drawing.Size(134, 53)
        Me.FusePGM_Reg16.TabIndex = 138
        Me.FusePGM_Reg16.TabStop = False
        Me.FusePGM_Reg16.Text = "EN_FUSE_BURN [4]"
        '
        'BGCFGReg16_4
        '
        Me.BGCFGReg16_4.AutoSize = True
        Me.BGCFGReg16_4.Location = New System.Drawing.Point(4, 34)
        Me.BGCFGReg16_4.Name = "BGCFGReg16_4"
        Me.BGCFGReg16_4.Size = New System.Drawing.Size(114, 17)
        Me.BGCFGReg16_4.TabIndex = 5
        Me.BGCFGReg16_4.TabStop = True
        Me.BGCFGReg16_4.Text = "Fuse pgm not poss"
        Me.BGCFGReg16_4.UseVisualStyleBackColor = True
        '
        'BGCFGReg16_5
        '
        Me.BGCFGReg16_5.AutoSize = True
        Me.BGCFGReg16_5.Location = New System.Drawing.Point(4, 15)
        Me.BGCFGReg16_5.Name = "BGCFGReg16_5"
        Me.BGCFGReg16_5.Size = New System.Drawing.Size(112, 17)
        Me.BGCFGReg16_5.TabIndex = 4
        Me.BGCFGReg16_5.TabStop = True
        Me.BGCFGReg16_5.Text = "Fuse pgm enabled"
        Me.BGCFGReg16_5.UseVisualStyleBackColor = True
        '
        'BGCFGReg16_7
        '
        Me.BGCFGReg16_7.FormattingEnabled = True
        Me.BGCFGReg16_7.Location = New System.Drawing.Point(112, 19)
        Me.BGCFGReg16_7.Name = "BGCFGReg16_7"
        Me.BGCFGReg16_7.Size = New System.Drawing.Size(124, 21)
        Me.BGCFGReg16_7.TabIndex = 137
        '
        'WriteReg22
        '
        Me.WriteReg22.Location = New System.Drawing.Point(200, 67)
        Me.WriteReg22.Name = "WriteReg22"
        Me.WriteReg22.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg22.TabIndex = 98
        Me.WriteReg22.Text = "Write"
        Me.WriteReg22.UseVisualStyleBackColor = True
        '
        'ReadReg22
        '
        Me.ReadReg22.Location = New System.Drawing.Point(200, 97)
        Me.ReadReg22.Name = "ReadReg22"
        Me.ReadReg22.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg22.TabIndex = 2
        Me.ReadReg22.Text = "Read"
        Me.ReadReg22.UseVisualStyleBackColor = True
        '
        'BGCFGReg16_3
        '
        Me.BGCFGReg16_3.FormattingEnabled = True
        Me.BGCFGReg16_3.Location = New System.Drawing.Point(112, 44)
        Me.BGCFGReg16_3.Name = "BGCFGReg16_3"
        Me.BGCFGReg16_3.Size = New System.Drawing.Size(124, 21)
        Me.BGCFGReg16_3.TabIndex = 135
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(4, 19)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(92, 13)
        Me.Label56.TabIndex = 136
        Me.Label56.Text = "LFOSC_TRM[7:6]"
        '
        'BGCFGReg
        '
        Me.BGCFGReg.AutoSize = True
        Me.BGCFGReg.Location = New System.Drawing.Point(4, 44)
        Me.BGCFGReg.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.BGCFGReg.Name = "BGCFGReg"
        Me.BGCFGReg.Size = New System.Drawing.Size(109, 13)
        Me.BGCFGReg.TabIndex = 96
        Me.BGCFGReg.Text = "BG_REFR_CNT [3:0]"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.BGTRIMREG15_7)
        Me.GroupBox14.Controls.Add(Me.BGTRIMREG15_6)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Controls.Add(Me.WriteReg21)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Controls.Add(Me.ReadReg21)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 15)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(218, 126)
        Me.GroupBox14.TabIndex = 133
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "BG_TRIM (Reg 0x15)"
        '
        'BGTRIMREG15_7
        '
        Me.BGTRIMREG15_7.FormattingEnabled = True
        Me.BGTRIMREG15_7.Location = New System.Drawing.Point(78, 60)
        Me.BGTRIMREG15_7.Name = "BGTRIMREG15_7"
        Me.BGTRIMREG15_7.Size = New System.Drawing.Size(123, 21)
        Me.BGTRIMREG15_7.TabIndex = 137
        '
        'BGTRIMREG15_6
        '
        Me.BGTRIMREG15_6.FormattingEnabled = True
        Me.BGTRIMREG15_6.Location = New System.Drawing.Point(78, 85)
        Me.BGTRIMREG15_6.Name = "BGTRIMREG15_6"
        Me.BGTRIMREG15_6.Size = New System.Drawing.Size(123, 21)
        Me.BGTRIMREG15_6.TabIndex = 135
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 60)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(67, 13)
        Me.Label55.TabIndex = 136
        Me.Label55.Text = "BG_CLCK[7]"
        '
        'WriteReg21
        '
        Me.WriteReg21.Location = New System.Drawing.Point(92, 26)
        Me.WriteReg21.Name = "WriteReg21"
        Me.WriteReg21.Size = New System.Drawing.Size(52, 23)
        Me.WriteReg21.TabIndex = 98
        Me.WriteReg21.Text = "Write"
        Me.WriteReg21.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 85)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 26)
        Me.Label54.TabIndex = 96
        Me.Label54.Text = "BGTRIM mV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[6:0]"
        '
        'ReadReg21
        '
        Me.ReadReg21.Location = New System.Drawing.Point(10, 26)
        Me.ReadReg21.Name = "ReadReg21"
        Me.ReadReg21.Size = New System.Drawing.Size(52, 23)
        Me.ReadReg21.TabIndex = 2
        Me.ReadReg21.Text = "Read"
        Me.ReadReg21.UseVisualStyleBackColor = True
        '
        'TabPage90
        '
        Me.TabPage90.Controls.Add(Me.gBox_CSVwrite)
        Me.TabPage90.Controls.Add(Me.manualbox)
        Me.TabPage90.Controls.Add(Me.GroupBox12)
        Me.TabPage90.Controls.Add(Me.GroupBox61)
        Me.TabPage90.Controls.Add(Me.GroupBox21)
        Me.TabPage90.Location = New System.Drawing.Point(4, 22)
        Me.TabPage90.Name = "TabPage90"
        Me.TabPage90.Size = New System.Drawing.Size(1288, 337)
        Me.TabPage90.TabIndex = 13
        Me.TabPage90.Text = "General"
        Me.TabPage90.UseVisualStyleBackColor = True
        '
        'gBox_CSVwrite
        '
        Me.gBox_CSVwrite.Controls.Add(Me.rbtn_CSVwrite2)
        Me.gBox_CSVwrite.Controls.Add(Me.rbtn_CSVwrite1)
        Me.gBox_CSVwrite.Controls.Add(Me.rbtn_CSVwrite0)
        Me.gBox_CSVwrite.Location = New System.Drawing.Point(723, 250)
        Me.gBox_CSVwrite.Name = "gBox_CSVwrite"
        Me.gBox_CSVwrite.Size = New System.Drawing.Size(431, 84)
        Me.gBox_CSVwrite.TabIndex = 169
        Me.gBox_CSVwrite.TabStop = False
        Me.gBox_CSVwrite.Text = "Load File - Auto Write Selection"
        Me.gBox_CSVwrite.Visible = False
        '
        'rbtn_CSVwrite2
        '
        Me.rbtn_CSVwrite2.AutoSize = True
        Me.rbtn_CSVwrite2.Location = New System.Drawing.Point(6, 64)
        Me.rbtn_CSVwrite2.Name = "rbtn_CSVwrite2"
        Me.rbtn_CSVwrite2.Size = New System.Drawing.Size(366, 17)
        Me.rbtn_CSVwrite2.TabIndex = 2
        Me.rbtn_CSVwrite2.Text = "Auto Write Reg+EE: Update GUI controls and write Registers+EEPROM"
        Me.rbtn_CSVwrite2.UseVisualStyleBackColor = True
        Me.rbtn_CSVwrite2.Visible = False
        '
        'rbtn_CSVwrite1
        '
        Me.rbtn_CSVwrite1.AutoSize = True
        Me.rbtn_CSVwrite1.Location = New System.Drawing.Point(6, 41)
        Me.rbtn_CSVwrite1.Name = "rbtn_CSVwrite1"
        Me.rbtn_CSVwrite1.Size = New System.Drawing.Size(316, 17)
        Me.rbtn_CSVwrite1.TabIndex = 1
        Me.rbtn_CSVwrite1.Text = "Auto Write Reg: Update GUI controls and write Registers only"
        Me.rbtn_CSVwrite1.UseVisualStyleBackColor = True
        '
        'rbtn_CSVwrite0
        '
        Me.rbtn_CSVwrite0.AutoSize = True
        Me.rbtn_CSVwrite0.Checked = True
        Me.rbtn_CSVwrite0.Location = New System.Drawing.Point(6, 19)
        Me.rbtn_CSVwrite0.Name = "rbtn_CSVwrite0"
        Me.rbtn_CSVwrite0.Size = New System.Drawing.Size(415, 17)
        Me.rbtn_CSVwrite0.TabIndex = 0
        Me.rbtn_CSVwrite0.TabStop = True
        Me.rbtn_CSVwrite0.Text = "No Auto Write: GUI controls updated to match load file settings, no registers writ" & _
    "ten"
        Me.rbtn_CSVwrite0.UseVisualStyleBackColor = True
        '
        'manualbox
        '
        Me.manualbox.Controls.Add(Me.chk16bitAddr)
        Me.manualbox.Controls.Add(Me.btnCopyAddr)
        Me.manualbox.Controls.Add(Me.btnBit11)
        Me.manualbox.Controls.Add(Me.lblBitName11)
        Me.manualbox.Controls.Add(Me.chkUseWP)
        Me.manualbox.Controls.Add(Me.lblI2CWP)
        Me.manualbox.Controls.Add(Me.txtI2CWP)
        Me.manualbox.Controls.Add(Me.Label16)
        Me.manualbox.Controls.Add(Me.btnManualWrite1)
        Me.manualbox.Controls.Add(Me.Label14)
        Me.manualbox.Controls.Add(Me.txtManualRegaddr)
        Me.manualbox.Controls.Add(Me.txtUpDnManual)
        Me.manualbox.Controls.Add(Me.Label13)
        Me.manualbox.Controls.Add(Me.txtManualI2Caddr)
        Me.manualbox.Controls.Add(Me.btnManualRead)
        Me.manualbox.Controls.Add(Me.btnManualWrite0)
        Me.manualbox.Controls.Add(Me.btnBit0)
        Me.manualbox.Controls.Add(Me.btnBit1)
        Me.manualbox.Controls.Add(Me.btnBit2)
        Me.manualbox.Controls.Add(Me.btnBit3)
        Me.manualbox.Controls.Add(Me.btnBit4)
        Me.manualbox.Controls.Add(Me.btnBit5)
        Me.manualbox.Controls.Add(Me.btnBit6)
        Me.manualbox.Controls.Add(Me.btnBit7)
        Me.manualbox.Controls.Add(Me.btnBit8)
        Me.manualbox.Controls.Add(Me.btnBit9)
        Me.manualbox.Controls.Add(Me.btnBit10)
        Me.manualbox.Controls.Add(Me.lblBitName0)
        Me.manualbox.Controls.Add(Me.lblBitName1)
        Me.manualbox.Controls.Add(Me.lblBitName2)
        Me.manualbox.Controls.Add(Me.lblBitName3)
        Me.manualbox.Controls.Add(Me.lblBitName4)
        Me.manualbox.Controls.Add(Me.lblBitName5)
        Me.manualbox.Controls.Add(Me.lblBitName6)
        Me.manualbox.Controls.Add(Me.lblBitName7)
        Me.manualbox.Controls.Add(Me.lblBitName8)
        Me.manualbox.Controls.Add(Me.lblBitName9)
        Me.manualbox.Controls.Add(Me.lblBitName10)
        Me.manualbox.Location = New System.Drawing.Point(539, 3)
        Me.manualbox.Name = "manualbox"
        Me.manualbox.Size = New System.Drawing.Size(746, 123)
        Me.manualbox.TabIndex = 168
        Me.manualbox.TabStop = False
        Me.manualbox.Text = "Manual Transaction"
        '
        'chk16bitAddr
        '
        Me.chk16bitAddr.AutoSize = True
        Me.chk16bitAddr.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk16bitAddr.Location = New System.Drawing.Point(525, 66)
        Me.chk16bitAddr.Name = "chk16bitAddr"
        Me.chk16bitAddr.Size = New System.Drawing.Size(77, 17)
        Me.chk16bitAddr.TabIndex = 37
        Me.chk16bitAddr.Text = "16-bit Addr"
        Me.chk16bitAddr.UseVisualStyleBackColor = True
        Me.chk16bitAddr.Visible = False
        '
        'btnCopyAddr
        '
        Me.btnCopyAddr.Location = New System.Drawing.Point(428, 90)
        Me.btnCopyAddr.Name = "btnCopyAddr"
        Me.btnCopyAddr.Size = New System.Drawing.Size(77, 20)
        Me.btnCopyAddr.TabIndex = 36
        Me.btnCopyAddr.Text = "Copy Addr"
        Me.btnCopyAddr.UseVisualStyleBackColor = True
        '
        'btnBit11
        '
        Me.btnBit11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit11.Location = New System.Drawing.Point(38, 36)
        Me.btnBit11.Name = "btnBit11"
        Me.btnBit11.Size = New System.Drawing.Size(30, 26)
        Me.btnBit11.TabIndex = 35
        Me.btnBit11.Text = "0"
        Me.btnBit11.UseVisualStyleBackColor = True
        '
        'lblBitName11
        '
        Me.lblBitName11.AutoSize = True
        Me.lblBitName11.Location = New System.Drawing.Point(40, 15)
        Me.lblBitName11.Name = "lblBitName11"
        Me.lblBitName11.Size = New System.Drawing.Size(25, 13)
        Me.lblBitName11.TabIndex = 34
        Me.lblBitName11.Text = "b11"
        '
        'chkUseWP
        '
        Me.chkUseWP.AutoSize = True
        Me.chkUseWP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseWP.Location = New System.Drawing.Point(527, 86)
        Me.chkUseWP.Name = "chkUseWP"
        Me.chkUseWP.Size = New System.Drawing.Size(75, 30)
        Me.chkUseWP.TabIndex = 33
        Me.chkUseWP.Text = "Use WP " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sequence"
        Me.chkUseWP.UseVisualStyleBackColor = True
        Me.chkUseWP.Visible = False
        '
        'lblI2CWP
        '
        Me.lblI2CWP.AutoSize = True
        Me.lblI2CWP.Location = New System.Drawing.Point(615, 77)
        Me.lblI2CWP.Name = "lblI2CWP"
        Me.lblI2CWP.Size = New System.Drawing.Size(76, 26)
        Me.lblI2CWP.TabIndex = 32
        Me.lblI2CWP.Text = "7-bit I2C WP " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address (HEX)"
        Me.lblI2CWP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblI2CWP.Visible = False
        '
        'txtI2CWP
        '
        Me.txtI2CWP.Location = New System.Drawing.Point(698, 78)
        Me.txtI2CWP.Name = "txtI2CWP"
        Me.txtI2CWP.Size = New System.Drawing.Size(39, 20)
        Me.txtI2CWP.TabIndex = 31
        Me.txtI2CWP.Text = "74"
        Me.txtI2CWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtI2CWP.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(524, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Reg Val (HEX)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnManualWrite1
        '
        Me.btnManualWrite1.Location = New System.Drawing.Point(56, 90)
        Me.btnManualWrite1.Name = "btnManualWrite1"
        Me.btnManualWrite1.Size = New System.Drawing.Size(104, 20)
        Me.btnManualWrite1.TabIndex = 29
        Me.btnManualWrite1.Text = "WRITE EEPROM"
        Me.btnManualWrite1.UseVisualStyleBackColor = True
        Me.btnManualWrite1.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(615, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 26)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Register " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address (HEX)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtManualRegaddr
        '
        Me.txtManualRegaddr.Location = New System.Drawing.Point(697, 47)
        Me.txtManualRegaddr.Name = "txtManualRegaddr"
        Me.txtManualRegaddr.Size = New System.Drawing.Size(39, 20)
        Me.txtManualRegaddr.TabIndex = 27
        Me.txtManualRegaddr.Text = "00"
        Me.txtManualRegaddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUpDnManual
        '
        Me.txtUpDnManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpDnManual.Hexadecimal = True
        Me.txtUpDnManual.Location = New System.Drawing.Point(522, 36)
        Me.txtUpDnManual.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtUpDnManual.Name = "txtUpDnManual"
        Me.txtUpDnManual.Size = New System.Drawing.Size(74, 20)
        Me.txtUpDnManual.TabIndex = 26
        Me.txtUpDnManual.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(615, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 26)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "7-bit I2C " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address (HEX)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtManualI2Caddr
        '
        Me.txtManualI2Caddr.Location = New System.Drawing.Point(698, 16)
        Me.txtManualI2Caddr.Name = "txtManualI2Caddr"
        Me.txtManualI2Caddr.Size = New System.Drawing.Size(39, 20)
        Me.txtManualI2Caddr.TabIndex = 24
        Me.txtManualI2Caddr.Text = "18"
        Me.txtManualI2Caddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnManualRead
        '
        Me.btnManualRead.Location = New System.Drawing.Point(301, 90)
        Me.btnManualRead.Name = "btnManualRead"
        Me.btnManualRead.Size = New System.Drawing.Size(104, 20)
        Me.btnManualRead.TabIndex = 23
        Me.btnManualRead.Text = "READ"
        Me.btnManualRead.UseVisualStyleBackColor = True
        '
        'btnManualWrite0
        '
        Me.btnManualWrite0.Location = New System.Drawing.Point(177, 90)
        Me.btnManualWrite0.Name = "btnManualWrite0"
        Me.btnManualWrite0.Size = New System.Drawing.Size(104, 20)
        Me.btnManualWrite0.TabIndex = 22
        Me.btnManualWrite0.Text = "WRITE REG"
        Me.btnManualWrite0.UseVisualStyleBackColor = True
        '
        'btnBit0
        '
        Me.btnBit0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit0.Location = New System.Drawing.Point(428, 37)
        Me.btnBit0.Name = "btnBit0"
        Me.btnBit0.Size = New System.Drawing.Size(30, 26)
        Me.btnBit0.TabIndex = 21
        Me.btnBit0.Text = "0"
        Me.btnBit0.UseVisualStyleBackColor = True
        '
        'btnBit1
        '
        Me.btnBit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit1.Location = New System.Drawing.Point(393, 37)
        Me.btnBit1.Name = "btnBit1"
        Me.btnBit1.Size = New System.Drawing.Size(30, 26)
        Me.btnBit1.TabIndex = 20
        Me.btnBit1.Text = "0"
        Me.btnBit1.UseVisualStyleBackColor = True
        '
        'btnBit2
        '
        Me.btnBit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit2.Location = New System.Drawing.Point(359, 37)
        Me.btnBit2.Name = "btnBit2"
        Me.btnBit2.Size = New System.Drawing.Size(30, 26)
        Me.btnBit2.TabIndex = 19
        Me.btnBit2.Text = "0"
        Me.btnBit2.UseVisualStyleBackColor = True
        '
        'btnBit3
        '
        Me.btnBit3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit3.Location = New System.Drawing.Point(323, 37)
        Me.btnBit3.Name = "btnBit3"
        Me.btnBit3.Size = New System.Drawing.Size(30, 26)
        Me.btnBit3.TabIndex = 18
        Me.btnBit3.Text = "0"
        Me.btnBit3.UseVisualStyleBackColor = True
        '
        'btnBit4
        '
        Me.btnBit4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit4.Location = New System.Drawing.Point(287, 37)
        Me.btnBit4.Name = "btnBit4"
        Me.btnBit4.Size = New System.Drawing.Size(30, 26)
        Me.btnBit4.TabIndex = 17
        Me.btnBit4.Text = "0"
        Me.btnBit4.UseVisualStyleBackColor = True
        '
        'btnBit5
        '
        Me.btnBit5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit5.Location = New System.Drawing.Point(251, 37)
        Me.btnBit5.Name = "btnBit5"
        Me.btnBit5.Size = New System.Drawing.Size(30, 26)
        Me.btnBit5.TabIndex = 16
        Me.btnBit5.Text = "0"
        Me.btnBit5.UseVisualStyleBackColor = True
        '
        'btnBit6
        '
        Me.btnBit6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit6.Location = New System.Drawing.Point(217, 37)
        Me.btnBit6.Name = "btnBit6"
        Me.btnBit6.Size = New System.Drawing.Size(30, 26)
        Me.btnBit6.TabIndex = 15
        Me.btnBit6.Text = "0"
        Me.btnBit6.UseVisualStyleBackColor = True
        '
        'btnBit7
        '
        Me.btnBit7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit7.Location = New System.Drawing.Point(182, 37)
        Me.btnBit7.Name = "btnBit7"
        Me.btnBit7.Size = New System.Drawing.Size(30, 26)
        Me.btnBit7.TabIndex = 14
        Me.btnBit7.Text = "0"
        Me.btnBit7.UseVisualStyleBackColor = True
        '
        'btnBit8
        '
        Me.btnBit8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit8.Location = New System.Drawing.Point(146, 37)
        Me.btnBit8.Name = "btnBit8"
        Me.btnBit8.Size = New System.Drawing.Size(30, 26)
        Me.btnBit8.TabIndex = 13
        Me.btnBit8.Text = "0"
        Me.btnBit8.UseVisualStyleBackColor = True
        '
        'btnBit9
        '
        Me.btnBit9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit9.Location = New System.Drawing.Point(110, 37)
        Me.btnBit9.Name = "btnBit9"
        Me.btnBit9.Size = New System.Drawing.Size(30, 26)
        Me.btnBit9.TabIndex = 12
        Me.btnBit9.Text = "0"
        Me.btnBit9.UseVisualStyleBackColor = True
        '
        'btnBit10
        '
        Me.btnBit10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBit10.Location = New System.Drawing.Point(74, 37)
        Me.btnBit10.Name = "btnBit10"
        Me.btnBit10.Size = New System.Drawing.Size(30, 26)
        Me.btnBit10.TabIndex = 11
        Me.btnBit10.Text = "0"
        Me.btnBit10.UseVisualStyleBackColor = True
        '
        'lblBitName0
        '
        Me.lblBitName0.AutoSize = True
        Me.lblBitName0.Location = New System.Drawing.Point(436, 16)
        Me.lblBitName0.Name = "lblBitName0"
        Me.lblBitName0.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName0.TabIndex = 10
        Me.lblBitName0.Text = "b0"
        '
        'lblBitName1
        '
        Me.lblBitName1.AutoSize = True
        Me.lblBitName1.Location = New System.Drawing.Point(401, 16)
        Me.lblBitName1.Name = "lblBitName1"
        Me.lblBitName1.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName1.TabIndex = 9
        Me.lblBitName1.Text = "b1"
        '
        'lblBitName2
        '
        Me.lblBitName2.AutoSize = True
        Me.lblBitName2.Location = New System.Drawing.Point(360, 16)
        Me.lblBitName2.Name = "lblBitName2"
        Me.lblBitName2.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName2.TabIndex = 8
        Me.lblBitName2.Text = "b2"
        '
        'lblBitName3
        '
        Me.lblBitName3.AutoSize = True
        Me.lblBitName3.Location = New System.Drawing.Point(324, 16)
        Me.lblBitName3.Name = "lblBitName3"
        Me.lblBitName3.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName3.TabIndex = 7
        Me.lblBitName3.Text = "b3"
        '
        'lblBitName4
        '
        Me.lblBitName4.AutoSize = True
        Me.lblBitName4.Location = New System.Drawing.Point(286, 16)
        Me.lblBitName4.Name = "lblBitName4"
        Me.lblBitName4.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName4.TabIndex = 6
        Me.lblBitName4.Text = "b4"
        '
        'lblBitName5
        '
        Me.lblBitName5.AutoSize = True
        Me.lblBitName5.Location = New System.Drawing.Point(245, 16)
        Me.lblBitName5.Name = "lblBitName5"
        Me.lblBitName5.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName5.TabIndex = 5
        Me.lblBitName5.Text = "b5"
        '
        'lblBitName6
        '
        Me.lblBitName6.AutoSize = True
        Me.lblBitName6.Location = New System.Drawing.Point(211, 16)
        Me.lblBitName6.Name = "lblBitName6"
        Me.lblBitName6.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName6.TabIndex = 4
        Me.lblBitName6.Text = "b6"
        '
        'lblBitName7
        '
        Me.lblBitName7.AutoSize = True
        Me.lblBitName7.Location = New System.Drawing.Point(181, 16)
        Me.lblBitName7.Name = "lblBitName7"
        Me.lblBitName7.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName7.TabIndex = 3
        Me.lblBitName7.Text = "b7"
        '
        'lblBitName8
        '
        Me.lblBitName8.AutoSize = True
        Me.lblBitName8.Location = New System.Drawing.Point(150, 16)
        Me.lblBitName8.Name = "lblBitName8"
        Me.lblBitName8.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName8.TabIndex = 2
        Me.lblBitName8.Text = "b8"
        '
        'lblBitName9
        '
        Me.lblBitName9.AutoSize = True
        Me.lblBitName9.Location = New System.Drawing.Point(107, 16)
        Me.lblBitName9.Name = "lblBitName9"
        Me.lblBitName9.Size = New System.Drawing.Size(19, 13)
        Me.lblBitName9.TabIndex = 1
        Me.lblBitName9.Text = "b9"
        '
        'lblBitName10
        '
        Me.lblBitName10.AutoSize = True
        Me.lblBitName10.Location = New System.Drawing.Point(76, 16)
        Me.lblBitName10.Name = "lblBitName10"
        Me.lblBitName10.Size = New System.Drawing.Size(25, 13)
        Me.lblBitName10.TabIndex = 0
        Me.lblBitName10.Text = "b10"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox58)
    End Sub

End Class
