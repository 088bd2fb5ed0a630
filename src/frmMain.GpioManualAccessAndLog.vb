' Gives the main form its manual register access, GPIO, bus setup, register dump, slave-address
' sweep and log-replay controls. Manual read and write take hex text from the address boxes and
' pass it with the value in txtUpDnManual to ReadI2C or WriteI2C. txtUpDnManual and the btnBit
' buttons mirror each other: a bit click recomputes the value, and each value change repaints
' every button through RegDataToBits. Most handlers check the shared status field after a HID,
' ReadI2C or WriteI2C call to decide whether to go on. The upper limit for register addresses
' comes from myRegAddrBits and myRegAddrMax, which chk16bitAddr sets.
Imports System.Text.RegularExpressions
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads both GPIO ports through the HID call, with 1 as its first argument, and shows them as
    ''' two rows of eight check boxes. A nonzero status skips the display and calls HIDnotConnect.
    ''' Any exception is shown in a message box.
    ''' </summary>
    Sub BtnReadGPIO_Click(sender As Object, e As EventArgs) Handles btnReadGPIO.Click
        Dim port1 As Byte, port2 As Byte

        'read GPIO pins
        Try
            status = HID.isilhid_getGPIOvalue(1, port1, port2)
            If status = 0 Then
                Dim i As Integer
                ' Masking bit i and shifting it down gives 0 or 1, and the If treats 1 as True.
                For i = 0 To 7 Step 1
                    ' Bit i of port1 drives chkGPIOport_one{i} and bit i of port2 drives
                    ' chkGPIOport_two{i}. For example port1 = 0x05 checks boxes 0 and 2.
                    If ((port1 And (2 ^ i)) >> i) Then
                        CType(getControlFromName(Me, "chkGPIOport_one" & i), CheckBox).CheckState = CheckState.Checked
                    Else
                        CType(getControlFromName(Me, "chkGPIOport_one" & i), CheckBox).CheckState = CheckState.Unchecked
                    End If
                Next
                ' The second port maps the same way, so port2 = 0x80 checks only chkGPIOport_two7.
                For i = 0 To 7 Step 1
                    If ((port2 And (2 ^ i)) >> i) Then
                        CType(getControlFromName(Me, "chkGPIOport_two" & i), CheckBox).CheckState = CheckState.Checked
                    Else
                        CType(getControlFromName(Me, "chkGPIOport_two" & i), CheckBox).CheckState = CheckState.Unchecked
                    End If
                Next
            Else
                HIDnotConnect()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sends the CurrentGPIO1 and CurrentGPIO2 fields exactly as they stand and does not read the
    ''' check boxes. A nonzero status calls HIDnotConnect.
    ''' </summary>
    Private Sub BtnWriteGPIO_Click(sender As Object, e As EventArgs) Handles btnWriteGPIO.Click
        Try
            'press writeGpio button when the HID is not properly connected to the PC; This TRY...CATCH was to bypass exceptions.
            status = HID.isilhid_setGPIOvalue(CurrentGPIO1, CurrentGPIO2)
            If status <> 0 Then HIDnotConnect()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clamps the slave-address text to the range of the selected interface, after Pause(800)
    ''' unless preventInputPause is set. On interface 0 the range is 0x00 to 0x7F, so typing "A0"
    ''' (160) becomes hexpad(127, 8). On interface 1 the range is 0x0 to 0xF. Setting Text raises
    ''' this event again, but the new text is already in range, so the second pass leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub txtManualI2Caddr_TextChanged(sender As Object, e As EventArgs) Handles txtManualI2Caddr.TextChanged
        If preventInputPause = False Then
            Pause(800)
        End If
        If cboInterfaceSel.SelectedIndex = 0 Then
            If numberIsNotValid("&H" & txtManualI2Caddr.Text) Then
                txtManualI2Caddr.Text = hexpad(0, 8) '"00"
            End If
            ' Val of "&H" plus the text reads it as hex, so "7F" gives 127 and "80" gives 128,
            ' which is clamped.
            If Val("&H" & txtManualI2Caddr.Text) > 127 Then
                txtManualI2Caddr.Text = hexpad(127, 8) '"7F"
            End If
            If Val("&H" & txtManualI2Caddr.Text) < 0 Then '0x00
                txtManualI2Caddr.Text = hexpad(0, 8) '"00"
            End If
        ElseIf cboInterfaceSel.SelectedIndex = 1 Then
            If numberIsNotValid("&H" & txtManualI2Caddr.Text) Then
                txtManualI2Caddr.Text = hexpad(0, 4)
            End If
            If Val("&H" & txtManualI2Caddr.Text) > 15 Then '4 bit 0x0-0xF
                txtManualI2Caddr.Text = hexpad(15, 4) '"F"
            End If
            If Val("&H" & txtManualI2Caddr.Text) < 0 Then '0x0
                txtManualI2Caddr.Text = hexpad(0, 4)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets invalid register-address text to 0 and clamps it to myRegAddrMax, padded to
    ''' myRegAddrBits. In 8-bit mode, "1FF" (511) is above 255 and becomes hexpad(255, 8).
    ''' </summary>
    Private Sub txtManualRegaddr_TextChanged(sender As Object, e As EventArgs) Handles txtManualRegaddr.TextChanged
        If preventInputPause = False Then
            Pause(800)
        End If
        If numberIsNotValid("&H" & txtManualRegaddr.Text) Then
            txtManualRegaddr.Text = hexpad(0, myRegAddrBits)
        End If
        ' The upper limit is myRegAddrMax, which chk16bitAddr sets.
        If Long.Parse(txtManualRegaddr.Text, Globalization.NumberStyles.HexNumber) > myRegAddrMax Then
            txtManualRegaddr.Text = hexpad(myRegAddrMax, myRegAddrBits)
        End If
        ' HexNumber parsing reads a full 16-digit value as a signed Long, so "FFFFFFFFFFFFFFFF"
        ' parses as -1. It passes the upper check and is reset to 0 here.
        If Long.Parse(txtManualRegaddr.Text, Globalization.NumberStyles.HexNumber) < 0 Then
            txtManualRegaddr.Text = hexpad(0, myRegAddrBits)
        End If
    End Sub
    ''' <summary>
    ''' Both manual address boxes share one KeyPress filter, CheckValidEntryHEX.
    ''' </summary>
    Private Sub ManualTextEntry_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtManualRegaddr.KeyPress,
        txtManualI2Caddr.KeyPress
        CheckValidEntryHEX(sender, e)
    End Sub
    ''' <summary>
    ''' Toggles the clicked bit button between "1" on LimeGreen and "0" on Gray, then rebuilds the
    ''' register value from the button texts. For example, buttons 0 and 3 showing "1" give 1 + 8 =
    ''' 9. Assigning txtUpDnManual.Value raises ValueChanged, and RegDataToBits then repaints every
    ''' button from that value.
    ''' </summary>
    Private Sub btnBit_Click(sender As Object, e As EventArgs) Handles btnBit0.Click, btnBit1.Click, btnBit2.Click, btnBit3.Click,
        btnBit4.Click, btnBit5.Click, btnBit6.Click, btnBit7.Click, btnBit8.Click, btnBit9.Click, btnBit10.Click

        Dim myControlIndex As Integer
        Dim tempresult As Integer
        Dim i As Integer
        ' The index picks the button by its name "btnBit" & index, so it has to match the numeric
        ' suffix of the clicked button's name.
        myControlIndex = getControlIndex(sender)
        tempresult = 0
        If CType(getControlFromName(Me, "btnBit" & myControlIndex), Button).Text = "1" Then
            CType(getControlFromName(Me, "btnBit" & myControlIndex), Button).Text = "0"
            CType(getControlFromName(Me, "btnBit" & myControlIndex), Button).BackColor = Color.Gray
        Else
            CType(getControlFromName(Me, "btnBit" & myControlIndex), Button).Text = "1"
            CType(getControlFromName(Me, "btnBit" & myControlIndex), Button).BackColor = Color.LimeGreen
        End If
        For i = 0 To 11
            ' Val("1") or Val("0") times 2^i adds that bit's weight to the total.
            tempresult = tempresult + Val(CType(getControlFromName(Me, "btnBit" & i), Button).Text) * (2 ^ i)
        Next
        ' A NumericUpDown throws if the value is outside its Minimum and Maximum, so those limits
        ' must cover the 12-bit sum.
        txtUpDnManual.Value = tempresult
    End Sub
    ''' <summary>
    ''' Shows only the first byte of the array. An empty array makes GetValue(0) throw.
    ''' </summary>
    Public Sub UpdateDisplay_ManualSPMIRead(ByVal data_bytes() As Byte)
        With data_bytes
            txtUpDnManual.Value = .GetValue(0)
        End With
    End Sub
    ''' <summary>
    ''' Every path that sets the value, whether a bit click or a manual read, repaints the bit
    ''' buttons through this handler.
    ''' </summary>
    Private Sub txtUpDnManual_ValueChanged(sender As Object, e As EventArgs) Handles txtUpDnManual.ValueChanged
        RegDataToBits()

    End Sub
    ''' <summary>
    ''' Sets each bit button from bits 0 to 11 of the current value. For example, a value of 0x0A
    ''' turns buttons 1 and 3 to "1" and green and the rest to "0" and gray. Changing Text and
    ''' BackColor does not raise Click, so this does not loop back into btnBit_Click.
    ''' </summary>
    Private Sub RegDataToBits()
        Dim i As Integer
        Dim bitval As Integer
        For i = 0 To 11
            bitval = 2 ^ i
            If (Convert.ToInt64(txtUpDnManual.Value) And bitval) > 0 Then
                CType(getControlFromName(Me, "btnBit" & i), Button).Text = "1"
                CType(getControlFromName(Me, "btnBit" & i), Button).BackColor = Color.LimeGreen
            Else
                CType(getControlFromName(Me, "btnBit" & i), Button).Text = "0"
                CType(getControlFromName(Me, "btnBit" & i), Button).BackColor = Color.Gray
            End If
        Next
    End Sub
    Private Sub chk16bitAddr_CheckedChanged(sender As Object, e As EventArgs) Handles chk16bitAddr.CheckedChanged
        If chk16bitAddr.CheckState = CheckState.Checked Then
            myRegAddrBits = 16
        Else
            myRegAddrBits = 8
        End If
        ' A 16-bit address gives 65535 and an 8-bit address gives 255. The text already in the box
        ' is not checked again until its next TextChanged.
        myRegAddrMax = (2 ^ myRegAddrBits) - 1
    End Sub
    ''' <summary>
    ''' Only shows or hides the write-protect fields; btnManualWrite_Click checks chkUseWP on its
    ''' own.
    ''' </summary>
    Private Sub chkUseWP_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseWP.CheckedChanged
        If chkUseWP.CheckState = CheckState.Checked Then
            lblI2CWP.Visible = True
            txtI2CWP.Visible = True
        Else
            lblI2CWP.Visible = False
            txtI2CWP.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Both write buttons share this handler. Without write-protect it checks for blank address
    ''' text, reads the hex values and keeps only the low byte of txtUpDnManual. On interface 0 it
    ''' then calls WriteI2C with 0 for write-protect. With write-protect it also needs txtI2CWP, and
    ''' it calls WriteI2C with extra flags.
    ''' </summary>
    Private Sub btnManualWrite_Click(sender As Object, e As EventArgs) Handles btnManualWrite1.Click, btnManualWrite0.Click
        Dim mywhichbutton As Integer
        mywhichbutton = getControlIndex(sender) 'determine which button is clicked (READ button or WRITE button)
        Dim i2cslaveaddr As Byte
        Dim i2cwprotect As Byte
        Dim BitsTosend As Integer
        Dim offset As Integer
        Dim bit16_or_not As Boolean
        Dim i2cregaddr As Integer

        '-Init
        i2cslaveaddr = &H0
        i2cwprotect = &H0
        If chkUseWP.CheckState = CheckState.Unchecked Then
            '1.choose I2C interface, if user has NOT enabled write-protect feature
            '1.1.Check whether I2C slave address is blank
            If txtManualI2Caddr.Text = "" Then
                If cboInterfaceSel.SelectedIndex = 0 Then
                    MsgBox("Please enter a valid I2C address")
                ElseIf cboInterfaceSel.SelectedIndex = 1 Then
                    MsgBox("Please enter a valid SPMI address")
                End If
                Exit Sub
            End If
            '1.2.assuming an I2C address is populated in text box
            '1.2.1.copy hex calculation to the variable bytes
            i2cslaveaddr = Val("&H" & txtManualI2Caddr.Text)
            '1.2.2.Check for valid register address input
            If txtManualRegaddr.Text = "" Then
                MsgBox("Please enter a valid register address")
                Exit Sub
            End If
            i2cregaddr = Val("&H" & txtManualRegaddr.Text)
            '1.2.3.if user DON'T enable WP feature, assuming no third-party logic-based WP added at PCB-design level
            offset = 0
            ' The mask keeps the low 8 bits, so a value of 0x1A5 sends 0xA5.
            BitsTosend = Convert.ToInt32(txtUpDnManual.Value) And &HFF
            If cboInterfaceSel.SelectedIndex = 0 Then
                WriteI2C(i2cslaveaddr, 0, 0, i2cregaddr, offset, BitsTosend)
            ElseIf cboInterfaceSel.SelectedIndex = 1 Then

            End If

        Else
            '2.if user DO enable WP feature
            '2.0.Check whether I2C slave address is blank
            If txtManualI2Caddr.Text = "" Then
                MsgBox("Please enter a valid I2C address")
                Exit Sub
            End If
            '2.1.assuming an I2C address is populated in text box
            '2.1.1.copy hex calculation to the variable bytes
            i2cslaveaddr = Val("&H" & txtManualI2Caddr.Text)
            '2.3.Check whether I2C write-protect address is blank
            If txtI2CWP.Text = "" Then
                MsgBox("Please enter a valid I2C WP address")
                Exit Sub
            End If
            '2.4.assuming an I2C write-protect address is populated in text box
            i2cwprotect = Val("&H" & txtI2CWP.Text)
            '2.4.Check for valid register address input
            If txtManualRegaddr.Text = "" Then
                MsgBox("Please enter a valid register address")
                Exit Sub
            End If
            i2cregaddr = Val("&H" & txtManualRegaddr.Text)
            offset = 0
            BitsTosend = Convert.ToInt32(txtUpDnManual.Value) And &HFF
            ' This path does not branch on cboInterfaceSel; it always calls WriteI2C.
            WriteI2C(i2cslaveaddr, i2cwprotect, 0, i2cregaddr, offset, BitsTosend, True, True, True, bit16_or_not)
        End If
    End Sub

    ''' <summary>
    ''' Checks the same blank fields as a write, then on interface 0 reads the register with
    ''' ReadI2C. The first returned byte goes to txtUpDnManual, which also repaints the bit buttons.
    ''' </summary>
    Public Sub btnManualRead_Click(sender As Object, e As EventArgs) Handles btnManualRead.Click
        Dim i2cslaveaddr As Byte
        Dim i2cregaddr As Integer

        '-Init
        Dim data_bytes() As Byte
        i2cslaveaddr = &H0
        '1.Check whether I2C slave address is blank
        If txtManualI2Caddr.Text = "" Then
            If cboInterfaceSel.SelectedIndex = 0 Then
                MsgBox("Please enter a valid I2C address")
            ElseIf cboInterfaceSel.SelectedIndex = 1 Then
                MsgBox("Please enter a valid SPMI address")
            End If
            Exit Sub
        End If
        '2.assuming an I2C address is populated in text box
        '2.1.copy hex calculation to the variable bytes
        i2cslaveaddr = Val("&H" & txtManualI2Caddr.Text)
        '3.Check for valid register address input
        If txtManualRegaddr.Text = "" Then
            MsgBox("Please enter a valid register address")
            Exit Sub
        End If
        i2cregaddr = Val("&H" & txtManualRegaddr.Text)
        If cboInterfaceSel.SelectedIndex = 0 Then
            data_bytes = ReadI2C(i2cslaveaddr, 0, i2cregaddr)
            txtUpDnManual.Value = data_bytes(0)
            ' Waits 10 ms after the read before the handler returns.
            Sleep(10) 'in milliseconds
        ElseIf cboInterfaceSel.SelectedIndex = 1 Then

        End If
    End Sub
    ''' <summary>
    ''' Copies the current I2Caddress into the manual field as 8-bit hex. That raises its
    ''' TextChanged clamp and pause.
    ''' </summary>
    Private Sub btnCopyAddr_Click(sender As Object, e As EventArgs) Handles btnCopyAddr.Click
        If cboInterfaceSel.SelectedIndex = 0 Then
            txtManualI2Caddr.Text = hexpad(I2Caddress, 8)
        ElseIf cboInterfaceSel.SelectedIndex = 1 Then

        End If
    End Sub

    Private Sub txtUpDnHexCalc_ValueChanged(sender As Object, e As EventArgs) Handles txtUpDnHexCalc.ValueChanged
        ' Shows the hex calculator's value in decimal.
        txtDECfromHEX.Text = Val(txtUpDnHexCalc.Value)
    End Sub

    Private Sub txtUpDnDecCalc_ValueChanged(sender As Object, e As EventArgs) Handles txtUpDnDecCalc.ValueChanged
        ' Shows the decimal calculator's value through hexpad with 16 bits; for example, 300 is
        ' hex 0x12C.
        txtHEXfromDEC.Text = hexpad(Val(txtUpDnDecCalc.Value), 16)
    End Sub

    Private Sub btnTestTrimForm_Click(sender As Object, e As EventArgs) Handles btnTestTrimForm.Click
        Dim myinstance As Button
        myinstance = CType(sender, Button)
        'form is instantiated in the following line
        frmExtras.Show()
    End Sub

    ''' <summary>
    ''' GetDLLinfo must run first because it fills DLLinfo, which is then copied to the text box.
    ''' </summary>
    Private Sub btnGetDLLinfo_Click(sender As Object, e As EventArgs) Handles btnGetDLLinfo.Click
        GetDLLinfo()
        txtGetDLLinfo.Text = DLLinfo
    End Sub

    ''' <summary>
    ''' GetHIDinfo likewise fills HIDinfo before it is shown.
    ''' </summary>
    Private Sub btnGetHIDinfo_Click(sender As Object, e As EventArgs) Handles btnGetHIDinfo.Click
        GetHIDinfo()
        txtGetHIDinfo.Text = HIDinfo
    End Sub

    Private Sub btnClearHIDinfo_Click(sender As Object, e As EventArgs) Handles btnClearHIDinfo.Click
        txtGetHIDinfo.Text = ""
        txtGetDLLinfo.Text = ""
    End Sub

    ''' <summary>
    ''' Stores the repeated-start choice in RepeatStart, then calls setupI2C so the new setting is
    ''' sent.
    ''' </summary>
    Private Sub chkRepeatStart_CheckedChanged(sender As Object, e As EventArgs) Handles chkRepeatStart.CheckedChanged
        If chkRepeatStart.Checked = False Then
            RepeatStart = False
        Else
            RepeatStart = True
        End If
        setupI2C()
    End Sub
    ''' <summary>
    ''' The CPOL, CPHA and CS boxes share this handler, so any change sends all three flags again as
    ''' 0 or 1.
    ''' </summary>
    Private Sub chkSPIconfig_CheckedChanged(sender As Object, e As EventArgs) Handles chkCPOL.CheckedChanged,
     chkCPHA.CheckedChanged, chkCS.CheckedChanged
        Dim CPOL As Byte = 0
        Dim CPHA As Byte = 0
        Dim CS As Byte = 0
        If chkCPOL.CheckState = CheckState.Checked Then CPOL = 1
        If chkCPHA.CheckState = CheckState.Checked Then CPHA = 1
        If chkCS.CheckState = CheckState.Checked Then CS = 1
        setupSPI(CPOL, CPHA, CS)
    End Sub
    ''' <summary>
    ''' Maps the radio index to a bus frequency: 0 or 10 give 100, 1 or 11 give 200, 3 gives 600, 4
    ''' gives 800, and 5 or 15 give 1000. Any other index, for example 2, gives 400. The value is
    ''' sent to the HID, and a nonzero status calls HandleStatus.
    ''' </summary>
    Private Sub radioI2Cfreq_CheckedChanged(sender As Object, e As EventArgs)
        Dim whichradio As Integer
        whichradio = getControlIndex(sender)
        If whichradio = 0 Then
            I2Cfreq = 100
        ElseIf whichradio = 1 Then
            I2Cfreq = 200
        ElseIf whichradio = 3 Then
            I2Cfreq = 600
        ElseIf whichradio = 4 Then
            I2Cfreq = 800
        ElseIf whichradio = 5 Then
            I2Cfreq = 1000
        ElseIf whichradio = 10 Then
            I2Cfreq = 100
        ElseIf whichradio = 11 Then
            I2Cfreq = 200
        ElseIf whichradio = 15 Then
            I2Cfreq = 1000
        Else
            I2Cfreq = 400
        End If
        status = HID.isilhid_setI2Cfrequency(I2Cfreq)
        If status = 0 Then
        Else
            HandleStatus()
        End If

    End Sub
    Private Sub btnReadDump_Click(sender As Object, e As EventArgs) Handles btnReadDump.Click
        RegDump()
    End Sub
    ''' <summary>
    ''' Writes two values in a row to registers 248 and 249 at I2Caddress. The second write runs
    ''' only if status is still 0 after the first. Index 0 first asks the user to confirm and stops
    ''' on No; any other index writes zeros without asking. data_bytes(0) goes in WriteI2C's offset
    ''' position and data_bytes(1) in its data position.
    ''' </summary>
    Sub EnterTestMode(myindex As Integer)
        Dim mytypeofaccess As Integer = myindex

        '-Init
        Dim data_bytes(1) As Byte
        Dim reg As Integer
        If mytypeofaccess = 0 Then
            'HYMN(TM) MSB
            Dim t As Integer
            t = myMsgBox("About to attempt Test Mode Access!" & vbCrLf & "Is VPROG_TEST > VIH?", "Elmerex", MsgBoxStyle.Question + vbYesNo)
            If t = MsgBoxResult.Yes Then
                '1.Send POR byte to accept password
                reg = 248
                data_bytes(0) = &H0
                data_bytes(1) = &H42
                WriteI2C(I2Caddress, 0, 0, reg, data_bytes(0), data_bytes(1))
                '2.
                If status = 0 Then
                    reg = 249
                    data_bytes(1) = &H69
                    WriteI2C(I2Caddress, 0, 0, reg, data_bytes(0), data_bytes(1))

                End If
            Else
            End If
        Else
            'HYMN(TM) LSB
            data_bytes(0) = &H0
            data_bytes(1) = &H0
            reg = 248
            WriteI2C(I2Caddress, 0, 0, reg, data_bytes(0), data_bytes(1))
            If status = 0 Then
                reg = 249
                WriteI2C(I2Caddress, 0, 0, reg, data_bytes(0), data_bytes(1))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads registers 0 to 0xFF one at a time into column 0 of dumpRegVal2D, waiting 5 ms between
    ''' reads. It stops if the HID is disconnected, or if a read leaves a nonzero status; in that
    ''' case it resets status to 0 and shows a message. Only a full sweep reaches FileSave. Both
    ''' ends then clear the buffers and show "dump completed".
    ''' </summary>
    Sub RegDump()
        Dim i As Integer

        Array.Clear(dumpRegVal2D, 0, dumpRegVal2D.Length)
        Try
            ' dumpRegVal2D needs at least 256 rows for this loop.
            For i = 0 To &HFF Step 1
                If isHIDconnected = True Then
                    wordTemp = ReadI2C(I2Caddress, 0, i)
                    If status = 0 Then
                        dumpRegVal2D(i, 0) = wordTemp(0)
                    Else
                        'fail
                        status = 0
                        myMsgBox("An error occured while reading the IC registers." & vbCrLf &
                                 "Dump process aborted!", "Elmerex", MsgBoxStyle.Information)
                        GoTo Escape
                    End If
                    Sleep(5)
                Else
                    GoTo Escape
                End If
            Next
            '1.Save the content of the dump to file
            Dim file As String = "_REG_DUMP_1"
            ' FileSave runs while dumpRegVal2D still holds the values, because the arrays are
            ' cleared right after the Escape label.
            FileSave(file, True)

Escape:
            Array.Clear(wordTemp, 0, wordTemp.Length)
            Array.Clear(dumpRegVal2D, 0, dumpRegVal2D.Length)
            MsgBox("dump completed")
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.Source & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' Tries every slave address in the first range against every register in the second range and
    ''' lists the addresses that answer. Each step is +1 or -1, so a range entered high to low still
    ''' runs; for example, 0x50 to 0x48 runs downward with step -1. Equal ends give a single pass.
    ''' </summary>
    Sub btnSearchAllSlaveAddr0_Click(sender As Object, e As EventArgs) Handles btnSearchAllSlaveAddr0.Click
        preventMsgBox = False
        Dim i2cslaveaddr As Byte
        '-Init
        Dim data_bytes() As Byte
        Dim replystring As String = ""
        Dim leftToRight As Integer
        Dim upDown As Integer
        Try
            If numUpDnSlaveAddrSweep0.Value < numUpDnSlaveAddrSweep1.Value Or numUpDnSlaveAddrSweep0.Value = numUpDnSlaveAddrSweep1.Value Then
                leftToRight = 1
            End If
            If numUpDnSlaveAddrSweep0.Value > numUpDnSlaveAddrSweep1.Value Then
                leftToRight = -1
            End If
            If numUpDnSlaveAddrSweep2.Value < numUpDnSlaveAddrSweep3.Value Or numUpDnSlaveAddrSweep2.Value = numUpDnSlaveAddrSweep3.Value Then
                upDown = 1
            End If
            If numUpDnSlaveAddrSweep2.Value > numUpDnSlaveAddrSweep3.Value Then
                upDown = -1
            End If
            For i As Integer = Convert.ToInt32(numUpDnSlaveAddrSweep0.Value) To Convert.ToInt32(numUpDnSlaveAddrSweep1.Value) Step leftToRight
                i2cslaveaddr = i
                'reg address
                For k As Integer = CInt(numUpDnSlaveAddrSweep2.Value) To CInt(numUpDnSlaveAddrSweep3.Value) Step upDown
                    data_bytes = ReadI2C(i2cslaveaddr, 0, k, 0, 1, False, False, True)
                Next
                ' Only the status left by the last register read of the inner loop decides whether
                ' this address is listed.
                If status = 0 Then
                    replystring = replystring & vbNewLine & "Valid I2C Slave address: " & hexpad(i2cslaveaddr, 8)
                End If
            Next
            If Not replystring = "" Then
                If Not preventMsgBox Then
                    MsgBox(replystring)
                End If
            Else
                If Not preventMsgBox Then
                    MsgBox("No I2C slave address found in the range.")
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' When linked, the end register follows the start and is disabled, so the sweep reads one
    ''' register per address; numUpDnSlaveAddrSweep2_ValueChanged keeps the two in step.
    ''' </summary>
    Private Sub chkboxLinkRegAddrStSp_CheckedChanged(sender As Object, e As EventArgs) Handles chkboxLinkRegAddrStSp.CheckedChanged
        If chkboxLinkRegAddrStSp.CheckState = CheckState.Checked Then
            numUpDnSlaveAddrSweep3.Enabled = False
            numUpDnSlaveAddrSweep3.Value = numUpDnSlaveAddrSweep2.Value
        Else
            numUpDnSlaveAddrSweep3.Enabled = True
        End If

    End Sub
    Private Sub numUpDnSlaveAddrSweep2_ValueChanged(sender As Object, e As EventArgs) Handles numUpDnSlaveAddrSweep2.ValueChanged
        If chkboxLinkRegAddrStSp.CheckState = CheckState.Checked Then
            numUpDnSlaveAddrSweep3.Value = numUpDnSlaveAddrSweep2.Value
        Else
        End If
    End Sub

    ''' <summary>
    ''' Clearing and saving the log are handled by listboxobject.
    ''' </summary>
    Private Sub clearlog_Click(sender As Object, e As EventArgs) Handles clearlog.Click
        listboxobject.Clearlogfile()
    End Sub

    Private Sub savelog_Click(sender As Object, e As EventArgs) Handles savelog.Click
        listboxobject.Savelogtotxtfile()
    End Sub

    ''' <summary>
    ''' Enter replays the selected log line; Space jumps to the last line. The line is split on runs
    ''' of two or more spaces: field 1 is the slave address, 2 is WRITE or READ, 3 is the register,
    ''' 4 is the data, and 6 names the interface. For example, "0   50   WRITE   1A   3C   x   I2C"
    ''' writes 0x3C to register 0x1A at 0x50. A line with fewer than seven fields throws in the Try
    ''' block.
    ''' </summary>
    Private Sub listBox_LOG_KeyDown(sender As Object, e As KeyEventArgs) Handles listBox_LOG.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim linedatacontent As String = CStr(listBox_LOG.SelectedItem)
            Dim results() As String
            Dim message As String

            ' Single spaces stay inside a field; only gaps of two or more become separators.
            message = Regex.Replace(linedatacontent, " {2,}", ",")
            Try
                results = message.Split(CChar(","))
                results(1) = results(1).Trim.ToUpper
                results(2) = results(2).Trim.ToUpper
                results(3) = results(3).Trim.ToUpper
                results(4) = results(4).Trim.ToUpper
                results(6) = results(6).Trim.ToUpper

                Dim i2cslaveaddr, reg_addr As Integer
                Dim mydatabytes(0) As Integer
                i2cslaveaddr = ConvertHexString(results(1))
                reg_addr = ConvertHexString(results(3))
                mydatabytes(0) = ConvertHexString(results(4))
                If isHIDconnected Then
                    'when you select below command, you must set the HEADER section to zero (0)
                    If results(6).Contains("I2C") AndAlso cboInterfaceSel.SelectedIndex = 0 Then 'pay attention to switches in CMD protocol
                        If results(2) = "WRITE" Then
                            WriteI2C(CInt(i2cslaveaddr), 0, 0, reg_addr, 0, mydatabytes(0))
                        End If
                        If results(2) = "READ" Then
                            ReadI2C(CInt(i2cslaveaddr), 0, reg_addr, TwoByteWrite)
                        End If
                        Sleep(10)
                        ' A failed transfer exits before the selection moves, so the failing line
                        ' stays selected.
                        If status <> 0 Then
                            Exit Sub
                        End If
                    ElseIf results(6).Contains("SPMI") AndAlso cboInterfaceSel.SelectedIndex = 1 Then
                    Else
                        Dim myres As MsgBoxResult
                        myres = myMsgBox("Mismatch in Log file interface and GUI selected interface type at selected line::" & listBox_LOG.SelectedIndex + 1 & vbCrLf &
                        "Press <Ok> to continue, Press <Cancel> to end the script", "Elmerex", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel)
                        ' Cancel ends the replay here and leaves the selection in place; OK moves
                        ' on to the next line up.
                        If myres = MsgBoxResult.Cancel Then Exit Sub
                    End If
                Else
                    myMsgBox("Lost HID connection. Script routine terminated", "Elmerex", MsgBoxStyle.Exclamation)
                End If
                ' Moving the selection up one line means repeated Enter presses walk the log from
                ' the bottom toward the top, for example after Space selects the last line.
                listBox_LOG.SelectedIndex = listBox_LOG.SelectedIndex - 1 'go up 1 lines, when you hit the enter key
            Catch ex As Exception
                MsgBox("exception")
                Throw ex
            End Try
        ElseIf e.KeyCode = Keys.Space Then
            listBox_LOG.SelectedIndex = listBox_LOG.Items.Count - 1
        End If
    End Sub
End Class
