' Reads a per-variant comma-separated test definition and builds register-editing tabs from it,
' and writes register values out to a plain-text file. OpenLoadFile checks a fixed header of part
' number, title, three address rows, register width and a bit-14 flag, storing them in shared
' fields. It then adds one tab per TABNAME section and one group box per REG row, with checkboxes,
' labels, spinners and buttons. These controls carry names built from the running TestRegCount,
' and later code finds them again by name through getControlFromName. FileSaveExtras writes 256
' hex lines from RegVal2D or dumpRegVal2D, and uses TwoByteWrite, set during loading, to decide
' whether each line carries a high byte.
Option Explicit On
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmExtras
    Inherits System.Windows.Forms.Form

    ''test register count


    Private Sub OpenLoadFile()

        ' Both lists are emptied on each load, then get one entry per register group in file
        ' order, so a second load does not append to the first.
        ListofRegisterNames.Clear() ' clear register name arraylist
        ListofRegisterAddress.Clear() ' clear register address arraylist
        Dim MyParser As FileIO.TextFieldParser = Nothing
        Dim OpenFileDialog As New OpenFileDialog()
        Dim str() As String = Nothing
        ' This name is kept when the selected variant matches none of the checks below.
        Dim myFilename As String = "testdef9122A.csv"

        If frmMain.convertervariant1.SelectedItem.ToString().Contains("9122A") Then myFilename = "testdef9122A.csv"
        If frmMain.convertervariant1.SelectedItem.ToString().Contains("9122B") Then myFilename = "testdef9122B.csv"
        If frmMain.convertervariant1.SelectedItem.ToString().Contains("9123") Then myFilename = "testdef9123.csv"
        If frmMain.convertervariant1.SelectedItem.ToString().Contains("9123A") Then myFilename = "testdef9123A.csv"
        If frmMain.convertervariant1.SelectedItem.ToString().Contains("9123B") Then myFilename = "testdef9123B.csv"
        If frmMain.convertervariant1.SelectedItem.ToString().Contains("9116") Then myFilename = "testdef" & frmMain.convertervariant1.SelectedItem.ToString() & ".csv"
        ' Row 2 of the file must hold this part number. The comparison below trims both values and
        ' ignores case.
        Dim myPartNum As String = "ISL" & frmMain.convertervariant1.SelectedItem.ToString()

        Try
            ' The name has no folder, so File.Exists and the parser resolve it against the current
            ' working directory.
            If File.Exists(myFilename) Then ' Open Excel file with testdef 
                MyParser = New FileIO.TextFieldParser(myFilename)

                If Not MyParser Is Nothing Then
                    preventInputPause = True
                    ' Fields are split on every comma, with no quote handling, and trimmed. Lines
                    ' that start with an apostrophe, and blank lines, are skipped by ReadFields
                    ' and do not count as rows.
                    MyParser.TextFieldType = FieldType.Delimited
                    MyParser.HasFieldsEnclosedInQuotes = False
                    MyParser.SetDelimiters(",")
                    MyParser.TrimWhiteSpace = True
                    MyParser.CommentTokens = {"'"}

                    ' The first row is read and discarded. The second row gives the part number in
                    ' field 1 and the revision in field 2.
                    str = MyParser.ReadFields()  ' Part No
                    str = MyParser.ReadFields()
                    ' PARTNUM is assigned before the match check, so it keeps the file's value
                    ' even when the load is refused.
                    PARTNUM = UCase(Trim(str(1)))
                    If LCase(Trim(myPartNum)) <> LCase(Trim(str(1))) Then
                        MsgBox("Invalid part number in file, not matching " & myPartNum & ". Please verify load file.")
                        MyParser.Close()
                        MyParser.Dispose()

                        Exit Sub
                    End If
                    txtPARTNUM.Text = PARTNUM

                    txtREV.Text = UCase(Trim(str(2)))

                    str = MyParser.ReadFields()  '  Title , Date checked
                    TITLE = Trim(str(1))


                    str = MyParser.ReadFields()  ' AddressPol1A, AddressPol1B, value should be 0~127(dec)
                    ' IsNumeric is tested first and AndAlso short-circuits, so a non-numeric field
                    ' never reaches the numeric comparisons. 2 ^ 7 is 128, so 127 passes and 128
                    ' is refused. Only field 1 is checked; field 2 is assigned as read.
                    If Not (IsNumeric(str(1)) AndAlso str(1) >= 0 AndAlso str(1) < (2 ^ 7)) Then
                        MsgBox("Invalid info in load file. Valid input for I2C address is 0~127(dec)")
                        MyParser.Close()
                        MyParser.Dispose()
                        Exit Sub
                    Else
                        SlaveAddr1A = str(1)
                        SlaveAddr1B = str(2)
                    End If

                    str = MyParser.ReadFields()  ' AddressPol2A, AddressPol2B, value should be 0~127(dec)
                    If Not (IsNumeric(str(1)) AndAlso str(1) >= 0 AndAlso str(1) < (2 ^ 7)) Then
                        MsgBox("Invalid info in load file. Valid input for I2C address is 0~127(dec)")
                        MyParser.Close()
                        MyParser.Dispose()
                        Exit Sub
                    Else
                        SlaveAddr2A = str(1)
                        SlaveAddr2B = str(2)
                    End If

                    str = MyParser.ReadFields()  ' AddressPol3A, AddressPol3B, value should be 0~127(dec)
                    If Not (IsNumeric(str(1)) AndAlso str(1) >= 0 AndAlso str(1) < (2 ^ 7)) Then
                        MsgBox("Invalid info in load file. Valid input for I2C address is 0~127(dec)")
                        MyParser.Close()
                        MyParser.Dispose()
                        Exit Sub
                    Else
                        SlaveAddr3A = str(1)
                        SlaveAddr3B = str(2)
                    End If

                    ' Only numeric form is checked here. The width decides how many checkboxes,
                    ' labels and spinners each register gets.
                    str = MyParser.ReadFields()  ' RegSize, value should be 8 or 16(default)
                    If Not IsNumeric(str(1)) Then 'first is number 
                        MsgBox("Invalid info in load file. Valid input for RegSize is 8 to 16bits")
                        MyParser.Close()
                        MyParser.Dispose()
                        Exit Sub
                    Else
                        TestRegSize = str(1)

                        ' A width above 8 and up to 16 sets TwoByteWrite, and a width of 8 or less
                        ' clears it. For example, 16 and 12 give True and 8 gives False. A width
                        ' above 16 leaves TwoByteWrite as it was.
                        If TestRegSize <= 16 Then
                            TwoByteWrite = True
                            If TestRegSize <= 8 Then
                                TwoByteWrite = False
                            End If
                        End If
                    End If
                    str = MyParser.ReadFields()  ' Flag to set if device should use EEPROM Bit 14 (for latching 0x20 vs. 0x60 writes to EEPROM)
                    ' "y" and "n" are also accepted, because both sides are trimmed and
                    ' lowercased; any other value ends the load.
                    If LCase(Trim(str(1))) = LCase(Trim("Y")) Then
                        UseB14 = True

                    ElseIf LCase(Trim(str(1))) = LCase(Trim("N")) Then
                        UseB14 = False
                    Else
                        MsgBox("Invalid info in load file. Valid input for bit b14 use is 'Y' or 'N'")
                        MyParser.Close()
                        MyParser.Dispose()
                        Exit Sub
                    End If

                    ' Reads past eight more non-comment rows, so the first TABNAME row must come
                    ' right after them.
                    For i As Integer = 0 To 7	'  Skip 8 lines until Define of Variables and titles
                        str = MyParser.ReadFields()
                    Next

                    Dim TestTabAggregateCount As Byte
                    Dim TestTabNum As Byte = 0
                    TestTabAggregateCount = 0

                    ' PeekChars looks at the next line without using it up. Loading stops at the
                    ' first line that does not begin with TABNAME, and anything after it is left
                    ' unread.
                    Do Until MyParser.EndOfData = True
                        If MyParser.PeekChars(7) <> "TABNAME" Then
                            Exit Do
                        End If

                        Try
                            str = MyParser.ReadFields()  ' Read TAB Section first line TAB Name, TAB Page No. 
                            Dim mytab As New TabPage()
                            ' Field 1 of the TABNAME row becomes the tab caption. The new tab is
                            ' selected so the group boxes below go onto it through SelectedTab.
                            mytab.Text = str(1)
                            Me.tabBank.TabPages.Add(mytab)
                            Me.tabBank.SelectedTab = mytab

                            With mytab
                                .BackColor = Color.White
                                If isMultiLineTabs Then
                                    .AutoScroll = True
                                End If
                            End With

                            ' Each tab takes up to four register groups. Each group uses two rows:
                            ' a REG row, then a row of bit names. When the next row is not a REG
                            ' row, the remaining passes do nothing. Group tops fall at 16, 101,
                            ' 186 and 271.
                            For Tabcount As Integer = 0 To 3 ' one TAB only has maximum 4  test groups + 7 lines in CSV Files
                                If str IsNot Nothing AndAlso MyParser.PeekChars(3) = "REG" Then

                                    str = MyParser.ReadFields()  ' Next Test, 1 Group
                                    Dim new_testgroupbox As New GroupBox
                                    With new_testgroupbox
                                        .Size = New Size(888, 79)
                                        .Location = New Point(11, 16 + 85 * Tabcount)
                                        ' TestRegCount runs across all tabs, so each group box
                                        ' gets a distinct name. Every getControlFromName lookup
                                        ' below depends on that name.
                                        .Name = "RegBox" & CStr(TestRegCount)
                                        .Text = str(1) & "::" & str(2)
                                    End With

                                    Me.tabBank.SelectedTab.Controls.Add(new_testgroupbox)

                                    ' The REG row gives the register name in field 1, the hex
                                    ' address in field 2 and the default value in field 4. Name
                                    ' "CTRL" with address "1A" is stored as "CTRL_REG_ADD_0x1A".
                                    ListofRegisterNames.Add(str(1) & "_REG_ADD_0x" & str(2))

                                    ' Val reads the "&H" prefix as hex, so "1A" gives 26. Text
                                    ' that is not hex yields 0.
                                    Dim thisRegAddr As Integer = Val("&H" & str(2))
                                    ListofRegisterAddress.Add(Val("&H" & str(2)))

                                    ' Bit 0 sits rightmost at x 644 and higher bits step left: 87
                                    ' pixels apart for widths up to 8, 52 apart otherwise. For 8
                                    ' bits, bit 7 lands at 644 - 609 = 35.
                                    For BitCnt As Integer = 0 To TestRegSize - 1
                                        Dim new_check As New CheckBox
                                        With new_check
                                            .Size = New Size(29, 31)
                                            If (TestRegSize > 8) Then
                                                .Location = New Point(644 - 52 * BitCnt, 16)
                                            Else
                                                .Location = New Point(644 - 87 * BitCnt, 16)
                                            End If

                                            ' The name encodes register index times 100 plus bit,
                                            ' so bit 5 of register 3 is chkRegBit305.
                                            .Name = "chkRegBit" & CStr((100 * TestRegCount) + BitCnt)
                                            .CheckAlign = ContentAlignment.BottomCenter
                                            .Text = "b" & CStr(BitCnt)
                                            .Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                                            .TextAlign = ContentAlignment.BottomCenter

                                            ' The checkbox starts from the matching bit of the
                                            ' default value in field 4. If bit_extract returns
                                            ' neither 1 nor 0, the box keeps its default unchecked
                                            ' state.
                                            If bit_extract(str(4), BitCnt) = 1 Then
                                                .Checked = True
                                            ElseIf bit_extract(str(4), BitCnt) = 0 Then
                                                .Checked = False
                                            End If
                                        End With

                                        CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(new_check)
                                        AddHandler new_check.CheckedChanged, AddressOf chkRegBit_CheckedChanged
                                    Next

                                    ' The extra bit-14 box sits one 52-pixel slot left of the top
                                    ' data bit, whatever the width. Its name uses suffix 14, so
                                    ' register 2 gives chkRegBit214.
                                    If UseB14 Then
                                        Dim b14check As New CheckBox
                                        With b14check
                                            .Size = New Size(29, 31)
                                            .Location = New Point(644 - 52 * TestRegSize, 16)
                                            .Name = "chkRegBit" & CStr((100 * TestRegCount) + 14)
                                            .CheckAlign = ContentAlignment.BottomCenter
                                            .Text = "b" & CStr(14)
                                            .Font = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
                                            .TextAlign = ContentAlignment.BottomCenter
                                        End With
                                        CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(b14check) 'txtUpDnReg
                                        Dim b14Label As New Label
                                        With b14Label
                                            .Size = New Size(50, 26)
                                            .Location = New Point(644 - 52 * TestRegSize - 10, 48)
                                            .Text = "Reg/EE"
                                            .Font = New Font("Sans Serif", 7, FontStyle.Regular)
                                            .TextAlign = ContentAlignment.TopCenter
                                        End With
                                        CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(b14Label)
                                    End If

                                    ' The high-byte spinner exists only for widths above 8. Its
                                    ' maximum is 2 ^ width / 256 - 1, so 16 bits give 255 and 12
                                    ' bits give 15.
                                    If TestRegSize > 8 Then
                                        Dim txtUpDnRegMSB As New NumericUpDown
                                        With txtUpDnRegMSB
                                            .Size = New Size(50, 20)
                                            .Location = New Point(715, 15)
                                            .Name = "txtUpDnRegMSBn" & CStr(TestRegCount)
                                            .Text = "0"
                                            .TextAlign = HorizontalAlignment.Center
                                            .Maximum = (2 ^ TestRegSize) / 256 - 1
                                            .Hexadecimal = True

                                        End With
                                        CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(txtUpDnRegMSB) 'txtUpDnReg
                                        AddHandler txtUpDnRegMSB.ValueChanged, AddressOf txtUpDnRegMSBn_ValueChanged
                                        Dim lblHighByte As New Label
                                        With lblHighByte
                                            .Size = New Size(24, 24)
                                            .Location = New Point(692, 11)
                                            .Text = "HighByte"
                                            .Font = New Font("Sans Serif", 6.75, FontStyle.Regular)
                                            .TextAlign = ContentAlignment.TopLeft
                                        End With
                                        CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(lblHighByte)
                                    End If

                                    ' The low-byte spinner shows hex from 0 to 255. It is filled
                                    ' from the default value in field 4, or 0 when that field is
                                    ' empty.
                                    Dim txtUpDnRegLSB As New NumericUpDown
                                    With txtUpDnRegLSB
                                        .Size = New Size(50, 20)
                                        .Location = New Point(715, 46)
                                        .Name = "txtUpDnRegLSBn" & CStr(TestRegCount)

                                        If String.IsNullOrEmpty(str(4)) Then
                                            .Text = "0"
                                        Else
                                            .Text = str(4)
                                        End If

                                        .TextAlign = HorizontalAlignment.Center
                                        .Maximum = 255
                                        .Hexadecimal = True

                                    End With


                                    CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(txtUpDnRegLSB) 'txtUpDnReg
                                    AddHandler txtUpDnRegLSB.ValueChanged, AddressOf txtUpDnRegLSBn_ValueChanged

                                    Dim lblLowByte As New Label
                                    With lblLowByte
                                        .Size = New Size(24, 24)
                                        .Location = New Point(692, 41)
                                        .Text = "LowByte"
                                        .Font = New Font("Sans Serif", 6.75, FontStyle.Regular)
                                        .TextAlign = ContentAlignment.TopLeft
                                    End With
                                    CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(lblLowByte)

                                    ' Each button's name carries the same register-index suffix as
                                    ' its group box, and every button of a kind shares one Click
                                    ' handler.
                                    Dim btnSetRegn As New Button
                                    With btnSetRegn
                                        .Size = New Size(26, 23)
                                        .Location = New Point(771, 15)
                                        .Name = "btnSetRegn" & CStr(TestRegCount)
                                        .Text = "1s"
                                        .BackColor = Color.Transparent

                                    End With
                                    CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(btnSetRegn)
                                    AddHandler btnSetRegn.Click, AddressOf btnSetRegn_Click

                                    Dim btnClearRegn = New Button
                                    With btnClearRegn
                                        .Size = New Size(26, 23)
                                        .Location = New Point(771, 46)
                                        .Name = "btnClearRegn" & CStr(TestRegCount)
                                        .Text = "0s"
                                        .BackColor = Color.Transparent

                                    End With
                                    CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(btnClearRegn)
                                    AddHandler btnClearRegn.Click, AddressOf btnClearRegn_Click

                                    Dim btnWriteTestRegn As New Button
                                    With btnWriteTestRegn
                                        .Size = New Size(78, 23)
                                        .Location = New Point(804, 15)
                                        .Name = "btnWriteTestRegn" & CStr(TestRegCount)
                                        .Text = "Write Reg"
                                        .BackColor = Color.Transparent
                                    End With
                                    CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(btnWriteTestRegn)
                                    AddHandler btnWriteTestRegn.Click, AddressOf btnWriteTestRegn_Click

                                    Dim btnReadTestRegn As New Button
                                    With btnReadTestRegn
                                        .Size = New Size(78, 23)
                                        .Location = New Point(804, 46)
                                        .Name = "btnReadTestRegn" & TestRegCount
                                        .Text = "Read Reg"
                                        .BackColor = Color.Transparent
                                    End With
                                    CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(btnReadTestRegn)
                                    AddHandler btnReadTestRegn.Click, AddressOf btnReadTestRegn_Click

                                    ' This row lists bit names from the top bit down. Field (width
                                    ' - bit) names each bit, so with 8 bits, bit 0 comes from
                                    ' field 8 and bit 7 from field 1.
                                    str = MyParser.ReadFields()  ' Next, 1 Register

                                    ' A bit-name row with too few fields makes the index go past
                                    ' the array end. The message is then shown and control jumps
                                    ' to CloseFile, which skips all later groups and tabs, and
                                    ' TestRegCount is not advanced for this register.
                                    Try
                                        For Cnt1 As Integer = 0 To TestRegSize - 1
                                            Dim myFormattedStr = str(TestRegSize - Cnt1)
                                            Dim strLen As Integer = myFormattedStr.Length()
                                            Dim new_Label As New Label
                                            With new_Label
                                                ' For widths above 8, labels get a fixed size and no
                                                ' name or click handler. Only the 8-bit-or-less
                                                ' branch names its labels and wires lblRegBit_Click.
                                                If (TestRegSize > 8) Then

                                                    .Size = New Size(50, 26)
                                                    .Location = New Point(644 - 52 * Cnt1 - 10, 48)
                                                    .Text = str(TestRegSize - Cnt1)
                                                    .Font = New Font("Sans Serif", 7, FontStyle.Regular)
                                                    .TextAlign = ContentAlignment.TopCenter

                                                Else
                                                    .AutoSize = True
                                                    .MaximumSize = New Size(80, 52)
                                                    .Location = New Point(644 - 85 * Cnt1 - 35, 48)
                                                    .Text = str(TestRegSize - Cnt1)
                                                    ' Names of 21 characters or more get a smaller font,
                                                    ' so they fit within the 80 by 52 maximum of the
                                                    ' auto-sized label.
                                                    If strLen >= 21 Then
                                                        .Font = New Font("Sans Serif", 5.5, FontStyle.Regular)
                                                    Else
                                                        .Font = New Font("Sans Serif", 6.5, FontStyle.Regular)
                                                    End If

                                                    .TextAlign = ContentAlignment.TopCenter
                                                    ' Outside engineering mode, a bit named "reserved"
                                                    ' in any case has its label and its checkbox
                                                    ' disabled. The checkbox already exists, because the
                                                    ' checkboxes were added before this row was read.
                                                    If Not isEngineeringMode Then
                                                        If str(TestRegSize - Cnt1).ToUpper = "RESERVED" Then  'this function not in Dev mode
                                                            .Enabled = False
                                                            CType(getControlFromName(Me, "chkRegBit" & CStr((100 * TestRegCount) + Cnt1)), CheckBox).Enabled = False
                                                        End If
                                                    End If
                                                    ' Unlike the checkboxes, label names use the
                                                    ' register address rather than the index, so bit 3
                                                    ' at address 0x1A is lblRegBit2603.
                                                    .Name = "lblRegBit" & CStr((thisRegAddr * 100) + Cnt1)
                                                    AddHandler .Click, AddressOf lblRegBit_Click
                                                End If

                                            End With

                                            CType(getControlFromName(Me, "RegBox" & CStr(TestRegCount)), GroupBox).Controls.Add(new_Label)
                                        Next
                                    Catch ex As Exception
                                        MsgBox("Malformed load file format. Ensure bits named in file align w/ expected register size.")
                                        GoTo CloseFile
                                    End Try

                                    ' Incremented only after the group is fully built, so the next
                                    ' register's controls get a fresh suffix.
                                    TestRegCount += 1   ' for each register, plus 1.   
                                End If
                            Next Tabcount
                        Catch ex As FileIO.MalformedLineException
                            ' Exit Do leaves the loop at once, so TestTabCount is not advanced for
                            ' the tab that failed, and CloseFile runs next.
                            MsgBox("Malformed Text, line number " & MyParser.ErrorLineNumber & ". Line skipped.")
                            Exit Do
                        End Try
                        ' TestTabNum is never changed from 0 in this method, so the aggregate
                        ' always equals TestTabCount.
                        TestTabCount += 1     ' for each TAB (page), plus 1. 
                        TestTabAggregateCount = TestTabNum + TestTabCount
                    Loop
' Reached both when the loop ends normally and through the GoTo after a bad bit-name row.
CloseFile:

                    MyParser.Close()
                    preventInputPause = False
                    ' The collect, wait, collect sequence also reclaims objects freed by
                    ' finalizers during the first pass.
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    GC.Collect()
                    GC.WaitForPendingFinalizers()

                End If

            Else
                MsgBox("The required load file doesn't exist")
                Exit Sub
            End If
        Catch ex As Exception
            ' Any other error, such as a row with fewer fields than an index above expects, ends
            ' the whole load here. The parser is closed and input pausing is turned back off.
            MsgBox(ex.Message + vbCrLf + ex.Source + vbCrLf + ex.StackTrace())
            If MyParser IsNot Nothing Then MyParser.Close()
            preventInputPause = False
        End Try

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Application.OpenForms is searched first, so frmOTPReg's default instance is only
        ' touched, and closed, when such a form is already open.
        Dim formisThere As Boolean = False
        'Application.openForms returns a collection of forms open.
        For Each oForm As Form In Application.OpenForms
            If oForm.Name.Equals("frmOTPReg") Then
                formisThere = True
            End If
        Next

        If formisThere Then
            frmOTPReg.Close()
        End If
        Me.Close()
    End Sub

    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        ' A normal save writes the live register table; DoDump keeps its default False.
        Dim fileSuffix As String = "_DATASET_1.txt"
        FileSaveExtras(fileSuffix)
    End Sub

    ''' <summary>
    ''' Writes 256 lines, one per register index from 0 to 255. Lines come from column 0 of
    ''' RegVal2D, or of dumpRegVal2D when DoDump is set. The loop runs from LBound + 1 to 256 and
    ''' reads index i - 1, so with a lower bound of 0 it covers rows 0 to 255.
    ''' </summary>
    Private Sub FileSaveExtras(ByVal myFileSuffix As String, Optional ByVal DoDump As Boolean = False)

        Dim writer As System.IO.StreamWriter = Nothing
        Dim save_fd As New SaveFileDialog
        Dim old_title As String = Me.Text
        Dim myRegVal As Integer

        save_fd.Title = "Save File"
        save_fd.CheckPathExists = True
        save_fd.RestoreDirectory = True
        save_fd.Filter = "Plain Text (*.txt)|*.txt"
        ' The default name is "ISL", then the variant, then the suffix, e.g.
        ' FENBEVIOA_DATASET_1.txt.
        save_fd.FileName = "ISL" & frmMain.convertervariant1.SelectedItem.ToString() & myFileSuffix

        Try
            ' Cancelling the dialog returns before any file is opened. The StreamWriter
            ' constructor creates the file or overwrites an existing one.
            If Not (save_fd.ShowDialog() = DialogResult.OK) Then
                Return
            Else
                writer = New System.IO.StreamWriter(save_fd.FileName)
            End If

            If Not (writer Is Nothing) Then
                ' The title bar shows the target path while writing and gets its old text back
                ' afterward, including on error.
                Me.Text = "Processing " & save_fd.FileName
                ' pause for 750 millisecs, so that the text for File -> Save can register as clicked
                Sleep(750)

                If Not DoDump Then

                    For i As Integer = LBound(RegVal2D, 1) + 1 To 256
                        myRegVal = RegVal2D(i - 1, 0)
                        ' Lowercase hex padded to two digits, e.g. 10 gives "0a". Values above 255
                        ' produce more digits. In two-byte mode the MSB in column 1 goes first, as
                        ' File > Open reads it.
                        If TwoByteWrite Then writer.Write(Hex(RegVal2D(i - 1, 1)).ToString.ToLower.PadLeft(2, "0"))
                        ' With a high byte of 1 and a low byte of 42, a two-byte line is "01"
                        ' followed by "2a", giving "012a".
                        writer.WriteLine(Hex(myRegVal).ToString.ToLower.PadLeft(2, "0"))
                    Next
                Else
                    ' Dump mode writes only column 0 and ignores TwoByteWrite, so each line holds
                    ' a single value.
                    For i As Integer = LBound(dumpRegVal2D, 1) + 1 To 256
                        myRegVal = dumpRegVal2D(i - 1, 0)
                        writer.WriteLine(Hex(myRegVal).ToString.ToLower.PadLeft(2, "0"))
                    Next
                End If

                writer.Close()
                ' restore title bar
                Me.Text = old_title
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End If
        Catch exc As Exception
            ' Only the message is shown. The writer, if it was opened, is closed so the partly
            ' written file is released.
            MsgBox(exc.Message)
            If writer IsNot Nothing Then writer.Close()
            Me.Text = old_title
        End Try


    End Sub

End Class
