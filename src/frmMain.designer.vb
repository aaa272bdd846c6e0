Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmOpen4Disp = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mfilePageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mfilePrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgramRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangePassword = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.TerminalModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpgradeFirmwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioPersonalityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgramIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelcallMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.PTuneRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewAboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblTX_Freq = New System.Windows.Forms.Label
        Me.gbterminal = New System.Windows.Forms.GroupBox
        Me.rtbTerminal = New System.Windows.Forms.RichTextBox
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.tpFrequency = New System.Windows.Forms.TabPage
        Me.lblFrCh2a = New System.Windows.Forms.Label
        Me.lblFrCh1a = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.rtbRXFreq_2 = New System.Windows.Forms.RichTextBox
        Me.rtbRXFreq_1 = New System.Windows.Forms.RichTextBox
        Me.rtbTXFreq_2 = New System.Windows.Forms.RichTextBox
        Me.rtbTXFreq_1 = New System.Windows.Forms.RichTextBox
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.tlpPower = New System.Windows.Forms.TableLayoutPanel
        Me.lblPerChVal2 = New System.Windows.Forms.Label
        Me.rtbPWRLCh2 = New System.Windows.Forms.RichTextBox
        Me.lblPWRLCh = New System.Windows.Forms.Label
        Me.rtbPWRLCh1 = New System.Windows.Forms.RichTextBox
        Me.lblPerChVal1 = New System.Windows.Forms.Label
        Me.rtbPWRHCh2 = New System.Windows.Forms.RichTextBox
        Me.rtbPWRHCh1 = New System.Windows.Forms.RichTextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblPerChVal = New System.Windows.Forms.Label
        Me.gbTXTimeOutTimer = New System.Windows.Forms.GroupBox
        Me.rtbTXTimeOut = New System.Windows.Forms.RichTextBox
        Me.lblTXTimeOut = New System.Windows.Forms.Label
        Me.rbTXTimerOff = New System.Windows.Forms.RadioButton
        Me.rbTXTimerOn = New System.Windows.Forms.RadioButton
        Me.gbTX_BCLO = New System.Windows.Forms.GroupBox
        Me.rbBCLO_Off = New System.Windows.Forms.RadioButton
        Me.rbBCLO_On = New System.Windows.Forms.RadioButton
        Me.gbCOMNHIPWR = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.hsCOMNHIPWR = New System.Windows.Forms.HScrollBar
        Me.rtbCOMNHIPWR = New System.Windows.Forms.RichTextBox
        Me.gbCOMNLOPWR = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.hsCOMNLOPWR = New System.Windows.Forms.HScrollBar
        Me.rtbCOMNLOPWR = New System.Windows.Forms.RichTextBox
        Me.gbAudioInput = New System.Windows.Forms.GroupBox
        Me.rbUnmute = New System.Windows.Forms.RadioButton
        Me.gbMicGain = New System.Windows.Forms.GroupBox
        Me.rbMicGainLo = New System.Windows.Forms.RadioButton
        Me.rbMicGainHi = New System.Windows.Forms.RadioButton
        Me.rbMute = New System.Windows.Forms.RadioButton
        Me.gbTestPin = New System.Windows.Forms.GroupBox
        Me.rbPTT_Pol_Lo = New System.Windows.Forms.RadioButton
        Me.rbPTT_Pol_Hi = New System.Windows.Forms.RadioButton
        Me.gbRedLed = New System.Windows.Forms.GroupBox
        Me.rbTX = New System.Windows.Forms.RadioButton
        Me.rbRdOff = New System.Windows.Forms.RadioButton
        Me.gbUartRate = New System.Windows.Forms.GroupBox
        Me.rbUart2400 = New System.Windows.Forms.RadioButton
        Me.rbUart4800 = New System.Windows.Forms.RadioButton
        Me.rbUart9600 = New System.Windows.Forms.RadioButton
        Me.rbUart19200 = New System.Windows.Forms.RadioButton
        Me.rbUart38400 = New System.Windows.Forms.RadioButton
        Me.gbGreenLed = New System.Windows.Forms.GroupBox
        Me.rbRXData = New System.Windows.Forms.RadioButton
        Me.rbCarDet = New System.Windows.Forms.RadioButton
        Me.rbPowerOn = New System.Windows.Forms.RadioButton
        Me.rbGrOFF = New System.Windows.Forms.RadioButton
        Me.rbRXSynthLock = New System.Windows.Forms.RadioButton
        Me.gbABPinType = New System.Windows.Forms.GroupBox
        Me.rbRNET = New System.Windows.Forms.RadioButton
        Me.rbHiLoPwr = New System.Windows.Forms.RadioButton
        Me.gbMonitorPol = New System.Windows.Forms.GroupBox
        Me.rbMonInputPolLo = New System.Windows.Forms.RadioButton
        Me.rbMonInputPolHi = New System.Windows.Forms.RadioButton
        Me.gbRXDisc = New System.Windows.Forms.GroupBox
        Me.rbDiscCoupDC = New System.Windows.Forms.RadioButton
        Me.rbDiscCoupAC = New System.Windows.Forms.RadioButton
        Me.gbHPF = New System.Windows.Forms.GroupBox
        Me.rbHPF50 = New System.Windows.Forms.RadioButton
        Me.rbHPF250 = New System.Windows.Forms.RadioButton
        Me.gbAudioPA = New System.Windows.Forms.GroupBox
        Me.rbAudioPAOff = New System.Windows.Forms.RadioButton
        Me.rbAudioPAOn = New System.Windows.Forms.RadioButton
        Me.tpModem = New System.Windows.Forms.TabPage
        Me.pnlModemOldNotUsed = New System.Windows.Forms.Panel
        Me.rbStrProt = New System.Windows.Forms.RadioButton
        Me.rbRalredorProt = New System.Windows.Forms.RadioButton
        Me.rbLowLatPro = New System.Windows.Forms.RadioButton
        Me.rbTestPinModePacket = New System.Windows.Forms.RadioButton
        Me.gbNXDN = New System.Windows.Forms.GroupBox
        Me.gbsum_NXDN_TX = New System.Windows.Forms.GroupBox
        Me.tlpsumNXDN_TX = New System.Windows.Forms.TableLayoutPanel
        Me.rtbPreambleLength = New System.Windows.Forms.RichTextBox
        Me.lblPreambleLength = New System.Windows.Forms.Label
        Me.lblDestID = New System.Windows.Forms.Label
        Me.rtbDestID = New System.Windows.Forms.RichTextBox
        Me.lblCallType = New System.Windows.Forms.Label
        Me.cmbCallType = New System.Windows.Forms.ComboBox
        Me.lblTX_RAN = New System.Windows.Forms.Label
        Me.rtbTXRAN = New System.Windows.Forms.RichTextBox
        Me.lblDataTXDelay = New System.Windows.Forms.Label
        Me.rtbDataTXDelay = New System.Windows.Forms.RichTextBox
        Me.lblRX_Group = New System.Windows.Forms.Label
        Me.rtbRXGroup = New System.Windows.Forms.RichTextBox
        Me.gbsumNXDN_RX = New System.Windows.Forms.GroupBox
        Me.tlpsumNXDN_RX = New System.Windows.Forms.TableLayoutPanel
        Me.lblRX_RAN = New System.Windows.Forms.Label
        Me.lblSQ_Type = New System.Windows.Forms.Label
        Me.cmbSQType = New System.Windows.Forms.ComboBox
        Me.rtbRXRAN = New System.Windows.Forms.RichTextBox
        Me.tlpsumNXDN_SUID = New System.Windows.Forms.TableLayoutPanel
        Me.lblGenUnitID = New System.Windows.Forms.Label
        Me.rtbGenUnitID = New System.Windows.Forms.RichTextBox
        Me.gbFlowCntl = New System.Windows.Forms.GroupBox
        Me.rbFloCntlXonXoff = New System.Windows.Forms.RadioButton
        Me.rbFloCntlHw = New System.Windows.Forms.RadioButton
        Me.rbFloCntlNone = New System.Windows.Forms.RadioButton
        Me.gbModemProtocol = New System.Windows.Forms.GroupBox
        Me.pnlModemTestPatterns = New System.Windows.Forms.Panel
        Me.rbBER = New System.Windows.Forms.RadioButton
        Me.rbTXCarrierMode = New System.Windows.Forms.RadioButton
        Me.rbP3_P3_M3_M3 = New System.Windows.Forms.RadioButton
        Me.rbSQUARE_GEN = New System.Windows.Forms.RadioButton
        Me.rbP3_M3_P3_M3 = New System.Windows.Forms.RadioButton
        Me.rbTestPaterns = New System.Windows.Forms.RadioButton
        Me.rbNXDN_Prot = New System.Windows.Forms.RadioButton
        Me.gbStreaming = New System.Windows.Forms.GroupBox
        Me.lblFSW = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_n_Sym_FSW = New System.Windows.Forms.Label
        Me.cbFSW = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.gbRalredorProt = New System.Windows.Forms.GroupBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.rtbRP_PartPacketTimeOut = New System.Windows.Forms.RichTextBox
        Me.rtbRP_DeadCarBefrSymSync = New System.Windows.Forms.RichTextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.rtbRP_TimeOutTime = New System.Windows.Forms.RichTextBox
        Me.rtbRP_MsgRtyLim = New System.Windows.Forms.RichTextBox
        Me.lblRetLim = New System.Windows.Forms.Label
        Me.lblTimeOutTime = New System.Windows.Forms.Label
        Me.chkAckReqd = New System.Windows.Forms.CheckBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.rtbRP_SUBUNIT_MASK = New System.Windows.Forms.RichTextBox
        Me.rtbRP_UNIT_MASK = New System.Windows.Forms.RichTextBox
        Me.rtbRP_GROUP_MASK = New System.Windows.Forms.RichTextBox
        Me.rtbRP_SYSTEM_MASK = New System.Windows.Forms.RichTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.rtbRP_DD_SUBUNIT_ID = New System.Windows.Forms.RichTextBox
        Me.rtbRP_DD_UNIT_ID = New System.Windows.Forms.RichTextBox
        Me.rtbRP_DD_GROUP_ID = New System.Windows.Forms.RichTextBox
        Me.rtbRP_DD_SYSTEM_ID = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.rtbRP_SUBUNIT_ID = New System.Windows.Forms.RichTextBox
        Me.rtbRP_UNIT_ID = New System.Windows.Forms.RichTextBox
        Me.rtbRP_GROUP_ID = New System.Windows.Forms.RichTextBox
        Me.rtbRP_SYSTEM_ID = New System.Windows.Forms.RichTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tpSummary = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.gbStreamingSum = New System.Windows.Forms.GroupBox
        Me.lbl_n_Sym_FSW2 = New System.Windows.Forms.Label
        Me.lbl_n_Sym_FSW3 = New System.Windows.Forms.Label
        Me.lblFSW3 = New System.Windows.Forms.Label
        Me.lblFSW2 = New System.Windows.Forms.Label
        Me.lblModemProtocol2 = New System.Windows.Forms.Label
        Me.flpSumProtInfo = New System.Windows.Forms.FlowLayoutPanel
        Me.gbProtocol2 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tlpProtocol2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblRP_PartPacketTimeOut = New System.Windows.Forms.Label
        Me.lblRP_DeadCarBefrSymSync = New System.Windows.Forms.Label
        Me.lblRP_TimeOutTime = New System.Windows.Forms.Label
        Me.lblSStationID2 = New System.Windows.Forms.Label
        Me.lblRP_TimeOutTime2 = New System.Windows.Forms.Label
        Me.lblRP_DeadCarBefrSymSync2 = New System.Windows.Forms.Label
        Me.lblRP_MsgRtyLim = New System.Windows.Forms.Label
        Me.lblRP_PartPacketTimeOut2 = New System.Windows.Forms.Label
        Me.lblAckReqd = New System.Windows.Forms.Label
        Me.lblSStationID = New System.Windows.Forms.Label
        Me.lblDDStationID2 = New System.Windows.Forms.Label
        Me.lblDDStationID = New System.Windows.Forms.Label
        Me.lblMask2 = New System.Windows.Forms.Label
        Me.lblMask = New System.Windows.Forms.Label
        Me.lblRP_MsgRtyLim2 = New System.Windows.Forms.Label
        Me.lblAckReqd2 = New System.Windows.Forms.Label
        Me.lblHPF2 = New System.Windows.Forms.Label
        Me.lblHPF = New System.Windows.Forms.Label
        Me.lblRX_Desc_Coup = New System.Windows.Forms.Label
        Me.lblMonInputPol2 = New System.Windows.Forms.Label
        Me.lblRX_Desc_Coup2 = New System.Windows.Forms.Label
        Me.lblMonInputPol = New System.Windows.Forms.Label
        Me.lblMicGain = New System.Windows.Forms.Label
        Me.lblAPASidetone2 = New System.Windows.Forms.Label
        Me.lblMicGain2 = New System.Windows.Forms.Label
        Me.lblAPASidetone = New System.Windows.Forms.Label
        Me.lblSumRX_Group2 = New System.Windows.Forms.Label
        Me.lblMicMute = New System.Windows.Forms.Label
        Me.lblSumRX_Group = New System.Windows.Forms.Label
        Me.lblMicMute2 = New System.Windows.Forms.Label
        Me.gbNXDN_SumProt = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.tlpSumNXDN = New System.Windows.Forms.TableLayoutPanel
        Me.lblSumPreambleLength2 = New System.Windows.Forms.Label
        Me.lblSumPreambleLength = New System.Windows.Forms.Label
        Me.lblSumGenUnitID2 = New System.Windows.Forms.Label
        Me.lblSumGenUnitID = New System.Windows.Forms.Label
        Me.lblSumRX_RAN2 = New System.Windows.Forms.Label
        Me.lblSumRX_RAN = New System.Windows.Forms.Label
        Me.lblSumSQ_Type2 = New System.Windows.Forms.Label
        Me.lblSumSQ_Type = New System.Windows.Forms.Label
        Me.lblSumTX_RAN2 = New System.Windows.Forms.Label
        Me.lblSumTX_RAN = New System.Windows.Forms.Label
        Me.lblSumDestID2 = New System.Windows.Forms.Label
        Me.lblSumDestID = New System.Windows.Forms.Label
        Me.lblSumCallType2 = New System.Windows.Forms.Label
        Me.lblSumCallType = New System.Windows.Forms.Label
        Me.lblSumDataTXDelay2 = New System.Windows.Forms.Label
        Me.lblSumDataTXDelay = New System.Windows.Forms.Label
        Me.gbSumPerChVal = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.lblSumPerChVal1 = New System.Windows.Forms.Label
        Me.lblSumPerChVal2 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblPWRHCh = New System.Windows.Forms.Label
        Me.lblPWRLCh0 = New System.Windows.Forms.Label
        Me.lblRXFreq_1 = New System.Windows.Forms.Label
        Me.lblTXFreq_1 = New System.Windows.Forms.Label
        Me.lblMODBALCh = New System.Windows.Forms.Label
        Me.lblDevCh = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblRXFreq_2 = New System.Windows.Forms.Label
        Me.lblTXFreq_2 = New System.Windows.Forms.Label
        Me.lblPWRHCh1 = New System.Windows.Forms.Label
        Me.lblPWRLCh1 = New System.Windows.Forms.Label
        Me.lblMODBALCh1 = New System.Windows.Forms.Label
        Me.lblDevCh1 = New System.Windows.Forms.Label
        Me.lblPWRLCh2 = New System.Windows.Forms.Label
        Me.lblMODBALCh2 = New System.Windows.Forms.Label
        Me.lblPWRHCh2 = New System.Windows.Forms.Label
        Me.lblDevCh2 = New System.Windows.Forms.Label
        Me.gbSumRadioID = New System.Windows.Forms.GroupBox
        Me.tlpSumRadioID = New System.Windows.Forms.TableLayoutPanel
        Me.lblFirmware = New System.Windows.Forms.Label
        Me.lblConnector = New System.Windows.Forms.Label
        Me.lblSupplyVolts = New System.Windows.Forms.Label
        Me.lblIFBandwidth = New System.Windows.Forms.Label
        Me.lblMaxPow = New System.Windows.Forms.Label
        Me.lblSN2 = New System.Windows.Forms.Label
        Me.lblModel2 = New System.Windows.Forms.Label
        Me.lblFreqRange = New System.Windows.Forms.Label
        Me.lblFirmware2 = New System.Windows.Forms.Label
        Me.lblSupplyVolts2 = New System.Windows.Forms.Label
        Me.lblMaxPow2 = New System.Windows.Forms.Label
        Me.lblIFBandwidth2 = New System.Windows.Forms.Label
        Me.lblConnector2 = New System.Windows.Forms.Label
        Me.lblFreqRange2 = New System.Windows.Forms.Label
        Me.lblSN3 = New System.Windows.Forms.Label
        Me.lblModel3 = New System.Windows.Forms.Label
        Me.gbSumProt = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.lblModemProtocol = New System.Windows.Forms.Label
        Me.gbSumGenSet = New System.Windows.Forms.GroupBox
        Me.tlpSumGenSet = New System.Windows.Forms.TableLayoutPanel
        Me.lblTXPreEmph = New System.Windows.Forms.Label
        Me.lblRXDeEmph2 = New System.Windows.Forms.Label
        Me.lblGreenLed = New System.Windows.Forms.Label
        Me.lblCarDetPolOut = New System.Windows.Forms.Label
        Me.lblCarDetPolOut2 = New System.Windows.Forms.Label
        Me.lblFloCntl2 = New System.Windows.Forms.Label
        Me.BCLO_ = New System.Windows.Forms.Label
        Me.lblTXTimer2 = New System.Windows.Forms.Label
        Me.lblSqEn = New System.Windows.Forms.Label
        Me.lblSqEn2 = New System.Windows.Forms.Label
        Me.lblTXTimer = New System.Windows.Forms.Label
        Me.lblRedLed2 = New System.Windows.Forms.Label
        Me.lblPTT_Pol2 = New System.Windows.Forms.Label
        Me.lblPTT_Pol = New System.Windows.Forms.Label
        Me.lblGreenLed2 = New System.Windows.Forms.Label
        Me.lblFloCntl = New System.Windows.Forms.Label
        Me.lblRedLed = New System.Windows.Forms.Label
        Me.lblUart2 = New System.Windows.Forms.Label
        Me.lblUart = New System.Windows.Forms.Label
        Me.lblRXDeEmph = New System.Windows.Forms.Label
        Me.lblTXPreEmph2 = New System.Windows.Forms.Label
        Me.lblRNET2 = New System.Windows.Forms.Label
        Me.BCLO_2 = New System.Windows.Forms.Label
        Me.lblRNET = New System.Windows.Forms.Label
        Me.gbAlignment = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.lblData_RX_Offset2 = New System.Windows.Forms.Label
        Me.lblData_RX_Gain3 = New System.Windows.Forms.Label
        Me.lblData_RX_Gain2 = New System.Windows.Forms.Label
        Me.lblData_RX_Offset3 = New System.Windows.Forms.Label
        Me.tlpSumAuxGain = New System.Windows.Forms.TableLayoutPanel
        Me.lblTXGN2 = New System.Windows.Forms.Label
        Me.lblRXGN2 = New System.Windows.Forms.Label
        Me.lblTXGN3 = New System.Windows.Forms.Label
        Me.lblRXGN3 = New System.Windows.Forms.Label
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.lblRXFreq3 = New System.Windows.Forms.Label
        Me.lblTXFreq3 = New System.Windows.Forms.Label
        Me.lblRXFreq2 = New System.Windows.Forms.Label
        Me.lblTXFreq2 = New System.Windows.Forms.Label
        Me.tlpSumCarDet = New System.Windows.Forms.TableLayoutPanel
        Me.lblHiSq3 = New System.Windows.Forms.Label
        Me.lblLoSqSet3 = New System.Windows.Forms.Label
        Me.lblHiSq2 = New System.Windows.Forms.Label
        Me.lblLoSqSet2 = New System.Windows.Forms.Label
        Me.tpRestoreEE = New System.Windows.Forms.TabPage
        Me.rbPRestore = New System.Windows.Forms.RadioButton
        Me.rbFRestore = New System.Windows.Forms.RadioButton
        Me.tpAlignment = New System.Windows.Forms.TabPage
        Me.tcAlign = New System.Windows.Forms.TabControl
        Me.tpDevBal = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbLowLatPro2 = New System.Windows.Forms.RadioButton
        Me.rbStrProt2 = New System.Windows.Forms.RadioButton
        Me.rbRalredorProt2 = New System.Windows.Forms.RadioButton
        Me.rbTestPinModePacket2 = New System.Windows.Forms.RadioButton
        Me.gbRXFreq = New System.Windows.Forms.GroupBox
        Me.hsRXFreq = New System.Windows.Forms.HScrollBar
        Me.lblRXFreq = New System.Windows.Forms.Label
        Me.rtbRXFreq = New System.Windows.Forms.RichTextBox
        Me.gbTXFreq = New System.Windows.Forms.GroupBox
        Me.lblTXFreq = New System.Windows.Forms.Label
        Me.hsTXFreq = New System.Windows.Forms.HScrollBar
        Me.rtbTXFreq = New System.Windows.Forms.RichTextBox
        Me.txtDevBalInst = New System.Windows.Forms.TextBox
        Me.tlpDevBal = New System.Windows.Forms.TableLayoutPanel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.rtbMODBALCh1 = New System.Windows.Forms.RichTextBox
        Me.rtbMODBALCh2 = New System.Windows.Forms.RichTextBox
        Me.rtbDevCh1 = New System.Windows.Forms.RichTextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.rtbDevCh2 = New System.Windows.Forms.RichTextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.gbRXGain = New System.Windows.Forms.GroupBox
        Me.hsData_RX_Gain = New System.Windows.Forms.HScrollBar
        Me.lblData_RX_Gain = New System.Windows.Forms.Label
        Me.rtbData_RX_Gain = New System.Windows.Forms.RichTextBox
        Me.gbRXOffset = New System.Windows.Forms.GroupBox
        Me.hsData_RX_Offset = New System.Windows.Forms.HScrollBar
        Me.lblData_RX_Offset = New System.Windows.Forms.Label
        Me.rtbData_RX_Offset = New System.Windows.Forms.RichTextBox
        Me.gbAAUBE = New System.Windows.Forms.GroupBox
        Me.gbABALH = New System.Windows.Forms.GroupBox
        Me.hsABALH = New System.Windows.Forms.HScrollBar
        Me.lblABALH = New System.Windows.Forms.Label
        Me.rtbABALH = New System.Windows.Forms.RichTextBox
        Me.gbADEVH = New System.Windows.Forms.GroupBox
        Me.hsADEVH = New System.Windows.Forms.HScrollBar
        Me.lblADEVH = New System.Windows.Forms.Label
        Me.rtbADEVH = New System.Windows.Forms.RichTextBox
        Me.gbAALBE = New System.Windows.Forms.GroupBox
        Me.gbADEVL = New System.Windows.Forms.GroupBox
        Me.hsADEVL = New System.Windows.Forms.HScrollBar
        Me.lblADEVL = New System.Windows.Forms.Label
        Me.rtbADEVL = New System.Windows.Forms.RichTextBox
        Me.gbABALL = New System.Windows.Forms.GroupBox
        Me.hsABALL = New System.Windows.Forms.HScrollBar
        Me.lblABALL = New System.Windows.Forms.Label
        Me.rtbABALL = New System.Windows.Forms.RichTextBox
        Me.cmbSelectChan = New System.Windows.Forms.ComboBox
        Me.gbModemProtocol2 = New System.Windows.Forms.GroupBox
        Me.flpModemProtocol2 = New System.Windows.Forms.FlowLayoutPanel
        Me.rbNXDN_Prot2 = New System.Windows.Forms.RadioButton
        Me.rbTestPaterns2 = New System.Windows.Forms.RadioButton
        Me.flpModemTestPatterns2 = New System.Windows.Forms.FlowLayoutPanel
        Me.rbP3_P3_M3_M3_2 = New System.Windows.Forms.RadioButton
        Me.rbP3_M3_P3_M3_2 = New System.Windows.Forms.RadioButton
        Me.rbBER2 = New System.Windows.Forms.RadioButton
        Me.rbSQUARE_GEN2 = New System.Windows.Forms.RadioButton
        Me.rbTXCarrierMode2 = New System.Windows.Forms.RadioButton
        Me.tpPwrTbl = New System.Windows.Forms.TabPage
        Me.txtPwrTblInst = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rtbPwrTblPot = New System.Windows.Forms.RichTextBox
        Me.hsPwrTblPot = New System.Windows.Forms.HScrollBar
        Me.dgvPwrPot = New System.Windows.Forms.DataGridView
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbPwrTblPwrLvl = New System.Windows.Forms.ComboBox
        Me.cmbPwrTblFreq = New System.Windows.Forms.ComboBox
        Me.tpRSSI = New System.Windows.Forms.TabPage
        Me.rtbRX_AlignFreq = New System.Windows.Forms.RichTextBox
        Me.lblRX_AlignFreq = New System.Windows.Forms.Label
        Me.rtbCDCalibInst = New System.Windows.Forms.RichTextBox
        Me.lblCD_CAL_HI = New System.Windows.Forms.Label
        Me.lblCD_CAL_LOW = New System.Windows.Forms.Label
        Me.rtbCD_CAL_LOW = New System.Windows.Forms.RichTextBox
        Me.rtbCD_CAL_HI = New System.Windows.Forms.RichTextBox
        Me.tpDebug = New System.Windows.Forms.TabPage
        Me.pnlProgAll = New System.Windows.Forms.Panel
        Me.cmdProgAll = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.rb_PreClip_No = New System.Windows.Forms.RadioButton
        Me.rb_PreClip_Yes = New System.Windows.Forms.RadioButton
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.rtbClipFilt = New System.Windows.Forms.RichTextBox
        Me.lbl_ClipFilt = New System.Windows.Forms.Label
        Me.rbClipFilt_B = New System.Windows.Forms.RadioButton
        Me.rbClipFilt_Other = New System.Windows.Forms.RadioButton
        Me.rbClipFilt_W = New System.Windows.Forms.RadioButton
        Me.rbClipFilt_N = New System.Windows.Forms.RadioButton
        Me.rbClipFilt_S = New System.Windows.Forms.RadioButton
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.txtAFreqHigh = New System.Windows.Forms.TextBox
        Me.txtAFreqLow = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.txtFREQHILIM = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtFREQLOWLIM = New System.Windows.Forms.TextBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.rtbSerNumb = New System.Windows.Forms.RichTextBox
        Me.cmdProgSerNumb = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.rtbRegulator = New System.Windows.Forms.RichTextBox
        Me.lbl_Regulator = New System.Windows.Forms.Label
        Me.rbReg_Other = New System.Windows.Forms.RadioButton
        Me.rbReg_H = New System.Windows.Forms.RadioButton
        Me.rbReg_L = New System.Windows.Forms.RadioButton
        Me.rbReg_I = New System.Windows.Forms.RadioButton
        Me.rbReg_D = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbl_Power = New System.Windows.Forms.Label
        Me.rtbPower = New System.Windows.Forms.RichTextBox
        Me.rbPwr_Other = New System.Windows.Forms.RadioButton
        Me.rbPwr_9 = New System.Windows.Forms.RadioButton
        Me.rbPwr_6 = New System.Windows.Forms.RadioButton
        Me.rbPwr_3 = New System.Windows.Forms.RadioButton
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.lbl_Connector = New System.Windows.Forms.Label
        Me.rbCon_Other = New System.Windows.Forms.RadioButton
        Me.rbCon_S = New System.Windows.Forms.RadioButton
        Me.rtbConnector = New System.Windows.Forms.RichTextBox
        Me.rbCon_M = New System.Windows.Forms.RadioButton
        Me.rbCon_B = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rtbSubBand = New System.Windows.Forms.RichTextBox
        Me.lbl_SubBand = New System.Windows.Forms.Label
        Me.rbSBOther = New System.Windows.Forms.RadioButton
        Me.rbSB_0 = New System.Windows.Forms.RadioButton
        Me.rbSB_M = New System.Windows.Forms.RadioButton
        Me.rbSB_G = New System.Windows.Forms.RadioButton
        Me.rbSB_B = New System.Windows.Forms.RadioButton
        Me.rbSB_A = New System.Windows.Forms.RadioButton
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.lbl_Bandwidth = New System.Windows.Forms.Label
        Me.rbBW_Other = New System.Windows.Forms.RadioButton
        Me.rtbBandwidth = New System.Windows.Forms.RichTextBox
        Me.rbBW_W = New System.Windows.Forms.RadioButton
        Me.rbBW_N = New System.Windows.Forms.RadioButton
        Me.rbBW_S = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rbUHF4 = New System.Windows.Forms.RadioButton
        Me.rbUHF3 = New System.Windows.Forms.RadioButton
        Me.rbVHF2 = New System.Windows.Forms.RadioButton
        Me.rbVHF1 = New System.Windows.Forms.RadioButton
        Me.tpAnalog = New System.Windows.Forms.TabPage
        Me.gbRXDeEmphasis = New System.Windows.Forms.GroupBox
        Me.rbRXFlat = New System.Windows.Forms.RadioButton
        Me.rbRXDE = New System.Windows.Forms.RadioButton
        Me.gbTXPreEmphasis = New System.Windows.Forms.GroupBox
        Me.rbTXFlat = New System.Windows.Forms.RadioButton
        Me.rbTXPre = New System.Windows.Forms.RadioButton
        Me.gbAudPAGN = New System.Windows.Forms.GroupBox
        Me.hsAudPAGN = New System.Windows.Forms.HScrollBar
        Me.lblAudPAGN = New System.Windows.Forms.Label
        Me.rtbAudPAGN = New System.Windows.Forms.RichTextBox
        Me.gbRXGN = New System.Windows.Forms.GroupBox
        Me.hsRXGN = New System.Windows.Forms.HScrollBar
        Me.lblRXGN = New System.Windows.Forms.Label
        Me.rtbRXGN = New System.Windows.Forms.RichTextBox
        Me.gbLoSqSet = New System.Windows.Forms.GroupBox
        Me.hsLoSqSet = New System.Windows.Forms.HScrollBar
        Me.lbLoSq = New System.Windows.Forms.Label
        Me.rtbLoSqSet = New System.Windows.Forms.RichTextBox
        Me.gbTXGN = New System.Windows.Forms.GroupBox
        Me.lblTXGN = New System.Windows.Forms.Label
        Me.hsTXGN = New System.Windows.Forms.HScrollBar
        Me.rtbTXGN = New System.Windows.Forms.RichTextBox
        Me.gbCDLogicLvl = New System.Windows.Forms.GroupBox
        Me.rbCarDetLo = New System.Windows.Forms.RadioButton
        Me.rbCarDetHi = New System.Windows.Forms.RadioButton
        Me.gbSQEnabled = New System.Windows.Forms.GroupBox
        Me.rbSQ_En_Off = New System.Windows.Forms.RadioButton
        Me.rbSQ_En_On = New System.Windows.Forms.RadioButton
        Me.gbHiSq = New System.Windows.Forms.GroupBox
        Me.hsHiSq = New System.Windows.Forms.HScrollBar
        Me.lblHiSq = New System.Windows.Forms.Label
        Me.rtbHiSq = New System.Windows.Forms.RichTextBox
        Me.tpRaidoUsg = New System.Windows.Forms.TabPage
        Me.lblTimesTurnOff2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.lblRadioOnTime = New System.Windows.Forms.Label
        Me.lblTXSynthOOL2 = New System.Windows.Forms.Label
        Me.lblRadioOnTime2 = New System.Windows.Forms.Label
        Me.lblRXSynthOOL2 = New System.Windows.Forms.Label
        Me.lblTotal_TX_Time = New System.Windows.Forms.Label
        Me.lblTOT_Act2 = New System.Windows.Forms.Label
        Me.lblTXSynthOOL = New System.Windows.Forms.Label
        Me.lblTimeOverFBTemp2 = New System.Windows.Forms.Label
        Me.lblNumofPTTs = New System.Windows.Forms.Label
        Me.lblTimeOver752 = New System.Windows.Forms.Label
        Me.lblMaxTemp = New System.Windows.Forms.Label
        Me.lblMinTemp2 = New System.Windows.Forms.Label
        Me.lblRXSynthOOL = New System.Windows.Forms.Label
        Me.lblMaxTemp2 = New System.Windows.Forms.Label
        Me.lblMinTemp = New System.Windows.Forms.Label
        Me.lblNumofPTTs2 = New System.Windows.Forms.Label
        Me.lblTimeOver75 = New System.Windows.Forms.Label
        Me.lblTotal_TX_Time2 = New System.Windows.Forms.Label
        Me.lblTOT_Act = New System.Windows.Forms.Label
        Me.lblTimeOverFBTemp = New System.Windows.Forms.Label
        Me.lblTimesTurnOn2 = New System.Windows.Forms.Label
        Me.lblTimesTurnOff = New System.Windows.Forms.Label
        Me.lblTimesTurnOn = New System.Windows.Forms.Label
        Me.gbStatus = New System.Windows.Forms.GroupBox
        Me.lblStatus2 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.lblModel = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.lblSN = New System.Windows.Forms.Label
        Me.panSplash = New System.Windows.Forms.Panel
        Me.lblWelcome = New System.Windows.Forms.Label
        Me.lblcpyrt = New System.Windows.Forms.Label
        Me.tlpProgram = New System.Windows.Forms.TableLayoutPanel
        Me.cmdProgCfg = New System.Windows.Forms.Button
        Me.cmdProgRadio = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdTX_RX = New System.Windows.Forms.Button
        Me.cmdMonitor = New System.Windows.Forms.Button
        Me.cmdCommitROM = New System.Windows.Forms.Button
        Me.cmdClone = New System.Windows.Forms.Button
        Me.cmdReadRadio = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.flpMain = New System.Windows.Forms.FlowLayoutPanel
        Me.MenuStrip1.SuspendLayout()
        Me.gbterminal.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tpFrequency.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.tlpPower.SuspendLayout()
        Me.gbTXTimeOutTimer.SuspendLayout()
        Me.gbTX_BCLO.SuspendLayout()
        Me.gbCOMNHIPWR.SuspendLayout()
        Me.gbCOMNLOPWR.SuspendLayout()
        Me.gbAudioInput.SuspendLayout()
        Me.gbMicGain.SuspendLayout()
        Me.gbTestPin.SuspendLayout()
        Me.gbRedLed.SuspendLayout()
        Me.gbUartRate.SuspendLayout()
        Me.gbGreenLed.SuspendLayout()
        Me.gbABPinType.SuspendLayout()
        Me.gbMonitorPol.SuspendLayout()
        Me.gbRXDisc.SuspendLayout()
        Me.gbHPF.SuspendLayout()
        Me.gbAudioPA.SuspendLayout()
        Me.tpModem.SuspendLayout()
        Me.pnlModemOldNotUsed.SuspendLayout()
        Me.gbNXDN.SuspendLayout()
        Me.gbsum_NXDN_TX.SuspendLayout()
        Me.tlpsumNXDN_TX.SuspendLayout()
        Me.gbsumNXDN_RX.SuspendLayout()
        Me.tlpsumNXDN_RX.SuspendLayout()
        Me.tlpsumNXDN_SUID.SuspendLayout()
        Me.gbFlowCntl.SuspendLayout()
        Me.gbModemProtocol.SuspendLayout()
        Me.pnlModemTestPatterns.SuspendLayout()
        Me.gbStreaming.SuspendLayout()
        Me.gbRalredorProt.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.tpSummary.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gbStreamingSum.SuspendLayout()
        Me.flpSumProtInfo.SuspendLayout()
        Me.gbProtocol2.SuspendLayout()
        Me.tlpProtocol2.SuspendLayout()
        Me.gbNXDN_SumProt.SuspendLayout()
        Me.tlpSumNXDN.SuspendLayout()
        Me.gbSumPerChVal.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.gbSumRadioID.SuspendLayout()
        Me.tlpSumRadioID.SuspendLayout()
        Me.gbSumProt.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.gbSumGenSet.SuspendLayout()
        Me.tlpSumGenSet.SuspendLayout()
        Me.gbAlignment.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.tlpSumAuxGain.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.tlpSumCarDet.SuspendLayout()
        Me.tpRestoreEE.SuspendLayout()
        Me.tpAlignment.SuspendLayout()
        Me.tcAlign.SuspendLayout()
        Me.tpDevBal.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbRXFreq.SuspendLayout()
        Me.gbTXFreq.SuspendLayout()
        Me.tlpDevBal.SuspendLayout()
        Me.gbRXGain.SuspendLayout()
        Me.gbRXOffset.SuspendLayout()
        Me.gbAAUBE.SuspendLayout()
        Me.gbABALH.SuspendLayout()
        Me.gbADEVH.SuspendLayout()
        Me.gbAALBE.SuspendLayout()
        Me.gbADEVL.SuspendLayout()
        Me.gbABALL.SuspendLayout()
        Me.gbModemProtocol2.SuspendLayout()
        Me.flpModemProtocol2.SuspendLayout()
        Me.flpModemTestPatterns2.SuspendLayout()
        Me.tpPwrTbl.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvPwrPot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRSSI.SuspendLayout()
        Me.tpDebug.SuspendLayout()
        Me.pnlProgAll.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tpAnalog.SuspendLayout()
        Me.gbRXDeEmphasis.SuspendLayout()
        Me.gbTXPreEmphasis.SuspendLayout()
        Me.gbAudPAGN.SuspendLayout()
        Me.gbRXGN.SuspendLayout()
        Me.gbLoSqSet.SuspendLayout()
        Me.gbTXGN.SuspendLayout()
        Me.gbCDLogicLvl.SuspendLayout()
        Me.gbSQEnabled.SuspendLayout()
        Me.gbHiSq.SuspendLayout()
        Me.tpRaidoUsg.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.gbStatus.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panSplash.SuspendLayout()
        Me.tlpProgram.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.flpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowDrop = True
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.RadioToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(774, 24)
        Me.MenuStrip1.TabIndex = 29
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFileToolStripMenuItem, Me.tsmOpen4Disp, Me.SaveFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.mfilePageSetup, Me.mfilePrintPreview, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem2, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenFileToolStripMenuItem
        '
        Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
        Me.OpenFileToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.OpenFileToolStripMenuItem.Text = "&Restore EE from File"
        '
        'tsmOpen4Disp
        '
        Me.tsmOpen4Disp.Name = "tsmOpen4Disp"
        Me.tsmOpen4Disp.Size = New System.Drawing.Size(173, 22)
        Me.tsmOpen4Disp.Text = "Open for Display File"
        Me.tsmOpen4Disp.Visible = False
        '
        'SaveFileToolStripMenuItem
        '
        Me.SaveFileToolStripMenuItem.Name = "SaveFileToolStripMenuItem"
        Me.SaveFileToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.SaveFileToolStripMenuItem.Text = "&Save EE to File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(170, 6)
        '
        'mfilePageSetup
        '
        Me.mfilePageSetup.Name = "mfilePageSetup"
        Me.mfilePageSetup.Size = New System.Drawing.Size(173, 22)
        Me.mfilePageSetup.Text = "Page Setup"
        '
        'mfilePrintPreview
        '
        Me.mfilePrintPreview.Name = "mfilePrintPreview"
        Me.mfilePrintPreview.Size = New System.Drawing.Size(173, 22)
        Me.mfilePrintPreview.Text = "Print Preview"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(170, 6)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.QuitToolStripMenuItem.Text = "&Quit"
        '
        'RadioToolStripMenuItem
        '
        Me.RadioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadRadioToolStripMenuItem, Me.ProgramRadioToolStripMenuItem, Me.ChangePassword, Me.ToolStripMenuItem3, Me.TerminalModeToolStripMenuItem, Me.UpgradeFirmwareToolStripMenuItem, Me.ToolStripSeparator2})
        Me.RadioToolStripMenuItem.Name = "RadioToolStripMenuItem"
        Me.RadioToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.RadioToolStripMenuItem.Text = "&Radio"
        '
        'ReadRadioToolStripMenuItem
        '
        Me.ReadRadioToolStripMenuItem.Name = "ReadRadioToolStripMenuItem"
        Me.ReadRadioToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ReadRadioToolStripMenuItem.Text = "&Read Radio"
        '
        'ProgramRadioToolStripMenuItem
        '
        Me.ProgramRadioToolStripMenuItem.Enabled = False
        Me.ProgramRadioToolStripMenuItem.Name = "ProgramRadioToolStripMenuItem"
        Me.ProgramRadioToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ProgramRadioToolStripMenuItem.Text = "&Program Radio"
        Me.ProgramRadioToolStripMenuItem.Visible = False
        '
        'ChangePassword
        '
        Me.ChangePassword.Name = "ChangePassword"
        Me.ChangePassword.Size = New System.Drawing.Size(162, 22)
        Me.ChangePassword.Text = "Change Password"
        Me.ChangePassword.Visible = False
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 6)
        '
        'TerminalModeToolStripMenuItem
        '
        Me.TerminalModeToolStripMenuItem.Name = "TerminalModeToolStripMenuItem"
        Me.TerminalModeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TerminalModeToolStripMenuItem.Text = "&Terminal Mode"
        '
        'UpgradeFirmwareToolStripMenuItem
        '
        Me.UpgradeFirmwareToolStripMenuItem.Name = "UpgradeFirmwareToolStripMenuItem"
        Me.UpgradeFirmwareToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UpgradeFirmwareToolStripMenuItem.Text = "&Upgrade Firmware"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(159, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadioPersonalityToolStripMenuItem, Me.ProgramIDToolStripMenuItem, Me.SelcallMenuItem, Me.ToolStripMenuItem4, Me.PTuneRadioToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        Me.EditToolStripMenuItem.Visible = False
        '
        'RadioPersonalityToolStripMenuItem
        '
        Me.RadioPersonalityToolStripMenuItem.Enabled = False
        Me.RadioPersonalityToolStripMenuItem.Name = "RadioPersonalityToolStripMenuItem"
        Me.RadioPersonalityToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RadioPersonalityToolStripMenuItem.Text = "&Radio Personality"
        Me.RadioPersonalityToolStripMenuItem.Visible = False
        '
        'ProgramIDToolStripMenuItem
        '
        Me.ProgramIDToolStripMenuItem.Enabled = False
        Me.ProgramIDToolStripMenuItem.Name = "ProgramIDToolStripMenuItem"
        Me.ProgramIDToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ProgramIDToolStripMenuItem.Text = "&Program ID"
        '
        'SelcallMenuItem
        '
        Me.SelcallMenuItem.Enabled = False
        Me.SelcallMenuItem.Name = "SelcallMenuItem"
        Me.SelcallMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelcallMenuItem.Text = "&Selcall  Frequency Table"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(186, 6)
        '
        'PTuneRadioToolStripMenuItem
        '
        Me.PTuneRadioToolStripMenuItem.Enabled = False
        Me.PTuneRadioToolStripMenuItem.Name = "PTuneRadioToolStripMenuItem"
        Me.PTuneRadioToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PTuneRadioToolStripMenuItem.Text = "&Tune Radio"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.ToolStripSeparator1, Me.ViewAboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.HelpToolStripMenuItem.Visible = False
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Enabled = False
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ViewHelpToolStripMenuItem.Text = "&View Help"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(117, 6)
        '
        'ViewAboutToolStripMenuItem
        '
        Me.ViewAboutToolStripMenuItem.Name = "ViewAboutToolStripMenuItem"
        Me.ViewAboutToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ViewAboutToolStripMenuItem.Text = "&About"
        '
        'lblTX_Freq
        '
        Me.lblTX_Freq.AutoSize = True
        Me.lblTX_Freq.Location = New System.Drawing.Point(179, 33)
        Me.lblTX_Freq.Name = "lblTX_Freq"
        Me.lblTX_Freq.Size = New System.Drawing.Size(167, 20)
        Me.lblTX_Freq.TabIndex = 1
        Me.lblTX_Freq.Text = "Transmit Frequency"
        '
        'gbterminal
        '
        Me.gbterminal.Controls.Add(Me.rtbTerminal)
        Me.gbterminal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbterminal.Location = New System.Drawing.Point(3, 462)
        Me.gbterminal.Name = "gbterminal"
        Me.gbterminal.Size = New System.Drawing.Size(765, 453)
        Me.gbterminal.TabIndex = 39
        Me.gbterminal.TabStop = False
        Me.gbterminal.Text = "Terminal"
        '
        'rtbTerminal
        '
        Me.rtbTerminal.DetectUrls = False
        Me.rtbTerminal.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTerminal.HideSelection = False
        Me.rtbTerminal.Location = New System.Drawing.Point(4, 19)
        Me.rtbTerminal.Name = "rtbTerminal"
        Me.rtbTerminal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.rtbTerminal.Size = New System.Drawing.Size(758, 426)
        Me.rtbTerminal.TabIndex = 38
        Me.rtbTerminal.Text = ""
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpFrequency)
        Me.tcMain.Controls.Add(Me.tpGeneral)
        Me.tcMain.Controls.Add(Me.tpModem)
        Me.tcMain.Controls.Add(Me.tpSummary)
        Me.tcMain.Controls.Add(Me.tpRestoreEE)
        Me.tcMain.Controls.Add(Me.tpAlignment)
        Me.tcMain.Controls.Add(Me.tpDebug)
        Me.tcMain.Controls.Add(Me.tpAnalog)
        Me.tcMain.Controls.Add(Me.tpRaidoUsg)
        Me.tcMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcMain.Location = New System.Drawing.Point(3, 3)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(766, 453)
        Me.tcMain.TabIndex = 53
        '
        'tpFrequency
        '
        Me.tpFrequency.BackColor = System.Drawing.SystemColors.Control
        Me.tpFrequency.Controls.Add(Me.lblFrCh2a)
        Me.tpFrequency.Controls.Add(Me.lblFrCh1a)
        Me.tpFrequency.Controls.Add(Me.Label4)
        Me.tpFrequency.Controls.Add(Me.Label1)
        Me.tpFrequency.Controls.Add(Me.lblTX_Freq)
        Me.tpFrequency.Controls.Add(Me.rtbRXFreq_2)
        Me.tpFrequency.Controls.Add(Me.rtbRXFreq_1)
        Me.tpFrequency.Controls.Add(Me.rtbTXFreq_2)
        Me.tpFrequency.Controls.Add(Me.rtbTXFreq_1)
        Me.tpFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpFrequency.Location = New System.Drawing.Point(4, 24)
        Me.tpFrequency.Name = "tpFrequency"
        Me.tpFrequency.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFrequency.Size = New System.Drawing.Size(758, 425)
        Me.tpFrequency.TabIndex = 0
        Me.tpFrequency.Text = "Frequency"
        '
        'lblFrCh2a
        '
        Me.lblFrCh2a.AutoSize = True
        Me.lblFrCh2a.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrCh2a.Location = New System.Drawing.Point(121, 110)
        Me.lblFrCh2a.Name = "lblFrCh2a"
        Me.lblFrCh2a.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblFrCh2a.Size = New System.Drawing.Size(20, 22)
        Me.lblFrCh2a.TabIndex = 99
        Me.lblFrCh2a.Text = "B"
        '
        'lblFrCh1a
        '
        Me.lblFrCh1a.AutoSize = True
        Me.lblFrCh1a.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrCh1a.Location = New System.Drawing.Point(121, 78)
        Me.lblFrCh1a.Name = "lblFrCh1a"
        Me.lblFrCh1a.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblFrCh1a.Size = New System.Drawing.Size(20, 22)
        Me.lblFrCh1a.TabIndex = 98
        Me.lblFrCh1a.Text = "A"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(89, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(72, 22)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = " Channel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(406, 33)
        Me.Label1.Name = "Label1"
        InitializeGeneralTab()
        InitializeModemTab()
        InitializeSummaryTab()
        InitializeAlignmentTab()
        InitializePowerTableDebugTabs()
        InitializeAnalogUsageTabs()
        InitializeMainButtons()
    End Sub

End Class
