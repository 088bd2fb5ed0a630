Option Explicit On
Imports FENBEVIO.modGlobalSub
Imports FENBEVIO.modSupport
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports FENBEVIO.modCompiledTrim
Imports FENBEVIO.modGeneric
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub btnScriptPath_Click(sender As Object, e As EventArgs) Handles btnScriptPath.Click

        Dim MyReader As TextFieldParser = Nothing
        Dim OpenFileDialog As New OpenFileDialog
        Dim parsedString() As String
        Dim old_title As String
        Dim YNqueryBoxResponse As MsgBoxResult
        Dim numberLoops As Integer = 1
        ' Saved so the caption can be put back at EndScript.
        old_title = Me.Text
        OpenFileDialog.Title = "Select File to Open"                                        'open a file dialog box so that the user can select the intended text file to load.
        OpenFileDialog.RestoreDirectory = True                                              'sets to remember the directory
        OpenFileDialog.Filter = "Plain Text (*.txt)|*.txt"                                  'will filter for a limited number of file types

        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then                        'open up the file dialog box
                MyReader = New TextFieldParser(OpenFileDialog.FileName)                              'open the file selected by the user in the file dialog box
                If MyReader IsNot Nothing Then                                                       'just double check to make sure that the user didnt click ok without selecting a file and that the file reader object still exists
                    Me.Text = "Processing " & OpenFileDialog.FileName
                    Sleep(750)
                    MyReader.TextFieldType = FieldType.Delimited                                         'use a comma separated delimiter
                    MyReader.SetDelimiters(",")                                                          'Set the delimiter as the comma 
                    MyReader.TrimWhiteSpace = True                                                       'enable trimming the white space as we read
                    Dim counter As Integer = 0                                                          'create an integer to use to as a loop counter
                    While Not MyReader.EndOfData                                                        'loop through the text file until the end of the file is reached

                        Try
                            parsedString = MyReader.ReadFields
                            ' The first record is always skipped as a header row.
                            If counter = 0 Then

                            Else
                                ' Only the first field is checked for a comment marker. A "//" in
                                ' a later field does not skip the row.
                                If parsedString(0).Contains("//") Then GoTo NextLine                            'ignore lines with // in them. They are treated as line comments
                                'Process line

                                Dim I2Caddress, RegAddress2D As Integer                                         'declare the integers to use which will first store the input string values then will be used to store converted values 
                                Dim Data(0) As Integer                                                          'Create the array able to be passed to the Write and Read functions                                    
                                ' A row needs at least seven fields (0 to 6). A shorter row throws
                                ' here, and the generic handler below rethrows it, which ends the
                                ' whole run. Field 5 is never read.
                                parsedString(1) = parsedString(1).Trim.ToUpper
                                parsedString(2) = parsedString(2).Trim.ToUpper
                                parsedString(3) = parsedString(3).Trim.ToUpper
                                parsedString(4) = parsedString(4).Trim.ToUpper
                                parsedString(6) = parsedString(6).Trim.ToUpper

                                ' Values must carry a 0x prefix. Anything else converts to 0, e.g.
                                ' "0x1A" gives 26 but "1A" gives 0.
                                I2Caddress = ConvertHexString(parsedString(1))                                  'convert the string hex value to a number
                                RegAddress2D = ConvertHexString(parsedString(3))                                'convert the string hex value to a number
                                Data(0) = ConvertHexString(parsedString(4))                                     'convert the string hex value to a number

                                ' Fewer than eight fields leaves numberLoops at its default of 1.
                                If UBound(parsedString) < 7 Then                                                'if the loops and comment string don't exist, then just perform one loop
                                Else
                                    If IsNumeric(parsedString(7)) Then                                              'if numeric string...
                                        ' A negative count keeps the default of 1. Zero skips the
                                        ' row's commands.
                                        If CDbl(parsedString(7)) < 0 Then                                      'check for negative
                                        Else
                                            ' A fractional count is rounded to an Integer on
                                            ' assignment, e.g. "2.5" gives 2.
                                            numberLoops = parsedString(7)                                           'then set the number of loops to the value in the string
                                        End If
                                    Else
                                        'check if there is a comment following the loops value (loops then //, comments)
                                        If parsedString(7).Contains("//") Then
                                            numberLoops = 1
                                        Else
                                            ' The style flags combine: AbortRetryIgnore (2) Or
                                            ' OkCancel (1) gives 3, YesNoCancel, and Critical (16)
                                            ' Or Question (32) gives 48. That is why Yes, No and
                                            ' Cancel are the answers tested below.
                                            YNqueryBoxResponse = myMsgBox("Incorrect format (not numeric) for number of loops at line::" & counter + 1 & vbCrLf & "Proceed with 1 attempt (loop=1)?" & vbCrLf & "Click <Yes> continue" & vbCrLf & "Click <No> skip line::" & counter + 1 & vbCrLf & "Click <Cancel> to Terminte Script", "Elmerex", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
                                            If YNqueryBoxResponse = MsgBoxResult.No Then GoTo NextLine
                                            If YNqueryBoxResponse = MsgBoxResult.Cancel Then GoTo EndScript
                                            numberLoops = 1
                                        End If
                                    End If
                                End If

                                ' Both mask options are read again for every row.
                                Dim ignoreErr, ignoreHIDerr As Boolean

                                If chkMaskNackMsg.CheckState = CheckState.Checked Then ignoreErr = True Else ignoreErr = False         'determine whether message boxes are to be displayed or not
                                If chkMaskHIDerrMsg.CheckState = CheckState.Checked Then ignoreHIDerr = True Else ignoreHIDerr = False 'determine whether message boxes are to be displayed or not

' Retry sits above the loop, so a retry restarts every pass of this line from the first one,
' including passes that already succeeded. With NACK setting 2 or 4 there is no cap on the number
' of retries.
Retry:
                                If isHIDconnected Then
                                    ' Only runs when the row's interface field names I2C and the
                                    ' interface box is on its first entry; a row naming SPMI needs
                                    ' the second entry instead.
                                    If parsedString(6).Contains("I2C") AndAlso cboInterfaceSel.SelectedIndex = 0 Then ' I2C interface.
                                        If numberLoops = 0 Then


                                        Else
                                            For ii = 1 To numberLoops
                                                If parsedString(2) = "WRITE" Then                               'if expecting to write to the device
                                                    WriteI2C(I2Caddress, 0, 0, RegAddress2D, 0, Data(0), False, False, False, False, ignoreErr, 0, 30, False, ignoreHIDerr)                 'send the write I2C commands
                                                End If
                                                If parsedString(2) = "READ" Then                            'if expecting to read from the device
                                                    ' Data(0) is unused on reads; the read width comes
                                                    ' from TwoByteWrite.
                                                    ReadI2C(I2Caddress, 0, RegAddress2D, TwoByteWrite, 1, ignoreErr, False, ignoreHIDerr)                    'read the device over I2C
                                                End If
                                                Sleep(10)

                                                ' status is set by WriteI2C/ReadI2C: 0 is success, 1
                                                ' is a NACK, 9 means the HID is disconnecting, and 2
                                                ' to 8 are other HID errors. With setting 1, no
                                                ' branch below matches, so the script just goes on.
                                                If status = 0 Then                       'if status is error free, then...
                                                ElseIf status = 1 Then               'if status equals error due to lack of device response, then...
                                                    ' Index -1 (nothing selected) also lands here and
                                                    ' stops the script.
                                                    If cboScript_NACK_Setup.SelectedIndex < 1 Then                   'if the combo box to stop script execution due to lack of device response is selected, then...
                                                        myMsgBox("Got I2C NACK. Script routine terminated at line::" & counter + 1, "Elmerex", MsgBoxStyle.Exclamation)                'open message box to stop script when an I2C error is detected.
                                                        GoTo EndScript                                              'stop the script
                                                    ElseIf cboScript_NACK_Setup.SelectedIndex = 2 Then           'if the combo box to wait for device response is selected, then...
                                                        GoTo Retry                                                     'wait until device responds.
                                                    ElseIf cboScript_NACK_Setup.SelectedIndex = 3 Then
                                                        myMsgBox("Got I2C NACK. Script routine terminated at line::" & counter + 1, "Elmerex", MsgBoxStyle.Exclamation)                'open message box to stop script when an I2C error is detected.
                                                        GoTo EndScript                                              'stop the script
                                                    ElseIf cboScript_NACK_Setup.SelectedIndex = 4 Then
                                                        GoTo Retry
                                                    End If
                                                ElseIf status = 9 Then                                       'if the HID is disconnecting or has disconnected
                                                    If cboScript_NACK_Setup.SelectedIndex < 1 Then                   'if the combo box to stop script execution due to lack of device response is selected, then...
                                                        GoTo EndScript                                              'If HID error then stop script without showing msgbox
                                                    ElseIf cboScript_NACK_Setup.SelectedIndex = 2 Then
                                                        GoTo EndScript
                                                    ElseIf cboScript_NACK_Setup.SelectedIndex = 3 Then
                                                        ' Setting 3 closes and reopens the HID before
                                                        ' retrying this line from its first pass.
                                                        HID.isilhid_close()
                                                        HIDconnection()
                                                        GoTo Retry
                                                    ElseIf cboScript_NACK_Setup.SelectedIndex = 4 Then
                                                        GoTo Retry
                                                    End If
                                                ElseIf status > 1 And status < 9 Then
                                                    myMsgBox("Got HID Error. Script routine terminated at line::" & counter + 1, "Elmerex", MsgBoxStyle.Exclamation)
                                                    GoTo EndScript
                                                End If
                                            Next

                                        End If

                                    ElseIf parsedString(6).Contains("SPMI") AndAlso cboInterfaceSel.SelectedIndex = 1 Then ' SPMI interface
                                        If numberLoops = 0 Then

                                        Else
                                            For ii = 1 To numberLoops
                                            Next
                                        End If
                                    Else
                                        'GUI interface selection does not agree with the SCript file interface selection.
                                        YNqueryBoxResponse = myMsgBox("Mismatch in Script file interface and GUI selected interface type at line::" & counter + 1 & vbCrLf & "Press <Ok> to continue, Press <Cancel> to end the script", "Elmerex", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical)               'open a custom message box to confirm line skip
                                        If YNqueryBoxResponse = MsgBoxResult.Cancel Then GoTo EndScript ' Exit script.
                                    End If                                                               'if numberLoops is zero, then the commands are not executed at all.
                                Else
                                    ' counter is the zero-based index of the current row, which
                                    ' equals the one-based number of the last row that was
                                    ' handled.
                                    myMsgBox("Lost HID connection. Script routine terminated after line::" & counter, "Elmerex", MsgBoxStyle.Exclamation)
                                    GoTo EndScript
                                End If           'else if the HID is not connected, then stop the system and notify the user
                            End If

' counter goes up for skipped and malformed rows too, so messages keep counting records from the
' top of the file.
NextLine:
                            counter += 1
                        Catch ex As MalformedLineException
                            MsgBox(ex.Message & " The line will be skipped.")
                            counter += 1
                        Catch ex As Exception                                                                   'catch other malformed line exceptions.
                            MsgBox("Script File read exception")
                            ' The rethrow reaches the outer handler, which skips EndScript, so the
                            ' reader is closed and the caption restored there.
                            Throw ex
                        End Try

                        ' Reset per row so one row's loop count never carries into the next.
                        numberLoops = 1

                    End While
                    ' Only shown when the end of the file is reached; a jump to EndScript bypasses
                    ' it.
                    MsgBox("File Load completed")
                End If
' Reached both at the normal end of the file and by every GoTo EndScript.
EndScript:
                MyReader.Close()                                                                'close the text reader object
                Me.Text = old_title
                GC.Collect()                                                                    'throwing out the garbage
                GC.WaitForPendingFinalizers()
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.Source & vbCrLf & ex.StackTrace)                        'catch any exceptions and display them in a message box
            If MyReader IsNot Nothing Then MyReader.Close()
            Me.Text = old_title
        End Try
    End Sub
    ''' <summary>
    ''' There is no As clause, so the result is returned as Object. Callers upper-case the text
    ''' first, so "0x" and "0X" both match. An empty string or a value without the prefix returns 0.
    ''' </summary>
    Private Function ConvertHexString(ByVal parsed As String)
        Dim convert As Integer
        Try                                                                                 'convert the hex strings to Int values          
            If parsed.StartsWith("0X") Then                                                 'if the string starts with 0X, then we can use the default int32 string convertor
                convert = New Int32Converter().ConvertFromString(parsed)                                  'this method was chosen for better speed
            End If
            Return convert
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub btnScriptFormatExample_Click(sender As Object, e As EventArgs) Handles btnScriptFormatExample.Click
        Try
            Dim File As String
            File = "script_file_format.txt"                                                 'declare the file name to open
            ' The relative name is resolved against the current working directory.
            If System.IO.File.Exists(File) = True Then
                ' Mono's shell execute does not hand a document to xdg-open, so on Linux it is handed over directly.
                If Environment.OSVersion.Platform = PlatformID.Unix Then System.Diagnostics.Process.Start("xdg-open", File) Else System.Diagnostics.Process.Start(File) 'open the script file format file using the default text viewer
            Else
                MsgBox("File Does Not Exist")
            End If
        Catch ex As Exception
            MsgBox("An issue occured when attempting to open the file")
        End Try
    End Sub
    ''' <summary>
    ''' Or evaluates both sides; an empty string already fails IsNumeric.
    ''' </summary>
    Function numberIsNotValid(ByVal Num As String) As Boolean
        Return Num = "" Or Not IsNumeric(Num)
    End Function

    ''' <summary>
    ''' Register 17 is written with a fixed 132 (&amp;H84), so its read value is not used. Registers
    ''' 20, 18 and 5 are each read first and then written back with only bit 7 (&amp;H80) forced on.
    ''' </summary>
    Private Sub btnEmulationMode_Click(sender As Object, e As EventArgs) Handles btnEmulationMode.Click
        Dim regAddress As UShort
        Dim DataToWrite As Byte
        regAddress = 17
        READ_REGISTER_BUTTON_EMULATE(regAddress)
        DataToWrite = 132
        ' This uses the I2Caddress outside this method, not the script routine's local of the same
        ' name.
        WriteI2C(I2Caddress, 0, 0, regAddress, 0, DataToWrite, False, False, False, False, False, 0, 30, False, False)
        Sleep(20)

        regAddress = 20
        READ_REGISTER_BUTTON_EMULATE(regAddress)
        ' The read of this register comes first so the OR below starts from its current value.
        DataToWrite = RegVal2DRead(20, 0) Or &H80
        WriteI2C(I2Caddress, 0, 0, regAddress, 0, DataToWrite, False, False, False, False, False, 0, 30, False, False)
        Sleep(20)

        regAddress = 18
        READ_REGISTER_BUTTON_EMULATE(regAddress)
        DataToWrite = RegVal2DRead(18, 0) Or &H80
        WriteI2C(I2Caddress, 0, 0, regAddress, 0, DataToWrite, False, False, False, False, False, 0, 30, False, False)
        Sleep(20)

        regAddress = 5
        READ_REGISTER_BUTTON_EMULATE(regAddress)
        DataToWrite = RegVal2DRead(5, 0) Or &H80
        WriteI2C(I2Caddress, 0, 0, regAddress, 0, DataToWrite, False, False, False, False, False, 0, 30, False, False)
        Sleep(20)


    End Sub

    <System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            ' A device-change notice triggers a full reconnect through the connect button's
            ' handler, but only when isilhid_systemHIDchanged reports a change.
            Case WM_DEVICECHANGE
                HIDchangedWParam = m.WParam.ToInt32
                HIDchangedLParam = m.LParam.ToInt32

                If HID.isilhid_systemHIDchanged(CInt(HIDchangedWParam), CInt(HIDchangedLParam)) Then
                    btnHIDConnect_Click(btnHIDConnect, EventArgs.Empty)
                Else
                End If
            Case Else
        End Select

        ' Always passed on afterwards, so the form still handles every message, including
        ' WM_DEVICECHANGE.
        MyBase.WndProc(m)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
