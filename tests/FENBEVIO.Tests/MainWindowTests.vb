''' <summary>
''' Exercises the main window end to end: start-up state, connecting, product selection, register
''' reads and writes, file save and load, dumps, manual transfers, bridge settings and GPIO, the
''' base converter, address sweep, emulation mode, About and exit. Actions run on the UI thread
''' through Run, and control values come back through UiGet. Chip registers are seeded and checked
''' directly with SetChipRegister and ChipRegister. Where bridge calls are checked, a BridgeRecorder
''' is attached and then detached in Finally, so a failing assert cannot leave it in front of the
''' bridge. The exit test closes the shared window and the bridge, and nothing in this class reopens
''' either.
''' </summary>
Public Class MainWindowTests

    Private ReadOnly f As frmMain = MainForm

    Private Sub SelectProduct(ByVal index As Integer)
        ' The change is made on the UI thread so the form's selection handling has reconfigured
        ' the controls before the next read.
        Run(Sub() f.convertervariant1.SelectedIndex = index)
    End Sub

    <Fact>
    Public Sub StartUpOpensTabsConnectsAndSelects9122A()
        ' All four values are read in one UI call.
        Dim state = UiGet(Function() New With {
            .Tabs = f.tabBank.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray(),
            .Connect = f.btnHIDConnect.BackColor,
            .Product = f.convertervariant1.Text,
            .Combos = f.BGTRIMREG15_6.Items.Count})
        Assert.Equal({"IC Control", "OTP", "Test/Trim", "General", "Engineering"}, state.Tabs)
        Assert.Equal(Drawing.Color.LimeGreen, state.Connect)
        Assert.Equal("9122A", state.Product)
        Assert.Equal(128, state.Combos)
        ' The channel must be open straight after start-up, without any click on Connect.
        Assert.True(modHID.HID.isilhid_isConnected(0))
    End Sub

    <Fact>
    Public Sub ConnectReconnectsAndInfoBoxesShowVersions()
        ' Closing first makes the Connect click open the channel and configure it again.
        modHID.HID.isilhid_close()
        Dim recorder As BridgeRecorder = BridgeRecorder.Attach()
        Try
            Run(Sub() Click(f.btnHIDConnect))
            Assert.True(modHID.HID.isilhid_isConnected(0))
            ' Named matches the "member(" prefix, so each list holds only that member's calls, and
            ' a length of one shows it is sent once per connect.
            Assert.Equal({"isilhid_setI2Cconfig(1, 0, 0)"}, recorder.Named("isilhid_setI2Cconfig"))
            Assert.Equal({"isilhid_setGPIOconfig(0, 0, 0)"}, recorder.Named("isilhid_setGPIOconfig"))
        Finally
            ' Detach puts back the bridge object captured at Attach, so later tests talk to the
            ' bridge directly again.
            recorder.Detach()
        End Try
        Run(Sub()
                Click(f.btnGetDLLinfo)
                Click(f.btnGetHIDinfo)
            End Sub)
        Assert.Equal("isilhid stand-in 1.0.0", UiGet(Function() f.txtGetDLLinfo.Text))
        Assert.Equal("simulated bridge firmware 1.0.0", UiGet(Function() f.txtGetHIDinfo.Text))
        Run(Sub() Click(f.btnClearHIDinfo))
        ' Joining both texts checks in one read that Clear empties both boxes.
        Assert.Equal("", UiGet(Function() f.txtGetDLLinfo.Text & f.txtGetHIDinfo.Text))
    End Sub

    <Fact>
    Public Sub EachProductReconfiguresTheRegisterControls()
        ' Each product is reduced to one pipe-joined string of label texts, visibility and enabled
        ' flags and a selected index, so a single assert compares them all.
        Dim look = Function() UiGet(Function() String.Join("|", f.CONVCFG71.Text, f.CONVCFG61.Text, f.BGCFGReg16_5.Text,
                                                              f.lblINTFLG_MASK5.Text, f.INTFLGMASKREG13_4.Visible,
                                                              f.WOCTRIMReg18_7.Enabled, f.WOCTRIMReg18_3.Enabled, f.CONVCFG54.SelectedIndex))
        ' Entry k is the state after selecting product index k. For example, index 1 shows Resvd
        ' for both CONVCFG labels and "Fuse pgm enabled", and only index 6 labels bit 5 "Reserved"
        ' and selects 1 in CONVCFG54.
        Dim expected() As String = {
            "Soft Start enabled|Soft DSCHG enabled|Resvd|EN_OR [5]|False|False|True|0",
            "Resvd|Resvd|Fuse pgm enabled|EN_OR [5]|False|True|True|0",
            "Soft Start enabled|Soft DSCHG enabled|Resvd|EN_OR [5]|False|True|False|0",
            "Resvd|Resvd|Fuse pgm enabled|EN_OR [5]|False|True|False|0",
            "Soft Start enabled|Soft DSCHG enabled|Resvd|AUX_SW [5]|True|False|True|0",
            "Soft Start enabled|Resvd|Resvd|AUX_SW [5]|True|False|True|0",
            "Soft Start enabled|Soft DSCHG enabled|Resvd|Reserved [5]|True|False|True|1"}
        Run(Sub() f.tabBank.SelectedTab = f.TabPage10)
        For index As Integer = 0 To 6
            SelectProduct(index)
            Assert.Equal(expected(index), look())
        Next
        ' Product selection also sets module-level flags. After the loop ends on index 6,
        ' variant_9123B is 1. Going back to index 0 sets variant_9122A and leaves variant_9123 at
        ' 0.
        Assert.Equal(1, variant_9123B)
        SelectProduct(0)
        Assert.Equal(1, variant_9122A)
        Assert.Equal(0, variant_9123)
    End Sub

    <Fact>
    Public Sub SlaveAddressChoiceRedirectsTrafficAndFindReadsRegister2()
        ' The third argument puts 0x50 at slave 0x2A, and 0x50 reads back as decimal 80 once the
        ' test address box says 2A.
        SetChipRegister(&H11, &H50, &H2A)
        Run(Sub()
                f.txtI2Ctestaddr1.Text = "2A"
                Click(f.ReadReg17)
            End Sub)
        Assert.Equal("80", UiGet(Function() f.vset_dec_0.Text))
        SetChipRegister(&H11, &H21)
        Run(Sub()
                ' Choosing index 0x18 in the address combo overrides the 2A typed above, so the
                ' read comes from slave 0x18, whose 0x21 shows as 33.
                f.cboDeviceAddr0.SelectedIndex = &H18
                Click(f.ReadReg17)
            End Sub)
        Assert.Equal("33", UiGet(Function() f.vset_dec_0.Text))
        ' Starting from product 6 shows that Find, with variant checking on, switches the product
        ' back to 9122A.
        SelectProduct(6)
        Dim boxes As List(Of String) = Run(Sub()
                                               f.chkbox_CheckICVariant.Checked = True
                                               Click(f.btnFindI2Caddr)
                                           End Sub)
        Assert.Equal({"I2C Slave address: 18"}, boxes)
        ' Find also stores the address it found in the module-level I2Caddress.
        Assert.Equal(&H18, CInt(I2Caddress))
        Assert.Equal("9122A", UiGet(Function() f.convertervariant1.Text))
    End Sub

    <Fact>
    Public Sub ReadRegisterShowsTheChipByteInItsControls()
        SelectProduct(0)
        ' 100 is 0x64 and shows as 2.5 volts (0.025 per step). 0xA3 splits into an upper nibble of
        ' 10 and a lower nibble of 3, which become the two selected indexes.
        SetChipRegister(&H11, 100)
        SetChipRegister(&H17, &HA3)
        Run(Sub()
                Click(f.ReadReg17)
                Click(f.ReadReg23)
            End Sub)
        Assert.Equal("100|0x64|2.5|10|3", UiGet(Function() String.Join("|", f.vset_dec_0.Text, f.vset_hex_0.Text, f.Reg14_19_VOUT_0.Text,
                                                                         f.OTUVTRIMReg7.SelectedIndex, f.OTUVTRIMReg3.SelectedIndex)))
    End Sub

    <Fact>
    Public Sub ReadFromAnAddressThatDoesNotAnswerReportsNackAndKeepsTheControls()
        SetChipRegister(&H11, 90)
        Run(Sub() Click(f.ReadReg17))
        Dim boxes As List(Of String) = Run(Sub()
                                               ' Slave 0x33 does not answer. The index goes back to
                                               ' 0 inside the same UI call, so later tests do not
                                               ' read from 0x33.
                                               f.cboDeviceAddr0.SelectedIndex = &H33
                                               Click(f.ReadReg17)
                                               f.cboDeviceAddr0.SelectedIndex = 0
                                           End Sub)
        Assert.Equal({"Please check connections." & vbCrLf & "I2C NACK occured."}, boxes)
        Assert.Equal("90", UiGet(Function() f.vset_dec_0.Text))
        ' The failed read is still logged, with data 0xFFFF and status 1 in place of a byte and 0.
        Assert.Equal({"0x33", "READ", "0x11", "0xFFFF", "1"}, UiGet(Function() Text.RegularExpressions.Regex.Replace(CStr(f.listBox_LOG.Items(f.listBox_LOG.Items.Count - 1)), " {2,}", ",").Split(","c).Skip(1).Take(5).ToArray()))
    End Sub

    <Fact>
    Public Sub ReadAllStopsWhenTheBridgeIsGone()
        ' With the bridge closed, the first transfer of Read All fails with error 9 and the loop
        ' stops. Connect is clicked afterwards so later tests find the bridge open.
        modHID.HID.isilhid_close()
        Dim boxes As List(Of String) = Run(Sub() Click(f.ReadAll))
        Run(Sub() Click(f.btnHIDConnect))
        Assert.Equal({"HID Communication: Error 9" & vbCrLf & "Please check USB and HID connectivity.", "Read All terminated."}, boxes)
    End Sub

    <Fact>
    Public Sub WriteRegisterSendsTheByteBuiltFromTheControls()
        SelectProduct(0)
        Run(Sub()
                ' The slider's 150 is the byte sent to register 0x11, and the voltage label
                ' follows at 150 × 0.025 = 3.75. Combo indexes 5 and 9 form the nibbles of 0x59
                ' for register 0x17.
                Drag(f.Reg14_19_4_0_0, 150)
                Click(f.WriteReg17)
                f.OTUVTRIMReg7.SelectedIndex = 5
                f.OTUVTRIMReg3.SelectedIndex = 9
                Click(f.WriteReg23)
            End Sub)
        Assert.Equal(150, ChipRegister(&H11))
        Assert.Equal(&H59, ChipRegister(&H17))
        Assert.Equal("3.75", UiGet(Function() f.Reg14_19_VOUT_0.Text))
    End Sub

    <Fact>
    Public Sub ReadAllFillsTheControlsAndWriteAllSendsThemBack()
        SelectProduct(0)
        ' Ten registers are seeded, read into the controls, zeroed on the chip and then written
        ' back. Getting every original value back shows that Read All and Write All both cover
        ' these registers bit for bit.
        Dim values As New Dictionary(Of Integer, Integer) From {{&H5, &HD6}, {&H7, &H3C}, {&H8, &H29}, {&H11, &H7B}, {&H12, &HA5},
                                                             {&H14, &H96}, {&H15, &HA5}, {&H17, &H59}, {&H1B, &H4C}, {&H1F, &HED}}
        For Each pair In values
            SetChipRegister(pair.Key, pair.Value)
        Next
        Assert.Equal({"Read All completed."}, Run(Sub() Click(f.ReadAll)))
        For Each pair In values
            SetChipRegister(pair.Key, 0)
        Next
        Assert.Equal({"Write All completed."}, Run(Sub() Click(f.WriteAll)))
        Assert.Equal(values.Values, values.Keys.Select(Function(k) ChipRegister(k)))
    End Sub

    <Fact>
    Public Sub SaveWritesOneHexLinePerRegisterAndOpenLoadsAndWrites()
        SelectProduct(0)
        ' Save writes 256 lines of lower-case hex without a prefix, so the slider's 200 appears as
        ' c8 at index 0x11.
        Dim saved As String = TempFile()
        Run(Sub()
                CloseExtras()
                Drag(f.Reg14_19_4_0_0, 200)
                Click(f.mnuFileSave)
            End Sub, files:={saved})
        Dim lines() As String = IO.File.ReadAllLines(saved)
        Assert.Equal(256, lines.Length)
        Assert.Equal("c8", lines(&H11))

        ' The image has only 32 lines, with 0x64 at 0x11 and 0xA3 at 0x17.
        Dim image As String() = Enumerable.Repeat("00", 32).ToArray()
        image(&H11) = "64"
        image(&H17) = "a3"
        SetChipRegister(&H11, 7)
        ' With the first CSV option, Open only fills the controls, so the chip keeps its 7. With
        ' the second, Open also runs Write All, reports both completions and writes the image
        ' bytes.
        Run(Sub() f.rbtn_CSVwrite0.Checked = True)
        Assert.Equal({"File Load completed"}, Run(Sub() Click(f.mnuFileOpen), files:={TempFile(image)}))
        Assert.Equal("100", UiGet(Function() f.vset_dec_0.Text))
        Assert.Equal(7, ChipRegister(&H11))
        Run(Sub() f.rbtn_CSVwrite1.Checked = True)
        Assert.Equal({"File Load completed", "Write All completed."}, Run(Sub() Click(f.mnuFileOpen), files:={TempFile(image)}))
        Assert.Equal(&H64, ChipRegister(&H11))
        Assert.Equal(&HA3, ChipRegister(&H17))

        Dim title As String = UiGet(Function() f.Text)
        ' A non-hex line fails the load with a parse message. Afterwards the window title and
        ' preventInputPause must be back to how they were before the load.
        Assert.StartsWith("Could not find any recognizable digits.", Run(Sub() Click(f.mnuFileOpen), files:={TempFile({"00", "zz"})}).Single())
        Assert.Equal(title, UiGet(Function() f.Text))
        Assert.False(preventInputPause)
    End Sub

    <Fact>
    Public Sub RegisterDumpSavesAll256Registers()
        ' Seeding the first and last registers checks that the dump spans 0x00 to 0xFF, one
        ' lower-case hex line each.
        SetChipRegister(&H0, &H12)
        SetChipRegister(&HFF, &HFE)
        Dim dump As String = TempFile()
        Assert.Equal({"dump completed"}, Run(Sub() Click(f.btnReadDump), files:={dump}))
        Dim lines() As String = IO.File.ReadAllLines(dump)
        Assert.Equal(256, lines.Length)
        Assert.Equal("12", lines(0))
        Assert.Equal("fe", lines(255))
    End Sub

    <Fact>
    Public Sub ManualTransactionWritesBitsAndReadsBack()
        ' Starting from 0, bit buttons 0, 3 and 7 give 1 + 8 + 128 = 137 = 0x89, which Write sends
        ' to register 0x1A at slave 0x18.
        Run(Sub()
                f.txtManualI2Caddr.Text = "18"
                f.txtManualRegaddr.Text = "1A"
                f.txtUpDnManual.Value = 0
                Click(f.btnBit0)
                Click(f.btnBit3)
                Click(f.btnBit7)
                Click(f.btnManualWrite0)
            End Sub)
        Assert.Equal(&H89, ChipRegister(&H1A))
        SetChipRegister(&H1A, &H3C)
        ' Manual Read puts the chip's byte back into the same up-down box.
        Run(Sub() Click(f.btnManualRead))
        Assert.Equal(&H3C, UiGet(Function() CInt(f.txtUpDnManual.Value)))
    End Sub

    <Fact>
    Public Sub BridgeSettingsAndGpioReachTheBridge()
        Dim recorder As BridgeRecorder = BridgeRecorder.Attach()
        Try
            Run(Sub()
                    f.tabBank.SelectedTab = f.TabPage99
                    f.radioI2Cfreq3.Checked = True
                    f.chkCS.Checked = False
                    f.chkCPOL.Checked = True
                    f.tabBank.SelectedTab = f.TabPage90
                    ' Toggling and then clearing Repeat Start causes at least one change whatever
                    ' its starting state, and leaves it cleared for the final I2C configuration
                    ' call.
                    f.chkRepeatStart.Checked = Not f.chkRepeatStart.Checked
                    f.chkRepeatStart.Checked = False
                End Sub)
            Assert.Contains("isilhid_setI2Cfrequency(600)", recorder.Calls)
            ' Last() is used because each checkbox change may send its own configuration call, and
            ' only the final state is checked.
            Assert.Equal("isilhid_setSPIconfig(1, 0, 0)", recorder.Named("isilhid_setSPIconfig").Last())
            Assert.Equal("isilhid_setI2Cconfig(0, 0, 0)", recorder.Named("isilhid_setI2Cconfig").Last())
        Finally
            recorder.Detach()
        End Try
        Run(Sub()
                ' Port one bits 0 and 3 give 1 + 8 = 9, and port two bit 7 gives 128. Clearing the
                ' boxes before Read GPIO shows that the read is what sets them back.
                For Each box As CheckBox In {f.chkGPIOport_one0, f.chkGPIOport_one3, f.chkGPIOport_two7}
                    box.Checked = True
                Next
                Click(f.btnWriteGPIO)
                For Each box As CheckBox In {f.chkGPIOport_one0, f.chkGPIOport_one3, f.chkGPIOport_two7}
                    box.Checked = False
                Next
                Click(f.btnReadGPIO)
            End Sub)
        Dim port1, port2 As Byte
        ' The ports are read from the bridge directly, outside the UI, to confirm what Write GPIO
        ' left on them.
        modHID.HID.isilhid_getGPIOvalue(1, port1, port2)
        Assert.Equal("9 128 True True True", port1 & " " & port2 & " " &
                     UiGet(Function() String.Join(" ", f.chkGPIOport_one0.Checked, f.chkGPIOport_one3.Checked, f.chkGPIOport_two7.Checked)))
    End Sub

    <Fact>
    Public Sub ConverterShowsEachBoxInTheOtherBase()
        Run(Sub()
                ' 255 in the hex box is 0xFF, which shows as decimal 255. 4660 in the decimal box
                ' is 0x1234, which shows as 1234.
                f.txtUpDnHexCalc.Value = 255
                f.txtUpDnDecCalc.Value = 4660
            End Sub)
        Assert.Equal("255 1234", UiGet(Function() f.txtDECfromHEX.Text & " " & f.txtHEXfromDEC.Text))
    End Sub

    <Fact>
    Public Sub SweepReportsEveryAnsweringAddressInRange()
        Dim boxes As List(Of String) = Run(Sub()
                                               ' Only 0x18 and 0x2A answer between 0x10 and 0x30.
                                               ' Both appear in a single message, each on its own
                                               ' line after a leading newline.
                                               f.numUpDnSlaveAddrSweep0.Value = &H10
                                               f.numUpDnSlaveAddrSweep1.Value = &H30
                                               f.numUpDnSlaveAddrSweep2.Value = 2
                                               f.numUpDnSlaveAddrSweep3.Value = 2
                                               Click(f.btnSearchAllSlaveAddr0)
                                           End Sub)
        Assert.Equal({vbNewLine & "Valid I2C Slave address: 18" & vbNewLine & "Valid I2C Slave address: 2A"}, boxes)
    End Sub

    <Fact>
    Public Sub EmulationModeSetsRegister11AndBit7OfThreeRegisters()
        ' Worked trace: 0x01, 0x02 and 0x03 each gain bit 7 to become 0x81, 0x82 and 0x83, and
        ' register 0x11 ends at 0x84.
        SetChipRegister(&H14, &H1)
        SetChipRegister(&H12, &H2)
        SetChipRegister(&H5, &H3)
        Run(Sub() Click(f.btnEmulationMode))
        Assert.Equal({&H84, &H81, &H82, &H83}, {ChipRegister(&H11), ChipRegister(&H14), ChipRegister(&H12), ChipRegister(&H5)})
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim shown As String = Nothing
        ' The handler runs while the About box is open. The labels are sorted so their order on
        ' the form does not matter, and AcceptButton closes the box.
        Run(Sub() Click(f.mnuAbout), dialogHandler:=Sub(form)
                                                         shown = String.Join(" ", form.Controls.OfType(Of Label)().Select(Function(l) l.Text).OrderBy(Function(t) t))
                                                         form.AcceptButton.PerformClick()
                                                     End Sub)
        Assert.Equal("FENBEVIO Family Evaluation Software Version 1.0.0.0", shown)
    End Sub

    <Fact>
    Public Sub ExitClosesTheBridgeAndTheProgram()
        Dim window As frmMain = f
        Run(Sub() Click(window.mnuExit))
        ' The window can still be listed right after the click, so the test polls for up to 20
        ' seconds before checking that the bridge channel is closed.
        Dim deadline As Date = Now.AddSeconds(20)
        Do While Application.OpenForms.Cast(Of Form)().Contains(window)
            Assert.True(Now < deadline, "main window still open")
            Threading.Thread.Sleep(50)
        Loop
        Assert.False(modHID.HID.isilhid_isConnected(0))
    End Sub

End Class
