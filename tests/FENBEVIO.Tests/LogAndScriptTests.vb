''' <summary>
''' Drives the main window's transfer log and script runner through UI actions, then checks both the
''' log lines and the chip registers the actions leave behind. LogLines reads the log list on the UI
''' thread, Fields splits one line into columns, and Script writes a script file that starts with
''' the header row. The tests share one main form, so several of them clear the log or seed chip
''' registers first, or compare against a log length taken just before the action.
''' </summary>
Public Class LogAndScriptTests

    ''' <summary>
    ''' All tests in this class act on this one form instance, so log entries and selections left by
    ''' one test are still present in the next.
    ''' </summary>
    Private ReadOnly f As frmMain = MainForm

    Private Function LogLines() As String()
        ' Each log item is cast to String, so a log item of any other type would make the cast
        ' throw.
        Return UiGet(Function() f.listBox_LOG.Items.Cast(Of String)().ToArray())
    End Function

    Private Function Fields(ByVal line As String) As String()
        ' Columns are separated by runs of two or more spaces, and each run becomes a comma, so a
        ' single space stays inside a column (column 6 starts with "I2C "). A column that itself
        ' holds a comma would be split in two.
        Return Text.RegularExpressions.Regex.Replace(line, " {2,}", ",").Split(","c)
    End Function

    Private Function Script(ParamArray rows() As String) As String
        ' The header names nine columns. Rows below often leave off the Loops and Comment fields.
        Return TempFile({"No,Slave,R/W,Register,Data,Status,Interface,Loops,Comment"}.Concat(rows))
    End Function

    <Fact>
    Public Sub EachTransferAddsOneLineInTheHeaderColumns()
        ' Seeding 0x2C gives the read a known byte to check in the Data column.
        SetChipRegister(&H11, &H2C)
        Dim before As Integer = LogLines().Length
        Run(Sub() Click(f.ReadReg17))
        Dim lines() As String = LogLines()
        ' Exactly one new line per transfer, counted against the length taken before the click.
        Assert.Equal(before + 1, lines.Length)
        Dim columns() As String = Fields(lines.Last())
        ' Column 0 is the running line number, so it equals the new log length.
        Assert.Equal({CStr(lines.Length), "0x18", "READ", "0x11", "0x2C", "0"}, columns.Take(6))
        Assert.StartsWith("I2C ", columns(6))
    End Sub

    <Fact>
    Public Sub ClearEmptiesAndSaveWritesTheLines()
        Run(Sub() Click(f.ReadReg17))
        Dim lines() As String = LogLines()
        Dim path As String = TempFile()
        ' The path given through files is where the save goes, and the file must hold the log
        ' lines in the same order.
        Run(Sub() Click(f.savelog), files:={path})
        Assert.Equal(lines, IO.File.ReadAllLines(path))
        Run(Sub() Click(f.clearlog))
        Assert.Empty(LogLines())
    End Sub

    <Fact>
    Public Sub EnterReplaysTheSelectedWrite()
        Run(Sub()
                f.txtManualI2Caddr.Text = "18"
                f.txtManualRegaddr.Text = "1C"
                f.txtUpDnManual.Value = &H5A
                Click(f.btnManualWrite0)
            End Sub)
        ' Zeroing register 0x1C after the manual write means a 0x5A seen later can only come from
        ' replaying the logged write.
        SetChipRegister(&H1C, 0)
        Run(Sub()
                ' The newest line is the manual write just logged.
                f.listBox_LOG.SelectedIndex = f.listBox_LOG.Items.Count - 1
                Press(f.listBox_LOG, Keys.Enter)
            End Sub)
        Assert.Equal(&H5A, ChipRegister(&H1C))
        ' Skip(1) drops the line number, which differs from the original write's line.
        Assert.Equal({"0x18", "WRITE", "0x1C", "0x5A"}, Fields(LogLines().Last()).Skip(1).Take(4))
    End Sub

    <Fact>
    Public Sub ScriptRowsReachTheChipTheGivenNumberOfTimes()
        SetChipRegister(&H1D, &H33)
        Dim path As String = Script("// a comment row", "1,0x18,WRITE,0x1B,0x55,0,I2C", "2,0x18,READ,0x1D,0x00,0,I2C,3",
                                    "3,0x18,WRITE,0x1E,0x66,0,I2C,2,// twice", "4,0x18,WRITE,0x1F,0x77,0,I2C,0")
        SetChipRegister(&H1F, 0)
        ' Clearing first leaves only this script's lines in the log for the check below.
        Run(Sub() Click(f.clearlog))
        Assert.Equal({"File Load completed"}, Run(Sub() Click(f.btnScriptPath), files:={path}))
        Assert.Equal({&H55, &H66, 0}, {ChipRegister(&H1B), ChipRegister(&H1E), ChipRegister(&H1F)})
        ' Worked trace: the comment row logs nothing. Row 1 has no Loops field and logs once. Row
        ' 2 logs three reads. Row 3 logs two writes despite its trailing comment. Row 4, with
        ' Loops 0, logs nothing and leaves 0x1F at 0. Fields 2 and 3 are the R/W and Register
        ' columns.
        Assert.Equal({"WRITE 0x1B", "READ 0x1D", "READ 0x1D", "READ 0x1D", "WRITE 0x1E", "WRITE 0x1E"},
                     LogLines().Select(Function(l) Fields(l)(2) & " " & Fields(l)(3)))
    End Sub

    <Fact>
    Public Sub ScriptNackStopsOrContinuesAsChosen()
        ' Row 1 targets slave 0x33, which does not answer, so it NACKs before row 2 can write 0x44
        ' to register 0x19.
        Dim path As String = Script("1,0x33,WRITE,0x10,0x01,0,I2C", "2,0x18,WRITE,0x19,0x44,0,I2C")
        SetChipRegister(&H19, 0)
        Dim boxes As List(Of String) = Run(Sub()
                                               f.cboScript_NACK_Setup.SelectedIndex = 0
                                               f.chkMaskNackMsg.Checked = False
                                               Click(f.btnScriptPath)
                                           End Sub, files:={path})
        Assert.Equal({"Please check connections." & vbCrLf & "I2C NACK occured.", "Got I2C NACK. Script routine terminated at line::2"}, boxes)
        Assert.Equal(0, ChipRegister(&H19))
        boxes = Run(Sub()
                        ' Index 1 carries on past the NACK, and the checked mask hides the NACK
                        ' box, so only the completion message appears and row 2 writes.
                        f.cboScript_NACK_Setup.SelectedIndex = 1
                        f.chkMaskNackMsg.Checked = True
                        Click(f.btnScriptPath)
                    End Sub, files:={path})
        Assert.Equal({"File Load completed"}, boxes)
        Assert.Equal(&H44, ChipRegister(&H19))
    End Sub

    <Fact>
    Public Sub ScriptAsksAboutABadLoopCountAndAMismatchedInterface()
        Dim path As String = Script("1,0x18,WRITE,0x1A,0x11,0,I2C,twice", "2,0x18,WRITE,0x1A,0x22,0,SPMI", "3,0x18,WRITE,0x1C,0x33,0,I2C,abc")
        SetChipRegister(&H1A, 0)
        SetChipRegister(&H1C, 0)
        ' Answers are used in order. No skips row 1's bad loop count. OK acknowledges row 2's
        ' interface mismatch, and that row does not write. Yes lets row 3 run despite its bad
        ' count, which is why 0x1C ends at 0x33. OK closes the completion box.
        Dim boxes As List(Of String) = Run(Sub() Click(f.btnScriptPath), answers:={DialogResult.No, DialogResult.OK, DialogResult.Yes, DialogResult.OK}, files:={path})
        Assert.Equal(4, boxes.Count)
        Assert.StartsWith("Incorrect format (not numeric) for number of loops at line::2", boxes(0))
        Assert.StartsWith("Mismatch in Script file interface and GUI selected interface type at line::3", boxes(1))
        Assert.Equal("File Load completed", boxes(3))
        Assert.Equal({0, &H33}, {ChipRegister(&H1A), ChipRegister(&H1C)})
    End Sub

    <Fact>
    Public Sub FormatExampleOpensTheShippedFile()
        ' The example file must exist in the working directory, because the button opens it and
        ' the script run below loads it.
        Assert.True(IO.File.Exists("script_file_format.txt"))
        Assert.Empty(Run(Sub() Click(f.btnScriptFormatExample)))
        Assert.Equal({"File Load completed"}, Run(Sub() Click(f.btnScriptPath), files:={IO.Path.GetFullPath("script_file_format.txt")}))
        ' Running the example as a script leaves 0x64 in register 0x11 and 0x81 in register 0x12.
        Assert.Equal({&H64, &H81}, {ChipRegister(&H11), ChipRegister(&H12)})
    End Sub

End Class
