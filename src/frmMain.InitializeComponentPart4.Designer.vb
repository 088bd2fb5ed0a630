Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox12.Controls.Add(Me.chkRepeatStart)
        Me.GroupBox12.Controls.Add(Me.GroupBox28)
        Me.GroupBox12.Controls.Add(Me.GroupBox23)
        Me.GroupBox12.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(437, 323)
        Me.GroupBox12.TabIndex = 81
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "USB Dongle Setup"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Label436)
        Me.GroupBox58.Controls.Add(Me.Label89)
        Me.GroupBox58.Controls.Add(Me.btnReadGPIO)
        Me.GroupBox58.Controls.Add(Me.btnWriteGPIO)
        Me.GroupBox58.Controls.Add(Me.Label52)
        Me.GroupBox58.Controls.Add(Me.Label53)
        Me.GroupBox58.Controls.Add(Me.Label85)
        Me.GroupBox58.Controls.Add(Me.Label86)
        Me.GroupBox58.Controls.Add(Me.Label87)
        Me.GroupBox58.Controls.Add(Me.Label88)
        Me.GroupBox58.Controls.Add(Me.Label95)
        Me.GroupBox58.Controls.Add(Me.Label96)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two0)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two1)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two2)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two3)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two4)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two5)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two6)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_two7)
        Me.GroupBox58.Controls.Add(Me.Label97)
        Me.GroupBox58.Controls.Add(Me.Label98)
        Me.GroupBox58.Controls.Add(Me.Label99)
        Me.GroupBox58.Controls.Add(Me.Label100)
        Me.GroupBox58.Controls.Add(Me.Label101)
        Me.GroupBox58.Controls.Add(Me.Label102)
        Me.GroupBox58.Controls.Add(Me.Label103)
        Me.GroupBox58.Controls.Add(Me.Label104)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one0)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one1)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one2)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one3)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one4)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one5)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one6)
        Me.GroupBox58.Controls.Add(Me.chkGPIOport_one7)
        Me.GroupBox58.Location = New System.Drawing.Point(16, 179)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(412, 138)
        Me.GroupBox58.TabIndex = 79
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "uC: GPIO Static Set"
        '
        'Label436
        '
        Me.Label436.AutoSize = True
        Me.Label436.Location = New System.Drawing.Point(-3, 61)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(0, 13)
        Me.Label436.TabIndex = 134
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(278, 10)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(96, 13)
        Me.Label89.TabIndex = 133
        Me.Label89.Text = "Checked=HIGH '1'"
        '
        'btnReadGPIO
        '
        Me.btnReadGPIO.Location = New System.Drawing.Point(362, 40)
        Me.btnReadGPIO.Name = "btnReadGPIO"
        Me.btnReadGPIO.Size = New System.Drawing.Size(44, 21)
        Me.btnReadGPIO.TabIndex = 132
        Me.btnReadGPIO.Text = "Read"
        Me.btnReadGPIO.UseVisualStyleBackColor = True
        '
        'btnWriteGPIO
        '
        Me.btnWriteGPIO.Location = New System.Drawing.Point(362, 78)
        Me.btnWriteGPIO.Name = "btnWriteGPIO"
        Me.btnWriteGPIO.Size = New System.Drawing.Size(44, 21)
        Me.btnWriteGPIO.TabIndex = 131
        Me.btnWriteGPIO.Text = "Write"
        Me.btnWriteGPIO.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(309, 82)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 13)
        Me.Label52.TabIndex = 126
        Me.Label52.Text = "P2.0"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(265, 82)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 13)
        Me.Label53.TabIndex = 125
        Me.Label53.Text = "P2.1"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(221, 82)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(29, 13)
        Me.Label85.TabIndex = 124
        Me.Label85.Text = "P2.2"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(177, 82)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 13)
        Me.Label86.TabIndex = 123
        Me.Label86.Text = "P2.3"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(133, 82)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 13)
        Me.Label87.TabIndex = 122
        Me.Label87.Text = "P2.4"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(89, 82)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(29, 13)
        Me.Label88.TabIndex = 121
        Me.Label88.Text = "P2.5"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(45, 82)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(29, 13)
        Me.Label95.TabIndex = 120
        Me.Label95.Text = "P2.6"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(1, 82)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(29, 13)
        Me.Label96.TabIndex = 119
        Me.Label96.Text = "P2.7"
        '
        'chkGPIOport_two0
        '
        Me.chkGPIOport_two0.AutoSize = True
        Me.chkGPIOport_two0.Location = New System.Drawing.Point(318, 98)
        Me.chkGPIOport_two0.Name = "chkGPIOport_two0"
        Me.chkGPIOport_two0.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two0.TabIndex = 118
        Me.chkGPIOport_two0.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two1
        '
        Me.chkGPIOport_two1.AutoSize = True
        Me.chkGPIOport_two1.Location = New System.Drawing.Point(274, 98)
        Me.chkGPIOport_two1.Name = "chkGPIOport_two1"
        Me.chkGPIOport_two1.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two1.TabIndex = 117
        Me.chkGPIOport_two1.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two2
        '
        Me.chkGPIOport_two2.AutoSize = True
        Me.chkGPIOport_two2.Location = New System.Drawing.Point(230, 98)
        Me.chkGPIOport_two2.Name = "chkGPIOport_two2"
        Me.chkGPIOport_two2.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two2.TabIndex = 116
        Me.chkGPIOport_two2.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two3
        '
        Me.chkGPIOport_two3.AutoSize = True
        Me.chkGPIOport_two3.Location = New System.Drawing.Point(186, 98)
        Me.chkGPIOport_two3.Name = "chkGPIOport_two3"
        Me.chkGPIOport_two3.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two3.TabIndex = 115
        Me.chkGPIOport_two3.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two4
        '
        Me.chkGPIOport_two4.AutoSize = True
        Me.chkGPIOport_two4.Location = New System.Drawing.Point(142, 98)
        Me.chkGPIOport_two4.Name = "chkGPIOport_two4"
        Me.chkGPIOport_two4.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two4.TabIndex = 114
        Me.chkGPIOport_two4.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two5
        '
        Me.chkGPIOport_two5.AutoSize = True
        Me.chkGPIOport_two5.Location = New System.Drawing.Point(98, 98)
        Me.chkGPIOport_two5.Name = "chkGPIOport_two5"
        Me.chkGPIOport_two5.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two5.TabIndex = 113
        Me.chkGPIOport_two5.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two6
        '
        Me.chkGPIOport_two6.AutoSize = True
        Me.chkGPIOport_two6.Location = New System.Drawing.Point(54, 98)
        Me.chkGPIOport_two6.Name = "chkGPIOport_two6"
        Me.chkGPIOport_two6.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two6.TabIndex = 112
        Me.chkGPIOport_two6.UseVisualStyleBackColor = True
        '
        'chkGPIOport_two7
        '
        Me.chkGPIOport_two7.AutoSize = True
        Me.chkGPIOport_two7.Location = New System.Drawing.Point(10, 98)
        Me.chkGPIOport_two7.Name = "chkGPIOport_two7"
        Me.chkGPIOport_two7.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_two7.TabIndex = 111
        Me.chkGPIOport_two7.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(309, 28)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 13)
        Me.Label97.TabIndex = 110
        Me.Label97.Text = "P1.0"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(265, 28)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(29, 13)
        Me.Label98.TabIndex = 109
        Me.Label98.Text = "P1.1"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(221, 28)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(29, 13)
        Me.Label99.TabIndex = 108
        Me.Label99.Text = "P1.2"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(177, 28)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(29, 13)
        Me.Label100.TabIndex = 107
        Me.Label100.Text = "P1.3"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(133, 28)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(29, 13)
        Me.Label101.TabIndex = 106
        Me.Label101.Text = "P1.4"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(89, 28)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(29, 13)
        Me.Label102.TabIndex = 105
        Me.Label102.Text = "P1.5"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(45, 28)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 13)
        Me.Label103.TabIndex = 104
        Me.Label103.Text = "P1.6"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(1, 28)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(29, 13)
        Me.Label104.TabIndex = 103
        Me.Label104.Text = "P1.7"
        '
        'chkGPIOport_one0
        '
        Me.chkGPIOport_one0.AutoSize = True
        Me.chkGPIOport_one0.Location = New System.Drawing.Point(318, 44)
        Me.chkGPIOport_one0.Name = "chkGPIOport_one0"
        Me.chkGPIOport_one0.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one0.TabIndex = 102
        Me.chkGPIOport_one0.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one1
        '
        Me.chkGPIOport_one1.AutoSize = True
        Me.chkGPIOport_one1.Location = New System.Drawing.Point(274, 44)
        Me.chkGPIOport_one1.Name = "chkGPIOport_one1"
        Me.chkGPIOport_one1.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one1.TabIndex = 101
        Me.chkGPIOport_one1.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one2
        '
        Me.chkGPIOport_one2.AutoSize = True
        Me.chkGPIOport_one2.Location = New System.Drawing.Point(230, 44)
        Me.chkGPIOport_one2.Name = "chkGPIOport_one2"
        Me.chkGPIOport_one2.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one2.TabIndex = 100
        Me.chkGPIOport_one2.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one3
        '
        Me.chkGPIOport_one3.AutoSize = True
        Me.chkGPIOport_one3.Location = New System.Drawing.Point(186, 44)
        Me.chkGPIOport_one3.Name = "chkGPIOport_one3"
        Me.chkGPIOport_one3.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one3.TabIndex = 99
        Me.chkGPIOport_one3.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one4
        '
        Me.chkGPIOport_one4.AutoSize = True
        Me.chkGPIOport_one4.Location = New System.Drawing.Point(142, 44)
        Me.chkGPIOport_one4.Name = "chkGPIOport_one4"
        Me.chkGPIOport_one4.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one4.TabIndex = 98
        Me.chkGPIOport_one4.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one5
        '
        Me.chkGPIOport_one5.AutoSize = True
        Me.chkGPIOport_one5.Location = New System.Drawing.Point(98, 44)
        Me.chkGPIOport_one5.Name = "chkGPIOport_one5"
        Me.chkGPIOport_one5.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one5.TabIndex = 97
        Me.chkGPIOport_one5.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one6
        '
        Me.chkGPIOport_one6.AutoSize = True
        Me.chkGPIOport_one6.Location = New System.Drawing.Point(54, 44)
        Me.chkGPIOport_one6.Name = "chkGPIOport_one6"
        Me.chkGPIOport_one6.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one6.TabIndex = 96
        Me.chkGPIOport_one6.UseVisualStyleBackColor = True
        '
        'chkGPIOport_one7
        '
        Me.chkGPIOport_one7.AutoSize = True
        Me.chkGPIOport_one7.Location = New System.Drawing.Point(10, 44)
        Me.chkGPIOport_one7.Name = "chkGPIOport_one7"
        Me.chkGPIOport_one7.Size = New System.Drawing.Size(15, 14)
        Me.chkGPIOport_one7.TabIndex = 95
        Me.chkGPIOport_one7.UseVisualStyleBackColor = True
        '
        'chkRepeatStart
        '
        Me.chkRepeatStart.AutoSize = True
        Me.chkRepeatStart.Checked = True
        Me.chkRepeatStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRepeatStart.Location = New System.Drawing.Point(225, 35)
        Me.chkRepeatStart.Name = "chkRepeatStart"
        Me.chkRepeatStart.Size = New System.Drawing.Size(168, 30)
        Me.chkRepeatStart.TabIndex = 12
        Me.chkRepeatStart.Text = "Set to Enable I2C repeat start " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for read-back sequence"
        Me.chkRepeatStart.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.radioI2Cfreq15)
        Me.GroupBox28.Controls.Add(Me.radioI2Cfreq12)
        Me.GroupBox28.Controls.Add(Me.radioI2Cfreq11)
        Me.GroupBox28.Controls.Add(Me.radioI2Cfreq10)
        Me.GroupBox28.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(200, 64)
        Me.GroupBox28.TabIndex = 76
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "uC: I2C Frequency"
        '
        'radioI2Cfreq15
        '
        Me.radioI2Cfreq15.AutoSize = True
        Me.radioI2Cfreq15.Location = New System.Drawing.Point(98, 41)
        Me.radioI2Cfreq15.Name = "radioI2Cfreq15"
        Me.radioI2Cfreq15.Size = New System.Drawing.Size(53, 17)
        Me.radioI2Cfreq15.TabIndex = 3
        Me.radioI2Cfreq15.Text = "1MHz" & Global.Microsoft.VisualBasic.ChrW(13)
        Me.radioI2Cfreq15.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq12
        '
        Me.radioI2Cfreq12.AutoSize = True
        Me.radioI2Cfreq12.Checked = True
        Me.radioI2Cfreq12.Location = New System.Drawing.Point(7, 41)
        Me.radioI2Cfreq12.Name = "radioI2Cfreq12"
        Me.radioI2Cfreq12.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq12.TabIndex = 2
        Me.radioI2Cfreq12.TabStop = True
        Me.radioI2Cfreq12.Text = "400kHz" & Global.Microsoft.VisualBasic.ChrW(13)
        Me.radioI2Cfreq12.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq11
        '
        Me.radioI2Cfreq11.AutoSize = True
        Me.radioI2Cfreq11.Location = New System.Drawing.Point(98, 16)
        Me.radioI2Cfreq11.Name = "radioI2Cfreq11"
        Me.radioI2Cfreq11.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq11.TabIndex = 1
        Me.radioI2Cfreq11.Text = "200kHz"
        Me.radioI2Cfreq11.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq10
        '
        Me.radioI2Cfreq10.AutoSize = True
        Me.radioI2Cfreq10.Location = New System.Drawing.Point(7, 16)
        Me.radioI2Cfreq10.Name = "radioI2Cfreq10"
        Me.radioI2Cfreq10.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq10.TabIndex = 0
        Me.radioI2Cfreq10.Text = "100kHz"
        Me.radioI2Cfreq10.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.btnGetHIDinfo)
        Me.GroupBox23.Controls.Add(Me.btnClearHIDinfo)
        Me.GroupBox23.Controls.Add(Me.btnGetDLLinfo)
        Me.GroupBox23.Controls.Add(Me.txtGetHIDinfo)
        Me.GroupBox23.Controls.Add(Me.txtGetDLLinfo)
        Me.GroupBox23.Location = New System.Drawing.Point(16, 90)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(412, 74)
        Me.GroupBox23.TabIndex = 11
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "HID Info"
        '
        'btnGetHIDinfo
        '
        Me.btnGetHIDinfo.Location = New System.Drawing.Point(8, 45)
        Me.btnGetHIDinfo.Name = "btnGetHIDinfo"
        Me.btnGetHIDinfo.Size = New System.Drawing.Size(89, 19)
        Me.btnGetHIDinfo.TabIndex = 3
        Me.btnGetHIDinfo.Text = "Get HID Info"
        Me.btnGetHIDinfo.UseVisualStyleBackColor = True
        '
        'btnClearHIDinfo
        '
        Me.btnClearHIDinfo.Location = New System.Drawing.Point(310, 27)
        Me.btnClearHIDinfo.Name = "btnClearHIDinfo"
        Me.btnClearHIDinfo.Size = New System.Drawing.Size(76, 24)
        Me.btnClearHIDinfo.TabIndex = 13
        Me.btnClearHIDinfo.Text = "Clear"
        Me.btnClearHIDinfo.UseVisualStyleBackColor = True
        '
        'btnGetDLLinfo
        '
        Me.btnGetDLLinfo.Location = New System.Drawing.Point(8, 20)
        Me.btnGetDLLinfo.Name = "btnGetDLLinfo"
        Me.btnGetDLLinfo.Size = New System.Drawing.Size(89, 19)
        Me.btnGetDLLinfo.TabIndex = 2
        Me.btnGetDLLinfo.Text = "Get DLL Info"
        Me.btnGetDLLinfo.UseVisualStyleBackColor = True
        '
        'txtGetHIDinfo
        '
        Me.txtGetHIDinfo.Location = New System.Drawing.Point(101, 45)
        Me.txtGetHIDinfo.Name = "txtGetHIDinfo"
        Me.txtGetHIDinfo.ReadOnly = True
        Me.txtGetHIDinfo.Size = New System.Drawing.Size(187, 20)
        Me.txtGetHIDinfo.TabIndex = 1
        '
        'txtGetDLLinfo
        '
        Me.txtGetDLLinfo.Location = New System.Drawing.Point(101, 20)
        Me.txtGetDLLinfo.Name = "txtGetDLLinfo"
        Me.txtGetDLLinfo.ReadOnly = True
        Me.txtGetDLLinfo.Size = New System.Drawing.Size(187, 20)
        Me.txtGetDLLinfo.TabIndex = 0
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Label163)
        Me.GroupBox61.Controls.Add(Me.btnReadDump)
        Me.GroupBox61.Location = New System.Drawing.Point(1102, 129)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(183, 76)
        Me.GroupBox61.TabIndex = 80
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "Dump"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(30, 16)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(118, 26)
        Me.Label163.TabIndex = 1
        Me.Label163.Text = "Read all registers, and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "save values to dumpfile"
        '
        'btnReadDump
        '
        Me.btnReadDump.Location = New System.Drawing.Point(51, 45)
        Me.btnReadDump.Name = "btnReadDump"
        Me.btnReadDump.Size = New System.Drawing.Size(66, 22)
        Me.btnReadDump.TabIndex = 0
        Me.btnReadDump.Text = "Reg Dump"
        Me.ToolTip1.SetToolTip(Me.btnReadDump, "Reads all the Registers from the IC and saves it in the text file")
        Me.btnReadDump.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.txtHEXfromDEC)
        Me.GroupBox21.Controls.Add(Me.Label20)
        Me.GroupBox21.Controls.Add(Me.txtUpDnDecCalc)
        Me.GroupBox21.Controls.Add(Me.txtDECfromHEX)
        Me.GroupBox21.Controls.Add(Me.Label17)
        Me.GroupBox21.Controls.Add(Me.txtUpDnHexCalc)
        Me.GroupBox21.Location = New System.Drawing.Point(1162, 206)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(123, 128)
        Me.GroupBox21.TabIndex = 78
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "16-bit Converter Tool"
        '
        'txtHEXfromDEC
        '
        Me.txtHEXfromDEC.Location = New System.Drawing.Point(72, 95)
        Me.txtHEXfromDEC.Name = "txtHEXfromDEC"
        Me.txtHEXfromDEC.ReadOnly = True
        Me.txtHEXfromDEC.Size = New System.Drawing.Size(38, 20)
        Me.txtHEXfromDEC.TabIndex = 7
        Me.txtHEXfromDEC.Text = "0"
        Me.txtHEXfromDEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(34, 78)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "DEC-to-HEX"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtUpDnDecCalc
        '
        Me.txtUpDnDecCalc.Location = New System.Drawing.Point(11, 95)
        Me.txtUpDnDecCalc.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txtUpDnDecCalc.Name = "txtUpDnDecCalc"
        Me.txtUpDnDecCalc.Size = New System.Drawing.Size(55, 20)
        Me.txtUpDnDecCalc.TabIndex = 5
        Me.txtUpDnDecCalc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDECfromHEX
        '
        Me.txtDECfromHEX.Location = New System.Drawing.Point(72, 37)
        Me.txtDECfromHEX.Name = "txtDECfromHEX"
        Me.txtDECfromHEX.ReadOnly = True
        Me.txtDECfromHEX.Size = New System.Drawing.Size(38, 20)
        Me.txtDECfromHEX.TabIndex = 3
        Me.txtDECfromHEX.Text = "0"
        Me.txtDECfromHEX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(31, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "HEX-to-DEC"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtUpDnHexCalc
        '
        Me.txtUpDnHexCalc.Hexadecimal = True
        Me.txtUpDnHexCalc.Location = New System.Drawing.Point(11, 38)
        Me.txtUpDnHexCalc.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.txtUpDnHexCalc.Name = "txtUpDnHexCalc"
        Me.txtUpDnHexCalc.Size = New System.Drawing.Size(55, 20)
        Me.txtUpDnHexCalc.TabIndex = 1
        Me.txtUpDnHexCalc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage99
        '
        Me.TabPage99.Controls.Add(Me.Label81)
        Me.TabPage99.Controls.Add(Me.gBox_Search_I2C_ADDR)
        Me.TabPage99.Controls.Add(Me.GroupBox42)
        Me.TabPage99.Controls.Add(Me.GroupBox29)
        Me.TabPage99.Controls.Add(Me.GroupBox30)
        Me.TabPage99.Controls.Add(Me.btnTestTrimForm)
        Me.TabPage99.Controls.Add(Me.btnEmulationMode)
        Me.TabPage99.Controls.Add(Me.txtI2Ctestaddr1)
        Me.TabPage99.Controls.Add(Me.lblDeviceAddr)
        Me.TabPage99.Location = New System.Drawing.Point(4, 22)
        Me.TabPage99.Name = "TabPage99"
        Me.TabPage99.Size = New System.Drawing.Size(1288, 337)
        Me.TabPage99.TabIndex = 8
        Me.TabPage99.Text = "Engineering"
        Me.TabPage99.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(1008, 239)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(167, 78)
        Me.Label81.TabIndex = 183
        Me.Label81.Text = "**(Legacy Button, GUI <v0.1.0)**" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ENTER EMULATION MODE" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets Vout to 3.3V (reg0x17=132d)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets I2C_CFG [7] (reg0x14" &
    ")" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets CONV_CFG [7] (reg0x12)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets MSC_CFG [7] (reg0x05)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'gBox_Search_I2C_ADDR
        '
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.Label105)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.chkboxLinkRegAddrStSp)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.numUpDnSlaveAddrSweep3)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.numUpDnSlaveAddrSweep2)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.numUpDnSlaveAddrSweep1)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.numUpDnSlaveAddrSweep0)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.Label80)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.Label79)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.Label43)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.Label41)
        Me.gBox_Search_I2C_ADDR.Controls.Add(Me.btnSearchAllSlaveAddr0)
        Me.gBox_Search_I2C_ADDR.Location = New System.Drawing.Point(959, 81)
        Me.gBox_Search_I2C_ADDR.Name = "gBox_Search_I2C_ADDR"
        Me.gBox_Search_I2C_ADDR.Size = New System.Drawing.Size(312, 154)
        Me.gBox_Search_I2C_ADDR.TabIndex = 182
        Me.gBox_Search_I2C_ADDR.TabStop = False
        Me.gBox_Search_I2C_ADDR.Text = "General I2C Slave and Reg Addr Sweep (via Reads)"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(4, 124)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(182, 26)
        Me.Label105.TabIndex = 195
        Me.Label105.Text = "NOTE: Start/Stop Slave or Reg Addr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "can be set to an" &
    "y valid values"
        '
        'chkboxLinkRegAddrStSp
        '
        Me.chkboxLinkRegAddrStSp.AutoSize = True
        Me.chkboxLinkRegAddrStSp.Checked = True
        Me.chkboxLinkRegAddrStSp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkboxLinkRegAddrStSp.Location = New System.Drawing.Point(41, 102)
        Me.chkboxLinkRegAddrStSp.Name = "chkboxLinkRegAddrStSp"
        Me.chkboxLinkRegAddrStSp.Size = New System.Drawing.Size(147, 17)
        Me.chkboxLinkRegAddrStSp.TabIndex = 194
        Me.chkboxLinkRegAddrStSp.Text = "Link RegAddr Start->Stop"
        Me.chkboxLinkRegAddrStSp.UseVisualStyleBackColor = True
        '
        'numUpDnSlaveAddrSweep3
        '
        Me.numUpDnSlaveAddrSweep3.Enabled = False
        Me.numUpDnSlaveAddrSweep3.Hexadecimal = True
        Me.numUpDnSlaveAddrSweep3.Location = New System.Drawing.Point(226, 76)
        Me.numUpDnSlaveAddrSweep3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numUpDnSlaveAddrSweep3.Name = "numUpDnSlaveAddrSweep3"
        Me.numUpDnSlaveAddrSweep3.Size = New System.Drawing.Size(69, 20)
        Me.numUpDnSlaveAddrSweep3.TabIndex = 192
        Me.numUpDnSlaveAddrSweep3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numUpDnSlaveAddrSweep2
        '
        Me.numUpDnSlaveAddrSweep2.Hexadecimal = True
        Me.numUpDnSlaveAddrSweep2.Location = New System.Drawing.Point(116, 76)
        Me.numUpDnSlaveAddrSweep2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numUpDnSlaveAddrSweep2.Name = "numUpDnSlaveAddrSweep2"
        Me.numUpDnSlaveAddrSweep2.Size = New System.Drawing.Size(69, 20)
        Me.numUpDnSlaveAddrSweep2.TabIndex = 191
        Me.numUpDnSlaveAddrSweep2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numUpDnSlaveAddrSweep1
        '
        Me.numUpDnSlaveAddrSweep1.Hexadecimal = True
        Me.numUpDnSlaveAddrSweep1.Location = New System.Drawing.Point(226, 39)
        Me.numUpDnSlaveAddrSweep1.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUpDnSlaveAddrSweep1.Name = "numUpDnSlaveAddrSweep1"
        Me.numUpDnSlaveAddrSweep1.Size = New System.Drawing.Size(69, 20)
        Me.numUpDnSlaveAddrSweep1.TabIndex = 190
        Me.numUpDnSlaveAddrSweep1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numUpDnSlaveAddrSweep1.Value = New Decimal(New Integer() {127, 0, 0, 0})
        '
        'numUpDnSlaveAddrSweep0
        '
        Me.numUpDnSlaveAddrSweep0.Hexadecimal = True
        Me.numUpDnSlaveAddrSweep0.Location = New System.Drawing.Point(116, 39)
        Me.numUpDnSlaveAddrSweep0.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.numUpDnSlaveAddrSweep0.Name = "numUpDnSlaveAddrSweep0"
        Me.numUpDnSlaveAddrSweep0.Size = New System.Drawing.Size(69, 20)
        Me.numUpDnSlaveAddrSweep0.TabIndex = 189
        Me.numUpDnSlaveAddrSweep0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numUpDnSlaveAddrSweep0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(6, 72)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(104, 26)
        Me.Label80.TabIndex = 188
        Me.Label80.Text = "8-bit Reg Addr (hex) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to ping (0x00~FF)"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(25, 34)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(85, 26)
        Me.Label79.TabIndex = 187
        Me.Label79.Text = "7-bit Slave Addr " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(hex) (0x00~7F)"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(223, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(54, 13)
        Me.Label43.TabIndex = 186
        Me.Label43.Text = "Stop Addr"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(114, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 13)
        Me.Label41.TabIndex = 185
        Me.Label41.Text = "Start Addr"
        '
        'btnSearchAllSlaveAddr0
        '
        Me.btnSearchAllSlaveAddr0.Location = New System.Drawing.Point(208, 108)
        Me.btnSearchAllSlaveAddr0.Name = "btnSearchAllSlaveAddr0"
        Me.btnSearchAllSlaveAddr0.Size = New System.Drawing.Size(87, 37)
        Me.btnSearchAllSlaveAddr0.TabIndex = 181
        Me.btnSearchAllSlaveAddr0.Text = "Sweep All Slave Addr"
        Me.btnSearchAllSlaveAddr0.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.radioSPIfreq4)
        Me.GroupBox42.Controls.Add(Me.radioSPIfreq3)
        Me.GroupBox42.Controls.Add(Me.radioSPIfreq2)
        Me.GroupBox42.Controls.Add(Me.radioSPIfreq1)
        Me.GroupBox42.Controls.Add(Me.radioSPIfreq0)
        Me.GroupBox42.Enabled = False
        Me.GroupBox42.Location = New System.Drawing.Point(4, 250)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(415, 49)
        Me.GroupBox42.TabIndex = 149
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "SPI Frequency"
        Me.GroupBox42.Visible = False
        '
        'radioSPIfreq4
        '
        Me.radioSPIfreq4.AutoSize = True
        Me.radioSPIfreq4.Location = New System.Drawing.Point(335, 19)
        Me.radioSPIfreq4.Name = "radioSPIfreq4"
        Me.radioSPIfreq4.Size = New System.Drawing.Size(59, 17)
        Me.radioSPIfreq4.TabIndex = 4
        Me.radioSPIfreq4.Text = "12MHz"
        Me.radioSPIfreq4.UseVisualStyleBackColor = True
        '
        'radioSPIfreq3
        '
        Me.radioSPIfreq3.AutoSize = True
        Me.radioSPIfreq3.Location = New System.Drawing.Point(259, 19)
        Me.radioSPIfreq3.Name = "radioSPIfreq3"
        Me.radioSPIfreq3.Size = New System.Drawing.Size(53, 17)
        Me.radioSPIfreq3.TabIndex = 3
        Me.radioSPIfreq3.Text = "6MHz"
        Me.radioSPIfreq3.UseVisualStyleBackColor = True
        '
        'radioSPIfreq2
        '
        Me.radioSPIfreq2.AutoSize = True
        Me.radioSPIfreq2.Checked = True
        Me.radioSPIfreq2.Location = New System.Drawing.Point(182, 19)
        Me.radioSPIfreq2.Name = "radioSPIfreq2"
        Me.radioSPIfreq2.Size = New System.Drawing.Size(53, 17)
        Me.radioSPIfreq2.TabIndex = 2
        Me.radioSPIfreq2.TabStop = True
        Me.radioSPIfreq2.Text = "1MHz"
        Me.radioSPIfreq2.UseVisualStyleBackColor = True
        '
        'radioSPIfreq1
        '
        Me.radioSPIfreq1.AutoSize = True
        Me.radioSPIfreq1.Location = New System.Drawing.Point(97, 19)
        Me.radioSPIfreq1.Name = "radioSPIfreq1"
        Me.radioSPIfreq1.Size = New System.Drawing.Size(62, 17)
        Me.radioSPIfreq1.TabIndex = 1
        Me.radioSPIfreq1.Text = "500kHz"
        Me.radioSPIfreq1.UseVisualStyleBackColor = True
        '
        'radioSPIfreq0
        '
        Me.radioSPIfreq0.AutoSize = True
        Me.radioSPIfreq0.Location = New System.Drawing.Point(11, 19)
        Me.radioSPIfreq0.Name = "radioSPIfreq0"
        Me.radioSPIfreq0.Size = New System.Drawing.Size(62, 17)
        Me.radioSPIfreq0.TabIndex = 0
        Me.radioSPIfreq0.Text = "100kHz"
        Me.radioSPIfreq0.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.radioI2Cfreq5)
        Me.GroupBox29.Controls.Add(Me.radioI2Cfreq4)
        Me.GroupBox29.Controls.Add(Me.radioI2Cfreq3)
        Me.GroupBox29.Controls.Add(Me.radioI2Cfreq2)
        Me.GroupBox29.Controls.Add(Me.radioI2Cfreq1)
        Me.GroupBox29.Controls.Add(Me.radioI2Cfreq0)
        Me.GroupBox29.Location = New System.Drawing.Point(327, 13)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(92, 231)
        Me.GroupBox29.TabIndex = 148
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "I2C Frequency"
        '
        'radioI2Cfreq5
        '
        Me.radioI2Cfreq5.AutoSize = True
        Me.radioI2Cfreq5.Location = New System.Drawing.Point(12, 186)
        Me.radioI2Cfreq5.Name = "radioI2Cfreq5"
        Me.radioI2Cfreq5.Size = New System.Drawing.Size(53, 17)
        Me.radioI2Cfreq5.TabIndex = 5
        Me.radioI2Cfreq5.Text = "1MHz"
        Me.radioI2Cfreq5.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq4
        '
        Me.radioI2Cfreq4.AutoSize = True
        Me.radioI2Cfreq4.Location = New System.Drawing.Point(12, 157)
        Me.radioI2Cfreq4.Name = "radioI2Cfreq4"
        Me.radioI2Cfreq4.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq4.TabIndex = 4
        Me.radioI2Cfreq4.Text = "800kHz"
        Me.radioI2Cfreq4.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq3
        '
        Me.radioI2Cfreq3.AutoSize = True
        Me.radioI2Cfreq3.Location = New System.Drawing.Point(12, 128)
        Me.radioI2Cfreq3.Name = "radioI2Cfreq3"
        Me.radioI2Cfreq3.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq3.TabIndex = 3
        Me.radioI2Cfreq3.Text = "600kHz"
        Me.radioI2Cfreq3.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq2
        '
        Me.radioI2Cfreq2.AutoSize = True
        Me.radioI2Cfreq2.Checked = True
        Me.radioI2Cfreq2.Location = New System.Drawing.Point(12, 86)
        Me.radioI2Cfreq2.Name = "radioI2Cfreq2"
        Me.radioI2Cfreq2.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq2.TabIndex = 2
        Me.radioI2Cfreq2.TabStop = True
        Me.radioI2Cfreq2.Text = "400kHz"
        Me.radioI2Cfreq2.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq1
        '
        Me.radioI2Cfreq1.AutoSize = True
        Me.radioI2Cfreq1.Location = New System.Drawing.Point(12, 57)
        Me.radioI2Cfreq1.Name = "radioI2Cfreq1"
        Me.radioI2Cfreq1.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq1.TabIndex = 1
        Me.radioI2Cfreq1.Text = "200kHz"
        Me.radioI2Cfreq1.UseVisualStyleBackColor = True
        '
        'radioI2Cfreq0
        '
        Me.radioI2Cfreq0.AutoSize = True
        Me.radioI2Cfreq0.Location = New System.Drawing.Point(12, 28)
        Me.radioI2Cfreq0.Name = "radioI2Cfreq0"
        Me.radioI2Cfreq0.Size = New System.Drawing.Size(62, 17)
        Me.radioI2Cfreq0.TabIndex = 0
        Me.radioI2Cfreq0.Text = "100kHz"
        Me.radioI2Cfreq0.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.pnlSPIconfig)
        Me.GroupBox30.Location = New System.Drawing.Point(7, 13)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(314, 231)
        Me.GroupBox30.TabIndex = 147
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "HID Dongle Stuff"
        Me.GroupBox30.Visible = False
        '
        'pnlSPIconfig
        '
        Me.pnlSPIconfig.Controls.Add(Me.chkCS)
        Me.pnlSPIconfig.Controls.Add(Me.chkCPHA)
        Me.pnlSPIconfig.Controls.Add(Me.chkCPOL)
        Me.pnlSPIconfig.Location = New System.Drawing.Point(6, 128)
        Me.pnlSPIconfig.Name = "pnlSPIconfig"
        Me.pnlSPIconfig.Size = New System.Drawing.Size(297, 99)
        Me.pnlSPIconfig.TabIndex = 14
        '
        'chkCS
        '
        Me.chkCS.AutoSize = True
        Me.chkCS.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkCS.Checked = True
        Me.chkCS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCS.Location = New System.Drawing.Point(217, 11)
        Me.chkCS.Name = "chkCS"
        Me.chkCS.Size = New System.Drawing.Size(73, 57)
        Me.chkCS.TabIndex = 15
        Me.chkCS.Text = "Chip Select" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0= Idle LOW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1= Idle HIGH"
        Me.chkCS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkCS.UseVisualStyleBackColor = True
        '
        'chkCPHA
        '
        Me.chkCPHA.AutoSize = True
        Me.chkCPHA.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkCPHA.Location = New System.Drawing.Point(99, 11)
        Me.chkCPHA.Name = "chkCPHA"
        Me.chkCPHA.Size = New System.Drawing.Size(108, 83)
        Me.chkCPHA.TabIndex = 14
        Me.chkCPHA.Text = "Clock Phase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0= latch when data " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "goes opposite of idle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1= latch when data " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "goes same as idle"
        Me.chkCPHA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkCPHA.UseVisualStyleBackColor = True
        '
        'chkCPOL
        '
        Me.chkCPOL.AutoSize = True
        Me.chkCPOL.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkCPOL.Location = New System.Drawing.Point(8, 11)
        Me.chkCPOL.Name = "chkCPOL"
        Me.chkCPOL.Size = New System.Drawing.Size(75, 57)
        Me.chkCPOL.TabIndex = 13
        Me.chkCPOL.Text = "Clock Polarity" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0= Idle LOW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1= Idle HIGH"
        Me.chkCPOL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkCPOL.UseVisualStyleBackColor = True
        '
        'btnTestTrimForm
        '
        Me.btnTestTrimForm.Location = New System.Drawing.Point(528, 123)
        Me.btnTestTrimForm.Name = "btnTestTrimForm"
        Me.btnTestTrimForm.Size = New System.Drawing.Size(283, 86)
        Me.btnTestTrimForm.TabIndex = 79
        Me.btnTestTrimForm.Text = "CLICK TO OPEN FORM FOR  BITWISE ACCESS"
        Me.ToolTip1.SetToolTip(Me.btnTestTrimForm, "Click this to access bitwise registers")
        Me.btnTestTrimForm.UseVisualStyleBackColor = True
        '
        'btnEmulationMode
        '
        Me.btnEmulationMode.Location = New System.Drawing.Point(1181, 266)
        Me.btnEmulationMode.Name = "btnEmulationMode"
        Me.btnEmulationMode.Size = New System.Drawing.Size(90, 51)
        Me.btnEmulationMode.TabIndex = 146
        Me.btnEmulationMode.Text = "ENTER EMULATION MODE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.btnEmulationMode, "ENTER EMULATION MODE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets Vout to 3.3V" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets I2C_CFG [" &
        "7]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets CONV_CFG [7]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sets MSC_CFG [7]")
        Me.btnEmulationMode.UseVisualStyleBackColor = True
        '
        'txtI2Ctestaddr1
        '
        Me.txtI2Ctestaddr1.Location = New System.Drawing.Point(1232, 17)
        Me.txtI2Ctestaddr1.Name = "txtI2Ctestaddr1"
        Me.txtI2Ctestaddr1.Size = New System.Drawing.Size(39, 20)
        Me.txtI2Ctestaddr1.TabIndex = 180
        Me.txtI2Ctestaddr1.Text = "40"
        Me.txtI2Ctestaddr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtI2Ctestaddr1, "Sets the I2C slave address")
        '
        'lblDeviceAddr
        '
        Me.lblDeviceAddr.AutoSize = True
        Me.lblDeviceAddr.Location = New System.Drawing.Point(1128, 13)
        Me.lblDeviceAddr.Name = "lblDeviceAddr"
        Me.lblDeviceAddr.Size = New System.Drawing.Size(97, 26)
        Me.lblDeviceAddr.TabIndex = 179
        Me.lblDeviceAddr.Text = "7-bit Test Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Device Addr (HEX)"
        Me.lblDeviceAddr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.convertervariant1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(123, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(134, 49)
        Me.GroupBox3.TabIndex = 58
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Product (IC) Selection"
        '
        'convertervariant1
        '
        Me.convertervariant1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.convertervariant1.FormattingEnabled = True
        Me.convertervariant1.Location = New System.Drawing.Point(10, 20)
        Me.convertervariant1.Name = "convertervariant1"
        Me.convertervariant1.Size = New System.Drawing.Size(116, 21)
        Me.convertervariant1.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.convertervariant1, "Select the device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GUI will adjust accordingly" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ReadAll
        '
        Me.ReadAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadAll.Location = New System.Drawing.Point(907, 41)
        Me.ReadAll.Name = "ReadAll"
        Me.ReadAll.Size = New System.Drawing.Size(74, 23)
        Me.ReadAll.TabIndex = 178
        Me.ReadAll.Text = "READ ALL"
        Me.ToolTip1.SetToolTip(Me.ReadAll, "Read All Registers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ReadAll.UseVisualStyleBackColor = True
        '
        'WriteAll
        '
        Me.WriteAll.Location = New System.Drawing.Point(813, 41)
        Me.WriteAll.Name = "WriteAll"
        Me.WriteAll.Size = New System.Drawing.Size(74, 23)
        Me.WriteAll.TabIndex = 145
        Me.WriteAll.Text = "WRITE ALL"
        Me.ToolTip1.SetToolTip(Me.WriteAll, "Write All Registers ")
        Me.WriteAll.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "FENBEVIO Family"
        '
        'chkBox_FindAddr_RWall
        '
        Me.chkBox_FindAddr_RWall.AutoSize = True
        Me.chkBox_FindAddr_RWall.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBox_FindAddr_RWall.Location = New System.Drawing.Point(639, 40)
        Me.chkBox_FindAddr_RWall.Name = "chkBox_FindAddr_RWall"
        Me.chkBox_FindAddr_RWall.Size = New System.Drawing.Size(165, 30)
        Me.chkBox_FindAddr_RWall.TabIndex = 185
        Me.chkBox_FindAddr_RWall.Text = "Enable Slave Address search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Read or Write All"
        Me.chkBox_FindAddr_RWall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.chkBox_FindAddr_RWall, "Checked=Enable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Unchecked=Disable")
        Me.chkBox_FindAddr_RWall.UseVisualStyleBackColor = True
        Me.chkBox_FindAddr_RWall.Visible = False
        '
        'btnWrite31
        '
        Me.btnWrite31.Location = New System.Drawing.Point(310, 86)
        Me.btnWrite31.Name = "btnWrite31"
        Me.btnWrite31.Size = New System.Drawing.Size(62, 34)
        Me.btnWrite31.TabIndex = 53
        Me.btnWrite31.Text = "Write I2C RTC"
        Me.ToolTip1.SetToolTip(Me.btnWrite31, "Set the selected RTC Address to the device")
        Me.btnWrite31.UseVisualStyleBackColor = True
        '
        'btnWrite30
        '
        Me.btnWrite30.Location = New System.Drawing.Point(244, 55)
        Me.btnWrite30.Name = "btnWrite30"
        Me.btnWrite30.Size = New System.Drawing.Size(62, 34)
        Me.btnWrite30.TabIndex = 52
        Me.btnWrite30.Text = "Write I2C Main"
        Me.ToolTip1.SetToolTip(Me.btnWrite30, "Set the selected Main Address to the device")
        Me.btnWrite30.UseVisualStyleBackColor = True
        '
        'chkbox_CheckICVariant
        '
        Me.chkbox_CheckICVariant.AutoSize = True
        Me.chkbox_CheckICVariant.Checked = True
        Me.chkbox_CheckICVariant.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbox_CheckICVariant.Location = New System.Drawing.Point(228, 13)
        Me.chkbox_CheckICVariant.Name = "chkbox_CheckICVariant"
        Me.chkbox_CheckICVariant.Size = New System.Drawing.Size(75, 30)
        Me.chkbox_CheckICVariant.TabIndex = 54
        Me.chkbox_CheckICVariant.Text = "Auto-read " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IC Info"
        Me.ToolTip1.SetToolTip(Me.chkbox_CheckICVariant, "Checked = Enable auto-read reg0x02 and update GUI, when slave address is ACK'd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Un-Checked = Disable auto-read reg0x02" &
        " and update GUI, when slave address is ACK'd")
        Me.chkbox_CheckICVariant.UseVisualStyleBackColor = True
        '
        'gbox_LOG
        '
        Me.gbox_LOG.Controls.Add(Me.Label204)
        Me.gbox_LOG.Controls.Add(Me.clearlog)
        Me.gbox_LOG.Controls.Add(Me.savelog)
        Me.gbox_LOG.Controls.Add(Me.Button3)
        Me.gbox_LOG.Controls.Add(Me.Label170)
        Me.gbox_LOG.Controls.Add(Me.Label171)
        Me.gbox_LOG.Controls.Add(Me.Label172)
        Me.gbox_LOG.Controls.Add(Me.Label173)
        Me.gbox_LOG.Controls.Add(Me.Label174)
        Me.gbox_LOG.Controls.Add(Me.Label175)
        Me.gbox_LOG.Controls.Add(Me.Label176)
        Me.gbox_LOG.Controls.Add(Me.listBox_LOG)
        Me.gbox_LOG.Controls.Add(Me.Button4)
        Me.gbox_LOG.Location = New System.Drawing.Point(8, 450)
        Me.gbox_LOG.Name = "gbox_LOG"
        Me.gbox_LOG.Size = New System.Drawing.Size(623, 250)
        Me.gbox_LOG.TabIndex = 182
        Me.gbox_LOG.TabStop = False
        Me.gbox_LOG.Text = "Log"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(133, 179)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(404, 65)
        Me.Label204.TabIndex = 157
        Me.Label204.Text = resources.GetString("Label204.Text")
        '
        'clearlog
        '
        Me.clearlog.Location = New System.Drawing.Point(11, 222)
        Me.clearlog.Name = "clearlog"
        Me.clearlog.Size = New System.Drawing.Size(96, 22)
        Me.clearlog.TabIndex = 156
        Me.clearlog.Text = "Clear Log"
        Me.clearlog.UseVisualStyleBackColor = True
        '
        'savelog
        '
        Me.savelog.Location = New System.Drawing.Point(11, 186)
        Me.savelog.Name = "savelog"
        Me.savelog.Size = New System.Drawing.Size(96, 22)
        Me.savelog.TabIndex = 155
        Me.savelog.Text = "Save Log"
        Me.savelog.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(170, 395)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(96, 20)
        Me.Button3.TabIndex = 154
        Me.Button3.Text = "Clear Log"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(459, 15)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(58, 13)
        Me.Label170.TabIndex = 153
        Me.Label170.Text = "Timestamp"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(372, 15)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(37, 13)
        Me.Label171.TabIndex = 152
        Me.Label171.Text = "Status"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(295, 14)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(30, 13)
        Me.Label172.TabIndex = 151
        Me.Label172.Text = "Data"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(217, 14)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(45, 13)
        Me.Label173.TabIndex = 150
        Me.Label173.Text = "Address"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(161, 14)
    End Sub

End Class
