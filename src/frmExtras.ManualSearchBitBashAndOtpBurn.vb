' Provides the extras form's manual register tools: it reads one register over I2C into spinners
' and mirrored bit checkboxes, bulk writes or reads every register box, searches captions across
' the tab pages, pulses a GPIO line from a background worker, and computes and burns an OTP CRC.
' Per-register controls are found by name through getControlFromName, with a box index suffix, and
' bit checkboxes are numbered index*100 + bit. When isPMIC is set, addresses above 255 switch the
' IO page through btnIOPAGEset_Click before access, and the bulk loops stop once the shared status
' field becomes non-zero. The OTP routines rely on READALLOTP_Click filling RegVal2DOTPREAD before
' CRCCALC folds it into RegVal2DOTP.
Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads one or two bytes from the register chosen in the address spinner. The I2C address
    ''' comes from the hex text box, and the result goes into the MSB/LSB spinners, whose
    ''' ValueChanged handlers then redraw the bit checkboxes.
    ''' </summary>
    Private Sub btnReadWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnReadWord.Click
        Dim HIDaddr As Byte
        Dim txLen As Byte = 1
        Dim rxLen As Byte
        Dim txBuf(txLen - 1) As Integer
        Dim I2Caddr As Byte
        If txtManAddr.Text <> vbNullString Then
            ' Val with an "&H" prefix parses the entry as hex, so "28" gives 40. Text that does
            ' not begin with hex digits parses as 0.
            I2Caddr = Val("&H" + txtManAddr.Text)
        Else
            MsgBox("Enter a valid I2C address")
            Exit Sub
        End If
        ' Builds the 8-bit read address by shifting left and setting bit 0. For example, 0x28
        ' becomes 0x50 Or 1 = 0x51.
        HIDaddr = I2Caddr * 2 Or 1
        ' Two-byte mode reads a high and a low byte. Otherwise only one byte is requested.
        If TwoByteWrite = False Then
            rxLen = 1
        Else
            rxLen = 2
        End If
        ' rxBuf gets rxLen + 1 slots. Only the first one or two are filled by the read.
        Dim rxBuf(rxLen) As Integer
        If txtUpDnManualAddr.Text = vbNullString Then
            MsgBox("Please enter a valid register address")
            Exit Sub
        End If
        ' The register number is the single byte written before the read.
        txBuf(0) = Convert.ToInt32(txtUpDnManualAddr.Value)
        ' The result goes into the shared status field, which HandleStatus reads on failure.
        status = HID.isilhid_readI2C(HIDaddr, rxLen, txLen, rxBuf, txBuf, False)
        If status <> 0 Then
            ' On failure the log entry records &HFFFF as the data value, because no bytes were
            ' received.
            listboxobject.setvalues(status, txBuf(0), &HFFFF, 1, SPIaddress, I2Caddr, frmMain.cboInterfaceSel.SelectedIndex)
            HandleStatus()
            Exit Sub
        End If
        If TwoByteWrite = False Then
            ' Single-byte mode clears the MSB spinner, which clears checkboxes 8 to 15 through its
            ' handler.
            txtUpDnManualMSB.Value = 0
            txtUpDnManualLSB.Value = rxBuf(0)
            listboxobject.setvalues(status, txBuf(0), rxBuf(0), 1, SPIaddress, I2Caddr, frmMain.cboInterfaceSel.SelectedIndex)
        Else
            txtUpDnManualMSB.Value = rxBuf(0)
            txtUpDnManualLSB.Value = rxBuf(1)
            ' The logged word joins the two bytes. For example, 0x12 and 0x34 give 0x12*256 + 0x34
            ' = 0x1234.
            listboxobject.setvalues(status, txBuf(0), rxBuf(0) * 256 + rxBuf(1), 1, SPIaddress, I2Caddr, frmMain.cboInterfaceSel.SelectedIndex)
        End If
        Sleep(10)
    End Sub

    'Procedures for setting UpDn'Hex' to regbox bit values
    Private Sub txtUpDnManualAddr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtUpDnManualAddr.ValueChanged
    End Sub
    ''' <summary>
    ''' Copies the MSB spinner onto chkTestWord8 to chkTestWord15, starting with the lowest bit.
    ''' preventChk stays True while the boxes are changed here.
    ''' </summary>
    Private Sub txtUpDnManualMSB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtUpDnManualMSB.ValueChanged
        preventChk = True
        Dim x As Byte = Val(txtUpDnManualMSB.Value)
        For y As Byte = 0 To 7
            ' x Mod 2 is 0 or 1, which are the numeric values of CheckState.Unchecked and
            ' CheckState.Checked.
            CType(getControlFromName(Me, "chkTestWord" & (y + 8)), CheckBox).CheckState = x Mod 2
            ' The bit just stored is subtracted first, so the following division is exact. For
            ' example, 10 gives bits 0,1,0,1 as x goes 10, 5, 2, 1, 0.
            x = x - CType(getControlFromName(Me, "chkTestWord" & (y + 8)), CheckBox).CheckState
            x = x / 2
        Next
        preventChk = False
    End Sub
    ''' <summary>
    ''' Does the same as the MSB handler for the low byte, mapping bit y onto chkTestWord y for y
    ''' from 0 to 7.
    ''' </summary>
    Private Sub txtUpDnManualLSB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtUpDnManualLSB.ValueChanged
        preventChk = True
        Dim x As Byte = Val(txtUpDnManualLSB.Value)
        For y As Byte = 0 To 7
            CType(getControlFromName(Me, "chkTestWord" & y), CheckBox).CheckState = x Mod 2
            x = x - CType(getControlFromName(Me, "chkTestWord" & y), CheckBox).CheckState
            x = x / 2
        Next
        preventChk = False
    End Sub

    ''' <summary>
    ''' Loads preset patterns into the two spinners, and their handlers update the checkboxes. Index
    ''' 0 gives 0x0000, 1 gives 0xFFFF, 2 gives 0x07FF, 3 gives 0x0AAA and 4 gives 0x0555.
    ''' </summary>
    Private Sub btnManQuickSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnManQuickSet0.Click, btnManQuickSet1.Click, _
    btnManQuickSet2.Click, btnManQuickSet3.Click, btnManQuickSet4.Click
        Select Case getControlIndex(sender)
            Case Is = 0
                txtUpDnManualMSB.Value = 0
                txtUpDnManualLSB.Value = 0
            Case Is = 1
                txtUpDnManualMSB.Value = 255
                txtUpDnManualLSB.Value = 255
            Case Is = 2
                txtUpDnManualMSB.Value = 7
                txtUpDnManualLSB.Value = 255
            Case Is = 3
                txtUpDnManualMSB.Value = 10
                txtUpDnManualLSB.Value = 170
            Case Is = 4
                txtUpDnManualMSB.Value = 5
                txtUpDnManualLSB.Value = 85
        End Select
    End Sub

    ''' <summary>
    ''' Toggles bit 14 on every register box as a group. The first box's chkRegBit14 decides the
    ''' direction, so if it is unchecked all become checked, and otherwise all become unchecked.
    ''' </summary>
    Private Sub btnSetAllBit14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSetAllBit14.Click
        Try
            'Sets all bits 14 to checked
            If CType(getControlFromName(Me, "chkRegBit" & 14), CheckBox).CheckState = CheckState.Unchecked Then
                For i As Integer = 0 To TestRegCount - 1
                    ' The control name combines the box index and the bit. For example, box 3 bit
                    ' 14 is "chkRegBit314".
                    CType(getControlFromName(Me, "chkRegBit" & ((i * 100) + 14)), CheckBox).CheckState = CheckState.Checked
                Next
            Else
                For i As Integer = 0 To TestRegCount - 1
                    CType(getControlFromName(Me, "chkRegBit" & ((i * 100) + 14)), CheckBox).CheckState = CheckState.Unchecked
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
#Region "Red_TRIMALL_BTHALL_EE"
    ''' <summary>
    ''' Index 0 writes every register box to the device, index 2 writes LSB 4 to address 255, and
    ''' any other index reads every box back into its spinners. Exceptions, such as a caption
    ''' without "::", end up in the message box below.
    ''' </summary>
    Private Sub btnAllTrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAllTrim0.Click, btnAllTrim1.Click
        Dim btnIndex As Integer = getControlIndex(sender)
        Dim MSB, LSB As Byte
        Dim addr As Integer
        ' Assigning Nothing to a Boolean gives False.
        Dim bit14 As Boolean = Nothing
        Dim readwhencomplete As Boolean = Nothing
        Dim readData(0) As Integer
        Dim writeData(0) As Integer
        Try
            Select Case btnIndex
                Case Is = 0
#Region "AUTO_BitThlod"
                    For i As Integer = 0 To TestRegCount - 1
                        If TwoByteWrite = False Then
                            bit14 = False
                        Else
                            ' Bit 14 is taken from the checkbox only in two-byte mode. Single-byte
                            ' writes always pass False.
                            If CType(getControlFromName(Me, "chkRegBit" & ((i * 100) + 14)), CheckBox).CheckState = CheckState.Checked Then
                                bit14 = True
                            Else
                                bit14 = False
                            End If
                        End If
                        readwhencomplete = False

                        ' The group box caption holds the register address after "::". For
                        ' example, "NAME::1A3" gives 0x1A3 = 419, which is page 1 and low byte
                        ' 0xA3 = 163.
                        Dim regbits As String = CType(getControlFromName(Me, "RegBox" & i), GroupBox).Text
                        Dim regbit() As String = System.Text.RegularExpressions.Regex.Split(regbits, "::")
                        Dim newaddress As Integer = Val("&H" & regbit(1))
                        Dim pagenb As Integer = newaddress \ 256

                        ' When the page differs, the combo box is set to the page masked to 0..3,
                        ' and the page-set handler runs before the write. For example, page 5
                        ' selects index 1.
                        If isPMIC = True AndAlso Not pagenb = cboIOPAGE.SelectedIndex Then
                            cboIOPAGE.SelectedIndex = pagenb And 3
                            btnIOPAGEset_Click(btnIOPAGEset, System.EventArgs.Empty)
                            ' A non-zero status from the page switch stops the whole loop, and the
                            ' remaining boxes are not written.
                            If status Then
                                Exit Sub
                            Else
                                addr = newaddress And 255
                            End If
                        ElseIf isPMIC = True AndAlso pagenb = cboIOPAGE.SelectedIndex Then
                            addr = newaddress And 255
                        Else
                            ' Without isPMIC the full parsed address is used, with no paging.
                            addr = newaddress
                        End If
                        If Not TwoByteWrite Then
                            MSB = 0
                            LSB = Val(CType(getControlFromName(Me, "txtUpDnRegLSBn" & i), NumericUpDown).Value)
                        Else
                            MSB = Val(CType(getControlFromName(Me, "txtUpDnRegMSBn" & i), NumericUpDown).Value)
                            LSB = Val(CType(getControlFromName(Me, "txtUpDnRegLSBn" & i), NumericUpDown).Value)
                        End If
                        ' A non-zero interface selection skips WriteRegEE. Selection 1 only copies
                        ' the bytes into the local one-element arrays.
                        If frmMain.cboInterfaceSel.SelectedIndex > 0 Then
                            If frmMain.cboInterfaceSel.SelectedIndex = 1 Then
                                readData(0) = MSB
                                writeData(0) = LSB
                            Else
                            End If
                        Else
                            ' readwhencomplete is False here, and any failure status ends the loop
                            ' at this box.
                            WriteRegEE(addr, MSB, LSB, TwoByteWrite, UseB14, bit14, readwhencomplete)
                            If status Then
                                Exit Sub
                            End If
                        End If
                    Next i
#End Region

                Case Is = 2
                    ' Address 255 with MSB 0 and LSB 4 is used in both width modes.
                    addr = 255
                    If Not TwoByteWrite Then
                        MSB = 0
                        LSB = 4
                    Else
                        MSB = 0
                        LSB = 4
                    End If
                    WriteRegEE(addr, MSB, LSB, TwoByteWrite, UseB14, bit14, readwhencomplete)
                Case Else
                    ' The read path reuses the same caption parsing and paging as the write path,
                    ' then fills the spinners from ReadReg's byte array.
                    Dim RegBufferdata() As Byte = Nothing
                    For i As Integer = 0 To TestRegCount - 1
                        Dim regbits As String = CType(getControlFromName(Me, "RegBox" & i), GroupBox).Text
                        Dim regbit() As String = System.Text.RegularExpressions.Regex.Split(regbits, "::")
                        Dim newaddress As Integer = Val("&H" & regbit(1))
                        Dim pagenb As Integer = newaddress \ 256

                        If isPMIC = True AndAlso Not pagenb = cboIOPAGE.SelectedIndex Then
                            cboIOPAGE.SelectedIndex = pagenb And 3
                            btnIOPAGEset_Click(btnIOPAGEset, System.EventArgs.Empty)
                            If status Then
                                Exit Sub
                            Else
                                addr = newaddress And 255
                            End If
                        ElseIf isPMIC = True AndAlso pagenb = cboIOPAGE.SelectedIndex Then
                            addr = newaddress And 255
                        Else
                            addr = newaddress
                        End If

                        ' ReadReg is called only for interface 0. The other selections leave
                        ' RegBufferdata as it was.
                        If frmMain.cboInterfaceSel.SelectedIndex > 0 Then
                        Else
                            RegBufferdata = ReadReg(addr, TwoByteWrite)
                            If status Then
                                Exit Sub
                            End If
                        End If
                        If Not TwoByteWrite Then
                            CType(getControlFromName(Me, "txtUpDnRegLSBn" & i), NumericUpDown).Value = RegBufferdata(0)
                        Else
                            ' Only TestRegSize - 8 bits of the high byte are kept. For example,
                            ' with TestRegSize 12 the mask is 2^4 - 1 = 15, so 0xAB shows as 0x0B.
                            CType(getControlFromName(Me, "txtUpDnRegMSBn" & i), NumericUpDown).Value = RegBufferdata(0) And CByte(2 ^ (TestRegSize - 8) - 1)
                            CType(getControlFromName(Me, "txtUpDnRegLSBn" & i), NumericUpDown).Value = RegBufferdata(1)
                        End If
                        ' The buffer is zeroed after each box, so the next one cannot show stale
                        ' bytes.
                        Array.Clear(RegBufferdata, 0, RegBufferdata.Length)
                    Next i

            End Select
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
#End Region
#Region "REAdrss"
    ''' <summary>
    ''' Writes MSB 0 and LSB 1 to address 255 with readwhencomplete True. Both branches of the
    ''' Select use the same bytes, and bit 14 is always False.
    ''' </summary>
    Private Sub btnRECALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim addr As Byte = 255
        Dim MSB, LSB As Byte
        Select Case getControlIndex(sender)
            Case Is = 0
                MSB = 0
                LSB = 1
            Case Else
                MSB = 0
                LSB = 1
        End Select
        Dim bit14 As Boolean = False
        Dim readwhencomplete As Boolean = True
        WriteRegEE(addr, MSB, LSB, TwoByteWrite, UseB14, bit14, readwhencomplete)
    End Sub
#End Region

#Region "Search Routines"
    ''' <summary>
    ''' Chooses the search by the sender's Name. Matches build up in the shared SearchResult string,
    ''' which is shown and then reset to "" in both branches.
    ''' </summary>
    Private Sub btnSearchBit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSearchBit.Click, btnSearchReg.Click
        Dim whichbutton As String = CType(sender, Button).Name
        If txtSearchBit.Text <> vbNullString Then
            SearchResult = ""
            If whichbutton = "btnSearchBit" Then SearchForBitName(tabBank, txtSearchBit.Text)
            If whichbutton = "btnSearchReg" Then SearchForRegName(tabBank, txtSearchBit.Text)
            If String.IsNullOrEmpty(SearchResult) Then
                MsgBox("No Match Found.")
                SearchResult = ""
            Else
                MsgBox(SearchResult)
                SearchResult = ""
            End If
        Else
            MsgBox("Please enter a search string")
        End If
    End Sub
    ''' <summary>
    ''' Walks the control tree depth first and records every Label whose text contains the search
    ''' string, ignoring case, along with the caption of its enclosing TabPage.
    ''' </summary>
    Private Sub SearchForBitName(ByVal ctrlContainer As Control, ByVal basename As String)
        For Each ctrl As Control In ctrlContainer.Controls
            If TypeOf ctrl Is Label Then
                Dim txtchk As Label = ctrl
                If txtchk.Text.ToUpper.Contains(basename.ToUpper) Then
                    ' If no TabPage encloses the label, the control directly under the form is
                    ' returned, and its Text is used as the page name.
                    Dim container As Control = FindOuterContainerOfType(Of TabPage)(txtchk)
                    Dim pagename As String = container.Text
                    SearchResult = SearchResult & "found bit::  " & txtchk.Text & " ::on tab:: " & pagename & vbNewLine
                End If
            End If
            ' Recurse into children
            If ctrl.HasChildren Then SearchForBitName(ctrl, basename)
        Next
    End Sub
    ''' <summary>
    ''' Climbs parent links until the control is of type T or its parent is a Form. Each recursive
    ''' call runs its own loop, so the outer loop normally ends after one pass. Nothing in gives
    ''' Nothing back.
    ''' </summary>
    Private Function FindOuterContainerOfType(Of T)(ByVal ctrl As Control) As Control
        If ctrl Is Nothing Then Return Nothing

        ' While the parent is not a Form (the outermost container)
        ' and the control isn't of the proper type go up another level
        While Not TypeOf ctrl.Parent Is Form AndAlso Not TypeOf ctrl Is T
            ctrl = FindOuterContainerOfType(Of T)(ctrl.Parent)
        End While

        Return ctrl

    End Function
    ''' <summary>
    ''' Works like SearchForBitName but matches GroupBox captions, which hold the register names and
    ''' addresses.
    ''' </summary>
    Private Sub SearchForRegName(ByVal ctrlContainer As Control, ByVal basename As String)
        For Each ctrl As Control In ctrlContainer.Controls
            If TypeOf ctrl Is GroupBox Then
                Dim txtchk As GroupBox = ctrl
                If txtchk.Text.ToUpper.Contains(basename.ToUpper) Then
                    Dim container As Control = FindOuterContainerOfType(Of TabPage)(txtchk)
                    Dim pagename As String = container.Text
                    SearchResult = SearchResult & "found reg::  " & txtchk.Text & " ::on tab:: " & pagename & vbNewLine
                End If
            End If
            ' Recurse into children
            If ctrl.HasChildren Then SearchForRegName(ctrl, basename)
        Next
    End Sub
#End Region
#Region "BitBash"
    ''' <summary>
    ''' Starts the worker only when it is idle, so repeated clicks do not start a second run.
    ''' Exceptions are swallowed.
    ''' </summary>
    Private Sub btnBBstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnBBstart.Click
        Try
            If bw.IsBusy <> True Then
                bw.RunWorkerAsync()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pulses the GPIO bit with value 4 on the worker thread. It drives the bit low, makes count
    ''' high/low cycles with the delay on each half, and leaves the bit high. For example, a delay
    ''' of 5 and a count of 3 give three pulses over about 30 ms.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As System.Object, _
    ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim GPIObuf As Byte
        Dim fifthROREGval As Byte
        HID.isilhid_getGPIOvalue(&H1, GPIObuf, fifthROREGval)
        ' Masks with Not 4 to clear only that bit. For example, 0x0F becomes 0x0B.
        HID.isilhid_setGPIOvalue(GPIObuf And (Not (4)), 0)
        ' The up/down values are read on the UI thread that owns them.
        Dim BitBashDelayms = Convert.ToInt32(Me.Invoke(New Func(Of Decimal)(Function() txtUpDnBBdelay.Value)))
        Dim BitBashCount = Convert.ToInt32(Me.Invoke(New Func(Of Decimal)(Function() txtUpDnBBcount.Value)))
        ' Cancellation is checked once per cycle, before each pulse. A count of 0 skips the loop,
        ' so the line goes low and then high once.
        For i As Integer = 0 To BitBashCount - 1
            If bw.CancellationPending Then
                e.Cancel = True
                Exit For
            Else
            End If
            HID.isilhid_setGPIOvalue(GPIObuf Or 4, 0)
            Sleep(BitBashDelayms)
            HID.isilhid_setGPIOvalue(GPIObuf And (Not (4)), 0)
            Sleep(BitBashDelayms)
        Next
        ' After a normal end or a cancel, the bit is left high.
        HID.isilhid_setGPIOvalue(GPIObuf Or 4, 0)
    End Sub
    Private Sub btnBBcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnBBcancel.Click
        ' A cancel with no run in progress does nothing.
        If Not bw.IsBusy = True Then
            Exit Sub
        End If
        ' Notify the worker thread that a cancel has been requested.
        ' The cancel will not actually happen until the thread in the
        ' DoWork checks the bw.CancellationPending flag. 
        If bw.WorkerSupportsCancellation = True Then
            bw.CancelAsync()
        End If
    End Sub
    ''' <summary>
    ''' Runs after DoWork finishes and reports cancel, error or success, in that order of checks.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If (e.Cancelled) Then
            MsgBox("Canceled!")
        ElseIf Not e.Error Is Nothing Then
            MsgBox("Error: " + e.Error.Message)
        Else
            MsgBox("Done!")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Converts a binary digit string to a number by reading from the right and adding 2^(X-1) for
    ''' each non-zero digit. For example, "1011" gives 1 + 2 + 8 = 11.
    ''' </summary>
    Function Bin_To_Dec(ByVal Bin As String)
        Dim intWork As Double
        Dim BinLen As Integer
        Dim CharVal As Integer
        Dim X As Integer

        BinLen = Len(Bin)
        CharVal = 0
        intWork = 0
        For X = 1 To BinLen
            CharVal = Val(Mid(Bin, BinLen, 1))
            BinLen = BinLen - 1
            ' The string "0" is converted for the numeric comparison. Any non-zero digit,
            ' including one that is not 1, counts as a set bit.
            If CharVal = "0" Then GoTo 10
            intWork = intWork + 2 ^ (X - 1)
10:     Next X
        Bin_To_Dec = intWork
    End Function
    ''' <summary>
    ''' Advances a 7-bit CRC by one 8-bit data byte in a single step. Both arguments and the result
    ''' are MSB-first "0"/"1" strings, and element 0 of each array is the rightmost character.
    ''' </summary>
    Public Function nextCRC7_D8(ByVal data As String, ByVal crc As String) As String
        Dim d(0 To 8) As Boolean
        Dim c(0 To 7) As Boolean
        Dim newcrc(0 To 7) As Boolean
        Dim result As String
        Dim I As Integer
        For I = 0 To 7
            d(I) = Mid(data, 8 - I, 1) = "1"
        Next
        For I = 0 To 6
            ' crc must have at least seven characters, and c(0) is taken from the seventh.
            c(I) = Mid(crc, 7 - I, 1) = "1"
        Next
        ' Each new CRC bit is a fixed XOR of data bits and old CRC bits, which is equivalent to
        ' shifting the eight data bits through the CRC one at a time.
        newcrc(0) = d(6) Xor d(5) Xor d(3) Xor d(2) Xor d(1) Xor d(0) Xor c(0) Xor c(1) Xor c(2) Xor c(4) Xor c(5)
        newcrc(1) = d(7) Xor d(5) Xor d(4) Xor d(0) Xor c(3) Xor c(4) Xor c(6)
        newcrc(2) = d(6) Xor d(5) Xor d(1) Xor c(0) Xor c(4) Xor c(5)
        newcrc(3) = d(7) Xor d(5) Xor d(3) Xor d(1) Xor d(0) Xor c(0) Xor c(2) Xor c(4) Xor c(6)
        newcrc(4) = d(6) Xor d(4) Xor d(2) Xor d(1) Xor c(0) Xor c(1) Xor c(3) Xor c(5)
        newcrc(5) = d(7) Xor d(5) Xor d(3) Xor d(2) Xor c(1) Xor c(2) Xor c(4) Xor c(6)
        newcrc(6) = d(5) Xor d(4) Xor d(2) Xor d(1) Xor d(0) Xor c(0) Xor c(1) Xor c(3) Xor c(4)
        ' The placeholder is overwritten in place by Mid$ assignment, and newcrc(0) lands in the
        ' last character.
        result = "XXXXXXX"
        For I = 0 To 6
            If newcrc(I) = True Then
                Mid$(result, 7 - I, 1) = "1"
            Else
                Mid$(result, 7 - I, 1) = "0"
            End If
        Next
        nextCRC7_D8 = result
    End Function
    ''' <summary>
    ''' Seeds the CRC, folds in every read-back OTP byte after the header address, and stores the
    ''' result as the header value in RegVal2DOTP. The header must be read first for this to work.
    ''' </summary>
    Public Sub CRCCALC()
        Dim THE_REG_BUFFER(0 To OTPADDRESSSTOP) As Byte
        Dim crc As String
        Dim INDEX As Integer
        For INDEX = 0 To OTPADDRESSSTART
            THE_REG_BUFFER(INDEX) = &H0
        Next

        THE_REG_BUFFER(OTPADDRESSSTART + 1) = &HF3
        THE_REG_BUFFER(OTPADDRESSSTART + 2) = &H40
        THE_REG_BUFFER(OTPADDRESSSTART + 3) = &H91
        THE_REG_BUFFER(OTPADDRESSSTART + 4) = &HC4
        THE_REG_BUFFER(OTPADDRESSSTART + 5) = &H8A
        THE_REG_BUFFER(OTPADDRESSSTART + 6) = &HBD
        THE_REG_BUFFER(OTPADDRESSSTART + 7) = &HFF
        THE_REG_BUFFER(OTPADDRESSSTART + 8) = &HE9
        THE_REG_BUFFER(OTPADDRESSSTART + 9) = &H51
        THE_REG_BUFFER(OTPADDRESSSTART + 10) = &H30
        THE_REG_BUFFER(OTPADDRESSSTART + 11) = &H6E
        THE_REG_BUFFER(OTPADDRESSSTART + 12) = &HC6
        THE_REG_BUFFER(OTPADDRESSSTART + 13) = &HBE
        THE_REG_BUFFER(OTPADDRESSSTART + 14) = &H63
        THE_REG_BUFFER(OTPADDRESSSTART + 15) = &HB4
        crc = ToBinary(&H7F, 0, 7)
        ' The fold runs in address order, so the same bytes in a different order give a different
        ' CRC.
        For INDEX = OTPADDRESSSTART + 1 To OTPADDRESSSTOP
            crc = nextCRC7_D8(ToBinary(RegVal2DOTPREAD(INDEX, 0), 0, 8), crc)
        Next
        ' A leading "1" makes the stored value an 8-bit number with its top bit set. For example,
        ' "0000101" becomes "10000101" = 133.
        crc = "1" & crc

        RegVal2DOTP(OTPADDRESSSTART, 0) = Bin_To_Dec(crc)
    End Sub
#Region "BURN"
    ''' <summary>
    ''' After confirmation, reads all OTP, computes the CRC for the header address only, refuses to
    ''' continue if any bit is already 1 on the device but 0 in the new value, burns the header, and
    ''' reads everything back.
    ''' </summary>
    Private Sub WRITEOTPCRC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles WRITEOTPCRC.Click
        Dim CRCmsg As String = "CRC will be written. Read ALL OTP routine will be automatically called. " & "You may discontinue programming CRC to burn other bits" & vbCrLf & "Click <Yes> to continue with CRC-OTP" & vbCrLf & "Click <No> to program other bits"
        Dim CRCwrite As UInt16 = CALLISILINPUTBOX(CRCmsg)
        If CRCwrite = 1 Then
            LBLREGBITENABLE()
            Call OTPFORMSHOW()
            If status = 0 Then
                FROMOTPWRITEMETHOD = True
                ' The read must come before CRCCALC, because the CRC is computed from
                ' RegVal2DOTPREAD.
                READALLOTP_Click(READALLOTP, System.EventArgs.Empty)
                Dim index As Byte
                Dim y As Integer
                ' Only the header address is handled, and every other index jumps straight to
                ' Next.
                For index = OTPADDRESSSTART To OTPADDRESSSTOP
                    If index <> OTPADDRESSSTART Then
                        GoTo 100
                    End If
                    Call CRCCALC()
                    For y = 0 To 7
                        ' For example, a new value 0x85 with a read value of 0x02 aborts, because
                        ' bit 1 is 0 in the new value and 1 on the device.
                        If ToBinary(RegVal2DOTP(index, 0), y, 1) = "0" And ToBinary(RegVal2DOTPREAD(index, 0), y, 1) = "1" Then
                            CALLISILMSGBOX("CRC OTP HEADER is already burnt at respective bit place and NEW CRC cannot be calculated for the configuration")
                            Exit Sub
                        End If
                    Next
                    WRITEOTP_OTP_RW_CMD(index - 16)
100:            Next
                ' The read-back refreshes the shown values after the burn, and FROMOTPWRITEMETHOD
                ' is cleared only on this path.
                READALLOTP_Click(READALLOTP, System.EventArgs.Empty)
                FROMOTPWRITEMETHOD = False
            Else
                MsgBox("Write CRC not completed.")
            End If
        Else
        End If

    End Sub
    ''' <summary>
    ''' After confirmation, burns every OTP address except the header, stops at the first failed
    ''' write, then reads all OTP back and reports success.
    ''' </summary>
    Private Sub WRITEALLOTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles WRITEALLOTP.Click
        Dim BRNMSG As String = "Ensure that the power is recycled and VIN set to 5V. Read All the OTPs before Writing " & vbCrLf & "Click <Yes> to continue with OTP" & vbCrLf & "Click <No> to recycle power"
        Dim OTPRECYCLE As UInt16 = CALLISILINPUTBOX(BRNMSG)
        If OTPRECYCLE = 1 Then
            LBLREGBITENABLE()
            Call OTPFORMSHOW()
            If status = 0 Then
                FROMOTPWRITEMETHOD = True
                Dim index As Integer
                ' The loop counter is a Byte, so OTPADDRESSSTART through OTPADDRESSSTOP must fit
                ' in 0 to 255.
                Dim index1 As Byte
                If variant_9122B = 1 Or variant_9116B = 1 Then
                    index = OTPADDRESSSTART + 5
                    ' Or &H10 sets bit 4 and leaves the other bits of that address unchanged.
                    RegVal2DOTP(index, 0) = RegVal2DOTP(index, 0) Or &H10
                Else

                End If
100:            For index1 = OTPADDRESSSTART To OTPADDRESSSTOP
                    ' The header address is skipped here, and its CRC is burned by
                    ' WRITEOTPCRC_Click.
                    If index1 = OTPADDRESSSTART Then
                        GoTo 1000
                    End If
                    WRITEOTP_OTP_RW_CMD(index1 - 16)
                    ' OTPPGMSUCCESSFUL is set by the write routine and checked after each address.
                    If OTPPGMSUCCESSFUL = True Then
                        GoTo 1000
                    ElseIf OTPPGMSUCCESSFUL = False Then
                        MsgBox("Write All not completed.")
                        Exit Sub
                    End If
1000:           Next
                READALLOTP_Click(READALLOTP, System.EventArgs.Empty)
                ' The success flag is cleared after the message, so the next run starts from
                ' False.
                If OTPPGMSUCCESSFUL = True Then
                    MessageBox.Show("OTP successful")
                    OTPPGMSUCCESSFUL = False
                End If
                FROMOTPWRITEMETHOD = False
            Else
                MsgBox("Write All not completed.")
            End If
        Else
            Exit Sub
        End If
    End Sub
#End Region


End Class
