' Turns the states of this form's controls into register bytes for an I2C device, and turns one
' read-back byte into control selections. Each RegaddressNNNset function builds its register's
' byte from the current control states. Change handlers call it to refresh a Reg0x0NN_ByteVal
' field and the RegVal2D row at the register's decimal address, without touching the device. The
' WriteRegNN click handlers call WriteNNN, which rebuilds the byte and sends it through WriteI2C
' to a register number taken from the clicked button. Some builders also depend on global variant
' flags.
Imports FENBEVIO.modGeneric
Imports FENBEVIO.modGlobalSub
Imports FENBEVIO.modSupport

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decodes a read-back byte for register 0x1F (decimal 31) into the PWRSTGTEST combo boxes.
    ''' Only data_bytes(0) is used, so the array must hold at least one element.
    ''' </summary>
    Sub UpdateReg1F_display(ByVal data_bytes() As Byte, ByVal regaddress As Byte) 'regview
        Dim RegisterVariable As Integer
        Dim data_int As UInt16 = 0

        Reg0x01F_ByteVal = data_bytes(0)
        RegisterVariable = Reg0x01F_ByteVal
        ' The raw byte is cached in the field and in the RegVal2DRead row for 31 before any
        ' decoding, so the caches update even if the display part fails.
        RegVal2DRead(31, 0) = data_bytes(0)

        ' Each field is pulled out with ToDecimal, using the position and count pairs given here:
        ' (6,2), (5,1), (3,2), (2,1) and (0,2). The result becomes a combo's SelectedIndex. A
        ' disabled combo keeps its current selection.
        data_int = ToDecimal(RegisterVariable, 6, 2)
        If PWRSTGTESTReg1F_7.Enabled = True Then
            PWRSTGTESTReg1F_7.SelectedIndex = data_int
        End If

        data_int = ToDecimal(RegisterVariable, 5, 1)
        If PWRSTGTESTReg1F_5.Enabled = True Then
            PWRSTGTESTReg1F_5.SelectedIndex = data_int
        End If

        data_int = ToDecimal(RegisterVariable, 3, 2)
        If PWRSTGTESTReg1F_4.Enabled = True Then
            PWRSTGTESTReg1F_4.SelectedIndex = data_int
        End If

        data_int = ToDecimal(RegisterVariable, 2, 1)
        If PWRSTGTESTReg1F_2.Enabled = True Then
            PWRSTGTESTReg1F_2.SelectedIndex = data_int
        End If

        data_int = ToDecimal(RegisterVariable, 0, 2)
        If PWRSTGTESTReg1F_1.Enabled = True Then
            PWRSTGTESTReg1F_1.SelectedIndex = data_int
        End If
    End Sub
    ''' <summary>
    ''' Writes data, formatted with five decimals, into the TextBox named "str" plus index. For
    ''' example, data 3 becomes "3.00000". The address argument does not reach the text box.
    ''' </summary>
    Private Sub textbox1update(ByVal index As Integer, ByVal address As Integer, ByVal data As Integer)
        Dim tempname As String = "TextBoxReg " & address.ToString & "_"
        CType(getControlFromName(Me, "str" & index), TextBox).Text = Val(data).ToString("#0.00000")
    End Sub

    Private Sub lblBitName7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBitName7.Click
    End Sub
    Private Sub lblBitName4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBitName4.Click
    End Sub
    Private Sub vset_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
    End Sub
    ''' <summary>
    ''' Handles the eight bit buttons of register 0x07. Each click flips the clicked button between
    ''' "1" (lime green) and "0" (gray), then rebuilds the byte and shows it in hex.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button100.Click, _
                        Button101.Click, Button102.Click, Button103.Click, Button104.Click, _
                        Button105.Click, Button106.Click, Button107.Click
        'Burn memory from register
        Dim n As Integer
        Dim i As Integer
        Dim sum As Integer = 0

        ' The name "Button" & n must match the sender itself, so the index returned here has to be
        ' the button's numeric suffix (100 to 107).
        n = modSupport.getControlIndex(sender)

        ' Any text other than "1", including an empty caption, counts as off, so the first click
        ' on such a button turns it on.
        If CType(getControlFromName(Me, "Button" & n), Button).Text = "1" Then
            CType(getControlFromName(Me, "Button" & n), Button).Text = "0"
            CType(getControlFromName(Me, "Button" & n), Button).BackColor = System.Drawing.Color.Gray
        Else
            CType(getControlFromName(Me, "Button" & n), Button).Text = "1"
            CType(getControlFromName(Me, "Button" & n), Button).BackColor = System.Drawing.Color.LimeGreen
        End If

        ' Button100 through Button107 map to bits 0 through 7, since "Button10" & i gives those
        ' names. If buttons 100 and 103 read "1", sum is 1 + 8 = 9.
        For i = 0 To 7
            sum = sum + Val(CType(getControlFromName(Me, "Button10" & i), Button).Text) * (2 ^ i)
        Next
        TextBoxRegOTPWRDATA.Text = modGlobalSub.ToHexadecimal(sum, 0, 8)
        ' The sum is recomputed through Regaddress007set so that the cache and RegVal2D row 7 hold
        ' the same value as the text box.
        Reg0x007_ByteVal = Regaddress007set()
        RegVal2D(7, 0) = Regaddress007set()

    End Sub
    ''' <summary>
    ''' The index of the write button is passed on as the register number. WriteReg5 therefore
    ''' writes register 5, just as WriteReg17 writes register 0x11 (decimal 17).
    ''' </summary>
    Private Sub WriteReg5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg5.Click
        Dim n As Integer = getControlIndex(sender)
        Write005(n)
    End Sub
    ''' <summary>
    ''' Every WriteNNN follows the same steps: rebuild the byte from the controls, store it in the
    ''' cache and the RegVal2D row, then send it. All the WriteI2C calls in this file use identical
    ''' constant arguments; only the register number and the value differ.
    ''' </summary>
    Sub Write005(ByVal RegAdd As Integer)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        ' The builder is called twice, once for the cache and once for RegVal2D. Both calls read
        ' the same control states, so both rows receive the same byte.
        Reg0x005_ByteVal = Regaddress005set()
        RegVal2D(5, 0) = Regaddress005set()
        RegisterVariable = Reg0x005_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    ''' <summary>
    ''' Keeps the register 0x05 cache in step with its controls on every change. Nothing is sent to
    ''' the device until WriteReg5 is clicked.
    ''' </summary>
    Private Sub MSCCFGRB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MSCCFGRB3.CheckedChanged, _
            MSCCFGRB2.CheckedChanged, _
            checkbox1.CheckedChanged, ComboBox_MSCCFG2.SelectedIndexChanged, _
            ComboBox_MSCCFG1.SelectedIndexChanged
        Reg0x005_ByteVal = Regaddress005set()
        RegVal2D(5, 0) = Regaddress005set()
    End Sub
    ''' <summary>
    ''' Builds register 0x05: bit 7 comes from checkbox1, bit 6 from the MSCCFGRB2/MSCCFGRB3 pair,
    ''' ComboBox_MSCCFG1's index is ORed in times 4, and ComboBox_MSCCFG2's index is ORed in as-is.
    ''' For example, checkbox1 checked, MSCCFGRB2 set, MSCCFG1 = 3 and MSCCFG2 = 2 gives &amp;H80 Or
    ''' &amp;H40 Or 12 Or 2 = &amp;HCE.
    ''' </summary>
    Public Function Regaddress005set() As Object
        Dim regvar As Byte
        Dim n As Short

        regvar = 0
        ' regvar starts at 0, so the Else branch leaves it at 0; bit 7 ends up set only when the
        ' box is checked.
        If checkbox1.Checked = True Then
            regvar = regvar Or &H80 'set bit 7
        Else        'clear bit 7 or give value 0 on bit 7
            regvar = regvar And &H7F
        End If

        ' Because regvar starts at 0, clearing bit 6 for MSCCFGRB3 has the same result as leaving
        ' it clear. Bit 6 is set only when MSCCFGRB2 is checked.
        If MSCCFGRB2.Checked = True Then
            regvar = regvar Or 2 ^ 6                    'set bit
        End If
        If MSCCFGRB3.Checked = True Then
            regvar = regvar And &HBF                    'clear bit
        End If

        ' The loop adds something only when the selected index is 0 to 7. With no selection (-1),
        ' nothing is added.
        For n = 0 To 7
            If ComboBox_MSCCFG1.SelectedIndex = n Then
                regvar = regvar Or (4 * n)
            End If
        Next

        ' Only indexes 0 to 3 are matched, so this combo fills bits 0 and 1 at most.
        For n = 0 To 3
            If ComboBox_MSCCFG2.SelectedIndex = n Then
                regvar = regvar Or (1 * n)
            End If
        Next

        Return regvar
    End Function
    Private Sub WriteReg6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg6.Click
        Dim n As Integer = getControlIndex(sender)
        Write006(n)
    End Sub
    Sub Write006(ByVal RegAdd As Integer)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x006_ByteVal = Regaddress006set()
        RegVal2D(6, 0) = Regaddress006set()
        RegisterVariable = Reg0x006_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub

    ''' <summary>
    ''' Register 0x06 is just ComboBoxOTP5's selected index, limited to 0 to 3. Any other index, or
    ''' no selection, gives 0.
    ''' </summary>
    Public Function Regaddress006set() As Object
        Dim regvar As Byte
        Dim n As Integer

        regvar = 0
        For n = 0 To 3
            If ComboBoxOTP5.SelectedIndex = n Then
                regvar = regvar Or (1 * n)
            End If
        Next
        Regaddress006set = regvar

    End Function
    Private Sub ComboBoxOTP5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOTP5.SelectedIndexChanged
        Reg0x006_ByteVal = Regaddress006set()
        RegVal2D(6, 0) = Regaddress006set()
    End Sub

    Private Sub WriteReg7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg7.Click
        Dim n As Integer = getControlIndex(sender)
        Write007(n)
    End Sub
    ''' <summary>
    ''' Unlike the other writers, this one sets RegVal2D after copying the cache into
    ''' RegisterVariable. The value sent is the same either way.
    ''' </summary>
    Sub Write007(ByVal RegAdd As Integer)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x007_ByteVal = Regaddress007set()
        RegisterVariable = Reg0x007_ByteVal
        RegVal2D(7, 0) = Regaddress007set()
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    ''' <summary>
    ''' Sums the "0"/"1" captions of Button100 to Button107 as bits 0 to 7, the same way
    ''' Button_Click does.
    ''' </summary>
    Public Function Regaddress007set() As Object
        Dim sum As Integer
        Dim n As Integer

        For n = 0 To 7
            sum = sum + Val(CType(getControlFromName(Me, "Button10" & n), Button).Text) * (2 ^ n)
        Next
        Regaddress007set = sum
    End Function
    Private Sub WriteReg8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg8.Click
        Dim n As Integer = getControlIndex(sender)
        Write008(n)
    End Sub
    Sub Write008(ByVal RegAdd As Integer)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x008_ByteVal = Regaddress008set()
        RegVal2D(8, 0) = Regaddress008set()
        RegisterVariable = Reg0x008_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    Private Sub ComboBoxOTP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxOTP1.SelectedIndexChanged, ComboBoxOTP2.SelectedIndexChanged, ComboBoxOTP3.SelectedIndexChanged, ComboBoxOTP4.SelectedIndexChanged
        Reg0x008_ByteVal = Regaddress008set()
        RegVal2D(8, 0) = Regaddress008set()
    End Sub
    ''' <summary>
    ''' Builds register 0x08: bit 7 from ComboBoxOTP1 index 1, bit 6 from ComboBoxOTP2 index 1, bits
    ''' 4 and 5 from ComboBoxOTP3, and bits 0 to 3 from ComboBoxOTP4. For example, indexes 1, 0, 2
    ''' and 5 give 128 + 32 + 5 = &amp;HA5.
    ''' </summary>
    Public Function Regaddress008set() As Object
        Dim regvar As Byte
        Dim n As Integer

        regvar = 0
        If ComboBoxOTP1.SelectedIndex = 0 Then
            regvar = regvar Or &H0
        ElseIf ComboBoxOTP1.SelectedIndex = 1 Then
            regvar = regvar Or &H80
        End If

        If ComboBoxOTP2.SelectedIndex = 0 Then
            regvar = regvar Or &H0
        ElseIf ComboBoxOTP2.SelectedIndex = 1 Then
            regvar = regvar Or 2 ^ 6 'select bit 6 (2 ^ 6)
        End If

        For n = 0 To 3
            If ComboBoxOTP3.SelectedIndex = n Then

                ' ^ binds tighter than *, so this is (2 ^ 4) * n. Index 3 gives 48, which sets
                ' bits 4 and 5.
                regvar = regvar Or 2 ^ 4 * n
            End If
        Next
        For n = 0 To 15
            If ComboBoxOTP4.SelectedIndex = n Then
                regvar = regvar Or n
            End If
        Next
        Regaddress008set = regvar

    End Function
    ''' <summary>
    ''' Refreshes the register 0x12 cache and RegVal2D row 18 when any of its controls changes.
    ''' </summary>
    Private Sub CONVCFG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CONVCFG32.SelectedIndexChanged, _
            CONVCFG80.SelectedIndexChanged, CONVCFG11.CheckedChanged, CONVCFG10.CheckedChanged, _
            CONVCFG54.SelectedIndexChanged, CONVCFG70.CheckedChanged, CONVCFG71.CheckedChanged, CONVCFG60.CheckedChanged, CONVCFG61.CheckedChanged
        Reg0x012_ByteVal = Regaddress012set()
        RegVal2D(18, 0) = Regaddress012set()
    End Sub
    ''' <summary>
    ''' Builds register 0x12: bit 1 from the CONVCFG11/CONVCFG10 pair, bits 2 and 3 from CONVCFG32,
    ''' and bit 0 from CONVCFG80. The same bit 7, bit 6 and bits 4-5 rules apply in both variant
    ''' branches; when none of those variant flags is 1, bits 4 to 7 stay 0.
    ''' </summary>
    Public Function Regaddress012set() As Object
        Dim regvar As Byte
        Dim n As Short

        regvar = 0

        If CONVCFG11.Checked = True Then
            regvar = regvar Or &H2 '"set bit 1"
        End If
        If CONVCFG10.Checked = True Then
            regvar = regvar And &HFD 'set to zero clear bit 1
        End If

        ' Index n times 4 lands in bits 2 and 3. For example, index 3 gives 12.
        For n = 0 To 3
            If CONVCFG32.SelectedIndex = n Then
                regvar = regvar Or 2 ^ 2 * n
            End If
        Next

        ' Only indexes 0 and 1 count here; 2 ^ 0 * n is just n.
        For n = 0 To 1                          'record bit 0 in combobox
            If CONVCFG80.SelectedIndex = n Then
                regvar = regvar Or 2 ^ 0 * n
            End If
        Next

        ' The variant flags are compared to 1, so a flag holding any other value counts as not
        ' selected.
        If variant_9123 = 1 Or variant_9122A = 1 Or variant_9116A = 1 Then
            If CONVCFG71.Checked = True Then
                regvar = regvar Or &H80 '"set bit 7 to 1" 
            End If
            If CONVCFG70.Checked = True Then
                regvar = regvar And &H7F   'set bit 7 to zero
            End If

            If CONVCFG61.Checked = True Then
                regvar = regvar Or &H40 '"set bit 6 to 1" 
            End If
            If CONVCFG60.Checked = True Then
                regvar = regvar And &HBF    'clear bit 6 = 0
            End If

            For n = 0 To 3
                If CONVCFG54.SelectedIndex = n Then
                    regvar = regvar Or 2 ^ 4 * n
                End If
            Next

        ElseIf variant_9116B = 1 Or variant_9122B = 1 Then
            If CONVCFG71.Checked = True Then
                regvar = regvar Or &H80 '"set bit 7 to 1" 
            End If
            If CONVCFG70.Checked = True Then
                regvar = regvar And &H7F   'set bit 7 to zero
            End If

            If CONVCFG61.Checked = True Then
                regvar = regvar Or &H40 '"set bit 6 to 1" 
            End If
            If CONVCFG60.Checked = True Then
                regvar = regvar And &HBF    'clear bit 6 = 0
            End If

            For n = 0 To 3
                If CONVCFG54.SelectedIndex = n Then
                    regvar = regvar Or 2 ^ 4 * n
                End If
            Next
        End If
        Return regvar
    End Function
    Private Sub INTFLGMASKREG13_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles INTFLGMASKREG13_4.SelectedIndexChanged, _
               INTFLGMASKREG13_5.SelectedIndexChanged, _
                     INTFLGMASKREG13_76.SelectedIndexChanged
        Reg0x013_ByteVal = Regaddress013set()
        RegVal2D(19, 0) = Regaddress013set()
    End Sub
    ''' <summary>
    ''' Handles the mask checkboxes of register 0x13. It relabels the clicked box "Masked" or "No
    ''' Mask", then refreshes the cache. The index must be the checkbox's numeric suffix, so that
    ''' the rebuilt name finds the sender.
    ''' </summary>
    Private Sub INTFLGMASKREG13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            INTFLGMASKREG13_0.CheckedChanged, INTFLGMASKREG13_2.CheckedChanged, INTFLGMASKREG13_1.CheckedChanged, _
            INTFLGMASKREG13_3.CheckedChanged, _
            INTFLGMASKREG13_7.CheckedChanged  'Reg 13 interupt register
        Dim n As Integer = getControlIndex(sender)
        ' Checked is compared with the string "True". VB converts the string to a Boolean for the
        ' comparison.
        If CType(getControlFromName(Me, "INTFLGMASKREG13_" & n), CheckBox).Checked = "True" Then
            CType(getControlFromName(Me, "INTFLGMASKREG13_" & n), CheckBox).Text = "Masked"
        Else
            CType(getControlFromName(Me, "INTFLGMASKREG13_" & n), CheckBox).Text = "No Mask"
        End If
        Reg0x013_ByteVal = Regaddress013set()
        RegVal2D(19, 0) = Regaddress013set()
    End Sub

    ''' <summary>
    ''' Builds register 0x13. Bits 0 to 3 always come from the mask checkboxes INTFLGMASKREG13_0 to
    ''' _3. Bits 4 to 7 depend on which variant flag is 1; with none set, they stay 0.
    ''' </summary>
    Public Function Regaddress013set() As Object
        Dim regvar As Byte
        Dim n As Short

        regvar = 0

        ' Checkbox INTFLGMASKREG13_n maps to bit n. For example, boxes 0 and 2 checked give 5.
        For n = 0 To 3
            If CType(getControlFromName(Me, "INTFLGMASKREG13_" & n), CheckBox).Checked = "True" Then   'check bit 0,1,2,3
                regvar = regvar Or 2 ^ n
            End If
        Next

        ' For variant_9123 and 9123A, bits 7-6 come from INTFLGMASKREG13_76 (index times 64), bit
        ' 5 from _5, and bit 4 from the _4 combo. The other variants take bit 4 from checkbox _7
        ' instead.
        If variant_9123 = 1 Or variant_9123A = 1 Then
            For n = 0 To 3
                If INTFLGMASKREG13_76.SelectedIndex = n Then   'check bit 7 and 6 of the register
                    regvar = regvar Or 2 ^ 6 * n
                End If
            Next

            For n = 0 To 1
                If INTFLGMASKREG13_5.SelectedIndex = n Then   'check bit 5 of the register
                    regvar = regvar Or 2 ^ 5 * n
                End If
            Next

            For n = 0 To 1
                If INTFLGMASKREG13_4.SelectedIndex = n Then   'check bit 4 of the register
                    regvar = regvar Or 2 ^ 4 * n
                End If
            Next

        ElseIf variant_9116A = 1 Or variant_9122A = 1 Then
            For n = 0 To 3
                If INTFLGMASKREG13_76.SelectedIndex = n Then   'check bit 7 and 6 of the register
                    regvar = regvar Or 2 ^ 6 * n
                End If
            Next

            For n = 0 To 1
                If INTFLGMASKREG13_5.SelectedIndex = n Then   'check bit 5 of the register
                    regvar = regvar Or 2 ^ 5 * n
                End If
            Next

            ' In these two branches, bit 4 comes from the checkbox INTFLGMASKREG13_7, not from the
            ' _4 combo.
            If CType(getControlFromName(Me, "INTFLGMASKREG13_" & 7), CheckBox).Checked = "True" Then  'check bit 4 of the register
                regvar = regvar Or &H10
            End If
        ElseIf variant_9116B = 1 Or variant_9122B = 1 Then
            For n = 0 To 3
                If INTFLGMASKREG13_76.SelectedIndex = n Then   'check bit 7 and 6 of the register
                    regvar = regvar Or 2 ^ 6 * n
                End If
            Next

            For n = 0 To 1
                If INTFLGMASKREG13_5.SelectedIndex = n Then   'check bit 5 of the register
                    regvar = regvar Or 2 ^ 5 * n
                End If
            Next

            If CType(getControlFromName(Me, "INTFLGMASKREG13_" & 7), CheckBox).Checked = "True" Then  'check bit 4 of the register
                regvar = regvar Or &H10
            End If
        End If
        Return regvar
    End Function
    ''' <summary>
    ''' Same toggle scheme as the register 0x07 buttons, applied to CFGI2Creg14_0 through _7. Here
    ''' the name suffix n is the bit number itself.
    ''' </summary>
    Private Sub CFGI2Creg14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CFGI2Creg14_0.Click, CFGI2Creg14_1.Click, _
            CFGI2Creg14_2.Click, CFGI2Creg14_3.Click, CFGI2Creg14_4.Click, _
            CFGI2Creg14_5.Click, CFGI2Creg14_6.Click, CFGI2Creg14_7.Click
        Dim n As Integer
        Dim i As Integer
        Dim sum As Integer = 0

        n = getControlIndex(sender)

        If CType(getControlFromName(Me, "CFGI2Creg14_" & n), Button).Text = "1" Then
            CType(getControlFromName(Me, "CFGI2Creg14_" & n), Button).Text = "0"
            CType(getControlFromName(Me, "CFGI2Creg14_" & n), Button).BackColor = System.Drawing.Color.Gray
        Else
            CType(getControlFromName(Me, "CFGI2Creg14_" & n), Button).Text = "1"
            CType(getControlFromName(Me, "CFGI2Creg14_" & n), Button).BackColor = System.Drawing.Color.LimeGreen
        End If

        For i = 0 To 7
            sum = sum + Val(CType(getControlFromName(Me, "CFGI2Creg14_" & i), Button).Text) * (2 ^ i)
        Next
        ' ToHexadecimal is called with arguments (1, 7) here, but with (0, 8) for register 0x07.
        ' The display text box is not passed to RegVal2D.
        CFGI2CregTB14_0.Text = modGlobalSub.ToHexadecimal(sum, 1, 7)
        Reg0x014_ByteVal = Regaddress014set()
        RegVal2D(20, 0) = Regaddress014set()

    End Sub
    ''' <summary>
    ''' Sums the CFGI2Creg14_0 to _7 captions as bits 0 to 7. For example, buttons 1 and 7 set give
    ''' 2 + 128 = 130.
    ''' </summary>
    Public Function Regaddress014set() As Object
        Dim sum As Integer
        Dim n As Integer

        For n = 0 To 7
            sum = sum + Val(CType(getControlFromName(Me, "CFGI2Creg14_" & n), Button).Text) * (2 ^ n)
        Next
        Regaddress014set = sum
    End Function
    Private Sub BGTRIMREG15_SelectedIndexChanged(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles BGTRIMREG15_6.SelectedIndexChanged, BGTRIMREG15_7.SelectedIndexChanged
        Reg0x015_ByteVal = Regaddress015set()
        RegVal2D(21, 0) = Regaddress015set()
    End Sub
    ''' <summary>
    ''' Builds register 0x15: bit 7 comes from BGTRIMREG15_7 index 0 or 1, and bits 0 to 6 come from
    ''' BGTRIMREG15_6 index 0 to 127. For example, indexes 1 and 5 give &amp;H85.
    ''' </summary>
    Public Function Regaddress015set() As Object
        Dim regvar As Byte
        Dim n As Short

        regvar = 0

        For n = 0 To 1
            If BGTRIMREG15_7.SelectedIndex = n Then
                regvar = regvar Or 2 ^ 7 * n
            End If
        Next

        ' The loop adds the selected index only when it lies between 0 and 127, so an index of 128
        ' or more contributes nothing.
        For n = 0 To 127
            If BGTRIMREG15_6.SelectedIndex = n Then
                regvar = regvar Or n
            End If
        Next
        Return regvar
    End Function
    Private Sub WriteReg17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg17.Click
        Dim n As Integer = getControlIndex(sender)
        Write011(n)
    End Sub
    ''' <summary>
    ''' Writes register 0x11, the trackbar value. Outside engineering mode, for variant_9123 or
    ''' 9123A, a value below VSETdecmin9123 needs a Yes from the user before it is sent.
    ''' </summary>
    Sub Write011(ByVal RegAdd As Integer)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd

        ' The cache and RegVal2D row 17 are updated before the range check, so they keep the new
        ' value even if the user cancels the write.
        Reg0x011_ByteVal = Regaddress011set()
        RegVal2D(17, 0) = Regaddress011set()

        RegisterVariable = Reg0x011_ByteVal
        ' The prompt is skipped when preventMsgBox is True. In that case a value below the minimum
        ' is written without asking.
        If isEngineeringMode = False And (variant_9123 = 1 Or variant_9123A = 1) Then
            If RegisterVariable < VSETdecmin9123 Then
                If preventMsgBox = False Then
                    Dim msgresp As MsgBoxResult = myMsgBox("Attempting to write a VSET value below" & vbCrLf & _
                "the specified minimum 0.4V." & vbCrLf & vbCrLf & _
                "Continue with the register write?", _
           "Elmerex", MsgBoxStyle.YesNo + vbQuestion)
                    ' Any answer other than Yes leaves the sub before WriteI2C, so the device
                    ' register stays unchanged.
                    If msgresp = vbYes Then
                    Else
                        Exit Sub
                    End If
                End If
            End If
        End If
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)

    End Sub
    ''' <summary>
    ''' The register value is the Value of the single trackbar "Reg14_19_4_0_0". The loop runs only
    ''' once, with m = 0.
    ''' </summary>
    Function Regaddress011set() As Object 'Byte
        Dim regvar As Byte
        Dim m As UInt16

        regvar = 0

        For m = 0 To 0
            regvar = CType(getControlFromName(Me, "Reg14_19_4_0_" & m), TrackBar).Value  'tracking bar
        Next

        Return regvar
    End Function
    Private Sub WriteReg18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg18.Click
        Dim n As Integer = getControlIndex(sender)
        Write012(n)
    End Sub
    ''' <summary>
    ''' Writers 012 to 017 take the register number as a Byte, so the write button's index has to
    ''' fit in 0 to 255.
    ''' </summary>
    Sub Write012(ByVal RegAdd As Byte)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x012_ByteVal = Regaddress012set()
        RegVal2D(18, 0) = Regaddress012set()
        RegisterVariable = Reg0x012_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    Private Sub WriteReg19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg19.Click
        Dim n As Integer = getControlIndex(sender)
        Write013(n)
    End Sub
    Sub Write013(ByVal RegAdd As Byte)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x013_ByteVal = Regaddress013set()
        RegVal2D(19, 0) = Regaddress013set()
        RegisterVariable = Reg0x013_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    Private Sub WriteReg20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg20.Click
        Dim n As Integer = getControlIndex(sender)
        Write014(n)
    End Sub
    Sub Write014(ByVal RegAdd As Byte)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x014_ByteVal = Regaddress014set()
        RegVal2D(20, 0) = Regaddress014set()
        RegisterVariable = Reg0x014_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    Private Sub WriteReg21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg21.Click
        Dim n As Integer = getControlIndex(sender)
        Write015(n)
    End Sub
    Sub Write015(ByVal RegAdd As Byte)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x015_ByteVal = Regaddress015set()
        RegVal2D(21, 0) = Regaddress015set()
        RegisterVariable = Reg0x015_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    Private Sub BGCFGReg16_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGCFGReg16_7.SelectedIndexChanged, _
                        BGCFGReg16_3.SelectedIndexChanged
        Reg0x016_ByteVal = Regaddress016set()
        RegVal2D(22, 0) = Regaddress016set()
    End Sub
    Private Sub BGCFGReg16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGCFGReg16_4.CheckedChanged, BGCFGReg16_5.CheckedChanged
        Reg0x016_ByteVal = Regaddress016set()
        RegVal2D(22, 0) = Regaddress016set()
    End Sub
    ''' <summary>
    ''' Builds register 0x16: bits 7-6 from BGCFGReg16_7 (index times 64), bits 0 to 3 from
    ''' BGCFGReg16_3, and bit 4 from the BGCFGReg16_5/_4 pair; bit 5 is never set. For example,
    ''' indexes 2 and 9 with _5 checked give 128 + 16 + 9 = &amp;H99.
    ''' </summary>
    Public Function Regaddress016set() As Object
        Dim regvar As Byte
        Dim n As Short

        regvar = 0

        For n = 0 To 3
            If BGCFGReg16_7.SelectedIndex = n Then
                regvar = regvar Or 2 ^ 6 * n
            End If
        Next

        For n = 0 To 15
            If BGCFGReg16_3.SelectedIndex = n Then
                regvar = regvar Or n
            End If
        Next

        ' Bit 4 follows the radio buttons only while both are enabled; if either one is disabled,
        ' bit 4 is forced to 0.
        If BGCFGReg16_5.Enabled = True And BGCFGReg16_4.Enabled = True Then
            If BGCFGReg16_5.Checked = True Then
                regvar = regvar Or &H10
            ElseIf BGCFGReg16_4.Checked = True Then
                regvar = regvar And &HEF
            End If
        Else
            regvar = regvar And &HEF
        End If
        Return regvar
    End Function
    Private Sub WriteReg22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg22.Click
        Dim n As Integer = getControlIndex(sender)
        Write016(n)
    End Sub
    Sub Write016(ByVal RegAdd As Byte)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x016_ByteVal = Regaddress016set()
        RegVal2D(22, 0) = Regaddress016set()
        RegisterVariable = Reg0x016_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    Private Sub OTUVTRIMReg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTUVTRIMReg7.SelectedIndexChanged, OTUVTRIMReg3.SelectedIndexChanged
        Reg0x017_ByteVal = Regaddress017set()
        RegVal2D(23, 0) = Regaddress017set()
    End Sub

    ''' <summary>
    ''' Register 0x17 packs OTUVTRIMReg7's index into the upper four bits and OTUVTRIMReg3's index
    ''' into the lower four. For example, indexes 10 and 3 give &amp;HA3.
    ''' </summary>
    Public Function Regaddress017set() As Object
        Dim regvar As Byte
        Dim n As Short

        regvar = 0

        For n = 0 To 15
            If OTUVTRIMReg7.SelectedIndex = n Then
                regvar = regvar Or 2 ^ 4 * n                     'select bits 7-4
            End If
        Next

        For n = 0 To 15
            If OTUVTRIMReg3.SelectedIndex = n Then
                regvar = regvar Or n                     'select bits 3-0
            End If
        Next
        Return regvar
    End Function
    Private Sub WriteReg23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteReg23.Click
        Dim n As Integer = getControlIndex(sender)
        Write017(n)
    End Sub
    Sub Write017(ByVal RegAdd As Byte)
        Dim RegisterVariable As Integer
        Dim RegisterNumber As Integer = RegAdd
        Reg0x017_ByteVal = Regaddress017set()
        RegVal2D(23, 0) = Regaddress017set()
        RegisterVariable = Reg0x017_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegisterNumber, 0, RegisterVariable, False, False, False, False, False, 0, 30, False, False)
    End Sub
    ''' <summary>
    ''' Register 0x18 is cached in RegVal2D row 24, following the same rule as the other registers,
    ''' where the row equals the hex address read as decimal.
    ''' </summary>
    Private Sub WOCTRIMReg18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WOCTRIMReg18_3.SelectedIndexChanged, WOCTRIMReg18_77.SelectedIndexChanged, WOCTRIMReg18_6.SelectedIndexChanged, WOCTRIMReg18_5.SelectedIndexChanged, WOCTRIMReg18_7.SelectedIndexChanged
        Reg0x018_ByteVal = Regaddress018set()
        RegVal2D(24, 0) = Regaddress018set()
    End Sub

End Class
