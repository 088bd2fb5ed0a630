' Handles the main form's menu actions, saving and loading register values, and startup of the USB
' HID link. Save writes the shared RegVal2D table (or dumpRegVal2D) as one hex line per row. Open
' parses such a file back into RegVal2D, pushes a fixed set of rows through scanregisterread, can
' copy values into an open frmExtras, and may then run WriteAll_Click. On load the form sets up
' the HID library and I2C addresses, then connects through btnHIDConnect_Click, which applies I2C
' and GPIO settings after every connection attempt.
Imports isilhid

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private preventVcom_Write As Object = True

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so it must run before any handler here
    ''' touches them.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click

        ' Shows the default frmAbout instance modally, blocking this form until it is dismissed.
        frmAbout.ShowDialog()

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        ' Closing raises frmMain_FormClosing below, which runs the HID cleanup and ends the
        ' application.
        Me.Close()

    End Sub

    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click

        ' Open offers the same default name, "ISL" plus the selected variant plus
        ' "_DATASET_1.txt", so a file saved here is suggested again on load.
        Dim mySuffix As String = "_DATASET_1.txt"
        FileSave(mySuffix)

    End Sub

    ''' <summary>
    ''' DoDump chooses the source table: False writes RegVal2D (one or two bytes per line by
    ''' TwoByteWrite), True writes only column 0 of dumpRegVal2D.
    ''' </summary>
    Public Sub FileSave(ByVal myFileSuffix As String, Optional ByVal DoDump As Boolean = False)

        Dim fs_out As System.IO.StreamWriter = Nothing 'file to write to
        Dim dlg As New SaveFileDialog
        Dim old_title As String
        Dim r As Integer
        Dim dummycnt As Integer

        old_title = Me.Text

        'Set its options.
        dlg.Title = "Save File"
        dlg.CheckPathExists = True
        dlg.RestoreDirectory = True
        dlg.Filter = "Plain Text (*.txt)|*.txt"
        ' This runs before the Try, so an exception from reading the selected variant is not
        ' handled by this method's Catch.
        dlg.FileName = "ISL" & convertervariant1.SelectedItem.ToString & myFileSuffix

        Try

            'Let the user select a file.
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ' The StreamWriter replaces any existing file of that name instead of appending.
                fs_out = New System.IO.StreamWriter(dlg.FileName)

                If fs_out IsNot Nothing Then

                    Me.Text = "Processing " & dlg.FileName
                    Call Sleep(750)


                    If Not DoDump Then

                        ' Writes one line per row of the first dimension. Example: 10 becomes
                        ' Hex "A", then "a", then "0a".
                        For r = LBound(RegVal2D, 1) + 1 To UBound(RegVal2D, 1) + 1

                            ' The loop runs r from LBound+1 to UBound+1 and indexes r-1, so every
                            ' row from the first to the last is written.
                            dummycnt = RegVal2D(r - 1, 0)
                            ' In two-byte mode column 1 holds the MSB and goes first, as Open reads it.
                            If TwoByteWrite Then fs_out.Write(Hex(RegVal2D(r - 1, 1)).ToString.ToLower.PadLeft(2, "0"))
                            ' In two-byte mode both values share one line, so column 1 = &H12 and
                            ' column 0 = &H34 give "1234".
                            fs_out.WriteLine(Hex(dummycnt).ToString.ToLower.PadLeft(2, "0"))

                        Next r

                    Else

                        For r = LBound(dumpRegVal2D, 1) + 1 To UBound(dumpRegVal2D, 1) + 1

                            dummycnt = dumpRegVal2D(r - 1, 0)
                            fs_out.WriteLine(Hex(dummycnt).ToString.ToLower.PadLeft(2, "0"))

                        Next r

                    End If

                    ' Closing flushes the buffered text; the file is complete only after this
                    ' call.
                    fs_out.Close()

                    Me.Text = old_title

                    ' Collecting, waiting for finalizers and collecting again also reclaims
                    ' objects freed by those finalizers.
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    GC.Collect()
                    GC.WaitForPendingFinalizers()

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)
            ' On failure the writer is closed to release the file handle, leaving whatever was
            ' written so far.
            If fs_out IsNot Nothing Then fs_out.Close()
            Me.Text = old_title

        End Try

    End Sub

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click

        Dim fs_in As FileIO.TextFieldParser = Nothing
        Dim dlg As New OpenFileDialog
        Dim old_title As String

        Dim CurrentFields() As String
        Dim fldcnt As Integer

        Dim rowcnt As Integer
        Dim x As Integer

        old_title = Me.Text

        'Set first set of options.
        With dlg
            .Title = "Select File to Open"
            .RestoreDirectory = True
            .Filter = "Plain Text (*.txt)|*.txt"
            .FileName = "ISL" & convertervariant1.SelectedItem.ToString & "_DATASET_1.txt"
        End With

        Dim byteArrayOne As Byte()
        Dim rptID As UShort

        Try

            'Let the user select a file.
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                fs_in = New FileIO.TextFieldParser(dlg.FileName)

                If fs_in IsNot Nothing Then

                    ' preventInputPause stays True while the file is read and registers are sent,
                    ' and is reset on both the normal and the error path.
                    preventInputPause = True

                    Me.Text = "Processing " & dlg.FileName
                    Call Sleep(750)

                    'read from the open file
                    fs_in.TextFieldType = FileIO.FieldType.FixedWidth

                    If TwoByteWrite Then

                        ' Fixed width {2,2} splits each line into two 2-character fields: "1234"
                        ' puts &H12 in column 0 and &H34 in column 1.
                        fs_in.FieldWidths = {2, 2}

                    End If

                    If Not TwoByteWrite Then

                        fs_in.FieldWidths = {2}

                    End If

                    ' Row index follows the file's line order, so the first data line fills row 0.
                    rowcnt = 0

                    'Loop through fields until EOF
                    Do While fs_in.EndOfData = False

                        Try

                            CurrentFields = fs_in.ReadFields

                            For fldcnt = 0 To UBound(CurrentFields)

                                CurrentFields(fldcnt) = CurrentFields(fldcnt).Trim.ToUpper 'trim the string
                                ' Convert.ToByte with base 16 turns "0A" into 10; a non-hex field
                                ' throws a FormatException, which escapes this inner Catch and
                                ' stops the load.
                                RegVal2D(rowcnt, fldcnt) = Convert.ToByte(CurrentFields(fldcnt), 16)

                            Next fldcnt

                            rowcnt = rowcnt + 1

                        Catch myErrorthing As FileIO.MalformedLineException

                            MsgBox(myErrorthing.Message & " The line will be skipped.")
                            ' The row counter still advances for a malformed line, so that row
                            ' keeps its previous values and later lines stay at their own indexes.
                            rowcnt = rowcnt + 1

                        End Try

                    Loop

                    'Write the file info to the comm port

                    ReDim byteArrayOne(0)

                    Try

                        If Not isEngineeringMode Then

                            ' Only column 0 is sent, one byte at a time, with the row index passed
                            ' as both the UShort and the Byte argument; this mode sends rows 2–3
                            ' and 17–19.
                            For x = 2 To 3

                                byteArrayOne(0) = RegVal2D(x, 0)
                                rptID = x
                                scanregisterread(CUShort(rptID), byteArrayOne, CByte(rptID))

                            Next x

                            For x = 17 To 19
                                byteArrayOne(0) = RegVal2D(x, 0)
                                rptID = x
                                scanregisterread(CUShort(rptID), byteArrayOne, CByte(rptID))

                            Next x

                        Else

                            ' Engineering mode sends the wider ranges, rows 1–10 and 16–31.
                            For x = 1 To 10

                                byteArrayOne(0) = RegVal2D(x, 0)
                                rptID = x
                                scanregisterread(CUShort(rptID), byteArrayOne, CByte(rptID))

                            Next x

                            For x = 16 To 31
                                byteArrayOne(0) = RegVal2D(x, 0)
                                rptID = x
                                scanregisterread(CUShort(rptID), byteArrayOne, CByte(rptID))

                            Next x

                        End If

                        MsgBox("File Load completed")

                    Catch ex As Exception

                        MsgBox("LoadFileGUIupdate exception")
                        ' The rethrow reaches the outer Catch, which shows a second message and
                        ' restores the title and flag.
                        Throw ex

                    End Try

                    Try
                        'If the frmExtras Test/Trim form is loaded, ask if updates should be pushed 

                        Dim Obj As Form
                        Dim testFlag As Boolean

                        testFlag = False

                        ' testFlag becomes True when any open form is named "frmExtras"; only then
                        ' is the user asked.
                        For Each Obj In Application.OpenForms()

                            If Obj.Name.Equals("frmExtras") Then
                                testFlag = True
                            End If

                        Next

                        If testFlag Then
                            Select Case CType(myMsgBox("Update Test/Trim Registers With values from Load File?", "Elmerex", vbYesNo + vbQuestion), MsgBoxResult)

                                Case vbYes

                                    Dim RegisterFieldInfo() As String
                                    Dim RegisterAddr As Integer
                                    Dim Register_name As String

                                    For myLoopCnt As Integer = 0 To frmExtras.TestRegCount - 1

                                        ' Each group box caption, such as "RegBox0", is expected
                                        ' to hold a name and a hex address separated by "::".
                                        Register_name = CType(getControlFromName(frmExtras, "RegBox" & myLoopCnt), GroupBox).Text
                                        RegisterFieldInfo = System.Text.RegularExpressions.Regex.Split(Register_name, "::")

                                        ' A caption "Trim::1A" splits into {"Trim","1A"}, and
                                        ' Val("&H1A") gives address 26, the RegVal2D row to copy.
                                        RegisterAddr = Val("&H" & RegisterFieldInfo(1))

                                        If Not TwoByteWrite Then
                                            CType(getControlFromName(frmExtras, "txtUpDnRegLSBn" & myLoopCnt), NumericUpDown).Value = CInt(RegVal2D(RegisterAddr, 0))
                                        Else
                                            ' In two-byte mode, column 0 goes to the MSB box and
                                            ' column 1 to the LSB box. The MSB box's handler stores
                                            ' into column 1, so the LSB is taken first.
                                            Dim lsb As Integer = RegVal2D(RegisterAddr, 1)
                                            CType(getControlFromName(frmExtras, "txtUpDnRegMSBn" & myLoopCnt), NumericUpDown).Value = CInt(RegVal2D(RegisterAddr, 0))
                                            CType(getControlFromName(frmExtras, "txtUpDnRegLSBn" & myLoopCnt), NumericUpDown).Value = lsb
                                        End If

                                    Next myLoopCnt

                                Case vbNo

                            End Select

                        End If

                    Catch ex As Exception
                        MsgBox("LoadFileGUIupdate (Test/trim) exception")
                        Throw ex
                    End Try

                    fs_in.Close()

                    Me.Text = old_title

                    preventInputPause = False

                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    GC.Collect()
                    GC.WaitForPendingFinalizers()

                End If

                ' WriteAll_Click runs after the parser is closed and preventInputPause cleared,
                ' and only when rbtn_CSVwrite0 is not checked.
                If Not rbtn_CSVwrite0.Checked Then

                    WriteAll_Click(WriteAll, System.EventArgs.Empty)

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message & DirectCast(vbCrLf & ex.Source & vbCrLf & ex.StackTrace, String))
            ' The error path repeats the normal cleanup so the file is released and the title and
            ' flag are restored.
            If fs_in IsNot Nothing Then fs_in.Close()
            Me.Text = old_title
            preventInputPause = False

        End Try

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'the Application.Exit appears to prevent the form from hanging after a
        'USB uninstall enumeration event

        ' Application.Exit raises FormClosing again on this form (Mono does so), so that pass returns.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return
        ' Reached only on the first closing pass, so the HID cleanup runs once before
        ' Application.Exit.
        Call formclosingHIDtasks()
        Application.Exit()


    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim devNotification As Boolean

        ' Cases are built before the HID setup and before any control attributes are applied.
        Call myBuildCases()

        'connect to device
        status = 0
        Call IsilHIDsetup_dll(&H9AA, _
                        &H2019, _
                        1000, _
                        False)

        ' CByte throws an OverflowException if the reported size exceeds 255.
        ReportSize = CByte(CType(HID, _HIDmicro).isilhid_getReportSize)

        'setup remote device notifications
        devNotification = True
        registerfordevicenotifications(Me)

        I2Caddress = 24
        I2Ctestaddress = 24
        ' Hex shows address 24 as "18" in the test address box.
        txtI2Ctestaddr1.Text = Hex(I2Caddress)

        Call setupformobjectattributes()

        ' RepeatStart is set before connecting, so setupI2C sends its configuration with a first
        ' argument of 1.
        RepeatStart = True
        btnHIDConnect_Click(btnHIDConnect, System.EventArgs.Empty)

        'default interface selected is I2C'
        cboInterfaceSel.SelectedIndex = 0

    End Sub

    Private Sub btnHIDConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHIDConnect.Click

        Call HIDconnection()

        ' status is set by HIDconnection; only the colour distinguishes success from failure,
        ' since the text is "CONNECT" either way.
        If status = 0 Then
            btnHIDConnect.BackColor = Color.LimeGreen
            btnHIDConnect.Text = "CONNECT"
        Else
            btnHIDConnect.BackColor = Color.LightSalmon
            btnHIDConnect.Text = "CONNECT"
        End If

        ' I2C and GPIO setup run whatever the connection result.
        Call setupI2C()
        Call setupGPIO()

    End Sub

    Public Sub setupGPIO()
        'set pin direction and such

        CType(HID, _HIDmicro).isilhid_setGPIOvalue(0, 0)
        CType(HID, _HIDmicro).isilhid_setGPIOconfig(0, 0, 0)

    End Sub

    Public Sub setupI2C()

        ' RepeatStart selects the first configuration argument: 0 when False, 1 when True; the
        ' other two arguments are always 0.
        If Not RepeatStart Then

            CType(HID, _HIDmicro).isilhid_setI2Cconfig(0, _
                                                        0, _
                                                        0)
        Else

            CType(HID, _HIDmicro).isilhid_setI2Cconfig(1, _
                                                        0, _
                                                        0)

        End If

    End Sub

    Public Sub setupSPI(ByVal clockPolarity As Byte, _
                        ByVal clockPhase As Byte, _
                        ByVal slaveSelect As Byte)

        ' The SPI settings are passed straight to the HID library without checking.
        CType(HID, _HIDmicro).isilhid_setSPIconfig(clockPolarity, clockPhase, slaveSelect)

    End Sub


End Class
