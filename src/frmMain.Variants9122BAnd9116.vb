' Reconfigures the register-editing form when one of three device variants is picked. Each of the
' three public subs shows, hides, enables or relabels controls, clears variant-specific bits in
' the shared Reg0x012_ByteVal, and refills the option combo boxes. The shared flag
' isEngineeringMode decides most branches, so it must already hold its final value before a
' variant sub runs; changing it later leaves the form as the last sub set it. Every refilled combo
' box is cleared, loaded from an item array, reset to index 0 and given a 7.5 point font, so a sub
' can run repeatedly without piling up items. A scroll handler at the end passes a fixed argument
' to a shared setter.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Sets up the 9122B variant. Outside engineering mode, register 12 bits 7 and 6 are hidden and
    ''' cleared; bit 5 is always cleared. The variant B lists feed CONVCFG54 and CONVCFG32, and only
    ''' indices 2 and 3 of the register 1D list carry option text.
    ''' </summary>
    Public Sub variant_9122B_selected()

        ' FAULT1 and FAULT2 are shown only in engineering mode.
        If isEngineeringMode = False Then
            FAULT2.Visible = False
            FAULT1.Visible = False
        Else
            FAULT2.Visible = True
            FAULT1.Visible = True
        End If

        ' Two single-line Ifs act as an If/Else, because the flag is Boolean and exactly one of
        ' them fires. FAULT0 therefore follows the mode.
        If isEngineeringMode = True Then FAULT0.Visible = True
        If isEngineeringMode = False Then FAULT0.Visible = False


        If isEngineeringMode = False Then
            GroupBox9.Visible = False

            ' And Not &H80 clears bit 7 and keeps the other bits. For example, &HE5 becomes &H65.
            Reg0x012_ByteVal = Reg0x012_ByteVal And Not (&H80)


            CONVCFG71.Enabled = False
            CONVCFG70.Enabled = False
            CONVCFG71.Text = "Resvd"
            CONVCFG70.Text = "Resvd"
        Else
            GroupBox9.Visible = True
            CONVCFG71.Enabled = True
            CONVCFG70.Enabled = True
            ' In engineering mode both controls are enabled, but their labels still read Resvd.
            CONVCFG71.Text = "Resvd"
            CONVCFG70.Text = "Resvd"

        End If


        If isEngineeringMode = False Then
            GroupBox10.Visible = False


            ' Clears bit 6 the same way, so &HE5 becomes &HA5. Together with bit 7 above and bit 5
            ' below, a customer-mode value of &HFF ends up as &H1F.
            Reg0x012_ByteVal = Reg0x012_ByteVal And Not (&H40)

            CONVCFG61.Enabled = False

            CONVCFG60.Enabled = False
            CONVCFG61.Text = "Resvd"
            CONVCFG60.Text = "Resvd"
        Else
            GroupBox10.Visible = True
            CONVCFG61.Enabled = True
            CONVCFG60.Enabled = True
            CONVCFG61.Text = "Resvd"
            CONVCFG60.Text = "Resvd"

        End If

        ' Bit 5 is cleared in both modes, so in engineering mode &HFF becomes &HDF here.
        Reg0x012_ByteVal = Reg0x012_ByteVal And Not (&H20)

        CONVCFG54.Enabled = True
        ' Clearing before AddRange stops repeated variant switches from stacking copies of the
        ' list.
        CONVCFG54.Items.Clear()

        CONVCFG54.Items.AddRange(itemObject_ComboBox_CONVCFG54_variant_B)
        ' Setting index 0 needs the loaded array to have at least one entry, because a ComboBox
        ' throws ArgumentOutOfRangeException on an empty list. The control is looked up by name
        ' and cast to ComboBox, and the cast throws if the lookup yields another control type.
        CType(getControlFromName(Me, "CONVCFG54"), Windows.Forms.ComboBox).SelectedIndex = 0
        ' The new Font reuses the current family name at 7.5 points. The Font(String, Single)
        ' constructor uses regular style, so any bold or italic on the old font is dropped.
        CONVCFG54.Font = New System.Drawing.Font(CONVCFG54.Font.Name, 7.5!)

        CONVCFG32.Enabled = True

        CONVCFG32.Items.Clear()
        ' The mode picks which list is loaded, and index 0 is then selected in whichever list that
        ' is.
        If isEngineeringMode = True Then
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_variant_B)
        Else
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_CUSTOMER_variant_B)
        End If
        CType(getControlFromName(Me, "CONVCFG32"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG32.Font = New System.Drawing.Font(CONVCFG32.Font.Name, 7.5!)

        CONVCFG80.Enabled = True

        CONVCFG80.Items.Clear()
        CONVCFG80.Items.AddRange(itemObject_ComboBox_CONVCFG80)
        CType(getControlFromName(Me, "CONVCFG80"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG80.Font = New System.Drawing.Font(CONVCFG80.Font.Name, 7.5!)

        '---------------Reg 13 INTFLG mask 
        INTFLGMASKREG13_4.Visible = False
        ' The bit 4 mask combo and its label are hidden, but the combo is still refilled and reset
        ' to index 0, so its selection is defined while unseen.
        INTFLGMASKREG13_4.Items.Clear()
        INTFLGMASKREG13_4.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_4)
        CType(getControlFromName(Me, "INTFLGMASKREG13_4"), Windows.Forms.ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_4.Font = New System.Drawing.Font(INTFLGMASKREG13_4.Font.Name, 7.5!)
        lblINTFLG_MASK4.Visible = False
        lblINTFLG_MASK4.Text = "EN_OR [4]"

        ' INTFLGMASKREG13_4 was hidden just above, so this test reads False and the Else branch
        ' runs. The bit 7 controls are shown in engineering mode and otherwise left as they were.
        If INTFLGMASKREG13_4.Visible = True Then
            lblINTFLG_MASK7.Visible = False
            lblINTFLG_MASK_DETAIL7.Visible = False
            INTFLGMASKREG13_7.Visible = False
        Else

            If isEngineeringMode = True Then
                lblINTFLG_MASK7.Visible = True
                lblINTFLG_MASK_DETAIL7.Visible = True
                INTFLGMASKREG13_7.Visible = True
            End If
        End If


        ''---------------Reg 13 INTFLG  mask [5]

        If isEngineeringMode = False Then
            ' Outside engineering mode only the label is hidden; the combo's Visible property is
            ' not set in this branch. Both branches load the same 9122 list.
            INTFLGMASKREG13_5.Items.Clear()
            INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9122)
            CType(getControlFromName(Me, "INTFLGMASKREG13_5"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_5.Font = New System.Drawing.Font(INTFLGMASKREG13_5.Font.Name, 7.5!)
            lblINTFLG_MASK5.Visible = False
            lblINTFLG_MASK5.Text = "EN_OR [5]"
        Else
            INTFLGMASKREG13_5.Visible = True
            INTFLGMASKREG13_5.Items.Clear()
            INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9122)
            CType(getControlFromName(Me, "INTFLGMASKREG13_5"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_5.Font = New System.Drawing.Font(INTFLGMASKREG13_5.Font.Name, 7.5!)
            lblINTFLG_MASK5.Visible = True
            lblINTFLG_MASK5.Text = "EN_OR [5]"

        End If

        ''---------------Reg 13 INTFLG  mask [76]


        If isEngineeringMode = False Then
            ' Outside engineering mode the bits 7:6 combo is disabled but still refilled and reset
            ' to index 0, so it keeps a known selection.
            INTFLGMASKREG13_76.Enabled = False
            INTFLGMASKREG13_76.Items.Clear()
            INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76)
            CType(getControlFromName(Me, "INTFLGMASKREG13_76"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_76.Font = New System.Drawing.Font(INTFLGMASKREG13_76.Font.Name, 7.5!)
        Else
            INTFLGMASKREG13_76.Enabled = True

            INTFLGMASKREG13_76.Items.Clear()
            INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76)
            CType(getControlFromName(Me, "INTFLGMASKREG13_76"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_76.Font = New System.Drawing.Font(INTFLGMASKREG13_76.Font.Name, 7.5!)

        End If

        If isEngineeringMode = False Then
            GroupBox62.Visible = False
        Else
            GroupBox62.Visible = True
        End If

        ' For this variant, register 16 bits 4 and 5 are enabled with fuse-programming labels,
        ' whereas the 9116A setup disables them as Resvd.
        BGCFGReg16_4.Enabled = True '16
        BGCFGReg16_5.Enabled = True '16
        BGCFGReg16_4.Text = "Fuse pgm not poss"
        BGCFGReg16_5.Text = "Fuse pgm enabled"

        ' Builds the 16 display strings for register 18 bits 7:4. For example, index 10 becomes
        ' "0xA  " followed by entry 10 of the OPT array and " %". Both arrays need at least 16
        ' slots, or the loop throws IndexOutOfRangeException.
        Dim vrw4 As Integer = 0
        'WOCTRIMREG18[7:4]
        Do While vrw4 < 16
            itemObject_ComboBox_WOCTRIMReg18_7(vrw4) = "0x" + Hex(vrw4) + "  " + itemObject_ComboBox_WOCTRIMReg18_7OPT(vrw4) + " %"
            vrw4 += 1
        Loop

        Dim vrw5 As Integer = 0         'WOCTRIMREG18[3:0]
        Do While vrw5 < 16

            ' Uses the same format for bits 3:0. Hex gives one uppercase digit for 0 to 15, so
            ' every prefix has the same width.
            itemObject_ComboBox_WOCTRIMReg18_3(vrw5) = "0x" + Hex(vrw5) + "  " + itemObject_ComboBox_WOCTRIMReg18_3OPT(vrw5) + " %"
            vrw5 += 1
        Loop


        WOCTRIMReg18_7.Enabled = True 'REG18
        WOCTRIMReg18_7.Items.Clear()
        ' The array is filled before AddRange because AddRange adds the strings present at that
        ' moment. Editing the array afterwards does not change the combo's items.
        WOCTRIMReg18_7.Items.AddRange(itemObject_ComboBox_WOCTRIMReg18_7)
        WOCTRIMReg18_7.SelectedIndex = 0

        WOCTRIMReg18_7.Font = New System.Drawing.Font(WOCTRIMReg18_7.Font.Name, 7.5!)
        WOCTRIMReg18_3.Enabled = True
        WOCTRIMReg18_3.Items.Clear()
        WOCTRIMReg18_3.Items.AddRange(itemObject_ComboBox_WOCTRIMReg18_3)
        WOCTRIMReg18_3.SelectedIndex = 0
        WOCTRIMReg18_3.Font = New System.Drawing.Font(WOCTRIMReg18_3.Font.Name, 7.5!)


        '---Reg 1dFCTRLCFG  Reg1D[5] = EN_OFET_BLD

        Dim vrw6 As Integer = 0
        ' Builds the register 1D options: indices 0 and 1 become Resvd, and indices 2 and 3 get
        ' text. For example, index 3 becomes "0x3 " plus entry 3 of the opt array. Both arrays
        ' need at least four slots.
        Do While vrw6 < 4

            ' The >= 0 part always holds because the counter starts at 0, so only <= 1 decides the
            ' branch.
            If vrw6 <= 1 And vrw6 >= 0 Then
                itemObject_ComboBox_FCTRLCFGReg1D_5(vrw6) = "Resvd"
            Else
                itemObject_ComboBox_FCTRLCFGReg1D_5(vrw6) = "0x" + Hex(vrw6) + " " + itemObject_ComboBox_FCTRLCFGReg1D_5_opt(vrw6)
            End If


            vrw6 += 1
        Loop


        FCTRLCFGReg1D_5.Enabled = True
        FCTRLCFGReg1D_5.Items.Clear()
        FCTRLCFGReg1D_5.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_5)
        FCTRLCFGReg1D_5.SelectedIndex = 0
        FCTRLCFGReg1D_5.Font = New System.Drawing.Font(FCTRLCFGReg1D_5.Font.Name, 7.5!)
    End Sub
    ''' <summary>
    ''' Sets up the 9116A variant. Most controls are enabled whatever the mode, register 12 bits 7
    ''' and 6 get soft start and soft discharge labels, and register 16 bits 4 and 5 become
    ''' reserved.
    ''' </summary>
    Public Sub variant_9116A_selected()

        If isEngineeringMode = False Then
            FAULT2.Visible = False
            FAULT1.Visible = False
        Else
            FAULT2.Visible = True
            FAULT1.Visible = True
        End If

        ' FAULT0 is hidden in both modes for this variant.
        FAULT0.Visible = False

        GroupBox9.Visible = True


        ' And &HFF keeps the low eight bits, so a byte-sized value passes through unchanged. Bits
        ' 7 and 6 stay as they were for this variant.
        Reg0x012_ByteVal = Reg0x012_ByteVal And (&HFF)


        CONVCFG71.Enabled = True
        CONVCFG70.Enabled = True
        CONVCFG71.Text = "Soft Start enabled" 'Reg12 [7] EN_Soft_SS = 1 
        CONVCFG70.Text = "Soft Start inhibit"

        GroupBox10.Visible = True
        Reg0x012_ByteVal = Reg0x012_ByteVal And (&HFF)

        CONVCFG61.Enabled = True


        CONVCFG60.Enabled = True
        CONVCFG61.Text = "Soft DSCHG enabled"
        CONVCFG60.Text = "Soft DSCHG disabled"

        CONVCFG54.Enabled = True
        CONVCFG54.Items.Clear()
        CONVCFG54.Items.AddRange(itemObject_ComboBox_CONVCFG54)
        CType(getControlFromName(Me, "CONVCFG54"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG54.Font = New System.Drawing.Font(CONVCFG54.Font.Name, 7.5!)


        CONVCFG32.Enabled = True
        CONVCFG32.Items.Clear()

        If isEngineeringMode = True Then
            ' The lists without the variant B suffix are used here, and the mode still picks
            ' between the full list and the CUSTOMER list.
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32)
        Else
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_CUSTOMER)
        End If

        CType(getControlFromName(Me, "CONVCFG32"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG32.Font = New System.Drawing.Font(CONVCFG32.Font.Name, 7.5!)

        CONVCFG80.Enabled = True

        CONVCFG80.Items.Clear()
        CONVCFG80.Items.AddRange(itemObject_ComboBox_CONVCFG80)
        CType(getControlFromName(Me, "CONVCFG80"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG80.Font = New System.Drawing.Font(CONVCFG80.Font.Name, 7.5!)

        '---------------Reg 13 INTFLG mask 
        INTFLGMASKREG13_4.Visible = False

        INTFLGMASKREG13_4.Items.Clear()
        INTFLGMASKREG13_4.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_4)
        CType(getControlFromName(Me, "INTFLGMASKREG13_4"), Windows.Forms.ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_4.Font = New System.Drawing.Font(INTFLGMASKREG13_4.Font.Name, 7.5!)
        lblINTFLG_MASK4.Visible = False
        lblINTFLG_MASK4.Text = "EN_OR [4]"

        ' As in the 9122B setup, the combo was hidden just above, so the Else branch runs.
        If INTFLGMASKREG13_4.Visible = True Then
            lblINTFLG_MASK7.Visible = False
            lblINTFLG_MASK_DETAIL7.Visible = False
            INTFLGMASKREG13_7.Visible = False
        Else

            If isEngineeringMode = True Then
                lblINTFLG_MASK7.Visible = True
                lblINTFLG_MASK_DETAIL7.Visible = True
                INTFLGMASKREG13_7.Visible = True
            End If
        End If


        ''---------------Reg 13 INTFLG  mask [5]

        INTFLGMASKREG13_5.Visible = True
        ' The bit 5 combo and its label are shown in both modes for this variant, and the combo
        ' loads the 9122 list.
        INTFLGMASKREG13_5.Items.Clear()
        INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9122)
        CType(getControlFromName(Me, "INTFLGMASKREG13_5"), Windows.Forms.ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_5.Font = New System.Drawing.Font(INTFLGMASKREG13_5.Font.Name, 7.5!)
        lblINTFLG_MASK5.Visible = True
        lblINTFLG_MASK5.Text = "EN_OR [5]"

        ''---------------Reg 13 INTFLG  mask [76]


        INTFLGMASKREG13_76.Enabled = True
        INTFLGMASKREG13_76.Items.Clear()
        ' Loads the _116 list for bits 7:6 and keeps the combo enabled in either mode.
        INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76_116)
        CType(getControlFromName(Me, "INTFLGMASKREG13_76"), Windows.Forms.ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_76.Font = New System.Drawing.Font(INTFLGMASKREG13_76.Font.Name, 7.5!)

        ' Both branches show GroupBox62, so the mode has no effect on it here.
        If isEngineeringMode = False Then
            GroupBox62.Visible = True
        Else
            GroupBox62.Visible = True
        End If

        BGCFGReg16_4.Enabled = False    '16 [4] Resvd
        BGCFGReg16_5.Enabled = False  '16 [5] Resvd
        BGCFGReg16_4.Text = "Resvd"
        BGCFGReg16_5.Text = "Resvd"

        ' Rebuilds the bits 7:4 list in the same format as the 9122B setup.
        Dim vrw7 As Integer = 0         'WOCTRIMREG18[7:4]
        Do While vrw7 < 16
            itemObject_ComboBox_WOCTRIMReg18_7(vrw7) = "0x" + Hex(vrw7) + "  " + itemObject_ComboBox_WOCTRIMReg18_7OPT(vrw7) + " %"
            vrw7 += 1
        Loop

        ' This array is rebuilt, but the WOCTRIMReg18_3 combo is not refilled below. It keeps
        ' whatever items it already held and is only disabled.
        Dim vrw8 As Integer = 0         'WOCTRIMREG18[3:0]
        Do While vrw8 < 16
            itemObject_ComboBox_WOCTRIMReg18_3(vrw8) = "0x" + Hex(vrw8) + "  " + itemObject_ComboBox_WOCTRIMReg18_3OPT(vrw8) + " %"
            vrw8 += 1
        Loop

        WOCTRIMReg18_7.Enabled = True 'REG18
        WOCTRIMReg18_7.Items.Clear()
        WOCTRIMReg18_7.Items.AddRange(itemObject_ComboBox_WOCTRIMReg18_7)
        WOCTRIMReg18_7.SelectedIndex = 0
        WOCTRIMReg18_7.Font = New System.Drawing.Font(WOCTRIMReg18_7.Font.Name, 7.5!)

        WOCTRIMReg18_3.Enabled = False
        '---Reg 1dFCTRLCFG  Reg1D[5] = EN_OFET_BLD

        Dim vrw40 As Integer = 0
        ' All four register 1D entries get a hex prefix and text here, with no index marked Resvd.
        Do While vrw40 < 4

            itemObject_ComboBox_FCTRLCFGReg1D_5(vrw40) = "0x" + Hex(vrw40) + " " + itemObject_ComboBox_FCTRLCFGReg1D_5_opt(vrw40)
            vrw40 += 1
        Loop


        FCTRLCFGReg1D_5.Enabled = True
        FCTRLCFGReg1D_5.Items.Clear()
        FCTRLCFGReg1D_5.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_5)
        FCTRLCFGReg1D_5.SelectedIndex = 0
        FCTRLCFGReg1D_5.Font = New System.Drawing.Font(FCTRLCFGReg1D_5.Font.Name, 7.5!)
    End Sub


    ''' <summary>
    ''' Sets up the 9116B variant. It follows the 9122B setup except for these points: FAULT0 is
    ''' always hidden, register 13 bits 7:6 use the _116 list, the bits 3:0 trim combo is disabled
    ''' without refilling, and all four register 1D entries get text.
    ''' </summary>
    Public Sub variant_9116B_selected()

        If isEngineeringMode = False Then
            FAULT2.Visible = False
            FAULT1.Visible = False
        Else
            FAULT2.Visible = True
            FAULT1.Visible = True
        End If
        FAULT0.Visible = False


        If isEngineeringMode = False Then
            GroupBox9.Visible = False

            ' As in the 9122B setup, bits 7 and 6 are cleared only outside engineering mode, and
            ' bit 5 is cleared below in both modes.
            Reg0x012_ByteVal = Reg0x012_ByteVal And Not (&H80)


            CONVCFG71.Enabled = False
            CONVCFG70.Enabled = False
            CONVCFG71.Text = "Resvd"
            CONVCFG70.Text = "Resvd"
        Else
            GroupBox9.Visible = True
            CONVCFG71.Enabled = True
            CONVCFG70.Enabled = True
            CONVCFG71.Text = "Resvd"
            CONVCFG70.Text = "Resvd"

        End If


        If isEngineeringMode = False Then
            GroupBox10.Visible = False


            Reg0x012_ByteVal = Reg0x012_ByteVal And Not (&H40)

            CONVCFG61.Enabled = False

            CONVCFG60.Enabled = False

            CONVCFG61.Text = "Resvd"
            CONVCFG60.Text = "Resvd"
        Else
            GroupBox10.Visible = True
            CONVCFG61.Enabled = True
            CONVCFG60.Enabled = True
            CONVCFG61.Text = "Resvd"
            CONVCFG60.Text = "Resvd"

        End If

        Reg0x012_ByteVal = Reg0x012_ByteVal And Not (&H20)

        CONVCFG54.Enabled = True
        CONVCFG54.Items.Clear()

        ' The variant B list is loaded here, the same list the 9122B setup uses.
        CONVCFG54.Items.AddRange(itemObject_ComboBox_CONVCFG54_variant_B)
        CType(getControlFromName(Me, "CONVCFG54"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG54.Font = New System.Drawing.Font(CONVCFG54.Font.Name, 7.5!)

        CONVCFG32.Enabled = True

        CONVCFG32.Items.Clear()
        If isEngineeringMode = True Then
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_variant_B)
        Else
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_CUSTOMER_variant_B)
        End If
        CType(getControlFromName(Me, "CONVCFG32"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG32.Font = New System.Drawing.Font(CONVCFG32.Font.Name, 7.5!)

        CONVCFG80.Enabled = True

        CONVCFG80.Items.Clear()
        CONVCFG80.Items.AddRange(itemObject_ComboBox_CONVCFG80)
        CType(getControlFromName(Me, "CONVCFG80"), Windows.Forms.ComboBox).SelectedIndex = 0
        CONVCFG80.Font = New System.Drawing.Font(CONVCFG80.Font.Name, 7.5!)

        '---------------Reg 13 INTFLG mask 
        INTFLGMASKREG13_4.Visible = False
        INTFLGMASKREG13_4.Items.Clear()
        INTFLGMASKREG13_4.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_4)
        CType(getControlFromName(Me, "INTFLGMASKREG13_4"), Windows.Forms.ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_4.Font = New System.Drawing.Font(INTFLGMASKREG13_4.Font.Name, 7.5!)
        lblINTFLG_MASK4.Visible = False
        lblINTFLG_MASK4.Text = "EN_OR [4]"

        ' The combo was hidden just above, so this reads False and the Else branch decides the bit
        ' 7 controls.
        If INTFLGMASKREG13_4.Visible = True Then
            lblINTFLG_MASK7.Visible = False
            lblINTFLG_MASK_DETAIL7.Visible = False
            INTFLGMASKREG13_7.Visible = False
        Else

            If isEngineeringMode = True Then
                lblINTFLG_MASK7.Visible = True
                lblINTFLG_MASK_DETAIL7.Visible = True
                INTFLGMASKREG13_7.Visible = True
            End If
        End If


        ''---------------Reg 13 INTFLG  mask [5]

        If isEngineeringMode = False Then
            INTFLGMASKREG13_5.Items.Clear()
            INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9122)
            CType(getControlFromName(Me, "INTFLGMASKREG13_5"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_5.Font = New System.Drawing.Font(INTFLGMASKREG13_5.Font.Name, 7.5!)
            lblINTFLG_MASK5.Visible = False
            lblINTFLG_MASK5.Text = "EN_OR [5]"
        Else
            INTFLGMASKREG13_5.Visible = True
            INTFLGMASKREG13_5.Items.Clear()
            INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9122)
            CType(getControlFromName(Me, "INTFLGMASKREG13_5"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_5.Font = New System.Drawing.Font(INTFLGMASKREG13_5.Font.Name, 7.5!)
            lblINTFLG_MASK5.Visible = True
            lblINTFLG_MASK5.Text = "EN_OR [5]"

        End If

        ''---------------Reg 13 INTFLG  mask [76]


        If isEngineeringMode = False Then
            ' Customer mode disables the combo but still loads the _116 list at index 0.
            INTFLGMASKREG13_76.Enabled = False
            INTFLGMASKREG13_76.Items.Clear()
            INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76_116)
            CType(getControlFromName(Me, "INTFLGMASKREG13_76"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_76.Font = New System.Drawing.Font(INTFLGMASKREG13_76.Font.Name, 7.5!)
        Else
            INTFLGMASKREG13_76.Enabled = True
            INTFLGMASKREG13_76.Items.Clear()
            INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76_116)
            CType(getControlFromName(Me, "INTFLGMASKREG13_76"), Windows.Forms.ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_76.Font = New System.Drawing.Font(INTFLGMASKREG13_76.Font.Name, 7.5!)

        End If

        If isEngineeringMode = False Then
            GroupBox62.Visible = False
        Else
            GroupBox62.Visible = True
        End If

        BGCFGReg16_4.Enabled = True   '16
        BGCFGReg16_5.Enabled = True '16
        BGCFGReg16_4.Text = "Fuse pgm not poss"
        BGCFGReg16_5.Text = "Fuse pgm enabled"

        Dim vrw4 As Integer = 0
        'WOCTRIMREG18[7:4]
        Do While vrw4 < 16
            itemObject_ComboBox_WOCTRIMReg18_7(vrw4) = "0x" + Hex(vrw4) + "  " + itemObject_ComboBox_WOCTRIMReg18_7OPT(vrw4) + " %"
            vrw4 += 1
        Loop

        Dim vrw5 As Integer = 0
        'WOCTRIMREG18[3:0]
        Do While vrw5 < 16

            itemObject_ComboBox_WOCTRIMReg18_3(vrw5) = "0x" + Hex(vrw5) + "  " + itemObject_ComboBox_WOCTRIMReg18_3OPT(vrw5) + " %"
            vrw5 += 1
        Loop


        WOCTRIMReg18_7.Enabled = True 'REG18
        WOCTRIMReg18_7.Items.Clear()
        WOCTRIMReg18_7.Items.AddRange(itemObject_ComboBox_WOCTRIMReg18_7)
        WOCTRIMReg18_7.SelectedIndex = 0
        WOCTRIMReg18_7.Font = New System.Drawing.Font(WOCTRIMReg18_7.Font.Name, 7.5!)

        ' The combo was not refilled above, so it keeps its earlier items and is only disabled.
        WOCTRIMReg18_3.Enabled = False
        '---Reg 1dFCTRLCFG  Reg1D[5] = EN_OFET_BLD

        Dim vrw6 As Integer = 0
        ' Unlike the 9122B setup, no register 1D index is marked Resvd here.
        Do While vrw6 < 4
            itemObject_ComboBox_FCTRLCFGReg1D_5(vrw6) = "0x" + Hex(vrw6) + " " + itemObject_ComboBox_FCTRLCFGReg1D_5_opt(vrw6)
            vrw6 += 1
        Loop


        FCTRLCFGReg1D_5.Enabled = True
        FCTRLCFGReg1D_5.Items.Clear()
        FCTRLCFGReg1D_5.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_5)
        FCTRLCFGReg1D_5.SelectedIndex = 0
        FCTRLCFGReg1D_5.Font = New System.Drawing.Font(FCTRLCFGReg1D_5.Font.Name, 7.5!)

    End Sub

#Region "interface"

    ''' <summary>
    ''' Handles the Scroll event of Reg14_19_4_0_0 by passing 0 to vsetscrollbarreg11set. The scroll
    ''' position and event arguments are not read, so every scroll makes the same call.
    ''' </summary>
    Private Sub Reg14_19_4_0_Scroll(sender As Object, e As EventArgs) Handles Reg14_19_4_0_0.Scroll
        Dim sx03 As Integer = 0

        Call vsetscrollbarreg11set(sx03)

    End Sub

#End Region

End Class
