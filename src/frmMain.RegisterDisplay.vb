' Turns single register bytes read from a device into form state. scanregisterread dispatches on
' the register index to one UpdateRegXX_display handler, then pauses. Every handler stores the
' first byte in its own Reg0x0XX_ByteVal field and in column 0 of RegVal2DRead. It then splits the
' byte into bits and fields that drive text boxes, combo selections, radio pairs, colored
' indicators and a track bar. Some handlers skip disabled controls or range-check a value, and in
' those cases the previous display stays in place. Exceptions from any handler surface through
' scanregisterread's Catch as a message box.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per register read with the register index, the bytes returned and the register
    ''' address; the handlers use only data_bytes(0). Indexes 0 to 10 and 16 to 31 each reach one
    ''' handler, 35 only pauses, and any other value shows the "Read Box Error" box. The whole
    ''' dispatch sits in a Try, so an empty data_bytes array or a combo index out of range inside a
    ''' handler ends in the message box instead of propagating to the caller.
    ''' </summary>
    Public Sub scanregisterread(ByVal index As Integer, ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Try
            ' The index equals the register address in decimal, while handler names use hex: index
            ' 26 is 0x1A and reaches UpdateReg1A_display, index 16 is 0x10 and reaches
            ' UpdateReg10_display.
            Select Case index
                Case 0
                    UpdateReg0_display(data_bytes, regaddress)
                    ' Each case pauses myWRdelay after the display update, so a call returns only
                    ' after both the update and the pause.
                    Sleep(myWRdelay)
                Case 1
                    UpdateReg1_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 2
                    UpdateReg2_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 3
                    UpdateReg3_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 4
                    UpdateReg4_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 5
                    UpdateReg5_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 6
                    UpdateReg6_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 7
                    UpdateReg7_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 8
                    UpdateReg8_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 9
                    UpdateReg9_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 10
                    UpdateRegA_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 16
                    UpdateReg10_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 17
                    UpdateReg11_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 18
                    UpdateReg12_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 19
                    UpdateReg13_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 20
                    UpdateReg14_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 21
                    UpdateReg15_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 22
                    UpdateReg16_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 23
                    UpdateReg17_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 24
                    UpdateReg18_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 25
                    UpdateReg19_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 26
                    UpdateReg1A_display(data_bytes, regaddress)
                    ' Register 0x1A alone pauses a fixed 10 instead of myWRdelay, so changing
                    ' myWRdelay does not change this case.
                    Sleep(10)
                Case 27
                    UpdateReg1B_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 28
                    UpdateReg1C_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 29
                    UpdateReg1D_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 30
                    UpdateReg1E_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                Case 31
                    UpdateReg1F_display(data_bytes, regaddress)
                    Sleep(myWRdelay)
                ' Index 35 updates nothing and only pauses, which keeps it out of the error
                ' branch.
                Case 35
                    Sleep(myWRdelay)
                ' Indexes 11 to 15, 32 to 34, anything above 35 and negative values land here.
                Case Else
                    MessageBox.Show("Read Box Error")
            End Select
        Catch ex As Exception
            ' Shows message, source and stack trace. The handler that threw stops at that point,
            ' so controls it would have set later keep their previous values.
            MsgBox(ex.Message & vbNewLine & ex.Source + vbNewLine + ex.StackTrace)
        End Try
    End Sub

#Region "registers updates"
    ''' <summary>
    ''' Register 0 is only cached, in Reg0x000_ByteVal and RegVal2DRead(0, 0); no control shows it.
    ''' </summary>
    Sub UpdateReg0_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        ' Every handler starts the same way: the byte goes into its Reg0x0XX_ByteVal field and
        ' into the RegVal2DRead row equal to the dispatch index before any control is touched, so
        ' the cached value is current even if a later control assignment throws.
        Reg0x000_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x000_ByteVal
        '=========================================================
        RegVal2DRead(0, 0) = data_bytes(0)
        '=========================================================
    End Sub
    ''' <summary>
    ''' Register 1: bits 0 and 1 are shown as status text, bit 2 as raw 0x0 or 0x1, and two further
    ''' fields go through ToDecimal with (3, 4) and ToBinary with (7, 1).
    ''' </summary>
    Sub UpdateReg1_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x001_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x001_ByteVal
        '=========================================================
        RegVal2DRead(1, 0) = data_bytes(0)
        '=========================================================
        TextBoxReg1_3.Font = New System.Drawing.Font(TextBoxReg1_3.Font.Name, 7.5)
        ' And with a single-bit mask yields either 0 or the mask itself, so the ElseIf = 0 branch
        ' in each of these pairs covers every remaining case.
        If (registervalue And &H1) = 1 Then
            TextBoxReg1_3.Text = "0x1=Dld finished"
        ElseIf (registervalue And &H1) = 0 Then
            TextBoxReg1_3.Text = "0x0=Dld Not finished"
        End If
        ' The sense of bit 1 is inverted in the text: set reads as not programmed, clear as
        ' programmed.
        If (registervalue And &H2) = 2 Then
            TextBoxReg1_2.Text = "0x1=OTP Not PGM"
        ElseIf (registervalue And &H2) = 0 Then
            TextBoxReg1_2.Text = "0x0=OTP PGM"
        End If
        If (registervalue And &H4) = 4 Then
            TextBoxReg1_4.Text = "0x1"
        ElseIf (registervalue And &H4) = 0 Then
            TextBoxReg1_4.Text = "0x0"
        End If
        TextBoxReg1_1.Text = itemObject_ComboBox_REG1_63(ToDecimal(registervalue, 3, 4))
        TextBoxReg1_5.Text = ToBinary(registervalue, 7, 1)
    End Sub
    ''' <summary>
    ''' Register 2 holds three fields: ToDecimal with (6, 2) picks the family text, (3, 3) the
    ''' hardware revision, and (0, 3) the converter variant.
    ''' </summary>
    Sub UpdateReg2_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x002_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x002_ByteVal
        '=========================================================
        RegVal2DRead(2, 0) = data_bytes(0)
        '=========================================================
        Dim g As Integer
        ' AdjustIndex is set by the revision decode below and then shifts variant code 4 to a
        ' later list entry. For that reason the revision Select must run before the variant
        ' Select.
        Dim AdjustIndex As Byte = 0 '' solve the problem between HW Rev E & F 
        g = ToDecimal(registervalue, 6, 2)
        Select Case g
            Case 0
                TextBoxReg2_1.Text = "FENBEVIO family"
            Case 1
                TextBoxReg2_1.Text = "FENBEVIOA"
            Case Else
                TextBoxReg2_1.Text = "not defined"
        End Select

        ' Revisions E, F and G set AdjustIndex; A to D and undefined revisions leave it at 0.
        g = ToDecimal(registervalue, 3, 3)
        Select Case g
            Case 0
                TextBoxReg2_2.Text = "HW REV A"
            Case 1
                TextBoxReg2_2.Text = "HW REV B"
            Case 2
                TextBoxReg2_2.Text = "HW REV C"
            Case 3
                TextBoxReg2_2.Text = "HW REV D"
            Case 4
                TextBoxReg2_2.Text = "HW REV E"
                AdjustIndex = 1
            Case 5
                TextBoxReg2_2.Text = "HW REV F"
                AdjustIndex = 2
            Case 6
                TextBoxReg2_2.Text = "HW REV G"
                AdjustIndex = 2
            Case Else
                TextBoxReg2_2.Text = "not defined"
        End Select

        ' Only variant codes 0 to 3 are recorded in VARIANTSELECTEDFROMREADBACK; any code of 4 or
        ' more leaves the earlier value there.
        g = ToDecimal(registervalue, 0, 3)
        If g < 4 Then
            VARIANTSELECTEDFROMREADBACK = g
        End If
        ' Codes 0 to 3 map straight to list entry g and convertervariant1 index g. Code 4 is
        ' shifted by AdjustIndex: revision F (revision field 5) with code 4 gives index 6,
        ' revision E gives 5, and revisions A to D give 4. Codes above 4 show "not defined" and
        ' leave convertervariant1 untouched.
        Select Case g
            Case 0 To 3
                ' isCustomerLimitedMode chooses the customer item list; otherwise the text is the
                ' standard list entry with "ISL" prefixed.
                If isCustomerLimitedMode Then
                    TextBoxReg2_3.Text = itemObject_ComboBox_convertervariant_CUSTOMER(g)
                Else
                    TextBoxReg2_3.Text = "ISL" & itemObject_ComboBox_convertervariant(g)
                End If
                convertervariant1.SelectedIndex = g
            Case 4
                If isCustomerLimitedMode Then
                    TextBoxReg2_3.Text = itemObject_ComboBox_convertervariant_CUSTOMER(g + AdjustIndex)
                Else
                    TextBoxReg2_3.Text = "ISL" & itemObject_ComboBox_convertervariant(g + AdjustIndex)
                End If
                convertervariant1.SelectedIndex = g + AdjustIndex
            Case Else
                TextBoxReg2_3.Text = "not defined"
        End Select
    End Sub
    ''' <summary>
    ''' Register 3 sets one fault indicator per bit: red when the bit is 1, lime when it is 0. The
    ''' mapping is not in bit order: bit 0 goes to FAULT6, bit 1 to FAULT5, bit 2 to FAULT4, bit 3
    ''' to FAULT3, bit 4 to FAULT0, bit 6 to FAULT2 and bit 7 to FAULT1. Bit 5 (&amp;H20) drives no
    ''' indicator.
    ''' </summary>
    Sub UpdateReg3_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x003_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x003_ByteVal
        '=========================================================
        RegVal2DRead(3, 0) = data_bytes(0)
        '=========================================================
        If (&H1 And registervalue) = 1 Then
            FAULT6.BackColor = Color.Red
        Else
            FAULT6.BackColor = Color.Lime
        End If
        If (&H2 And registervalue) = 2 Then
            FAULT5.BackColor = Color.Red
        Else
            FAULT5.BackColor = Color.Lime
        End If
        If (&H4 And registervalue) = 4 Then
            FAULT4.BackColor = Color.Red
        Else
            FAULT4.BackColor = Color.Lime
        End If
        If (&H8 And registervalue) = 8 Then
            FAULT3.BackColor = Color.Red
        Else
            FAULT3.BackColor = Color.Lime
        End If
        If (&H10 And registervalue) = 16 Then
            FAULT0.BackColor = Color.Red
        Else
            FAULT0.BackColor = Color.Lime
        End If
        If (&H40 And registervalue) = 64 Then
            FAULT2.BackColor = Color.Red
        Else
            FAULT2.BackColor = Color.Lime
        End If
        If (&H80 And registervalue) = 128 Then
            FAULT1.BackColor = Color.Red
        Else
            FAULT1.BackColor = Color.Lime
        End If
    End Sub
    ''' <summary>
    ''' Register 4 is shown whole, as binary and as hex text, passing (0, 8) to both formatters.
    ''' </summary>
    Sub UpdateReg4_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x004_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x004_ByteVal
        '=========================================================
        RegVal2DRead(4, 0) = data_bytes(0)
        '=========================================================
        TextBoxReg4_1.Text = ToBinary(registervalue, 0, 8)
        TextBoxReg4_2.Text = ToHexadecimal(registervalue, 0, 8)
    End Sub
    ''' <summary>
    ''' Register 5: bit 7 sets checkbox1, and bit 6 checks MSCCFGRB2 when set or MSCCFGRB3 when
    ''' clear. Two ToDecimal fields select combo entries.
    ''' </summary>
    Sub UpdateReg5_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x005_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x005_ByteVal
        '=========================================================
        RegVal2DRead(5, 0) = data_bytes(0)
        '=========================================================
        If (registervalue And &H80) = 128 Then
            checkbox1.Checked = True
        ElseIf (registervalue And &H80) = 0 Then
            checkbox1.Checked = False
        End If
        If (registervalue And &H40) = 64 Then
            MSCCFGRB2.Checked = True
        ElseIf (registervalue And &H40) = 0 Then
            MSCCFGRB3.Checked = True
        End If
        ' Assigning SelectedIndex beyond a combo's item count throws ArgumentOutOfRangeException,
        ' which is caught in scanregisterread. Both MSCCFG combos therefore need an item for every
        ' value their field can return.
        Dim index As Int16 = ToDecimal(registervalue, 2, 3)
        ComboBox_MSCCFG1.SelectedIndex = index  ''3-bit
        index = ToDecimal(registervalue, 0, 2)
        ComboBox_MSCCFG2.SelectedIndex = index  ''2-bit
    End Sub
    ''' <summary>
    ''' Register 6 uses only the field read with (0, 2); the rest of the byte is cached but not
    ''' shown.
    ''' </summary>
    Sub UpdateReg6_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x006_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x006_ByteVal
        '=========================================================
        RegVal2DRead(6, 0) = data_bytes(0)
        '=========================================================
        Dim index As Int16
        index = ToDecimal(registervalue, 0, 2)
        ComboBoxOTP5.SelectedIndex = index  '' 2-bit
    End Sub
    ''' <summary>
    ''' Register 7 is shown bit by bit on the buttons Button100 to Button107, found by composing the
    ''' name from the bit number. A set bit gives text "1" on lime green, a clear bit gives "0" on
    ''' gray; for example 0x05 lights Button100 and Button102. The whole byte is also shown in hex.
    ''' </summary>
    Sub UpdateReg7_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x007_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x007_ByteVal
        '=========================================================
        RegVal2DRead(7, 0) = data_bytes(0)
        '=========================================================
        Dim dataControl As Integer
        For i As Integer = 0 To 7
            ' 2 ^ i is a Double; storing it in the Integer dataControl gives the masks 1, 2, 4 and
            ' so on up to 128.
            dataControl = 2 ^ i
            If (registervalue And dataControl) > 0 Then
                CType(getControlFromName(Me, "Button10" & i), Button).Text = "1"
                CType(getControlFromName(Me, "Button10" & i), Button).BackColor = Color.LimeGreen
            Else
                CType(getControlFromName(Me, "Button10" & i), Button).Text = "0"
                CType(getControlFromName(Me, "Button10" & i), Button).BackColor = Color.Gray
            End If
        Next
        TextBoxRegOTPWRDATA.Text = ToHexadecimal(registervalue, 0, 8)
    End Sub
    ''' <summary>
    ''' Register 8 feeds four combos from the fields (7, 1), (6, 1), (4, 2) and (0, 4), with no
    ''' range or Enabled checks.
    ''' </summary>
    Sub UpdateReg8_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x008_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x008_ByteVal
        '=========================================================
        RegVal2DRead(8, 0) = data_bytes(0)
        '=========================================================
        Dim index As Int16
        index = ToDecimal(registervalue, 7, 1)
        ComboBoxOTP1.SelectedIndex = index  '' 1-bit
        index = ToDecimal(registervalue, 6, 1)
        ComboBoxOTP2.SelectedIndex = index  '' 1-bit
        index = ToDecimal(registervalue, 4, 2)
        ComboBoxOTP3.SelectedIndex = index  '' 2-bit
        index = ToDecimal(registervalue, 0, 4)
        ComboBoxOTP4.SelectedIndex = index  '' 4-bit
    End Sub
    ''' <summary>
    ''' Register 9 is shown whole, in binary and in hex.
    ''' </summary>
    Sub UpdateReg9_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x009_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x009_ByteVal
        '=========================================================
        RegVal2DRead(9, 0) = data_bytes(0)
        '=========================================================
        OTPRDDATA1.Text = ToBinary(registervalue, 0, 8)
        OTPRDDATA2.Text = ToHexadecimal(registervalue, 0, 8)
    End Sub
    ''' <summary>
    ''' Register 0x0A goes to the two OTPCALCCRC boxes using (0, 7) for both formatters, the same
    ''' pairing UpdateReg10_display uses for the OTPCRCTB boxes.
    ''' </summary>
    Sub UpdateRegA_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x00A_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x00A_ByteVal
        '=========================================================
        RegVal2DRead(10, 0) = data_bytes(0)
        '=========================================================
        OTPCALCCRC2.Text = ToBinary(registervalue, 0, 7)
        OTPCALCCRC1.Text = ToHexadecimal(registervalue, 0, 7)
    End Sub
#End Region
#Region "BANDGAPTRIM register Subs:"
    ''' <summary>
    ''' Register 0x10 (index 16) fills the OTPCRCTB boxes with the same (0, 7) formatting as
    ''' register 0x0A.
    ''' </summary>
    Sub UpdateReg10_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x010_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x010_ByteVal
        '=========================================================
        RegVal2DRead(16, 0) = data_bytes(0)
        '=========================================================
        OTPCRCTB2.Text = ToBinary(registervalue, 0, 7)
        OTPCRCTB1.Text = ToHexadecimal(registervalue, 0, 7)
    End Sub
    ''' <summary>
    ''' Register 0x11 drives the track bar named Reg14_19_4_0_ followed by iIndex, which is 0 here.
    ''' It then calls vsetscrollbarreg11set with the same index, after the Value has been assigned.
    ''' </summary>
    Sub UpdateReg11_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x011_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x011_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(17, 0) = data_bytes(0)
        '=========================================================
        If registervalue >= VSETdecmin And registervalue <= VSETdecmax Then  ''decimal data boundary
            CType(getControlFromName(Me, "Reg14_19_4_0_" & iIndex), TrackBar).Value = registervalue
        Else
            CType(getControlFromName(Me, "Reg14_19_4_0_" & iIndex), TrackBar).Value = VSETdecmin
        End If
        vsetscrollbarreg11set(CByte(iIndex))
    End Sub
#End Region
#Region "RIPCTRIM CONVERTER&PFMFCTRL register subs:"
    ''' <summary>
    ''' Register 0x12: bits 7, 6 and 1 each select one button of a radio pair, and three ToDecimal
    ''' fields select combo entries. A radio pair is only touched when both of its buttons are
    ''' enabled, so a disabled pair keeps its previous state.
    ''' </summary>
    Sub UpdateReg12_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x012_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x012_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(18, 0) = data_bytes(0)
        '=========================================================
        If CONVCFG71.Enabled = True And CONVCFG70.Enabled = True Then
            If (registervalue And &H80) = 128 Then
                CONVCFG71.Checked = True
            ElseIf (registervalue And &H80) = 0 Then
                CONVCFG70.Checked = True
            End If
        End If

        If CONVCFG61.Enabled = True And CONVCFG60.Enabled = True Then
            If (registervalue And &H40) = 64 Then
                CONVCFG61.Checked = True
            ElseIf (registervalue And &H40) = 0 Then
                CONVCFG60.Checked = True
            End If
        End If

        If CONVCFG11.Enabled = True And CONVCFG10.Enabled = True Then
            If (registervalue And &H2) = 2 Then
                CONVCFG11.Checked = True
            ElseIf (registervalue And &H2) = 0 Then
                CONVCFG10.Checked = True
            End If
        End If
        ' Each combo field is compared with Items.Count - 1 before assignment. A field value with
        ' no matching item therefore leaves the selection unchanged instead of throwing.
        If ToDecimal(registervalue, 4, 2) <= CONVCFG54.Items.Count - 1 Then
            iIndex = ToDecimal(registervalue, 4, 2)
            CONVCFG54.SelectedIndex = iIndex    ''2-bit
        End If
        If ToDecimal(registervalue, 2, 2) <= CONVCFG32.Items.Count - 1 Then
            iIndex = ToDecimal(registervalue, 2, 2)
            CONVCFG32.SelectedIndex = iIndex  '' 2-bit
        End If
        If ToDecimal(registervalue, 0, 1) <= CONVCFG80.Items.Count - 1 Then
            iIndex = ToDecimal(registervalue, 0, 1)
            CONVCFG80.SelectedIndex = iIndex    ''1-bit
        End If
    End Sub
    ''' <summary>
    ''' Register 0x13 sets the INTFLGMASKREG13 controls. The (6, 2) and (5, 1) fields go to combos
    ''' only while those combos are enabled; bit 4 depends on the variant flags, and bits 0 to 3 go
    ''' to check boxes.
    ''' </summary>
    Sub UpdateReg13_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x013_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x013_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(19, 0) = data_bytes(0)
        '=========================================================
        If INTFLGMASKREG13_76.Enabled = True Then
            iIndex = ToDecimal(registervalue, 6, 2)
            INTFLGMASKREG13_76.SelectedIndex = iIndex  '' 2-bit 
        End If
        If INTFLGMASKREG13_5.Enabled = True Then
            iIndex = ToDecimal(registervalue, 5, 1)
            INTFLGMASKREG13_5.SelectedIndex = iIndex  '' 1-bit
        End If
        ' With variant_9123 or variant_9123A equal to 1, bit 4 is a combo selection; otherwise the
        ' same bit checks or clears INTFLGMASKREG13_7.
        If variant_9123 = 1 Or variant_9123A = 1 Then
            If INTFLGMASKREG13_4.Enabled = True Then
                iIndex = ToDecimal(registervalue, 4, 1)
                INTFLGMASKREG13_4.SelectedIndex = iIndex  '' 1-bit
            End If
        Else
            If (registervalue And &H10) = 16 Then
                CType(getControlFromName(Me, "INTFLGMASKREG13_" & 7), CheckBox).Checked = True
            ElseIf (registervalue And &H10) = 0 Then
                CType(getControlFromName(Me, "INTFLGMASKREG13_" & 7), CheckBox).Checked = False
            End If
        End If

        For i As Integer = 0 To 3
            ' Bits 0 to 3 map to INTFLGMASKREG13_0 to INTFLGMASKREG13_3; for 0x0A, boxes 1 and 3
            ' are checked and boxes 0 and 2 are cleared.
            If (registervalue And CInt(2 ^ i)) = (2 ^ i) Then
                CType(getControlFromName(Me, "INTFLGMASKREG13_" & i), CheckBox).Checked = True
            ElseIf (registervalue And CInt(2 ^ i)) = 0 Then
                CType(getControlFromName(Me, "INTFLGMASKREG13_" & i), CheckBox).Checked = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Register 0x14 is shown like register 7: buttons CFGI2Creg14_0 to CFGI2Creg14_7 show each bit
    ''' as 1 on lime green or 0 on gray.
    ''' </summary>
    Sub UpdateReg14_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x014_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x014_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(20, 0) = data_bytes(0)
        '=========================================================
        Dim dataControl As Integer
        For i As Integer = 0 To 7
            dataControl = 2 ^ i
            If (registervalue And dataControl) > 0 Then
                CType(getControlFromName(Me, "CFGI2Creg14_" & i), Button).Text = "1"
                CType(getControlFromName(Me, "CFGI2Creg14_" & i), Button).BackColor = Color.LimeGreen
            Else
                CType(getControlFromName(Me, "CFGI2Creg14_" & i), Button).Text = "0"
                CType(getControlFromName(Me, "CFGI2Creg14_" & i), Button).BackColor = Color.Gray
            End If
        Next
        ' Unlike the other hex boxes, this one is formatted with the arguments (1, 7) rather than
        ' a start of 0.
        CFGI2CregTB14_0.Text = ToHexadecimal(registervalue, 1, 7)
    End Sub
    ''' <summary>
    ''' Register 0x15 selects BGTRIMREG15_6 from the (0, 7) field and BGTRIMREG15_7 from the (7, 1)
    ''' field, with no Enabled or item-count checks. Both combos need an item for every value their
    ''' field can give.
    ''' </summary>
    Sub UpdateReg15_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x015_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x015_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(21, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 0, 7)
        BGTRIMREG15_6.SelectedIndex = iIndex  '' 7-bit
        iIndex = ToDecimal(registervalue, 7, 1)
        BGTRIMREG15_7.SelectedIndex = iIndex  '' 1-bit
    End Sub
    ''' <summary>
    ''' Register 0x16: the (6, 2) and (0, 4) fields always set their combos. Bit 4 picks
    ''' BGCFGReg16_5 when set or BGCFGReg16_4 when clear, but only if both buttons are enabled.
    ''' </summary>
    Sub UpdateReg16_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x016_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x016_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(22, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 6, 2)
        BGCFGReg16_7.SelectedIndex = iIndex  '' 2-bit
        iIndex = ToDecimal(registervalue, 0, 4)
        BGCFGReg16_3.SelectedIndex = iIndex  '' 4-bit

        If BGCFGReg16_4.Enabled = True And BGCFGReg16_5.Enabled = True Then
            If (registervalue And &H10) = 16 Then
                BGCFGReg16_5.Checked = True
            ElseIf (registervalue And &H10) = 0 Then
                BGCFGReg16_4.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Register 0x17 is split into (4, 4) and (0, 4) fields for the two OTUVTRIM combos, assigned
    ''' without range checks.
    ''' </summary>
    Sub UpdateReg17_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x017_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x017_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(23, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 4, 4)
        OTUVTRIMReg7.SelectedIndex = iIndex  '' 4-bit
        iIndex = ToDecimal(registervalue, 0, 4)
        OTUVTRIMReg3.SelectedIndex = iIndex  '' 4-bit
    End Sub
    ''' <summary>
    ''' Register 0x18 reads the upper bits twice: as one (4, 4) field for WOCTRIMReg18_7, and as
    ''' smaller (4, 2), (6, 1) and (7, 1) fields for three other combos. Each assignment is guarded
    ''' by Enabled, so which controls reflect the byte depends on which are enabled at read time;
    ''' disabled ones keep their old selection.
    ''' </summary>
    Sub UpdateReg18_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x018_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x018_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(24, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 4, 4)
        If WOCTRIMReg18_7.Enabled = True Then WOCTRIMReg18_7.SelectedIndex = iIndex  '' 4-bit
        iIndex = ToDecimal(registervalue, 0, 4)
        If WOCTRIMReg18_3.Enabled = True Then WOCTRIMReg18_3.SelectedIndex = iIndex  '' 4-bit
        iIndex = ToDecimal(registervalue, 4, 2)
        If WOCTRIMReg18_5.Enabled = True Then WOCTRIMReg18_5.SelectedIndex = iIndex  ''2-bit
        iIndex = ToDecimal(registervalue, 6, 1)
        If WOCTRIMReg18_6.Enabled = True Then WOCTRIMReg18_6.SelectedIndex = iIndex  ''1-bit
        iIndex = ToDecimal(registervalue, 7, 1)
        If WOCTRIMReg18_77.Enabled = True Then WOCTRIMReg18_77.SelectedIndex = iIndex  ''1-bit
    End Sub
    ''' <summary>
    ''' Register 0x19 splits into (7, 1), (5, 2) and (0, 5) fields, each shown only in a VOUTTRIM
    ''' combo that is enabled.
    ''' </summary>
    Sub UpdateReg19_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x019_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x019_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(25, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 7, 1)
        If VOUTTRIMReg19_7.Enabled = True Then VOUTTRIMReg19_7.SelectedIndex = iIndex  '' 1-bit
        iIndex = ToDecimal(registervalue, 5, 2)
        If VOUTTRIMReg19_6.Enabled = True Then VOUTTRIMReg19_6.SelectedIndex = iIndex  '' 2-bit
        iIndex = ToDecimal(registervalue, 0, 5)
        If VOUTTRIMReg19_4.Enabled = True Then VOUTTRIMReg19_4.SelectedIndex = iIndex  '' 5-bit
    End Sub
    ''' <summary>
    ''' Register 0x1A (index 26, the case with the fixed pause) splits into (6, 2) and (0, 6) fields
    ''' for the VOUTTRIM2 combos that are enabled.
    ''' </summary>
    Sub UpdateReg1A_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x01A_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x01A_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(26, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 6, 2)
        If VOUTTRIM2Reg1A_7.Enabled = True Then VOUTTRIM2Reg1A_7.SelectedIndex = iIndex ''2-bit
        iIndex = ToDecimal(registervalue, 0, 6)
        If VOUTTRIM2Reg1A_5.Enabled = True Then VOUTTRIM2Reg1A_5.SelectedIndex = iIndex ''6-bit
    End Sub
    ''' <summary>
    ''' Register 0x1B gives (4, 4) and (0, 4) fields to the RIPCTRIM combos that are enabled.
    ''' </summary>
    Sub UpdateReg1B_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x01B_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x01B_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(27, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 4, 4)
        If RIPCTRIMReg1B_7.Enabled = True Then RIPCTRIMReg1B_7.SelectedIndex = iIndex '' 4-bit
        iIndex = ToDecimal(registervalue, 0, 4)
        If RIPCTRIMReg1B_3.Enabled = True Then RIPCTRIMReg1B_3.SelectedIndex = iIndex '' 4-bit
    End Sub
    ''' <summary>
    ''' Register 0x1C gives a (7, 1) field and a (0, 7) field to the enabled FCTRLTGT combos; the
    ''' combo fed by the (0, 7) field needs an item for every value that field can give.
    ''' </summary>
    Sub UpdateReg1C_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x01C_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x01C_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(28, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 7, 1)
        If FCTRLTGTReg1C_7.Enabled = True Then FCTRLTGTReg1C_7.SelectedIndex = iIndex   '' 1-bit
        iIndex = ToDecimal(registervalue, 0, 7)
        If FCTRLTGTReg1C_6.Enabled = True Then FCTRLTGTReg1C_6.SelectedIndex = iIndex '' 7-bit
    End Sub
    ''' <summary>
    ''' Register 0x1D splits into (7, 1), (6, 1), (4, 2) and (0, 4) fields, each shown only where
    ''' its FCTRLCFG combo is enabled.
    ''' </summary>
    Sub UpdateReg1D_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x01D_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x01D_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(29, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 7, 1)
        If FCTRLCFGReg1D_7.Enabled = True Then FCTRLCFGReg1D_7.SelectedIndex = iIndex '' 1-bit
        iIndex = ToDecimal(registervalue, 6, 1)
        If FCTRLCFGReg1D_6.Enabled = True Then FCTRLCFGReg1D_6.SelectedIndex = iIndex '' 1-bit
        iIndex = ToDecimal(registervalue, 4, 2)
        If FCTRLCFGReg1D_5.Enabled = True Then FCTRLCFGReg1D_5.SelectedIndex = iIndex  ''2-bit
        iIndex = ToDecimal(registervalue, 0, 4)
        If FCTRLCFGReg1D_3.Enabled = True Then FCTRLCFGReg1D_3.SelectedIndex = iIndex  ''4-bit
        '=====================================================
    End Sub
    ''' <summary>
    ''' Register 0x1E splits into (7, 1), (6, 1), (3, 3) and (0, 3) fields for the CFGTESTBUS combos
    ''' that are enabled; disabled combos keep their earlier selection.
    ''' </summary>
    Sub UpdateReg1E_display(ByVal data_bytes As Byte(), ByVal regaddress As Byte)
        Reg0x01E_ByteVal = data_bytes(0)
        Dim registervalue As Integer = Reg0x01E_ByteVal
        Dim iIndex As UInt16 = 0
        '=========================================================
        RegVal2DRead(30, 0) = data_bytes(0)
        '=========================================================
        iIndex = ToDecimal(registervalue, 7, 1)
        If CFGTESTBUSReg1E_7.Enabled = True Then CFGTESTBUSReg1E_7.SelectedIndex = iIndex '' 1-bit
        iIndex = ToDecimal(registervalue, 6, 1)
        If CFGTESTBUSReg1E_6.Enabled = True Then CFGTESTBUSReg1E_6.SelectedIndex = iIndex '' 1-bit
        iIndex = ToDecimal(registervalue, 3, 3)
        If CFGTESTBUSReg1E_5.Enabled = True Then CFGTESTBUSReg1E_5.SelectedIndex = iIndex '' 3-bit
        iIndex = ToDecimal(registervalue, 0, 3)
        If CFGTESTBUSReg1E_2.Enabled = True Then CFGTESTBUSReg1E_2.SelectedIndex = iIndex '' 3-bit
        '=========================================================
    End Sub

#End Region
End Class
