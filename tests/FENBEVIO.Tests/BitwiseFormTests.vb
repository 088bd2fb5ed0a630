''' <summary>
''' Drives the bitwise register form through the running main window, as a user would, and checks
''' both what the form shows and what reaches the simulated chips. Each test opens the form through
''' OpenExtras, or OpenWithTestdef for a custom testdef file. It acts on the controls inside Run on
''' the UI thread and reads results back with UiGet, ChipRegister or a BridgeRecorder attached only
''' for the span of the action. SetChipRegister plants a chip value before a read, so the value the
''' form then shows can only have come from the chip. The message box texts returned by Run are
''' compared as part of the result.
''' </summary>
Public Class BitwiseFormTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test reads MainForm afresh, which
    ''' restarts the program if the main window has gone.
    ''' </summary>
    Private ReadOnly f As frmMain = MainForm

    ''' <summary>
    ''' Searches nested controls too, since the register groups sit inside tab pages; Single fails
    ''' the test if a name is missing or occurs twice.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal x As frmExtras, ByVal name As String) As T
        Return CType(x.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub EachProductLoadsItsRegisterPages()
        For product As Integer = 0 To 6
            Dim x As frmExtras = OpenExtras(product)
            Dim name As String = UiGet(Function() f.convertervariant1.Text)
            Dim shown As String = UiGet(Function() String.Join("|", x.txtPARTNUM.Text, x.Text, x.tabBank.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).First(),
                                                             x.tabBank.TabCount, x.txtTotalReg.Text, x.txtSlaveAddr.Text, Find(Of GroupBox)(x, "RegBox11").Text))
            ' Every product is expected to show the same layout: Engineering as the first tab, 8
            ' tabs, 26 registers, slave address 18 in both fields and a group titled VSET::11;
            ' only the part number follows the selected name.
            Assert.Equal("ISL" & name & "|ISL" & name & " Bitwise Access (Engineering Mode)|Engineering|8|26|18, 18|VSET::11", shown)
        Next
        Dim last As frmExtras = OpenExtras(6)
        Assert.Equal("RESERVED", UiGet(Function() Find(Of Label)(last, "lblRegBit1905").Text))
    End Sub

    <Fact>
    Public Sub BridgeConnectInfoAndSettingsFromThisForm()
        Dim x As frmExtras = OpenExtras()
        ' Closing first makes btnHIDConnect do a real reconnect, and the recorder is attached
        ' afterwards so it counts only the calls these clicks cause.
        modHID.HID.isilhid_close()
        Dim recorder As BridgeRecorder = BridgeRecorder.Attach()
        Try
            Run(Sub()
                    Click(x.btnHIDConnect)
                    Click(x.btnGetDLLinfo)
                    Click(x.btnGetHIDinfo)
                    x.chkRepeatStart.Checked = False
                    x.chkCPHA.Checked = True
                    x.radioI2Cfreq0.Checked = True
                End Sub)
            Assert.True(modHID.HID.isilhid_isConnected(0))
            Assert.Equal("isilhid stand-in 1.0.0|simulated bridge firmware 1.0.0", UiGet(Function() x.txtGetDLLinfo.Text & "|" & x.txtGetHIDinfo.Text))
            ' Recorder entries read as name(arguments); these clicks are expected to configure
            ' GPIO exactly once.
            Assert.Equal({"isilhid_setGPIOconfig(0, 1, 0)"}, recorder.Named("isilhid_setGPIOconfig"))
            ' The first I2C config call carries repeat start 1, and unchecking the box sends a
            ' second call with 0.
            Assert.Equal({"isilhid_setI2Cconfig(1, 0, 0)", "isilhid_setI2Cconfig(0, 0, 0)"}, recorder.Named("isilhid_setI2Cconfig"))
            ' Checking CPHA is expected to change the SPI call from (0, 0, 1) to (0, 1, 0), with
            ' the third argument changing too.
            Assert.Equal({"isilhid_setSPIconfig(0, 0, 1)", "isilhid_setSPIconfig(0, 1, 0)"}, recorder.Named("isilhid_setSPIconfig"))
            ' Only the last frequency call is checked: radio button 0 is expected to select 100
            ' kHz.
            Assert.Equal("isilhid_setI2Cfrequency(100)", recorder.Named("isilhid_setI2Cfrequency").Last())
        Finally
            recorder.Detach()
        End Try
        Run(Sub() Click(x.btnClearHIDinfo))
        Assert.Equal("", UiGet(Function() x.txtGetDLLinfo.Text & x.txtGetHIDinfo.Text))
    End Sub

    <Fact>
    Public Sub GpioPortsAndPulseTrain()
        Dim x As frmExtras = OpenExtras()
        Run(Sub()
                x.chkGPIOport_one1.Checked = True
                x.chkGPIOport_two4.Checked = True
                Click(x.btnWriteGPIO)
                x.chkGPIOport_one1.Checked = False
                x.chkGPIOport_two4.Checked = False
                Click(x.btnReadGPIO)
            End Sub)
        ' The boxes are unchecked before the read, so both can only come back checked from the
        ' values the write stored in the bridge.
        Assert.Equal("True True", UiGet(Function() x.chkGPIOport_one1.Checked & " " & x.chkGPIOport_two4.Checked))
        Dim recorder As BridgeRecorder = BridgeRecorder.Attach()
        Dim boxes As List(Of String)
        Try
            boxes = Run(Sub()
                            x.txtUpDnBBdelay.Value = 1
                            x.txtUpDnBBcount.Value = 3
                            Click(x.btnBBstart)
                            ' The worker is a private field, so it is reached through reflection.
                            ' Its completion is delivered on this UI thread, so the loop pumps
                            ' messages with DoEvents; a plain wait would never let that completion
                            ' through.
                            Dim worker = CType(GetType(frmExtras).GetField("bw", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(x), ComponentModel.BackgroundWorker)
                            Dim deadline As Date = Now.AddSeconds(20)
                            Do While worker.IsBusy AndAlso Now < deadline
                                Application.DoEvents()
                                Threading.Thread.Sleep(5)
                            Loop
                        End Sub)
        Finally
            recorder.Detach()
        End Try
        Assert.Equal({"Done!"}, boxes)
        ' With a count of 3, eight GPIO writes are expected, with port 1 alternating between 2 and
        ' 6 (bit 2 toggling) and port 2 held at 0; only the argument part of each entry is
        ' compared.
        Assert.Equal({"(2, 0)", "(6, 0)", "(2, 0)", "(6, 0)", "(2, 0)", "(6, 0)", "(2, 0)", "(6, 0)"},
                     recorder.Named("isilhid_setGPIOvalue").Select(Function(c) c.Substring(c.IndexOf("("c))))
    End Sub

    <Fact>
    Public Sub AccessModesReachTheChipAndTestAddressRedirectsRegisterTraffic()
        Dim x As frmExtras = OpenExtras()
        ' Register 0x95 is zeroed first, so the 2 checked below must have been written by the
        ' form.
        SetChipRegister(&H95, 0)
        Run(Sub()
                Click(x.btnEnREAregspace)
                Click(x.btnTestModeAccess0)
            End Sub)
        ' After the register space is enabled and test mode is entered, the chip is expected to
        ' hold 2 at 0x95, 0xE5 at 0x0F and 0x30 at 0x14.
        Assert.Equal({2, &HE5, &H30}, {ChipRegister(&H95), ChipRegister(&HF), ChipRegister(&H14)})
        Assert.Equal("Test Mode Enabled", UiGet(Function() x.lblInTestMode.Text))
        Run(Sub() Click(x.btnTestModeAccess1))
        ' Leaving test mode is expected to set 0x14 to 0x31.
        Assert.Equal(&H31, ChipRegister(&H14))
        Assert.Equal("Test Mode Disabled", UiGet(Function() x.lblInTestMode.Text))
        ' AppDriver starts the program with ISILHID_SIM_ADDRS set to 2A, so a second chip answers
        ' at 0x2A. Zeroing its 0x11 first shows that the group write went to that chip once the
        ' test address field reads 2A.
        SetChipRegister(&H11, 0, &H2A)
        Run(Sub()
                x.txtI2Ctestaddr.Text = "2A"
                Find(Of NumericUpDown)(x, "txtUpDnRegLSBn11").Value = &H6D
                Click(Find(Of Button)(x, "btnWriteTestRegn11"))
            End Sub)
        Assert.Equal(&H6D, ChipRegister(&H11, &H2A))
    End Sub

    <Fact>
    Public Sub RegisterGroupsKeepBitsAndValueInStepAndWriteAndRead()
        Dim x As frmExtras = OpenExtras()
        Dim value As Func(Of Integer) = Function() UiGet(Function() CInt(Find(Of NumericUpDown)(x, "txtUpDnRegLSBn11").Value))
        Run(Sub()
                Find(Of CheckBox)(x, "chkRegBit1100").Checked = True
                Find(Of CheckBox)(x, "chkRegBit1107").Checked = True
            End Sub)
        ' With bits 0 and 7 checked, the value is 0x01 + 0x80 = 0x81.
        Assert.Equal(&H81, value())
        Run(Sub() Find(Of NumericUpDown)(x, "txtUpDnRegLSBn11").Value = &H24)
        ' 0x24 is 0010 0100, so bits 2 and 5 turn on; the list runs from bit 0 upward.
        Assert.Equal("False False True False False True False False", UiGet(Function() String.Join(" ", Enumerable.Range(0, 8).Select(Function(b) Find(Of CheckBox)(x, "chkRegBit" & (1100 + b)).Checked))))
        Run(Sub() Click(Find(Of Button)(x, "btnWriteTestRegn11")))
        Assert.Equal(&H24, ChipRegister(&H11))
        Run(Sub() Click(Find(Of Button)(x, "btnSetRegn11")))
        Assert.Equal(&HFF, value())
        Run(Sub() Click(Find(Of Button)(x, "btnClearRegn11")))
        Assert.Equal(0, value())
        ' Planting 0x3C in the chip leaves the read as the only way the group can show it.
        SetChipRegister(&H11, &H3C)
        Run(Sub() Click(Find(Of Button)(x, "btnReadTestRegn11")))
        Assert.Equal(&H3C, value())

        Run(Sub()
                Find(Of NumericUpDown)(x, "txtUpDnRegLSBn16").Value = &H5A
                Find(Of NumericUpDown)(x, "txtUpDnRegLSBn25").Value = &HA5
                Click(x.btnAllTrim0)
            End Sub)
        ' Writing all groups sends 0x3C, kept from the read above, back to 0x11; group n16 is
        ' expected at register 0x16 and group n25 at register 0x1F.
        Assert.Equal({&H3C, &H5A, &HA5}, {ChipRegister(&H11), ChipRegister(&H16), ChipRegister(&H1F)})
        SetChipRegister(&H1, &H77)
        SetChipRegister(&H1E, &H66)
        Run(Sub() Click(x.btnAllTrim1))
        ' Reading all groups is expected to bring 0x77 = 119 from register 0x01 into group n0 and
        ' 0x66 = 102 from register 0x1E into group n24.
        Assert.Equal("119 102", UiGet(Function() Find(Of NumericUpDown)(x, "txtUpDnRegLSBn0").Value & " " & Find(Of NumericUpDown)(x, "txtUpDnRegLSBn24").Value))
    End Sub

    <Fact>
    Public Sub ManualWordIsWrittenToAndReadFromTheTypedRegister()
        Dim x As frmExtras = OpenExtras()
        Run(Sub()
                ' Quick set 3 is expected to put 0x0A in the MSB box and 0xAA in the LSB box, and
                ' to write 0xAA to register 0x1B of the chip at slave address 18.
                x.txtManAddr.Text = "18"
                x.txtUpDnManualAddr.Value = &H1B
                Click(x.btnManQuickSet3)
                Click(x.btnWriteWord)
            End Sub)
        Assert.Equal(&HAA, ChipRegister(&H1B))
        ' 0xAA is 1010 1010, so word bit 1 is set and bit 0 is clear.
        Assert.Equal("10 170 True False", UiGet(Function() x.txtUpDnManualMSB.Value & " " & x.txtUpDnManualLSB.Value & " " &
                                                            Find(Of CheckBox)(x, "chkTestWord1").Checked & " " & Find(Of CheckBox)(x, "chkTestWord0").Checked))
        SetChipRegister(&H1B, &H17)
        Run(Sub() Click(x.btnReadWord))
        Assert.Equal(&H17, UiGet(Function() CInt(x.txtUpDnManualLSB.Value)))
        Run(Sub() x.chkUseWPmode.Checked = True)
        ' Write-protect mode is expected to hide the manual slave address box and its label.
        Assert.False(UiGet(Function() x.txtManAddr.Visible OrElse x.Label3.Visible))
    End Sub

    <Fact>
    Public Sub SavedRegisterSetOpensBackIntoTheGroups()
        Dim x As frmExtras = OpenExtras()
        Dim path As String = TempFile()
        Run(Sub()
                Find(Of NumericUpDown)(x, "txtUpDnRegLSBn11").Value = &H42
                Click(x.mnuSave)
            End Sub, files:={path})
        Dim lines() As String = IO.File.ReadAllLines(path)
        ' The saved file is expected to hold one entry per register address, 256 in all, each a
        ' bare hex byte such as 42 for 0x42.
        Assert.Equal(256, lines.Length)
        Assert.Equal("42", lines(&H11))
        ' The edit uses a lowercase hex digit, so opening must parse hex in either case: 99
        ' becomes 153 and c3 becomes 195.
        lines(&H11) = "99"
        lines(&H1F) = "c3"
        IO.File.WriteAllLines(path, lines)
        Run(Sub() Find(Of NumericUpDown)(x, "txtUpDnRegLSBn11").Value = 0)
        ' Opening is expected to raise no message box.
        Assert.Empty(Run(Sub() Click(x.mnuOpen), files:={path}))
        Assert.Equal("153 195", UiGet(Function() Find(Of NumericUpDown)(x, "txtUpDnRegLSBn11").Value & " " & Find(Of NumericUpDown)(x, "txtUpDnRegLSBn25").Value))
    End Sub

    ''' <summary>Opens the form for 9122A with the given testdef file in an empty folder as the current folder.</summary>
    Private Function OpenWithTestdef(ByVal lines() As String, ByRef boxes As List(Of String)) As frmExtras
        ' A fresh, empty folder keeps any other testdef file out of reach; when lines is Nothing,
        ' the folder holds no testdef at all.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        If lines IsNot Nothing Then IO.File.WriteAllLines(IO.Path.Combine(folder, "testdef9122A.csv"), lines)
        Dim home As String = Environment.CurrentDirectory
        ' The form is expected to load testdef9122A.csv from the current folder. The folder is
        ' therefore made current only while the button is clicked, and Finally restores the old
        ' one, because later tests read the real file from the program's base folder.
        Environment.CurrentDirectory = folder
        Try
            Run(Sub()
                    CloseExtras()
                    f.convertervariant1.SelectedIndex = 0
                End Sub)
            ' Boxes go back through the ByRef argument, because the form itself is the return
            ' value.
            boxes = Run(Sub() Click(f.btnTestTrimForm))
        Finally
            Environment.CurrentDirectory = home
        End Try
        Return UiGet(Function() Application.OpenForms.OfType(Of frmExtras)().Single())
    End Function

    <Fact>
    Public Sub MissingOrForeignTestdefFileBuildsNoRegisterPages()
        Dim boxes As List(Of String) = Nothing
        ' Copies the real testdef and changes only its part line, so everything else stays valid.
        Dim header() As String = IO.File.ReadAllLines("testdef9122A.csv")
        header(1) = "PART,ISL9123,A"
        Dim x As frmExtras = OpenWithTestdef(header, boxes)
        Assert.Equal({"Invalid part number in file, not matching ISL9122A. Please verify load file."}, boxes)
        ' A rejected file is expected to leave just one tab, with no register pages built.
        Assert.Equal(1, UiGet(Function() x.tabBank.TabCount))
        x = OpenWithTestdef(Nothing, boxes)
        Assert.Equal({"The required load file doesn't exist"}, boxes)
        Assert.Equal(1, UiGet(Function() x.tabBank.TabCount))
    End Sub

    <Fact>
    Public Sub SixteenBitRegisterSetOpensIntoHighAndLowByte()
        Dim boxes As List(Of String) = Nothing
        ' Keeps the first 16 entries of the real testdef as a header and appends one tab that
        ' holds a single register, WIDE, at address 03, with bit names W15 down to W0.
        Dim lines() As String = IO.File.ReadAllLines("testdef9122A.csv").Take(16).
            Concat({"TABNAME,Wide", "REG,WIDE,03,RW,0", "BITS," & String.Join(",", Enumerable.Range(0, 16).Select(Function(b) "W" & (15 - b)))}).ToArray()
        lines(6) = "REGSIZE,16"
        Dim x As frmExtras = OpenWithTestdef(lines, boxes)
        ' The fourth entry, for address 3, holds 0534, which is expected to split into MSB 0x05 =
        ' 5 and LSB 0x34 = 52.
        Dim path As String = TempFile({"0000", "0000", "0000", "0534"})
        Run(Sub() Click(x.mnuOpen), files:={path})
        Assert.Equal("5 52", UiGet(Function() Find(Of NumericUpDown)(x, "txtUpDnRegMSBn0").Value & " " & Find(Of NumericUpDown)(x, "txtUpDnRegLSBn0").Value))
        Dim saved As String = TempFile()
        Run(Sub() Click(x.mnuSave), files:={saved})
        ' Saving is expected to write the 16-bit register back as four hex digits.
        Assert.Equal("0534", IO.File.ReadAllLines(saved)(3))
    End Sub

    <Fact>
    Public Sub SearchFindsRegisterAndBitNames()
        Dim x As frmExtras = OpenExtras()
        Dim boxes As List(Of String) = Run(Sub()
                                               ' Bit search is expected to ignore case and match
                                               ' part of a name, so vout_gain[5 finds VOUT_GAIN[5].
                                               x.txtSearchBit.Text = "vout_gain[5"
                                               Click(x.btnSearchBit)
                                               x.txtSearchBit.Text = "fctrl_"
                                               Click(x.btnSearchReg)
                                               x.txtSearchBit.Text = "nothing"
                                               Click(x.btnSearchReg)
                                           End Sub)
        ' All register matches arrive in one box, one per line, each with a trailing newline; a
        ' search with no match gives No Match Found.
        Assert.Equal({"found bit::  VOUT_GAIN[5] ::on tab:: Trim 2" & vbNewLine,
                      "found reg::  FCTRL_TGT::1C ::on tab:: Trim 2" & vbNewLine & "found reg::  FCTRL_CFG::1D ::on tab:: Trim 2" & vbNewLine,
                      "No Match Found."}, boxes)
    End Sub

End Class
