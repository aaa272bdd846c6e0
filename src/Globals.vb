''' <summary>
''' Module members are implicitly Shared: one copy per process, visible to every form without
''' qualification.
''' </summary>
Module Globals


#Region "GUI/Form Params"

    Public Splash As Boolean = True
    Public startup As Boolean = True
    Public ChangesMade As Integer = 0

    'used for calibration polling
    Public outBufCtr As Integer

    'used to display rx buffer
    Public MyFileName As String
    Public Echo As String
    Public Echo2 As String

    'Create File Dialog Box Object
    Public OpenFileDialog1 As New OpenFileDialog
    Public Open_FW_FileDialog As New OpenFileDialog
    Public SaveFileDialog1 As New SaveFileDialog

    ''' <summary>
    ''' The separator is concatenated rather than added by Path.Combine, and nothing here creates
    ''' the folder.
    ''' </summary>
    Public MyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\IXVIRIO_SELLAFEN_SEAR"
#End Region

#Region "Flags"

    'Boolean Flags for window operation
    Public comavail As Boolean
    Public CurrComPort As Integer
    Public CurrFingerCode As String
    Public ComSpeed As Integer
    Public Reading As Boolean
    Public ProgBar1Num As Integer
    Public PwrTblFreqIndex As Int16
    Public PwrTblPwrLvlIndex As Int16
    Public LastFreq As Int16
    Public LastPower As Int16
    Public tcAlignIndex As Int16
    Public BootInProcess As Boolean = False
    Public HighPower As Boolean = False
    Public Init As Boolean = False
    Public SaveDataErrorCheck As String = ""
    Public SP As Int16 = 0
    Public TempRamChan As Byte = 0

    Enum FlowCntlModes As Byte
        MODE_FC_NONE = 0
        MODE_CTS_RTS = 1
        MODE_XON_XOFF = 2
        'lsb's for newer mem formats
        Old_MODE_CTS_RTS = 255
        Old_MODE_XON_XOFF = 0
        Old_MODE_FC_NONE = 1
    End Enum

    Enum ModeProtocols As Byte
        MODE_LOWLATPRO = 0
        MODE_VSP = 1
        MODE_BER = 2
        MODE_RALREDOR_2_00 = 3
        MODE_TX_PACKET_GEN = 4
        MODE_SQUARE_GEN = 5
        MODE_TX_CARRIER = 6
        MODE_voice_ptt = 7
        MODE_low_latency_test = 8
        MODE_vsp_test = 9
        MODE_ralredor_v2_test = 10
        MODE_NXDN = 11
        MODE_1200Hz = 12
        MODE_2400Hz = 13
        'old modes for older memory struct
        Old_MODE_RALREDOR_2_00 = 2
        Old_MODE_RX_BER = &H80   ' Mode for RX BER test
        Old_MODE_TX_BER = &H81   ' Mode for TX BER test
        Old_MODE_NORMAL_SYNC = &H82
        Old_MODE_FAST_SYNC_3 = &H83
        Old_MODE_TX_CARRIER = &H84
        Old_MODE_TONE_GEN = &HA0
    End Enum

    Enum Modem_Baud_Rate As Byte
        BR_38400 = 0
        BR_19200 = 1
        BR_9600 = 2
        BR_4800 = 3
        BR_2400 = 4
        'lsb's for newer mem formats
        Old_BR_19200 = 255
        Old_BR_9600 = 0
        Old_BR_4800 = 1
        Old_BR_2400 = 2
    End Enum

#End Region

#Region "Radio Config Choices"
    ' standard radio configuration
    Public VHFmodel As Boolean
    Public FileName As String
    Public ChanIndex As Integer
    Public OldValue As String
    Public AdjRXFreq As Boolean
    Public FreqToolTipText As String
    Public CustModBAL As Byte
    Public CustDev As Byte

    Public LastChannel As Integer
    Public CD_CAL_LOW As Single
    Public CD_CAL_HI As Single
    Public EEString As String
    Public address As Integer
    Public EndofSRecord As Integer
    Public EndofPLRecord As Integer
    Public AudioModel As Boolean = False

    Public debugEn As Boolean = False
    Public AlignEn As Boolean = True
    Public debugBoot As Boolean = False
    Public UsageEn As Boolean = False
    Public NXDNmodel As Boolean = True
    Public ReadFileOnly As Boolean = False

    Public fwrev As Single
    ''' <summary>
    ''' A Byte, while the model constants are Integer; every constant, the largest being 32, fits.
    ''' </summary>
    Public RadioType As Byte
    Public Const SST454 As Integer = 1
    Public Const RTX454 As Integer = 2
    Public Const JMX444 As Integer = 3
    Public Const JMX141 As Integer = 4
    Public Const SST444 As Integer = 5
    Public Const SST444D As Integer = 6
    Public Const JMX141D As Integer = 7
    Public Const PBS446D As Integer = 9
    Public Const JMX141X As Integer = 14
    Public Const SST444X As Integer = 15
    Public Const PBS446X As Integer = 16
    Public Const RQX456 As Integer = 18
    Public Const RQX457 As Integer = 20
    Public Const RQT151_451 As Integer = 32
    Public Const SZ_MODEM_DATA_STRUCT As Integer = 760
    Public Const SZ_CHANNEL_STRUCT As Integer = 80
    Public MemMapId As Integer
    Public ModelName As String
    Public ModelDescription As String
    Public Model As String
#End Region

#Region "Read/Write Data"

    ' SourceRadio is what was read from the radio.
    ' DestRadio is what was changed on GUI and its configuration is written out.
    ' SourceRadio2 is used to temporarily save the source radio.
    Public IniData As Structures.IniDataStructure 'Declare IniData
    Public TempIniData As Structures.IniDataStructure
    Public SourceRadio As Structures.RadioDataStructure
    Public DestRadio As Structures.Radio2DataStructure
    Public SourceRadio2 As Structures.Radio2DataStructure
    Public P_Data As Structures.Print_Data

    ' used to search file to find class break
    ' result indicates how far to read into file for correct class break
    Public SearchResult As Integer

    Public full_restore As Boolean

    Public Restore As Boolean

    Public iniCfg1 As Byte
    Public iniCfg2 As Byte

    'Check for duplicate channels
    Public CompLocation As String
#End Region

#Region "Radio Config Registers"
    'the follow registers are the read/write registers to the Mesaure and Mics chips.
    'the EEprom contains the factory Align data and should never be altered
    'once set at the factory

#Region "RAM Registers"
    ''' <summary>
    ''' Constants ending in vbCr are complete commands; the others are prefixes that still need
    ''' their argument and a terminator from the caller.
    ''' </summary>
    Public Const cmd_Reset As String = "*00" & vbCr
    Public Const cmd_En_Ram As String = "*01" & vbCr
    Public Const cmd_Wrt_RAM_wRst As String = "*02" 'Then passes data packets
    Public Const cmd_Update_EE As String = "*04" & vbCr
    Public Const cmd_Rd_RAM As String = "*05" 'Then sends address
    Public Const cmd_Rd_Firm As String = "*06" & vbCr
    Public Const cmd_Rd_Model As String = "*07" & vbCr
    Public Const cmd_Dmp_EE_Term As String = "*08" & vbCr
    Public Const cmd_Wrt_Freq As String = "*09" 'Then passes two bytes that are converted into a frequency
    Public Const cmd_Aux_Out_Lvl As String = "*10" 'Then passes the level
    Public Const cmd_CD_On As String = "*11" 'Aux input line
    Public Const cmd_CD_Off As String = "*12" 'Aux input line
    Public Const cmd_KEY_PTT As String = "*13" & vbCr
    Public Const cmd_UN_KEY_PTT As String = "*14" & vbCr
    Public Const cmd_Aux_In_Lvl As String = "*15" 'Then passes the level
    ''' <summary>
    ''' Both trim commands are number 16, with the sign giving the direction; neither ends in vbCr.
    ''' </summary>
    Public Const cmd_Pos_Freq_Trm As String = "*16+"
    Public Const cmd_Neg_Freq_Trm As String = "*16-"
    Public Const cmd_Hi_Power As String = "*17" 'Set high power via the power detector
    Public Const cmd_Lo_Power As String = "*18" 'Set low power via the power detector
    Public Const cmd_Bal As String = "*19" 'Set BAL via passed value
    Public Const cmd_Dev As String = "*20" 'Set DEV via passed value
    Public Const cmd_En_Tmp_Ram As String = "*21" & vbCr 'Should be sent once, before writes interdeminatly
    Public Const cmd_Algn_BAL_Lo As String = "*24"
    Public Const cmd_Algn_BAL_Hi As String = "*26"
    Public Const cmd_Algn_Dev_Lo As String = "*27"
    Public Const cmd_Algn_Dev_Hi As String = "*29"
    Public Const cmd_Set_Red_LED As String = "*41"
    Public Const cmd_Set_Grn_LED As String = "*42"
    Public Const cmd_CD_Hi_Cal_Pnt As String = "*44" 'Carrier detect hi point
    Public Const cmd_CD_Lo_Cal_Pnt As String = "*45" 'Carrier detect low point
    Public Const cmd_Set_Pwr_Pot As String = "*46" 'Then passes two bytes, see TcPwr_Set in Tx_Dac.asm
    Public Const cmd_Wrt_RAM_woRst As String = "*47" 'Then passes data packets
    ''' <summary>
    ''' The digit after *48 selects normal (0) or open (1) squelch, and vbCr is already included.
    ''' </summary>
    Public Const cmd_Set_Norm_SQ As String = "*480" & vbCr
    Public Const cmd_Set_Open_SQ As String = "*481" & vbCr
    Public Const cmd_Set_Freq_Idx As String = "*60" 'Then passes a index value
    Public Const cmd_Set_Pwr_Idx As String = "*61" 'Then passes a index value
    Public Const cmd_Set_Pwr_Freq As String = "*64" 'Then passes a freq index see PICTXchanList in Tx_Dac.asm
    Public Const cmd_Set_Pwr_Ary_Val As String = "*65" 'Then passes 5 values
    Public Const cmd_Wr_Pwr_Val As String = "*68" 'Should be passed after cmd_Set_Pwr_Ary_Val, in other words after the 5 data values above
    Public Const cmd_Bootloader As String = "*77" & vbCr
    Public Const cmd_Dmp_RadioUsage As String = "*89" & vbCr
    Public Const cmd_Radio_Status As String = "*96" & vbCr


    'Locations in pic chip eeprom

    Public Const StROMFlags As Integer = &H0 : Public EEFlag1_0 As Byte
    Public Const StROMFlags1 As Integer = &H2 : Public EEFlag1_1 As Byte

    Public RNET_Enabled As Boolean
    Public CTSPol As Boolean
    Public RXDef_En As Boolean
    Public Audio_PA_En As Boolean

    Public TX_PreEmph_En As Boolean
    Public RX_SQ_En As Boolean
    Public BCLO_En As Boolean
    Public CarDetPolOut As Boolean
    Public PTT_Pol As Boolean
    Public TX_Aud_In_Mute_En As Boolean
    Public RX_Aud_Out_Mute_En As Boolean
    Public SyncMethod As Boolean
    Public AckAftTX As Boolean

    Public TestPinMode As Byte



#Region "Led Ctrl Variables"
    ''' <summary>
    ''' Two bytes apart, matching the UInt16 variables below.
    ''' </summary>
    Public Const ROMRedLedCntl As Integer = &H4
    Public Const ROMGreenLedCntl As Integer = &H6
    Public RedLedCntl As UInt16
    Public GreenLedCntl As UInt16
#End Region


#End Region
#End Region

#Region "Timers and counts"
    'TX time out timer count location
    Public Const EETXTOUT As Integer = &H16
    Public TX_TimeOut As UInt16 'TX time out timer count

    'These values are obtained from the EE memory and store the since factory 
    'routine times.
    Public RadioOnTime As String
    Public Total_TX_Time As String
    Public NumofPTTs As String
    Public MaxTemp As String
    Public MinTemp As String
    Public TimeOver75 As String
    Public TimeOverFBTemp As String
    Public TOT_Act As String
    Public RXSynthOOL As String
    Public TXSynthOOL As String
    Public TimesTurnOn As String
    Public TimesTurnOff As String

#End Region

#Region "EE Map Offsets"
    'ROM addresses
    Public Const EEFREQLOW As Integer = &H18
    Public Const EEFREQHI As Integer = &H1C
    ''' <summary>
    ''' These offsets are four-digit hex text, not Integer, so they need Convert.ToInt32(value, 16)
    ''' before any arithmetic with the Integer offsets.
    ''' </summary>
    Public Const EEModelBand As String = "004E"
    Public Const EEModelSubBand As String = "004F"
    Public Const EEModelConn As String = "0050"
    Public Const EEModelChBw As String = "0051"
    Public Const EEModelMaxPwr_Reg As String = "0052"
    Public Const EEModelReg As String = "0053"


#End Region

#Region "EE MAP"

    ''' <summary>
    ''' Three bytes apart; the newer layout keeps the same fields at AFREQ1_ to AFREQ3_.
    ''' </summary>
    Public Const AFREQ1 As Integer = &H2C 'Align Data
    Public Const AFREQ2 As Integer = &H2F 'Align Data
    Public Const AFREQ3 As Integer = &H32 'Align Data

#Region "new address definitions for format after IO reorg"

#Region "flags"

    ''' <summary>
    ''' The newer-layout flags are single bytes at &amp;H0, &amp;H1 and &amp;H2, whereas the older
    ''' StROMFlags pair sits at &amp;H0 and &amp;H2.
    ''' </summary>
    Public Const EEFLAG1 As Integer = &H0
    Public Const EEFLAG2 As Integer = &H1
    Public Const EEFLAG3 As Integer = &H2
    Public Const EEFLAG5 As Integer = &H11

#End Region

#Region "Aign Data"

    ''' <summary>
    ''' Also three bytes apart: &amp;H13, &amp;H16, &amp;H19, then EE_ABAL_ at &amp;H1C and EE_ADEV_
    ''' at &amp;H1F.
    ''' </summary>
    Public Const AFREQ1_ As Integer = &H13
    Public Const AFREQ2_ As Integer = &H16
    Public Const AFREQ3_ As Integer = &H19
    Public Const EE_ABAL_ As Integer = &H1C
    Public Const EE_ADEV_ As Integer = &H1F

#End Region

    Public Const SNUM As Integer = &H27
    ''' <summary>
    ''' TxFreqArray and RxFreqArray each span 72 bytes (&amp;H56 to &amp;H9E, &amp;H9E to &amp;HE6);
    ''' the tables from &amp;HE6 on are 8 bytes apart, except EE_Deviation_ and EETXTOUTArray, which
    ''' span 16.
    ''' </summary>
    Public Const TxFreqArray As Integer = &H56
    Public Const RxFreqArray As Integer = &H9E
    Public Const EE_TXFrequencyTrim_ As Integer = &HE6
    Public Const EE_RXFrequencyTrim_ As Integer = &HEE
    Public Const EE_ModBalTrim_ As Integer = &HF6
    Public Const EE_Deviation_ As Integer = &HFE
    Public Const EE_TXGain As Integer = &H10E
    Public Const EE_RXGain As Integer = &H116
    Public Const EE_AudioPAGain As Integer = &H11E
    Public Const EE_HiPower As Integer = &H126
    Public Const EE_LowPower As Integer = &H12E
    Public Const EE_LowSqSet As Integer = &H136
    Public Const EE_UpSqSet As Integer = &H13E
    Public Const EETXTOUTArray As Integer = &H146
    Public Const EEMODE1 As Integer = &H156
    Public Const EEMODE3 As Integer = &H15A
    Public Const EEMODE5 As Integer = &H15C
    Public Const EETIMOUT1 As Integer = &H15D
    Public Const RP_SYSTEM_ID As Integer = &H15E
    Public Const RP_GROUP_ID As Integer = &H15F
    Public Const RP_UNIT_ID As Integer = &H160
    Public Const RP_SUBUNIT_ID As Integer = &H161
    Public Const RP_DD_SYSTEM_ID As Integer = &H164
    Public Const RP_DD_GROUP_ID As Integer = &H165
    Public Const RP_DD_UNIT_ID As Integer = &H166
    Public Const RP_DD_SUBUNIT_ID As Integer = &H167
    Public Const DCARRIER As Integer = &H170
    Public Const RP_RETRY_LIMIT As Integer = &H175
    Public Const RP_MODE As Integer = &H177
    Public Const RP_TIMOUT As Integer = &H178
    Public Const RP_SYSTEM_MASK As Integer = &H179
    Public Const RP_GROUP_MASK As Integer = &H17A
    Public Const RP_UNIT_MASK As Integer = &H17B
    Public Const RP_SUBUNIT_MASK As Integer = &H17C
    Public Const BAUD_RATE As Integer = &H17D

#End Region
#End Region

#Region "EEProm Alignment Data"
    Public Const EE_ABAL As Integer = &H36
    Public Const EE_ABAH As Integer = &H3A
    Public Const EE_ADEVL As Integer = &H3C
    Public Const EE_ADEVH As Integer = &H40
#End Region

#Region "Radio Mem Map offsets current"


    Public Const EEChanStart As Integer = &H88

    'map on struct ChannelRF RAM variables
    Public Const EE_TXFreqTrimOffset As Integer = &H30
    Public Const EE_RXFreqTrimOffset As Integer = &H32
    Public Const EE_ModBalOffset As Integer = &H34
    Public Const EE_DeviationOffset As Integer = &H36

    Public Const EE_AuxInGainOffset As Integer = &H38
    Public Const EE_AuxOutGainOffset As Integer = &H3C
    Public Const EE_AfPaGainOffset As Integer = &H40

    'power tables for auto configure SEAR
    Public Const EE_PowLowOffset As Integer = &H42
    Public Const EE_PowHiOffset As Integer = &H44
    Public Const EE_PowILowOffset As Integer = &H46
    Public Const EE_PowIHiOffset As Integer = &H48

    Public Const EE_CarDetOffOffset As Integer = &H4C
    ''' <summary>
    ''' Off (&amp;H4C) is listed before On (&amp;H4A); go by the values, not the line order.
    ''' </summary>
    Public Const EE_CarDetOnOffset As Integer = &H4A
    ''' <summary>
    ''' At &amp;H4E = 78 this is the highest channel offset, two bytes below SZ_CHANNEL_STRUCT (80),
    ''' so a new field past it needs the struct size changed as well.
    ''' </summary>
    Public Const EE_ChanBandWidthOffset As Integer = &H4E

#End Region

#Region "program ram locations"

#Region "password and temps"
    Public LastPW As String
    Public StoredPW As String
    '--------------------------------------------
    '       Radio program Access Password
    '      (last char is &HFF but ignored)
    '--------------------------------------------
    Public Const Ram_Password As Integer = &H128
    Public Const BD_PW As String = "PASSWORD_PLACEHOLDER"
    Public Password As String

    Public Const EE_PwrTblPwrLvl As Integer = &H21A   ' level in hex times 2, need to multiply by two and convert o int.
    Public EEModelNum(6) As Byte
    Public Const EE_PwrTblPot As Integer = &H234 'pointer to the power table pot values
    Public Const EE_PwrTblFreq As Integer = &H278 'pointer to the power table frequencies

    Public Const Ram_COMNLOPWR As Integer = &H28C
    Public Const Ram_COMNHIPWR As Integer = &H28E
    ''' <summary>
    ''' The two points are 4 bytes apart, the size of the Single globals CD_CAL_LOW and CD_CAL_HI.
    ''' </summary>
    Public Const Ram_CD_CAL_LOW As Integer = &H2B0
    Public Const Ram_CD_CAL_HI As Integer = &H2B4

#End Region

#Region "RAM Reg Values"

    ''' <summary>
    ''' All RAM locations here end at Ram_DestID &amp;H2F4, below SZ_MODEM_DATA_STRUCT = 760 =
    ''' &amp;H2F8.
    ''' </summary>
    Public Const Ram_protocol As Integer = &H2BC
    'ModBaud  '00 01 02 03   = 38400,19200, 9600, 4800
    Public Const Ram_modem_baud_rate As Integer = &H2BD
    Public Const Ram_pgmr_baud_rate As Integer = &H2BE
    Public Const Ram_ota_baud_rate As Integer = &H2BF

    Public Const Ram_packet_total_size As Integer = &H2C0
    ' --------------------------------------
    ' Data Packet Interpretation Locations
    ' --------------------------------------
    Public Const Ram_preamble_size As Integer = &H2C1
    ''' <summary>
    ''' FSW occupies &amp;H2C2 to &amp;H2C7, six bytes, ahead of Ram_n_FSW_sym.
    ''' </summary>
    Public Const Ram_FSW As Integer = &H2C2
    Public Const Ram_n_FSW_sym As Integer = &H2C8
    Public Const Ram_n_err_tol As Integer = &H2C9
    Public Const Ram_preamble_pattern As Integer = &H2CA
    Public Const Ram_tail_size As Integer = &H2CB
    Public Const Ram_tail_pattern As Integer = &H2CC
    Public Const Ram_Flow_Control As Integer = &H2CD
    Public Const Ram_Data_RX_gain As Integer = &H2CE
    Public Const Ram_Data_RX_offset As Integer = &H2CF

    ' --------------------------------------
    ' Data Proto Location for next radios
    ' --------------------------------------
    Public Const Ram_RP_SYSTEM_ID As Integer = &H2D0
    Public Const Ram_RP_GROUP_ID As Integer = &H2D1
    Public Const Ram_RP_UNIT_ID As Integer = &H2D2
    Public Const Ram_RP_SUBUNIT_ID As Integer = &H2D3
    Public Const Ram_RP_DD_SYSTEM_ID As Integer = &H2D6
    Public Const Ram_RP_DD_GROUP_ID As Integer = &H2D7
    Public Const Ram_RP_DD_UNIT_ID As Integer = &H2D8
    Public Const Ram_RP_DD_SUBUNIT_ID As Integer = &H2D9
    '   2DA -> 2E1 Radio  reserved
    Public Const Ram_RP_SYSTEM_MASK As Integer = &H2E2
    Public Const Ram_RP_GROUP_MASK As Integer = &H2E3
    Public Const Ram_RP_UNIT_MASK As Integer = &H2E4
    Public Const Ram_RP_SUBUNET_MASK As Integer = &H2E5
    Public Const Ram_RP_ProtocolCfg As Integer = &H2E6
    Public Const Ram_RP_MsgRtyLim As Integer = &H2E8
    ''' <summary>
    ''' At &amp;H2E7 this lies between ProtocolCfg (&amp;H2E6) and MsgRtyLim (&amp;H2E8), although
    ''' it is listed after both.
    ''' </summary>
    Public Const Ram_RP_TimeOutTime As Integer = &H2E7
    Public Const Ram_RP_DeadCarBefrSymSync As Integer = &H2E9
    Public Const Ram_RP_PartPacketTimeOut As Integer = &H2EA
    Public Const Ram_PreAmbleLength As Integer = &H2EB
    Public Const Ram_SUID As Integer = &H2EC
    Public Const Ram_SQ_CallType As Integer = &H2EE
    Public Const Ram_RXRAN As Integer = &H2EF
    Public Const Ram_TXRAN As Integer = &H2F0
    Public Const Ram_DataTXDelayTime As Integer = &H2F1
    Public Const DataTXDelayTimeConst As Single = 23.4
    Public Const Ram_RXGroupVoice As Integer = &H2F2
    Public Const Ram_DestID As Integer = &H2F4
    'Own ID comes from Ram_RP_SUBUNIT_ID

#End Region

#End Region

#Region "Character sets and tab constants"
    ''' <summary>
    ''' Unlike IDstr, this has no "0".
    ''' </summary>
    Public Const Tonestr As String = "123456789"
    Public Const IDstr As String = "0123456789"
    Public Const IDstr2 As String = "0123456789."
    Public Const IDstr3 As String = "0123456789-"
    Public Const IDstr4 As String = "0123456789.-"
    ''' <summary>
    ''' Uppercase only; a digit's zero-based position equals its value, e.g. IndexOf("C") = 12,
    ''' while lowercase gives -1.
    ''' </summary>
    Public Const HEXstr As String = "0123456789ABCDEF"

    ''' <summary>
    ''' TX = -1 and RX = 0 equal CInt(True) and CInt(False), so a Boolean converted to Integer maps
    ''' straight onto them.
    ''' </summary>
    Public Const TX As Integer = -1
    Public Const RX As Integer = 0
    Public Const UHF_BAND As Integer = 1
    Public Const VHF_BAND As Integer = 0
    Public Const NTABS As Integer = 14
    Public Const NTABS2 As Integer = 32
    Public Const NTABS3 As Integer = 25
    Public Const NTABS4 As Integer = 36
#End Region

#Region "frequency range 1 event"
    Public AFreqHigh As Int64
    Public AFreqLow As Int64
    Public AFreqMid As Int64

    ''' <summary>
    ''' 9 rows (0 to 8) by 3 columns (0 to 2).
    ''' </summary>
    Public FreqCh(8, 2) As Int64

#End Region
#Region "power plateau  values"
    ''' <summary>
    ''' 14 levels (0 to 13) and 6 frequencies (0 to 5); PwrTblPot(5, 13) is sized to match both, so
    ''' resizing one means resizing the others.
    ''' </summary>
    Public PwrTblPwrLvl(13) As Double
    Public PwrTblFreq(5) As String
    Public PwrTblPot(5, 13) As Integer
#End Region

    ' Dimension radio filename Hex data array and built in array
    Public inBuf(END_OF_DATA) As Byte
    Public outBuf(END_OF_DATA) As Byte
    ''' <summary>
    ''' 45001 rows (0 to 45000) of 4 bytes (0 to 3).
    ''' </summary>
    Public Srec_image(45000, 3) As Byte
    Public JMX141QcTbl(52) As Byte
    Public AvComPorts(256) As String

    Public Const Wide As Integer = 0   'Filter Constants
    Public Const Narrow As Integer = 1

    ''' <summary>
    ''' 0000 is plain decimal zero; leading zeros do not make it octal or hex.
    ''' </summary>
    Public Const START_OF_DATA As Integer = 0000
    Public Const END_OF_DATA As Integer = 6144

End Module
