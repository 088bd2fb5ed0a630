' Reads and programs one-time-programmable (OTP) rows of the device over I2C through a command
' register, and provides I2C read and write helpers that send a two-byte register address. A
' read-all walks the OTP address range and issues one read command per row. For each row it polls
' bit 7 of the command register until the bit clears, then moves the byte from the read-data
' register into RegVal2DOTPREAD and merges it into the RegVal2DOTP target image. Programming
' writes a one-bit mask to the write-data register before each write command and polls the same
' way. Both arrays are indexed by register address, while the command carries that address minus
' 16, and WriteI2C2 and ReadI2C2 report their outcome in the shared status field.
Imports System
Imports System.Math
Imports isilhid
Imports System.Windows

Partial Public Class frmExtras
    Inherits Form

    ''' <summary>
    ''' Runs a full OTP read and then refreshes the bit labels and the OTP register form. When
    ''' FROMOTPWRITEMETHOD is set, the prompt is skipped and BTN stays 0, so the read path is
    ''' reached through the second part of the test below. Otherwise only a return of 1 from the
    ''' prompt starts the read, and any other answer just shows the form with the values already
    ''' held.
    ''' </summary>
    Private Sub READALLOTP_Click(sender As Object, e As EventArgs) Handles READALLOTP.Click
        Dim MSGBOXSTR As String
        MSGBOXSTR = "Ensure that the power is recycled and VIN set to 5V" & vbCrLf & _
                    "Click <Yes> to continue with OTP" & vbCrLf & _
                    "Click <No> to recycle power"

        Dim BTN As UShort
        BTN = 0
        If FROMOTPWRITEMETHOD = True Then
        ElseIf FROMOTPWRITEMETHOD = False Then
            BTN = CALLISILINPUTBOX(MSGBOXSTR)
        End If

        If BTN = 1 Or FROMOTPWRITEMETHOD = True Then
            LBLREGBITENABLE()   ' MOVED TO HERE 2/23/16
            Call OTPFORMSHOW()

            ' status must be 0 after the form is shown; otherwise nothing is read, and the early
            ' exit also skips the label refresh below.
            If status = 0 Then
                'condition added to update register value to reset status bit
                If variant_9122B = 1 Or variant_9116B = 1 Then
                    ' For these two variants, bit 4 (0x10) is ORed into the cached value of
                    ' register 0x16 and written back before reading; e.g. a cached 0x03 is written
                    ' as 0x13.
                    Dim x As Integer = (Reg0x016_ByteVal Or &H10) ' set OTP RW bit
                    Dim ADDRESS As Integer = &H16 ' Set to status register address for 9122
                    WriteI2C(I2Caddress, 0, 0, ADDRESS, 0, x, False, False, False, False, False, 0, 30, False, False)
                    listboxobject.setvalues(status, ADDRESS, x, 0, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)

                Else

                End If

                Dim i As Byte
                ' Each register address maps to a command index 16 lower, e.g. address 18 is read
                ' with index 2. READOTP_OTP_RW_CMD ignores indexes outside the OTP range.
                For i = OTPADDRESSSTART To OTPADDRESSSTOP
                    READOTP_OTP_RW_CMD(i - 16)
                Next
            Else
                MsgBox("Read All not completed.")
                Exit Sub
            End If
        Else
            Call OTPFORMSHOW()
        End If

        ' Runs on every path that reaches here, including the path without a read, so the labels
        ' reflect whatever RegVal2DOTPREAD holds. Each bit set in the readback turns its label red
        ' and locks it. Labels are found by the name built from address times 100 plus bit, e.g.
        ' address 18 bit 3 gives lblRegBit1803.
        Dim j As Byte
        For j = OTPADDRESSSTART To OTPADDRESSSTOP
            Dim a As Integer
            For a = 0 To 7
                If ToBinary(RegVal2DOTPREAD(j, 0), a, 1) = "1" Then
                    CType(getControlFromName(Me, "lblRegBit" & CStr(j * 100 + a)), Label).ForeColor = Drawing.Color.Red
                    LBLREGBITDISABLE_SPECIFIC(j, a)

                End If
                ' These three form updates run for every bit, whether set or not.
                frmOTPReg.OTPVAL_UPDATE(j, a)
                frmOTPReg.OTPVALREADBACK_UPDATE(j, a)
                frmOTPReg.OTPBITS_UPDATE(j, a)
            Next
        Next
    End Sub


    ''' <summary>
    ''' Burns the pending bits of one OTP row, given by its command index (register address minus
    ''' 16). A bit is pending when it is 1 in the RegVal2DOTP target but still 0 in the last
    ''' readback, so bits already read back as set are never written again. Each pending bit gets
    ''' its own data write, command write and poll. An index outside the OTP range only shows a
    ''' message and leaves OTPPGMSUCCESSFUL untouched.
    ''' </summary>
    Private Sub WRITEOTP_OTP_RW_CMD(ByVal index As Integer)
        If index >= (OTPADDRESSSTART - 16) And index <= (OTPADDRESSSTOP - 16) Then
            ' A row with no bit left to burn counts as programmed; a burn that times out does not.
            OTPPGMSUCCESSFUL = True

            Dim cmdReadBack As Byte()
            Dim ans As Integer
            Dim optB7_RW As Boolean = False
            Dim count As Integer = 0

            Dim RWBIT As UShort = 1         '<<< 1: WR; 0 RD
            Dim RDBIT As UShort = 0         '<<< READ Byte<7:5> = 000
            Dim PGMBIT As UShort = 0        '<<< 0: NO PGM; 1 PGM(DEFAULT)

            ' The command byte is 0x80 plus the index, with bits 6 and 4 clear; e.g. index 2 gives
            ' 128 + 2 = 130 (0x82).
            ans = (2 ^ 7 * RWBIT) + (2 ^ 6 * RDBIT) + (2 ^ 4 * PGMBIT) + index

            For i = 0 To 7
                If ToBinary(RegVal2DOTPREAD(index + 16, 0), i, 1) = "0" And ToBinary(RegVal2DOTP(index + 16, 0), i, 1) = "1" Then


                    ' The data register takes a single-bit mask, e.g. bit 5 sends 32 (0x20), and
                    ' it is written before the command that starts the burn.
                    WRITEOTP_OTP_WR_DATA((2 ^ i))


                    '<<< WRITE SLAVE ADDRESS OR WORD ADDRESS BEGIN
                    WriteI2C(I2Caddress, 0, 0, OTP_RW_CMD_ADDRESS, 0, ans, False, False, False, False, False, 0, 30, False, False)
                    listboxobject.setvalues(status, OTP_RW_CMD_ADDRESS, ans, 0, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)
                    '<<< WRITE SLAVE ADDRESS OR WORD ADDRESS END

                    Pause(0)

                    ' Bit 7 of the command register stays high while the burn runs. Polling stops
                    ' when it clears or after 10 retries of Pause(1), whichever comes first, for
                    ' each bit.
                    optB7_RW = False
                    count = 0
                    Do Until optB7_RW = True
                        '<<< POLL OTP_B7_RW UNTIL IT BECOMES 0 WAITING FOR THE WRITE COMPLETION
                        cmdReadBack = ReadI2C(I2Caddress, 0, OTP_RW_CMD_ADDRESS, False, 1, False, False, False)
                        listboxobject.setvalues(status, OTP_RW_CMD_ADDRESS, cmdReadBack(0), 1, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)
                        ' The count test runs before any further pause, so the register is read at
                        ' most 11 times. If the bit clears only on the 11th read, count is already
                        ' 10 and the burn is still treated as timed out below.
                        If (cmdReadBack(0) And &H80) = &H0 Or count >= 10 Then
                            optB7_RW = True
                        Else
                            Pause(1)
                            count = count + 1
                            optB7_RW = False
                        End If
                        '<<< POLL OTP_B7_RW UNTIL IT BECOMES 0 WAITING FOR THE WRITE COMPLETION
                    Loop

                    If count < 10 And optB7_RW = True Then
                        OTPPGMSUCCESSFUL = True

                    ElseIf count >= 10 Then
                        ' A timeout ends the whole row: later pending bits in this call are not
                        ' written, and OTPPGMSUCCESSFUL is left False for the caller.
                        CALLISILMSGBOX("OTP Write took longer than expected time")
                        optB7_RW = False
                        OTPPGMSUCCESSFUL = False
                        Exit Sub
                    End If
                Else

                End If
            Next
        Else
            MessageBox.Show("Address out of bounds")
        End If

    End Sub


    ''' <summary>
    ''' Loads one OTP row, given by its command index, into RegVal2DOTPREAD by way of
    ''' READOTP_OTP_RD_DATA. Out-of-range indexes do nothing and show no message. Polling follows
    ''' the write path but calls Pause(5) before the first read and Pause(10) between retries.
    ''' </summary>
    Private Sub READOTP_OTP_RW_CMD(ByVal index As Integer)
        If index >= (OTPADDRESSSTART - 16) And index <= (OTPADDRESSSTOP - 16) Then

            Dim cmdReadBack As Byte()
            Dim ans As Integer
            Dim optB7_RW As Boolean = False
            Dim count As Integer = 0

            Dim RWBIT As UShort = 1         '<<< 1: WR; 0 RD
            Dim RDBIT As UShort = 1         '<<< 1: RD
            Dim PGMBIT As UShort = 0        '<<< 0: NO PGM; 1 PGM(DEFAULT)

            ' Bits 7 and 6 are both set, so the command is 0xC0 plus the index; e.g. index 2 gives
            ' 192 + 2 = 194 (0xC2).
            ans = (2 ^ 7 * RWBIT) + (2 ^ 6 * RDBIT) + (2 ^ 4 * PGMBIT) + index

            '<<< WRITE SLAVE ADDRESS OR WORD ADDRESS BEGIN
            WriteI2C(I2Caddress, 0, 0, OTP_RW_CMD_ADDRESS, 0, ans, False, False, False, False, False, 0, 30, False, False)
            listboxobject.setvalues(status, OTP_RW_CMD_ADDRESS, ans, 0, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)
            '<<< WRITE SLAVE ADDRESS OR WORD ADDRESS END

            Pause(5)

            Do Until optB7_RW = True
                '<<< POLL OTP_B7_RW UNTIL IT BECOMES 0 WAITING FOR THE READ COMPLETION
                cmdReadBack = ReadI2C(I2Caddress, 0, OTP_RW_CMD_ADDRESS, False, 1, False, False, False)
                listboxobject.setvalues(status, OTP_RW_CMD_ADDRESS, cmdReadBack(0), 1, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)
                If (cmdReadBack(0) And &H80) = &H0 Or count >= 10 Then
                    optB7_RW = True 'EXIT LOOP
                Else
                    Pause(10)
                    count = count + 1
                    optB7_RW = False
                End If
                '<<< POLL OTP_B7_RW UNTIL IT BECOMES 0 WAITING FOR THE READ COMPLETION
            Loop

            ' The data register is read only when the poll ended with fewer than 10 retries. On a
            ' timeout, the readback arrays keep their previous values for this row.
            If count < 10 Then
                READOTP_OTP_RD_DATA(index)
            ElseIf count >= 10 Then
                CALLISILMSGBOX("OTP took longer than the expected time")
                Exit Sub
            End If

        Else

        End If
    End Sub

    ''' <summary>
    ''' The parameter carries the data byte for the write-data register. In this file, the fourth
    ''' argument to setvalues is 0 for writes and 1 for reads.
    ''' </summary>
    Private Sub WRITEOTP_OTP_WR_DATA(ByVal index As Integer)
        WriteI2C(I2Caddress, 0, 0, OTP_WR_DATA, 0, index, False, False, False, False, False, 0, 30, False, False)
        listboxobject.setvalues(status, OTP_WR_DATA, index, 0, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)
        Pause(0)
    End Sub

    ''' <summary>
    ''' Stores the byte at address index + 16, then ORs its set bits into the target image, so
    ''' RegVal2DOTP never holds a 0 where the part already reads 1.
    ''' </summary>
    Private Sub READOTP_OTP_RD_DATA(ByVal index As Integer)
        Dim otpReadData As Byte()
        otpReadData = ReadI2C(I2Caddress, 0, OTP_RD_DATA, False, 1, False, False, False)
        listboxobject.setvalues(status, OTP_RD_DATA, otpReadData(0), 1, SPIaddress, I2Caddress, frmMain.cboInterfaceSel.SelectedIndex)
        Pause(1)
        'Really the 1 byte at otpReadData(0) needs to be compared with each of the addresses in OTP block to see if it is valid.

        RegVal2DOTPREAD(index + 16, 0) = otpReadData(0)

        ' Per-bit OR, e.g. a target of 0x05 and a readback of 0x12 leave the target at 0x17.
        For i = 0 To 7
            If ToBinary(RegVal2DOTPREAD(index + 16, 0), i, 1) = "1" Then
                RegVal2DOTP(index + 16, 0) = RegVal2DOTP(index + 16, 0) Or (2 ^ i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes one or two data bytes to a register that has a two-byte address. With WPactive False,
    ''' a single write goes to the device at WPSlaveAddr. With WPactive True, a fixed 0xDD is first
    ''' written to register 0x00E2 of the WPSlaveAddr device, and then the data goes to the
    ''' SlaveAddr device.
    ''' </summary>
    Public Sub WriteI2C2(ByVal SlaveAddr As Byte, ByVal WPSlaveAddr As Byte, ByVal TestSlaveAddr As Byte, ByVal regVal As Integer, ByVal wordMSB As Integer, ByVal wordLSB As Integer, ByVal WPactive As Boolean, Optional ByVal WriteTwoByte As Boolean = False, Optional ByVal UseBit14 As Boolean = False, Optional ByVal EEwrite As Boolean = False, Optional ByVal IgnoreNack As Boolean = False)
        Dim TestAddr As Byte
        Dim SlaveAddr7 As Byte
        Dim WPAddr7 As Byte
        Dim SlaveAddr8 As Byte
        Dim WPAddr8 As Byte
        Dim TestAddr8 As Byte
        Dim NumBytes As Byte = 1
        Dim NumAddrBytes As Byte = 2
        Dim DataArr() As Integer
        Dim AddrArr() As Integer
        Dim MSBMask As Byte = 0
        ' Bit 6 of the high data byte (bit 14 of the 16-bit word) is forced on only when UseBit14
        ' and EEwrite are both set, and it applies only to two-byte data.
        If UseBit14 AndAlso EEwrite Then
            MSBMask = &H40
        End If

        If WPactive = False Then
            SlaveAddr7 = WPSlaveAddr
            ' The 7-bit address is shifted left with the write bit as 0, e.g. 0x50 becomes 0xA0.
            SlaveAddr8 = CByte(SlaveAddr7 * 2 Or 0)
            ReDim AddrArr(NumAddrBytes - 1)
            ' The register address is sent high byte first, as in ReadI2C2.
            AddrArr(0) = regVal \ 256
            AddrArr(1) = regVal And &HFF
            ' The byte count sent follows the TwoByteWrite field, while the data layout and the
            ' logged value follow the WriteTwoByte parameter.
            If TwoByteWrite = False Then
                NumBytes = 1
            Else
                NumBytes = 2
            End If
            ReDim DataArr(NumBytes)
            If WriteTwoByte = False Then
                DataArr(0) = wordLSB
            Else
                DataArr(0) = wordMSB Or MSBMask
                DataArr(1) = wordLSB
            End If

            status = HID.isilhid_writeI2C(SlaveAddr8, NumBytes, NumAddrBytes, DataArr, AddrArr, False)
            If WriteTwoByte = True Then
                ' Two data bytes are logged as high*256+low, e.g. 0x12 and 0x34 log as 0x1234.
                listboxobject.setvalues(status, regVal, DataArr(0) * 256 + DataArr(1), 0, SPIaddress, SlaveAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            ElseIf WriteTwoByte = False Then
                listboxobject.setvalues(status, regVal, DataArr(0), 0, SPIaddress, SlaveAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            End If

            ' Status 0 is success, and status 1 is accepted only with IgnoreNack. Any other value
            ' goes to HandleStatus and returns before the Sleep(myEEdelay), so only accepted
            ' writes wait.
            If status = 0 Then
            ElseIf IgnoreNack AndAlso status = 1 Then
            Else
                HandleStatus()
                Exit Sub
            End If
            Sleep(myEEdelay)
        Else
            ' In this branch, a failed status is handed to HandleStatus without returning, so the
            ' second write still runs, and no myEEdelay sleep follows either write.
            SlaveAddr7 = SlaveAddr
            WPAddr7 = WPSlaveAddr
            SlaveAddr8 = CByte(SlaveAddr7 * 2 Or 0)
            WPAddr8 = CByte(WPAddr7 * 2 Or 0)
            TestAddr8 = CByte(TestAddr * 2 Or 0)
            NumAddrBytes = 2
            ReDim AddrArr(NumAddrBytes - 1)
            If TwoByteWrite = False Then
                NumBytes = 1
            Else
                NumBytes = 2
            End If
            ReDim DataArr(NumBytes)
            ' The preliminary write sends 0xDD to register 0x00E2 (bytes 0x00, 0xE2) at the
            ' WPSlaveAddr device. With two bytes, 0xDD goes in the low data byte.
            AddrArr(0) = 0
            AddrArr(1) = &HE2
            If TwoByteWrite = False Then
                DataArr(0) = &HDD
            Else
                DataArr(0) = 0
                DataArr(1) = &HDD
            End If

            status = HID.isilhid_writeI2C(WPAddr8, NumBytes, NumAddrBytes, DataArr, AddrArr, False)
            If status = 0 Then
            Else
                HandleStatus()
            End If

            ' The second write goes to the requested register, high byte first.
            AddrArr(0) = regVal \ 256
            AddrArr(1) = regVal And &HFF
            If TwoByteWrite = False Then
                DataArr(0) = wordLSB
            Else
                DataArr(0) = wordMSB Or MSBMask
                DataArr(1) = wordLSB
            End If

            status = HID.isilhid_writeI2C(SlaveAddr8, NumBytes, NumAddrBytes, DataArr, AddrArr, False)
            If WriteTwoByte = True Then
                listboxobject.setvalues(status, regVal, DataArr(0) * 256 + DataArr(1), 0, SPIaddress, SlaveAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            ElseIf WriteTwoByte = False Then
                listboxobject.setvalues(status, regVal, DataArr(0), 0, SPIaddress, SlaveAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            End If
            If status = 0 Then
            Else
                HandleStatus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads one or two bytes from a register that has a two-byte address and returns them as a
    ''' Byte array inside an Object. The device address comes from TestSlaveAddr, and the byte count
    ''' from WriteTwoByte. On a failed status it logs 0xFFFF, calls HandleStatus and returns a
    ''' zero-filled array sized to the byte count.
    ''' </summary>
    Public Function ReadI2C2(ByVal SlaveAddr As Byte, ByVal TestSlaveAddr As Byte, ByVal regVal As Integer, ByVal WriteTwoByte As Boolean, ByVal ReadTwoByte As Boolean, Optional ByVal IgnoreNack As Boolean = False) As Object
        Dim SlaveAddr8 As Byte
        Dim TestAddr7 As Byte
        Dim NumBytes As Byte
        Dim NumAddrBytes As Byte
        Dim DataArr() As Integer
        Dim AddrArr() As Integer
        Dim ReadBytes(1) As Byte

        TestAddr7 = TestSlaveAddr
        SlaveAddr8 = CByte(TestAddr7 * 2 Or 0)
        NumAddrBytes = 2
        ReDim AddrArr(NumAddrBytes - 1)
        AddrArr(0) = regVal \ 256
        AddrArr(1) = regVal And &HFF
        If WriteTwoByte = False Then
            NumBytes = 1
        Else
            NumBytes = 2
        End If
        ReDim DataArr(NumBytes)
        Dim RetBytes(NumBytes - 1) As Byte

        status = HID.isilhid_readI2C(SlaveAddr8, NumBytes, NumAddrBytes, DataArr, AddrArr, False)
        If status = 0 Then
        Else
            listboxobject.setvalues(status, regVal, &HFFFF, 1, SPIaddress, TestAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            HandleStatus()
            RetBytes(0) = 0
            Return RetBytes
        End If

        ' Single-byte reads log each byte. Two-byte reads log the pair as high*256+low, e.g. 0x01
        ' and 0x02 log as 258.
        If WriteTwoByte = False Then
            For u As Integer = 0 To NumBytes - 1
                ReadBytes(u) = CByte(DataArr(u))
                RetBytes(u) = CByte(DataArr(u))
                listboxobject.setvalues(status, regVal, DataArr(u), 1, SPIaddress, TestAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            Next
        Else
            For w As Integer = 0 To NumBytes - 1 Step 2
                ReadBytes(w) = CByte(DataArr(w))
                RetBytes(w) = CByte(DataArr(w))
                ReadBytes(w + 1) = CByte(DataArr(w + 1))
                RetBytes(w + 1) = CByte(DataArr(w + 1))
                listboxobject.setvalues(status, regVal, DataArr(w) * 256 + DataArr(w + 1), 1, SPIaddress, TestAddr7, frmMain.cboInterfaceSel.SelectedIndex)
            Next
        End If
        Return RetBytes
    End Function

End Class
