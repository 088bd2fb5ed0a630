' Turns combo-box selections into one-byte values for registers 0x18 to 0x1F, caches each in a
' per-register field and in row 24 to 31 of RegVal2D, and writes it over I2C. Each group of combos
' has a change handler that refreshes the cache, while each Write button passes its control index
' to a WriteXXX sub that rebuilds the byte before sending it. WriteAll reaches those subs by
' building names of the form "Write0" & Hex(i), so the sub names must keep that pattern. Read_All
' and WriteAll test the shared isHIDconnected and status before each step and stop at the first
' nonzero status. The form also pairs VCOM scroll bars with numeric boxes and packs GPIO
' checkboxes into port bytes.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds register 0x18 from the enabled combos only; a disabled combo adds no bits. Each loop
    ''' ORs in SelectedIndex times the field weight, so an index of -1 or one past the loop range
    ''' adds nothing. Example: _7 at index 3 gives 48 (0x30) and _3 at index 5 gives 5, so the
    ''' result is 0x35. _7 and _5 both use weight 16, so when both are enabled their bits combine in
    ''' bits 7 to 4.
    ''' </summary>
    Function Regaddress018set()
        Dim RegValue As Byte = 0
        Dim count As Short = 0

        If WOCTRIMReg18_7.Enabled Then
            For count = 0 To 15
                ' 2 ^ 4 yields a Double, and CByte turns the product back into a byte; the largest
                ' product, 16 * 15 = 240, still fits.
                If WOCTRIMReg18_7.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 4 * count)
            Next
        End If
        If WOCTRIMReg18_3.Enabled Then
            For count = 0 To 15
                If WOCTRIMReg18_3.SelectedIndex = count Then RegValue = RegValue Or CByte(1 * count)
            Next
        End If
        If WOCTRIMReg18_77.Enabled Then
            For count = 0 To 1
                If WOCTRIMReg18_77.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 7 * count)
            Next
        End If
        If WOCTRIMReg18_6.Enabled Then
            For count = 0 To 1
                If WOCTRIMReg18_6.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 6 * count)
            Next
        End If
        If WOCTRIMReg18_5.Enabled Then
            For count = 0 To 3
                If WOCTRIMReg18_5.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 4 * count)
            Next
        End If

        Return (RegValue)
    End Function

    Private Sub WriteReg24_Click(sender As Object, e As EventArgs) Handles WriteReg24.Click
        ' Whatever getControlIndex returns for the button is passed on as the I2C register number,
        ' so the button's index must match the register it writes.
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write018(kk)
    End Sub

    ''' <summary>
    ''' Rebuilds the byte from the current combos, not from the cache, so the write reflects the
    ''' screen even if no change event fired; row 24 of RegVal2D is register 0x18.
    ''' </summary>
    Sub Write018(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x018_ByteVal = Regaddress018set()
        RegVal2D(24, 0) = Regaddress018set()
        Dim RegV = Reg0x018_ByteVal
        ' Only I2Caddress, the register number and the value differ among the WriteXXX subs; every
        ' other argument is the same in each.
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub

    ''' <summary>
    ''' Keeps the 0x19 cache and RegVal2D row 25 in step with the combos as soon as any of them
    ''' changes, without waiting for a write.
    ''' </summary>
    Private Sub VOUTTRIMReg19_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VOUTTRIMReg19_4.SelectedIndexChanged, VOUTTRIMReg19_6.SelectedIndexChanged, VOUTTRIMReg19_7.SelectedIndexChanged
        Reg0x019_ByteVal = Regaddress019set()
        RegVal2D(25, 0) = Regaddress019set()

    End Sub

    ''' <summary>
    ''' Layout of 0x19: bit 7 from _7 (0 to 1), bits 6 to 5 from _6 (0 to 3 at weight 32), bits 4 to
    ''' 0 from _4 (0 to 31). Example: indexes 1, 2, 10 give 128 + 64 + 10 = 202 (0xCA).
    ''' </summary>
    Function Regaddress019set()
        Dim RegValue As Byte = 0
        Dim count As Short = 0

        For count = 0 To 1
            If VOUTTRIMReg19_7.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 7 * count)
        Next
        For count = 0 To 3
            If VOUTTRIMReg19_6.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 5 * count)
        Next
        For count = 0 To 31
            If VOUTTRIMReg19_4.SelectedIndex = count Then RegValue = RegValue Or CByte(1 * count)
        Next

        Return (RegValue)
    End Function

    Private Sub WriteReg25_Click(sender As Object, e As EventArgs) Handles WriteReg25.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write019(kk)
    End Sub

    ''' <summary>
    ''' Same sequence as Write018 but for register 0x19 and RegVal2D row 25.
    ''' </summary>
    Sub Write019(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x019_ByteVal = Regaddress019set()
        RegVal2D(25, 0) = Regaddress019set()
        Dim RegV = Reg0x019_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub
    ''' <summary>
    ''' Refreshes the 0x1A cache and RegVal2D row 26 whenever either combo changes.
    ''' </summary>
    Private Sub VOUTTRIM2Reg1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VOUTTRIM2Reg1A_5.SelectedIndexChanged, VOUTTRIM2Reg1A_7.SelectedIndexChanged

        Reg0x01A_ByteVal = Regaddress01Aset()
        RegVal2D(26, 0) = Regaddress01Aset()

    End Sub

    ''' <summary>
    ''' Layout of 0x1A: bits 7 to 6 from _7 (0 to 3 at weight 64) and bits 5 to 0 from _5 (0 to 63).
    ''' Example: indexes 2 and 17 give 128 + 17 = 145 (0x91).
    ''' </summary>
    Function Regaddress01Aset()
        Dim RegValue As Byte = 0
        Dim count As Short = 0

        For count = 0 To 3
            If VOUTTRIM2Reg1A_7.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 6 * count)
        Next

        For count = 0 To 63
            If VOUTTRIM2Reg1A_5.SelectedIndex = count Then RegValue = RegValue Or CByte(1 * count)
        Next

        Return (RegValue)
    End Function

    Private Sub WriteReg26_Click(sender As Object, e As EventArgs) Handles WriteReg26.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write01A(kk)
    End Sub

    Sub Write01A(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x01A_ByteVal = Regaddress01Aset()
        RegVal2D(26, 0) = Regaddress01Aset()
        Dim RegV = Reg0x01A_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub
    Private Sub WriteReg27_Click(sender As Object, e As EventArgs) Handles WriteReg27.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write01B(kk)
    End Sub

    ''' <summary>
    ''' Writes register 0x1B; RegVal2D row 27 receives the same byte.
    ''' </summary>
    Sub Write01B(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x01B_ByteVal = Regaddress01Bset()
        RegVal2D(27, 0) = Regaddress01Bset()
        Dim RegV = Reg0x01B_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub

    ''' <summary>
    ''' Two nibbles: _7 fills the high nibble and _3 the low one. Example: indexes 10 and 3 give
    ''' 0xA3.
    ''' </summary>
    Function Regaddress01Bset()
        Dim RegValue As Byte = 0
        Dim count As Short = 0

        For count = 0 To 15
            If RIPCTRIMReg1B_7.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 4 * count)
        Next

        For count = 0 To 15
            If RIPCTRIMReg1B_3.SelectedIndex = count Then RegValue = RegValue Or CByte(1 * count)
        Next
        Return (RegValue)
    End Function

    Private Sub WriteReg28_Click(sender As Object, e As EventArgs) Handles WriteReg28.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write01C(kk)
    End Sub

    ''' <summary>
    ''' Writes register 0x1C; RegVal2D row 28 receives the same byte.
    ''' </summary>
    Sub Write01C(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x01C_ByteVal = Regaddress01Cset()
        RegVal2D(28, 0) = Regaddress01Cset()
        Dim RegV = Reg0x01C_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub
    ''' <summary>
    ''' Layout of 0x1C: bit 7 from _7 and bits 6 to 0 from _6 (0 to 127). Example: indexes 1 and 100
    ''' give 128 + 100 = 228 (0xE4).
    ''' </summary>
    Function Regaddress01Cset()
        Dim RegValue As Byte = 0
        Dim count As Short = 0
        For count = 0 To 1
            If FCTRLTGTReg1C_7.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 7 * count)
        Next

        For count = 0 To 127
            If FCTRLTGTReg1C_6.SelectedIndex = count Then RegValue = RegValue Or CByte(1 * count)
        Next

        Return (RegValue)
    End Function
    Private Sub WriteReg29_Click(sender As Object, e As EventArgs) Handles WriteReg29.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write01D(kk)
    End Sub

    Sub Write01D(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x01D_ByteVal = Regaddress01Dset()
        RegVal2D(29, 0) = Regaddress01Dset()
        Dim RegV = Reg0x01D_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub

    ''' <summary>
    ''' Layout of 0x1D: bit 7 from _7, bit 6 from _6, bits 5 to 4 from _5 (0 to 3 at weight 16), low
    ''' nibble from _3. Example: indexes 1, 0, 2, 9 give 128 + 32 + 9 = 169 (0xA9).
    ''' </summary>
    Function Regaddress01Dset()
        Dim RegValue As Byte = 0
        Dim count As Short = 0
        For count = 0 To 1
            If FCTRLCFGReg1D_7.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 7 * count)
        Next
        For count = 0 To 1
            If FCTRLCFGReg1D_6.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 6 * count)
        Next
        For count = 0 To 3
            If FCTRLCFGReg1D_5.SelectedIndex = count Then RegValue = RegValue Or CByte(2 ^ 4 * count)
        Next

        For count = 0 To 15
            If FCTRLCFGReg1D_3.SelectedIndex = count Then RegValue = RegValue Or CByte(1 * count)
        Next
        Return (RegValue)
    End Function

    Private Sub WriteReg30_Click(sender As Object, e As EventArgs) Handles WriteReg30.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write01E(kk)
    End Sub
    ''' <summary>
    ''' Writes register 0x1E; RegVal2D row 30 receives the same byte.
    ''' </summary>
    Sub Write01E(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x01E_ByteVal = Regaddress01Eset()
        RegVal2D(30, 0) = Regaddress01Eset()
        Dim RegV = Reg0x01E_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub

    ''' <summary>
    ''' Layout of 0x1E: bit 7 from _7, bit 6 from _6, bits 5 to 3 from _5 (0 to 7 at weight 8), bits
    ''' 2 to 0 from _2 (0 to 7). Example: indexes 0, 1, 5, 3 give 64 + 40 + 3 = 107 (0x6B).
    ''' </summary>
    Function Regaddress01Eset()
        Dim regvalue As Byte = 0
        Dim count As Short = 0
        For count = 0 To 1
            If CFGTESTBUSReg1E_7.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 7 * count)
        Next
        For count = 0 To 1
            If CFGTESTBUSReg1E_6.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 6 * count)
        Next
        For count = 0 To 7
            If CFGTESTBUSReg1E_5.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 3 * count)
        Next
        For count = 0 To 7
            If CFGTESTBUSReg1E_2.SelectedIndex = count Then regvalue = regvalue Or CByte(1 * count)
        Next
        Return (regvalue)
    End Function

    Private Sub WriteReg31_Click(sender As Object, e As EventArgs) Handles WriteReg31.Click
        Dim kk = getControlIndex(DirectCast(sender, Button))
        Write01F(kk)
    End Sub

    ''' <summary>
    ''' Writes register 0x1F; RegVal2D row 31 receives the same byte.
    ''' </summary>
    Sub Write01F(ByVal RegAdd As Byte)
        Dim RegN = CInt(RegAdd)
        Reg0x01F_ByteVal = Regaddress01Fset()
        RegVal2D(31, 0) = Regaddress01Fset()
        Dim RegV = Reg0x01F_ByteVal
        WriteI2C(I2Caddress, 0, 0, RegN, 0, RegV, False, False, False, False, False, 0, 30, False, False) ' write bytes
    End Sub

    ''' <summary>
    ''' Layout of 0x1F: bits 7 to 6 from _7 (weight 64), bit 5 from _5, bits 4 to 3 from _4 (weight
    ''' 8), bit 2 from _2, bits 1 to 0 from _1. Example: indexes 1, 1, 2, 0, 3 give 64 + 32 + 16 + 3
    ''' = 115 (0x73).
    ''' </summary>
    Function Regaddress01Fset()
        Dim regvalue As Byte = 0
        Dim count As Short = 0
        For count = 0 To 3
            If PWRSTGTESTReg1F_7.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 6 * count)
        Next
        For count = 0 To 1
            If PWRSTGTESTReg1F_5.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 5 * count)
        Next
        For count = 0 To 3
            If PWRSTGTESTReg1F_4.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 3 * count)
        Next
        For count = 0 To 1
            If PWRSTGTESTReg1F_2.SelectedIndex = count Then regvalue = regvalue Or CByte(2 ^ 2 * count)
        Next
        For count = 0 To 3
            If PWRSTGTESTReg1F_1.SelectedIndex = count Then regvalue = regvalue Or CByte(1 * count)
        Next
        Return (regvalue)

    End Function

    ''' <summary>
    ''' Refreshes the 0x1B cache and RegVal2D row 27 whenever either nibble combo changes.
    ''' </summary>
    Private Sub RIPCTRIMReg1B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RIPCTRIMReg1B_3.SelectedIndexChanged, RIPCTRIMReg1B_7.SelectedIndexChanged
        Reg0x01B_ByteVal = Regaddress01Bset()
        RegVal2D(27, 0) = Regaddress01Bset()


    End Sub


    ''' <summary>
    ''' Refreshes the 0x1C cache and RegVal2D row 28 whenever either combo changes.
    ''' </summary>
    Private Sub FCTRLTGTReg1C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FCTRLTGTReg1C_6.SelectedIndexChanged, FCTRLTGTReg1C_7.SelectedIndexChanged
        Reg0x01C_ByteVal = Regaddress01Cset()
        RegVal2D(28, 0) = Regaddress01Cset()

    End Sub
    ''' <summary>
    ''' Refreshes the 0x1D cache and RegVal2D row 29 whenever any of its four combos changes.
    ''' </summary>
    Private Sub FCTRLCFGReg1D_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FCTRLCFGReg1D_5.SelectedIndexChanged, FCTRLCFGReg1D_6.SelectedIndexChanged, FCTRLCFGReg1D_7.SelectedIndexChanged, FCTRLCFGReg1D_3.SelectedIndexChanged
        Reg0x01D_ByteVal = Regaddress01Dset()
        RegVal2D(29, 0) = Regaddress01Dset()

    End Sub
    ''' <summary>
    ''' Besides refreshing the 0x1E cache, shows the entry of itemObject_ComboBox_CFG_DTESTATEST_TB
    ''' picked by bits 7 and 6, at index _7 + 2 * _6.
    ''' </summary>
    Private Sub CFGTESTBUSReg1E_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CFGTESTBUSReg1E_5.SelectedIndexChanged, CFGTESTBUSReg1E_6.SelectedIndexChanged, CFGTESTBUSReg1E_7.SelectedIndexChanged, CFGTESTBUSReg1E_2.SelectedIndexChanged
        Reg0x01E_ByteVal = Regaddress01Eset()
        RegVal2D(30, 0) = Regaddress01Eset()
        Dim n17tb = CFGTESTBUSReg1E_7.SelectedIndex
        Dim n18tb = CFGTESTBUSReg1E_6.SelectedIndex

        ' Example: _7 = 1 and _6 = 1 picks entry 3. If _7 has no selection (-1), neither branch
        ' runs and the text is left as it was. If only _6 has none, the Else branch picks entry 3
        ' or 2.
        If n17tb = 1 Then
            If n18tb = 0 Then
                CFG_DTESTATEST_TB.Text = itemObject_ComboBox_CFG_DTESTATEST_TB(1)
            Else
                CFG_DTESTATEST_TB.Text = itemObject_ComboBox_CFG_DTESTATEST_TB(3)
            End If
        ElseIf n17tb = 0 Then
            If n18tb = 0 Then
                CFG_DTESTATEST_TB.Text = itemObject_ComboBox_CFG_DTESTATEST_TB(0)
            Else
                CFG_DTESTATEST_TB.Text = itemObject_ComboBox_CFG_DTESTATEST_TB(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the 0x1F cache and RegVal2D row 31 whenever any of its five combos changes.
    ''' </summary>
    Private Sub PWRSTGTESTReg1F_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PWRSTGTESTReg1F_1.SelectedIndexChanged, PWRSTGTESTReg1F_4.SelectedIndexChanged, PWRSTGTESTReg1F_5.SelectedIndexChanged, PWRSTGTESTReg1F_2.SelectedIndexChanged, PWRSTGTESTReg1F_7.SelectedIndexChanged
        Reg0x01F_ByteVal = Regaddress01Fset()
        RegVal2D(31, 0) = Regaddress01Fset()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        MessageBox.Show("we are in the New tab...supposedly")

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)
        Dim pointRelativeToControl As Point
        Dim pointRelativeToScreen As Point
        pointRelativeToControl = New Point()
        pointRelativeToScreen = New Point()

        ' Get the screen location relative to the form client area.
        pointRelativeToControl = Me.PointToClient(Cursor.Position)

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        MessageBox.Show("we r here")
    End Sub

    '====================================================================================
    Private Sub vscVCOM0_Scroll(sender As Object, e As ScrollEventArgs)
        ' The scroll bar is inverted against the numeric box: box value = VSETdecmax - scroll
        ' value. If VSETdecmax were 255, a scroll value of 55 would set the box to 200.
        ' preventVcom_Write is cleared before the value changes.
        Dim ctrlIdx = getControlIndex(DirectCast(sender, ScrollBar))
        DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Focus()
        preventVcom_Write = False
        DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value = VSETdecmax - DirectCast(getControlFromName(Me, "vscVCOM" & ctrlIdx), ScrollBar).Value
    End Sub


    ''' <summary>
    ''' Keeps the numeric box within VSETdecmax, mirrors it onto the matching scroll bar and
    ''' refreshes the output text; the ctrlIdx suffix ties together the NumUpDnVCOM, vscVCOM and
    ''' txtVCOMout controls of one channel.
    ''' </summary>
    Private Sub NumUpDnVCOM_ValueChanged(sender As Object, e As EventArgs)
        Dim ctrlIdx = getControlIndex(DirectCast(sender, NumericUpDownExt))

        If Not IsNumeric(DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value) Then DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value = 128
        ' Clamps the value before the scroll bar is set, so VSETdecmax minus the value cannot go
        ' below zero.
        If DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value > VSETdecmax Then DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value = VSETdecmax
        ' Inverse of the mapping in vscVCOM0_Scroll, so both controls show the same setting
        ' whichever one was moved.
        DirectCast(getControlFromName(Me, "vscVCOM" & ctrlIdx), ScrollBar).Value = VSETdecmax - Val(DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value)
        If Not (VCOM_Local_TextBox_Update_Flag) Then VCOM_Local_TextBox_Update_Flag = True
        txtVCOMout_update(ctrlIdx, Val(DirectCast(getControlFromName(Me, "NumUpDnVCOM" & ctrlIdx), NumericUpDownExt).Value))
        preventVcom_Write = False
    End Sub
    ''' <summary>
    ''' Maps the range 0 to VSETdecmax linearly onto -3.5 to 0.5 with five decimals. If VSETdecmax
    ''' were 255, a value of 128 would give -3.5 + 4 * 128 / 255 = -1.49216.
    ''' </summary>
    Private Sub txtVCOMout_update(ByVal index As Integer, ByVal VCOMval As Integer)
        Dim Vmax As Double = 0.5
        Dim Vmin As Double = -3.5
        Dim Vrange = Vmax - Vmin
        Dim stepSize = Vrange / VSETdecmax
        DirectCast(getControlFromName(Me, "txtVCOMout" & index), TextBox).Text = Val(Vmin + stepSize * VCOMval).ToString("#0.00000")
    End Sub


    '=======
    '   Read All Tab
    '=======
    Private Sub ReadAll_Click(sender As Object, e As EventArgs) Handles ReadAll.Click
        Read_All()
    End Sub

    ''' <summary>
    ''' Emulates a read-button press for each register index in turn, pausing myWRdelay after each
    ''' one. Consumer mode reads indexes 2 to 3 and 17 to 19; engineering mode reads 1 to 10 and 16
    ''' to 31. It ends at exitpoint on the first nonzero status or a lost HID connection.
    ''' </summary>
    Sub Read_All()

        ' Resets status so that a failure left over from an earlier operation does not end this
        ' run on the first check.
        status = 0
        Try
            If isHIDconnected Then
                If Not isEngineeringMode Then  ' consumer mode
                    For i = 2 To 3
                        If isHIDconnected Then
                            READ_REGISTER_BUTTON_EMULATE(i)
                            Sleep(myWRdelay)
                            ' A nonzero status set by the emulated read jumps to exitpoint, which
                            ' then reports the run as terminated.
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next
                    For i = 17 To 19
                        If isHIDconnected Then
                            READ_REGISTER_BUTTON_EMULATE(i)
                            Sleep(myWRdelay)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next

                    If status Then GoTo exitpoint
                Else  ' engineering mode
                    For i = 1 To 10
                        If isHIDconnected Then
                            READ_REGISTER_BUTTON_EMULATE(i)
                            Sleep(myWRdelay)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next
                    For i = 16 To 31
                        If isHIDconnected Then
                            READ_REGISTER_BUTTON_EMULATE(i)
                            Sleep(myWRdelay)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next

                    If status Then GoTo exitpoint
                End If
            Else
                ' With no HID connection the sub exits here, so the exitpoint messages are never
                ' shown.
                MsgBox("Read All terminated.")
                Exit Sub
            End If
exitpoint:
            ' Completion is reported only when status is still 0 at exitpoint.
            If status = 0 Then
                MsgBox("Read All completed.")
            Else
                MsgBox("Read All terminated.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.Source & vbCrLf & ex.StackTrace)
        End Try


    End Sub

    ''' <summary>
    ''' Writes registers by calling the WriteXXX subs through CallByName, with the register number
    ''' as the argument. The subs have no access modifier, so they are public and late binding can
    ''' find them by name. Consumer mode writes 17 to 19; engineering mode writes 5 to 8, 17 to 19,
    ''' 21 to 31 and then 20, in that order.
    ''' </summary>
    Private Sub WriteAll_Click(sender As Object, e As EventArgs) Handles WriteAll.Click
        Try
            If isHIDconnected Then
                If Not isEngineeringMode Then  ' consumer mode
                    For i = 17 To 19
                        If isHIDconnected Then
                            ' Hex(17) is "11", so the name becomes "Write011"; for i = 31 it
                            ' becomes "Write01F", which matches Write01F above.
                            Dim nextWrite As String = "Write0" & Hex(i)
                            CallByName(Me, nextWrite, CallType.Method, i)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next
                    If status Then GoTo exitpoint

                Else ' engineering mode

                    For i = 5 To 8
                        If isHIDconnected Then
                            ' For single-digit registers the prefix has an extra zero, so i = 5
                            ' becomes "Write005".
                            Dim nextWrite As String = "Write00" & Hex(i)
                            CallByName(Me, nextWrite, CallType.Method, i)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next

                    For i = 17 To 19
                        If isHIDconnected Then
                            Dim nextWrite As String = "Write0" & Hex(i)
                            CallByName(Me, nextWrite, CallType.Method, i)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next

                    For i = 21 To 31
                        If isHIDconnected Then
                            Dim nextWrite As String = "Write0" & Hex(i)
                            CallByName(Me, nextWrite, CallType.Method, i)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next

                    ' Register 20 (0x14) is written separately, after all the others in
                    ' engineering mode.
                    For i = 20 To 20
                        If isHIDconnected Then
                            Dim nextWrite As String = "Write0" & Hex(i)
                            CallByName(Me, nextWrite, CallType.Method, i)
                            If status Then GoTo exitpoint
                        Else
                            GoTo exitpoint
                        End If
                    Next
                    If status Then GoTo exitpoint


                End If
            Else
                MsgBox("Write All terminated.")
                Exit Sub
            End If
exitpoint:
            ' As in Read_All, success is reported only if status is 0 when exitpoint is reached.
            If status = 0 Then
                MsgBox("Write All completed.")
            Else
                MsgBox("Write All terminated.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.Source & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Any of the 16 port checkboxes rebuilds the full byte for its port; names containing "one"
    ''' update CurrentGPIO1 and names containing "two" update CurrentGPIO2.
    ''' </summary>
    Private Sub ChkGPIOport_CheckedChanged(sender As Object, e As EventArgs) Handles chkGPIOport_one6.CheckedChanged, chkGPIOport_one7.CheckedChanged, chkGPIOport_one5.CheckedChanged, chkGPIOport_one4.CheckedChanged, chkGPIOport_one3.CheckedChanged, chkGPIOport_one2.CheckedChanged, chkGPIOport_one1.CheckedChanged, chkGPIOport_one0.CheckedChanged, chkGPIOport_two7.CheckedChanged, chkGPIOport_two6.CheckedChanged, chkGPIOport_two5.CheckedChanged, chkGPIOport_two4.CheckedChanged, chkGPIOport_two3.CheckedChanged, chkGPIOport_two2.CheckedChanged, chkGPIOport_two1.CheckedChanged, chkGPIOport_two0.CheckedChanged

        wordTemp = New Byte(0 To 0) {}
        Dim chkBox As CheckBox = DirectCast(sender, CheckBox)
        wordTemp = DirectCast(ValueSetGPIOport(chkBox), Byte())

        If chkBox.Name.Contains("one") Then
            CurrentGPIO1 = wordTemp(0)

        End If
        If chkBox.Name.Contains("two") Then
            CurrentGPIO2 = wordTemp(0)

        End If

    End Sub

    ''' <summary>
    ''' Bit i is set when chkGPIOport_one{i} (or _two{i}) is Checked; Indeterminate counts as clear.
    ''' Example: boxes 0 and 3 checked give 1 + 8 = 9. The result is returned as an Object holding a
    ''' two-byte array whose second byte stays 0, so callers cast it and read element 0.
    ''' </summary>
    Private Function ValueSetGPIOport(ByVal myctrl As Control) As Object
        Dim byteArray(0 To 1) As Byte
        Dim tempByte As Byte = 0
        Dim myFullctrl As String = myctrl.Name
        If myctrl.Name.Contains("one") Then
            For i = 0 To 7

                If DirectCast(getControlFromName(Me, "chkGPIOport_one" & i), CheckBox).CheckState = CheckState.Checked Then
                    tempByte = tempByte Or CByte(2 ^ i)
                End If
            Next i

        ElseIf myctrl.Name.Contains("two") Then
            For i = 0 To 7
                If DirectCast(getControlFromName(Me, "chkGPIOport_two" & i), CheckBox).CheckState = CheckState.Checked Then
                    tempByte = tempByte Or CByte(2 ^ i)
                End If
            Next i

        End If
        byteArray(0) = tempByte
        Return byteArray
    End Function

End Class
