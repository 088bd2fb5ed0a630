' STAND-IN: the isilhid USB-HID to I2C/SPI/GPIO bridge library and the chip behind it cannot be had
' here. This replaces them with a simulated bus: a chip answers at 7-bit address 0x18 and at every
' address listed in the environment variable ISILHID_SIM_ADDRS (e.g. "19,2A", hex). Each chip holds
' 256 register bytes and 16 OTP rows behind its OTP engine (registers 0x07 data, 0x08 command,
' 0x09 read data). Any other address answers NACK (1); a transfer without a connection answers 9.
Imports System.Collections.Generic

Namespace isilhid

    ''' <summary>
    ''' Simulates a USB bridge to I2C, SPI and GPIO. Connect and close only set or clear a flag, and
    ''' while that flag is clear every bus, GPIO, LED, SPI and firmware call returns 9. Chips live
    ''' in a dictionary keyed by 7-bit address, filled at construction with 0x18 plus each hex
    ''' address listed in ISILHID_SIM_ADDRS. writeI2C and readI2C shift the 8-bit address right by
    ''' one and return 1 for an address with no chip. Each chip holds 256 register bytes that wrap
    ''' past 0xFF and 16 OTP rows; a write that touches register 0x08 runs the OTP command at once,
    ''' so the data byte at 0x07 must be written first, in the same write or an earlier one. Other
    ''' settings are only stored, and the version calls fill fixed values.
    ''' </summary>
    Public Interface _HIDmicro
        Function isilhid_connect(ByVal idx As Integer) As Integer
        Function isilhid_isConnected(ByVal idx As Integer) As Boolean
        Function isilhid_getNumDevices() As Integer
        Function isilhid_setLED(ByVal led As Integer, ByVal ledOn As Boolean) As Integer
        Function isilhid_close() As Integer
        Function isilhid_setVid(ByVal vid As Integer) As Integer
        Function isilhid_setPid(ByVal pid As Integer) As Integer
        Function isilhid_getVid() As Integer
        Function isilhid_getPid() As Integer
        Function isilhid_setExclusiveAccess(ByVal exclusive As Boolean) As Integer
        Function isilhid_setTimeout(ByVal ms As Integer) As Integer
        Function isilhid_getNumInputBuffers(ByRef count As Integer) As Integer
        Function isilhid_setNumInputBuffers(ByVal count As Integer) As Integer
        Function isilhid_getReportSize() As Integer
        Function isilhid_getDLLVersion(ByRef version As String, ByRef major As Byte, ByRef minor As Byte, ByRef build As Long, ByRef isDebug As Byte, ByRef isSilabs As Byte) As Integer
        Function isilhid_getFirmwareVersion(ByRef version As String, ByRef major As Byte, ByRef minor As Byte, ByRef build As Long, ByRef isDebug As Byte, ByRef isSilabs As Byte) As Integer
        Function isilhid_registerForDeviceNotifications(ByVal hWnd As Integer) As Integer
        Function isilhid_stopReceivingDeviceNotifications() As Integer
        Function isilhid_systemHIDchanged(ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
        Function isilhid_setI2Cconfig(ByVal repeatStart As Integer, ByVal a As Integer, ByVal b As Integer) As Integer
        Function isilhid_setI2Cfrequency(ByVal kHz As Integer) As Integer
        Function isilhid_setSPIconfig(ByVal cpol As Byte, ByVal cpha As Byte, ByVal slaveSelect As Byte) As Integer
        Function isilhid_setGPIOconfig(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As Integer
        Function isilhid_setGPIOvalue(ByVal port1 As Byte, ByVal port2 As Byte) As Integer
        Function isilhid_getGPIOvalue(ByVal sel As Integer, ByRef port1 As Byte, ByRef port2 As Byte) As Integer
        Function isilhid_writeI2C(ByVal addr8 As Byte, ByVal nData As Byte, ByVal nRegAddr As Byte, ByVal data() As Integer, ByVal regAddr() As Integer, ByVal flag As Boolean) As Integer
        Function isilhid_readI2C(ByVal addr8 As Byte, ByVal nRead As Byte, ByVal nRegAddr As Byte, ByRef buf() As Integer, ByVal regAddr() As Integer, ByVal flag As Boolean) As Integer
    End Interface

    Public Interface HIDmicro
        Inherits _HIDmicro
    End Interface

    Public Class HIDmicroClass
        Implements HIDmicro, _HIDmicro

        Private Const OTP_WR_DATA As Integer = &H7
        Private Const OTP_RW_CMD As Integer = &H8
        Private Const OTP_RD_DATA As Integer = &H9

        Private Class Chip
            Public Regs(255) As Byte
            Public Otp(15) As Byte
        End Class

        Private ReadOnly chips As New Dictionary(Of Integer, Chip)
        Private connected As Boolean
        Private vid, pid, timeoutMs, inputBuffers, i2cKHz As Integer
        Private exclusive, repeatStart As Boolean
        Private gpio1, gpio2 As Byte

        Public Sub New()
            chips(&H18) = New Chip()
            Dim extra As String = Environment.GetEnvironmentVariable("ISILHID_SIM_ADDRS")
            If extra Is Nothing Then Return
            For Each part As String In extra.Split(","c, " "c)
                If part.Trim() <> "" Then chips(Convert.ToInt32(part.Trim(), 16) And &H7F) = New Chip()
            Next
        End Sub

        Public Function isilhid_connect(ByVal idx As Integer) As Integer Implements _HIDmicro.isilhid_connect
            connected = True
            Return 0
        End Function

        Public Function isilhid_isConnected(ByVal idx As Integer) As Boolean Implements _HIDmicro.isilhid_isConnected
            Return connected
        End Function

        Public Function isilhid_getNumDevices() As Integer Implements _HIDmicro.isilhid_getNumDevices
            Return If(connected, 1, 0)
        End Function

        Public Function isilhid_setLED(ByVal led As Integer, ByVal ledOn As Boolean) As Integer Implements _HIDmicro.isilhid_setLED
            Return If(connected, 0, 9)
        End Function

        Public Function isilhid_close() As Integer Implements _HIDmicro.isilhid_close
            connected = False
            Return 0
        End Function

        Public Function isilhid_setVid(ByVal vid As Integer) As Integer Implements _HIDmicro.isilhid_setVid
            Me.vid = vid
            Return 0
        End Function

        Public Function isilhid_setPid(ByVal pid As Integer) As Integer Implements _HIDmicro.isilhid_setPid
            Me.pid = pid
            Return 0
        End Function

        Public Function isilhid_getVid() As Integer Implements _HIDmicro.isilhid_getVid
            Return vid
        End Function

        Public Function isilhid_getPid() As Integer Implements _HIDmicro.isilhid_getPid
            Return pid
        End Function

        Public Function isilhid_setExclusiveAccess(ByVal exclusive As Boolean) As Integer Implements _HIDmicro.isilhid_setExclusiveAccess
            Me.exclusive = exclusive
            Return 0
        End Function

        Public Function isilhid_setTimeout(ByVal ms As Integer) As Integer Implements _HIDmicro.isilhid_setTimeout
            timeoutMs = ms
            Return 0
        End Function

        Public Function isilhid_getNumInputBuffers(ByRef count As Integer) As Integer Implements _HIDmicro.isilhid_getNumInputBuffers
            count = inputBuffers
            Return 0
        End Function

        Public Function isilhid_setNumInputBuffers(ByVal count As Integer) As Integer Implements _HIDmicro.isilhid_setNumInputBuffers
            inputBuffers = count
            Return 0
        End Function

        Public Function isilhid_getReportSize() As Integer Implements _HIDmicro.isilhid_getReportSize
            Return 64
        End Function

        Public Function isilhid_getDLLVersion(ByRef version As String, ByRef major As Byte, ByRef minor As Byte, ByRef build As Long, ByRef isDebug As Byte, ByRef isSilabs As Byte) As Integer Implements _HIDmicro.isilhid_getDLLVersion
            Return GetVersion("isilhid stand-in 1.0.0", version, major, minor, build, isDebug, isSilabs)
        End Function

        Public Function isilhid_getFirmwareVersion(ByRef version As String, ByRef major As Byte, ByRef minor As Byte, ByRef build As Long, ByRef isDebug As Byte, ByRef isSilabs As Byte) As Integer Implements _HIDmicro.isilhid_getFirmwareVersion
            If Not connected Then Return 9
            Return GetVersion("simulated bridge firmware 1.0.0", version, major, minor, build, isDebug, isSilabs)
        End Function

        Private Shared Function GetVersion(ByVal text As String, ByRef version As String, ByRef major As Byte, ByRef minor As Byte, ByRef build As Long, ByRef isDebug As Byte, ByRef isSilabs As Byte) As Integer
            version = text
            major = 1
            minor = 0
            build = 0
            isDebug = 0
            isSilabs = 0
            Return 0
        End Function

        Public Function isilhid_registerForDeviceNotifications(ByVal hWnd As Integer) As Integer Implements _HIDmicro.isilhid_registerForDeviceNotifications
            Return 0
        End Function

        Public Function isilhid_stopReceivingDeviceNotifications() As Integer Implements _HIDmicro.isilhid_stopReceivingDeviceNotifications
            Return 0
        End Function

        Public Function isilhid_systemHIDchanged(ByVal wParam As Integer, ByVal lParam As Integer) As Boolean Implements _HIDmicro.isilhid_systemHIDchanged
            Return False
        End Function

        Public Function isilhid_setI2Cconfig(ByVal repeatStart As Integer, ByVal a As Integer, ByVal b As Integer) As Integer Implements _HIDmicro.isilhid_setI2Cconfig
            Me.repeatStart = (repeatStart <> 0)
            Return If(connected, 0, 9)
        End Function

        Public Function isilhid_setI2Cfrequency(ByVal kHz As Integer) As Integer Implements _HIDmicro.isilhid_setI2Cfrequency
            If Not connected Then Return 9
            i2cKHz = kHz
            Return 0
        End Function

        Public Function isilhid_setSPIconfig(ByVal cpol As Byte, ByVal cpha As Byte, ByVal slaveSelect As Byte) As Integer Implements _HIDmicro.isilhid_setSPIconfig
            Return If(connected, 0, 9)
        End Function

        Public Function isilhid_setGPIOconfig(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As Integer Implements _HIDmicro.isilhid_setGPIOconfig
            Return If(connected, 0, 9)
        End Function

        Public Function isilhid_setGPIOvalue(ByVal port1 As Byte, ByVal port2 As Byte) As Integer Implements _HIDmicro.isilhid_setGPIOvalue
            If Not connected Then Return 9
            gpio1 = port1
            gpio2 = port2
            Return 0
        End Function

        Public Function isilhid_getGPIOvalue(ByVal sel As Integer, ByRef port1 As Byte, ByRef port2 As Byte) As Integer Implements _HIDmicro.isilhid_getGPIOvalue
            If Not connected Then Return 9
            port1 = gpio1
            port2 = gpio2
            Return 0
        End Function

        ''' <summary>Writes nData bytes from the register that regAddr names on; the low byte of a two-byte register address picks one of the 256 registers.</summary>
        Public Function isilhid_writeI2C(ByVal addr8 As Byte, ByVal nData As Byte, ByVal nRegAddr As Byte, ByVal data() As Integer, ByVal regAddr() As Integer, ByVal flag As Boolean) As Integer Implements _HIDmicro.isilhid_writeI2C
            Dim target As Chip = Nothing
            Dim status As Integer = Find(addr8, target)
            If status <> 0 Then Return status
            Dim reg As Integer = regAddr(nRegAddr - 1)
            For i As Integer = 0 To nData - 1
                Dim r As Integer = (reg + i) And &HFF
                target.Regs(r) = CByte(data(i) And &HFF)
                If r = OTP_RW_CMD Then RunOtpCommand(target)
            Next
            Return 0
        End Function

        Public Function isilhid_readI2C(ByVal addr8 As Byte, ByVal nRead As Byte, ByVal nRegAddr As Byte, ByRef buf() As Integer, ByVal regAddr() As Integer, ByVal flag As Boolean) As Integer Implements _HIDmicro.isilhid_readI2C
            Dim target As Chip = Nothing
            Dim status As Integer = Find(addr8, target)
            If status <> 0 Then Return status
            Dim reg As Integer = regAddr(nRegAddr - 1)
            For i As Integer = 0 To nRead - 1
                buf(i) = target.Regs((reg + i) And &HFF)
            Next
            Return 0
        End Function

        Private Function Find(ByVal addr8 As Byte, ByRef target As Chip) As Integer
            If Not connected Then Return 9
            If Not chips.TryGetValue(addr8 >> 1, target) Then Return 1
            Return 0
        End Function

        ''' <summary>Bit 7 of the command register starts a command on OTP row bits 3:0: bit 6 set reads the row
        ''' into OTP_RD_DATA, clear burns OTP_WR_DATA's set bits into it (OTP bits only go from 0 to 1).</summary>
        Private Shared Sub RunOtpCommand(ByVal target As Chip)
            Dim command As Byte = target.Regs(OTP_RW_CMD)
            If (command And &H80) = 0 Then Return
            Dim row As Integer = command And &HF
            If (command And &H40) <> 0 Then
                target.Regs(OTP_RD_DATA) = target.Otp(row)
            Else
                target.Otp(row) = target.Otp(row) Or target.Regs(OTP_WR_DATA)
            End If
            target.Regs(OTP_RW_CMD) = CByte(command And &H7F)
        End Sub

    End Class

End Namespace
