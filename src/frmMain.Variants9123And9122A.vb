' Handles the converter-variant selector on the main form and rebuilds the register-field controls
' for the chosen variant. The selection handler turns the list position into the shared variant_*
' flag fields and resets VSETdecmin. It then calls the matching *_selected layout routine and
' reruns Reg14_19_4_0_Scroll. The layout routines read isEngineeringMode and the variant flags to
' decide which controls are visible or enabled, which labels they show and which item list each
' combo box gets. They also mask the shared Reg0x012_ByteVal. The flags must be set before a
' layout routine runs, because variant_9123_selected branches on variant_9123A and variant_9123B.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO.TextFieldParser
Imports System.IO.FileStream

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change. Each recognised position sets all seven variant flags
    ''' together, so a flag left over from an earlier selection is always overwritten.
    ''' </summary>
    Private Sub convertervariant1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles convertervariant1.SelectedIndexChanged

        ' SelectedIndex is -1 when the selection is cleared; returning here leaves the flags and
        ' controls as the previous variant set them.
        If convertervariant1.SelectedIndex = -1 Then Exit Sub

        Dim i As Int32
        For i = 0 To 4
            ' Position 4 is the base 9123 variant. An entry whose text contains "RESERVED" matches
            ' no branch, so the flags and controls keep their previous state.
            If (convertervariant1.SelectedIndex = 4 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED")) Then
                ' Every branch resets VSETdecmin to 0 before switching the variant.
                VSETdecmin = 0
                variant_9123 = 1
                variant_9123A = 0
                variant_9123B = 0
                variant_9122A = 0
                variant_9122B = 0
                variant_9116A = 0
                variant_9116B = 0
                ' The scroll handler is called with a fresh EventArgs only after the flags are set
                ' and the layout routine has rebuilt the controls.
                Call variant_9123_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            ElseIf convertervariant1.SelectedIndex = 0 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED") Then
                VSETdecmin = 0
                variant_9123 = 0
                variant_9123A = 0
                variant_9123B = 0
                variant_9122A = 1
                variant_9122B = 0
                variant_9116A = 0
                variant_9116B = 0
                Call variant_9122A_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            ElseIf convertervariant1.SelectedIndex = 1 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED") Then
                VSETdecmin = 0
                variant_9123 = 0
                variant_9123A = 0
                variant_9123B = 0
                variant_9122A = 0
                variant_9122B = 1
                variant_9116A = 0
                variant_9116B = 0
                Call variant_9122B_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            ElseIf convertervariant1.SelectedIndex = 2 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED") Then
                VSETdecmin = 0
                variant_9123 = 0
                variant_9123A = 0
                variant_9123B = 0
                variant_9122A = 0
                variant_9122B = 0
                variant_9116A = 1
                variant_9116B = 0
                Call variant_9116A_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            ElseIf convertervariant1.SelectedIndex = 3 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED") Then
                VSETdecmin = 0
                variant_9123 = 0
                variant_9123A = 0
                variant_9123B = 0
                variant_9122A = 0
                variant_9122B = 0
                variant_9116A = 0
                variant_9116B = 1
                Call variant_9116B_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            ElseIf convertervariant1.SelectedIndex = 5 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED") Then
                VSETdecmin = 0
                variant_9123 = 1
                variant_9123A = 1
                variant_9123B = 0
                variant_9122A = 0
                variant_9122B = 0
                variant_9116A = 0
                variant_9116B = 0
                Call variant_9123_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            ElseIf convertervariant1.SelectedIndex = 6 AndAlso Not convertervariant1.SelectedItem.ToString.Contains("RESERVED") Then
                VSETdecmin = 0
                variant_9123 = 1
                variant_9123A = 0
                variant_9123B = 1
                variant_9122A = 0
                variant_9122B = 0
                variant_9116A = 0
                variant_9116B = 0
                Call variant_9123_selected()
                Call Reg14_19_4_0_Scroll(sender, New System.EventArgs)
            Else
            End If
        Next

    End Sub

    ''' <summary>
    ''' Configures the controls for the 9123 family. Its output changes with variant_9123A,
    ''' variant_9123B and isEngineeringMode.
    ''' </summary>
    Public Sub variant_9123_selected()

        ' FAULT2 and FAULT1 are shown only in engineering mode.
        If Not isEngineeringMode Then
            'FAULT2 & FAULT1 = 0
            FAULT2.Visible = False
            FAULT1.Visible = False

        Else
            'FAULT2 & FAULT1 = 1
            FAULT2.Visible = True
            FAULT1.Visible = True
        End If

        'FAULT0 = 0
        FAULT0.Visible = False
        ' FAULT0 is hidden for every 9123 sub-variant, whatever the mode.
        GroupBox9.Visible = True

        'CONVCFG70 & CONVCFG71
        Reg0x012_ByteVal = Reg0x012_ByteVal And &HFF
        ' The And &HFF on the line above keeps only the low 8 bits, for example 0x1C5 becomes
        ' 0xC5. Bits 7 and 6 are not changed by it.
        CONVCFG71.Enabled = True
        CONVCFG70.Enabled = True
        CONVCFG71.Text = "Soft Start enabled"
        CONVCFG70.Text = "Soft Start inhibit"

        ' For 9123A in customer mode the bit 6 group is hidden and Reg0x012_ByteVal keeps bit 6.
        ' In engineering mode the group is shown with "Resvd" labels and bit 6 is cleared.
        If variant_9123A = 1 Then
            'CONVCFG60 & CONVCFG61 RESERVED
            If Not isEngineeringMode Then
                GroupBox10.Visible = False
            Else
                GroupBox10.Visible = True
                ' &HBF clears only bit 6, for example 0xC5 And &HBF = 0x85.
                Reg0x012_ByteVal = Reg0x012_ByteVal And &HBF
                CONVCFG61.Enabled = True
                CONVCFG60.Enabled = True
                CONVCFG61.Text = "Resvd"
                CONVCFG60.Text = "Resvd"
            End If
        Else
            'CONVCFG60 & CONVCFG61
            GroupBox10.Visible = True
            Reg0x012_ByteVal = Reg0x012_ByteVal And &HBF
            CONVCFG61.Enabled = True
            CONVCFG60.Enabled = True
            CONVCFG61.Text = "Soft DSCHG enabled"
            CONVCFG60.Text = "Soft DSCHG disabled"
        End If


        ' 9123B uses its own CONVCFG54 list and defaults to its second entry (index 1), so that
        ' list needs at least two items. The other variants default to index 0.
        If variant_9123B = 1 Then
            'CONVCFG54
            CONVCFG54.Enabled = True
            CONVCFG54.Items.Clear()
            CONVCFG54.Items.AddRange(itemObject_ComboBox_CONVCFG54_variant_9123B)
            ' The combo box is looked up by name through getControlFromName and cast with CType,
            ' which throws InvalidCastException if the result is not a ComboBox.
            CType(getControlFromName(Me, "CONVCFG54"), ComboBox).SelectedIndex = 1
            CONVCFG54.Font = New Font(CONVCFG54.Font.Name, 7.5)
        Else
            'CONVCFG54
            CONVCFG54.Enabled = True
            CONVCFG54.Items.Clear()
            CONVCFG54.Items.AddRange(itemObject_ComboBox_CONVCFG54)
            CType(getControlFromName(Me, "CONVCFG54"), ComboBox).SelectedIndex = 0
            CONVCFG54.Font = New Font(CONVCFG54.Font.Name, 7.5)
        End If

        'CONVCFG32
        CONVCFG32.Enabled = True
        CONVCFG32.Items.Clear()
        ' Engineering mode always gets the full CONVCFG32 list. Customer mode gets the 9123B list
        ' or the customer list, depending on the sub-variant.
        If isEngineeringMode Then
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32)
        Else
            If variant_9123B = 1 Then
                CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_variant_9123B)
            Else
                CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_CUSTOMER)
            End If
        End If

        CType(getControlFromName(Me, "CONVCFG32"), ComboBox).SelectedIndex = 0
        ' The new Font keeps the family name but sets 7.5 points with regular style.
        CONVCFG32.Font = New Font(CONVCFG32.Font.Name, 7.5)

        'CONVCFG80
        CONVCFG80.Enabled = True
        CONVCFG80.Items.Clear()
        CONVCFG80.Items.AddRange(itemObject_ComboBox_CONVCFG80)
        CType(getControlFromName(Me, "CONVCFG80"), ComboBox).SelectedIndex = 0
        CONVCFG80.Font = New Font(CONVCFG80.Font.Name, 7.5)


        'INTFLGMASKREG13_4
        INTFLGMASKREG13_4.Visible = True
        ' Bit 4 is made visible for the 9123 family with the label "EN_OR [4]", and its list is
        ' reloaded with index 0 selected.
        INTFLGMASKREG13_4.Items.Clear()
        INTFLGMASKREG13_4.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_4)
        CType(getControlFromName(Me, "INTFLGMASKREG13_4"), ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_4.Font = New Font(INTFLGMASKREG13_4.Font.Name, 7.5)
        lblINTFLG_MASK4.Visible = True
        lblINTFLG_MASK4.Text = "EN_OR [4]"

        'INTFLGMASKREG13_7
        If INTFLGMASKREG13_4.Visible Then
            ' Bit 4 was just made visible, so this branch runs and hides bit 7's controls whenever
            ' bit 4's parent containers are shown too. The Visible getter returns false while a
            ' parent is hidden, which would send control to the else branch instead.
            lblINTFLG_MASK7.Visible = False
            lblINTFLG_MASK_DETAIL7.Visible = False
            INTFLGMASKREG13_7.Visible = False
        Else
            ' If bit 7 is not hidden here, engineering mode shows its controls and customer mode
            ' leaves them as they were.
            If isEngineeringMode Then
                lblINTFLG_MASK7.Visible = True
                lblINTFLG_MASK_DETAIL7.Visible = True
                INTFLGMASKREG13_7.Visible = True
            End If

        End If

        'INTFLGMASKREG13_5 & INTFLGMASKREG13_76
        'INTFLGMASKREG13_5
        If variant_9123B = 1 Then
            ' For 9123B, bit 5 is labelled reserved and is editable only in engineering mode. It
            ' is still filled and set to index 0 so it holds a defined selection.
            If isEngineeringMode Then
                INTFLGMASKREG13_5.Enabled = True
            End If
            If Not isEngineeringMode Then
                INTFLGMASKREG13_5.Enabled = False
            End If
            INTFLGMASKREG13_5.Items.Clear()
            INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9123B)
            CType(getControlFromName(Me, "INTFLGMASKREG13_5"), ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_5.Font = New Font(INTFLGMASKREG13_5.Font.Name, 7.5)
            lblINTFLG_MASK5.Visible = True
            lblINTFLG_MASK5.Text = "Reserved [5]"
        Else
            ' The other 9123 sub-variants make bit 5 editable in both modes and label it "AUX_SW
            ' [5]".
            INTFLGMASKREG13_5.Enabled = True
            INTFLGMASKREG13_5.Items.Clear()
            INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5)
            CType(getControlFromName(Me, "INTFLGMASKREG13_5"), ComboBox).SelectedIndex = 0
            INTFLGMASKREG13_5.Font = New Font(INTFLGMASKREG13_5.Font.Name, 7.5)
            lblINTFLG_MASK5.Visible = True
            lblINTFLG_MASK5.Text = "AUX_SW [5]"
        End If

        'INTFLGMASKREG13_76
        INTFLGMASKREG13_76.Enabled = True
        INTFLGMASKREG13_76.Items.Clear()
        INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76)
        CType(getControlFromName(Me, "INTFLGMASKREG13_76"), ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_76.Font = New Font(INTFLGMASKREG13_76.Font.Name, 7.5)

        If Not isEngineeringMode Then
            ' GroupBox62 ends up visible in both modes.
            GroupBox62.Visible = True
        Else
            GroupBox62.Visible = True
        End If

        'BGCFGReg16_4 & BGCFGReg16_5
        BGCFGReg16_4.Enabled = False
        ' Bits 4 and 5 of the register 16 group are disabled and labelled "Resvd" for this
        ' variant.
        BGCFGReg16_5.Enabled = False
        BGCFGReg16_4.Text = "Resvd"
        BGCFGReg16_5.Text = "Resvd"

        'WOCTRIMReg18_7 & WOCTRIMReg18_3 + OPT
        WOCTRIMReg18_7.Enabled = False
        Dim index As Int32
        ' Each entry is "0x", one hex digit, two spaces, the option text and " %". For example,
        ' index 11 gives "0xB  " + option(11) + " %". Both label arrays and both option arrays
        ' need at least 16 elements.
        For index = 0 To 15
            itemObject_ComboBox_WOCTRIMReg18_7(index) = CType("0x" + Hex(index) + "  ", String) + itemObject_ComboBox_WOCTRIMReg18_7OPT(index) + " %"
        Next
        For index = 0 To 15
            itemObject_ComboBox_WOCTRIMReg18_3(index) = CType("0x" + Hex(index) + "  ", String) + itemObject_ComboBox_WOCTRIMReg18_3OPT(index) + " %"
        Next
        ' Only the bit 3 list is loaded into a combo box here; WOCTRIMReg18_7 stays disabled.
        WOCTRIMReg18_3.Enabled = True
        WOCTRIMReg18_3.Items.Clear()
        WOCTRIMReg18_3.Items.AddRange(itemObject_ComboBox_WOCTRIMReg18_3)
        WOCTRIMReg18_3.SelectedIndex = 0
        WOCTRIMReg18_3.Font = New Font(WOCTRIMReg18_3.Font.Name, 7.5)


        'FCTRLCFGReg1D_5
        For index = 0 To 3
            ' These labels use a single space, for example index 3 gives "0x3 " + option(3). The
            ' arrays need at least 4 elements.
            itemObject_ComboBox_FCTRLCFGReg1D_5(index) = CType("0x" + Hex(index) + " ", String) + itemObject_ComboBox_FCTRLCFGReg1D_5_opt(index)
        Next

        FCTRLCFGReg1D_5.Enabled = True
        FCTRLCFGReg1D_5.Items.Clear()
        FCTRLCFGReg1D_5.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_5)
        ' The first entry is preselected each time the variant changes.
        FCTRLCFGReg1D_5.SelectedIndex = 0
        FCTRLCFGReg1D_5.Font = New Font(FCTRLCFGReg1D_5.Font.Name, 7.5)

    End Sub

    ''' <summary>
    ''' Configures the controls for 9122A. Compared with the 9123 layout, it hides bit 4 of the mask
    ''' register, shows FAULT0 in engineering mode and keeps bit 6 of Reg0x012_ByteVal.
    ''' </summary>
    Public Sub variant_9122A_selected()

        If Not isEngineeringMode Then
            'FAULT2 & FAULT1 = 0
            FAULT2.Visible = False
            FAULT1.Visible = False
        Else
            'FAULT2 & FAULT1 = 1
            FAULT2.Visible = True
            FAULT1.Visible = True
        End If

        'FAULT0
        If isEngineeringMode Then
            ' FAULT0 is shown only in engineering mode and hidden otherwise.
            FAULT0.Visible = True
        End If

        If Not isEngineeringMode Then
            FAULT0.Visible = False
        End If

        GroupBox9.Visible = True

        'CONVCFG70 & CONVCFG71
        Reg0x012_ByteVal = Reg0x012_ByteVal And &HFF
        ' Unlike the 9123 path, both masks in this routine use &HFF, so bit 6 of Reg0x012_ByteVal
        ' is kept.
        CONVCFG71.Enabled = True
        CONVCFG70.Enabled = True
        CONVCFG71.Text = "Soft Start enabled"
        CONVCFG70.Text = "Soft Start inhibit"

        'CONVCFG60 & CONVCFG61
        GroupBox10.Visible = True
        Reg0x012_ByteVal = Reg0x012_ByteVal And &HFF
        CONVCFG61.Enabled = True
        CONVCFG60.Enabled = True
        CONVCFG61.Text = "Soft DSCHG enabled"
        CONVCFG60.Text = "Soft DSCHG disabled"

        'CONVCFG54
        CONVCFG54.Enabled = True
        CONVCFG54.Items.Clear()
        CONVCFG54.Items.AddRange(itemObject_ComboBox_CONVCFG54)
        CType(getControlFromName(Me, "CONVCFG54"), ComboBox).SelectedIndex = 0
        CONVCFG54.Font = New Font(CONVCFG54.Font.Name, 7.5)

        'CONVCFG32
        CONVCFG32.Enabled = True
        CONVCFG32.Items.Clear()
        ' There is no 9123B-style list here: engineering mode gets the full CONVCFG32 list and
        ' customer mode gets the customer list.
        If isEngineeringMode Then
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32)
        Else
            CONVCFG32.Items.AddRange(itemObject_ComboBox_CONVCFG32_CUSTOMER)
        End If
        CType(getControlFromName(Me, "CONVCFG32"), ComboBox).SelectedIndex = 0
        CONVCFG32.Font = New Font(CONVCFG32.Font.Name, 7.5)

        'CONVCFG80
        CONVCFG80.Enabled = True
        CONVCFG80.Items.Clear()
        CONVCFG80.Items.AddRange(itemObject_ComboBox_CONVCFG80)
        CType(getControlFromName(Me, "CONVCFG80"), ComboBox).SelectedIndex = 0
        CONVCFG80.Font = New Font(CONVCFG80.Font.Name, 7.5)

        'INTFLGMASKREG13_4
        INTFLGMASKREG13_4.Visible = False
        ' Bit 4 is hidden but is still filled and set to index 0, so it holds a defined selection.
        INTFLGMASKREG13_4.Items.Clear()
        INTFLGMASKREG13_4.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_4)
        CType(getControlFromName(Me, "INTFLGMASKREG13_4"), ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_4.Font = New Font(INTFLGMASKREG13_4.Font.Name, 7.5)
        lblINTFLG_MASK4.Visible = False
        lblINTFLG_MASK4.Text = "EN_OR [4]"

        'INTFLGMASKREG13_7
        If INTFLGMASKREG13_4.Visible Then
            ' Bit 4 was just hidden, so the getter is false and the else branch runs. Engineering
            ' mode shows bit 7; customer mode leaves it as it was.
            lblINTFLG_MASK7.Visible = False
            lblINTFLG_MASK_DETAIL7.Visible = False
            INTFLGMASKREG13_7.Visible = False
        Else
            If isEngineeringMode Then
                lblINTFLG_MASK7.Visible = True
                lblINTFLG_MASK_DETAIL7.Visible = True
                INTFLGMASKREG13_7.Visible = True
            End If

        End If

        'INTFLGMASKREG13_5 & INTFLGMASKREG13_76
        'INTFLGMASKREG13_5
        INTFLGMASKREG13_5.Enabled = True
        ' Bit 5 uses the 9122 list, is editable in both modes and is labelled "EN_OR [5]".
        INTFLGMASKREG13_5.Visible = True
        INTFLGMASKREG13_5.Items.Clear()
        INTFLGMASKREG13_5.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_5_9122)
        CType(getControlFromName(Me, "INTFLGMASKREG13_5"), ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_5.Font = New Font(INTFLGMASKREG13_5.Font.Name, 7.5)
        lblINTFLG_MASK5.Visible = True
        lblINTFLG_MASK5.Text = "EN_OR [5]"

        'INTFLGMASKREG13_76
        INTFLGMASKREG13_76.Enabled = True
        INTFLGMASKREG13_76.Items.Clear()
        INTFLGMASKREG13_76.Items.AddRange(itemObject_ComboBox_INTFLGMASKREG13_76)
        CType(getControlFromName(Me, "INTFLGMASKREG13_76"), ComboBox).SelectedIndex = 0
        INTFLGMASKREG13_76.Font = New Font(INTFLGMASKREG13_76.Font.Name, 7.5)

        If Not isEngineeringMode Then
            GroupBox62.Visible = True
        Else
            GroupBox62.Visible = True
        End If

        'BGCFGReg16_4 & BGCFGReg16_5
        BGCFGReg16_4.Enabled = False
        ' As in the 9123 layout, register 16 bits 4 and 5 are disabled and labelled "Resvd".
        BGCFGReg16_5.Enabled = False
        BGCFGReg16_4.Text = "Resvd"
        BGCFGReg16_5.Text = "Resvd"

        'WOCTRIMReg18_7 & WOCTRIMReg18_3 + OPT
        WOCTRIMReg18_7.Enabled = False
        Dim index As Int32
        For index = 0 To 15
            itemObject_ComboBox_WOCTRIMReg18_7(index) = CType("0x" + Hex(index) + "  ", String) + itemObject_ComboBox_WOCTRIMReg18_7OPT(index) + " %"
        Next
        For index = 0 To 15
            itemObject_ComboBox_WOCTRIMReg18_3(index) = CType("0x" + Hex(index) + "  ", String) + itemObject_ComboBox_WOCTRIMReg18_3OPT(index) + " %"
        Next
        WOCTRIMReg18_3.Enabled = True
        WOCTRIMReg18_3.Items.Clear()
        ' ReDim without Preserve replaces the array with a new 16-element array (indexes 0 to 15).
        ' The loop below must refill it before it is added to the combo box.
        ReDim itemObject_ComboBox_WOCTRIMReg18_3(15)
        For index = 0 To 15
            itemObject_ComboBox_WOCTRIMReg18_3(index) = CType("0x" + Hex(index) + "  ", String) + itemObject_ComboBox_WOCTRIMReg18_3OPT(index) + " %"
        Next
        WOCTRIMReg18_3.Items.AddRange(itemObject_ComboBox_WOCTRIMReg18_3)
        WOCTRIMReg18_3.SelectedIndex = 0
        WOCTRIMReg18_3.Font = New Font(WOCTRIMReg18_3.Font.Name, 7.5)


        'FCTRLCFGReg1D_5
        For index = 0 To 3
            ' Entries 0 and 1 become "Resvd", and 2 and 3 get hex labels such as "0x2 " +
            ' option(2). The default selection of index 0 therefore shows "Resvd".
            If index <= 1 And index >= 0 Then
                itemObject_ComboBox_FCTRLCFGReg1D_5(index) = "Resvd"
            Else
                itemObject_ComboBox_FCTRLCFGReg1D_5(index) = CType("0x" + Hex(index) + " ", String) + itemObject_ComboBox_FCTRLCFGReg1D_5_opt(index)
            End If
        Next

        FCTRLCFGReg1D_5.Enabled = True
        FCTRLCFGReg1D_5.Items.Clear()
        FCTRLCFGReg1D_5.Items.AddRange(itemObject_ComboBox_FCTRLCFGReg1D_5)
        FCTRLCFGReg1D_5.SelectedIndex = 0
        FCTRLCFGReg1D_5.Font = New Font(FCTRLCFGReg1D_5.Font.Name, 7.5)

    End Sub

End Class
