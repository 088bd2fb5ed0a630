' Sets up the main form's starting state. Engineering-only controls are hidden and some tabs are
' removed unless isEngineeringMode is set. The device-address, interface and register-field combo
' boxes are filled, and the twelve bit labels and buttons of the manual bit editor are laid out
' inside manualbox. Several combo lists are generated from a start value and a fixed step, split
' at a code boundary into two ranges. The register reads through scanregisterread run last, after
' every list has been filled and selected to index 0.
Imports isilhid
Imports System.Math
Partial Public Class frmMain
    ''' <summary>
    ''' Runs as a single pass with no arguments. It reads isEngineeringMode and
    ''' isCustomerLimitedMode, so both must already be set when it is called. Nothing in this method
    ''' revisits the choices made from them, such as hidden controls, removed tabs and the converter
    ''' list.
    ''' </summary>
    Private Sub setupformobjectattributes()
        Dim index As Integer
        ' The two strings serve as label prefixes and are reassigned before each generated list.
        ' voltage_uV and voltage_uV2 are running values for the lower and upper code ranges.
        ' Despite the names, they hold mV, percent, capacitor counts or integer codes depending on
        ' the list.
        Dim ObjectItem60to603, ObjectItem6x_005 As String
        Dim voltage_uV, voltage_uV2 As Double
        Dim voltage_uV_string As String
        Dim Cint5_4, Cint1_8 As Double
        Dim buffer() As Byte
        Dim templabel As Label
        Dim tempptr As Button
        Dim tempcheckbox As CheckBox

        preventInputPause = True 'do not allow changes in the input boxes or radio buttons to write to the external device.
        ' The plain title is set first and is replaced just below when engineering mode is on.
        Me.Text = "FENBEVIO_Family Evaluation Software"


        If isEngineeringMode Then
            Me.Text = "FENBEVIO_Family Evaluation Software (Engineering Mode)"
        Else
            ' Outside engineering mode, the script-format, NACK-setup and message-masking controls
            ' are hidden. The NACK combo is still configured further down.
            Me.btnScriptFormatExample.Visible = False
            Me.cboScript_NACK_Setup.Visible = False


            Me.chkMaskNackMsg.Visible = False
            Me.chkMaskHIDerrMsg.Visible = False
            Me.GroupBox11.Visible = False

            'disable INTFLG_MASK registers
            For Each index In New Integer() {7, 3, 2, 1, 0}
                ' Only mask bits 7, 3, 2, 1 and 0 are hidden. The names built from
                ' "lblINTFLG_MASK", "lblINTFLG_MASK_DETAIL" and "INTFLGMASKREG13_" plus the bit
                ' number must each match a control on the form, because the result is used without
                ' a Nothing check.
                templabel = getControlFromName(Me, "lblINTFLG_MASK" & CStr(index))
                templabel.Visible = False
                templabel = Nothing
                templabel = getControlFromName(Me, "lblINTFLG_MASK_DETAIL" & CStr(index))
                templabel.Visible = False
                templabel = Nothing
                tempcheckbox = getControlFromName(Me, "INTFLGMASKREG13_" & CStr(index))
                tempcheckbox.Visible = False
                ' Each hidden mask checkbox is also forced to Unchecked, so those bits stay
                ' cleared while the user cannot see them.
                tempcheckbox.CheckState = CheckState.Unchecked
                tempcheckbox = Nothing
            Next index
            ' This button is hidden, but its CheckedChanged handler is still attached below like
            ' the other nine.
            radioI2Cfreq15.Visible = False

        End If


        With cboDeviceAddr0
            ' Entry 0 is built from hexpad(24, 8) as the default address, and entries 1 to 127
            ' follow in order. The list therefore has 128 items, SelectedIndex n for n from 1
            ' holds address n, and the default's text appears twice, at index 0 and at index 24.
            .Items.Add("0x" & hexpad(24, 8)) 'use default device address
            For index = 1 To 127
                .Items.Add("0x" & hexpad(index, 8))
            Next
            .SelectedIndex = 0
            .Enabled = True
        End With

        With Me.cboScript_NACK_Setup
            ' Setting SelectedIndex to 0 needs the list to already hold at least one item; on an
            ' empty ComboBox this throws ArgumentOutOfRangeException.
            .SelectedIndex = 0
            .DropDownWidth = 350
        End With

        Me.mnuFileSave.Visible = True
        Me.mnuFileOpen.Visible = True
        ' Both flags are raised only around adding the single "I2C" item and are lowered right
        ' after.
        preventCombo = True
        preventMsgBox = True

        'Set the intial interface type.
        With Me.cboInterfaceSel
            .Items.Add("I2C")
        End With
        preventCombo = False
        preventMsgBox = False


        'Add functionality to the frequency radio buttons.
        AddHandler radioI2Cfreq0.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        ' All ten frequency buttons share one handler. In WinForms, CheckedChanged fires for the
        ' button being cleared as well as the one being checked, so the handler sees two calls per
        ' user change.
        AddHandler radioI2Cfreq1.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq2.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq3.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq4.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq5.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq10.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq11.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq12.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged
        AddHandler radioI2Cfreq15.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged

        ' Everything below runs with the flag cleared, including every SelectedIndex = 0
        ' assignment and the register reads.
        preventInputPause = False 'after this point, any changes will result in writes to the external device

        'set the location of the bit fields registers 
        For index = 0 To 11
            ' Labels are placed right to left at x = 470 - 40 * index. Bit 0 sits at 470, bit 7 at
            ' 190 and bit 11 at 30, all on row y = 16.
            templabel = getControlFromName(Me, "lblBitName" & CStr(index))
            templabel.Location = New Point(470 - 40 * index, 16)
            templabel.TextAlign = ContentAlignment.BottomCenter
            templabel = Nothing
            ' Bits 8 to 11 are hidden, so the editor shows eight bits.
            If index > 7 Then CType(getControlFromName(Me, "lblBitName" & CStr(index)), Label).Visible = False
            ' Adding the control to manualbox.Controls reparents it, moving it out of whatever
            ' container held it before.
            Me.manualbox.Controls.Add(CType(getControlFromName(Me, "lblBitName" & CStr(index)), Label))
        Next index

        For index = 0 To 11
            tempptr = getControlFromName(Me, "btnBit" & CStr(index))
            ' Each button sits 5 px left of its label (465 - 40 * index) on row y = 37, under the
            ' label row. It starts gray with Popup style.
            tempptr.Location = New Point(465 - 40 * index, 37)
            tempptr.FlatStyle = FlatStyle.Popup
            tempptr.BackColor = Color.Gray
            tempptr = Nothing
            If index > 7 Then CType(getControlFromName(Me, "btnBit" & CStr(index)), Button).Visible = False
            Me.manualbox.Controls.Add(CType(getControlFromName(Me, "btnBit" & CStr(index)), Button))
        Next index


        'Start 
        ComboBox_MSCCFG1.Items.AddRange(itemObject_DTEST_SEL)           '0
        ' Every register combo below follows the same three steps. It loads its prepared item
        ' array with AddRange, selects index 0, and rebuilds its font at 7.5 points in the same
        ' family. The trailing '0, '1 … numbers count these combos in order.
        CType(getControlFromName(Me, "ComboBox_MSCCFG1"), ComboBox).SelectedIndex = 0
        ComboBox_MSCCFG1.Font = New System.Drawing.Font(ComboBox_MSCCFG1.Font.Name, 7.5)

        ComboBox_MSCCFG2.Items.AddRange(itemObject_DBG_SEL1)            '1
        CType(getControlFromName(Me, "ComboBox_MSCCFG2"), ComboBox).SelectedIndex = 0
        ComboBox_MSCCFG2.Font = New System.Drawing.Font(ComboBox_MSCCFG2.Font.Name, 7.5)

        'OTPX tab 10
        ComboBoxOTP1.Items.AddRange(itemObject_ComboBoxOTP_CMD1)        '2
        CType(getControlFromName(Me, "ComboBoxOTP1"), ComboBox).SelectedIndex = 0
        ComboBoxOTP1.Font = New System.Drawing.Font(ComboBoxOTP1.Font.Name, 7.5)

        ComboBoxOTP2.Items.AddRange(itemObject_ComboBoxOTP_RW1)         '3
        CType(getControlFromName(Me, "ComboBoxOTP2"), ComboBox).SelectedIndex = 0
        ComboBoxOTP2.Font = New System.Drawing.Font(ComboBoxOTP2.Font.Name, 7.5)

        ComboBoxOTP3.Items.AddRange(itemObject_ComboBox_OTP_RD_CFG1)    '4
        CType(getControlFromName(Me, "ComboBoxOTP3"), ComboBox).SelectedIndex = 0
        ComboBoxOTP3.Font = New System.Drawing.Font(ComboBoxOTP3.Font.Name, 7.5)

        ComboBoxOTP4.Items.AddRange(itemObject_ComboBox_OTP_ADDR_1)     '5
        CType(getControlFromName(Me, "ComboBoxOTP4"), ComboBox).SelectedIndex = 0
        ComboBoxOTP4.Font = New System.Drawing.Font(ComboBoxOTP4.Font.Name, 7.5)

        ComboBoxOTP5.Items.AddRange(itemObject_ComboBox_OTP_WR_TSETUP)  '6
        CType(getControlFromName(Me, "ComboBoxOTP5"), ComboBox).SelectedIndex = 0
        ComboBoxOTP5.Font = New System.Drawing.Font(ComboBoxOTP5.Font.Name, 7.5)

        'tab 11
        If isCustomerLimitedMode = False Then
            ' The converter-variant list depends on isCustomerLimitedMode: the full array
            ' normally, and the customer array when the flag is True.
            convertervariant1.Items.AddRange(itemObject_ComboBox_convertervariant) '7a
        Else
            convertervariant1.Items.AddRange(itemObject_ComboBox_convertervariant_CUSTOMER) '7b
        End If
        CType(getControlFromName(Me, "convertervariant1"), ComboBox).SelectedIndex = 0
        convertervariant1.Font = New System.Drawing.Font(convertervariant1.Font.Name, 7.5)

        BGTRIMREG15_7.Items.AddRange(itemObject_ComboBox_BGTRIMREG15_7) '8
        CType(getControlFromName(Me, "BGTRIMREG15_7"), ComboBox).SelectedIndex = 0
        BGTRIMREG15_7.Font = New System.Drawing.Font(BGTRIMREG15_7.Font.Name, 7.5)

        ObjectItem60to603 = "+"
        ObjectItem6x_005 = " -"
        ' Values are built by repeated addition, not multiplication. Each label is start + step *
        ' k, with the small floating drift hidden by the F2 format.
        voltage_uV = 0.0
        voltage_uV2 = 90.0
        For index = 0 To 127
            If index <= 63 Then
                voltage_uV_string = voltage_uV.ToString("F2")
                ' Codes 0 to 63 climb from +0.00 by 1.40, so 0x3F reads "0x3F +88.20 mV". Hex adds
                ' no leading zero, so code 5 reads "0x5 +7.00 mV".
                itemObject_ComboBox_BGTRIMREG15_6.SetValue("0x" & Hex(index) & " " & ObjectItem60to603 & voltage_uV_string & " mV", index)
                voltage_uV = voltage_uV + 1.4
            ElseIf index > 63 And index <= 127 Then
                voltage_uV_string = voltage_uV2.ToString("F2")
                ' Codes 64 to 127 fall from 90.00 by 1.40 with the " -" prefix, which yields two
                ' spaces. 0x40 reads "0x40  -90.00 mV" and 0x7F reads "0x7F  -1.80 mV".
                itemObject_ComboBox_BGTRIMREG15_6.SetValue("0x" & Hex(index) & " " & ObjectItem6x_005 & voltage_uV_string & " mV", index)
                voltage_uV2 = voltage_uV2 - 1.4
            End If
        Next

        BGTRIMREG15_6.Items.AddRange(itemObject_ComboBox_BGTRIMREG15_6)   '9
        CType(getControlFromName(Me, "BGTRIMREG15_6"), ComboBox).SelectedIndex = 0
        BGTRIMREG15_6.Font = New System.Drawing.Font(BGTRIMREG15_6.Font.Name, 7.5)

        'tab 12
        BGCFGReg16_7.Items.AddRange(itemObject_ComboBox_BGCFGReg16_7) '10
        CType(getControlFromName(Me, "BGCFGReg16_7"), ComboBox).SelectedIndex = 0
        BGCFGReg16_7.Font = New System.Drawing.Font(BGCFGReg16_7.Font.Name, 7.5)

        voltage_uV = 0.0
        ObjectItem60to603 = "LF CLK DIV:"

        For index = 0 To 15
            ' Each label ends with (index + 1) * 8. Code 0 reads "LF CLK DIV:0:8" and code 15
            ' reads "LF CLK DIV:F:128".
            itemObject_ComboBox_BGCFGReg16_3.SetValue(ObjectItem60to603 & Hex(index) & ":" & Convert.ToString((index + 1) * 8), index)
        Next

        BGCFGReg16_3.Items.AddRange(itemObject_ComboBox_BGCFGReg16_3) '11
        CType(getControlFromName(Me, "BGCFGReg16_3"), ComboBox).SelectedIndex = 0
        BGCFGReg16_3.Font = New System.Drawing.Font(BGCFGReg16_3.Font.Name, 7.5)
        ObjectItem60to603 = "0x "
        For index = 0 To 15
            ' These labels carry only the code, with a space after the prefix, for example "0x A"
            ' for 10.
            itemObject_ComboBox_OTUVTRIMReg7.SetValue(ObjectItem60to603 & Hex(index), index)
        Next

        OTUVTRIMReg7.Items.AddRange(itemObject_ComboBox_OTUVTRIMReg7) '12
        CType(getControlFromName(Me, "OTUVTRIMReg7"), ComboBox).SelectedIndex = 0
        OTUVTRIMReg7.Font = New System.Drawing.Font(OTUVTRIMReg7.Font.Name, 7.5)


        voltage_uV = 0.0
        voltage_uV2 = 60.0
        ObjectItem60to603 = "0x"
        For index = 0 To 15
            ' Codes 0 to 7 step down from 0 by 7.5, reaching "0x7  -52.50 mV". Codes 8 to 15 start
            ' at 60 and step down to "0xF  7.50 mV".
            If index <= 7 And index >= 0 Then
                itemObject_ComboBox_OTUVTRIMReg3.SetValue(ObjectItem60to603 & Hex(index) & "  " & voltage_uV.ToString("F2") & " mV", index)
                voltage_uV = voltage_uV - 7.5
            ElseIf index >= 8 And index <= 15 Then
                itemObject_ComboBox_OTUVTRIMReg3.SetValue(ObjectItem60to603 & Hex(index) & "  " & voltage_uV2.ToString("F2") & " mV", index)
                voltage_uV2 = voltage_uV2 - 7.5
            End If
        Next

        OTUVTRIMReg3.Items.AddRange(itemObject_ComboBox_OTUVTRIMReg3) '13
        CType(getControlFromName(Me, "OTUVTRIMReg3"), ComboBox).SelectedIndex = 0
        OTUVTRIMReg3.Font = New System.Drawing.Font(OTUVTRIMReg3.Font.Name, 7.5)
        For index = 0 To 15
            ' Both WOCTRIM arrays are rebuilt in place by prefixing each entry of the matching OPT
            ' array with its code and adding " %". Code 3 becomes "0x3  " & OPT(3) & " %". No
            ' combo box in this method receives them.
            itemObject_ComboBox_WOCTRIMReg18_7(index) = ("0x" & Hex(index) & "  ") + itemObject_ComboBox_WOCTRIMReg18_7OPT(index) + " %"
        Next

        For index = 0 To 15
            itemObject_ComboBox_WOCTRIMReg18_3(index) = ("0x" & Hex(index) & "  ") + itemObject_ComboBox_WOCTRIMReg18_3OPT(index) + " %"
        Next

        VOUTTRIMReg19_7.Items.AddRange(itemObject_ComboBox_VOUTTRIMReg19_7) '14
        CType(getControlFromName(Me, "VOUTTRIMReg19_7"), ComboBox).SelectedIndex = 0
        VOUTTRIMReg19_7.Font = New System.Drawing.Font(VOUTTRIMReg19_7.Font.Name, 7.5)

        VOUTTRIMReg19_6.Items.AddRange(itemObject_ComboBox_VOUTTRIMReg19_6) '15
        CType(getControlFromName(Me, "VOUTTRIMReg19_6"), ComboBox).SelectedIndex = 0
        VOUTTRIMReg19_6.Font = New System.Drawing.Font(VOUTTRIMReg19_6.Font.Name, 7.5)
        ObjectItem60to603 = "0x "
        'Mar 21, 2019 table 34
        voltage_uV = 0.0
        voltage_uV2 = -100.0
        For index = 0 To (31)
            If index <= 15 And index >= 0 Then
                ' Codes 0 to 15 run 0.00 to 93.75 in 6.25 steps. Codes 16 to 31 run -100.00 to
                ' -6.25, which equals (code - 32) * 6.25. For example, 0x1F gives "0x 1F  -6.25
                ' mV".
                itemObject_ComboBox_VOUTTRIMReg19_4.SetValue(ObjectItem60to603 & Hex(index) & "  " & voltage_uV.ToString("F2") & " mV", index)
                voltage_uV = voltage_uV + 6.25
            ElseIf index >= 16 And index <= 31 Then
                itemObject_ComboBox_VOUTTRIMReg19_4.SetValue(ObjectItem60to603 & Hex(index) & "  " & voltage_uV2.ToString("F2") & " mV", index)
                voltage_uV2 = voltage_uV2 + 6.25
            End If
        Next
        VOUTTRIMReg19_4.Items.AddRange(itemObject_ComboBox_VOUTTRIMReg19_4) ' 16
        CType(getControlFromName(Me, "VOUTTRIMReg19_4"), ComboBox).SelectedIndex = 0
        VOUTTRIMReg19_4.Font = New System.Drawing.Font(VOUTTRIMReg19_4.Font.Name, 7.5)

        VOUTTRIM2Reg1A_7.Items.AddRange(itemObject_ComboBox_VOUTTRIM2Reg1A_7) '17
        CType(getControlFromName(Me, "VOUTTRIM2Reg1A_7"), ComboBox).SelectedIndex = 0
        VOUTTRIM2Reg1A_7.Font = New System.Drawing.Font(VOUTTRIM2Reg1A_7.Font.Name, 7.5)

        ObjectItem60to603 = "0x "
        'Mar 21, 2019 table 34
        voltage_uV = 0.0
        voltage_uV2 = -8.0
        For index = 0 To (63)
            If index <= 31 And index >= 0 Then
                ' Same split as the list above on a 6-bit field. Codes 0 to 31 run 0.00 to 7.75 %
                ' in 0.25 steps. Codes 32 to 63 equal (code - 64) * 0.25, so 0x20 reads "-8.00 %".
                itemObject_ComboBox_VOUTTRIM2Reg1A_5.SetValue(ObjectItem60to603 & Hex(index) & "  " & voltage_uV.ToString("F2") & " %", index)
                voltage_uV = voltage_uV + 0.25
            ElseIf index >= 32 And index <= 63 Then
                itemObject_ComboBox_VOUTTRIM2Reg1A_5.SetValue(ObjectItem60to603 & Hex(index) & "  " & voltage_uV2.ToString("F2") & " %", index)
                voltage_uV2 = voltage_uV2 + 0.25
            End If
        Next
        VOUTTRIM2Reg1A_5.Items.AddRange(itemObject_ComboBox_VOUTTRIM2Reg1A_5) ' 18
        CType(getControlFromName(Me, "VOUTTRIM2Reg1A_5"), ComboBox).SelectedIndex = 0
        VOUTTRIM2Reg1A_5.Font = New System.Drawing.Font(VOUTTRIM2Reg1A_5.Font.Name, 7.5)
        ObjectItem60to603 = "0x "
        'Mar 21, 2019 table 34
        voltage_uV = 0.0
        voltage_uV2 = 4.0
        Cint5_4 = 5.4
        Cint1_8 = 1.8
        For index = 0 To (15)
            If index <= 7 And index >= 0 Then
                ' Each label carries a count and a capacitance. Codes 0 to 7 show counts 0 to 7
                ' with 5.40 pF rising by 0.45, so 0x7 reads "0x 7 CAPs#7.00 8.55 pF". Codes 8 to
                ' 15 show counts 4 to 11 with 1.80 to 4.95 pF.
                itemObject_ComboBox_RIPCTRIMReg1B_7.SetValue(ObjectItem60to603 & Hex(index) & " CAPs#" & voltage_uV.ToString("F2") & " " & Cint5_4.ToString("F2") & " pF", index)
                voltage_uV = voltage_uV + 1
                Cint5_4 = Cint5_4 + 0.45
            ElseIf index >= 8 And index <= 15 Then
                itemObject_ComboBox_RIPCTRIMReg1B_7.SetValue(ObjectItem60to603 & Hex(index) & " CAPs#" & voltage_uV2.ToString("F2") & " " & Cint1_8.ToString("F2") & " pF", index)
                voltage_uV2 = voltage_uV2 + 1
                Cint1_8 = Cint1_8 + 0.45
            End If
        Next
        RIPCTRIMReg1B_7.Items.AddRange(itemObject_ComboBox_RIPCTRIMReg1B_7) ' 19
        CType(getControlFromName(Me, "RIPCTRIMReg1B_7"), ComboBox).SelectedIndex = 0
        RIPCTRIMReg1B_7.Font = New System.Drawing.Font(RIPCTRIMReg1B_7.Font.Name, 7.5)
        ObjectItem60to603 = "0x "
        'Mar 21, 2019 table 34
        voltage_uV = 0.0
        voltage_uV2 = -74.0
        For index = 0 To (15)
            If index <= 7 And index >= 0 Then
                ' Codes 0 to 7 run 0 to 56 in steps of 8. Codes 8 to 15 run -74 to -18, so 0x8
                ' reads "0x 8 -74.00 %Trim".
                itemObject_ComboBox_RIPCTRIMReg1B_3.SetValue(ObjectItem60to603 & Hex(index) & " " & voltage_uV.ToString("F2") & " %Trim", index)
                voltage_uV = voltage_uV + 8.0
            ElseIf index >= 8 And index <= 15 Then
                itemObject_ComboBox_RIPCTRIMReg1B_3.SetValue(ObjectItem60to603 & Hex(index) & " " & voltage_uV2.ToString("F2") & " %Trim", index)
                voltage_uV2 = voltage_uV2 + 8.0
            End If
        Next
        RIPCTRIMReg1B_3.Items.AddRange(itemObject_ComboBox_RIPCTRIMReg1B_3) ' 20
        CType(getControlFromName(Me, "RIPCTRIMReg1B_3"), ComboBox).SelectedIndex = 0
        RIPCTRIMReg1B_3.Font = New System.Drawing.Font(RIPCTRIMReg1B_3.Font.Name, 7.5)

        FCTRLTGTReg1C_7.Items.AddRange(itemObject_ComboBox_FCTRLTGTReg1C_7) ' 21
        CType(getControlFromName(Me, "FCTRLTGTReg1C_7"), ComboBox).SelectedIndex = 0
        FCTRLTGTReg1C_7.Font = New System.Drawing.Font(FCTRLTGTReg1C_7.Font.Name, 7.5)

        ObjectItem60to603 = "0x "
        'Mar 21, 2019 table 34
        voltage_uV = 32.0
        voltage_uV2 = 0.0
        For index = 0 To (127)
            If index <= (95) And index >= 0 Then
                ' Codes 0 to 95 label 32 to 127, and codes 96 to 127 label 0 to 31, so each label
                ' is (code + 32) mod 128. 0x5F reads "0x 5F Int Code127.00", with no space before
                ' the number.
                itemObject_ComboBox_FCTRLTGTReg1C_6.SetValue(ObjectItem60to603 & Hex(index) & " Int Code" & voltage_uV.ToString("F2"), index)
                voltage_uV = 1 + voltage_uV
            ElseIf index >= 96 And index <= 127 Then
                itemObject_ComboBox_FCTRLTGTReg1C_6.SetValue(ObjectItem60to603 & Hex(index) & " Int Code" & voltage_uV2.ToString("F2"), index)
                voltage_uV2 = voltage_uV2 + 1
            End If
        Next
        FCTRLTGTReg1C_6.Items.AddRange(itemObject_ComboBox_FCTRLTGTReg1C_6) ' 22
        CType(getControlFromName(Me, "FCTRLTGTReg1C_6"), ComboBox).SelectedIndex = 0
        FCTRLTGTReg1C_6.Font = New System.Drawing.Font(FCTRLTGTReg1C_6.Font.Name, 7.5)

        FCTRLCFGReg1D_7.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_7) ' 23
        CType(getControlFromName(Me, "FCTRLCFGReg1D_7"), ComboBox).SelectedIndex = 0
        FCTRLCFGReg1D_7.Font = New System.Drawing.Font(FCTRLCFGReg1D_7.Font.Name, 7.5)

        FCTRLCFGReg1D_6.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_6) ' 24
        CType(getControlFromName(Me, "FCTRLCFGReg1D_6"), ComboBox).SelectedIndex = 0
        FCTRLCFGReg1D_6.Font = New System.Drawing.Font(FCTRLCFGReg1D_6.Font.Name, 7.5)
        ObjectItem60to603 = "0x "
        'Mar 21, 2019 table 34
        voltage_uV = 0.0
        voltage_uV2 = -29.0
        For index = 0 To (15)
            If index <= 7 And index >= 0 Then
                ' Codes 0 to 7 run 0.00 to 25.20 % in 3.6 steps. Codes 8 to 15 run -29.00 to -3.80
                ' %, with 0x8 reading "0x 8 Period Trim-29.00%".
                itemObject_ComboBox_FCTRLCFGReg1D_3.SetValue(ObjectItem60to603 & Hex(index) & " " & "Period Trim" & voltage_uV.ToString("F2") & "%", index)
                voltage_uV = 3.6 + voltage_uV
            ElseIf index >= 8 And index <= 15 Then
                itemObject_ComboBox_FCTRLCFGReg1D_3.SetValue(ObjectItem60to603 & Hex(index) & " " & "Period Trim" & voltage_uV2.ToString("F2") & "%", index)
                voltage_uV2 = voltage_uV2 + 3.6
            End If
        Next
        FCTRLCFGReg1D_3.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_3) ' 25
        CType(getControlFromName(Me, "FCTRLCFGReg1D_3"), ComboBox).SelectedIndex = 0
        FCTRLCFGReg1D_3.Font = New System.Drawing.Font(FCTRLCFGReg1D_3.Font.Name, 7.5)

        CFGTESTBUSReg1E_7.Items.AddRange(itemObject_ComboBox_CFGTESTBUSReg1E_7) ' 26
        CType(getControlFromName(Me, "CFGTESTBUSReg1E_7"), ComboBox).SelectedIndex = 0
        CFGTESTBUSReg1E_7.Font = New System.Drawing.Font(CFGTESTBUSReg1E_7.Font.Name, 7.5)

        CFGTESTBUSReg1E_6.Items.AddRange(itemObject_ComboBox_CFGTESTBUSReg1E_6) ' 27
        CType(getControlFromName(Me, "CFGTESTBUSReg1E_6"), ComboBox).SelectedIndex = 0
        CFGTESTBUSReg1E_6.Font = New System.Drawing.Font(CFGTESTBUSReg1E_6.Font.Name, 7.5)

        CFGTESTBUSReg1E_5.Items.AddRange(itemObject_ComboBox_CFGTESTBUSReg1E_5) ' 28
        CType(getControlFromName(Me, "CFGTESTBUSReg1E_5"), ComboBox).SelectedIndex = 0
        CFGTESTBUSReg1E_5.Font = New System.Drawing.Font(CFGTESTBUSReg1E_5.Font.Name, 7.5)

        CFGTESTBUSReg1E_2.Items.AddRange(itemObject_ComboBox_CFGTESTBUSReg1E_2) ' 29
        CType(getControlFromName(Me, "CFGTESTBUSReg1E_2"), ComboBox).SelectedIndex = 0
        CFGTESTBUSReg1E_2.Font = New System.Drawing.Font(CFGTESTBUSReg1E_2.Font.Name, 7.5)

        PWRSTGTESTReg1F_7.Items.AddRange(itemObject_ComboBox_PWRSTGTESTReg1F_7) ' 30
        CType(getControlFromName(Me, "PWRSTGTESTReg1F_7"), ComboBox).SelectedIndex = 0
        PWRSTGTESTReg1F_7.Font = New System.Drawing.Font(PWRSTGTESTReg1F_7.Font.Name, 7.5)

        PWRSTGTESTReg1F_5.Items.AddRange(itemObject_ComboBox_PWRSTGTESTReg1F_5) ' 31
        CType(getControlFromName(Me, "PWRSTGTESTReg1F_5"), ComboBox).SelectedIndex = 0
        PWRSTGTESTReg1F_5.Font = New System.Drawing.Font(PWRSTGTESTReg1F_5.Font.Name, 7.5)

        PWRSTGTESTReg1F_4.Items.AddRange(itemObject_ComboBox_PWRSTGTESTReg1F_4) ' 32
        CType(getControlFromName(Me, "PWRSTGTESTReg1F_4"), ComboBox).SelectedIndex = 0
        PWRSTGTESTReg1F_4.Font = New System.Drawing.Font(PWRSTGTESTReg1F_4.Font.Name, 7.5)

        PWRSTGTESTReg1F_2.Items.AddRange(itemObject_ComboBox_PWRSTGTESTReg1F_2) ' 33
        CType(getControlFromName(Me, "PWRSTGTESTReg1F_2"), ComboBox).SelectedIndex = 0
        PWRSTGTESTReg1F_2.Font = New System.Drawing.Font(PWRSTGTESTReg1F_2.Font.Name, 7.5)

        PWRSTGTESTReg1F_1.Items.AddRange(itemObject_ComboBox_PWRSTGTESTReg1F_1) ' 34
        CType(getControlFromName(Me, "PWRSTGTESTReg1F_1"), ComboBox).SelectedIndex = 0
        PWRSTGTESTReg1F_1.Font = New System.Drawing.Font(PWRSTGTESTReg1F_1.Font.Name, 7.5)
        ' One byte is allocated once, cleared before each call, and passed with the row number as
        ' both first and third argument.
        ReDim buffer(0) 'Apr 1, 2019
        'read out all register values and put them in the GUI on start or device detect change.
        For index = 0 To 10 'rows
            If index = 2 Then
                buffer(0) = 0
                scanregisterread(index, buffer, index)
            Else
                buffer(0) = 0
                scanregisterread(index, buffer, index)
            End If
        Next

        For index = 16 To 31 'rows
            buffer(0) = 0
            scanregisterread(index, buffer, index)
        Next
        ' These four captions are set after the register reads and replace whatever text the
        ' controls had.
        CONVCFG71.Text = "Soft Start enabled"
        CONVCFG70.Text = "Soft Start inhibit"
        CONVCFG61.Text = "Soft DSCHG enabled"
        CONVCFG60.Text = "Soft DSCHG disabled"

        ' Outside engineering mode, three tab pages are removed from tabBank rather than hidden,
        ' so they cannot be selected from the tab strip.
        If isEngineeringMode = False Then
            tabBank.TabPages.Remove(TabPage20)
            tabBank.TabPages.Remove(TabPage21)
            tabBank.TabPages.Remove(TabPage99)
        End If

    End Sub

End Class
