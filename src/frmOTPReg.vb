' Builds a table of labels inside one group box, with one row per register address in the OTP
' range showing its name, hex address, OTP value, eight bit cells and a read-back value. On load a
' shared open flag is set, then the form is sized, the headers are laid out and the rows are
' created. The header pass leaves the x positions that the row pass uses for the bit and read-back
' columns. The shared update methods find labels by their generated names and refresh them from
' RegVal2DOTP and RegVal2DOTPREAD. Opening a text file fills RegVal2DOTP one line per address and
' then refreshes the value and bit labels.
Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows

Public Class frmOTPReg
Dim bw As New BackgroundWorker
Public PARTNUM As String
Public TITLE As String
Public SlaveAddr1A As Byte
Public SlaveAddr1B As Byte
Public SlaveAddr2A As Byte
Public SlaveAddr2B As Byte
Public SlaveAddr3A As Byte
Public SlaveAddr3B As Byte
Public TestRegSize As Byte = 8
Public UseB14 As Boolean = False
Public TwoByteWrite As Boolean = False
Dim TestTabCount As Byte = 0
Dim TestRegCount As Byte = 0
Dim tempRegName, tempRegType As String
Dim tempRegAddr As Byte, tempRegValue As Integer
Dim WP_SLAVE_ADDR_0 As Object = 0
Dim WP_SLAVE_ADDR_1 As Object = 0
Dim SLAVE_ADDR_0 As Object = 0
Dim SLAVE_ADDR_1 As Object = 0
Dim gb5 As New GroupBox
Dim headerlblAdd(,) As Label
Dim RegisterNamelblAdd(,) As Label
Dim AddresslblAdd(,) As Label
''' <summary>
''' Rows are indexed directly by register address, so only addresses 0 to 255 fit. The bit array has
''' one column per bit, 0 to 7.
''' </summary>
Dim OTPVALlblAdd(255, 0) As Label
Dim OTPVALREADlblAdd(255, 0) As Label
Dim OTPVALbitlblAdd(255, 7) As Label
Dim ro As Integer = 31
Dim col As Integer = 11
''' <summary>
''' gb5_controls sets both of these. xgloblocation1 becomes the x origin of the bit columns, and
''' xgloblocation becomes the x of the read-back header.
''' </summary>
Dim xgloblocation, xgloblocation1 As UInt16
Dim ygloblocation As UInt16
Private Sub frmOTPReg_Load(sender As Object, e As EventArgs) Handles Me.Load
    OTPFORMOPENED = True
    setupformobjectattributes()

End Sub


''' <summary>
''' Clears the open flag and calls frmExtras.LBLREGBITDISABLE when the form closes.
''' </summary>
Public Shared Sub frmOTPReg_FormClosing(sender As Object, e As EventArgs) Handles Me.FormClosing
    OTPFORMOPENED = False
    frmExtras.LBLREGBITDISABLE()
End Sub
''' <summary>
''' Masks with 2^place and returns 1 if that bit is set. For example, number 5 and place 2 give mask
''' 4, and 5 And 4 is 4, so the result is 1. Place 1 gives 5 And 2 = 0, so the result is 0.
''' </summary>
Public Function bit_extract(ByVal number As Integer, ByVal place As Integer) As Integer
    Dim amt As Integer
    amt = 2 ^ place
    If (number And amt) Then
        Return (1)
    Else
        Return (0)
    End If
End Function

''' <summary>
''' The order matters: gb5_controls must run before registername_address_add, because the row layout
''' reads the x positions the header layout stores.
''' </summary>
Private Sub setupformobjectattributes()
    ConfigureForm()
    gb5_controls()
    registername_address_add()
End Sub
Private Sub OpenLoadFile()
End Sub
Public Sub ConfigureForm()
    Me.Width = 800
    Me.Height = 540
    Me.Text = "OTP - Register Layout"
    Me.AutoScroll = True
    With gb5
        .Location = New Point(50, 30)
        .Width = 700
        .Height = 440
        .Text = "One Time Program"
        .Font = New System.Drawing.Font("Microsoft Sans Serif", 7, FontStyle.Bold)
        .Visible = True
    End With
    Me.Controls.Add(gb5)
End Sub
''' <summary>
''' Bit labels are named from address*100 + bitindex. Address 18 with bit 3 gives
''' "OTPVALbitlbl1803", the same name registername_address_add assigns. The lookups go through the
''' default frmOTPReg instance.
''' </summary>
Public Shared Sub OTPLABELUPDATE(ByVal address As Byte, ByVal bitindex As Byte)
    CType(getControlFromName(frmOTPReg, "OTPVALlbl" & address), Label).Text = "0x" & Hex(RegVal2DOTP(address, 0))
    CType(getControlFromName(frmOTPReg, "OTPVALbitlbl" & (address * 100 + bitindex)), Label).Text = ToBinary(RegVal2DOTP(address, 0), bitindex, 1)
End Sub
''' <summary>
''' Refreshes only the hex value label for the address; bitindex plays no part.
''' </summary>
Public Shared Sub OTPVAL_UPDATE(ByVal address As Byte, ByVal bitindex As Byte)
    CType(getControlFromName(frmOTPReg, "OTPVALlbl" & address), Label).Text = "0x" & Hex(RegVal2DOTP(address, 0))
End Sub
''' <summary>
''' Shows the read-back array value, not the OTP value, in the read-back column.
''' </summary>
Public Shared Sub OTPVALREADBACK_UPDATE(ByVal address As Byte, ByVal bitindex As Byte)
    CType(getControlFromName(frmOTPReg, "OTPVALREADlbl" & address), Label).Text = "0x" & Hex(RegVal2DOTPREAD(address, 0))
End Sub
Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click

    Dim currentFile As FileIO.TextFieldParser = Nothing
    Dim openFileDialog1 As New OpenFileDialog()
    Dim ConfData As UInt16
    openFileDialog1.Title = "Select File to Open"
    openFileDialog1.RestoreDirectory = True
    openFileDialog1.Filter = "Text File (*.txt)|*.txt"
    ' Suggests a file name built from the converter variant currently selected on frmMain.
    openFileDialog1.FileName = "ISL" & frmMain.convertervariant1.SelectedItem.ToString & "_LOAD_TESTTRIM_1.txt"
    Try
        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentFile = New FileIO.TextFieldParser(openFileDialog1.FileName)
            If currentFile IsNot Nothing Then

                Dim line As String()
                Dim arrLine As ArrayList

                line = File.ReadAllLines(openFileDialog1.FileName)
                currentFile.Close()
                arrLine = New ArrayList
                For i As Integer = 0 To line.GetUpperBound(0)
                    arrLine.Add(line(i))
                Next
                ' A result of 1 means the user confirmed the format. Any other result leaves
                ' through Exit Sub, which skips the label refresh below.
                ConfData = CALLISILINPUTBOX("Text File should have only data from Address 0x1 to 0xF per line. If the format is not right then load again else continue. Click Yes to Continue and No to reload")
                If ConfData = 1 Then
                    For j As Integer = 0 To arrLine.Count - 1
                        ' Line j goes to address OTPADDRESSSTART + 1 + j. If OTPADDRESSSTART were
                        ' 0, the first line would land at address 1, as the prompt describes. Each
                        ' string is converted implicitly, so a non-numeric line throws and ends up
                        ' in the Catch below.
                        RegVal2DOTP(j + OTPADDRESSSTART + 1, 0) = arrLine(j)
                    Next
                Else
                    Exit Sub
                End If
            End If
        End If
    Catch ex As Exception
        MsgBox("Error occured during Open.")
    End Try
    ' This refresh runs after a successful load, after a cancelled dialog and after a caught
    ' error. It covers every address from OTPADDRESSSTART to OTPADDRESSSTOP.
    For k As Byte = OTPADDRESSSTART To OTPADDRESSSTOP
        For bitindex As Integer = 0 To 7

            OTPVAL_UPDATE(k, bitindex)
            OTPBITS_UPDATE(k, bitindex)
        Next
    Next
End Sub
Public Shared Sub OTPBITS_UPDATE(ByVal address As Byte, ByVal bitindex As Byte)
    CType(getControlFromName(frmOTPReg, "OTPVALbitlbl" & (address * 100 + bitindex)), Label).Text = ToBinary(RegVal2DOTP(address, 0), bitindex, 1)
End Sub
''' <summary>
''' Makes five passes over ListofRegisterAddress, one per column, each keeping only in-range
''' addresses. Every column starts its Y at 26 and adds 23 before placing a label, so the first row
''' sits at 49, where BITYLOC starts. Rows line up because each pass sees the same addresses in the
''' same order.
''' </summary>
Public Sub registername_address_add()
    Dim ListNoOfRegs As UInt16 = ListofRegisterNames.Count
    ' With a single group, counter is always 0 and each array uses only column 0.
    Dim NoOfTestGroupinRegShed As UInt16 = 1
    Dim counter As Integer
    ReDim RegisterNamelblAdd(255, 0)
    ReDim AddresslblAdd(255, 0)
    Dim REGNAMEYLOC As UInt16 = 26, ADDRESSYLOC As UInt16 = 26, OTPVALYLOC As UInt16 = 26, READYLOC As UInt16 = 26, BITYLOC As UInt16 = 49
    For counter = 0 To NoOfTestGroupinRegShed - 1
        For Each ADDPTR As Integer In ListofRegisterAddress
            If ADDPTR >= OTPADDRESSSTART And ADDPTR <= OTPADDRESSSTOP Then
                RegisterNamelblAdd(ADDPTR, counter) = New System.Windows.Forms.Label()
                With RegisterNamelblAdd(ADDPTR, counter)
                    .Name = "RegisterNamelbl" & ADDPTR.ToString
                    ' The name is looked up by the address's position in ListofRegisterAddress, so
                    ' the two lists must stay parallel. IndexOf returns the first match, so a
                    ' duplicate address would reuse the first name.
                    Dim realOTPREG As String = ListofRegisterNames(ListofRegisterAddress.IndexOf(ADDPTR))
                    Dim splitArry As String = "_REG_ADD"
                    Dim stringSArr() As String = {splitArry}
                    ' Keeps the text before the first "_REG_ADD". For example, "TRIM1_REG_ADD" is
                    ' shown as "TRIM1".
                    Dim trimARR() As String = realOTPREG.Split(stringSArr, 2, StringSplitOptions.RemoveEmptyEntries)
                    Dim NAMEOFREGTRIMEDEND As String = trimARR(0)
                    .Text = NAMEOFREGTRIMEDEND
                    .Size = New Size(100, 20)
                    .Visible = True
                    REGNAMEYLOC = REGNAMEYLOC + 23
                    .Font = New Font("Microsoft Sans Serif", 7)
                    .Location = New Point(5, REGNAMEYLOC)
                End With
                gb5.Controls.Add(RegisterNamelblAdd(ADDPTR, counter))
            End If
        Next
    Next

    For counter = 0 To NoOfTestGroupinRegShed - 1
        For Each ADDPTR As Int32 In ListofRegisterAddress
            If ADDPTR >= OTPADDRESSSTART And ADDPTR <= OTPADDRESSSTOP Then
                AddresslblAdd(ADDPTR, counter) = New System.Windows.Forms.Label()
                With AddresslblAdd(ADDPTR, counter)
                    .Name = "Addresslbl" & ADDPTR.ToString
                    ' This equals Hex(ADDPTR); address 26 shows as "1A", with no "0x" prefix,
                    ' unlike the value columns.
                    .Text = Hex(ListofRegisterAddress(ListofRegisterAddress.IndexOf(ADDPTR)))
                    .Size = New Size(70, 20)
                    .Visible = True
                    ADDRESSYLOC = ADDRESSYLOC + 23
                    .Font = New Font("Microsoft Sans Serif", 7)
                    .Location = New Point(130, ADDRESSYLOC)
                End With
                gb5.Controls.Add(AddresslblAdd(ADDPTR, counter))
            End If
        Next
    Next
    For Each ADDPTR As Int32 In ListofRegisterAddress
        If ADDPTR >= OTPADDRESSSTART And ADDPTR <= OTPADDRESSSTOP Then
            OTPVALlblAdd(ADDPTR, 0) = New System.Windows.Forms.Label()
            With OTPVALlblAdd(ADDPTR, 0)
                .Name = "OTPVALlbl" & ADDPTR.ToString
                .Text = "0x" & Hex(RegVal2DOTP(ADDPTR, 0))
                .Size = New Size(90, 20)
                .Visible = True
                OTPVALYLOC = OTPVALYLOC + 23
                .Font = New Font("Microsoft Sans Serif", 7)
                .Location = New Point(210, OTPVALYLOC)
            End With
            gb5.Controls.Add(OTPVALlblAdd(ADDPTR, 0))
        End If
    Next
    For Each ADDPTR As Int32 In ListofRegisterAddress
        ' Saves the x origin so every row restarts its bit cells at the same place. Bits go from 7
        ' down to 0 and x grows by 30 before each one is placed. From the origin of 280, bit 7
        ' lands at 310 and bit 0 at 520, lining up under headers B7 to B0.
        Dim ADDPTR_TEMP As UInt16 = xgloblocation1
        If ADDPTR >= OTPADDRESSSTART And ADDPTR <= OTPADDRESSSTOP Then
            For bitindex As Integer = 7 To 0 Step -1
                OTPVALbitlblAdd(ADDPTR, bitindex) = New Label
                With OTPVALbitlblAdd(ADDPTR, bitindex)
                    .Name = "OTPVALbitlbl" & (ADDPTR * 100 + bitindex).ToString
                    .Text = ToBinary(RegVal2DOTP(ADDPTR, 0), bitindex, 1)
                    .Size = New Drawing.Size(30, 26)
                    xgloblocation1 += 30
                    .Visible = True
                    .Font = New System.Drawing.Font("Microsoft Sans Serif", 7)
                    .Location = New System.Drawing.Point(xgloblocation1, BITYLOC)
                End With
                gb5.Controls.Add(OTPVALbitlblAdd(ADDPTR, bitindex))
            Next
            ' The row advances after placing, unlike the other columns, so the first bit row stays
            ' at 49 like the first name row.
            BITYLOC = BITYLOC + 23
            xgloblocation1 = ADDPTR_TEMP
        End If
    Next

    For Each ADDPTR As Integer In ListofRegisterAddress
        If ADDPTR >= OTPADDRESSSTART And ADDPTR <= OTPADDRESSSTOP Then
            OTPVALREADlblAdd(ADDPTR, 0) = New System.Windows.Forms.Label()
            With OTPVALREADlblAdd(ADDPTR, 0)
                .Name = "OTPVALREADlbl" & ADDPTR.ToString
                .Text = "0x" & Hex(RegVal2DOTPREAD(ADDPTR, 0))
                .Size = New Size(90, 20)
                .Visible = True
                READYLOC = READYLOC + 23
                .Font = New Font("Microsoft Sans Serif", 7)
                ' With the header layout's values, this is 570 + 20 = 590, slightly right of the
                ' OTP_READBACK header.
                .Location = New Point(xgloblocation + 20, READYLOC)
            End With
            gb5.Controls.Add(OTPVALREADlblAdd(ADDPTR, 0))
        End If
    Next

End Sub
''' <summary>
''' The header array is 2 by 13, but only j = 1 and i = 1 to 12 are filled, and i selects the
''' column. The headers are RegisterName at 5, Address at 130, OTP_Value at 210, B7 to B0 from 310
''' to 520, and OTP_READBACK at 570.
''' </summary>
Public Sub gb5_controls()
    Dim tempWidth, NoOfTestGroup, temporgloc As UInt16
    tempWidth = 1
    NoOfTestGroup = 12
    ReDim headerlblAdd(tempWidth, NoOfTestGroup)
    temporgloc = 280
    ' The bit columns in registername_address_add start from this same origin of 280, so headers
    ' and cells share x positions.
    xgloblocation1 = temporgloc
    For i = 1 To NoOfTestGroup
        For j = 1 To tempWidth
            headerlblAdd(j, i) = New System.Windows.Forms.Label()
            If j = 1 And i = 1 Then
                With headerlblAdd(j, i)
                    .Name = "HEADERLBL" & j.ToString & i.ToString
                    .Text = "RegisterName"
                    .Size = New Size(120, 26)
                    .Visible = True
                    .Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                    .Location = New Point(5, 20 + 10 * (j - 1))
                End With
                gb5.Controls.Add(headerlblAdd(j, i))
            End If
            If j = 1 And i = 2 Then
                With headerlblAdd(j, i)
                    .Name = "HEADERLBL" & j.ToString & i.ToString
                    .Text = "Address"
                    .Size = New Size(70, 26)
                    .Visible = True
                    .Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                    .Location = New Point(130, 20 + 10 * (j - 1))
                End With
                gb5.Controls.Add(headerlblAdd(j, i))
            End If
            If j = 1 And i = 3 Then
                With headerlblAdd(j, i)
                    .Name = "HEADERLBL" & j.ToString & i.ToString
                    .Text = "OTP_Value"
                    .Size = New Size(90, 26)
                    .Visible = True
                    .Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                    .Location = New Point(210, 20 + 10 * (j - 1))
                End With
                gb5.Controls.Add(headerlblAdd(j, i))
            End If

            If j = 1 And i >= 4 And i < 12 Then
                With headerlblAdd(j, i)
                    .Name = "HEADERLBL" & j.ToString & i.ToString
                    ' Column i shows bit 12 - i - 1. So i = 4 gives B7 and i = 11 gives B0,
                    ' matching the top-to-bottom bit order of the row cells.
                    .Text = "B" & Convert.ToString(NoOfTestGroup - i - 1)
                    .Size = New Size(30, 26)
                    temporgloc = temporgloc + 30
                    .Visible = True
                    .Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                    .Location = New Point(temporgloc, 20 + 10 * (j - 1))
                End With
                gb5.Controls.Add(headerlblAdd(j, i))
            End If

            If j = 1 And i = 12 Then
                With headerlblAdd(j, i)
                    .Name = "HEADERLBL" & j.ToString & i.ToString
                    .Text = "OTP_READBACK"
                    temporgloc = temporgloc + 50
                    ' Stores the read-back column's x, which is 520 + 50 = 570, for the read-back
                    ' labels placed in registername_address_add.
                    xgloblocation = temporgloc
                    .Size = New Size(130, 26)
                    .Visible = True
                    .Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                    .Location = New Point(temporgloc, 20 + 10 * (j - 1))
                End With
                gb5.Controls.Add(headerlblAdd(j, i))
            End If
        Next
    Next

End Sub

End Class
