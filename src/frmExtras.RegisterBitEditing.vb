Imports System.Text.RegularExpressions

Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click ' file open
        Dim MyReader As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Dim cFileOpen As New OpenFileDialog()
        Dim old_title As String = Me.Text
        Dim dataline As String()
        Dim i, j, iTempVal, iRegAddrHex As Integer
        Dim RegAddrString, thisString As String

        With cFileOpen ' called for the FileOpen menu item
            .Title = "Select File to Open"
            .RestoreDirectory = True
            .Filter = "Plain Text (*.txt)|*.txt"
            'set filename
            .FileName = "ISL" & frmMain.convertervariant1.SelectedItem.ToString & "_DATASET_1.txt"
            Try
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    MyReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(.FileName)
                    If Not MyReader Is Nothing Then
                        preventInputPause = True
                        Me.Text = "Processing " & .FileName
                        Sleep(750)
                        'Process file
                        MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.FixedWidth
                        ' Each line holds one register as two hex digits, or in two-byte mode as
                        ' MSB and LSB in two 2-digit fields. The line number is the row in
                        ' RegVal2D.
                        If TwoByteWrite Then MyReader.FieldWidths = New Integer() {2, 2}
                        If Not TwoByteWrite Then MyReader.FieldWidths = New Integer() {2}
                        i = 0
                        While Not MyReader.EndOfData
                            Try
                                dataline = MyReader.ReadFields()
                                For j = 0 To UBound(dataline, 1)
                                    dataline(j) = dataline(j).Trim().ToUpper()
                                    ' Only malformed lines are skipped. A field that is not hex
                                    ' throws a different exception, which ends the whole load in
                                    ' the outer handler.
                                    RegVal2D(i, j) = Convert.ToByte(dataline(j), 16)
                                Next
                                i = i + 1
                            Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                                MsgBox(ex.Message & " The line will be skipped.")
                                ' A skipped line still advances i, so the lines after it keep
                                ' their rows.
                                i = i + 1
                            End Try
                        End While
                        RegAddrString = ""
                        thisString = ""
                        iTempVal = 0
                        For k As Integer = 0 To TestRegCount - 1
                            ' Controls are found by name: RegBox, txtUpDnRegLSBn and
                            ' txtUpDnRegMSBn followed by the register number.
                            Dim boxText As String = CType(getControlFromName(Me, "RegBox" & k), GroupBox).Text
                            Dim boxStrings As String() = Regex.Split(boxText, "::")
                            ' The group box title is split on "::" and the part after it is read
                            ' as hex, so "X::1F" points at row 31.
                            iRegAddrHex = Val("&H" & boxStrings(1))
                            If Not TwoByteWrite Then
                                ' One-byte files fill column 0 only. Two-byte files hold the MSB
                                ' in column 0 and the LSB in column 1.
                                CType(getControlFromName(Me, "txtUpDnRegLSBn" & k), NumericUpDown).Value = RegVal2D(iRegAddrHex, 0)
                            Else
                                ' The MSB box's handler stores into column 1, so the LSB is taken first.
                                iTempVal = RegVal2D(iRegAddrHex, 1)
                                CType(getControlFromName(Me, "txtUpDnRegMSBn" & k), NumericUpDown).Value = RegVal2D(iRegAddrHex, 0)
                                CType(getControlFromName(Me, "txtUpDnRegLSBn" & k), NumericUpDown).Value = iTempVal
                            End If
                        Next
                        MyReader.Close()
                        Me.Text = old_title
                        preventInputPause = False
                        GC.Collect()
                        GC.WaitForPendingFinalizers()
                        GC.Collect()
                        GC.WaitForPendingFinalizers()
                    End If
                    'file is processed
                End If
            Catch ex As Exception
                MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
                If MyReader IsNot Nothing Then MyReader.Close()
                Me.Text = old_title
                preventInputPause = False
            End Try
        End With
    End Sub
    Private Sub txtUpDnRegMSBn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'update TEST_REGn bits when txtUpDnRegMSBn strinig changes
        ' this event applies to the UpDnRegMSBn control array
        ' which is used to display the value that will be written into the test
        ' registers (when writing). The value is changed
        ' via the txtUpDnRegLSBn ctrl array since only LSB values are
        ' declared.
        Dim indxCtrlArray, ThisVal As Integer
        Dim theString As String
        Dim theseStrings As String()
        Dim thisRegVal As Byte
        Dim j As Byte

        indxCtrlArray = getControlIndex(CType(sender, NumericUpDown)) ' get calling control array index
        ' While preventChk is True, chkRegBit_CheckedChanged does nothing, so setting the boxes
        ' here does not write back into the up/down controls.
        preventChk = True

        theString = CType(getControlFromName(Me, "RegBox" & indxCtrlArray), GroupBox).Text

        theseStrings = Regex.Split(theString, "::")

        ThisVal = Val("&H" & theseStrings(1))

        thisRegVal = Val(CType(getControlFromName(Me, "txtUpDnRegMSBn" & indxCtrlArray), NumericUpDown).Value)
        RegVal2D(ThisVal, 1) = thisRegVal

        ' Covers bits 8 to TestRegSize - 1. For register 2 with TestRegSize 16, j runs 0 to 7 over
        ' chkRegBit208 to chkRegBit215.
        For j = 0 To (TestRegSize - 1) - (8)

            CType(getControlFromName(Me, "chkRegBit" & (indxCtrlArray * 100 + j + 8)), CheckBox).CheckState = thisRegVal Mod 2

            thisRegVal = thisRegVal - CType(getControlFromName(Me, "chkRegBit" & (indxCtrlArray * 100 + j + 8)), CheckBox).CheckState
            ' "/" yields a Double, and storing it in a Byte rounds it. Subtracting the low bit
            ' first keeps the value even, so the halving is exact. For example, 13 gives bit 1,
            ' then 12, then 6.
            thisRegVal = (thisRegVal / 2)
        Next
        preventChk = False
    End Sub
    Private Sub txtUpDnRegLSBn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'update TEST_REGn test bits when txtUpDnRegLSBn strinig changes
        ' this event applies to the txtUpDnRegLSBn control array
        ' which is used to display the value that will be written into the test
        ' registers (when writing). The value is changed
        ' via the txtUpDnRegLSBn ctrl array since only LSB values are
        ' declared.
        'the value representing the bit settings is stored in the appropriate 
        'row of the 2d array RegVal2D
        Dim indxCtrlArray, ThisVal As Integer
        Dim theString As String
        Dim theseStrings As String()
        Dim TestRegVal, ThisRegVal As Byte
        Dim j As Byte
        indxCtrlArray = getControlIndex(CType(sender, NumericUpDown)) ' get calling control array index
        preventChk = True
        theString = CType(getControlFromName(Me, "RegBox" & indxCtrlArray), GroupBox).Text
        theseStrings = Regex.Split(theString, "::")
        ThisVal = Val("&H" & theseStrings(1))

        TestRegVal = Val(CType(getControlFromName(Me, "txtUpDnRegLSBn" & indxCtrlArray), NumericUpDown).Value)
        RegVal2D(ThisVal, 0) = TestRegVal
        ThisRegVal = TestRegVal
        For j = 0 To 7
            CType(getControlFromName(Me, "chkRegBit" & (indxCtrlArray * 100 + j)), CheckBox).CheckState = ThisRegVal Mod 2
            ThisRegVal = ThisRegVal - CType(getControlFromName(Me, "chkRegBit" & (indxCtrlArray * 100 + j)), CheckBox).CheckState
            ThisRegVal = (ThisRegVal / 2)
        Next

        preventChk = False


    End Sub
    Private Sub chkRegBit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'takes action when a register bit is changed
        ' the value that is displayed is updated

        Dim j, indxA As Integer
        Dim LsbVal, MsbVal As Byte
        indxA = getControlIndex(CType(sender, CheckBox)) ' get calling control array index
        MsbVal = 0 ' initialize
        LsbVal = 0 ' initialize
        ' Check box indexes are register * 100 + bit. Dividing with "/" and rounding into a Byte
        ' gives back the register only while bit numbers stay below 50. For example, 215 / 100 =
        ' 2.15 gives 2.
        Dim ThisControlArray As Byte = indxA / 100 ' get register number from index
        If preventChk = False Then
            preventInputPause = True
            For j = 0 To 7 'get contents of LSB byte
                ' Arithmetic binds before "&", so the name is "chkRegBit" followed by 100 *
                ' register + j. For example, register 1 bit 3 is "chkRegBit103".
                LsbVal = LsbVal + CType(getControlFromName(Me, "chkRegBit" & 100 * ThisControlArray + j), CheckBox).CheckState * (2 ^ j)
            Next
            If (TwoByteWrite) Then
                'get contents of MSB byte
                For j = 0 To (TestRegSize - 1) - (8)
                    MsbVal = MsbVal + CType(getControlFromName(Me, "chkRegBit" & 100 * ThisControlArray + j + 8), CheckBox).CheckState * (2 ^ j) 'OVFREG
                Next
            End If
            'update the display
            If (TwoByteWrite) Then CType(getControlFromName(Me, "txtUpDnRegMSBn" & ThisControlArray), NumericUpDown).Value = MsbVal
            CType(getControlFromName(Me, "txtUpDnRegLSBn" & ThisControlArray), NumericUpDown).Value = LsbVal

        Else 'prevent execuition of code related to generating a change in the controls
            'because the value was changed prog mmatically
        End If
        preventInputPause = False
    End Sub
    Private Sub lblRegBit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim indxB As Integer
        Dim LsbVal, MsbVal As Byte
        Dim ThisControlArray, ThisIndex As Byte
        indxB = getControlIndex(CType(sender, Label))

        Call OTPFORMSHOW()

        LsbVal = 0 ' initialize
        MsbVal = 0 ' initialize
        ' This is the same split as in chkRegBit_CheckedChanged: 305 gives register 3 and bit 5.
        ThisControlArray = indxB / 100 ' get register number from index
        ThisIndex = indxB Mod 100
        ' Only registers in the OTP range react. Bits already read back as 1 stay fixed and are
        ' shown blue. Other bits toggle the pending OTP value, red when set and black when clear.
        If (ThisControlArray) >= OTPADDRESSSTART And ThisControlArray <= OTPADDRESSSTOP Then 'allow toggle of bits on OTP reg
            If ToBinary(RegVal2DOTPREAD(ThisControlArray, 0), ThisIndex, 1) = "0" Then
                CType(getControlFromName(Me, "lblRegBit" & indxB), Label).Enabled = True
                If ToBinary(RegVal2DOTP(ThisControlArray, 0), ThisIndex, 1) = "0" Then
                    RegVal2DOTP(ThisControlArray, 0) = RegVal2DOTP(ThisControlArray, 0) Or ((2 ^ ThisIndex))
                    CType(getControlFromName(Me, "lblRegBit" & indxB), Label).ForeColor = Color.Red
                ElseIf ToBinary(RegVal2DOTP(ThisControlArray, 0), ThisIndex, 1) = "1" Then
                    ' 256 - (2^i + 1) equals 255 - 2^i, a mask that clears only bit i. For bit 3
                    ' it is 256 - 9 = 247 (&HF7).
                    RegVal2DOTP(ThisControlArray, 0) = RegVal2DOTP(ThisControlArray, 0) And (256 - ((2 ^ ThisIndex) + 1))
                    CType(getControlFromName(Me, "lblRegBit" & indxB), Label).ForeColor = Color.Black
                End If
            ElseIf ToBinary(RegVal2DOTPREAD(ThisControlArray, 0), ThisIndex, 1) = "1" Then
                CType(getControlFromName(Me, "lblRegBit" & indxB), Label).ForeColor = Color.Blue
            Else
            End If
            preventInputPause = False
            frmOTPReg.OTPLABELUPDATE(ThisControlArray, ThisIndex)
        Else
        End If
    End Sub
    Private Sub btnSetRegn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'sets all bits for this testreg when clciked
        Dim i As Byte
        Dim indxCtrlArray As Integer
        indxCtrlArray = getControlIndex(CType(sender, Button)) ' get calling control array index
        ' This sets bits 0 to TestRegSize - 1. Bit 14 is set separately below when UseB14 is on.
        For i = 0 To TestRegSize - 1
            CType(getControlFromName(Me, "chkRegBit" & (100 * indxCtrlArray) + i), CheckBox).CheckState = CheckState.Checked ' set 
        Next
        If (UseB14) Then CType(getControlFromName(Me, "chkRegBit" & (100 * indxCtrlArray) + 14), CheckBox).CheckState = CheckState.Checked
    End Sub
    Private Sub btnClearRegn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'clears all bits for this testreg when clicked
        Dim i As Byte
        Dim indxCtrlArray As Integer
        indxCtrlArray = getControlIndex(CType(sender, Button))
        For i = 0 To TestRegSize - 1
            CType(getControlFromName(Me, "chkRegBit" & (100 * indxCtrlArray) + i), CheckBox).CheckState = CheckState.Unchecked ' clear 
        Next
        If (UseB14) Then CType(getControlFromName(Me, "chkRegBit" & (100 * indxCtrlArray) + 14), CheckBox).CheckState = CheckState.Unchecked
    End Sub
    Private Sub btnWriteTestRegn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'writes test register based on control array index passed via the "tag" property
        Dim indxCtrlArray As Integer
        Dim thisaddr As Integer
        Dim thisLSBByte, thisMSBbyte As Byte
        Dim EEwrite, IgnoreNack As Boolean
        Dim DataByte(0) As Integer
        Dim RegAddr(0) As Integer
        Try

            indxCtrlArray = getControlIndex(CType(sender, Button)) ' get calling control array index
            If Not TwoByteWrite Then 'mod15
                EEwrite = False
            Else
                ' In two-byte mode, bit 14 of this register's check boxes selects the EEPROM
                ' write. WriteRegEE ORs it into the MSB as the management bit.
                If CType(getControlFromName(Me, "chkRegBit" & (100 * indxCtrlArray) + 14), CheckBox).CheckState = CheckState.Checked Then
                    EEwrite = True
                Else
                    EEwrite = False
                End If
            End If
            IgnoreNack = False

            Dim thisString = CType(getControlFromName(Me, "RegBox" & indxCtrlArray), GroupBox).Text
            Dim theseStrings As String() = Regex.Split(thisString, "::")
            Dim regBoxAddr As Integer = Val("&H" & theseStrings(1))
            ' The page (address \ 256) must match the IO_PAGE selection, and only the low byte is
            ' sent. For example, &H1A3 is page 1, register &HA3.
            Dim IOPage As Integer = regBoxAddr \ 256
            If isPMIC AndAlso IOPage <> cboIOPAGE.SelectedIndex Then
                MsgBox("IO_PAGE mismatch, check the selection")
                Exit Sub
            ElseIf isPMIC AndAlso IOPage = cboIOPAGE.SelectedIndex Then 'strip manageent byte
                thisaddr = regBoxAddr And &HFF
            Else
                thisaddr = regBoxAddr
            End If

            If Not TwoByteWrite Then
                thisMSBbyte = 0 '
                thisLSBByte = Val(CType(getControlFromName(Me, "txtUpDnRegLSBn" & indxCtrlArray), NumericUpDown).Value) 'get LSB
            Else
                thisMSBbyte = Val(CType(getControlFromName(Me, "txtUpDnRegMSBn" & indxCtrlArray), NumericUpDown).Value) ' get MSB
                thisLSBByte = Val(CType(getControlFromName(Me, "txtUpDnRegLSBn" & indxCtrlArray), NumericUpDown).Value) 'get LSB
            End If

            If frmMain.cboInterfaceSel.SelectedIndex > 0 Then
                DataByte(0) = thisMSBbyte
                RegAddr(0) = thisLSBByte
                If frmMain.cboInterfaceSel.SelectedIndex = 1 Then

                End If

            Else
                'using the I2C protocol
                WriteRegEE(thisaddr, thisMSBbyte, thisLSBByte, TwoByteWrite, UseB14, EEwrite, IgnoreNack) '  
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    Private Sub btnWriteBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'button click routine to write test reg
        Dim regval, wordMSB, wordLSB As Byte
        Dim EEwrite, IgnoreNack As Boolean
        Dim indxCtrlArray As Integer
        regval = &HFF 'mandatory for "normal unlock"
        indxCtrlArray = getControlIndex(CType(sender, Button)) ' get calling control array index
        If indxCtrlArray = 0 Then
            wordMSB = 0
            wordLSB = &H40
        Else 'indexctrlarray <> 0 then
            wordMSB = 0
            wordLSB = &H40
        End If

        EEwrite = False
        IgnoreNack = False
        Call WriteRegEE(regval, wordMSB, wordLSB, TwoByteWrite, UseB14, EEwrite, IgnoreNack) '
    End Sub
    Private Sub WriteRegEE(ByVal regVal As Integer, ByVal wordMSB As Integer, ByVal wordLSB As Integer, ByVal WriteTwoByte As Boolean,
                             ByVal UseBit14 As Boolean, Optional ByVal EEwrite As Boolean = False, Optional ByVal IgnoreNack As Boolean = False)
        Try


            Dim thisaddr, SlaveAddr8, mgmtbyte As Byte ' 
            Dim NumAddrBytes, NumBytes As Byte
            Dim RegAddr() As Integer
            Dim DataVal() As Integer
            If Not UseBit14 Then
                mgmtbyte = 0 'no management bit
            Else ' write Tw byte, bit 14 set
                ' &H40 in the MSB is bit 14 of the 16-bit word (&H4000). With UseBit14 set but
                ' EEwrite clear, mgmtbyte keeps its default of 0.
                If EEwrite Then mgmtbyte = &H40 'EEPROMwrite cmd
            End If
            thisaddr = I2Ctestaddress
            ' Shifting the 7-bit address left one place leaves the read/write bit at 0 for a
            ' write, so &H5A becomes &HB4. An address above 127 would overflow the Byte.
            SlaveAddr8 = ((thisaddr * 2) Or 0)
            NumAddrBytes = 1
            ReDim RegAddr(NumAddrBytes - 1)
            RegAddr(0) = (regVal And 255)
            If Not WriteTwoByte Then
                NumBytes = 1
            Else
                NumBytes = 2
            End If
            ' ReDim takes an upper bound, so DataVal has one more element than the NumBytes data
            ' bytes passed to the adapter.
            ReDim DataVal(NumBytes)
            If Not WriteTwoByte Then
                DataVal(0) = wordLSB
            Else
                DataVal(0) = wordMSB Or mgmtbyte
                DataVal(1) = wordLSB
            End If
            status = HID.isilhid_writeI2C(SlaveAddr8, NumBytes, NumAddrBytes, DataVal, RegAddr, False)
            If WriteTwoByte Then
                ' The log shows MSB * 256 + LSB with the management bit included, so &H40 and &H12
                ' log as &H4012.
                listboxobject.setvalues(status, regVal, (DataVal(0) * 256) + DataVal(1), 0, SPIaddress, thisaddr, frmMain.cboInterfaceSel.SelectedIndex)
            ElseIf Not WriteTwoByte Then
                listboxobject.setvalues(status, regVal, DataVal(0), 0, SPIaddress, thisaddr, frmMain.cboInterfaceSel.SelectedIndex)
            End If
            ' Status 0 passes, and status 1 passes only when IgnoreNack is set. Any other status
            ' is handled and skips the delay after the write.
            If status = 0 Then
            ElseIf IgnoreNack AndAlso status = 1 Then
            Else
                HandleStatus() 'take corrective action if there is an error
                Exit Sub
            End If
            ' EEPROM writes wait myEEdelay and all other writes wait myWRdelay before returning.
            If EEwrite Then
                Sleep(myEEdelay)
            Else
                Sleep(myWRdelay)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    Private Sub btnReadTestRegn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'reads test register based on control array index passed via the "tag" property
        Dim indxCtrlArray As Integer
        Dim thisaddr As Integer
        '
        Dim DataByte() As Byte
        ' 
        Try


            indxCtrlArray = getControlIndex(CType(sender, Button)) ' get calling control array index
            Dim thisString = CType(getControlFromName(Me, "RegBox" & indxCtrlArray), GroupBox).Text
            Dim theseStrings As String() = Regex.Split(thisString, "::")
            Dim regBoxAddr As Integer = Val("&H" & theseStrings(1))
            Dim IOPage As Integer = regBoxAddr \ 256
            If isPMIC AndAlso IOPage <> cboIOPAGE.SelectedIndex Then
                MsgBox("IO_PAGE mismatch, check the selection")
                Exit Sub
            ElseIf isPMIC AndAlso IOPage = cboIOPAGE.SelectedIndex Then 'strip manageent byte
                thisaddr = regBoxAddr And &HFF
            Else
                thisaddr = regBoxAddr
            End If

            If frmMain.cboInterfaceSel.SelectedIndex > 0 Then

            Else
                'using the I2C protocol
                DataByte = ReadReg(thisaddr, TwoByteWrite) ' 
                'update the value that's displayed in the appropriate control
            End If
            If Not TwoByteWrite Then 'mod15
                CType(getControlFromName(Me, "txtUpDnRegLSBn" & indxCtrlArray), NumericUpDown).Value = DataByte(0) 'get LSB
            Else
                ' Only the TestRegSize - 8 MSB bits are kept, so bit 14 and any higher bits are
                ' dropped. For TestRegSize 12 the mask is &H0F. CByte needs TestRegSize between 8
                ' and 16.
                CType(getControlFromName(Me, "txtUpDnRegMSBn" & indxCtrlArray), NumericUpDown).Value = DataByte(0) And CByte((2 ^ (TestRegSize - 8)) - 1) ' get MSB
                CType(getControlFromName(Me, "txtUpDnRegLSBn" & indxCtrlArray), NumericUpDown).Value = DataByte(1) 'get LSB
            End If
            ' Clearing bit 14 after a read makes the next write of this register a plain write
            ' unless the box is checked again.
            If UseB14 Then CType(getControlFromName(Me, "chkRegBit" & (100 * indxCtrlArray) + 14), CheckBox).CheckState = CheckState.Unchecked

            Array.Clear(DataByte, 0, DataByte.Length)

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the bytes read, MSB first in two-byte mode. After a failed transfer it logs 65535 in
    ''' place of a value and returns zeros of the requested length.
    ''' </summary>
    Private Function ReadReg(ByVal regVal As Integer, ByVal WriteTwoByte As Boolean)
        Try

            Dim thisaddr, SlaveAddr8 As Byte ' 
            Dim NumAddrBytes, NumBytes As Byte
            Dim RegAddr() As Integer
            Dim DataVal() As Integer
            Dim ReadValues(1) As Byte

            thisaddr = I2Ctestaddress
            SlaveAddr8 = ((thisaddr * 2) Or 0)
            NumAddrBytes = 1
            ReDim RegAddr(NumAddrBytes - 1)
            RegAddr(0) = regVal And 255

            If Not WriteTwoByte Then
                NumBytes = 1 ' Then
            Else
                NumBytes = 2
            End If
            ReDim DataVal(NumBytes)
            Dim ReadVal(NumBytes - 1) As Byte
            status = HID.isilhid_readI2C(SlaveAddr8, NumBytes, NumAddrBytes, DataVal, RegAddr, False)
            If status = 0 Then
            Else
                listboxobject.setvalues(status, regVal, 65535, 1, SPIaddress, thisaddr, frmMain.cboInterfaceSel.SelectedIndex)
                HandleStatus() 'take corrective action if there is an error
                ReadVal(0) = &H0
                Return (ReadVal) 'terminate the sub
            End If
            If Not WriteTwoByte Then
                ReadVal(0) = DataVal(0)
                listboxobject.setvalues(status, regVal, DataVal(0), 1, SPIaddress, thisaddr, frmMain.cboInterfaceSel.SelectedIndex)
            Else
                ReadVal(0) = DataVal(0)
                ReadVal(1) = DataVal(1)
                listboxobject.setvalues(status, regVal, (DataVal(0) * 256) + DataVal(1), 1, SPIaddress, thisaddr, frmMain.cboInterfaceSel.SelectedIndex)
            End If
            Return (ReadVal) 'this is the return command of this sub
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
            Return (0)
        End Try
    End Function
    Private Sub chkTestWord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'takes action when a register bit is changed
        ' the value that is displayed is updated

        Dim j, indxA As Integer
        Dim LsbVal, MsbVal As Byte
        indxA = getControlIndex(CType(sender, CheckBox)) ' get calling control array index
        If preventChk = False Then
            preventInputPause = True
            MsbVal = 0 ' initialize
            LsbVal = 0 ' initialize
            For j = 0 To 7 'get contents of LSB byte
                LsbVal = LsbVal + CType(getControlFromName(Me, "chkTestWord" & j), CheckBox).CheckState * (2 ^ j)
            Next
            'get contents of MSB byte <--- assume testword1 is 8 bits long
            For j = 0 To 7
                ' "j + 8" is added before concatenation, so the MSB bits come from chkTestWord8 to
                ' chkTestWord15.
                MsbVal = MsbVal + CType(getControlFromName(Me, "chkTestWord" & j + 8), CheckBox).CheckState * (2 ^ j) 'OVFREG
            Next
            'update the display
            txtUpDnManualMSB.Value = CInt(MsbVal)
            txtUpDnManualLSB.Value = CInt(LsbVal)
        Else 'prevent execuition of code related to generating a change in the controls
            'because the value was changed prog mmatically
        End If
        preventInputPause = False
    End Sub
    Private Sub txtManAddr_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtManAddr.TextChanged
        ' The pause is skipped while preventInputPause is set, as it is during file loading.
        If Not preventInputPause Then Pause(800)
        If numberIsNotValid("&H" & txtManAddr.Text) Then
            txtManAddr.Text = hexpad(0, 8)
        End If
        ' This keeps the I2C address within 0 to 127, so thisAddr * 2 in btnWriteWord_Click still
        ' fits in a Byte.
        If Val("&H" & txtManAddr.Text) > 127 Then
            txtManAddr.Text = hexpad(127, 8)
        End If
        If Val("&H" & txtManAddr.Text) < 0 Then
            txtManAddr.Text = hexpad(0, 8)
        End If
    End Sub
    Private Sub chkUseWPmode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUseWPmode.CheckedChanged
        If chkUseWPmode.Checked = False Then
            txtManAddr.Visible = True
            Label3.Visible = True
        Else
            txtManAddr.Visible = False
            Label3.Visible = False
        End If

    End Sub
    Private Sub btnWriteWord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWriteWord.Click
        Dim thisAddr, SlaveAddr8 As Byte
        Dim DataVal() As Integer
        Dim RegAddr() As Integer
        Dim NumAddrBytes, NumBytes As Byte
        If txtManAddr.Text <> "" Then
            thisAddr = Val("&H" & txtManAddr.Text)
        Else
            MsgBox("Enter a valid I2C address")
            Exit Sub
        End If
        SlaveAddr8 = (thisAddr * 2) Or 0
        NumAddrBytes = 1
        ReDim RegAddr(NumAddrBytes - 1)
        If txtUpDnManualAddr.Text = "" Then
            MsgBox("Please enter a valid register address")
            Exit Sub
        Else
            ' The register address is sent as entered, with no IO page stripping and no management
            ' bit.
            RegAddr(0) = CInt(txtUpDnManualAddr.Value) 'no mgmt bit
            If Not TwoByteWrite Then 'mod15
                NumBytes = 1
            Else '
                NumBytes = 2
            End If
            ReDim DataVal(NumBytes)
            If Not TwoByteWrite Then 'mod15
                DataVal(0) = CInt(txtUpDnManualLSB.Value)
            Else
                DataVal(0) = CInt(txtUpDnManualMSB.Value)
                DataVal(1) = CInt(txtUpDnManualLSB.Value)
            End If
            status = HID.isilhid_writeI2C(SlaveAddr8, NumBytes, NumAddrBytes, DataVal, RegAddr, False)
            If TwoByteWrite Then
                listboxobject.setvalues(status, RegAddr(0), (DataVal(0) * 256) + DataVal(1), 0, SPIaddress, thisAddr, frmMain.cboInterfaceSel.SelectedIndex)
            ElseIf Not TwoByteWrite Then
                listboxobject.setvalues(status, RegAddr(0), DataVal(0), 0, SPIaddress, thisAddr, frmMain.cboInterfaceSel.SelectedIndex)
            End If
            If status = 0 Then

            Else
                HandleStatus() 'take corrective action if there is an error
                Exit Sub
            End If
            ' The manual write always waits myEEdelay, whatever was written.
            Sleep(myEEdelay)
        End If
    End Sub
End Class
