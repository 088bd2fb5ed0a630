''' <summary>
''' Checks the OTP screens: reading all rows into the OTP form, declining a re-read, burning chosen
''' bits, burning the CRC header and loading an OTP image file. BurnChipOtp and ChipOtp set and read
''' chip OTP rows outside the UI through registers 0x07, 0x08 and 0x09, using a command of 0x80 or
''' 0xC0 ORed with the row's offset from 0x10. Each test opens the extras form, and the OTP form is
''' looked up among open forms after a read has shown it. The bit-burn test also records bridge
''' calls to check the burn-then-poll order, and Crc7 recomputes the header value independently.
''' </summary>
Public Class OtpTests

    Private Function OtpForm() As frmOTPReg
        ' Single fails the test if the OTP form is not open, or is open more than once.
        Return UiGet(Function() Application.OpenForms.OfType(Of frmOTPReg)().Single())
    End Function

    Private Function Label(ByVal form As Form, ByVal name As String) As Label
        ' Find searches nested containers, and Single requires exactly one label with that name.
        Return CType(form.Controls.Find(name, True).Single(), Label)
    End Function

    ''' <summary>The chip's OTP row as its OTP engine reads it back (command 0xC0 | row, data in 0x09).</summary>
    Private Function ChipOtp(ByVal address As Integer) As Integer
        ' Row 0x10 is offset 0, so row 0x1A gives command 0xCA in register 8, after which the
        ' value is taken from register 9.
        SetChipRegister(&H8, &HC0 Or (address - &H10))
        Return ChipRegister(&H9)
    End Function

    Private Sub BurnChipOtp(ByVal address As Integer, ByVal bits As Integer)
        ' The bits are staged in register 7 before the command in register 8. For row 0x13 the
        ' command is 0x83.
        SetChipRegister(&H7, bits)
        SetChipRegister(&H8, &H80 Or (address - &H10))
    End Sub

    <Fact>
    Public Sub ReadAllOtpShowsEveryRowInTheOtpForm()
        Dim x As frmExtras = OpenExtras()
        BurnChipOtp(&H13, &H21)
        ' Yes answers the power-cycle prompt, and Except removes that prompt, so any other message
        ' box fails the empty check.
        Assert.Empty(Run(Sub() Click(x.READALLOTP), answers:={DialogResult.Yes}).Except({"Ensure that the power is recycled and VIN set to 5V" & vbCrLf & "Click <Yes> to continue with OTP" & vbCrLf & "Click <No> to recycle power"}))
        Dim otp As frmOTPReg = OtpForm()
        ' Row 0x13 is labelled 19. 0x21 over bits 6 down to 0 is 0 1 0 0 0 0 1.
        Assert.Equal("0x21 0 1 0 0 0 0 1", UiGet(Function() Label(otp, "OTPVALREADlbl19").Text & " " &
                                                   String.Join(" ", Enumerable.Range(0, 7).Reverse().Select(Function(b) Label(otp, "OTPVALbitlbl" & (1900 + b)).Text))))
        ' Bit 5 of row 19 is set, so its label on the extras form turns blue.
        Assert.Equal(Drawing.Color.Blue, UiGet(Function() Label(x, "lblRegBit1905").ForeColor))
        ' Rows 0x10 to 0x1F have labels named by decimal 16 to 31.
        Assert.True(UiGet(Function() Enumerable.Range(&H10, 16).All(Function(a) otp.Controls.Find("OTPVALREADlbl" & a, True).Length = 1)))
    End Sub

    <Fact>
    Public Sub ReadAllOtpDeclinedShowsTheHeldValuesWithoutReading()
        Dim x As frmExtras = OpenExtras()
        BurnChipOtp(&H14, &H21)
        Run(Sub() Click(x.READALLOTP), answers:={DialogResult.Yes})
        Dim shown As frmOTPReg = OtpForm()
        Run(Sub() shown.Close())
        ' The first read holds 0x21 for row 0x14 (label 20). After the chip's row is burned again,
        ' answering No must show the held 0x21 and make no bridge call at all.
        BurnChipOtp(&H14, &H2)
        Dim recorder As BridgeRecorder = BridgeRecorder.Attach()
        Try
            Run(Sub() Click(x.READALLOTP), answers:={DialogResult.No})
            Assert.Empty(recorder.Calls)
        Finally
            recorder.Detach()
        End Try
        Dim otp As frmOTPReg = OtpForm()
        Assert.Equal("0x21", UiGet(Function() Label(otp, "OTPVALREADlbl20").Text))
    End Sub

    <Fact>
    Public Sub WriteAllOtpBurnsTheChosenBitsAndReadsThemBack()
        Dim x As frmExtras = OpenExtras()
        Run(Sub() Click(x.READALLOTP), answers:={DialogResult.Yes})
        ' Row 0x1A is labelled 26. Clicking bit labels 2601 and 2606 chooses bits 1 and 6, which
        ' is 0x02 Or 0x40 = 0x42.
        Dim before As Integer = ChipOtp(&H1A)
        Run(Sub()
                Click(Label(x, "lblRegBit2601"))
                Click(Label(x, "lblRegBit2606"))
            End Sub)
        Dim recorder As BridgeRecorder = BridgeRecorder.Attach()
        Dim boxes As List(Of String)
        Try
            boxes = Run(Sub() Click(x.WRITEALLOTP), answers:={DialogResult.Yes})
        Finally
            recorder.Detach()
        End Try
        Assert.Equal("OTP successful", boxes.Last())
        ' Each bit's burn command (&H80 Or row 10 into register 8) is followed by a poll of register 8.
        Dim calls As List(Of String) = recorder.Calls
        ' Counting up to Count - 1 keeps k + 1 in range for the poll check. Two matches show one
        ' burn per chosen bit.
        Dim burns As List(Of Integer) = Enumerable.Range(0, calls.Count - 1).Where(Function(k) calls(k).StartsWith("isilhid_writeI2C(48, 1, 1, {138,")).ToList()
        Assert.Equal(2, burns.Count)
        Assert.All(burns, Sub(k) Assert.Matches("^isilhid_readI2C\(48, 1, 1, .*\{8\}, False\)$", calls(k + 1)))
        ' The row ends as its earlier value with both chosen bits added.
        Assert.Equal(before Or &H42, ChipOtp(&H1A))
        Dim otp As frmOTPReg = OtpForm()
        Assert.Equal("0x" & Hex(before Or &H42), UiGet(Function() Label(otp, "OTPVALREADlbl26").Text))
    End Sub

    ''' <summary>CRC-7 with polynomial x^7 + x^6 + x^3 + x + 1 and seed 0x7F, most significant bit first.</summary>
    Private Function Crc7(ByVal data As IEnumerable(Of Integer)) As Integer
        Dim crc As Integer = &H7F
        For Each value As Integer In data
            For bit As Integer = 7 To 0 Step -1
                ' Feedback is the next input bit XOR crc bit 6. crc shifts left within 7 bits and,
                ' when feedback is 1, takes XOR 0x4B, which is binary 1001011, the x^6 + x^3 + x +
                ' 1 terms.
                Dim feedback As Integer = ((value >> bit) And 1) Xor ((crc >> 6) And 1)
                crc = (crc << 1) And &H7F
                If feedback = 1 Then crc = crc Xor &H4B
            Next
        Next
        Return crc
    End Function

    <Fact>
    Public Sub WriteOtpCrcBurnsTheHeaderComputedFromTheRows()
        Dim x As frmExtras = OpenExtras()
        ' Two rows are burned first so the checksum covers non-blank content.
        BurnChipOtp(&H11, &H5)
        BurnChipOtp(&H1F, &H80)
        ' The CRC covers the 15 rows 0x11 to 0x1F as read back from the chip, and bit 7 is set
        ' above the 7-bit CRC.
        Dim expected As Integer = Crc7(Enumerable.Range(&H11, 15).Select(Function(a) ChipOtp(a))) Or &H80
        Run(Sub() Click(x.WRITEOTPCRC), answers:={DialogResult.Yes})
        Assert.Equal(expected, ChipOtp(&H10))
        Dim otp As frmOTPReg = OtpForm()
        Assert.Equal("0x" & Hex(expected), UiGet(Function() Label(otp, "OTPVALREADlbl16").Text))
    End Sub

    <Fact>
    Public Sub OtpFormOpensAnOtpImageFile()
        Dim x As frmExtras = OpenExtras()
        Run(Sub() Click(x.READALLOTP), answers:={DialogResult.Yes})
        ' The 15 lines hold 16, 32 … 240 for rows 0x11 to 0x1F. Row 17 gets 16 (0x10, bits 4 to 0
        ' = 1 0 0 0 0) and row 31 gets 240 (0xF0).
        Dim path As String = TempFile(Enumerable.Range(1, 15).Select(Function(i) CStr(i * 16)))
        Dim otp As frmOTPReg = OtpForm()
        ' The single Yes answers the prompt the open action shows.
        Run(Sub() Click(otp.OpenToolStripMenuItem), answers:={DialogResult.Yes}, files:={path})
        Assert.Equal("0x10 0xF0 1 0 0 0 0", UiGet(Function() Label(otp, "OTPVALlbl17").Text & " " & Label(otp, "OTPVALlbl31").Text & " " &
                                                  String.Join(" ", Enumerable.Range(0, 5).Reverse().Select(Function(b) Label(otp, "OTPVALbitlbl" & (1700 + b)).Text))))
    End Sub

End Class
