' Holds the single HIDmicro adapter object and the module-level status that every adapter call
' writes and HandleStatus reads. HandleStatus turns status codes into warning dialogs.
' HIDconnection connects, retrying through a Retry/Cancel prompt until it succeeds or the user
' cancels. The remaining routines set VID, PID, timeout, exclusive access and buffer counts, read
' version and ID information, register for device-change messages, and shut the adapter down.
Imports VB = Microsoft.VisualBasic
Imports isilhid
Imports System.Threading
Imports System.Windows.Forms

Public Module modHID

    ''' <summary>
    ''' Last adapter result, shared with modGlobalSub. 0 means success, 1 means an I2C NACK, and
    ''' other listed codes mean communication errors.
    ''' </summary>
    Public status As Long
    Public HIDnumber As Integer
    Public DLLinfo As String
    Public HIDinfo As String
    Public isHIDconnected As Boolean
    Public HID As HIDmicro = New HIDmicroClass()

    ''' <summary>
    ''' 0 returns quietly and 1 shows the NACK dialog. 2 to 11, 255 and -1 show the communication
    ''' error dialog with the code. Any other value shows nothing.
    ''' </summary>
    Public Sub HandleStatus()

        Select Case status
            Case 0 : Return
            Case 1
                i2cNACK()
            Case 2
                HIDnotConnect()
            Case 3
                HIDnotConnect()
            Case 4
                HIDnotConnect()
            Case 5
                HIDnotConnect()
            Case 6
                HIDnotConnect()
            Case 7
                HIDnotConnect()
            Case 8
                HIDnotConnect()
            Case 9
                HIDnotConnect()
            Case 10
                HIDnotConnect()
            Case 11
                HIDnotConnect()
            Case 255
                HIDnotConnect()
            Case -1
                HIDnotConnect()
        End Select

    End Sub

    Public Sub HIDconnection()

        ' A connection counts only when the device reports connected and the connect call returned
        ' 0.
        status = HID.isilhid_connect(0) 'Connects to the HID device
        isHIDconnected = HID.isilhid_isConnected(0)

        If isHIDconnected = True AndAlso status = 0 Then
            Dim tmpNUMHIDS As Long
            HIDnumber = 0
            tmpNUMHIDS = HID.isilhid_getNumDevices 'needs to be called only after a successful connect has occurred
            HID.isilhid_setLED(1, False)
        Else

            ' Retry calls HIDconnection again, so each failed attempt nests one level deeper until
            ' it succeeds or Cancel is pressed.
            If HIDtryConnect() = 0 Then
            Else
                HIDconnection()
            End If
        End If

    End Sub

    Public Function HIDtryConnect()

        Dim MyText As String = "Please check USB connection" + vbCrLf + "No Elmerex (Mivatra) HID module found"
        Dim MyTitle As String
        Dim MyStyle As MsgBoxStyle
        Dim MsgResult As MsgBoxResult

        ' ORing these flags gives button bits 1|4|5 = 5, which is RetryCancel, and icon bits 48|16
        ' = 48, which is Exclamation. The box therefore shows Retry and Cancel.
        MyStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.RetryCancel
        MyTitle = "Elmerex"
        MsgResult = MsgBox(MyText, MyStyle, MyTitle)
        ' Cancel returns 0 and stops retrying. Any other result returns 1.
        If MsgResult = MsgBoxResult.Cancel Then
            Return 0
        Else
            Return 1
        End If

    End Function

    Public Sub i2cNACK()

        Dim MyText As String = "Please check connections." + vbCrLf + "I2C NACK occured."
        Dim MyTitle As String
        Dim MyStyle As MsgBoxStyle
        Dim MsgResult As MsgBoxResult

        MyStyle = MsgBoxStyle.Exclamation
        MyTitle = "Elmerex"
        MsgResult = MsgBox(MyText, MyStyle, MyTitle)

    End Sub

    Public Sub HIDnotConnect()

        ' Includes the current status code so the dialog shows which error occurred.
        Dim MyText As String = "HID Communication: Error " & status & vbCrLf & "Please check USB and HID connectivity."
        Dim MyTitle As String
        Dim MyStyle As MsgBoxStyle
        Dim MsgResult As MsgBoxResult

        MyStyle = MsgBoxStyle.Exclamation
        MyTitle = "Elmerex"
        MsgResult = MsgBox(MyText, MyStyle, MyTitle)
    End Sub

    Public Sub GetDLLinfo()
        Dim dllversion As String = "0"
        Dim DLLmajor As Byte
        Dim DLLminor As Byte
        Dim DLLbuild As Long
        Dim isDebugFirmware As Byte
        Dim isSilabsFirmware As Byte = 0
        'mivatra command
        Call HID.isilhid_getDLLVersion(dllversion, DLLmajor, DLLminor, DLLbuild, isDebugFirmware, isSilabsFirmware)
        DLLinfo = dllversion

    End Sub

    Public Sub GetHIDinfo()
        Dim hidversion As String = "0"
        Dim HIDmajor As Byte
        Dim HIDminor As Byte
        Dim HIDbuild As Long
        Dim HIDdebug As Byte
        Dim HIDsilabs As Byte
        'mivatra command
        status = HID.isilhid_getFirmwareVersion(hidversion, HIDmajor, HIDminor, HIDbuild, HIDdebug, HIDsilabs)
        ' On failure the dialog is shown and HIDinfo keeps its previous value.
        If status = 0 Then
        Else
            Call HandleStatus()
            Exit Sub
        End If
        HIDinfo = hidversion

    End Sub

    Public Function GetVID()
        'mivatra command
        Dim HIDvid As String
        HIDvid = HID.isilhid_getVid()
        Return HIDvid
    End Function

    Public Function GetPID()
        'mivatra command
        Dim HIDpid As String
        HIDpid = HID.isilhid_getPid()
        Return HIDpid
    End Function

    Public Function GetnumINreports_dll()
        'mivatra command
        Dim num As Integer
        HID.isilhid_getNumInputBuffers(num)
        Return num
    End Function

    Public Sub SetNumINreports_dll(ByVal numINreports As Integer)
        'mivatra command
        'write new value to HID
        HID.isilhid_setNumInputBuffers(numINreports)
    End Sub

    Public Sub SetRWtimeout_dll(timeout)
        'mivatra command
        HID.isilhid_setTimeout(CInt(timeout))
    End Sub

    ''' <summary>
    ''' Applies the default or supplied VID, PID, exclusive access and read/write timeout (1000 by
    ''' default) to the adapter object, in that order.
    ''' </summary>
    Public Sub IsilHIDsetup_dll(Optional ByVal VID As Integer = &H9AA, Optional ByVal PID As Integer = &H2019,
                                Optional ByVal RWtimeout As Integer = 1000, Optional ByVal ExclusiveAccess As Boolean = False)
        SetHIDVIDPID_dll(VID, PID)
        SetHIDExclusiveAccess_dll(ExclusiveAccess)
        SetRWtimeout_dll(RWtimeout)
    End Sub

    Private Sub SetHIDExclusiveAccess_dll(ExclusiveAccess As Boolean)
        'mivatra command
        HID.isilhid_setExclusiveAccess(ExclusiveAccess)
    End Sub

    Private Sub SetHIDVIDPID_dll(VID, PID)
        'mivatra command
        HID.isilhid_setVid(CInt(VID))
        'mivatra command
        HID.isilhid_setPid(CInt(PID))
    End Sub

    ''' <summary>
    ''' Hands the form's window handle to the adapter, converted to Integer, so device-change
    ''' messages go to that form.
    ''' </summary>
    Public Sub registerfordevicenotifications(ByRef myForm As Form)
        'mivatra command
        HID.isilhid_registerForDeviceNotifications(CInt(myForm.Handle))
    End Sub

    ''' <summary>
    ''' Stops device notifications before closing the adapter.
    ''' </summary>
    Public Sub formclosingHIDtasks()
        'mivatra command
        HID.isilhid_stopReceivingDeviceNotifications()

        'mivatra command
        HID.isilhid_close()

    End Sub

End Module
