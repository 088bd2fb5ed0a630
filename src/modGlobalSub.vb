' Shared helpers for the UI and for I2C traffic through the HID adapter. They cover hex and binary
' text formatting, key-press filters for entry boxes, and message-box wrappers that turn the
' button pressed into a small number. WriteI2C and ReadI2C turn a 7-bit slave address and a
' register number into the address and data arrays the adapter takes. Each transfer is logged to
' the debugger listbox. A nonzero result is routed to HandleStatus through the module-level status
' variable from modHID, which every adapter call here overwrites and then reads back.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms

Module modGlobalSub
    ''' <summary>
    ''' Returns value as upper-case hex, zero-padded to the digit count its bit width needs, and
    ''' replaces a value above that width's maximum with the all-ones text. For example, with the
    ''' default 11 bits, 26 gives "01A" and 3000 gives "7FF". Widths other than 4, 8, 9, 10, 11, 12,
    ''' 13 and 16 return "0".
    ''' </summary>
    Public Function hexpad(ByVal value As Integer, Optional ByVal bits As Byte = 11) As String
        Select Case bits
            ' 16 bits pad to four digits. For example, 300 becomes "012C" and 70000 becomes
            ' "FFFF".
            Case 16
                If value > 65535 Then
                    hexpad = "FFFF"
                Else
                    If value < 16 Then
                        hexpad = "000" + Hex(value)
                    Else
                        If value < 256 Then
                            hexpad = "00" + Hex(value)
                        Else
                            If value < 4096 Then
                                hexpad = "0" + Hex(value)
                            Else
                                If value < 0 Then
                                    hexpad = "0000"
                                Else
                                    hexpad = Hex(value)
                                End If
                            End If
                        End If
                    End If
                End If
            ' A 13-bit value still needs four hex digits, so padding matches the 16-bit case, but
            ' the ceiling is 8191, shown as "1FFF".
            Case 13
                If value > 8191 Then
                    hexpad = "1FFF"
                Else
                    If value < 16 Then
                        hexpad = "000" + Hex(value)
                    Else
                        If value < 256 Then
                            hexpad = "00" + Hex(value)
                        Else
                            If value < 4096 Then
                                hexpad = "0" + Hex(value)
                            Else
                                If value < 0 Then
                                    hexpad = "0000"
                                Else
                                    hexpad = Hex(value)
                                End If
                            End If
                        End If
                    End If
                End If

            ' Widths 9 to 12 all fit in three hex digits, so these cases pad the same way and
            ' differ only in the ceiling: 4095, 2047, 1023 or 511.
            Case 12
                If value > 4095 Then
                    hexpad = "FFF"
                Else
                    If value < 16 Then
                        hexpad = "00" + Hex(value)
                    Else
                        If value < 256 Then
                            hexpad = "0" + Hex(value)
                        Else
                            If value < 0 Then
                                hexpad = "000"
                            Else
                                hexpad = Hex(value)
                            End If
                        End If
                    End If
                End If
            Case 11
                If value > 2047 Then
                    hexpad = "7FF"
                Else
                    If value < 16 Then
                        hexpad = "00" + Hex(value)
                    Else
                        If value < 256 Then
                            hexpad = "0" + Hex(value)
                        Else
                            If value < 0 Then
                                hexpad = "000"
                            Else
                                hexpad = Hex(value)
                            End If
                        End If
                    End If
                End If
            Case 10
                If value > 1023 Then
                    hexpad = "3FF"
                Else
                    If value < 16 Then
                        hexpad = "00" + Hex(value)
                    Else
                        If value < 256 Then
                            hexpad = "0" + Hex(value)
                        Else
                            If value < 0 Then
                                hexpad = "000"
                            Else
                                hexpad = Hex(value)
                            End If
                        End If
                    End If
                End If
            Case 9
                If value > 511 Then
                    hexpad = "1FF"
                Else
                    If value < 16 Then
                        hexpad = "00" + Hex(value)
                    Else
                        If value < 256 Then
                            hexpad = "0" + Hex(value)
                        Else
                            If value < 0 Then
                                hexpad = "000"
                            Else
                                hexpad = Hex(value)
                            End If
                        End If
                    End If
                End If
            ' 8 bits pad to two digits. For example, 10 gives "0A" and 300 gives "FF".
            Case 8
                If value > 255 Then
                    hexpad = "FF"
                Else
                    If value < 16 Then
                        hexpad = "0" + Hex(value)
                    Else
                        If value < 0 Then
                            hexpad = "000"
                        Else
                            hexpad = Hex(value)
                        End If
                    End If
                End If
            ' 4 bits give a single digit. Any value above 15 becomes "F".
            Case 4
                If value > 15 Then
                    hexpad = "F"
                Else
                    If value < 16 Then
                        hexpad = Hex(value)
                    Else
                        If value < 0 Then
                            hexpad = "000"
                        Else
                            hexpad = Hex(value)
                        End If
                    End If
                End If
            ' Unlisted widths fall through to "0", not to an error.
            Case Else
                hexpad = "0"
        End Select
    End Function

    ''' <summary>
    ''' KeyPress filter for hex entry boxes. Enter and Backspace always pass. Any other key that is
    ''' not 0-9 or A-F is marked Handled so the box never receives it. Lower-case a-f pass because
    ''' the check upper-cases the key first.
    ''' </summary>
    Public Sub CheckValidEntryHEX(ByVal sender As Object, ByRef e As KeyPressEventArgs)

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            'Leave the key as it is
        Else
            'key pressed is not a hex character and is not enter or backspace, discard it
            If "1234567890ABCDEF".Contains(Char.ToUpper(e.KeyChar)) = False Then
                e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Decimal counterpart of CheckValidEntryHEX: only digits, Enter and Backspace reach the box.
    ''' </summary>
    Public Sub CheckValidEntryDEC(ByVal sender As Object, e As KeyPressEventArgs)

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
        Else
            If "1234567890".Contains(Char.ToUpper(e.KeyChar)) = False Then
                e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Scales a percentage to a fraction, for example 25 to 0.25.
    ''' </summary>
    Public Function ToPercent(Percentage As Double) As Double
        ToPercent = Percentage / 100
    End Function

    ''' <summary>
    ''' Shows the OTP form only if its window handle was never created, so a form that is already
    ''' open is not shown again.
    ''' </summary>
    Public Sub OTPFORMSHOW()

        If (frmOTPReg.IsHandleCreated) Then
            'already initialized, no need to reload
        Else
            frmOTPReg.Show()
        End If

    End Sub

    ''' <summary>
    ''' Asks where to store a selection and returns 0 for Yes (DAC and EEPROM), 1 for No (DAC only)
    ''' and 2 for Cancel or any other close. Callers branch on these numbers.
    ''' </summary>
    Public Function DACorEE()

        Dim MyText As String = "Store the selection to EEPROM?" + vbCrLf + vbCrLf + "Press <Yes> to store selection in DAC+EEPROM (non-volatile)" + vbCrLf + "Press <No> to store selection in DAC only (volatile)" + vbCrLf + "Press <Cancel> to abort"
        Dim MyTitle As String
        Dim MyStyle As MsgBoxStyle
        Dim msgresult As MsgBoxResult

        MyStyle = MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel

        MyTitle = "Elmerex"

        msgresult = MsgBox(MyText, MyStyle, MyTitle)

        If msgresult = MsgBoxResult.Yes Then
            Return 0
        ElseIf msgresult = MsgBoxResult.No Then
            Return 1
        Else
            Return 2
        End If

    End Function

    ''' <summary>
    ''' Shows Msg in a warning box with the application title. The button result is not used.
    ''' </summary>
    Public Sub CALLISILMSGBOX(ByVal Msg As String)
        Dim MyText As String = Msg
        Dim MyTitle As String
        Dim MyStyle As MsgBoxStyle
        Dim MsgResult As MsgBoxResult

        MyStyle = MsgBoxStyle.Exclamation
        MyTitle = "Elmerex"
        MsgResult = MsgBox(MyText, MyStyle, MyTitle)
    End Sub

    ''' <summary>
    ''' Yes/No prompt that returns 1 for Yes and 0 for every other result.
    ''' </summary>
    Public Function CALLISILINPUTBOX(ByVal Msg As String) As UInt16
        Dim msgresult As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.YesNo)
        Select Case msgresult
            Case MsgBoxResult.Yes
                Return 1
            Case MsgBoxResult.No
                Return 0
            Case MsgBoxResult.Cancel
                Return 0
            Case Else
                Return 0
        End Select

    End Function
    Friend Function PasswordVerification()
        Dim P As Boolean = False
        Return P
    End Function

    ''' <summary>
    ''' Expands hex text into a string of '0'/'1' characters, four bits per digit, most significant
    ''' first. Input is left-padded with zeros to PadSize digits, and only the first PadSize digits
    ''' are converted. For example, "A3" with the default PadSize 4 becomes "00A3", which gives
    ''' "0000000010100011". With separate_bytes set, the result becomes "00000000 10100011".
    ''' </summary>
    Public Function HexToBinary(ByVal hex_value As String, Optional ByVal separate_bytes As Boolean = False, Optional ByVal PadSize As Byte = 4) As String

        Dim hex_string As String
        Dim hex_digit As Integer
        Dim i As Integer
        Dim j As Integer
        Dim digit As String
        Dim bit_mask As Integer
        Dim k As Integer

        ' Make sure the argument is 2 bytes.
        hex_string = hex_value.PadLeft(PadSize, "0")
        'MsgBox(hex_string)
        'MsgBox(PadSize)

        ' Convert each hex digit into 4 bits of binary.
        HexToBinary = ""
        For i = 0 To PadSize - 1

            ' Parses one character as a hex digit. A non-hex character makes Integer.Parse throw.
            hex_digit = Integer.Parse(hex_string.Substring(i, 1), Globalization.NumberStyles.HexNumber)
            ' The mask walks 8, 4, 2, 1, so bits are emitted from the high bit down. Digit A
            ' (1010) gives "1010".
            bit_mask = &H8
            digit = ""
            For j = 0 To 3
                If (hex_digit And bit_mask) <> 0 Then
                    digit &= "1"
                Else
                    digit &= "0"
                End If
                bit_mask = bit_mask \ 2
            Next j
            HexToBinary &= digit
        Next i


        If separate_bytes Then
            digit = ""
            ' Groups the bit string into 8-character bytes joined by single spaces, and then drops
            ' the trailing space.
            For k = 0 To HexToBinary.Length - 8 Step 8
                digit &= HexToBinary.Substring(k, 8) & " "
            Next k
            HexToBinary = digit.Substring(0, digit.Length - 1)
        End If

    End Function

    ''' <summary>
    ''' Asks the adapter to change its I2C clock and routes any nonzero status to the shared error
    ''' dialog.
    ''' </summary>
    Public Sub SETI2CFrequencySUB(ByVal I2Cfrequency As Integer)

        status = HID.isilhid_setI2Cfrequency(I2Cfrequency)
        If (status = False) Then
        Else
            Call HandleStatus()
        End If

    End Sub

    ''' <summary>
    ''' Reads one byte from register 0x02 of the device at the global I2Caddress. This probes
    ''' whether the device answers. A nonzero status shows a "slave address not found" message
    ''' naming the selected converter variant. The byte read is kept only in the local array.
    ''' </summary>
    Public Sub ICAUTHENTICATION()

        Dim ReadRegAddr As Byte = &H2
        Dim I2CDevice_writeAddr() As Integer

        Dim I2CDevice_readData() As Integer
        Dim Data_Type As Boolean
        Dim Number As Byte
        Dim RDwrdata() As Byte

        Dim SlaveAddr As Byte = I2Caddress
        Dim SlaveAddr8 As Byte = (SlaveAddr * 2) Or &H0 'shift to left 1 to create 8-bit address
        Dim NumAddrBytes As Byte = 1

        ReDim I2CDevice_writeAddr(NumAddrBytes - 1)
        I2CDevice_writeAddr(0) = ReadRegAddr
        Number = 1

        ' ReDim with upper bound Number gives Number+1 slots. The adapter is told to fill Number
        ' of them.
        ReDim I2CDevice_readData(Number)


        Data_Type = 0

        ReDim RDwrdata(Number - 1)

        status = HID.isilhid_readI2C(SlaveAddr8, Number, NumAddrBytes, I2CDevice_readData, I2CDevice_writeAddr, Data_Type)
        For x = 0 To Number - 1
            RDwrdata(x) = I2CDevice_readData(x)

        Next
        ' The status check comes after the copy, so the copy runs whether or not the read
        ' succeeded.
        If status = 0 Then
        Else
            MsgBox("ISL" & frmMain.convertervariant1.SelectedItem.ToString & "  slave address not found." & vbCrLf & vbCrLf & "Verify IC and interface connections.")
        End If

    End Sub

    ''' <summary>
    ''' Writes one register, or one 16-bit register as MSB then LSB, to a 7-bit SlaveAddr. Each
    ''' transfer is logged to the debugger listbox. Afterwards the routine waits WRdly ms, plus
    ''' EEdly ms when a bit-14 EEPROM write was requested. With WPactive, it first sends an enable
    ''' command to WPSlaveAddr and then does the actual write.
    ''' </summary>
    Public Sub WriteI2C(ByVal SlaveAddr As Byte, ByVal WPSlaveAddr As Byte, ByVal TestSlaveAddr As Byte, ByVal regVal As Int32,
                        ByVal wordMSB As Int32, ByVal wordLSB As Int32, Optional ByVal WPactive As Boolean = False,
                        Optional ByVal WriteTwoByte As Boolean = False, Optional ByVal UseBit14 As Boolean = False, Optional ByVal EEwrite As Boolean = False,
                        Optional ByVal IgnoreNack As Boolean = False,
                        Optional ByVal WRdly As Int32 = 0, Optional ByVal EEdly As Int32 = 30, Optional ByVal TwoByteRegAddr As Boolean = False, Optional preventStatusHandler As Boolean = False)

        Dim SlaveAddrWR8 As Byte
        Dim SlaveAddrWPNACK8 As Byte

        Dim w_NumBytes As Byte = 1
        Dim NumAddrBytes As Byte
        Dim I2CDevice_writeData() As Integer
        Dim I2CDevice_writeAddr() As Integer

        Dim EEoffset As Byte = 0


        ' EEoffset is 0x40 only when both UseBit14 and EEwrite are set. It is ORed into the MSB
        ' byte, so it lands on bit 14 of the 16-bit word. For example, MSB 0x12 becomes 0x52.
        If UseBit14 Then
            If EEwrite Then EEoffset = &H40 '0100 0000   Bit 14 set
        End If

        ' Direct path: one transfer to SlaveAddr. A status failure here can end the Sub early,
        ' unlike the WP path below.
        If WPactive = False Then 'WP, loop back writes/reads thru working register addresses
            SlaveAddrWR8 = (SlaveAddr * 2) Or &H0 'shift to left 1 to create 8-bit address

            ' A 16-bit register number is split high byte first. For example, regVal 0x1234 sends
            ' 0x12 and then 0x34. In one-byte mode, regVal goes out as is.
            If TwoByteRegAddr Then
                NumAddrBytes = 2
                ReDim I2CDevice_writeAddr(NumAddrBytes - 1)
                I2CDevice_writeAddr(0) = regVal \ 256
                I2CDevice_writeAddr(1) = regVal And &HFF
            Else
                NumAddrBytes = 1
                ReDim I2CDevice_writeAddr(NumAddrBytes - 1)
                I2CDevice_writeAddr(0) = regVal
            End If

            If WriteTwoByte = False Then
                w_NumBytes = 1
            Else
                w_NumBytes = 2
            End If
            ' The data array gets w_NumBytes+1 slots, but only w_NumBytes are passed as the count.
            ReDim I2CDevice_writeData(w_NumBytes)
            If WriteTwoByte = False Then
                I2CDevice_writeData(0) = wordLSB
            Else 'ISL28022 16-bit MSB,LSB access for 16-bit wide registers
                ' In single-byte mode, only wordLSB is sent and wordMSB and EEoffset are ignored.
                I2CDevice_writeData(0) = (wordMSB Or EEoffset)
                I2CDevice_writeData(1) = wordLSB
            End If
            'mivatra command
            status = HID.isilhid_writeI2C(SlaveAddrWR8, w_NumBytes, NumAddrBytes, I2CDevice_writeData, I2CDevice_writeAddr, False) 'write data to register addresses
            If WriteTwoByte Then
                ' The log records both bytes as one 16-bit value, MSB*256+LSB. For example, 0x52
                ' and 0x34 log as 0x5234.
                listboxobject.setvalues(status, regVal, (I2CDevice_writeData(0) * 256) + I2CDevice_writeData(1),
                        0, SPIaddress,
                        SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
            ElseIf WriteTwoByte = False Then
                listboxobject.setvalues(status, regVal, I2CDevice_writeData(0),
                        0, SPIaddress,
                        SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
            End If

            ' Status 0 continues to the delays. With IgnoreNack, status 1 also continues. Any
            ' other nonzero status leaves without the delays, after showing the dialog unless
            ' preventStatusHandler is set.
            If (status = False) Then
            Else
                If IgnoreNack AndAlso status = 1 Then
                    'NACKed address ignored, continue
                Else
                    If preventStatusHandler Then 'do not call HandleStatus
                        Exit Sub
                    Else
                        Call HandleStatus()
                        Exit Sub
                    End If
                End If
            End If
            ' The EEPROM wait only follows a bit-14 EEPROM write. The plain WRdly wait, which
            ' defaults to 0, always follows.
            If UseBit14 Then
                If EEwrite Then
                    'Wait for EEWR to complete
                    Call Sleep(EEdly) 'Typical EEWR time = 10ms
                End If
            End If
            Call Sleep(WRdly)
        Else
            'RAS to WP
            SlaveAddrWR8 = (SlaveAddr * 2) Or &H0 'shift to left 1 to create 8-bit address
            ' Both addresses are shifted to 8-bit write form. For example, a 7-bit address 0x40
            ' becomes 0x80.
            SlaveAddrWPNACK8 = (WPSlaveAddr * 2) Or &H0 'shift to left 1 to create 8-bit write address

            'RAS enter the WP function switch
            NumAddrBytes = 1
            ReDim I2CDevice_writeAddr(NumAddrBytes - 1)
            If WriteTwoByte = False Then
                w_NumBytes = 1
            Else
                w_NumBytes = 2
            End If
            ReDim I2CDevice_writeData(w_NumBytes)
            ' The enable step writes regVal as data into register 0xE2 of WPSlaveAddr. In two-byte
            ' mode it is sent as 0x00 followed by regVal.
            I2CDevice_writeAddr(0) = &HE2
            If WriteTwoByte = False Then
                I2CDevice_writeData(0) = regVal
            Else 'ISL28022 16-bit MSB,LSB access for 16-bit wide registers
                I2CDevice_writeData(0) = 0
                I2CDevice_writeData(1) = regVal
            End If
            'mivatra command
            status = HID.isilhid_writeI2C(SlaveAddrWPNACK8, w_NumBytes, NumAddrBytes, I2CDevice_writeData, I2CDevice_writeAddr, False) 'enter initiate WP function

            ' In this path a failure only shows the dialog. The register write below still runs,
            ' and IgnoreNack and preventStatusHandler have no effect here.
            If (status = False) Then
            Else
                Call HandleStatus()
            End If

            'RAS enter the WP function address and data
            I2CDevice_writeAddr(0) = regVal 'address
            If WriteTwoByte = False Then
                I2CDevice_writeData(0) = wordLSB 'data
            Else 'ISL28022 16-bit MSB,LSB access for 16-bit wide registers
                I2CDevice_writeData(0) = (wordMSB Or EEoffset)
                I2CDevice_writeData(1) = wordLSB
            End If
            'mivatra command
            status = HID.isilhid_writeI2C(SlaveAddrWR8, w_NumBytes, NumAddrBytes, I2CDevice_writeData, I2CDevice_writeAddr, False) 'write data to register addresses
            If WriteTwoByte Then
                listboxobject.setvalues(status, regVal, (I2CDevice_writeData(0) * 256) + I2CDevice_writeData(1),
                        0, SPIaddress,
                        SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
            ElseIf WriteTwoByte = False Then
                listboxobject.setvalues(status, regVal, I2CDevice_writeData(0),
                        0, SPIaddress,
                        SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
            End If

            ' As after the enable step, the dialog is shown but the delays still follow.
            If (status = False) Then
            Else
                Call HandleStatus()
            End If
            If UseBit14 Then
                If EEwrite Then
                    'Wait for EEWR to complete
                    Call Sleep(EEdly) 'Typical EEWR time = 10ms
                End If
            End If
            Call Sleep(WRdly)
        End If
    End Sub

    ''' <summary>
    ''' Reads NumBytes bytes starting at register regVal and returns them as a Byte array. It logs
    ''' each byte, or each byte pair when WriteTwoByte is set, against an incrementing register
    ''' number. On an unignored error, it logs one entry with value 0xFFFF and returns the array
    ''' with its first byte set to 0.
    ''' </summary>
    Public Function ReadI2C(ByVal SlaveAddr As Byte, ByVal TestSlaveAddr As Byte, ByVal regVal As Int32, Optional ByVal WriteTwoByte As Boolean = False, Optional ByVal NumBytes As Byte = 1,
                            Optional ByVal IgnoreNack As Boolean = False, Optional ByVal TwoByteRegAddr As Boolean = False,
                            Optional preventStatusHandler As Boolean = False)

        Dim SlaveAddrWR8 As Byte

        Dim NumAddrBytes As Byte = 2
        Dim I2CDevice_writeAddr() As Integer

        Dim I2CDevice_readData() As Integer

        ' Passed as the 8-bit write-form address. The adapter call is given this form for reads
        ' too.
        SlaveAddrWR8 = (SlaveAddr * 2) Or &H0 'shift to left 1 to create 8-bit address
        If TwoByteRegAddr Then
            NumAddrBytes = 2
            ReDim I2CDevice_writeAddr(NumAddrBytes - 1)
            I2CDevice_writeAddr(0) = regVal \ 256
            I2CDevice_writeAddr(1) = regVal And &HFF
        Else
            NumAddrBytes = 1
            ReDim I2CDevice_writeAddr(NumAddrBytes - 1)
            I2CDevice_writeAddr(0) = regVal
        End If
        ' The adapter fills this buffer, which has one spare slot beyond NumBytes. The returned
        ' array is sized exactly NumBytes.
        ReDim I2CDevice_readData(NumBytes)

        Dim RDwrdata(NumBytes - 1) As Byte

        'mivatra command
        status = HID.isilhid_readI2C(SlaveAddrWR8, NumBytes, NumAddrBytes, I2CDevice_readData, I2CDevice_writeAddr, False)
        ' With IgnoreNack, status 1 falls through and whatever data the adapter returned is copied
        ' and logged as if the read succeeded.
        If (status = False) Then
        Else
            If IgnoreNack AndAlso status = 1 Then
                'NACK ignored, read data is processed
            Else
                ' Here 1 marks the log entry as a read, and 0xFFFF stands in for the value that
                ' was not received.
                listboxobject.setvalues(status, regVal, &HFFFF,
                            1, SPIaddress,
                            SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
                If preventStatusHandler Then
                    'do not call HandleStatus
                Else
                    Call HandleStatus()
                End If
                RDwrdata(0) = &H0
                Return (RDwrdata)
            End If
        End If

        Dim addrvalInc As Integer

        If WriteTwoByte = False Then 'read sequentially into array
            ' Byte mode: each byte is logged against its own register. For example, NumBytes 3
            ' from 0x10 logs registers 0x10, 0x11 and 0x12.
            For addrval = 0 To NumBytes - 1
                RDwrdata(addrval) = I2CDevice_readData(addrval)
                listboxobject.setvalues(status, regVal, I2CDevice_readData(addrval),
                        1, SPIaddress,
                        SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
                ' Only the logged register number advances. The bytes themselves all come from the
                ' one burst already read.
                regVal = regVal + 1
            Next
        Else
            ' Word mode takes bytes in MSB/LSB pairs and advances the logged register by one per
            ' pair. For example, 4 bytes from 0x10 log 0x10 with bytes 0-1 and 0x11 with bytes
            ' 2-3. Index k+1 is read for every pair, so an odd NumBytes would index past the
            ' array.
            For addrvalInc = 0 To NumBytes - 1 Step 2
                RDwrdata(addrvalInc) = I2CDevice_readData(addrvalInc)
                RDwrdata(addrvalInc + 1) = I2CDevice_readData(addrvalInc + 1)
                listboxobject.setvalues(status, regVal, (I2CDevice_readData(addrvalInc) * 256) + I2CDevice_readData(addrvalInc + 1),
                        1, SPIaddress,
                        SlaveAddr, frmMain.cboInterfaceSel.SelectedIndex) 'add command to debugger listbox
                regVal = regVal + 1
            Next
        End If
        Return (RDwrdata)

    End Function

    ''' <summary>
    ''' Extracts a bit field and returns it as binary text exactly number_of_interested_bits
    ''' characters wide. For example, 180 (1011 0100), shifted by 2 with 4 bits, gives 45 And 15 =
    ''' 13, which becomes "1101".
    ''' </summary>
    Public Function ToBinary(ByVal number_received As Integer, ByVal place_shift As Integer, ByVal number_of_interested_bits As Integer) As String

        Dim ConversionString As String = String.Empty
        Dim ConversionValue As Int32

        ' The shift drops the lower place_shift bits, and 2^n-1 masks off everything above the
        ' field. This masking keeps the result no wider than the requested width.
        Dim ConversionPlace As Integer = (number_received >> place_shift) And (Math.Pow(2, number_of_interested_bits) - 1)

        ' Builds the binary digits least significant first by repeated halving, adding each new
        ' digit on the left. A zero field never enters the loop.
        While ConversionPlace <> 0
            If ((ConversionPlace Mod 2) = 0) Then
                ConversionValue = 0
            Else : ConversionValue = 1
            End If
            ConversionPlace = ConversionPlace \ 2

            ConversionString = Convert.ToString(ConversionValue) & ConversionString

        End While

        ' ConversionString starts as String.Empty, not Nothing. A zero field therefore reaches the
        ' padding branch and comes back as all zeros, such as "0000" for 4 bits.
        If ConversionString Is Nothing Then
            ToBinary = "0"
        ElseIf ConversionString.Length = number_of_interested_bits Then
            ToBinary = ConversionString
        ElseIf ConversionString.Length < number_of_interested_bits Then
            Dim NewString As String = String.Empty
            Dim StringPlace As UInt16
            ' The number of leading zeros needed. For example, field 3 in 4 bits gives "11" and
            ' needs 2 zeros, which yields "0011".
            StringPlace = (number_of_interested_bits - ConversionString.Length)
            For x As Integer = 1 To StringPlace
                NewString = NewString & "0"
            Next
            ToBinary = NewString & ConversionString
        End If

    End Function

    ''' <summary>
    ''' Returns the same masked bit field as ToBinary, as a number. For example, 180, 2, 4 gives 13.
    ''' </summary>
    Public Function ToDecimal(ByVal number_received As Integer, ByVal place_shift As Integer, ByVal number_of_interested_bits As Integer) As Integer

        ToDecimal = (number_received >> place_shift) And (Math.Pow(2, number_of_interested_bits) - 1)

    End Function

    ''' <summary>
    ''' Same bit field as ToDecimal, formatted as "0x" plus unpadded upper-case hex. For example,
    ''' 180, 2, 4 gives "0xD".
    ''' </summary>
    Public Function ToHexadecimal(ByVal number_received As Integer, ByVal place_shift As Integer, ByVal number_of_interested_bits As Integer) As String
        Dim ConversionPlace As Integer = (number_received >> place_shift) And (Math.Pow(2, number_of_interested_bits) - 1)

        ToHexadecimal = "0x" & Hex(ConversionPlace)

    End Function

    ''' <summary>
    ''' Takes the title before the style, while MsgBox takes the style before the title, so the
    ''' arguments are swapped when passed on. Returns the MsgBoxResult.
    ''' </summary>
    Public Function myMsgBox(ByVal boxMessage As String, ByVal boxTitle As String, ByVal boxStyle As MsgBoxStyle)
        Return MsgBox(boxMessage, boxStyle, boxTitle)
    End Function


    ''' <summary>
    ''' Same Yes-to-1, else-0 prompt as CALLISILINPUTBOX.
    ''' </summary>
    Public Function CALLISILINPUTBOXinmodglobal(ByVal Msg As String) As UInt16
        Dim msgresult As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.YesNo)
        Select Case msgresult
            Case MsgBoxResult.Yes
                Return 1
            Case MsgBoxResult.No
                Return 0
            Case MsgBoxResult.Cancel
                Return 0
            Case Else
                Return 0
        End Select

    End Function
End Module
