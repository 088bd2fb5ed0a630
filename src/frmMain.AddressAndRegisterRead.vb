' Converts a VSET trackbar position into a displayed output voltage and register byte, and manages
' the I2C slave address and single-register reads for the main form. The address can come from the
' text box, the device combo or the bus scan in btnFindI2Caddr_Click. The bus scan selects the
' combo entry, and that combo's handler sets I2CaddrSel and I2Caddress. Reads, writes and the scan
' all go through I2Caddress, and each call leaves its result in the shared status field, which
' callers test right after the call. Register values that are read are handed to scanregisterread,
' and register values to be written come from RegVal2D.
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes the output voltage shown for the trackbar numbered Index and mirrors the position
    ''' into the decimal and hex boxes and into RegVal2D(17, 0). Slot 17 is used whatever Index is.
    ''' The curve depends on the variant flags. If no listed variant flag is set, or the position
    ''' falls in no range, only the trackbar minimum changes.
    ''' </summary>
    Public Sub vsetscrollbarreg11set(ByVal Index As Byte)


        ' Done first, so every range test below can rely on the trackbar never reporting a
        ' position under VSETdecmin.
        CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Minimum = modGeneric.VSETdecmin 'set mininumm to absolute min.


        'UPDATE VOUT TB
        Dim VoutStepSize As Double = 0.1 'default 0.1
        ' Offset subtracted from the position in the linear regions. Each variant branch sets its
        ' own value before it is used.
        Dim VoutVset5d As Double = 5 'do not change for this part of scalar
        ' Volts added per trackbar count in the linear regions.
        Dim VoutStepUp As Double = 0.025 'default to 25mV

        ' The finer 5 mV step is chosen here, so it also applies to any later branch that reaches
        ' the linear formula while variant_9123B is 1.
        If variant_9123B = 1 Then VoutStepUp = 0.005 '5mV step


        ' A set variant_9123 flag takes priority, so the 9122/9116 branch is reached only when
        ' variant_9123 is 0.
        If variant_9123 = 1 Then  'handle 9123 first
            ' The B part uses a 20 mV floor, a 5 mV slope and an upper cap of 1.18.
            If variant_9123 = 1 AndAlso variant_9123B = 1 Then 'handle 9123B
                ' Positions from VSETdecmin up to 4 show a fixed 0.02 V. Each region repeats the
                ' same three box updates and the byte store, so a change to one region must be
                ' copied to the others.
                If (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= 4 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= modGeneric.VSETdecmin Then 'check for boundary 20mV +/- part of the curve
                    VoutStepSize = 0.02 'set vout to fixed value of 20mV
                    CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                    CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                    ' Hex() is given the decimal text written just above, so it converts the
                    ' trackbar value. For example, position 100 gives "0x64".
                    CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                    ' The Byte conversion needs the trackbar value to lie between 0 and 255. A
                    ' larger VSETdecmax would raise an overflow here.
                    RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte)
                ElseIf (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= 5 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= 235 Then 'handle main negative region of the curve
                    VoutVset5d = 5
                    VoutStepSize = 0.025 'reste to default before processing
                    ' Linear region. Position 100 gives 0.025 + 0.005 × |100 − 5| = 0.5 V, and
                    ' position 235 gives 1.175 V, just under the fixed 1.18 shown from 236 up.
                    VoutStepSize += VoutStepUp * Math.Abs((CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value) - VoutVset5d)
                    CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                    CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                    CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                    RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte) 'written this way for proper syntax calling multi dimemsional array
                ElseIf (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= 236 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= modGeneric.VSETdecmax Then 'handle boudary on the upper end
                    VoutStepSize = 1.18 'set boundary static
                    CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                    CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                    CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                    RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte)
                End If
            Else 'else there is 9123 but it is not 9123B
                ' In the 9123 part without the B flag, the lowest positions show a fixed 0.1 V.
                If (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= 4 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= modGeneric.VSETdecmin Then 'this covers the boundary condition.
                    VoutStepSize = 0.1 'set vout to fixed value
                    CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                    CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                    CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                    RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte) 'written this way for proper syntax calling multi dimemsional array
                ElseIf (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= 5 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= 215 Then 'This is inclusive.
                    VoutVset5d = 5 'Do not change this value!
                    ' Base of this line. Position 5 shows 0.125 V.
                    VoutStepSize = 0.125
                    ' Position 100 gives 0.125 + 0.025 × 95 = 2.5 V. Position 215 gives 0.125 +
                    ' 0.025 × 210 = 5.375 V, which equals the cap used from 216 up, so the display
                    ' does not jump at the boundary.
                    VoutStepSize += VoutStepUp * Math.Abs((CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value) - VoutVset5d)
                    CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                    CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                    CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                    RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte)
                ElseIf (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= 216 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= modGeneric.VSETdecmax Then 'handle boudary on the upper end
                    ' Fixed at the value the linear formula reaches at 215.
                    VoutStepSize = 5.375 'set boundary static
                    CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                    CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                    CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                    RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte)
                End If
            End If
        ElseIf variant_9123 = 0 AndAlso (variant_9122A = 1 Or variant_9122B = 1 Or variant_9116A = 1 Or variant_9116B = 1) Then 'else go to 9122
            ' Reached only when variant_9123 is 0 and at least one of the 9122A, 9122B, 9116A or
            ' 9116B flags is 1. Positions up to 72 all show 1.8 V.
            If (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= 72 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= modGeneric.VSETdecmin Then 'handles main negative region of the curve
                VoutStepSize = 1.8 'set boundary static
                CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte)
            ElseIf (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= 73 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= 215 Then 'handle positive areas
                ' The offset is 72 here, so the line starts where the flat 1.8 V region ends.
                VoutVset5d = 72
                VoutStepSize = 1.8 'reste to default before processing
                ' Position 73 gives 1.8 + 0.025 × 1 = 1.825 V, and 215 gives 1.8 + 0.025 × 143 =
                ' 5.375 V when the 25 mV step applies.
                VoutStepSize += VoutStepUp * Math.Abs((CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value) - VoutVset5d)
                CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte) 'written this way for proper syntax calling multi dimemsional array
            ElseIf (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value >= 216 And (CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar)).Value <= modGeneric.VSETdecmax Then 'handle boudary on the upper end
                ' The same cap as the 9123 path. It matches the 215 end of the line when the step
                ' is 25 mV.
                VoutStepSize = 5.375 'set boundary static
                CType(modSupport.getControlFromName(Me, "Reg14_19_VOUT_" & Index), System.Windows.Forms.TextBox).Text = CStr(VoutStepSize)
                CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text = CStr(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value)
                CType(modSupport.getControlFromName(Me, "vset_hex_" & Index), System.Windows.Forms.TextBox).Text = "0x" & Hex(CType(modSupport.getControlFromName(Me, "vset_dec_" & Index), System.Windows.Forms.TextBox).Text) 'update hex register value
                RegVal2D(17, 0) = CType(CType(modSupport.getControlFromName(Me, "Reg14_19_4_0_" & Index), System.Windows.Forms.TrackBar).Value, Byte)
            End If

        End If


    End Sub


    ''' <summary>
    ''' Reacts to a change of interface. It clears status and, for the first entry, prepares the
    ''' form for manual I2C addressing.
    ''' </summary>
    Private Sub cboInterfaceSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInterfaceSel.SelectedIndexChanged

        Dim tempstrengthSDA As Byte
        Dim tempstrengthSCL As Byte
        ' The SDA and SCL values are read into locals that the rest of this handler does not
        ' consult.
        HID.isilhid_getGPIOvalue(1, tempstrengthSDA, tempstrengthSCL)


        ' Cleared so that no error code left from an earlier operation is still pending after the
        ' interface changes.
        status = 0

        If cboInterfaceSel.SelectedIndex = 0 Then 'this is internal I2C POC
            SetRWtimeout_dll(1000) 'a lower value might cause I2C read error
            manualbox.Enabled = True
            Label13.Text = "7-bit I2C" & vbCrLf & "Address(Hex)"
            ' Puts a default 7-bit address of hex 40 into the address box. Assigning Text raises
            ' that box's TextChanged event if it is wired.
            txtManualI2Caddr.Text = "40"
        ElseIf cboInterfaceSel.SelectedIndex = 1 Then 'this is the internal I2C eYE
        End If
    End Sub
    ''' <summary>
    ''' Validates the typed 7-bit address and stores it in I2Caddress.
    ''' </summary>
    Private Sub txtI2Ctestaddrmainform_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtI2Ctestaddr1.TextChanged

        ' When preventInputPause is True, validation runs at once, which suits code that sets the
        ' text itself.
        If preventInputPause = True Then

        Else
            Pause(800) 'this is used to handle/absorb user inputs to a holding variable before being dumped into the control until typing pauses
        End If

        ' Non-numeric text is replaced by zero before the range checks, so the Convert below never
        ' sees invalid hex.
        If numberIsNotValid("&H" & txtI2Ctestaddr1.Text) Then txtI2Ctestaddr1.Text = hexpad(0, 8)
        ' Clamps to the 7-bit maximum. For example, "A0" is 160, which is above 127, so the box
        ' becomes 7F. Assigning Text raises TextChanged again, and the corrected text then passes
        ' every check, so the re-entry ends there.
        If Val("&H" & txtI2Ctestaddr1.Text) > &H7F Then txtI2Ctestaddr1.Text = hexpad(&H7F, 8)
        If Val("&H" & txtI2Ctestaddr1.Text) < 0 Then txtI2Ctestaddr1.Text = hexpad(0, 8)

        ' Parses the box as base 16. Every path above leaves text that is in range.
        I2Caddress = Convert.ToByte(txtI2Ctestaddr1.Text, 16)

    End Sub


    ''' <summary>
    ''' Takes the selected entry's hex address into I2CaddrSel and I2Caddress after saving the
    ''' previous address in I2CaddressSave. Only cboDeviceAddr0 changes state; a change on the other
    ''' combo does nothing.
    ''' </summary>
    Private Sub cboDeviceAddr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDeviceAddr0.SelectedIndexChanged, _
cboDeviceAddr1.SelectedIndexChanged


        Dim subcript As Integer = getControlIndex(CType(sender, System.Windows.Forms.ComboBox))
        Dim isValuefound As Boolean = False


        ' Saved before any check, so even a cleared selection overwrites I2CaddressSave with the
        ' current address.
        I2CaddressSave = I2Caddress
        If subcript = 0 Then
            ' A SelectedIndex of -1 means the selection was cleared. It leads to the prompt below
            ' and leaves the addresses unchanged.
            If cboDeviceAddr0.SelectedIndex = -1 Then
                isValuefound = False
            Else
                Dim str As String = cboDeviceAddr0.SelectedItem.ToString()
                Dim substr() As String

                ' The entry must contain "0x" followed by hex digits. For example, "0x45" splits
                ' into "" and "45", and Val("&H45") gives 69. An entry without "0x" has no second
                ' element, and indexing it fails.
                substr = Regex.Split(str, "0x")
                Dim value As Integer = CInt(Val("&H" + substr(1)))
                ' CByte needs the parsed value to be 255 or less.
                I2CaddrSel = CByte(value)
                I2Caddress = I2CaddrSel
                isValuefound = True
            End If
            If isValuefound = False Then MsgBox("Please Select a valid I2C device address")
        End If
    End Sub

    ''' <summary>
    ''' Writes register 30 from RegVal2D(30, 0) to the device at the current I2Caddress. On success
    ''' it adopts I2CaddrSel as both the current and the saved address. The btnWrite31 click reaches
    ''' this handler but writes nothing.
    ''' </summary>
    Private Sub btnWriteI2Caddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite30.Click, btnWrite31.Click

        Dim index As Integer = getControlIndex(CType(sender, System.Windows.Forms.Button))

        ' A one-element Integer array is used so the value is passed as an Integer and not cast to
        ' Byte.
        Dim I2Cdata2b(0) As Integer ' will be used to remove byte casing error when passing Registervalue to regeister now using bit fields in .Write_REG= because too many input variables.
        I2Cdata2b(0) = RegVal2D(index, 0) ' fecth the value for I2C

        If index = 30 Then
            ' The write sets status, which is tested right below.
            WriteI2C(I2Caddress, 0, 0, index, 0, I2Cdata2b(0), False, False, False, False, False, 0, 30, False, False)
            If status = 0 Then
                ' The new address is taken from the combo selection, so the device is addressed
                ' there afterwards.
                I2Caddress = I2CaddrSel
                I2CaddressSave = I2Caddress
                MsgBox("I2C Slave address changed to 0x" & hexpad(I2Caddress, 8))
            Else
                ' On failure, HandleStatus runs before the message, and I2Caddress and
                ' I2CaddressSave stay as they were.
                HandleStatus()
                MsgBox("I2C address was not changed")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Probes the 7-bit addresses 1 to 127 in order with a one-byte write of 0 to register 2 and
    ''' stops at the first address that returns status 0. Each attempt is logged through
    ''' listboxobject.setvalues, whether it succeeds or not.
    ''' </summary>
    Public Sub btnFindI2Caddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindI2Caddr.Click


        Dim I2Caddrequestdisplay As Byte
        Dim I2Caddrequest As Byte
        Dim numbyteswrite As Byte
        Dim numaddrbytes As Byte
        Dim data() As Integer
        Dim regaddr() As Integer

        ' The probe sends one register-address byte, 2, and one data byte, 0.
        numaddrbytes = 1
        ReDim regaddr(numaddrbytes - 1)
        regaddr(0) = 2

        numbyteswrite = 1
        ReDim data(numbyteswrite - 1)
        data(0) = 0

        Try
            ' Address 0 is skipped. The loop variable stays an Integer so that it can pass the
            ' last value, 127.
            For addrvalue As Integer = 1 To &H7F 'note the value of the address /2 must be a decimal number!
                I2Caddrequestdisplay = CByte(addrvalue)
                ' The 7-bit address is shifted left one place, and Or 0 keeps the read/write bit
                ' clear, which marks a write. For example, 0x40 becomes 0x80, and 127 becomes 254,
                ' which still fits in a Byte.
                I2Caddrequest = CByte(I2Caddrequestdisplay * 2 Or 0)

                ' The HID call's return value is stored straight into status, so after the loop
                ' status holds the result of the last probe.
                status = HID.isilhid_writeI2C(I2Caddrequest, numbyteswrite, numaddrbytes, data, regaddr, False)

                listboxobject.setvalues(CInt(status), regaddr(0), data(0), 0, SPIaddress, I2Caddrequestdisplay, cboInterfaceSel.SelectedIndex)


                If status = 0 Then
                    If chkbox_CheckICVariant.CheckState = CheckState.Checked Then
                        Dim temparray As Byte()
                        ' With variant checking enabled, register 2 of the responding device is
                        ' read and passed to scanregisterread before the address is selected.
                        temparray = CType(ReadI2C(CByte(addrvalue), 0, 2, False, 1, False, False, False), Byte())
                        Call scanregisterread(2, temparray, 2)

                        ' Setting the index raises cboDeviceAddr_SelectedIndexChanged, which fills
                        ' I2CaddrSel from that entry's text. The combo must have an entry at this
                        ' position whose text holds the matching address.
                        cboDeviceAddr0.SelectedIndex = addrvalue
                        I2Caddress = I2CaddrSel

                        If preventMsgBox = False Then
                            MsgBox("I2C Slave address: " + hexpad(I2Caddress, 8))
                        End If
                        ' Returns at the first device found. Any devices at higher addresses are
                        ' not probed.
                        Return
                    Else
                        If preventMsgBox = False Then
                            MsgBox("I2C Slave address: " + hexpad(I2Caddrequestdisplay, 8))
                        End If
                        Return
                    End If

                End If
            Next

            ' Reached only when no address answered. The message appears only when the last
            ' probe's status is 1, and the same message is shown whatever isCustomerLimitedMode
            ' is.
            If status = 1 Then
                If isCustomerLimitedMode = True Then
                    If preventMsgBox = False Then
                        MsgBox("FENBEVIO Family I2C slave address Not found." & vbNewLine & vbNewLine & "Verify IC And interface connections.")
                    End If
                Else
                    If preventMsgBox = False Then
                        MsgBox("FENBEVIO Family I2C slave address Not found." & vbNewLine & vbNewLine & "Verify IC And interface connections.")
                    End If
                End If
                Return
            End If
        Catch ex As Exception
            MsgBox("btnFindI2Caddr exception")
            ' After the message the exception is rethrown, so the caller still receives the
            ' failure.
            Throw ex
        End Try


    End Sub


    Private Sub ReadReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadReg1.Click, ReadReg2.Click, ReadReg3.Click, ReadReg4.Click, ReadReg5.Click, ReadReg6.Click, ReadReg7.Click, ReadReg8.Click, ReadReg9.Click, ReadReg10.Click, ReadReg16.Click, ReadReg17.Click, ReadReg18.Click, ReadReg19.Click, ReadReg20.Click, ReadReg21.Click, ReadReg22.Click, ReadReg23.Click, ReadReg24.Click, ReadReg25.Click, ReadReg26.Click, ReadReg27.Click, ReadReg28.Click, ReadReg29.Click, ReadReg30.Click, ReadReg31.Click

        ' The button's index is the register number. Indexes 11 to 15 have no button wired here.
        Dim Index As Integer = getControlIndex(CType(sender, System.Windows.Forms.Button))
        Call READ_REGISTER_BUTTON_EMULATE(Index)

    End Sub


    ''' <summary>
    ''' Reads one byte from register index at I2Caddress and, if the read succeeds, passes it to
    ''' scanregisterread. It can be called directly with an index, without any button click.
    ''' </summary>
    Public Sub READ_REGISTER_BUTTON_EMULATE(ByVal index As Integer)
        Dim REG As Byte
        ' Each listed index maps to the same register number. Any other index leaves REG at its
        ' default of 0 while index is still passed on below.
        If index = 0 Then REG = 0
        If index = 1 Then REG = 1
        If index = 2 Then REG = 2
        If index = 3 Then REG = 3
        If index = 4 Then REG = 4
        If index = 5 Then REG = 5
        If index = 6 Then REG = 6
        If index = 7 Then REG = 7
        If index = 8 Then REG = 8
        If index = 9 Then REG = 9
        If index = 10 Then REG = 10
        If index = 16 Then REG = 16
        If index = 17 Then REG = 17
        If index = 18 Then REG = 18
        If index = 19 Then REG = 19
        If index = 20 Then REG = 20
        If index = 21 Then REG = 21
        If index = 22 Then REG = 22
        If index = 23 Then REG = 23
        If index = 24 Then REG = 24
        If index = 25 Then REG = 25
        If index = 26 Then REG = 26
        If index = 27 Then REG = 27
        If index = 28 Then REG = 28
        If index = 29 Then REG = 29
        If index = 30 Then REG = 30
        If index = 31 Then REG = 31

        Dim temparray As Byte()
        ' ReadI2C sets status. The returned array is used only when status is 0.
        temparray = CType(ReadI2C(I2Caddress, 0, REG, False, 1, False, False, False), Byte())
        If status = 0 Then
            Call scanregisterread(index, temparray, REG)
        End If

    End Sub

End Class
