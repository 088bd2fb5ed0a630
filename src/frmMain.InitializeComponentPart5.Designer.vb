Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Label174
        '
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(31, 13)
        Me.Label174.TabIndex = 149
        Me.Label174.Text = "R/W"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(69, 15)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(56, 13)
        Me.Label175.TabIndex = 148
        Me.Label175.Text = "Slave Add"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(3, 14)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(34, 13)
        Me.Label176.TabIndex = 147
        Me.Label176.Text = "Sr No"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'listBox_LOG
        '
        Me.listBox_LOG.FormattingEnabled = True
        Me.listBox_LOG.Location = New System.Drawing.Point(6, 31)
        Me.listBox_LOG.Margin = New System.Windows.Forms.Padding(2)
        Me.listBox_LOG.Name = "listBox_LOG"
        Me.listBox_LOG.Size = New System.Drawing.Size(612, 147)
        Me.listBox_LOG.TabIndex = 146
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(34, 395)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(96, 20)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Save Log"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'gbox_Script
        '
        Me.gbox_Script.Controls.Add(Me.chkMaskHIDerrMsg)
        Me.gbox_Script.Controls.Add(Me.cboScript_NACK_Setup)
        Me.gbox_Script.Controls.Add(Me.chkMaskNackMsg)
        Me.gbox_Script.Controls.Add(Me.btnScriptFormatExample)
        Me.gbox_Script.Controls.Add(Me.Label203)
        Me.gbox_Script.Controls.Add(Me.btnScriptPath)
        Me.gbox_Script.Location = New System.Drawing.Point(637, 450)
        Me.gbox_Script.Name = "gbox_Script"
        Me.gbox_Script.Size = New System.Drawing.Size(337, 62)
        Me.gbox_Script.TabIndex = 183
        Me.gbox_Script.TabStop = False
        Me.gbox_Script.Text = "Script"
        '
        'chkMaskHIDerrMsg
        '
        Me.chkMaskHIDerrMsg.AutoSize = True
        Me.chkMaskHIDerrMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaskHIDerrMsg.Location = New System.Drawing.Point(277, 35)
        Me.chkMaskHIDerrMsg.Name = "chkMaskHIDerrMsg"
        Me.chkMaskHIDerrMsg.Size = New System.Drawing.Size(55, 22)
        Me.chkMaskHIDerrMsg.TabIndex = 166
        Me.chkMaskHIDerrMsg.Text = "disError" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Message"
        Me.chkMaskHIDerrMsg.UseVisualStyleBackColor = True
        '
        'cboScript_NACK_Setup
        '
        Me.cboScript_NACK_Setup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScript_NACK_Setup.DropDownWidth = 120
        Me.cboScript_NACK_Setup.Items.AddRange(New Object() {"Terminate on NACK (stops excecuting script file)", "Continue on NACK (skip line and try next line)", "Retry on NACK only (try line until ACK, disconnect USB to stop)", "Retry on TO Error only (try line until No Err, disconnect USB to stop)", "Retry on TO or NACK (try line until No Err, disconnect USB to stop)"})
        Me.cboScript_NACK_Setup.Location = New System.Drawing.Point(178, 24)
        Me.cboScript_NACK_Setup.Name = "cboScript_NACK_Setup"
        Me.cboScript_NACK_Setup.Size = New System.Drawing.Size(97, 21)
        Me.cboScript_NACK_Setup.TabIndex = 165
        '
        'chkMaskNackMsg
        '
        Me.chkMaskNackMsg.AutoSize = True
        Me.chkMaskNackMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaskNackMsg.Location = New System.Drawing.Point(277, 9)
        Me.chkMaskNackMsg.Name = "chkMaskNackMsg"
        Me.chkMaskNackMsg.Size = New System.Drawing.Size(56, 22)
        Me.chkMaskNackMsg.TabIndex = 5
        Me.chkMaskNackMsg.Text = "disNACK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Message"
        Me.chkMaskNackMsg.UseVisualStyleBackColor = True
        '
        'btnScriptFormatExample
        '
        Me.btnScriptFormatExample.Location = New System.Drawing.Point(119, 9)
        Me.btnScriptFormatExample.Name = "btnScriptFormatExample"
        Me.btnScriptFormatExample.Size = New System.Drawing.Size(57, 47)
        Me.btnScriptFormatExample.TabIndex = 2
        Me.btnScriptFormatExample.Text = "File Format Example"
        Me.btnScriptFormatExample.UseVisualStyleBackColor = True
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(151, 25)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(0, 13)
        Me.Label203.TabIndex = 1
        '
        'btnScriptPath
        '
        Me.btnScriptPath.Location = New System.Drawing.Point(11, 19)
        Me.btnScriptPath.Name = "btnScriptPath"
        Me.btnScriptPath.Size = New System.Drawing.Size(102, 29)
        Me.btnScriptPath.TabIndex = 0
        Me.btnScriptPath.Text = "Load/Run Script"
        Me.btnScriptPath.UseVisualStyleBackColor = True
        '
        'gboxInterfaceSel
        '
        Me.gboxInterfaceSel.Controls.Add(Me.cboInterfaceSel)
        Me.gboxInterfaceSel.Location = New System.Drawing.Point(1033, 27)
        Me.gboxInterfaceSel.Name = "gboxInterfaceSel"
        Me.gboxInterfaceSel.Size = New System.Drawing.Size(132, 43)
        Me.gboxInterfaceSel.TabIndex = 184
        Me.gboxInterfaceSel.TabStop = False
        Me.gboxInterfaceSel.Text = "Interface"
        '
        'cboInterfaceSel
        '
        Me.cboInterfaceSel.FormattingEnabled = True
        Me.cboInterfaceSel.Location = New System.Drawing.Point(6, 14)
        Me.cboInterfaceSel.Name = "cboInterfaceSel"
        Me.cboInterfaceSel.Size = New System.Drawing.Size(120, 21)
        Me.cboInterfaceSel.TabIndex = 0
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.chkbox_CheckICVariant)
        Me.GroupBox18.Controls.Add(Me.btnWrite31)
        Me.GroupBox18.Controls.Add(Me.btnFindI2Caddr)
        Me.GroupBox18.Controls.Add(Me.btnWrite30)
        Me.GroupBox18.Controls.Add(Me.cboDeviceAddr0)
        Me.GroupBox18.Controls.Add(Me.Label106)
        Me.GroupBox18.Controls.Add(Me.cboDeviceAddr1)
        Me.GroupBox18.Location = New System.Drawing.Point(287, 26)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(309, 49)
        Me.GroupBox18.TabIndex = 186
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Device/Slave Address (7-bit hex)"
        '
        'btnFindI2Caddr
        '
        Me.btnFindI2Caddr.Location = New System.Drawing.Point(106, 20)
        Me.btnFindI2Caddr.Name = "btnFindI2Caddr"
        Me.btnFindI2Caddr.Size = New System.Drawing.Size(111, 21)
        Me.btnFindI2Caddr.TabIndex = 47
        Me.btnFindI2Caddr.Text = "Find Slave Address"
        Me.btnFindI2Caddr.UseVisualStyleBackColor = True
        '
        'cboDeviceAddr0
        '
        Me.cboDeviceAddr0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviceAddr0.FormattingEnabled = True
        Me.cboDeviceAddr0.Location = New System.Drawing.Point(11, 20)
        Me.cboDeviceAddr0.Name = "cboDeviceAddr0"
        Me.cboDeviceAddr0.Size = New System.Drawing.Size(78, 21)
        Me.cboDeviceAddr0.TabIndex = 45
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(310, 53)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(48, 13)
        Me.Label106.TabIndex = 51
        Me.Label106.Text = "I2C RTC"
        '
        'cboDeviceAddr1
        '
        Me.cboDeviceAddr1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviceAddr1.FormattingEnabled = True
        Me.cboDeviceAddr1.Location = New System.Drawing.Point(328, 17)
        Me.cboDeviceAddr1.Name = "cboDeviceAddr1"
        Me.cboDeviceAddr1.Size = New System.Drawing.Size(78, 21)
        Me.cboDeviceAddr1.TabIndex = 49
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1314, 705)
        Me.Controls.Add(Me.GroupBox18)
        Me.Controls.Add(Me.chkBox_FindAddr_RWall)
        Me.Controls.Add(Me.gboxInterfaceSel)
        Me.Controls.Add(Me.gbox_LOG)
        Me.Controls.Add(Me.gbox_Script)
        Me.Controls.Add(Me.WriteAll)
        Me.Controls.Add(Me.ReadAll)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.tabBank)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elmerex P/N Evaluation Software"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.tabBank.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.Fault.ResumeLayout(False)
        Me.GroupBox1_ChipID.ResumeLayout(False)
        Me.GroupBox1_ChipID.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.gboxVCOM0.ResumeLayout(False)
        Me.gboxVCOM0.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.Reg14_19_4_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Groupbox_OTP.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox_MSC_config_1.ResumeLayout(False)
        Me.GroupBox_MSC_config_1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox_Reg_valid_1.ResumeLayout(False)
        Me.GroupBox_Reg_valid_1.PerformLayout()
        Me.GroupBox_DBG_DATA_1.ResumeLayout(False)
        Me.GroupBox_DBG_DATA_1.PerformLayout()
        Me.GroupBox1_DBG_op.ResumeLayout(False)
        Me.GroupBox1_DBG_op.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.VOUTTRIMGB.ResumeLayout(False)
        Me.VOUTTRIMGB.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.FusePGM_Reg16.ResumeLayout(False)
        Me.FusePGM_Reg16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage90.ResumeLayout(False)
        Me.gBox_CSVwrite.ResumeLayout(False)
        Me.gBox_CSVwrite.PerformLayout()
        Me.manualbox.ResumeLayout(False)
        Me.manualbox.PerformLayout()
        CType(Me.txtUpDnManual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.txtUpDnDecCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUpDnHexCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage99.ResumeLayout(False)
        Me.TabPage99.PerformLayout()
        Me.gBox_Search_I2C_ADDR.ResumeLayout(False)
        Me.gBox_Search_I2C_ADDR.PerformLayout()
        CType(Me.numUpDnSlaveAddrSweep3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDnSlaveAddrSweep2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDnSlaveAddrSweep1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDnSlaveAddrSweep0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.pnlSPIconfig.ResumeLayout(False)
        Me.pnlSPIconfig.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.gbox_LOG.ResumeLayout(False)
        Me.gbox_LOG.PerformLayout()
        Me.gbox_Script.ResumeLayout(False)
        Me.gbox_Script.PerformLayout()
        Me.gboxInterfaceSel.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
