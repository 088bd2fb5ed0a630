Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnHIDConnect = New System.Windows.Forms.Button()
        Me.tabBank = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.lblINTFLG_MASK_DETAIL7 = New System.Windows.Forms.Label()
        Me.lblINTFLG_MASK_DETAIL3 = New System.Windows.Forms.Label()
        Me.lblINTFLG_MASK_DETAIL2 = New System.Windows.Forms.Label()
        Me.lblINTFLG_MASK_DETAIL1 = New System.Windows.Forms.Label()
        Me.lblINTFLG_MASK_DETAIL0 = New System.Windows.Forms.Label()
        Me.lblINTFLG_MASK7 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_7 = New System.Windows.Forms.CheckBox()
        Me.lblINTFLG_MASK76 = New System.Windows.Forms.Label()
        Me.lblINTFLG_MASK5 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_76 = New System.Windows.Forms.ComboBox()
        Me.INTFLGMASKREG13_5 = New System.Windows.Forms.ComboBox()
        Me.lblINTFLG_MASK4 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_4 = New System.Windows.Forms.ComboBox()
        Me.WriteReg19 = New System.Windows.Forms.Button()
        Me.ReadReg19 = New System.Windows.Forms.Button()
        Me.lblINTFLG_MASK0 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_0 = New System.Windows.Forms.CheckBox()
        Me.lblINTFLG_MASK1 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_1 = New System.Windows.Forms.CheckBox()
        Me.lblINTFLG_MASK2 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_2 = New System.Windows.Forms.CheckBox()
        Me.lblINTFLG_MASK3 = New System.Windows.Forms.Label()
        Me.INTFLGMASKREG13_3 = New System.Windows.Forms.CheckBox()
        Me.Fault = New System.Windows.Forms.GroupBox()
        Me.FAULT0 = New System.Windows.Forms.CheckBox()
        Me.FAULT1 = New System.Windows.Forms.CheckBox()
        Me.ReadReg3 = New System.Windows.Forms.Button()
        Me.FAULT3 = New System.Windows.Forms.CheckBox()
        Me.FAULT2 = New System.Windows.Forms.CheckBox()
        Me.FAULT6 = New System.Windows.Forms.CheckBox()
        Me.FAULT4 = New System.Windows.Forms.CheckBox()
        Me.FAULT5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1_ChipID = New System.Windows.Forms.GroupBox()
        Me.TextBoxReg2_3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ReadReg2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxReg2_1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxReg2_2 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CONVCFG0 = New System.Windows.Forms.Label()
        Me.CONVCFG80 = New System.Windows.Forms.ComboBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CONVCFG10 = New System.Windows.Forms.RadioButton()
        Me.CONVCFG11 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CONVCFG60 = New System.Windows.Forms.RadioButton()
        Me.CONVCFG61 = New System.Windows.Forms.RadioButton()
        Me.ReadReg18 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CONVCFG32 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CONVCFG54 = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CONVCFG70 = New System.Windows.Forms.RadioButton()
        Me.CONVCFG71 = New System.Windows.Forms.RadioButton()
        Me.WriteReg18 = New System.Windows.Forms.Button()
        Me.gboxVCOM0 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.vset_hex_0 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.vset_dec_0 = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Reg14_19_4_0_0 = New System.Windows.Forms.TrackBar()
        Me.Reg14_19_VOUT_0 = New System.Windows.Forms.TextBox()
        Me.lblVCOMout0 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.WriteReg17 = New System.Windows.Forms.Button()
        Me.ReadReg17 = New System.Windows.Forms.Button()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CFGI2CregTB14_0 = New System.Windows.Forms.TextBox()
        Me.CFGI2Creg14_0 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_1 = New System.Windows.Forms.Button()
        Me.WriteReg20 = New System.Windows.Forms.Button()
        Me.ReadReg20 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_2 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_7 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_6 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_3 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_5 = New System.Windows.Forms.Button()
        Me.CFGI2Creg14_4 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Groupbox_OTP = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.OTPCRCTB2 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ReadReg16 = New System.Windows.Forms.Button()
        Me.OTPCRCTB1 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.OTPCALCCRC2 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ReadReg10 = New System.Windows.Forms.Button()
        Me.OTPCALCCRC1 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.WriteReg8 = New System.Windows.Forms.Button()
        Me.ReadReg8 = New System.Windows.Forms.Button()
        Me.ComboBoxOTP2 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBoxOTP1 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxOTP4 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBoxOTP3 = New System.Windows.Forms.ComboBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxOTP5 = New System.Windows.Forms.ComboBox()
        Me.WriteReg6 = New System.Windows.Forms.Button()
        Me.ReadReg6 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxRegOTPWRDATA = New System.Windows.Forms.TextBox()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.WriteReg7 = New System.Windows.Forms.Button()
        Me.ReadReg7 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.OTPRDDATA2 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ReadReg9 = New System.Windows.Forms.Button()
        Me.OTPRDDATA1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox_MSC_config_1 = New System.Windows.Forms.GroupBox()
        Me.ReadReg5 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox_MSCCFG2 = New System.Windows.Forms.ComboBox()
        Me.LBL_DTEST_DBG1 = New System.Windows.Forms.Label()
        Me.ComboBox_MSCCFG1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MSCCFGRB3 = New System.Windows.Forms.RadioButton()
        Me.MSCCFGRB2 = New System.Windows.Forms.RadioButton()
        Me.WriteReg5 = New System.Windows.Forms.Button()
        Me.GroupBox_Reg_valid_1 = New System.Windows.Forms.GroupBox()
        Me.checkbox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox_DBG_DATA_1 = New System.Windows.Forms.GroupBox()
        Me.ReadReg4 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxReg4_2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxReg4_1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1_DBG_op = New System.Windows.Forms.GroupBox()
        Me.TextBoxReg1_5 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.TextBoxReg1_4 = New System.Windows.Forms.TextBox()
        Me.TextBoxReg1_3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ReadReg1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxReg1_1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxReg1_2 = New System.Windows.Forms.TextBox()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.PWRSTGTESTReg1F_2 = New System.Windows.Forms.ComboBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.PWRSTGTESTReg1F_5 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.PWRSTGTESTReg1F_7 = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.PWRSTGTESTReg1F_4 = New System.Windows.Forms.ComboBox()
        Me.PWRSTGTESTReg1F_1 = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.WriteReg31 = New System.Windows.Forms.Button()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ReadReg31 = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.CFG_DTESTATEST_TB = New System.Windows.Forms.TextBox()
        Me.CFGTESTBUSReg1E_6 = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CFGTESTBUSReg1E_7 = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CFGTESTBUSReg1E_5 = New System.Windows.Forms.ComboBox()
        Me.CFGTESTBUSReg1E_2 = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.ReadReg30 = New System.Windows.Forms.Button()
        Me.WriteReg30 = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.FCTRLCFGReg1D_6 = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.FCTRLCFGReg1D_7 = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.FCTRLCFGReg1D_5 = New System.Windows.Forms.ComboBox()
        Me.FCTRLCFGReg1D_3 = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.WriteReg29 = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ReadReg29 = New System.Windows.Forms.Button()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.FCTRLTGTReg1C_7 = New System.Windows.Forms.ComboBox()
        Me.FCTRLTGTReg1C_6 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.WriteReg28 = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.ReadReg28 = New System.Windows.Forms.Button()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.RIPCTRIMReg1B_7 = New System.Windows.Forms.ComboBox()
        Me.RIPCTRIMReg1B_3 = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.WriteReg27 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ReadReg27 = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.VOUTTRIM2Reg1A_7 = New System.Windows.Forms.ComboBox()
        Me.VOUTTRIM2Reg1A_5 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.WriteReg26 = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ReadReg26 = New System.Windows.Forms.Button()
        Me.VOUTTRIMGB = New System.Windows.Forms.GroupBox()
        Me.VOUTTRIMReg19_4 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.VOUTTRIMReg19_7 = New System.Windows.Forms.ComboBox()
        Me.VOUTTRIMReg19_6 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.WriteReg25 = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ReadReg25 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.WOCTRIMReg18_77 = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.WOCTRIMReg18_6 = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.WOCTRIMReg18_5 = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.WOCTRIMReg18_7 = New System.Windows.Forms.ComboBox()
        Me.WOCTRIMReg18_3 = New System.Windows.Forms.ComboBox()
        Me.WOCTRIMLBL_7 = New System.Windows.Forms.Label()
        Me.WriteReg24 = New System.Windows.Forms.Button()
        Me.WOCTRIMLBL_3 = New System.Windows.Forms.Label()
        Me.ReadReg24 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.OTUVTRIMReg7 = New System.Windows.Forms.ComboBox()
        Me.OTUVTRIMReg3 = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.WriteReg23 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ReadReg23 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.FusePGM_Reg16 = New System.Windows.Forms.GroupBox()
        Me.BGCFGReg16_4 = New System.Windows.Forms.RadioButton()
        Me.BGCFGReg16_5 = New System.Windows.Forms.RadioButton()
        Me.BGCFGReg16_7 = New System.Windows.Forms.ComboBox()
        Me.WriteReg22 = New System.Windows.Forms.Button()
        Me.ReadReg22 = New System.Windows.Forms.Button()
        Me.BGCFGReg16_3 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.BGCFGReg = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.BGTRIMREG15_7 = New System.Windows.Forms.ComboBox()
        Me.BGTRIMREG15_6 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.WriteReg21 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.ReadReg21 = New System.Windows.Forms.Button()
        Me.TabPage90 = New System.Windows.Forms.TabPage()
        Me.gBox_CSVwrite = New System.Windows.Forms.GroupBox()
        Me.rbtn_CSVwrite2 = New System.Windows.Forms.RadioButton()
        Me.rbtn_CSVwrite1 = New System.Windows.Forms.RadioButton()
        Me.rbtn_CSVwrite0 = New System.Windows.Forms.RadioButton()
        Me.manualbox = New System.Windows.Forms.GroupBox()
        Me.chk16bitAddr = New System.Windows.Forms.CheckBox()
        Me.btnCopyAddr = New System.Windows.Forms.Button()
        Me.btnBit11 = New System.Windows.Forms.Button()
        Me.lblBitName11 = New System.Windows.Forms.Label()
        Me.chkUseWP = New System.Windows.Forms.CheckBox()
        Me.lblI2CWP = New System.Windows.Forms.Label()
        Me.txtI2CWP = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnManualWrite1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtManualRegaddr = New System.Windows.Forms.TextBox()
        Me.txtUpDnManual = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtManualI2Caddr = New System.Windows.Forms.TextBox()
        Me.btnManualRead = New System.Windows.Forms.Button()
        Me.btnManualWrite0 = New System.Windows.Forms.Button()
        Me.btnBit0 = New System.Windows.Forms.Button()
        Me.btnBit1 = New System.Windows.Forms.Button()
        Me.btnBit2 = New System.Windows.Forms.Button()
        Me.btnBit3 = New System.Windows.Forms.Button()
        Me.btnBit4 = New System.Windows.Forms.Button()
        Me.btnBit5 = New System.Windows.Forms.Button()
        Me.btnBit6 = New System.Windows.Forms.Button()
        Me.btnBit7 = New System.Windows.Forms.Button()
        Me.btnBit8 = New System.Windows.Forms.Button()
        Me.btnBit9 = New System.Windows.Forms.Button()
        Me.btnBit10 = New System.Windows.Forms.Button()
        Me.lblBitName0 = New System.Windows.Forms.Label()
        Me.lblBitName1 = New System.Windows.Forms.Label()
        Me.lblBitName2 = New System.Windows.Forms.Label()
        Me.lblBitName3 = New System.Windows.Forms.Label()
        Me.lblBitName4 = New System.Windows.Forms.Label()
        Me.lblBitName5 = New System.Windows.Forms.Label()
        Me.lblBitName6 = New System.Windows.Forms.Label()
        Me.lblBitName7 = New System.Windows.Forms.Label()
        Me.lblBitName8 = New System.Windows.Forms.Label()
        Me.lblBitName9 = New System.Windows.Forms.Label()
        Me.lblBitName10 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.btnReadGPIO = New System.Windows.Forms.Button()
        Me.btnWriteGPIO = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.chkGPIOport_two0 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two1 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two2 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two3 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two4 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two5 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two6 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_two7 = New System.Windows.Forms.CheckBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.chkGPIOport_one0 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one1 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one2 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one3 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one4 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one5 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one6 = New System.Windows.Forms.CheckBox()
        Me.chkGPIOport_one7 = New System.Windows.Forms.CheckBox()
        Me.chkRepeatStart = New System.Windows.Forms.CheckBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.radioI2Cfreq15 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq12 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq11 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.btnGetHIDinfo = New System.Windows.Forms.Button()
        Me.btnClearHIDinfo = New System.Windows.Forms.Button()
        Me.btnGetDLLinfo = New System.Windows.Forms.Button()
        Me.txtGetHIDinfo = New System.Windows.Forms.TextBox()
        Me.txtGetDLLinfo = New System.Windows.Forms.TextBox()
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.btnReadDump = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.txtHEXfromDEC = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtUpDnDecCalc = New System.Windows.Forms.NumericUpDown()
        Me.txtDECfromHEX = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtUpDnHexCalc = New System.Windows.Forms.NumericUpDown()
        Me.TabPage99 = New System.Windows.Forms.TabPage()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.gBox_Search_I2C_ADDR = New System.Windows.Forms.GroupBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.chkboxLinkRegAddrStSp = New System.Windows.Forms.CheckBox()
        Me.numUpDnSlaveAddrSweep3 = New System.Windows.Forms.NumericUpDown()
        Me.numUpDnSlaveAddrSweep2 = New System.Windows.Forms.NumericUpDown()
        Me.numUpDnSlaveAddrSweep1 = New System.Windows.Forms.NumericUpDown()
        Me.numUpDnSlaveAddrSweep0 = New System.Windows.Forms.NumericUpDown()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.btnSearchAllSlaveAddr0 = New System.Windows.Forms.Button()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.radioSPIfreq4 = New System.Windows.Forms.RadioButton()
        Me.radioSPIfreq3 = New System.Windows.Forms.RadioButton()
        Me.radioSPIfreq2 = New System.Windows.Forms.RadioButton()
        Me.radioSPIfreq1 = New System.Windows.Forms.RadioButton()
        Me.radioSPIfreq0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.radioI2Cfreq5 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq4 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq3 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq2 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq1 = New System.Windows.Forms.RadioButton()
        Me.radioI2Cfreq0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.pnlSPIconfig = New System.Windows.Forms.Panel()
        Me.chkCS = New System.Windows.Forms.CheckBox()
        Me.chkCPHA = New System.Windows.Forms.CheckBox()
        Me.chkCPOL = New System.Windows.Forms.CheckBox()
        Me.btnTestTrimForm = New System.Windows.Forms.Button()
        Me.btnEmulationMode = New System.Windows.Forms.Button()
        Me.txtI2Ctestaddr1 = New System.Windows.Forms.TextBox()
        Me.lblDeviceAddr = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.convertervariant1 = New System.Windows.Forms.ComboBox()
        Me.ReadAll = New System.Windows.Forms.Button()
        Me.WriteAll = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkBox_FindAddr_RWall = New System.Windows.Forms.CheckBox()
        Me.btnWrite31 = New System.Windows.Forms.Button()
        Me.btnWrite30 = New System.Windows.Forms.Button()
        Me.chkbox_CheckICVariant = New System.Windows.Forms.CheckBox()
        Me.gbox_LOG = New System.Windows.Forms.GroupBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.clearlog = New System.Windows.Forms.Button()
        Me.savelog = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.listBox_LOG = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.gbox_Script = New System.Windows.Forms.GroupBox()
        Me.chkMaskHIDerrMsg = New System.Windows.Forms.CheckBox()
        Me.cboScript_NACK_Setup = New System.Windows.Forms.ComboBox()
        Me.chkMaskNackMsg = New System.Windows.Forms.CheckBox()
        Me.btnScriptFormatExample = New System.Windows.Forms.Button()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.btnScriptPath = New System.Windows.Forms.Button()
        Me.gboxInterfaceSel = New System.Windows.Forms.GroupBox()
        Me.cboInterfaceSel = New System.Windows.Forms.ComboBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.btnFindI2Caddr = New System.Windows.Forms.Button()
        Me.cboDeviceAddr0 = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cboDeviceAddr1 = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tabBank.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.Fault.SuspendLayout()
        Me.GroupBox1_ChipID.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.gboxVCOM0.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Reg14_19_4_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Groupbox_OTP.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox_MSC_config_1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_Reg_valid_1.SuspendLayout()
        Me.GroupBox_DBG_DATA_1.SuspendLayout()
        Me.GroupBox1_DBG_op.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.VOUTTRIMGB.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.FusePGM_Reg16.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage90.SuspendLayout()
        Me.gBox_CSVwrite.SuspendLayout()
        Me.manualbox.SuspendLayout()
        CType(Me.txtUpDnManual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.txtUpDnDecCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUpDnHexCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage99.SuspendLayout()
        Me.gBox_Search_I2C_ADDR.SuspendLayout()
        CType(Me.numUpDnSlaveAddrSweep3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDnSlaveAddrSweep2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDnSlaveAddrSweep1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDnSlaveAddrSweep0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.pnlSPIconfig.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbox_LOG.SuspendLayout()
        Me.gbox_Script.SuspendLayout()
        Me.gboxInterfaceSel.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1314, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileSave, Me.mnuFileOpen, Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileSave.Text = "&Save"
        Me.mnuFileSave.ToolTipText = "Save all the controls' settings in the text file which can " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be l" &
    "ater used with ""OPEN"" button "
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(146, 22)
        Me.mnuFileOpen.Text = "&Open"
        Me.mnuFileOpen.ToolTipText = "Load Text file to set the controls respectively. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Load File ca" &
    "n be read from the File saved before."
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(146, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(107, 22)
        Me.mnuAbout.Text = "&About"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Location = New System.Drawing.Point(1169, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(134, 32)
        Me.Panel1.TabIndex = 55
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnHIDConnect)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(8, 26)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(91, 49)
        Me.GroupBox6.TabIndex = 56
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "HID Status"
        '
        'btnHIDConnect
        '
        Me.btnHIDConnect.BackColor = System.Drawing.SystemColors.Control
        Me.btnHIDConnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHIDConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHIDConnect.Location = New System.Drawing.Point(8, 18)
        Me.btnHIDConnect.Name = "btnHIDConnect"
        Me.btnHIDConnect.Size = New System.Drawing.Size(74, 20)
        Me.btnHIDConnect.TabIndex = 0
        Me.btnHIDConnect.Text = "CONNECT"
        Me.ToolTip1.SetToolTip(Me.btnHIDConnect, "To connect to the IC")
        Me.btnHIDConnect.UseVisualStyleBackColor = False
        '
        'tabBank
        '
        Me.tabBank.Controls.Add(Me.TabPage10)
        Me.tabBank.Controls.Add(Me.TabPage20)
        Me.tabBank.Controls.Add(Me.TabPage21)
        Me.tabBank.Controls.Add(Me.TabPage90)
        Me.tabBank.Controls.Add(Me.TabPage99)
        Me.tabBank.Location = New System.Drawing.Point(8, 81)
        Me.tabBank.Name = "tabBank"
        Me.tabBank.SelectedIndex = 0
        Me.tabBank.Size = New System.Drawing.Size(1296, 363)
        Me.tabBank.TabIndex = 57
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.GroupBox62)
        Me.TabPage10.Controls.Add(Me.Fault)
        Me.TabPage10.Controls.Add(Me.GroupBox1_ChipID)
        Me.TabPage10.Controls.Add(Me.GroupBox5)
        Me.TabPage10.Controls.Add(Me.gboxVCOM0)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(1288, 337)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "IC Control"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK_DETAIL7)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK_DETAIL3)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK_DETAIL2)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK_DETAIL1)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK_DETAIL0)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK7)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_7)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK76)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK5)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_76)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_5)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK4)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_4)
        Me.GroupBox62.Controls.Add(Me.WriteReg19)
        Me.GroupBox62.Controls.Add(Me.ReadReg19)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK0)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_0)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK1)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_1)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK2)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_2)
        Me.GroupBox62.Controls.Add(Me.lblINTFLG_MASK3)
        Me.GroupBox62.Controls.Add(Me.INTFLGMASKREG13_3)
        Me.GroupBox62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox62.Location = New System.Drawing.Point(517, 186)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(761, 136)
        Me.GroupBox62.TabIndex = 131
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "INTFLG_MASK (0x13)"
        '
        'lblINTFLG_MASK_DETAIL7
        '
        Me.lblINTFLG_MASK_DETAIL7.AutoSize = True
        Me.lblINTFLG_MASK_DETAIL7.Location = New System.Drawing.Point(103, 111)
        Me.lblINTFLG_MASK_DETAIL7.Name = "lblINTFLG_MASK_DETAIL7"
        Me.lblINTFLG_MASK_DETAIL7.Size = New System.Drawing.Size(107, 13)
        Me.lblINTFLG_MASK_DETAIL7.TabIndex = 156
        Me.lblINTFLG_MASK_DETAIL7.Text = "Boost cycle detected"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK_DETAIL7, "MASK1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OT Fault")
        '
        'lblINTFLG_MASK_DETAIL3
        '
        Me.lblINTFLG_MASK_DETAIL3.AutoSize = True
        Me.lblINTFLG_MASK_DETAIL3.Location = New System.Drawing.Point(236, 111)
        Me.lblINTFLG_MASK_DETAIL3.Name = "lblINTFLG_MASK_DETAIL3"
        Me.lblINTFLG_MASK_DETAIL3.Size = New System.Drawing.Size(119, 13)
        Me.lblINTFLG_MASK_DETAIL3.TabIndex = 155
        Me.lblINTFLG_MASK_DETAIL3.Text = "Volt setting under-range"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK_DETAIL3, "MASK1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OT Fault")
        '
        'lblINTFLG_MASK_DETAIL2
        '
        Me.lblINTFLG_MASK_DETAIL2.AutoSize = True
        Me.lblINTFLG_MASK_DETAIL2.Location = New System.Drawing.Point(375, 111)
        Me.lblINTFLG_MASK_DETAIL2.Name = "lblINTFLG_MASK_DETAIL2"
        Me.lblINTFLG_MASK_DETAIL2.Size = New System.Drawing.Size(113, 13)
        Me.lblINTFLG_MASK_DETAIL2.TabIndex = 154
        Me.lblINTFLG_MASK_DETAIL2.Text = "Volt setting over-range"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK_DETAIL2, "MASK1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OT Fault")
        '
        'lblINTFLG_MASK_DETAIL1
        '
        Me.lblINTFLG_MASK_DETAIL1.AutoSize = True
        Me.lblINTFLG_MASK_DETAIL1.Location = New System.Drawing.Point(547, 111)
        Me.lblINTFLG_MASK_DETAIL1.Name = "lblINTFLG_MASK_DETAIL1"
        Me.lblINTFLG_MASK_DETAIL1.Size = New System.Drawing.Size(48, 13)
        Me.lblINTFLG_MASK_DETAIL1.TabIndex = 153
        Me.lblINTFLG_MASK_DETAIL1.Text = "OT Fault"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK_DETAIL1, "MASK1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OT Fault")
        '
        'lblINTFLG_MASK_DETAIL0
        '
        Me.lblINTFLG_MASK_DETAIL0.AutoSize = True
        Me.lblINTFLG_MASK_DETAIL0.Location = New System.Drawing.Point(683, 111)
        Me.lblINTFLG_MASK_DETAIL0.Name = "lblINTFLG_MASK_DETAIL0"
        Me.lblINTFLG_MASK_DETAIL0.Size = New System.Drawing.Size(48, 13)
        Me.lblINTFLG_MASK_DETAIL0.TabIndex = 152
        Me.lblINTFLG_MASK_DETAIL0.Text = "OC Fault"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK_DETAIL0, "MASK1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OT Fault")
        '
        'lblINTFLG_MASK7
        '
        Me.lblINTFLG_MASK7.AutoSize = True
        Me.lblINTFLG_MASK7.Location = New System.Drawing.Point(108, 67)
        Me.lblINTFLG_MASK7.Name = "lblINTFLG_MASK7"
        Me.lblINTFLG_MASK7.Size = New System.Drawing.Size(102, 13)
        Me.lblINTFLG_MASK7.TabIndex = 151
        Me.lblINTFLG_MASK7.Text = "INTFLG_MASK0 [4]"
        '
        'INTFLGMASKREG13_7
        '
        Me.INTFLGMASKREG13_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.INTFLGMASKREG13_7.AutoSize = True
        Me.INTFLGMASKREG13_7.Location = New System.Drawing.Point(127, 85)
        Me.INTFLGMASKREG13_7.Name = "INTFLGMASKREG13_7"
        Me.INTFLGMASKREG13_7.Size = New System.Drawing.Size(60, 23)
        Me.INTFLGMASKREG13_7.TabIndex = 150
        Me.INTFLGMASKREG13_7.Text = "No Mask"
        Me.INTFLGMASKREG13_7.UseVisualStyleBackColor = True
        '
        'lblINTFLG_MASK76
        '
        Me.lblINTFLG_MASK76.AutoSize = True
        Me.lblINTFLG_MASK76.Location = New System.Drawing.Point(118, 27)
        Me.lblINTFLG_MASK76.Name = "lblINTFLG_MASK76"
        Me.lblINTFLG_MASK76.Size = New System.Drawing.Size(86, 13)
        Me.lblINTFLG_MASK76.TabIndex = 149
        Me.lblINTFLG_MASK76.Text = "OC_FAULT [7:6]"
        Me.lblINTFLG_MASK76.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblINTFLG_MASK5
        '
        Me.lblINTFLG_MASK5.AutoSize = True
        Me.lblINTFLG_MASK5.Location = New System.Drawing.Point(355, 27)
        Me.lblINTFLG_MASK5.Name = "lblINTFLG_MASK5"
        Me.lblINTFLG_MASK5.Size = New System.Drawing.Size(68, 13)
        Me.lblINTFLG_MASK5.TabIndex = 147
        Me.lblINTFLG_MASK5.Text = "AUX_SW [5]"
        Me.lblINTFLG_MASK5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'INTFLGMASKREG13_76
        '
        Me.INTFLGMASKREG13_76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.INTFLGMASKREG13_76.FormattingEnabled = True
        Me.INTFLGMASKREG13_76.Location = New System.Drawing.Point(210, 22)
        Me.INTFLGMASKREG13_76.Name = "INTFLGMASKREG13_76"
        Me.INTFLGMASKREG13_76.Size = New System.Drawing.Size(114, 21)
        Me.INTFLGMASKREG13_76.TabIndex = 148
        '
        'INTFLGMASKREG13_5
        '
        Me.INTFLGMASKREG13_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.INTFLGMASKREG13_5.FormattingEnabled = True
        Me.INTFLGMASKREG13_5.Location = New System.Drawing.Point(429, 22)
        Me.INTFLGMASKREG13_5.Name = "INTFLGMASKREG13_5"
        Me.INTFLGMASKREG13_5.Size = New System.Drawing.Size(114, 21)
        Me.INTFLGMASKREG13_5.TabIndex = 146
        '
        'lblINTFLG_MASK4
        '
        Me.lblINTFLG_MASK4.AutoSize = True
        Me.lblINTFLG_MASK4.Location = New System.Drawing.Point(567, 25)
        Me.lblINTFLG_MASK4.Name = "lblINTFLG_MASK4"
        Me.lblINTFLG_MASK4.Size = New System.Drawing.Size(59, 13)
        Me.lblINTFLG_MASK4.TabIndex = 145
        Me.lblINTFLG_MASK4.Text = "EN_OR [4]"
        Me.lblINTFLG_MASK4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'INTFLGMASKREG13_4
        '
        Me.INTFLGMASKREG13_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.INTFLGMASKREG13_4.FormattingEnabled = True
        Me.INTFLGMASKREG13_4.Location = New System.Drawing.Point(632, 22)
        Me.INTFLGMASKREG13_4.Name = "INTFLGMASKREG13_4"
        Me.INTFLGMASKREG13_4.Size = New System.Drawing.Size(114, 21)
        Me.INTFLGMASKREG13_4.TabIndex = 144
        '
        'WriteReg19
        '
        Me.WriteReg19.BackColor = System.Drawing.Color.Transparent
        Me.WriteReg19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WriteReg19.Location = New System.Drawing.Point(23, 27)
        Me.WriteReg19.Name = "WriteReg19"
        Me.WriteReg19.Size = New System.Drawing.Size(74, 24)
        Me.WriteReg19.TabIndex = 143
        Me.WriteReg19.Text = "Write"
        Me.WriteReg19.UseVisualStyleBackColor = False
        '
        'ReadReg19
        '
        Me.ReadReg19.BackColor = System.Drawing.Color.Transparent
        Me.ReadReg19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadReg19.Location = New System.Drawing.Point(23, 81)
        Me.ReadReg19.Name = "ReadReg19"
        Me.ReadReg19.Size = New System.Drawing.Size(74, 24)
        Me.ReadReg19.TabIndex = 142
        Me.ReadReg19.Text = "Read"
        Me.ReadReg19.UseVisualStyleBackColor = False
        '
        'lblINTFLG_MASK0
        '
        Me.lblINTFLG_MASK0.AutoSize = True
        Me.lblINTFLG_MASK0.Location = New System.Drawing.Point(652, 67)
        Me.lblINTFLG_MASK0.Name = "lblINTFLG_MASK0"
        Me.lblINTFLG_MASK0.Size = New System.Drawing.Size(102, 13)
        Me.lblINTFLG_MASK0.TabIndex = 15
        Me.lblINTFLG_MASK0.Text = "INTFLG_MASK0 [0]"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK0, "MASK0_OC Fault" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'INTFLGMASKREG13_0
        '
        Me.INTFLGMASKREG13_0.Appearance = System.Windows.Forms.Appearance.Button
        Me.INTFLGMASKREG13_0.AutoSize = True
        Me.INTFLGMASKREG13_0.Location = New System.Drawing.Point(671, 85)
        Me.INTFLGMASKREG13_0.Name = "INTFLGMASKREG13_0"
        Me.INTFLGMASKREG13_0.Size = New System.Drawing.Size(60, 23)
        Me.INTFLGMASKREG13_0.TabIndex = 14
        Me.INTFLGMASKREG13_0.Text = "No Mask"
        Me.INTFLGMASKREG13_0.UseVisualStyleBackColor = True
        '
        'lblINTFLG_MASK1
        '
        Me.lblINTFLG_MASK1.AutoSize = True
        Me.lblINTFLG_MASK1.Location = New System.Drawing.Point(516, 67)
        Me.lblINTFLG_MASK1.Name = "lblINTFLG_MASK1"
        Me.lblINTFLG_MASK1.Size = New System.Drawing.Size(102, 13)
        Me.lblINTFLG_MASK1.TabIndex = 13
        Me.lblINTFLG_MASK1.Text = "INTFLG_MASK0 [1]"
        Me.ToolTip1.SetToolTip(Me.lblINTFLG_MASK1, "MASK1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OT Fault")
        '
        'INTFLGMASKREG13_1
        '
        Me.INTFLGMASKREG13_1.Appearance = System.Windows.Forms.Appearance.Button
        Me.INTFLGMASKREG13_1.AutoSize = True
        Me.INTFLGMASKREG13_1.Location = New System.Drawing.Point(535, 85)
        Me.INTFLGMASKREG13_1.Name = "INTFLGMASKREG13_1"
        Me.INTFLGMASKREG13_1.Size = New System.Drawing.Size(60, 23)
        Me.INTFLGMASKREG13_1.TabIndex = 12
        Me.INTFLGMASKREG13_1.Text = "No Mask"
        Me.INTFLGMASKREG13_1.UseVisualStyleBackColor = True
        '
        'lblINTFLG_MASK2
        '
        Me.lblINTFLG_MASK2.AutoSize = True
        Me.lblINTFLG_MASK2.Location = New System.Drawing.Point(380, 67)
        Me.lblINTFLG_MASK2.Name = "lblINTFLG_MASK2"
        Me.lblINTFLG_MASK2.Size = New System.Drawing.Size(102, 13)
        Me.lblINTFLG_MASK2.TabIndex = 11
        Me.lblINTFLG_MASK2.Text = "INTFLG_MASK0 [2]"
        '
        'INTFLGMASKREG13_2
        '
        Me.INTFLGMASKREG13_2.Appearance = System.Windows.Forms.Appearance.Button
        Me.INTFLGMASKREG13_2.AutoSize = True
        Me.INTFLGMASKREG13_2.Location = New System.Drawing.Point(399, 85)
        Me.INTFLGMASKREG13_2.Name = "INTFLGMASKREG13_2"
        Me.INTFLGMASKREG13_2.Size = New System.Drawing.Size(60, 23)
        Me.INTFLGMASKREG13_2.TabIndex = 10
        Me.INTFLGMASKREG13_2.Text = "No Mask"
        Me.INTFLGMASKREG13_2.UseVisualStyleBackColor = True
        '
        'lblINTFLG_MASK3
        '
        Me.lblINTFLG_MASK3.AutoSize = True
        Me.lblINTFLG_MASK3.Location = New System.Drawing.Point(244, 67)
        Me.lblINTFLG_MASK3.Name = "lblINTFLG_MASK3"
        Me.lblINTFLG_MASK3.Size = New System.Drawing.Size(102, 13)
        Me.lblINTFLG_MASK3.TabIndex = 9
        Me.lblINTFLG_MASK3.Text = "INTFLG_MASK0 [3]"
        '
        'INTFLGMASKREG13_3
        '
        Me.INTFLGMASKREG13_3.Appearance = System.Windows.Forms.Appearance.Button
        Me.INTFLGMASKREG13_3.AutoSize = True
        Me.INTFLGMASKREG13_3.Location = New System.Drawing.Point(263, 85)
        Me.INTFLGMASKREG13_3.Name = "INTFLGMASKREG13_3"
        Me.INTFLGMASKREG13_3.Size = New System.Drawing.Size(60, 23)
        Me.INTFLGMASKREG13_3.TabIndex = 8
        Me.INTFLGMASKREG13_3.Text = "No Mask"
        Me.INTFLGMASKREG13_3.UseVisualStyleBackColor = True
        '
        'Fault
        '
        Me.Fault.Controls.Add(Me.FAULT0)
        Me.Fault.Controls.Add(Me.FAULT1)
        Me.Fault.Controls.Add(Me.ReadReg3)
        Me.Fault.Controls.Add(Me.FAULT3)
        Me.Fault.Controls.Add(Me.FAULT2)
        Me.Fault.Controls.Add(Me.FAULT6)
        Me.Fault.Controls.Add(Me.FAULT4)
        Me.Fault.Controls.Add(Me.FAULT5)
        Me.Fault.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fault.Location = New System.Drawing.Point(10, 186)
        Me.Fault.Name = "Fault"
        Me.Fault.Size = New System.Drawing.Size(485, 136)
        Me.Fault.TabIndex = 142
        Me.Fault.TabStop = False
        Me.Fault.Text = "INTFLG_REG (0x03)"
        '
        'FAULT0
        '
        Me.FAULT0.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT0.BackColor = System.Drawing.Color.Lime
        Me.FAULT0.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT0.Location = New System.Drawing.Point(376, 35)
        Me.FAULT0.Name = "FAULT0"
        Me.FAULT0.Size = New System.Drawing.Size(97, 26)
        Me.FAULT0.TabIndex = 67
        Me.FAULT0.Text = "BOOST MODE"
        Me.FAULT0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT0.UseVisualStyleBackColor = False
        '
        'FAULT1
        '
        Me.FAULT1.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT1.BackColor = System.Drawing.Color.Lime
        Me.FAULT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT1.Location = New System.Drawing.Point(138, 35)
        Me.FAULT1.Name = "FAULT1"
        Me.FAULT1.Size = New System.Drawing.Size(97, 26)
        Me.FAULT1.TabIndex = 59
        Me.FAULT1.Text = "OTP TIME OUT"
        Me.FAULT1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT1.UseVisualStyleBackColor = False
        '
        'ReadReg3
        '
        Me.ReadReg3.Location = New System.Drawing.Point(20, 35)
        Me.ReadReg3.Name = "ReadReg3"
        Me.ReadReg3.Size = New System.Drawing.Size(96, 26)
        Me.ReadReg3.TabIndex = 61
        Me.ReadReg3.Text = "Check Status"
        Me.ToolTip1.SetToolTip(Me.ReadReg3, "Check Faults" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faults are ""cleared on re" &
    "ad""")
        Me.ReadReg3.UseVisualStyleBackColor = True
        '
        'FAULT3
        '
        Me.FAULT3.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT3.BackColor = System.Drawing.Color.Lime
        Me.FAULT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT3.Location = New System.Drawing.Point(19, 83)
        Me.FAULT3.Name = "FAULT3"
        Me.FAULT3.Size = New System.Drawing.Size(97, 26)
        Me.FAULT3.TabIndex = 63
        Me.FAULT3.Text = "VSET UNDR"
        Me.FAULT3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT3.UseVisualStyleBackColor = False
        '
        'FAULT2
        '
        Me.FAULT2.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT2.BackColor = System.Drawing.Color.Lime
        Me.FAULT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT2.Location = New System.Drawing.Point(257, 35)
        Me.FAULT2.Name = "FAULT2"
        Me.FAULT2.Size = New System.Drawing.Size(97, 26)
        Me.FAULT2.TabIndex = 62
        Me.FAULT2.Text = "OTP CRC"
        Me.FAULT2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT2.UseVisualStyleBackColor = False
        '
        'FAULT6
        '
        Me.FAULT6.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT6.BackColor = System.Drawing.Color.Lime
        Me.FAULT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT6.Location = New System.Drawing.Point(376, 83)
        Me.FAULT6.Name = "FAULT6"
        Me.FAULT6.Size = New System.Drawing.Size(97, 26)
        Me.FAULT6.TabIndex = 66
        Me.FAULT6.Text = "OC FAULT"
        Me.FAULT6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT6.UseVisualStyleBackColor = False
        '
        'FAULT4
        '
        Me.FAULT4.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT4.BackColor = System.Drawing.Color.Lime
        Me.FAULT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT4.Location = New System.Drawing.Point(138, 83)
        Me.FAULT4.Name = "FAULT4"
        Me.FAULT4.Size = New System.Drawing.Size(97, 26)
        Me.FAULT4.TabIndex = 64
        Me.FAULT4.Text = "VSET OVR"
        Me.FAULT4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT4.UseVisualStyleBackColor = False
        '
        'FAULT5
        '
        Me.FAULT5.Appearance = System.Windows.Forms.Appearance.Button
        Me.FAULT5.BackColor = System.Drawing.Color.Lime
        Me.FAULT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAULT5.Location = New System.Drawing.Point(257, 83)
        Me.FAULT5.Name = "FAULT5"
        Me.FAULT5.Size = New System.Drawing.Size(97, 26)
        Me.FAULT5.TabIndex = 65
        Me.FAULT5.Text = "OT FAULT"
        Me.FAULT5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FAULT5.UseVisualStyleBackColor = False
        '
        'GroupBox1_ChipID
        '
        Me.GroupBox1_ChipID.Controls.Add(Me.TextBoxReg2_3)
        Me.GroupBox1_ChipID.Controls.Add(Me.Label3)
        Me.GroupBox1_ChipID.Controls.Add(Me.ReadReg2)
        Me.GroupBox1_ChipID.Controls.Add(Me.Label2)
        Me.GroupBox1_ChipID.Controls.Add(Me.TextBoxReg2_1)
        Me.GroupBox1_ChipID.Controls.Add(Me.Label1)
        Me.GroupBox1_ChipID.Controls.Add(Me.TextBoxReg2_2)
        Me.GroupBox1_ChipID.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1_ChipID.Name = "GroupBox1_ChipID"
        Me.GroupBox1_ChipID.Size = New System.Drawing.Size(186, 157)
        Me.GroupBox1_ChipID.TabIndex = 126
        Me.GroupBox1_ChipID.TabStop = False
        Me.GroupBox1_ChipID.Text = "RO_REG1 (Reg 0x02)"
        '
        'TextBoxReg2_3
        '
        Me.TextBoxReg2_3.Location = New System.Drawing.Point(68, 123)
        Me.TextBoxReg2_3.Name = "TextBoxReg2_3"
        Me.TextBoxReg2_3.ReadOnly = True
        Me.TextBoxReg2_3.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxReg2_3.TabIndex = 129
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 127)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "RAIL_VAR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReadReg2
        '
        Me.ReadReg2.Location = New System.Drawing.Point(8, 22)
        Me.ReadReg2.Name = "ReadReg2"
        Me.ReadReg2.Size = New System.Drawing.Size(155, 23)
        Me.ReadReg2.TabIndex = 2
        Me.ReadReg2.Text = "Check IC INFO"
        Me.ToolTip1.SetToolTip(Me.ReadReg2, "Reads Reg0x02")
        Me.ReadReg2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 94)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "HW_REV"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxReg2_1
        '
        Me.TextBoxReg2_1.Location = New System.Drawing.Point(68, 59)
        Me.TextBoxReg2_1.Name = "TextBoxReg2_1"
        Me.TextBoxReg2_1.ReadOnly = True
        Me.TextBoxReg2_1.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxReg2_1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 61)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "FAMILY_ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxReg2_2
        '
        Me.TextBoxReg2_2.Location = New System.Drawing.Point(68, 91)
        Me.TextBoxReg2_2.Name = "TextBoxReg2_2"
        Me.TextBoxReg2_2.ReadOnly = True
        Me.TextBoxReg2_2.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxReg2_2.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CONVCFG0)
        Me.GroupBox5.Controls.Add(Me.CONVCFG80)
        Me.GroupBox5.Controls.Add(Me.GroupBox11)
        Me.GroupBox5.Controls.Add(Me.GroupBox10)
        Me.GroupBox5.Controls.Add(Me.ReadReg18)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub

#End Region

End Class
