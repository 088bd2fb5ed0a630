Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

#Region "Variables"
    'PMIC Parameters

    'Device PMBus Addresses

#End Region

#Region "Form Object"
    Private Sub setupformobjectattributes()
        'Form attributes
        Me.Text = PARTNUM & " " & TITLE
        lblInTestMode.Text = "Test Mode Disabled"
        lblInTestMode.ForeColor = Color.Red
        lblDeviceAddr.ForeColor = Color.DimGray

        ' Only the listed part numbers show an access code. ISL98669 shows a single byte, while
        ' the others show two. Any other part hides both labels.
        If PARTNUM = "ISL24882" Then
            lblAccessReg.Text = "Access Reg: 0xDD"
            lblAccessCode.Text = "Access Code: 0x" & hexpad(66, 8) & hexpad(105, 8)
        ElseIf PARTNUM = "ISL24883" Then
            lblAccessReg.Text = "Access Reg: 0xDD"
            lblAccessCode.Text = "Access Code: 0x" & hexpad(66, 8) & hexpad(105, 8)
        ElseIf PARTNUM = "ISL98669" Then
            lblAccessReg.Text = "Access Reg: 0xDD"
            lblAccessCode.Text = "Access Code: 0x" & hexpad(105, 8)
        ElseIf PARTNUM = "ISL24884" Then
            lblAccessReg.Text = "Access Reg: 0xDD"
            lblAccessCode.Text = "Access Code: 0x" & hexpad(66, 8) & hexpad(105, 8)
        Else
            lblAccessReg.Visible = False
            lblAccessCode.Visible = False
        End If

        ' All six frequency radios share one handler, so the handler has to work out which radio
        ' raised the event.
        AddHandler radioI2Cfreq0.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged              'Sets up handler to receive CheckBoxes CheckChanged event
        AddHandler radioI2Cfreq1.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged              'Sets up handler to receive CheckBoxes CheckChanged event
        AddHandler radioI2Cfreq2.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged              'Sets up handler to receive CheckBoxes CheckChanged event
        AddHandler radioI2Cfreq3.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged              'Sets up handler to receive CheckBoxes CheckChanged event
        AddHandler radioI2Cfreq4.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged              'Sets up handler to receive CheckBoxes CheckChanged event
        AddHandler radioI2Cfreq5.CheckedChanged, AddressOf radioI2Cfreq_CheckedChanged              'Sets up handler to receive CheckBoxes CheckChanged event


        'populate Test Word with CheckBox controls
        For i = 0 To 7                                                                              'an array of CheckBox controls (chkTestWord) named chkTestWord0 through chkTestWord7 is established
            Dim chkTestWord As New CheckBox

            With chkTestWord                                                                        'With block used for setting properties of the CheckBox instances created above
                .Size = New Size(29, 31)                                                            'The size of the instance
                ' Bits 0-7 sit right to left from x=470 (b0) to x=316 (b7), so the least
                ' significant bit is rightmost. The upper byte uses 450 instead of 470 below,
                ' which leaves a wider gap between the two bytes.
                .Location = New Point(470 - 22 * i, 16)                                             'The Location of instance (22*i).  Location is relative to the parent control.
                ' The names must stay "chkTestWord" plus the bit number, because later lookups by
                ' name depend on that pattern.
                .Name = "chkTestWord" & i                                                           'The name of the instance
                .CheckAlign = ContentAlignment.BottomCenter                                         'Set the checkmark location on the CheckBox instance to the bottom of the control
                .Text = "b" & i                                                                     'Puts b+# with the bit number below the control
                .Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)                      'set the font for the text in the instance
                .TextAlign = ContentAlignment.BottomCenter                                            'Set the text location in the CheckBox instance to be at the bottom of the control
            End With

            ' Adding the boxes to manualbox means they are hidden along with it outside
            ' engineering mode.
            Me.manualbox.Controls.Add(chkTestWord)                                                  'An instance named chkTestWord is added to the manualbox Groupbox

            AddHandler chkTestWord.CheckedChanged, AddressOf chkTestWord_CheckedChanged             'Sets up chkTestWord_CheckedChanged routine to receive CheckBoxes CheckChanged event
        Next

        For i = 8 To 15
            Dim chkTestWord As New CheckBox

            With chkTestWord
                .Size = New Size(29, 31)
                ' 20 px further left than the lower byte: b8 lands at 274 rather than 294, and b15
                ' at 120.
                .Location = New Point(450 - 22 * i, 16)
                .Name = "chkTestWord" & i
                .CheckAlign = ContentAlignment.BottomCenter
                .Text = "b" & i
                .Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                .TextAlign = ContentAlignment.BottomCenter
            End With

            Me.manualbox.Controls.Add(chkTestWord)

            AddHandler chkTestWord.CheckedChanged, AddressOf chkTestWord_CheckedChanged
        Next

        ' Any size of 8 or less, including zero, disables the upper byte. Any larger size keeps
        ' all 16 bits enabled.
        If TestRegSize <= 8 Then
            For i = 8 To 15
                getControlFromName(Me, "chkTestWord" & i).Enabled = False
            Next

            txtUpDnManualMSB.Enabled = False
        End If

        If UseB14 = False Then
            btnSetAllBit14.Visible = False
        End If

        'Setup PMIC controls if PMIC
        If isPMIC = False Then                                                                      'If not PMIC
            gboxIOPAGE.Visible = False                                                              'The IOPAGE groupbox is not shown on the dialog box
        Else
            Dim RailAvailFound As Boolean = False
            Dim x As Byte = 0                                                                       'integer value for Page counter
            'Populate cboIOPAGE.Items with available Pages
            With cboIOPAGE
                ' A placeholder is added for unused pages too, so each item's index equals its
                ' page number.
                For Each IsUsed As Boolean In isPageUsed                                            'set in modGeneric
                    If IsUsed Then
                        .Items.Add("Page " & x)                                                      '.Items.Add puts the text "Page 0" (for x = 0) in the combobox in the box on the dialog
                    Else
                        .Items.Add("N/A")
                    End If

                    x += 1                                                                          'integer value for Page counter
                Next

                ' This requires isPageUsed to have at least one entry. An empty list leaves no
                ' item for index 0.
                .SelectedIndex = 0                                                                  'Selected Index is set to 0
                .Enabled = True                                                                     'The combobox is enabled
            End With
        End If

        ' This runs after the PMIC block, so outside engineering mode the page box is hidden even
        ' on a PMIC. In engineering mode the title set at the top is replaced.
        If isEngineeringMode Then
            Me.Text = "ISL" & frmMain.convertervariant1.SelectedItem.ToString & " Bitwise Access (Engineering Mode)"
        Else
            Me.manualbox.Visible = False
            Me.lblInTestMode.Visible = False
            Me.btnTestModeAccess0.Visible = False
            Me.btnTestModeAccess1.Visible = False
            Me.gboxIOPAGE.Visible = False
            Me.tabBank.TabPages.Remove(Me.TabPage7)
        End If
        ' Both address boxes start with the same address.
        txtI2Ctestaddr.Text = hexpad(I2Caddress, 8)
        txtManAddr.Text = hexpad(I2Caddress, 8)

        ' The Byte values are stored in Object fields, so reads of these fields get boxed values.
        WP_SLAVE_ADDR_0 = SlaveAddr1A
        WP_SLAVE_ADDR_1 = SlaveAddr1B
        SLAVE_ADDR_0 = SlaveAddr2A
        SLAVE_ADDR_1 = SlaveAddr2B
    End Sub
#End Region

    ''' <summary>
    ''' Returns 1 if bit "place" of "number" is set, and 0 otherwise. For example, number 10 (binary
    ''' 1010) gives 1 for place 1 (mask 2) and 0 for place 2 (mask 4).
    ''' </summary>
    Public Function bit_extract(ByVal number As Integer, ByVal place As Integer) As Integer
        ' 2 ^ place is a Double converted by CInt, so place must be 0 to 30. At 31 the result no
        ' longer fits in an Integer.
        Dim bitMask As Integer = CInt(2 ^ place)
        If (number And bitMask) <> 0 Then
            Return 1
        Else
            Return 0
        End If
    End Function
End Class
