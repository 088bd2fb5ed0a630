''' <summary>
''' Shared global state for a register-programming tool. It holds register images indexed by an
''' 8-bit address, bus and timing settings, variant and mode flags, OTP block constants, and the
''' item lists behind the register combo boxes. myBuildCases fills the Object() item lists by
''' calling CodeItems, which turns a field's code count into hex labels. The Object() lists declared
''' without a size stay Nothing until myBuildCases runs, so it must be called before any of them is
''' read. All members are Public and shared by the whole program, so a value written anywhere is the
''' value every caller sees.
''' </summary>
Module modGeneric

    'operating mode
    Public isEngineeringMode As Boolean = True
    Public isCustomerLimitedMode As Boolean = False

    'register images, row = register address
    Public RegVal2D(255, 1) As Byte
    Public RegVal2DRead(255, 0) As Byte
    Public dumpRegVal2D(255, 0) As Byte
    Public RegVal2DOTP(255, 0) As Byte
    Public RegVal2DOTPREAD(255, 0) As Byte
    ''' <summary>
    ''' New Byte(0) {} has upper bound 0, so this is a one-element array holding 0, not an empty
    ''' one.
    ''' </summary>
    Public wordTemp() As Byte = New Byte(0) {}

    'last byte written or read per register
    Public Reg0x000_ByteVal, Reg0x001_ByteVal, Reg0x002_ByteVal, Reg0x003_ByteVal, Reg0x004_ByteVal, Reg0x005_ByteVal As Byte
    Public Reg0x006_ByteVal, Reg0x007_ByteVal, Reg0x008_ByteVal, Reg0x009_ByteVal, Reg0x00A_ByteVal As Byte
    Public Reg0x010_ByteVal, Reg0x011_ByteVal, Reg0x012_ByteVal, Reg0x013_ByteVal, Reg0x014_ByteVal, Reg0x015_ByteVal As Byte
    Public Reg0x016_ByteVal, Reg0x017_ByteVal, Reg0x018_ByteVal, Reg0x019_ByteVal, Reg0x01A_ByteVal, Reg0x01B_ByteVal As Byte
    Public Reg0x01C_ByteVal, Reg0x01D_ByteVal, Reg0x01E_ByteVal, Reg0x01F_ByteVal As Byte

    'bus settings
    Public I2Caddress As Byte = 24
    Public I2Ctestaddress As Byte = 24
    Public I2CaddrSel As Byte
    Public I2CaddressSave As Byte
    Public SPIaddress As Integer
    Public I2Cfreq As Integer
    Public RepeatStart As Boolean
    Public ReportSize As Byte
    Public CurrentGPIO1, CurrentGPIO2 As Byte
    Public myWRdelay, myEEdelay As Integer
    ''' <summary>
    ''' myRegAddrBits and myRegAddrMax agree (2^8 - 1 = 255), and REGISTERMAX (&amp;HFF = 255)
    ''' equals the top row index of the register images. A change to one of them should keep all of
    ''' them consistent with the array bounds.
    ''' </summary>
    Public myRegAddrBits As Integer = 8
    Public myRegAddrMax As Integer = 255
    Public Const REGISTERMAX As Integer = &HFF
    Public TwoByteWrite As Boolean = False

    'paged devices
    Public isPMIC As Boolean = False
    ''' <summary>
    ''' isPageUsed starts with one element set to True. Both IO_KEY arrays start with length 0, so
    ''' any loop over them runs zero times until they are reassigned.
    ''' </summary>
    Public isPageUsed() As Boolean = {True}
    Public IO_KEY_REGADDR() As Integer = {}
    Public IO_KEY() As Integer = {}

    'product variant, set by convertervariant1
    Public variant_9123, variant_9123A, variant_9123B, variant_9122A, variant_9122B, variant_9116A, variant_9116B As Integer
    Public VARIANTSELECTEDFROMREADBACK As Integer
    Public VSETdecmin As Integer = 0
    ''' <summary>
    ''' VSETdecmin to VSETdecmax spans 0 to 255, the full range of one byte.
    ''' </summary>
    Public VSETdecmax As Integer = 255
    Public VSETdecmin9123 As Integer = 16 '0.4V on the 9123 curve

    'flags
    Public preventInputPause, preventMsgBox, preventChk, preventCombo As Boolean
    Public FROMOTPWRITEMETHOD As Boolean = False
    Public OTPPGMSUCCESSFUL As Boolean = False
    Public OTPFORMOPENED As Boolean
    Public VCOM_Local_TextBox_Update_Flag As Boolean

    'OTP block and OTP engine registers
    Public Const OTPADDRESSSTART As Integer = &H10
    Public Const OTPADDRESSSTOP As Integer = &H1F
    ''' <summary>
    ''' The three OTP engine registers, 0x07, 0x08 and 0x09, lie below the OTP block, so they fall
    ''' outside the 0x10 to 0x1F range.
    ''' </summary>
    Public Const OTP_WR_DATA As Integer = &H7
    Public Const OTP_RW_CMD_ADDRESS As Integer = &H8
    Public Const OTP_RD_DATA As Integer = &H9

    'registers of the loaded testdef file, same index in both lists
    Public ListofRegisterNames As New List(Of String)
    Public ListofRegisterAddress As New List(Of Integer)

    Public listboxobject As New TransactionLog

    'combo box items, filled by setupformobjectattributes
    Public itemObject_ComboBox_BGTRIMREG15_6(127) As Object
    Public itemObject_ComboBox_BGCFGReg16_3(15) As Object
    Public itemObject_ComboBox_OTUVTRIMReg7(15) As Object
    Public itemObject_ComboBox_OTUVTRIMReg3(15) As Object
    Public itemObject_ComboBox_WOCTRIMReg18_7(15) As Object
    Public itemObject_ComboBox_WOCTRIMReg18_3(15) As Object
    Public itemObject_ComboBox_VOUTTRIMReg19_4(31) As Object
    Public itemObject_ComboBox_VOUTTRIM2Reg1A_5(63) As Object
    Public itemObject_ComboBox_RIPCTRIMReg1B_7(15) As Object
    Public itemObject_ComboBox_RIPCTRIMReg1B_3(15) As Object
    Public itemObject_ComboBox_FCTRLTGTReg1C_6(127) As Object
    Public itemObject_ComboBox_FCTRLCFGReg1D_3(15) As Object
    Public itemObject_ComboBox_FCTRLCFGReg1D_5(3) As Object

    'combo box items, filled by myBuildCases
    Public itemObject_DTEST_SEL, itemObject_DBG_SEL1 As Object()
    Public itemObject_ComboBoxOTP_CMD1, itemObject_ComboBoxOTP_RW1, itemObject_ComboBox_OTP_RD_CFG1, itemObject_ComboBox_OTP_ADDR_1, itemObject_ComboBox_OTP_WR_TSETUP As Object()
    Public itemObject_ComboBox_REG1_63 As Object()
    Public itemObject_ComboBox_convertervariant, itemObject_ComboBox_convertervariant_CUSTOMER As Object()
    Public itemObject_ComboBox_CONVCFG54, itemObject_ComboBox_CONVCFG54_variant_B, itemObject_ComboBox_CONVCFG54_variant_9123B As Object()
    Public itemObject_ComboBox_CONVCFG32, itemObject_ComboBox_CONVCFG32_CUSTOMER, itemObject_ComboBox_CONVCFG32_variant_B As Object()
    Public itemObject_ComboBox_CONVCFG32_CUSTOMER_variant_B, itemObject_ComboBox_CONVCFG32_variant_9123B, itemObject_ComboBox_CONVCFG80 As Object()
    Public itemObject_ComboBox_INTFLGMASKREG13_76, itemObject_ComboBox_INTFLGMASKREG13_76_116 As Object()
    Public itemObject_ComboBox_INTFLGMASKREG13_5, itemObject_ComboBox_INTFLGMASKREG13_5_9122, itemObject_ComboBox_INTFLGMASKREG13_5_9123B, itemObject_ComboBox_INTFLGMASKREG13_4 As Object()
    Public itemObject_ComboBox_BGTRIMREG15_7, itemObject_ComboBox_BGCFGReg16_7 As Object()
    Public itemObject_ComboBox_WOCTRIMReg18_7OPT, itemObject_ComboBox_WOCTRIMReg18_3OPT, itemObject_ComboBox_FCTRLCFGReg1D_5_opt As Object()
    Public itemObject_ComboBox_VOUTTRIMReg19_7, itemObject_ComboBox_VOUTTRIMReg19_6, itemObject_ComboBox_VOUTTRIM2Reg1A_7 As Object()
    Public itemObject_ComboBox_FCTRLTGTReg1C_7, itemObject_ComboBox_FCTRLCFGReg1D_7, itemObject_ComboBox_FCTRLCFGReg1D_6 As Object()
    Public itemObject_ComboBox_CFGTESTBUSReg1E_7, itemObject_ComboBox_CFGTESTBUSReg1E_6, itemObject_ComboBox_CFGTESTBUSReg1E_5, itemObject_ComboBox_CFGTESTBUSReg1E_2 As Object()
    Public itemObject_ComboBox_CFG_DTESTATEST_TB As Object()
    Public itemObject_ComboBox_PWRSTGTESTReg1F_7, itemObject_ComboBox_PWRSTGTESTReg1F_5, itemObject_ComboBox_PWRSTGTESTReg1F_4 As Object()
    Public itemObject_ComboBox_PWRSTGTESTReg1F_2, itemObject_ComboBox_PWRSTGTESTReg1F_1 As Object()

    ''' <summary>
    ''' Builds the fixed item lists of the register combo boxes, one entry per code of the bit field.
    ''' </summary>
    Public Sub myBuildCases()
        ' Arrays are reference types, so the four INTFLGMASK lists assigned from masks below share
        ' this single array. Changing an element through any one of them changes it for all four.
        Dim masks() As Object = {"0x0 No Mask", "0x1 Masked"}

        ' CodeItems(8) gives eight labels, "0x0" through "0x7".
        itemObject_DTEST_SEL = CodeItems(8)
        itemObject_DBG_SEL1 = CodeItems(4)
        itemObject_ComboBoxOTP_CMD1 = CodeItems(2)
        itemObject_ComboBoxOTP_RW1 = CodeItems(2)
        itemObject_ComboBox_OTP_RD_CFG1 = CodeItems(4)
        ' Sixteen codes give "0x0" through "0xF". Hex does not pad with zeros, so code 10 becomes
        ' "0xA", not "0x0A".
        itemObject_ComboBox_OTP_ADDR_1 = CodeItems(16)
        itemObject_ComboBox_OTP_WR_TSETUP = CodeItems(4)
        itemObject_ComboBox_REG1_63 = CodeItems(16)

        itemObject_ComboBox_convertervariant = {"9122A", "9122B", "9116A", "9116B", "9123", "9123A", "9123B"}
        ' The customer list is the same seven names with a prefix, in the same order. A selected
        ' index therefore means the same variant in both lists.
        itemObject_ComboBox_convertervariant_CUSTOMER = {"ISL9122A", "ISL9122B", "ISL9116A", "ISL9116B", "ISL9123", "ISL9123A", "ISL9123B"}

        itemObject_ComboBox_CONVCFG54 = CodeItems(4)
        itemObject_ComboBox_CONVCFG54_variant_B = CodeItems(4)
        itemObject_ComboBox_CONVCFG54_variant_9123B = CodeItems(4)
        itemObject_ComboBox_CONVCFG32 = CodeItems(4)
        itemObject_ComboBox_CONVCFG32_CUSTOMER = CodeItems(4)
        itemObject_ComboBox_CONVCFG32_variant_B = CodeItems(4)
        itemObject_ComboBox_CONVCFG32_CUSTOMER_variant_B = CodeItems(4)
        itemObject_ComboBox_CONVCFG32_variant_9123B = CodeItems(4)
        itemObject_ComboBox_CONVCFG80 = CodeItems(2)

        itemObject_ComboBox_INTFLGMASKREG13_76 = CodeItems(4)
        itemObject_ComboBox_INTFLGMASKREG13_76_116 = CodeItems(4)
        itemObject_ComboBox_INTFLGMASKREG13_5 = masks
        itemObject_ComboBox_INTFLGMASKREG13_5_9122 = masks
        itemObject_ComboBox_INTFLGMASKREG13_5_9123B = masks
        itemObject_ComboBox_INTFLGMASKREG13_4 = masks

        itemObject_ComboBox_BGTRIMREG15_7 = CodeItems(2)
        itemObject_ComboBox_BGCFGReg16_7 = CodeItems(4)
        ' These lists have the right number of slots (16, 16 and 4) but every label is an empty
        ' string, so a combo box built from one shows blank entries.
        itemObject_ComboBox_WOCTRIMReg18_7OPT = Enumerable.Repeat(Of Object)("", 16).ToArray()
        itemObject_ComboBox_WOCTRIMReg18_3OPT = Enumerable.Repeat(Of Object)("", 16).ToArray()
        itemObject_ComboBox_FCTRLCFGReg1D_5_opt = Enumerable.Repeat(Of Object)("", 4).ToArray()
        itemObject_ComboBox_VOUTTRIMReg19_7 = CodeItems(2)
        itemObject_ComboBox_VOUTTRIMReg19_6 = CodeItems(4)
        itemObject_ComboBox_VOUTTRIM2Reg1A_7 = CodeItems(4)
        itemObject_ComboBox_FCTRLTGTReg1C_7 = CodeItems(2)
        itemObject_ComboBox_FCTRLCFGReg1D_7 = CodeItems(2)
        itemObject_ComboBox_FCTRLCFGReg1D_6 = CodeItems(2)
        itemObject_ComboBox_CFGTESTBUSReg1E_7 = CodeItems(2)
        itemObject_ComboBox_CFGTESTBUSReg1E_6 = CodeItems(2)
        itemObject_ComboBox_CFGTESTBUSReg1E_5 = CodeItems(8)
        itemObject_ComboBox_CFGTESTBUSReg1E_2 = CodeItems(8)
        ' The index is read as a 2-bit code, with bit 0 for DTEST and bit 1 for ATEST. For
        ' example, index 1 is DTEST on, index 2 is ATEST on, and index 3 (binary 11) turns both
        ' on.
        itemObject_ComboBox_CFG_DTESTATEST_TB = {"DTEST off, ATEST off", "DTEST on, ATEST off", "DTEST off, ATEST on", "DTEST on, ATEST on"}
        itemObject_ComboBox_PWRSTGTESTReg1F_7 = CodeItems(4)
        itemObject_ComboBox_PWRSTGTESTReg1F_5 = CodeItems(2)
        itemObject_ComboBox_PWRSTGTESTReg1F_4 = CodeItems(4)
        itemObject_ComboBox_PWRSTGTESTReg1F_2 = CodeItems(2)
        itemObject_ComboBox_PWRSTGTESTReg1F_1 = CodeItems(4)
    End Sub

    ''' <summary>
    ''' One item per code of a field: "0x0", "0x1" ... up to count - 1.
    ''' </summary>
    Private Function CodeItems(ByVal count As Integer) As Object()
        ' Enumerable.Range(0, count) yields 0 to count - 1, Hex gives the uppercase digits, and
        ' CObj boxes each string so the result is Object(). For example, count 4 gives {"0x0",
        ' "0x1", "0x2", "0x3"}, count 0 gives an empty array, and a negative count makes Range
        ' throw ArgumentOutOfRangeException.
        Return Enumerable.Range(0, count).Select(Function(code) CObj("0x" & Hex(code))).ToArray()
    End Function

End Module
