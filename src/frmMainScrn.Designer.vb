Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainScrn))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbCCmode = New System.Windows.Forms.CheckBox()
        Me.rtbGenUnitID = New System.Windows.Forms.RichTextBox()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSaveFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.divider = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.divider1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Quit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRepeater = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRead_Repeater = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmProgram_Repeater = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me._mRadio_3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Terminal_Mode = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmUpgradeFirmware = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadDefaltsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.lblComStatus = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.btnTransmit = New System.Windows.Forms.Button()
        Me.btnReceive = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.rtbTerm = New System.Windows.Forms.RichTextBox()
        Me.FrameStatus = New System.Windows.Forms.GroupBox()
        Me.lblStatusBar = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.btnSaveAlignment = New System.Windows.Forms.Button()
        Me.btnReadRadio = New System.Windows.Forms.Button()
        Me.PageSetupDialog2 = New System.Windows.Forms.PageSetupDialog()
        Me.tlpButtonsMain = New System.Windows.Forms.TableLayoutPanel()
        Me.flpMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpFrequency = New System.Windows.Forms.TabPage()
        Me.lbllSerialNumber = New System.Windows.Forms.Label()
        Me.pnlNXDN_Add_Filters = New System.Windows.Forms.Panel()
        Me.lblMain_Filter = New System.Windows.Forms.Label()
        Me.tlpMain_Filter = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbTX_RAN_9 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_8 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_9 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_8 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_7 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_7 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_6 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_6 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_5 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_5 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_4 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_4 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_3 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_3 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_0 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_2 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_2 = New System.Windows.Forms.ComboBox()
        Me.chkFilterPair_9 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_8 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_7 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_6 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_5 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_4 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_3 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_2 = New System.Windows.Forms.CheckBox()
        Me.chkFilterPair_1 = New System.Windows.Forms.CheckBox()
        Me.cmbTX_RAN_1 = New System.Windows.Forms.ComboBox()
        Me.cmbTX_RAN_0 = New System.Windows.Forms.ComboBox()
        Me.cmbRX_RAN_1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbRepeatAll = New System.Windows.Forms.CheckBox()
        Me.rtbCustID = New System.Windows.Forms.RichTextBox()
        Me.rtbRxFreq = New System.Windows.Forms.RichTextBox()
        Me.rtbTxFreq = New System.Windows.Forms.RichTextBox()
        Me.lblSerialNumber1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRecPlay = New System.Windows.Forms.Button()
        Me.chkVoiceMsgs = New System.Windows.Forms.CheckBox()
        Me.gbTXIDs = New System.Windows.Forms.GroupBox()
        Me.lblCallType = New System.Windows.Forms.Label()
        Me.cmbTXRAN = New System.Windows.Forms.ComboBox()
        Me.rbID = New System.Windows.Forms.RadioButton()
        Me.rbGrp = New System.Windows.Forms.RadioButton()
        Me.rtbDESTID = New System.Windows.Forms.RichTextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblSUID = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnSendMorseCode = New System.Windows.Forms.Button()
        Me.LblTXTimeOutTimerUnits = New System.Windows.Forms.Label()
        Me.LblMorseCodeID = New System.Windows.Forms.Label()
        Me.LblIDTXInterval = New System.Windows.Forms.Label()
        Me.LblIDTXIntervalUnits = New System.Windows.Forms.Label()
        Me.LblTXTimeOutTimer = New System.Windows.Forms.Label()
        Me.rtbMorseCodeID = New System.Windows.Forms.RichTextBox()
        Me.rtbTXTimeOutTimer = New System.Windows.Forms.RichTextBox()
        Me.rtbIDTXInterval = New System.Windows.Forms.RichTextBox()
        Me.LblCustomerID = New System.Windows.Forms.Label()
        Me.LblRXUnits = New System.Windows.Forms.Label()
        Me.LblTXUnits = New System.Windows.Forms.Label()
        Me.LblRptRXFreq = New System.Windows.Forms.Label()
        Me.LblRptTXFreq = New System.Windows.Forms.Label()
        Me.tpAutoAlignment = New System.Windows.Forms.TabPage()
        Me.pnlTuneSel = New System.Windows.Forms.Panel()
        Me.btnCD_Cal = New System.Windows.Forms.Button()
        Me.btnFrequency = New System.Windows.Forms.Button()
        Me.btnDevBal = New System.Windows.Forms.Button()
        Me.btnMisc = New System.Windows.Forms.Button()
        Me.btnRepeaterMode = New System.Windows.Forms.Button()
        Me.btnRecallAux = New System.Windows.Forms.Button()
        Me.btnTuneHelp = New System.Windows.Forms.Button()
        Me.flpAlignment = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlFreqAlign = New System.Windows.Forms.Panel()
        Me.rbCentrFreq = New System.Windows.Forms.RadioButton()
        Me.rbLowPower = New System.Windows.Forms.RadioButton()
        Me.gbLowPwrTblPot = New System.Windows.Forms.GroupBox()
        Me.rtbLowPwrTblPot = New System.Windows.Forms.RichTextBox()
        Me.hsLowPwrTblPot = New System.Windows.Forms.HScrollBar()
        Me.rbczero1 = New System.Windows.Forms.RadioButton()
        Me.rbHighPower = New System.Windows.Forms.RadioButton()
        Me.rbCplus1 = New System.Windows.Forms.RadioButton()
        Me.rbCminus1 = New System.Windows.Forms.RadioButton()
        Me.gbCtrim1 = New System.Windows.Forms.GroupBox()
        Me.gbRxTrim1 = New System.Windows.Forms.GroupBox()
        Me.hsRXFreq1 = New System.Windows.Forms.HScrollBar()
        Me.rtbRXFreqTrim1 = New System.Windows.Forms.RichTextBox()
        Me.gbTxTrim1 = New System.Windows.Forms.GroupBox()
        Me.hsTXFreq1 = New System.Windows.Forms.HScrollBar()
        Me.rtbTXFreqTrim = New System.Windows.Forms.RichTextBox()
        Me.gbPower = New System.Windows.Forms.GroupBox()
        Me.rtbPwrTblPot = New System.Windows.Forms.RichTextBox()
        Me.hsPwrTblPot = New System.Windows.Forms.HScrollBar()
        Me.pnlDevBalAlign = New System.Windows.Forms.Panel()
        Me.rbAutoDevU1 = New System.Windows.Forms.RadioButton()
        Me.rbCustomDev = New System.Windows.Forms.RadioButton()
        Me.gbAAUBE = New System.Windows.Forms.GroupBox()
        Me.gbADEVH1 = New System.Windows.Forms.GroupBox()
        Me.lblADEVH1 = New System.Windows.Forms.Label()
        Me.hsADEVH1 = New System.Windows.Forms.HScrollBar()
        Me.rtbADEVH1 = New System.Windows.Forms.RichTextBox()
        Me.gbABALH1 = New System.Windows.Forms.GroupBox()
        Me.rtbABALH = New System.Windows.Forms.RichTextBox()
        Me.lblABALH1 = New System.Windows.Forms.Label()
        Me.hsABALH = New System.Windows.Forms.HScrollBar()
        Me.gbAALBE = New System.Windows.Forms.GroupBox()
        Me.gbADEVL1 = New System.Windows.Forms.GroupBox()
        Me.hsADEVL1 = New System.Windows.Forms.HScrollBar()
        Me.ADEVL1 = New System.Windows.Forms.Label()
        Me.rtbADEVL1 = New System.Windows.Forms.RichTextBox()
        Me.gbABALL1 = New System.Windows.Forms.GroupBox()
        Me.lblABALL1 = New System.Windows.Forms.Label()
        Me.hsABALL1 = New System.Windows.Forms.HScrollBar()
        Me.rtbABALL1 = New System.Windows.Forms.RichTextBox()
        Me.rbCustomBal = New System.Windows.Forms.RadioButton()
        Me.gbCustomDEV = New System.Windows.Forms.GroupBox()
        Me.hsCustDev = New System.Windows.Forms.HScrollBar()
        Me.rtbDev = New System.Windows.Forms.RichTextBox()
        Me.rbAutoBalU1 = New System.Windows.Forms.RadioButton()
        Me.rbAutoBalL1 = New System.Windows.Forms.RadioButton()
        Me.rbAutoDevL1 = New System.Windows.Forms.RadioButton()
        Me.gbCustomBal = New System.Windows.Forms.GroupBox()
        Me.hsCustBal = New System.Windows.Forms.HScrollBar()
        Me.rtbMODBAL = New System.Windows.Forms.RichTextBox()
        Me.pnlCD_Cal = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btCD_CAL_HI = New System.Windows.Forms.Button()
        Me.btCD_CAL_LOW = New System.Windows.Forms.Button()
        Me.lblCD_CAL_HI = New System.Windows.Forms.Label()
        Me.lblCD_CAL_LOW = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.rtbSQon = New System.Windows.Forms.RichTextBox()
        Me.rtbSQoff = New System.Windows.Forms.RichTextBox()
        Me.pnlMisc = New System.Windows.Forms.Panel()
        Me.rbIF_Trim = New System.Windows.Forms.RadioButton()
        Me.gbCDW_Lvl = New System.Windows.Forms.GroupBox()
        Me.rtbMorseCodeTrim = New System.Windows.Forms.RichTextBox()
        Me.btnSettingCWIDAmplitude1 = New System.Windows.Forms.Button()
        Me.hsMorseCodeTrim = New System.Windows.Forms.HScrollBar()
        Me.rbCWID_Lvl = New System.Windows.Forms.RadioButton()
        Me.gbRXOffset = New System.Windows.Forms.GroupBox()
        Me.hsIFtrim = New System.Windows.Forms.HScrollBar()
        Me.rtbIF_trim = New System.Windows.Forms.RichTextBox()
        Me.lblRXFreqTrim = New System.Windows.Forms.Label()
        Me.gbModemProtocol2 = New System.Windows.Forms.GroupBox()
        Me.rbNXDN_Prot = New System.Windows.Forms.RadioButton()
        Me.rbSINE_GEN = New System.Windows.Forms.RadioButton()
        Me.rbNXDN1031HzMode = New System.Windows.Forms.RadioButton()
        Me.rbNXDN = New System.Windows.Forms.RadioButton()
        Me.rb300HzModSetup = New System.Windows.Forms.RadioButton()
        Me.rbTXCarrierMode = New System.Windows.Forms.RadioButton()
        Me.rbAnalogProt = New System.Windows.Forms.RadioButton()
        Me.rbStrProt = New System.Windows.Forms.RadioButton()
        Me.lblTXFrequency = New System.Windows.Forms.Label()
        Me.btnAlignmentMode = New System.Windows.Forms.Button()
        Me.tpDebug = New System.Windows.Forms.TabPage()
        Me.btnSave2Aux = New System.Windows.Forms.Button()
        Me.btnProgAT25 = New System.Windows.Forms.Button()
        Me.gbDOM = New System.Windows.Forms.GroupBox()
        Me.btnProgDateOfMan = New System.Windows.Forms.Button()
        Me.rtbWeek = New System.Windows.Forms.RichTextBox()
        Me.lblWeek = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.rtbYear = New System.Windows.Forms.RichTextBox()
        Me.cbPrintUsage = New System.Windows.Forms.CheckBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.rtbPowerLevelInc = New System.Windows.Forms.RichTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gbCarrierDetect = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblLowCal = New System.Windows.Forms.Label()
        Me.lblHiCal = New System.Windows.Forms.Label()
        Me.rtbRxCDoff = New System.Windows.Forms.RichTextBox()
        Me.rtbRxCDon = New System.Windows.Forms.RichTextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnLoadDefaults = New System.Windows.Forms.Button()
        Me.FlashFirmware_boot = New System.Windows.Forms.Button()
        Me.PingApp = New System.Windows.Forms.Button()
        Me.GotoBoot_app = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnJumpToBoot_boot = New System.Windows.Forms.Button()
        Me.btnReset_boot = New System.Windows.Forms.Button()
        Me.btnJumpToApp_boot = New System.Windows.Forms.Button()
        Me.btPingBoot_boot = New System.Windows.Forms.Button()
        Me.EraseSector_boot = New System.Windows.Forms.Button()
        Me.CheckCRC32_boot = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblBuildNum = New System.Windows.Forms.Label()
        Me.TxtFirmwareVersion = New System.Windows.Forms.TextBox()
        Me.gbSerialNumber = New System.Windows.Forms.GroupBox()
        Me.rtbSerNumb = New System.Windows.Forms.RichTextBox()
        Me.cmdProgSerNumb = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rtbSubBand = New System.Windows.Forms.RichTextBox()
        Me.lbl_SubBand = New System.Windows.Forms.Label()
        Me.rbSBOther = New System.Windows.Forms.RadioButton()
        Me.rbSB_0 = New System.Windows.Forms.RadioButton()
        Me.rbSB_M = New System.Windows.Forms.RadioButton()
        Me.rbSB_G = New System.Windows.Forms.RadioButton()
        Me.rbSB_B = New System.Windows.Forms.RadioButton()
        Me.rbSB_A = New System.Windows.Forms.RadioButton()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.rtbAFreqHigh = New System.Windows.Forms.RichTextBox()
        Me.rtbAFreqLow = New System.Windows.Forms.RichTextBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.rtbFREQLOWLIM = New System.Windows.Forms.RichTextBox()
        Me.rtbFREQHILIM = New System.Windows.Forms.RichTextBox()
        Me.tpRadioUsg = New System.Windows.Forms.TabPage()
        Me.lblEventData = New System.Windows.Forms.Label()
        Me.btnClearEvent = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTempoff1 = New System.Windows.Forms.Label()
        Me.lblTempon1 = New System.Windows.Forms.Label()
        Me.lblTempoff2 = New System.Windows.Forms.Label()
        Me.lblTempoff3 = New System.Windows.Forms.Label()
        Me.lblTempon3 = New System.Windows.Forms.Label()
        Me.lblTempon2 = New System.Windows.Forms.Label()
        Me.lblTempon4 = New System.Windows.Forms.Label()
        Me.lblTempon5 = New System.Windows.Forms.Label()
        Me.lblTempon6 = New System.Windows.Forms.Label()
        Me.lblTempoff4 = New System.Windows.Forms.Label()
        Me.lblTempoff5 = New System.Windows.Forms.Label()
        Me.lblTempoff6 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.lblTxon1 = New System.Windows.Forms.Label()
        Me.lblTxon2 = New System.Windows.Forms.Label()
        Me.lblTxon3 = New System.Windows.Forms.Label()
        Me.lblTxon4 = New System.Windows.Forms.Label()
        Me.lblTxon5 = New System.Windows.Forms.Label()
        Me.lbl85 = New System.Windows.Forms.Label()
        Me.lbl86 = New System.Windows.Forms.Label()
        Me.lbl87 = New System.Windows.Forms.Label()
        Me.lblTxoff1 = New System.Windows.Forms.Label()
        Me.lblPercent1 = New System.Windows.Forms.Label()
        Me.lblTxoff2 = New System.Windows.Forms.Label()
        Me.lblTxoff3 = New System.Windows.Forms.Label()
        Me.lblPercent2 = New System.Windows.Forms.Label()
        Me.lblPercent3 = New System.Windows.Forms.Label()
        Me.lblPercent4 = New System.Windows.Forms.Label()
        Me.lblTxoff4 = New System.Windows.Forms.Label()
        Me.lblTxoff5 = New System.Windows.Forms.Label()
        Me.lblPercent5 = New System.Windows.Forms.Label()
        Me.lblPercent6 = New System.Windows.Forms.Label()
        Me.lblTxoff6 = New System.Windows.Forms.Label()
        Me.lblTxon6 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnClearUsage = New System.Windows.Forms.Button()
        Me.btnRadioUsage = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDateRead = New System.Windows.Forms.Label()
        Me.lblDateRead2 = New System.Windows.Forms.Label()
        Me.lblRadioOnTime2 = New System.Windows.Forms.Label()
        Me.lblTotal_TX_Time2 = New System.Windows.Forms.Label()
        Me.lblNumofPTTs2 = New System.Windows.Forms.Label()
        Me.lblTOT_Act2 = New System.Windows.Forms.Label()
        Me.lblRXSynthOOL2 = New System.Windows.Forms.Label()
        Me.lblTXSynthOOL2 = New System.Windows.Forms.Label()
        Me.lblTimesTurnOn2 = New System.Windows.Forms.Label()
        Me.lblTimesTurnOff2 = New System.Windows.Forms.Label()
        Me.lblRadioOnTime = New System.Windows.Forms.Label()
        Me.lblTotal_TX_Time = New System.Windows.Forms.Label()
        Me.lblNumofPTTs = New System.Windows.Forms.Label()
        Me.lblTOT_Act = New System.Windows.Forms.Label()
        Me.lblRXSynthOOL = New System.Windows.Forms.Label()
        Me.lblTXSynthOOL = New System.Windows.Forms.Label()
        Me.lblTimesTurnOn = New System.Windows.Forms.Label()
        Me.lbl_WDT_count = New System.Windows.Forms.Label()
        Me.tpSummary = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblSrcID = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lblGRPorID = New System.Windows.Forms.Label()
        Me.lblDestID = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblTxRAN = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCWID = New System.Windows.Forms.Label()
        Me.lblSUM_CW_ID = New System.Windows.Forms.Label()
        Me.lblCWIDInterval = New System.Windows.Forms.Label()
        Me.lblSUM_ID_TX_Interval = New System.Windows.Forms.Label()
        Me.lblSumVoiceMsgs1 = New System.Windows.Forms.Label()
        Me.lblSumVoiceMsgs = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_timeout = New System.Windows.Forms.Label()
        Me.tlpSUM_RANS = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSUM_RX_RAN_9 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_4 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_8 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_8 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_3 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_0 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_1 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_7 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_7 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_1 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_5 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_2 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_2 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_4 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_3 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_5 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_6 = New System.Windows.Forms.Label()
        Me.lblSUM_RX_RAN_6 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_9 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lbl_FilterPair_0 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_0 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_1 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_2 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_3 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_4 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_5 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_6 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_7 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_8 = New System.Windows.Forms.Label()
        Me.lblSUM_TX_RAN_9 = New System.Windows.Forms.Label()
        Me.tlpSumRadioID = New System.Windows.Forms.TableLayoutPanel()
        Me.lblICID1 = New System.Windows.Forms.Label()
        Me.lblICID = New System.Windows.Forms.Label()
        Me.lblSUM_Model = New System.Windows.Forms.Label()
        Me.lblModel3 = New System.Windows.Forms.Label()
        Me.lblSupplyVolts2 = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lblTxfrq = New System.Windows.Forms.Label()
        Me.lblRxFrq = New System.Windows.Forms.Label()
        Me.lblSUM_CustomerIDNum = New System.Windows.Forms.Label()
        Me.lblSUM_SerialNumber = New System.Windows.Forms.Label()
        Me.lblSUM_TxFreq = New System.Windows.Forms.Label()
        Me.lblSUM_RxFreq = New System.Windows.Forms.Label()
        Me.lblSUM_FirmwareVersion = New System.Windows.Forms.Label()
        Me.lblFirmware1 = New System.Windows.Forms.Label()
        Me.lblDOM1 = New System.Windows.Forms.Label()
        Me.lblSUM_DOM = New System.Windows.Forms.Label()
        Me.lblFCCID1 = New System.Windows.Forms.Label()
        Me.lblSUM_FCCID = New System.Windows.Forms.Label()
        Me.lblDateLastProg1 = New System.Windows.Forms.Label()
        Me.lblSUM_DateLastProgrammed = New System.Windows.Forms.Label()
        Me.gbFactoryAlignments = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblSUM_CarrierDetecton = New System.Windows.Forms.Label()
        Me.lblSUM_CarrierDetectoff = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tlpAlignment1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSUM_LowTxPower = New System.Windows.Forms.Label()
        Me.lblSUM_LowTxPower1 = New System.Windows.Forms.Label()
        Me.lblFloCntl2 = New System.Windows.Forms.Label()
        Me.lblSUM_TxCminus = New System.Windows.Forms.Label()
        Me.lblSUM_TxPower = New System.Windows.Forms.Label()
        Me.lblSUM_TxPower1 = New System.Windows.Forms.Label()
        Me.lblTXtrim = New System.Windows.Forms.Label()
        Me.lblSUM_TXTrim = New System.Windows.Forms.Label()
        Me.lblGreenLed2 = New System.Windows.Forms.Label()
        Me.lblSUM_Rxtrim = New System.Windows.Forms.Label()
        Me.lblPTT_Pol2 = New System.Windows.Forms.Label()
        Me.lblSUM_TxCplus = New System.Windows.Forms.Label()
        Me.lblCplus = New System.Windows.Forms.Label()
        Me.lblSUM_RxCplus = New System.Windows.Forms.Label()
        Me.lblUart2 = New System.Windows.Forms.Label()
        Me.lblSUM_RxCminus = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSumCustomBal = New System.Windows.Forms.Label()
        Me.lblSumCustomDev = New System.Windows.Forms.Label()
        Me.lblSUM_AutoBalHigh2 = New System.Windows.Forms.Label()
        Me.lblSUM_AutoBalHigh = New System.Windows.Forms.Label()
        Me.lblSumCustomDev1 = New System.Windows.Forms.Label()
        Me.lblSumCustomBal1 = New System.Windows.Forms.Label()
        Me.lblSUM_AutoDevHigh2 = New System.Windows.Forms.Label()
        Me.lblSUM_AutoDevHigh = New System.Windows.Forms.Label()
        Me.lblSUM_AutoBalLow2 = New System.Windows.Forms.Label()
        Me.lblSUM_AutoBalLow = New System.Windows.Forms.Label()
        Me.lblSUM_Autodevlow2 = New System.Windows.Forms.Label()
        Me.lblSUM_Autodevlow = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSumMorseCodeTrim = New System.Windows.Forms.Label()
        Me.lblSumMorseCodeTrim1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblSUM_IFtrim = New System.Windows.Forms.Label()
        Me.lblSUM_RepeatAll = New System.Windows.Forms.Label()
        Me.pnlTerminal = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1.SuspendLayout()
        Me.FrameStatus.SuspendLayout()
        Me.tlpButtonsMain.SuspendLayout()
        Me.flpMain.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tpFrequency.SuspendLayout()
        Me.pnlNXDN_Add_Filters.SuspendLayout()
        Me.tlpMain_Filter.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbTXIDs.SuspendLayout()
        Me.tpAutoAlignment.SuspendLayout()
        Me.pnlTuneSel.SuspendLayout()
        Me.flpAlignment.SuspendLayout()
        Me.pnlFreqAlign.SuspendLayout()
        Me.gbLowPwrTblPot.SuspendLayout()
        Me.gbCtrim1.SuspendLayout()
        Me.gbRxTrim1.SuspendLayout()
        Me.gbTxTrim1.SuspendLayout()
        Me.gbPower.SuspendLayout()
        Me.pnlDevBalAlign.SuspendLayout()
        Me.gbAAUBE.SuspendLayout()
        Me.gbADEVH1.SuspendLayout()
        Me.gbABALH1.SuspendLayout()
        Me.gbAALBE.SuspendLayout()
        Me.gbADEVL1.SuspendLayout()
        Me.gbABALL1.SuspendLayout()
        Me.gbCustomDEV.SuspendLayout()
        Me.gbCustomBal.SuspendLayout()
        Me.pnlCD_Cal.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnlMisc.SuspendLayout()
        Me.gbCDW_Lvl.SuspendLayout()
        Me.gbRXOffset.SuspendLayout()
        Me.gbModemProtocol2.SuspendLayout()
        Me.tpDebug.SuspendLayout()
        Me.gbDOM.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.gbCarrierDetect.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbSerialNumber.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.tpRadioUsg.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tpSummary.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpSUM_RANS.SuspendLayout()
        Me.tlpSumRadioID.SuspendLayout()
        Me.gbFactoryAlignments.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.tlpAlignment1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.pnlTerminal.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'cbCCmode
        '
        Me.cbCCmode.AutoSize = True
        Me.cbCCmode.Location = New System.Drawing.Point(18, 222)
        Me.cbCCmode.Name = "cbCCmode"
        Me.cbCCmode.Size = New System.Drawing.Size(184, 19)
        Me.cbCCmode.TabIndex = 145
        Me.cbCCmode.Text = "Carbon Copy File && Repeater"
        Me.ToolTip1.SetToolTip(Me.cbCCmode, "Entire memory saved/recalled to file/repeater")
        Me.cbCCmode.UseVisualStyleBackColor = True
        '
        'rtbGenUnitID
        '
        Me.rtbGenUnitID.AccessibleName = "rtbGenUnitID"
        Me.rtbGenUnitID.Location = New System.Drawing.Point(165, 18)
        Me.rtbGenUnitID.MaxLength = 5
        Me.rtbGenUnitID.Name = "rtbGenUnitID"
        Me.rtbGenUnitID.Size = New System.Drawing.Size(59, 21)
        Me.rtbGenUnitID.TabIndex = 0
        Me.rtbGenUnitID.Tag = "I|1|65519|"
        Me.rtbGenUnitID.Text = ""
        Me.ToolTip1.SetToolTip(Me.rtbGenUnitID, "Source ID (0-65535)")
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuRepeater, Me.mnuHelp, Me.ToolStripMenuItem1, Me.LoadDefaltsToolStripMenuItem})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(771, 24)
        Me.MainMenu1.TabIndex = 61
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOpenFile, Me.tsmSaveFile, Me.divider, Me.tsmPageSetup, Me.tsmPrintPreview, Me.tsmPrint, Me.divider1, Me.Quit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'tsmOpenFile
        '
        Me.tsmOpenFile.Name = "tsmOpenFile"
        Me.tsmOpenFile.Size = New System.Drawing.Size(143, 22)
        Me.tsmOpenFile.Text = "&Open File"
        '
        'tsmSaveFile
        '
        Me.tsmSaveFile.Enabled = False
        Me.tsmSaveFile.Name = "tsmSaveFile"
        Me.tsmSaveFile.Size = New System.Drawing.Size(143, 22)
        Me.tsmSaveFile.Text = "&Save File"
        '
        'divider
        '
        Me.divider.Name = "divider"
        Me.divider.Size = New System.Drawing.Size(140, 6)
        '
        'tsmPageSetup
        '
        Me.tsmPageSetup.Enabled = False
        Me.tsmPageSetup.Name = "tsmPageSetup"
        Me.tsmPageSetup.Size = New System.Drawing.Size(143, 22)
        Me.tsmPageSetup.Text = "P&age Setup"
        '
        'tsmPrintPreview
        '
        Me.tsmPrintPreview.Enabled = False
        Me.tsmPrintPreview.Name = "tsmPrintPreview"
        Me.tsmPrintPreview.Size = New System.Drawing.Size(143, 22)
        Me.tsmPrintPreview.Text = "Pr&int Preview"
        '
        'tsmPrint
        '
        Me.tsmPrint.Enabled = False
        Me.tsmPrint.Name = "tsmPrint"
        Me.tsmPrint.Size = New System.Drawing.Size(143, 22)
        Me.tsmPrint.Text = "&Print"
        '
        'divider1
        '
        Me.divider1.Name = "divider1"
        Me.divider1.Size = New System.Drawing.Size(140, 6)
        '
        'Quit
        '
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(143, 22)
        Me.Quit.Text = "&Quit"
        '
        'mnuRepeater
        '
        Me.mnuRepeater.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmRead_Repeater, Me.tsmProgram_Repeater, Me.tsmChangePassword, Me._mRadio_3, Me.Terminal_Mode, Me.tsmUpgradeFirmware})
        Me.mnuRepeater.Name = "mnuRepeater"
        Me.mnuRepeater.Size = New System.Drawing.Size(65, 20)
        Me.mnuRepeater.Text = "&Repeater"
        '
        'tsmRead_Repeater
        '
        Me.tsmRead_Repeater.Name = "tsmRead_Repeater"
        Me.tsmRead_Repeater.Size = New System.Drawing.Size(171, 22)
        Me.tsmRead_Repeater.Text = "&Read Repeater"
        '
        'tsmProgram_Repeater
        '
        Me.tsmProgram_Repeater.Enabled = False
        Me.tsmProgram_Repeater.Name = "tsmProgram_Repeater"
        Me.tsmProgram_Repeater.Size = New System.Drawing.Size(171, 22)
        Me.tsmProgram_Repeater.Text = "&Program Repeater"
        '
        'tsmChangePassword
        '
        Me.tsmChangePassword.Name = "tsmChangePassword"
        Me.tsmChangePassword.Size = New System.Drawing.Size(171, 22)
        Me.tsmChangePassword.Text = "&Change Password"
        '
        '_mRadio_3
        '
        Me._mRadio_3.Name = "_mRadio_3"
        Me._mRadio_3.Size = New System.Drawing.Size(168, 6)
        '
        'Terminal_Mode
        '
        Me.Terminal_Mode.Name = "Terminal_Mode"
        Me.Terminal_Mode.Size = New System.Drawing.Size(171, 22)
        Me.Terminal_Mode.Text = "&Terminal Mode"
        '
        'tsmUpgradeFirmware
        '
        Me.tsmUpgradeFirmware.Name = "tsmUpgradeFirmware"
        Me.tsmUpgradeFirmware.Size = New System.Drawing.Size(171, 22)
        Me.tsmUpgradeFirmware.Text = "&Upgrade Firmware"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.ToolStripMenuItem1.Text = "____"
        '
        'LoadDefaltsToolStripMenuItem
        '
        Me.LoadDefaltsToolStripMenuItem.Name = "LoadDefaltsToolStripMenuItem"
        Me.LoadDefaltsToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.LoadDefaltsToolStripMenuItem.Text = "load Defaults"
        '
        'lblComStatus
        '
        Me.lblComStatus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblComStatus.AutoSize = True
        Me.lblComStatus.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblComStatus.ForeColor = System.Drawing.Color.Red
        Me.lblComStatus.Location = New System.Drawing.Point(3, 8)
        Me.lblComStatus.Name = "lblComStatus"
        Me.lblComStatus.Size = New System.Drawing.Size(77, 13)
        Me.lblComStatus.TabIndex = 0
        Me.lblComStatus.Text = "Dis-Connected"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'btnTransmit
        '
        Me.btnTransmit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnTransmit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransmit.Location = New System.Drawing.Point(93, 3)
        Me.btnTransmit.Name = "btnTransmit"
        Me.btnTransmit.Size = New System.Drawing.Size(72, 23)
        Me.btnTransmit.TabIndex = 1
        Me.btnTransmit.Text = "Transmit"
        Me.btnTransmit.UseVisualStyleBackColor = False
        '
        'btnReceive
        '
        Me.btnReceive.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnReceive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReceive.Location = New System.Drawing.Point(171, 3)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(72, 23)
        Me.btnReceive.TabIndex = 2
        Me.btnReceive.Text = "Receive"
        Me.btnReceive.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 404)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(308, 56)
        Me.Label20.TabIndex = 67
        Me.Label20.Text = "Enter command string, then CR. Characters sent only after CR." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Examples:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   1.  h " & _
            "  CR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   2. *07 CR"
        '
        'rtbTerm
        '
        Me.rtbTerm.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTerm.HideSelection = False
        Me.rtbTerm.Location = New System.Drawing.Point(3, 3)
        Me.rtbTerm.Name = "rtbTerm"
        Me.rtbTerm.Size = New System.Drawing.Size(751, 398)
        Me.rtbTerm.TabIndex = 66
        Me.rtbTerm.Text = ""
        '
        'FrameStatus
        '
        Me.FrameStatus.BackColor = System.Drawing.SystemColors.Control
        Me.FrameStatus.Controls.Add(Me.lblStatusBar)
        Me.FrameStatus.Controls.Add(Me.ProgressBar)
        Me.FrameStatus.Controls.Add(Me.LabelStatus)
        Me.FrameStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameStatus.Location = New System.Drawing.Point(5, 500)
        Me.FrameStatus.Name = "FrameStatus"
        Me.FrameStatus.Padding = New System.Windows.Forms.Padding(0)
        Me.FrameStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameStatus.Size = New System.Drawing.Size(754, 65)
        Me.FrameStatus.TabIndex = 66
        Me.FrameStatus.TabStop = False
        Me.FrameStatus.Visible = False
        '
        'lblStatusBar
        '
        Me.lblStatusBar.AutoSize = True
        Me.lblStatusBar.Location = New System.Drawing.Point(20, 34)
        Me.lblStatusBar.Name = "lblStatusBar"
        Me.lblStatusBar.Size = New System.Drawing.Size(38, 14)
        Me.lblStatusBar.TabIndex = 66
        Me.lblStatusBar.Text = "Status"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(362, 34)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(358, 24)
        Me.ProgressBar.TabIndex = 65
        '
        'LabelStatus
        '
        Me.LabelStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LabelStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelStatus.Font = New System.Drawing.Font("Arial", 9.6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStatus.Location = New System.Drawing.Point(261, 13)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelStatus.Size = New System.Drawing.Size(174, 25)
        Me.LabelStatus.TabIndex = 43
        Me.LabelStatus.Text = "Programming Repeater"
        '
        'btnSaveAlignment
        '
        Me.btnSaveAlignment.AutoSize = True
        Me.btnSaveAlignment.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnSaveAlignment.Enabled = False
        Me.btnSaveAlignment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveAlignment.Location = New System.Drawing.Point(249, 3)
        Me.btnSaveAlignment.Name = "btnSaveAlignment"
        Me.btnSaveAlignment.Size = New System.Drawing.Size(105, 23)
        Me.btnSaveAlignment.TabIndex = 3
        Me.btnSaveAlignment.Text = "Program Repeater"
        Me.btnSaveAlignment.UseVisualStyleBackColor = False
        '
        'btnReadRadio
        '
        Me.btnReadRadio.AutoSize = True
        Me.btnReadRadio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReadRadio.Location = New System.Drawing.Point(360, 3)
        Me.btnReadRadio.Name = "btnReadRadio"
        Me.btnReadRadio.Size = New System.Drawing.Size(92, 23)
        Me.btnReadRadio.TabIndex = 4
        Me.btnReadRadio.Text = "Read Repeater"
        Me.btnReadRadio.UseVisualStyleBackColor = True
        '
        'tlpButtonsMain
        '
        Me.tlpButtonsMain.ColumnCount = 5
        Me.tlpButtonsMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlpButtonsMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtonsMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtonsMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtonsMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtonsMain.Controls.Add(Me.lblComStatus, 0, 0)
        Me.tlpButtonsMain.Controls.Add(Me.btnTransmit, 1, 0)
        Me.tlpButtonsMain.Controls.Add(Me.btnReadRadio, 4, 0)
        Me.tlpButtonsMain.Controls.Add(Me.btnSaveAlignment, 3, 0)
        Me.tlpButtonsMain.Controls.Add(Me.btnReceive, 2, 0)
        Me.tlpButtonsMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpButtonsMain.Location = New System.Drawing.Point(314, 0)
        Me.tlpButtonsMain.Name = "tlpButtonsMain"
        Me.tlpButtonsMain.RowCount = 1
        Me.tlpButtonsMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpButtonsMain.Size = New System.Drawing.Size(456, 29)
        Me.tlpButtonsMain.TabIndex = 0
        '
        'flpMain
        '
        Me.flpMain.Controls.Add(Me.tcMain)
        Me.flpMain.Controls.Add(Me.pnlTerminal)
        Me.flpMain.Location = New System.Drawing.Point(2, 31)
        Me.flpMain.Name = "flpMain"
        Me.flpMain.Size = New System.Drawing.Size(765, 469)
        Me.flpMain.TabIndex = 1
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpFrequency)
        Me.tcMain.Controls.Add(Me.tpAutoAlignment)
        Me.tcMain.Controls.Add(Me.tpDebug)
        Me.tcMain.Controls.Add(Me.tpRadioUsg)
        Me.tcMain.Controls.Add(Me.tpSummary)
        Me.tcMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.tcMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcMain.Location = New System.Drawing.Point(3, 3)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(762, 466)
        Me.tcMain.TabIndex = 0
        '
        'tpFrequency
        '
        Me.tpFrequency.BackColor = System.Drawing.SystemColors.Control
        Me.tpFrequency.Controls.Add(Me.lbllSerialNumber)
        Me.tpFrequency.Controls.Add(Me.pnlNXDN_Add_Filters)
        Me.tpFrequency.Controls.Add(Me.rtbCustID)
        Me.tpFrequency.Controls.Add(Me.rtbRxFreq)
        Me.tpFrequency.Controls.Add(Me.rtbTxFreq)
        Me.tpFrequency.Controls.Add(Me.lblSerialNumber1)
        Me.tpFrequency.Controls.Add(Me.GroupBox1)
        Me.tpFrequency.Controls.Add(Me.LblCustomerID)
        Me.tpFrequency.Controls.Add(Me.LblRXUnits)
        Me.tpFrequency.Controls.Add(Me.LblTXUnits)
        Me.tpFrequency.Controls.Add(Me.LblRptRXFreq)
        Me.tpFrequency.Controls.Add(Me.LblRptTXFreq)
        Me.tpFrequency.Location = New System.Drawing.Point(4, 24)
        Me.tpFrequency.Name = "tpFrequency"
        Me.tpFrequency.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFrequency.Size = New System.Drawing.Size(754, 438)
        Me.tpFrequency.TabIndex = 10
        Me.tpFrequency.Text = "Main"
        '
        'lbllSerialNumber
        '
        Me.lbllSerialNumber.AutoSize = True
        Me.lbllSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllSerialNumber.Location = New System.Drawing.Point(269, 14)
        Me.lbllSerialNumber.Name = "lbllSerialNumber"
        Me.lbllSerialNumber.Size = New System.Drawing.Size(87, 15)
        Me.lbllSerialNumber.TabIndex = 124
        Me.lbllSerialNumber.Text = "Serial Number"
        '
        'pnlNXDN_Add_Filters
        '
        Me.pnlNXDN_Add_Filters.Controls.Add(Me.lblMain_Filter)
        Me.pnlNXDN_Add_Filters.Controls.Add(Me.tlpMain_Filter)
        Me.pnlNXDN_Add_Filters.Controls.Add(Me.cbRepeatAll)
        Me.pnlNXDN_Add_Filters.Location = New System.Drawing.Point(394, 10)
        Me.pnlNXDN_Add_Filters.Name = "pnlNXDN_Add_Filters"
        Me.pnlNXDN_Add_Filters.Size = New System.Drawing.Size(195, 372)
        Me.pnlNXDN_Add_Filters.TabIndex = 119
        '
        'lblMain_Filter
        '
        Me.lblMain_Filter.AutoSize = True
        Me.lblMain_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMain_Filter.Location = New System.Drawing.Point(14, 8)
        Me.lblMain_Filter.Name = "lblMain_Filter"
        Me.lblMain_Filter.Size = New System.Drawing.Size(164, 20)
        Me.lblMain_Filter.TabIndex = 116
        Me.lblMain_Filter.Text = "NXDN Address Filters"
        '
        'tlpMain_Filter
        '
        Me.tlpMain_Filter.AutoSize = True
        Me.tlpMain_Filter.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain_Filter.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMain_Filter.ColumnCount = 3
        Me.tlpMain_Filter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpMain_Filter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpMain_Filter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpMain_Filter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain_Filter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_9, 2, 10)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_8, 2, 9)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_9, 1, 10)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_8, 1, 9)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_7, 2, 8)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_7, 1, 8)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_6, 2, 7)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_6, 1, 7)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_5, 2, 6)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_5, 1, 6)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_4, 2, 5)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_4, 1, 5)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_3, 2, 4)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_3, 1, 4)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_0, 1, 1)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_2, 2, 3)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_2, 1, 3)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_9, 0, 10)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_8, 0, 9)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_7, 0, 8)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_6, 0, 7)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_5, 0, 6)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_4, 0, 5)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_3, 0, 4)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_2, 0, 3)
        Me.tlpMain_Filter.Controls.Add(Me.chkFilterPair_1, 0, 2)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_1, 2, 2)
        Me.tlpMain_Filter.Controls.Add(Me.cmbTX_RAN_0, 2, 1)
        Me.tlpMain_Filter.Controls.Add(Me.cmbRX_RAN_1, 1, 2)
        Me.tlpMain_Filter.Controls.Add(Me.Label5, 1, 0)
        Me.tlpMain_Filter.Controls.Add(Me.Label10, 2, 0)
        Me.tlpMain_Filter.Controls.Add(Me.Label11, 0, 0)
        Me.tlpMain_Filter.Controls.Add(Me.Label12, 0, 1)
        Me.tlpMain_Filter.Location = New System.Drawing.Point(5, 58)
        Me.tlpMain_Filter.Name = "tlpMain_Filter"
        Me.tlpMain_Filter.RowCount = 11
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMain_Filter.Size = New System.Drawing.Size(186, 312)
        Me.tlpMain_Filter.TabIndex = 114
        Me.tlpMain_Filter.Tag = "D|0|10000|"
        '
        'cmbTX_RAN_9
        '
        Me.cmbTX_RAN_9.AccessibleName = ""
        Me.cmbTX_RAN_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_9.FormattingEnabled = True
        Me.cmbTX_RAN_9.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbTX_RAN_9.Location = New System.Drawing.Point(120, 286)
        Me.cmbTX_RAN_9.Name = "cmbTX_RAN_9"
        Me.cmbTX_RAN_9.Size = New System.Drawing.Size(62, 23)
        Call InitializeMainTab()
        Call InitializeAlignmentTab()
        Call InitializeDebugTab()
        Call InitializeUsageTab()
        Call InitializeSummaryTab()
        Call InitializeTerminalAndForm()
    End Sub
#End Region
End Class
