' Runs a USB HID bridge dongle from the form: it connects, sets up GPIO, I2C and SPI, and mirrors
' two 8-bit GPIO ports in checkboxes. It also sends I2C register writes that switch a device into
' and out of test mode, and prepares the register tabs and the background worker when the form
' loads. The handlers share state through variables such as status, RepeatStart,
' CurrentGPIO1/CurrentGPIO2, I2Cfreq and I2Ctestaddress. Each dongle call leaves its result in
' status, and callers read it right after the call. Connecting comes before the bus setup calls.
' The GPIO checkbox handlers fill the port cache that the write button sends.
Imports System.ComponentModel
Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reconnects and then reapplies the default bus setup. The button colour shows the status from
    ''' HIDconnection, but the setup calls run whether or not the connection worked.
    ''' </summary>
    Private Sub btnHIDConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHIDConnect.Click
        Call HIDconnection()
        If status = 0 Then
            btnHIDConnect.BackColor = Color.LimeGreen
            btnHIDConnect.Text = "CONNECT"
        Else
            btnHIDConnect.BackColor = Color.LightSalmon
            btnHIDConnect.Text = "CONNECT"
        End If

        ' RepeatStart is set before setupI2C because setupI2C reads it. The SPI defaults (0, 0, 1)
        ' mean active-high clock, read on leading edge and slave select always on, as listed in
        ' setupSPI.
        Call setupGPIO()
        RepeatStart = True
        Call setupI2C()
        Call setupSPI(0, 0, 1)
    End Sub
    ''' <summary>
    ''' Writes 0 to both port bytes, with the same two-port order as BtnWriteGPIO_Click, before
    ''' applying the line configuration. Lines therefore start low.
    ''' </summary>
    Sub setupGPIO()
        'gpio
        '0 = ISILHID_GPIOVALUE_LOW: Sets a GPIO line to low
        '1 = ISILHID_GPIOVALUE_HIGH: Sets a GPIO line to high
        HID.isilhid_setGPIOvalue(0, 0)
        'GPIO line configuration
        '0 = ISILHID_GPIODIRECTION_INPUT: Configures a GPIO line, located on a specified GPIO port, as input
        '1 = ISILHID_GPIODIRECTION_OUTPUT: Configures a GPIO line, located on a specified GPIO port, as output
        '0 = ISILHID_GPIOLINE_00
        '1 = ISILHID_GPIOLINE_01
        '2 = ISILHID_GPIOLINE_02
        '3 = ISILHID_GPIOLINE_03
        '4 = ISILHID_GPIOLINE_04
        '5 = ISILHID_GPIOLINE_05
        '6 = ISILHID_GPIOLINE_06
        '7 = ISILHID_GPIOLINE_07
        HID.isilhid_setGPIOconfig(0, 1, 0)
        '---------------------------------------------------
    End Sub
    ''' <summary>
    ''' Only the first argument changes, picked by RepeatStart. This runs again whenever
    ''' chkRepeatStart changes, so the dongle keeps matching the checkbox.
    ''' </summary>
    Sub setupI2C()
        'i2c configuration
        '0 = ISILHID_I2CCONFIG_NOSTARTREPEAT: I2C transfers not using repeat start condition
        '1 = ISILHID_I2CCONFIG_STARTREPEAT: I2C transfers using repeat start condition
        If RepeatStart = False Then
            HID.isilhid_setI2Cconfig(0, 0, 0)
        Else
            HID.isilhid_setI2Cconfig(1, 0, 0)
        End If
        '----------------------------------------
    End Sub
    ''' <summary>
    ''' Passes the three bytes straight to the dongle. In the comments below, each value list is
    ''' followed by the name of the parameter it describes, and callers pass only 0 or 1.
    ''' </summary>
    Sub setupSPI(ByVal clockPolarity As Byte, ByVal clockPhase As Byte, ByVal slaveSelect As Byte)
        'spi configuration
        'Value	Meaning
        '0 = ISILHID_SPICPOL_ACTIVEHIGH: Active clock is high
        '1 = ISILHID_SPICPOL_ACTIVELOW: Active clock is low
        'clock polarity
        '0 = ISILHID_SPICLOCK_LEADING: Read on leading clock transition, write on trailing clock transition.
        '1 = ISILHID_SPICLOCK_TRAILING: Read on trailing clock transition, write on leading clock transition.
        'clock phase
        '0 = ISILHID_SPISLAVESEL_ONTRANSFER: Slave select toggles during communication (typically between bytes).
        '1 = ISILHID_SPISLAVESEL_ALWAYSON: Slave select is always on during communication with device on SPI bus.
        'slave select
        HID.isilhid_setSPIconfig(clockPolarity, clockPhase, slaveSelect)
        '--------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' GetDLLinfo fills the shared DLLinfo string, which is then copied to the text box.
    ''' </summary>
    Private Sub btnGetDLLinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDLLinfo.Click
        Call GetDLLinfo()
        txtGetDLLinfo.Text = DLLinfo
    End Sub
    ''' <summary>
    ''' GetHIDinfo fills HIDinfo in the same way.
    ''' </summary>
    Private Sub btnGetHIDinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetHIDinfo.Click
        Call GetHIDinfo()
        txtGetHIDinfo.Text = HIDinfo
    End Sub
    Private Sub btnClearHIDinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearHIDinfo.Click
        txtGetHIDinfo.Text = ""
        txtGetDLLinfo.Text = ""
    End Sub
    ''' <summary>
    ''' Saves the checkbox state in RepeatStart and sends it to the dongle at once.
    ''' </summary>
    Private Sub chkRepeatStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRepeatStart.CheckedChanged
        If chkRepeatStart.Checked = False Then
            RepeatStart = False
        Else
            RepeatStart = True
        End If
        Call setupI2C()
    End Sub

    ''' <summary>
    ''' One handler serves all three SPI checkboxes. It rebuilds every bit from the current check
    ''' states, so any single change resends the full setup. For example, only CPOL checked gives
    ''' setupSPI(1, 0, 0).
    ''' </summary>
    Private Sub chkSPIconfig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCPOL.CheckedChanged, chkCPHA.CheckedChanged, chkCS.CheckedChanged
        Dim CPOL As Byte
        Dim CPHA As Byte
        Dim CS As Byte
        CPOL = 0
        CPHA = 0
        CS = 0
        If chkCPOL.CheckState = CheckState.Checked Then
            CPOL = 1
        End If
        If chkCPHA.CheckState = CheckState.Checked Then
            CPHA = 1
        End If
        If chkCS.CheckState = CheckState.Checked Then
            CS = 1
        End If
        Call setupSPI(CPOL, CPHA, CS)
    End Sub
    ''' <summary>
    ''' Maps the sender's control index to a frequency value, with some values written as Hz divided
    ''' by 1000 (index 3 gives 600). Indices 10 and 11 repeat the values for 0 and 1. Index 2 and
    ''' every index without its own branch fall through to 400.
    ''' </summary>
    Private Sub radioI2Cfreq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer
        'set I2C frequency
        index = getControlIndex(sender)
        If index = 0 Then
            I2Cfreq = 100
        ElseIf index = 1 Then
            I2Cfreq = 200
        ElseIf index = 3 Then
            I2Cfreq = 600000 / 1000
        ElseIf index = 4 Then
            I2Cfreq = 800000 / 1000
        ElseIf index = 5 Then
            I2Cfreq = 1000000 / 1000
        ElseIf index = 10 Then
            I2Cfreq = 100
        ElseIf index = 11 Then
            I2Cfreq = 200
        Else
            I2Cfreq = 400000 / 1000
        End If
        ' A nonzero status is passed to HandleStatus, and I2Cfreq keeps the new value either way.
        status = HID.isilhid_setI2Cfrequency(I2Cfreq)
        If status = 0 Then
        Else
            Call HandleStatus()
        End If
    End Sub
    ''' <summary>
    ''' Sixteen checkboxes, eight per port, share this handler. The sender's name picks which cached
    ''' port byte is rebuilt from all eight boxes of that port, and BtnWriteGPIO_Click later sends
    ''' that byte.
    ''' </summary>
    Private Sub ChkGPIOport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGPIOport_one0.CheckedChanged, chkGPIOport_one1.CheckedChanged, chkGPIOport_one2.CheckedChanged, chkGPIOport_one3.CheckedChanged, chkGPIOport_one4.CheckedChanged, chkGPIOport_one5.CheckedChanged, chkGPIOport_one6.CheckedChanged, chkGPIOport_one7.CheckedChanged, chkGPIOport_two0.CheckedChanged, chkGPIOport_two1.CheckedChanged, chkGPIOport_two2.CheckedChanged, chkGPIOport_two3.CheckedChanged, chkGPIOport_two4.CheckedChanged, chkGPIOport_two5.CheckedChanged, chkGPIOport_two6.CheckedChanged, chkGPIOport_two7.CheckedChanged
        'store GPIO data in global variables
        ReDim wordTemp(0)
        Dim myctrl As CheckBox = sender
        wordTemp = ValueSetGPIOport(myctrl)
        If myctrl.Name.Contains("one") Then
            CurrentGPIO1 = wordTemp(0)
        End If
        If myctrl.Name.Contains("two") Then
            CurrentGPIO2 = wordTemp(0)
        End If
    End Sub
    ''' <summary>
    ''' Returns a two-element Byte array with only element 0 filled. Bit x is set when
    ''' chkGPIOport_&lt;port&gt;x is checked, so boxes 0 and 3 give 1 Or 8 = 9. A name containing
    ''' neither port tag gives 0.
    ''' </summary>
    Private Function ValueSetGPIOport(ByVal myctrl As Control)
        Dim myfunction(1) As Byte
        Dim mybyte As Byte = 0
        Dim mystr As String = myctrl.Name
        If myctrl.Name.Contains("one") = True Then
            For x As Integer = 0 To 7
                If CType(getControlFromName(Me, "chkGPIOport_one" & x), CheckBox).CheckState = CheckState.Checked Then
                    mybyte = mybyte Or 2 ^ x
                End If
            Next
        ElseIf (myctrl.Name.Contains("two") = True) Then
            For x As Integer = 0 To 7
                If CType(getControlFromName(Me, "chkGPIOport_two" & x), CheckBox).CheckState = CheckState.Checked Then
                    mybyte = mybyte Or 2 ^ x
                End If
            Next
        End If
        myfunction(0) = mybyte
        Return myfunction
    End Function
    ''' <summary>
    ''' Reads both port bytes, with 1 as the first argument, and sets each checkbox from its bit.
    ''' Each CheckState change fires ChkGPIOport_CheckedChanged, which updates the cached port
    ''' bytes. A following write therefore resends what was read.
    ''' </summary>
    Sub BtnReadGPIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadGPIO.Click
        'read port
        Dim port1, port2 As Byte
        Try
            status = HID.isilhid_getGPIOvalue(1, port1, port2)

            If status = 0 Then
                For i As Integer = 0 To 7
                    ' Masking and shifting gives 1 or 0, which is used as a Boolean. For example,
                    ' port1 = &H05 checks boxes 0 and 2 and clears the rest.
                    If ((port1 And (2 ^ i)) >> i) Then
                        CType(getControlFromName(Me, "chkGPIOport_one" & i), CheckBox).CheckState = CheckState.Checked
                    Else
                        CType(getControlFromName(Me, "chkGPIOport_one" & i), CheckBox).CheckState = CheckState.Unchecked
                    End If
                Next
                For i As Integer = 0 To 7
                    If ((port2 And (2 ^ i)) >> i) Then
                        CType(getControlFromName(Me, "chkGPIOport_two" & i), CheckBox).CheckState = CheckState.Checked
                    Else
                        CType(getControlFromName(Me, "chkGPIOport_two" & i), CheckBox).CheckState = CheckState.Unchecked
                    End If
                Next
            Else
                ' On failure the checkboxes are left as they were.
                HIDnotConnect()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnWriteGPIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteGPIO.Click
        'write port
        ' The port bytes come from the values cached by the checkbox handler, not from the
        ' checkboxes directly.
        Try
            status = HID.isilhid_setGPIOvalue(CurrentGPIO1, CurrentGPIO2)
            ' Any nonzero status is reported as a lost connection.
            If status <> 0 Then HIDnotConnect()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Writes data 2 to register &amp;H95 at I2Caddress in one transfer of one register byte and
    ''' one data byte. The log entry is added before the status is checked, so failed writes are
    ''' listed too. The button turns green only on success.
    ''' </summary>
    Private Sub btnEnREAregspace_Click(sender As System.Object, e As System.EventArgs) Handles btnEnREAregspace.Click
        Dim WriteData As Integer()
        Dim WriteAddr As Integer()
        Dim DevAddr As Byte = I2Caddress
        ' Shifts the 7-bit address left and leaves bit 0 clear for a write, so &H4C becomes &H98.
        Dim DevAddrW8 As Byte = DevAddr * 2 Or 0
        Dim RegAddr As Integer = 149 ' = decimal of &h95
        Dim RegAddrCnt As Byte = 1
        Dim Data As Integer = 2
        Dim DataCnt As Byte = 1
        Dim myindex As Integer
        ' ReDim to count - 1 gives arrays holding exactly RegAddrCnt and DataCnt elements, which
        ' are the lengths passed to isilhid_writeI2C.
        ReDim WriteAddr(RegAddrCnt - 1)
        ReDim WriteData(DataCnt - 1)
        WriteAddr(0) = RegAddr
        WriteData(0) = Data
        status = HID.isilhid_writeI2C(DevAddrW8, DataCnt, RegAddrCnt, WriteData, WriteAddr, False)
        myindex = WriteAddr(0)
        listboxobject.setvalues(status, myindex, WriteData(0), 0, SPIaddress, DevAddr, frmMain.cboInterfaceSel.SelectedIndex)
        If status = 0 Then
        Else
            Call HandleStatus()
        End If
        If status = 0 Then
            Me.btnEnREAregspace.BackColor = Color.LimeGreen
        Else
            Me.btnEnREAregspace.ResetBackColor()
            Me.btnEnREAregspace.UseVisualStyleBackColor = True
        End If
    End Sub
    ''' <summary>
    ''' Index 0 enables test mode and index 1 disables it. Each write is logged, and the first
    ''' failed write exits early. Because of that, the label at the end changes only when every
    ''' write succeeded, and earlier successful writes stay in place.
    ''' </summary>
    Private Sub btnTestModeAccess_Click(sender As Object, e As EventArgs) Handles btnTestModeAccess0.Click, btnTestModeAccess1.Click
        Dim index As Integer = getControlIndex(sender)
        Dim myindex As Integer
        If isPMIC = False Then
            'EN TEST MODE
            'write Data = E5h to &h0F
            'write Data = >> 00h to &h14
            Dim DevAddr As Byte = I2Caddress
            Dim DevAddrW8 As Byte = DevAddr * 2 Or 0
            ' The text box is read as hex. txtI2Ctestaddr_TextChanged keeps it at &H7F or below,
            ' so the doubled value still fits a Byte (&H7F gives &HFE).
            Dim TestAddr As Byte = Val("&H" & txtI2Ctestaddr.Text)
            Dim TestAddrW8 As Byte = TestAddr * 2 Or 0
            Dim RegAddr As Integer = 15 ' = decimal of &h0F
            Dim RegAddrCnt As Byte = 1
            Dim DataCnt As Byte = 1
            Dim WriteData As Integer()
            Dim WriteAddr As Integer()
            '-----------------------------------------
            ReDim WriteData(DataCnt - 1)
            ReDim WriteAddr(RegAddrCnt - 1)
            WriteAddr(0) = RegAddr
            If index = 0 Then
                'write Data = E5h to &h0F
                WriteData(0) = 229 '= decimal of E5
                status = HID.isilhid_writeI2C(DevAddrW8, DataCnt, RegAddrCnt, WriteData, WriteAddr, False)
                myindex = WriteAddr(0)
                listboxobject.setvalues(status, myindex, WriteData(0), 0, SPIaddress, DevAddr, frmMain.cboInterfaceSel.SelectedIndex)
                If status = 0 Then
                Else
                    Call HandleStatus()
                    ' Exiting here skips the &H14 write and the label update.
                    Exit Sub
                End If
                '--------------------------------------------------------
                'write Data = >> 00h to &h14
                WriteAddr(0) = 20 ' = decimal of &h14
                ' Register &H14 gets the shifted test address from txtI2Ctestaddr with bit 0
                ' clear, e.g. &H2A gives &H54.
                WriteData(0) = TestAddrW8 And &HFE
                status = HID.isilhid_writeI2C(DevAddrW8, DataCnt, RegAddrCnt, WriteData, WriteAddr, False)
                myindex = WriteAddr(0)
                listboxobject.setvalues(status, myindex, WriteData(0), 0, SPIaddress, DevAddr, frmMain.cboInterfaceSel.SelectedIndex)
                If status = 0 Then
                Else
                    Call HandleStatus()
                    Exit Sub
                End If
            Else
                'CLEAR TEST MODE
                'write Data = >> 01h to &h14
                WriteAddr(0) = 20 ' = decimal of &h14
                DataCnt = 1
                ReDim WriteData(DataCnt - 1)
                ' Here bit 0 of the shifted device address is set, e.g. &H98 becomes &H99.
                WriteData(0) = DevAddrW8 Or &H1
                status = HID.isilhid_writeI2C(DevAddrW8, DataCnt, RegAddrCnt, WriteData, WriteAddr, False)
                myindex = WriteAddr(0)
                listboxobject.setvalues(status, myindex, WriteData(0), 0, SPIaddress, DevAddr, frmMain.cboInterfaceSel.SelectedIndex)
                If status = 0 Then
                Else
                    Call HandleStatus()
                    Exit Sub
                End If
            End If
            '--------------------------------------------------------
        Else
            ' In the PMIC path, IO_KEY_REGADDR and IO_KEY are paired by position. Enabling writes
            ' each key to its register, and disabling writes 0 to the same registers in the same
            ' order.
            Dim DevAddr As Byte = I2Caddress
            Dim DevAddrW8 As Byte = DevAddr * 2 Or 0
            Dim RegAddrCnt As Byte = 1
            Dim DataCnt As Byte = 1
            Dim WriteData As Integer()
            Dim WriteAddr As Integer()
            '-----------------------------------------
            ReDim WriteAddr(RegAddrCnt - 1)
            ReDim WriteData(DataCnt - 1)
            ' IO_KEY is indexed with the bounds of IO_KEY_REGADDR, so it needs at least as many
            ' entries.
            For i As Integer = 0 To UBound(IO_KEY_REGADDR)
                WriteAddr(0) = IO_KEY_REGADDR(i)
                If index = 0 Then
                    WriteData(0) = IO_KEY(i)
                Else
                    WriteData(0) = &H0
                End If
                status = HID.isilhid_writeI2C(DevAddrW8, DataCnt, RegAddrCnt, WriteData, WriteAddr, False)
                myindex = WriteAddr(0)
                listboxobject.setvalues(status, myindex, WriteData(0), 0, SPIaddress, DevAddr, frmMain.cboInterfaceSel.SelectedIndex)
                If status = 0 Then
                Else
                    Call HandleStatus()
                    Exit Sub
                End If
            Next
        End If
        '--------------------------------------------------------
        If index = 0 Then
            lblInTestMode.Text = "Test Mode Enabled"
            lblInTestMode.ForeColor = Color.Green
            lblDeviceAddr.ForeColor = SystemColors.ControlText
        Else
            lblInTestMode.Text = "Test Mode Disabled"
            lblInTestMode.ForeColor = Color.Red
            lblDeviceAddr.ForeColor = Color.DimGray
        End If
    End Sub
    ''' <summary>
    ''' Fires on every edit. It optionally pauses, replaces text that does not parse as hex with
    ''' zero, and clamps values above &amp;H7F. It then stores the result in I2Ctestaddress.
    ''' </summary>
    Private Sub txtI2Ctestaddr_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtI2Ctestaddr.TextChanged
        ' preventInputPause lets code that sets the text skip the 800 pause.
        If preventInputPause = False Then Call Pause(800)
        If numberIsNotValid("&H" & txtI2Ctestaddr.Text) Then
            ' Setting Text here fires this handler again. The new text is valid, so that second
            ' pass only clamps and stores it.
            txtI2Ctestaddr.Text = hexpad(0, 8)
        End If

        If Val("&H" & txtI2Ctestaddr.Text) > &H7F Then
            txtI2Ctestaddr.Text = hexpad(&H7F, 8)
        End If
        ' The lower clamp catches hex text that Val reads as negative.
        If Val("&H" & txtI2Ctestaddr.Text) < &H0 Then
            txtI2Ctestaddr.Text = hexpad(&H0, 8)
        End If
        I2Ctestaddress = Val("&H" & txtI2Ctestaddr.Text)
    End Sub
    ''' <summary>
    ''' Gets "&amp;H" plus the box text from its caller, so IsNumeric checks it as a hex literal.
    ''' </summary>
    Function numberIsNotValid(ByVal Num As String) As Boolean
        Return Num = "" Or Not IsNumeric(Num)
    End Function
    ''' <summary>
    ''' Parses the text the same way as the TextChanged handler, without that handler's clamping.
    ''' </summary>
    Private Sub btnUpdateTestAddr_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdateTestAddr.Click
        I2Ctestaddress = Val("&H" & txtI2Ctestaddr.Text)
    End Sub
    ''' <summary>
    ''' The combo box's selected position is used as the page number.
    ''' </summary>
    Private Sub btnIOPAGEset_Click(sender As System.Object, e As System.EventArgs) Handles btnIOPAGEset.Click
        Dim mypage As Byte = Me.cboIOPAGE.SelectedIndex
        SetIO_PAGE_PMIC(mypage)
    End Sub
    ''' <summary>
    ''' Writes the page to register 0 through WriteI2C, but only for a PMIC device. For other
    ''' devices the call does nothing.
    ''' </summary>
    Private Sub SetIO_PAGE_PMIC(ByVal myPage As Integer)
        Dim RegAddr As Integer = &H0
        Dim d2w8(0) As Integer
        d2w8(0) = myPage
        If isPMIC Then
            Call WriteI2C(I2Caddress, 0, &H0, RegAddr, &H0, d2w8(0), False, False, False, False, False, &H0, &H1E, False, False)
        End If
    End Sub
    ''' <summary>
    ''' Checking OpenForms by name means frmOTPReg's default instance is closed only when a form
    ''' with that name is open.
    ''' </summary>
    Private Sub frmExtras_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim formopened As Boolean = False
        For Each f As Form In Application.OpenForms
            If f.Name.Equals("frmOTPReg") Then formopened = True
        Next
        If formopened Then frmOTPReg.Close()
    End Sub
    ''' <summary>
    ''' Runs once per form load. It resets status and the register caches, and shows the dongle
    ''' group boxes only in dongle setup. When doHIDconnect is set, it repeats the connect and bus
    ''' setup sequence of btnHIDConnect_Click. It then fills the tabs and text boxes and hooks up
    ''' the background worker.
    ''' </summary>
    Private Sub frmExtras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        status = 0
        ' Both 2D register arrays are zeroed in place, so their sizes stay the same.
        Array.Clear(RegVal2D, 0, RegVal2D.Length)
        Array.Clear(dumpRegVal2D, 0, dumpRegVal2D.Length)
        GroupBox1.Visible = isHIDdonglesetup
        GroupBox19.Visible = isHIDdonglesetup
        GroupBox27.Visible = isHIDdonglesetup
        If doHIDconnect Then
            Call HIDconnection()
            If status = 0 Then
                btnHIDConnect.BackColor = Color.LimeGreen
                btnHIDConnect.Text = "CONNECT"
            Else
                btnHIDConnect.BackColor = Color.LightSalmon
                btnHIDConnect.Text = "CONNECT"
            End If
            Call setupGPIO()
            RepeatStart = True
            Call setupI2C()
            Call setupSPI(0, 0, 1)
        End If
        If isMultiLineTabs = True Then
            tabBank.Multiline = True
            tabBank.SizeMode = TabSizeMode.FillToRight
        End If
        ' tabBank stays hidden while OpenLoadFile and setupformobjectattributes fill it, and is
        ' shown only once both finish.
        tabBank.Visible = False
        Call OpenLoadFile()
        Call setupformobjectattributes()
        tabBank.Visible = True
        ' Index 1 is valid only with at least two tabs. In engineering mode the second tab opens
        ' first, otherwise the first.
        If tabBank.TabCount >= 2 Then
            If isEngineeringMode Then
                tabBank.SelectedIndex = 1
            Else
                tabBank.SelectedIndex = 0
            End If
        Else
            tabBank.SelectedIndex = 0
        End If

        txtTotalReg.Text = TestRegCount
        txtRegSize.Text = TestRegSize
        ' Each box shows a pair of addresses as padded hex separated by a comma.
        txtWPaddr.Text = hexpad(SlaveAddr1A, 8) & ", " & hexpad(SlaveAddr1B, 8)
        txtSlaveAddr.Text = hexpad(SlaveAddr2A, 8) & ", " & hexpad(SlaveAddr2B, 8)
        ' The worker handlers are attached here, so bw must not be started before the form has
        ' loaded.
        bw.WorkerReportsProgress = True
        bw.WorkerSupportsCancellation = True
        AddHandler bw.DoWork, AddressOf bw_DoWork
        AddHandler bw.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted
        ' Every register-bit label starts disabled.
        Call LBLREGBITDISABLE()
    End Sub
    ''' <summary>
    ''' Shared, so it works on the default frmExtras instance. Label names are register * 100 + bit,
    ''' so register 5 bit 3 is lblRegBit503. Names stay unique only while TestRegSize is 100 or
    ''' less. An exception ends the whole loop, leaving later labels unchanged.
    ''' </summary>
    Shared Sub LBLREGBITENABLE()
        Dim tempint As Integer
        Try
            For Each j As Integer In ListofRegisterAddress
                tempint = j
                For i As Integer = 0 To frmExtras.TestRegSize - 1
                    CType(getControlFromName(frmExtras, "lblRegBit" & (tempint * 100 + i)), Label).Enabled = True
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Same traversal as LBLREGBITENABLE, but sets Enabled to False.
    ''' </summary>
    Shared Sub LBLREGBITDISABLE()
        Dim tempint As Integer
        Try
            For Each j As Integer In ListofRegisterAddress
                tempint = j
                For i As Integer = 0 To frmExtras.TestRegSize - 1
                    CType(getControlFromName(frmExtras, "lblRegBit" & (tempint * 100 + i)), Label).Enabled = False
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' The Byte register is multiplied by the Integer 100, so the name number is computed as an
    ''' Integer. Register 255 bit 7 gives lblRegBit25507.
    ''' </summary>
    Shared Sub LBLREGBITENABLE_SPECIFIC(ByVal CurrentRegisterAddress As Byte, ByVal i As Byte)
        Try
            CType(getControlFromName(frmExtras, "lblRegBit" & (CurrentRegisterAddress * 100 + i)), Label).Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Marks a single bit label by turning its text blue. Its Enabled state is left unchanged.
    ''' </summary>
    Shared Sub LBLREGBITDISABLE_SPECIFIC(ByVal CurrentRegisterAddress As Byte, ByVal i As Byte)
        Try
            CType(getControlFromName(frmExtras, "lblRegBit" & (CurrentRegisterAddress * 100 + i)), Label).ForeColor = Color.Blue
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.Source & vbNewLine & ex.StackTrace)
        End Try
    End Sub
End Class
