' Talks to a radio over frmMain.SerialPort1 using text commands that start with "*" and end in a
' carriage return. It converts between the radio's memory image, held in the byte arrays inBuf and
' outBuf, and the settings kept in RadioData, currAlignmentData and module-level variables. A
' session runs TestSerialPort or SetSerialPort, then ListenForModel, then ListenForAllData and
' InBuftoRadioData; saving runs RadioDataToOutbuf, which lays edits over a copy of inBuf. SendCmd
' and SendChar leave each reply in the shared Echo string, which callers parse right away. While
' CtsHolding is True the radio is treated as not ready, and PingRadio is tried first.
Option Strict Off
Option Explicit On
Imports System.Threading.Thread
Module Comm
    ''' <summary>
    ''' Decodes inBuf into RadioData, currAlignmentData and module-level flags, reading at the EE_,
    ''' Ram_ and ROM offsets. Multi-byte numbers are little-endian: the lower address holds the low
    ''' byte. Both error labels resume at the next statement, so an unreadable field is skipped and
    ''' the other fields still load. The function returns True in every case.
    ''' </summary>
    Public Function InBuftoRadioData(ByRef RadioData As t_Radio, ByRef inbuf() As Byte) As Boolean
        On Error GoTo L1
        Dim i, Ch As Integer
        InBuftoRadioData = True
        ' The raw byte is kept in EEFlag1_0 and RadioDataToOutbuf writes it back whole. Bits that
        ' are not decoded here therefore go back to the radio unchanged on save.
        EEFlag1_0 = inbuf(0)
        RNET_Enabled = IIf((EEFlag1_0 And &H1) <> 0, True, False)
        CTSPol = IIf((EEFlag1_0 And &H8) <> 0, True, False)
        RXDef_En = IIf((EEFlag1_0 And &H10) <> 0, True, False)

        ' In byte 1, BCLO_En and the two mute flags are inverted: each is True when its bit is
        ' clear. Example: &H44 sets bits 2 and 6, giving BCLO_En False, TX_Aud_In_Mute_En False,
        ' RX_Aud_Out_Mute_En True and TX_PreEmph_En False.
        EEFlag1_1 = inbuf(1)
        TX_PreEmph_En = IIf((EEFlag1_1 And &H1) <> 0, True, False)
        RX_SQ_En = IIf((EEFlag1_1 And &H2) <> 0, True, False)
        BCLO_En = IIf((EEFlag1_1 And &H4) <> 0, False, True)
        CarDetPolOut = IIf((EEFlag1_1 And &H8) <> 0, True, False)
        PTT_Pol = IIf((EEFlag1_1 And &H10) <> 0, True, False)
        TX_Aud_In_Mute_En = IIf((EEFlag1_1 And &H40) <> 0, False, True)
        RX_Aud_Out_Mute_En = IIf((EEFlag1_1 And &H80) <> 0, False, True)
        ' A two-byte value is the byte at offset+1 times 256 plus the byte at the offset. For
        ' example, bytes &H34,&H12 give &H1234, which is 4660.
        RedLedCntl = inbuf(ROMRedLedCntl + 1) * 256 + inbuf(ROMRedLedCntl)
        GreenLedCntl = inbuf(ROMGreenLedCntl + 1) * 256 + inbuf(ROMGreenLedCntl)
        TX_TimeOut = inbuf(EETXTOUT + 1) * 256 + inbuf(EETXTOUT)
        On Error GoTo L0
        ' Four bytes are combined, lowest address least significant, and stored as a decimal
        ' string. Because 256 ^ n yields a Double, the sum cannot overflow Integer. Example:
        ' &H40,&H42,&H0F,&H00 gives "1000000".
        RadioData.ReadOnlys.FREQLOWLIM = CStr(inbuf(EEFREQLOW + 3) * 256 ^ 3 + inbuf(EEFREQLOW + 2) * 256 ^ 2 + inbuf(EEFREQLOW + 1) * 256 + inbuf(EEFREQLOW))
        RadioData.ReadOnlys.FREQHILIM = CStr(inbuf(EEFREQHI + 3) * 256 ^ 3 + inbuf(EEFREQHI + 2) * 256 ^ 2 + inbuf(EEFREQHI + 1) * 256 + inbuf(EEFREQHI))
        ' Three bytes starting at AFREQ1 are taken as character codes and joined into text; AFREQ3
        ' feeds RADFRQH the same way.
        AFreqLow = Chr(inbuf(AFREQ1)) & Chr(inbuf(AFREQ1 + 1)) & Chr(inbuf(AFREQ1 + 2))
        If Mid(AFreqLow, 4) = "" Then
            RadioData.ReadOnlys.RADFRQL = Mid(AFreqLow, 1, 3)
        Else
            RadioData.ReadOnlys.RADFRQL = Mid(AFreqLow, 1, 3) & "." & Mid(AFreqLow, 4)
        End If
        AFreqHigh = Chr(inbuf(AFREQ3)) & Chr(inbuf(AFREQ3 + 1)) & Chr(inbuf(AFREQ3 + 2))
        If Mid(AFreqHigh, 4) = "" Then
            RadioData.ReadOnlys.RADFRQH = Mid(AFreqHigh, 1, 3)
        Else
            RadioData.ReadOnlys.RADFRQH = Mid(AFreqHigh, 1, 3) & "." & Mid(AFreqHigh, 4)
        End If

        On Error GoTo L1
        ' The alignment words use the same low-byte-first layout and are written back in section 4
        ' of RadioDataToOutbuf.
        currAlignmentData.ABALL = inbuf(EE_ABAL + 1) * 256 + inbuf(EE_ABAL)
        currAlignmentData.ABALH = inbuf(EE_ABAH + 1) * 256 + inbuf(EE_ABAH)
        currAlignmentData.ADEVL = inbuf(EE_ADEVL + 1) * 256 + inbuf(EE_ADEVL)
        currAlignmentData.ADEVH = inbuf(EE_ADEVH + 1) * 256 + inbuf(EE_ADEVH)
        ' The serial number text is four bytes, each formatted by formattedHex at width 2, in the
        ' order 85, 84, 87, 86. The two bytes of each pair therefore appear swapped relative to
        ' their addresses.
        RadioData.ReadOnlys.SERIALN = TuningComm.formattedHex(inbuf(85), 2)
        RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & TuningComm.formattedHex(inbuf(84), 2)
        RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & TuningComm.formattedHex(inbuf(87), 2)
        RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & TuningComm.formattedHex(inbuf(86), 2)

        'Configure per channel values
        Dim index As Integer
        ' Each of the two channels has a block of SZ_CHANNEL_STRUCT bytes starting at EEChanStart,
        ' so channel 1 starts SZ_CHANNEL_STRUCT bytes after channel 0. Bytes 0-8 and 9-17 of a
        ' block hold the TX and RX frequencies as nine character codes, the form FreqSetting
        ' writes. The trim, gain and power fields follow at the EE_*Offset positions.
        Dim ChanBase As Integer = EEChanStart
        Dim Ch2 As Integer
        For Ch = 0 To 1
            index = (Ch * SZ_CHANNEL_STRUCT) + ChanBase
            For Ch2 = 0 To 8      'TX Frequency
                RadioData.ChanStruct(Ch, Ch2) = inbuf(index + Ch2)
            Next

            For Ch2 = 9 To 17    'RX Frequency
                RadioData.ChanStruct(Ch, Ch2) = inbuf(index + Ch2)
            Next
            currAlignmentData.TX_FR_REF(Ch, 0) = inbuf(index + EE_TXFreqTrimOffset)
            currAlignmentData.TX_FR_REF(Ch, 1) = inbuf(index + EE_TXFreqTrimOffset + 1)

            currAlignmentData.RX_FR_REF(Ch, 0) = inbuf(index + EE_RXFreqTrimOffset)
            currAlignmentData.RX_FR_REF(Ch, 1) = inbuf(index + EE_RXFreqTrimOffset + 1)

            currAlignmentData.MODBAL(Ch) = inbuf(index + EE_ModBalOffset)
            currAlignmentData.CustMODBAL(Ch) = inbuf(index + EE_ModBalOffset + 1)
            currAlignmentData.DEVIATION(Ch) = inbuf(index + EE_DeviationOffset)
            currAlignmentData.CustDEV(Ch) = inbuf(index + EE_DeviationOffset + 1)
            currAlignmentData.AuxInGNArray(Ch, 0) = inbuf(index + EE_AuxInGainOffset)
            currAlignmentData.AuxInGNArray(Ch, 1) = inbuf(index + EE_AuxInGainOffset + 1)
            ' Gain elements 2 and 3 come from offsets +3 and +2, crossed over. RadioDataToOutbuf
            ' writes them back with the same crossing, so a read-modify-write keeps each byte at
            ' its own address.
            currAlignmentData.AuxInGNArray(Ch, 2) = inbuf(index + EE_AuxInGainOffset + 3)
            currAlignmentData.AuxInGNArray(Ch, 3) = inbuf(index + EE_AuxInGainOffset + 2)

            currAlignmentData.AuxOutGNArray(Ch, 0) = inbuf(index + EE_AuxOutGainOffset)
            currAlignmentData.AuxOutGNArray(Ch, 1) = inbuf(index + EE_AuxOutGainOffset + 1)
            currAlignmentData.AuxOutGNArray(Ch, 2) = inbuf(index + EE_AuxOutGainOffset + 3)
            currAlignmentData.AuxOutGNArray(Ch, 3) = inbuf(index + EE_AuxOutGainOffset + 2)

            currAlignmentData.PWRL(Ch, 0) = inbuf(index + EE_PowLowOffset)
            currAlignmentData.PWRL(Ch, 1) = inbuf(index + EE_PowLowOffset + 1)

            currAlignmentData.PWRH(Ch, 0) = inbuf(index + EE_PowHiOffset)
            currAlignmentData.PWRH(Ch, 1) = inbuf(index + EE_PowHiOffset + 1)

            currAlignmentData.PowILow(Ch, 0) = inbuf(index + EE_PowILowOffset)
            currAlignmentData.PowILow(Ch, 1) = inbuf(index + EE_PowILowOffset + 1)

            currAlignmentData.PowIHi(Ch, 0) = inbuf(index + EE_PowIHiOffset)
            currAlignmentData.PowIHi(Ch, 1) = inbuf(index + EE_PowIHiOffset + 1)

            currAlignmentData.CarDetOffSet(Ch, 0) = inbuf(index + EE_CarDetOffOffset)
            currAlignmentData.CarDetOffSet(Ch, 1) = inbuf(index + EE_CarDetOffOffset + 1)

            currAlignmentData.CarDetOnSet(Ch, 0) = inbuf(index + EE_CarDetOnOffset)
            currAlignmentData.CarDetOnSet(Ch, 1) = inbuf(index + EE_CarDetOnOffset + 1)

            currAlignmentData.ChanBandWidth(Ch, 0) = inbuf(index + EE_ChanBandWidthOffset)
            currAlignmentData.ChanBandWidth(Ch, 1) = inbuf(index + EE_ChanBandWidthOffset + 1)
        Next

        StoredPW = ""
        ' The power table levels are thirteen 16-bit little-endian entries, with entry n at
        ' EE_PwrTblPwrLvl + 2n. Entry 0 is always taken. Entries 1-12 are taken only when nonzero;
        ' a zero word leaves the entry at the 0 set by Array.Clear.
        Array.Clear(PwrTblPwrLvl, 0, 13)
        PwrTblPwrLvl(0) = inbuf(EE_PwrTblPwrLvl + 1) * 256 + inbuf(EE_PwrTblPwrLvl)
        For Ch = 1 To 12
            index = EE_PwrTblPwrLvl + (Ch * 2)
            If inbuf(index + 1) * 256 + inbuf(index) <> 0 Then
                PwrTblPwrLvl(Ch) = inbuf(index + 1) * 256 + inbuf(index)
            End If
        Next
        Array.Clear(PwrTblPot, 0, 70)
        ' The table holds five rows of thirteen single-byte pot values, and row n starts at
        ' EE_PwrTblPot + 13n; for example, row 2 starts at EE_PwrTblPot + 26.
        For Ch = 0 To 4
            index = EE_PwrTblPot + (Ch * 13)
            For i = 0 To 12
                PwrTblPot(Ch, i) = inbuf(index + i)
            Next
        Next
        Array.Clear(PwrTblFreq, 0, 5)
        ' The table holds five four-byte frequencies, with row n at EE_PwrTblFreq + 4n. Each is
        ' kept as a decimal string, in the same form as FREQLOWLIM.
        For Ch = 0 To 4
            index = EE_PwrTblFreq + (Ch * 4)
            PwrTblFreq(Ch) = CStr(inbuf(index + 3) * &H1000000 + inbuf(index + 2) * &H10000 + inbuf(index + 1) * &H100 + inbuf(index))
        Next

        ' COMNLOPWR and COMNHIPWR keep their two bytes separately in elements 0 and 1 instead of
        ' combining them into one 16-bit number.
        currAlignmentData.COMNLOPWR(0) = inbuf(Ram_COMNLOPWR)
        currAlignmentData.COMNLOPWR(1) = inbuf(Ram_COMNLOPWR + 1)

        currAlignmentData.COMNHIPWR(0) = inbuf(Ram_COMNHIPWR)
        currAlignmentData.COMNHIPWR(1) = inbuf(Ram_COMNHIPWR + 1)


        ' The carrier-detect calibration words are combined low byte first.
        CD_CAL_LOW = inbuf(Ram_CD_CAL_LOW + 1) * 256 + inbuf(Ram_CD_CAL_LOW)
        CD_CAL_HI = inbuf(Ram_CD_CAL_HI + 1) * 256 + inbuf(Ram_CD_CAL_HI)

        RadioData.ModemPrefs.Protocol = inbuf(Ram_protocol)
        RadioData.ModemPrefs.ModemBaudRate = inbuf(Ram_modem_baud_rate)
        RadioData.ModemPrefs.ProgBaudRate = inbuf(Ram_pgmr_baud_rate)
        RadioData.ModemPrefs.OTABaudRate = inbuf(Ram_ota_baud_rate)
        RadioData.ModemPrefs.PacketSize = inbuf(Ram_packet_total_size)
        RadioData.ModemPrefs.PreambleSize = inbuf(Ram_preamble_size)
        RadioData.ModemPrefs.NumSymbolsInFSW = inbuf(Ram_n_FSW_sym)

        Dim LastFSWByte As Integer
        RadioData.ModemPrefs.FSW = ""
        ' FSW text is rebuilt from bytes starting at Ram_FSW. Each later byte is prepended, so the
        ' byte at Ram_FSW ends up rightmost. (NumSymbolsInFSW / 2) Mod 2 is nonzero exactly when
        ' the symbol count is not a multiple of 4. In that case the first byte is formatted with
        ' Hex and no padding, so it can supply a single digit.
        If RadioData.ModemPrefs.NumSymbolsInFSW / 2 Mod 2 > 0 Then
            'need to take last digit from first FSW byte
            LastFSWByte = (RadioData.ModemPrefs.NumSymbolsInFSW / 4) + Ram_FSW - 1
            RadioData.ModemPrefs.FSW = Hex(inbuf(Ram_FSW))
            For index = (Ram_FSW + 1) To LastFSWByte
                RadioData.ModemPrefs.FSW = formattedHex(inbuf(index), 2) & RadioData.ModemPrefs.FSW
            Next index
        Else
            ' Example with 8 symbols: LastFSWByte is Ram_FSW + 1. If &HAB is at Ram_FSW and &HCD
            ' follows it, FSW becomes "CDAB".
            LastFSWByte = (RadioData.ModemPrefs.NumSymbolsInFSW / 4) + Ram_FSW - 1
            For index = Ram_FSW To LastFSWByte
                RadioData.ModemPrefs.FSW = formattedHex(inbuf(index), 2) & RadioData.ModemPrefs.FSW
            Next index
        End If
        RadioData.ModemPrefs.FlowControl = inbuf(Ram_Flow_Control)
        currAlignmentData.Data_RX_Gain = inbuf(Ram_Data_RX_gain)
        currAlignmentData.Data_RX_Offset = inbuf(Ram_Data_RX_offset)
        RadioData.ModemPrefs.RP_SYSTEM_ID = inbuf(Ram_RP_SYSTEM_ID)
        RadioData.ModemPrefs.RP_GROUP_ID = inbuf(Ram_RP_GROUP_ID)
        RadioData.ModemPrefs.RP_UNIT_ID = inbuf(Ram_RP_UNIT_ID)
        RadioData.ModemPrefs.RP_SUBUNIT_ID = inbuf(Ram_RP_SUBUNIT_ID)
        RadioData.ModemPrefs.RP_DD_SYSTEM_ID = inbuf(Ram_RP_DD_SYSTEM_ID)
        RadioData.ModemPrefs.RP_DD_GROUP_ID = inbuf(Ram_RP_DD_GROUP_ID)
        RadioData.ModemPrefs.RP_DD_UNIT_ID = inbuf(Ram_RP_DD_UNIT_ID)
        RadioData.ModemPrefs.RP_DD_SUBUNIT_ID = inbuf(Ram_RP_DD_SUBUNIT_ID)
        RadioData.ModemPrefs.RP_SYSTEM_MASK = inbuf(Ram_RP_SYSTEM_MASK)
        RadioData.ModemPrefs.RP_GROUP_MASK = inbuf(Ram_RP_GROUP_MASK)
        RadioData.ModemPrefs.RP_UNIT_MASK = inbuf(Ram_RP_UNIT_MASK)
        RadioData.ModemPrefs.RP_SUBNET_MASK = inbuf(Ram_RP_SUBUNET_MASK)
        RadioData.ModemPrefs.RP_ProtocolCfg = inbuf(Ram_RP_ProtocolCfg)
        SyncMethod = IIf((RadioData.ModemPrefs.RP_ProtocolCfg And &H1) <> 0, True, False)
        AckAftTX = IIf((RadioData.ModemPrefs.RP_ProtocolCfg And &H2) <> 0, True, False)

        RadioData.ModemPrefs.RP_MsgRtyLim = inbuf(Ram_RP_MsgRtyLim)
        RadioData.ModemPrefs.RP_TimeOutTime = inbuf(Ram_RP_TimeOutTime)
        RadioData.ModemPrefs.RP_DeadCarBefrSymSync = inbuf(Ram_RP_DeadCarBefrSymSync)
        RadioData.ModemPrefs.RP_PartPacketTimeOut = inbuf(Ram_RP_PartPacketTimeOut)

        ' NXDN fields are decoded only when NXDNmodel is True; RadioDataToOutbuf applies the same
        ' condition when saving.
        If NXDNmodel = True Then
            InBuftoNXDNData(RadioData, inbuf)
        End If

        InBuftoRadioData = True
        Exit Function
' Both labels resume at the statement after the failing one, show no message and leave the result
' unchanged.
L0:
        Resume Next
L1:
        Resume Next
    End Function

    ''' <summary>
    ''' Decodes a single NXDN record: the loop runs only for i = 0, so Chan_Base is 0. On an error
    ''' it shows a message box and sets the result to False, but Resume Next still carries on with
    ''' the remaining fields.
    ''' </summary>
    Public Function InBuftoNXDNData(ByRef RadioData As t_Radio, ByRef inbuf() As Byte) As Boolean
        Dim i As Integer
        InBuftoNXDNData = True
        On Error GoTo L0
        RadioData.NXDNPrefs.SUID = inbuf(Ram_SUID + 1) * 256 + inbuf(Ram_SUID)
        For i = 0 To 0
            Dim Chan_Base As Integer = i * 10
            RadioData.NXDNPrefs.PreAmblelength(i) = inbuf(Ram_PreAmbleLength + Chan_Base)
            ' The SQ_CallType byte is read as two hex digits. The low digit is CallType and is
            ' kept only if it is 1, 2 or 4, otherwise 1 is stored. The high digit is SQType and is
            ' kept when it is 3 or less, otherwise 0 is stored. Example: &H24 gives CallType 4 and
            ' SQType 2, while &H57 gives CallType 1 and SQType 0.
            If Right(formattedHex(inbuf(Ram_SQ_CallType + Chan_Base), 2), 1) <> "1" And Right(formattedHex(inbuf(Ram_SQ_CallType + Chan_Base), 2), 1) <> "2" And Right(formattedHex(inbuf(Ram_SQ_CallType + Chan_Base), 2), 1) <> "4" Then
                RadioData.NXDNPrefs.CallType(i) = 1
            Else
                RadioData.NXDNPrefs.CallType(i) = CByte(Right(formattedHex(inbuf(Ram_SQ_CallType + Chan_Base), 2), 1))
            End If
            If hex2num(Left(formattedHex(inbuf(Ram_SQ_CallType + Chan_Base), 2), 1)) > 3 Then
                RadioData.NXDNPrefs.SQType(i) = &H0
            Else
                RadioData.NXDNPrefs.SQType(i) = CByte(Left(formattedHex(inbuf(Ram_SQ_CallType + Chan_Base), 2), 1))
            End If
            RadioData.NXDNPrefs.RXRAN(i) = inbuf(Ram_RXRAN + Chan_Base)
            RadioData.NXDNPrefs.TXRAN(i) = inbuf(Ram_TXRAN + Chan_Base)
            RadioData.NXDNPrefs.DataTXDelayTime(i) = inbuf(Ram_DataTXDelayTime + Chan_Base)
            ' RXGroupVoice and DestID are 16-bit values with the low byte at the base offset.
            RadioData.NXDNPrefs.RXGroupVoice(i) = inbuf(Ram_RXGroupVoice + 1 + Chan_Base) * 256 + inbuf(Ram_RXGroupVoice + Chan_Base)
            RadioData.NXDNPrefs.DestID(i) = inbuf(Ram_DestID + 1 + Chan_Base) * 256 + inbuf(Ram_DestID + Chan_Base)
        Next
        On Error GoTo 0
        Exit Function
L0:
        MsgBox("NXDN Error!", , "NXDN Error")
        InBuftoNXDNData = False
        Resume Next
    End Function
    ''' <summary>
    ''' Encodes the NXDN record into outBuf, the reverse of InBuftoNXDNData. Errors are handled the
    ''' same way: a message, a False result, then continuation.
    ''' </summary>
    Public Function NXDNDataToOutbuf(ByRef RadioData As t_Radio, ByRef inbuf() As Byte) As Boolean
        Dim i As Integer
        NXDNDataToOutbuf = True
        On Error GoTo L0
        ' SUID is split low byte first, and (SUID And &HFF00) \ 256 isolates the high byte. For
        ' example, &H1234 gives &H34 at Ram_SUID and &H12 after it.
        outBuf(Ram_SUID) = RadioData.NXDNPrefs.SUID And &HFF
        outBuf(Ram_SUID + 1) = (RadioData.NXDNPrefs.SUID And &HFF00) \ 256

        For i = 0 To 0
            Dim Chan_Base As Integer = i * 10
            outBuf(Ram_PreAmbleLength + Chan_Base) = RadioData.NXDNPrefs.PreAmblelength(i)
            ' SQType and CallType are joined as the high and low hex digit, so SQType 2 and
            ' CallType 4 give "24". hex2num turns that into the byte that InBuftoNXDNData splits
            ' again.
            outBuf(Ram_SQ_CallType + Chan_Base) = hex2num(formattedHex(RadioData.NXDNPrefs.SQType(SP), 1) & formattedHex(RadioData.NXDNPrefs.CallType(SP), 1))
            outBuf(Ram_RXRAN + Chan_Base) = RadioData.NXDNPrefs.RXRAN(i)
            outBuf(Ram_TXRAN + Chan_Base) = RadioData.NXDNPrefs.TXRAN(i)
            outBuf(Ram_DataTXDelayTime + Chan_Base) = RadioData.NXDNPrefs.DataTXDelayTime(i)
            ' DestID is split with Mod 256 and \ 256; for example, 1000 gives a low byte of 232
            ' and a high byte of 3.
            outBuf(Ram_DestID) = RadioData.NXDNPrefs.DestID(SP) Mod 256
            outBuf(Ram_DestID + 1) = RadioData.NXDNPrefs.DestID(SP) \ 256
        Next
        On Error GoTo 0
        Exit Function
L0:
        MsgBox("NXDN Error!", , "NXDN Error")
        NXDNDataToOutbuf = False
        Resume Next
    End Function
    ''' <summary>
    ''' Builds outBuf from the edited data. Section records which section is being written, so the error
    ''' handler can name it in SaveDataErrorCheck. A failing statement is skipped, each section is
    ''' listed only once, and the result is True only when nothing failed.
    ''' </summary>
    Public Function RadioDataToOutbuf(ByVal RadioData As t_Radio, ByVal RadioType As Byte, ByVal ModelName As String, ByVal fwrev As Single, ByVal MemMapId As Integer) As Boolean
        Dim Ch As Integer
        Dim Section As Integer = 0
        On Error GoTo L0
        Dim i As Integer
        Dim Num As Integer
        ' The result stays False unless the end is reached with nothing recorded.
        ' SaveDataErrorCheck is cleared here so that messages from an earlier save do not carry
        ' over.
        RadioDataToOutbuf = False
        SaveDataErrorCheck = ""
        ' Copying inBuf first means every byte not overwritten below goes back to the radio
        ' exactly as it was read. For this reason inBuf must already hold a full read from
        ' ListenForAllData.
        For i = 0 To END_OF_DATA
            outBuf(i) = inBuf(i)
        Next i
        ' Section is set before each group, so a failure leaves it naming the group being written
        ' and the handler adds that group's label.
        Section = 1
        outBuf(0) = EEFlag1_0
        outBuf(1) = EEFlag1_1
        Section = 2
        ' Each 16-bit value is split back into a low byte at the offset and a high byte at
        ' offset+1, the layout InBuftoRadioData reads.
        outBuf(ROMRedLedCntl) = RedLedCntl And &HFF
        outBuf(ROMRedLedCntl + 1) = (RedLedCntl And &HFF00) \ 255
        outBuf(ROMGreenLedCntl) = GreenLedCntl And &HFF
        outBuf(ROMGreenLedCntl + 1) = (GreenLedCntl And &HFF00) \ 255
        Section = 3
        outBuf(EETXTOUT + 1) = (TX_TimeOut And &HFF00) \ 255
        outBuf(EETXTOUT) = TX_TimeOut And &HFF
        Section = 4
        outBuf(EE_ABAL) = currAlignmentData.ABALL And &HFF
        outBuf(EE_ABAL + 1) = (currAlignmentData.ABALL And &HFF00) \ 255
        outBuf(EE_ABAH) = currAlignmentData.ABALH And &HFF
        outBuf(EE_ABAH + 1) = (currAlignmentData.ABALH And &HFF00) \ 255
        outBuf(EE_ADEVL) = currAlignmentData.ADEVL And &HFF
        outBuf(EE_ADEVL + 1) = (currAlignmentData.ADEVL And &HFF00) \ 255
        outBuf(EE_ADEVH) = currAlignmentData.ADEVH And &HFF
        outBuf(EE_ADEVH + 1) = (currAlignmentData.ADEVH And &HFF00) \ 255

        Section = 5
        Dim index As Integer
        Dim ChanBase As Integer = EEChanStart
        'configure per channel values
        For Ch = 0 To 1
            ' The channel blocks use the same base and offsets as InBuftoRadioData, so each edit
            ' lands where it was read from.
            index = (Ch * SZ_CHANNEL_STRUCT) + ChanBase
            For i = 0 To 8    'TX Frequencies
                outBuf(index + i) = RadioData.ChanStruct(Ch, i)
            Next
            For i = 9 To 17    'RX Frequencies
                outBuf(index + i) = RadioData.ChanStruct(Ch, i)
            Next

            outBuf(index + EE_TXFreqTrimOffset) = currAlignmentData.TX_FR_REF(Ch, 0)
            outBuf(index + EE_TXFreqTrimOffset + 1) = currAlignmentData.TX_FR_REF(Ch, 1)

            outBuf(index + EE_RXFreqTrimOffset) = currAlignmentData.RX_FR_REF(Ch, 0)
            outBuf(index + EE_RXFreqTrimOffset + 1) = currAlignmentData.RX_FR_REF(Ch, 1)

            outBuf(index + EE_ModBalOffset) = currAlignmentData.MODBAL(Ch)
            outBuf(index + EE_DeviationOffset) = currAlignmentData.DEVIATION(Ch)

            ' Elements 2 and 3 go to offsets +3 and +2, matching the crossed read.
            outBuf(index + EE_AuxInGainOffset) = currAlignmentData.AuxInGNArray(Ch, 0)
            outBuf(index + EE_AuxInGainOffset + 1) = currAlignmentData.AuxInGNArray(Ch, 1)
            outBuf(index + EE_AuxInGainOffset + 3) = currAlignmentData.AuxInGNArray(Ch, 2)
            outBuf(index + EE_AuxInGainOffset + 2) = currAlignmentData.AuxInGNArray(Ch, 3)

            outBuf(index + EE_AuxOutGainOffset) = currAlignmentData.AuxOutGNArray(Ch, 0)
            outBuf(index + EE_AuxOutGainOffset + 1) = currAlignmentData.AuxOutGNArray(Ch, 1)
            outBuf(index + EE_AuxOutGainOffset + 3) = currAlignmentData.AuxOutGNArray(Ch, 2)
            outBuf(index + EE_AuxOutGainOffset + 2) = currAlignmentData.AuxOutGNArray(Ch, 3)

            outBuf(index + EE_PowLowOffset) = currAlignmentData.PWRL(Ch, 0)
            outBuf(index + EE_PowLowOffset + 1) = currAlignmentData.PWRL(Ch, 1)

            outBuf(index + EE_PowHiOffset) = currAlignmentData.PWRH(Ch, 0)
            outBuf(index + EE_PowHiOffset + 1) = currAlignmentData.PWRH(Ch, 1)

            ' CByte raises an error for values outside 0-255. The handler then records "Per
            ' Channel Values" and execution resumes with the next byte.
            outBuf(index + EE_CarDetOffOffset) = CByte(currAlignmentData.CarDetOffSet(Ch, 0))
            outBuf(index + EE_CarDetOffOffset + 1) = CByte(currAlignmentData.CarDetOffSet(Ch, 1))

            outBuf(index + EE_CarDetOnOffset) = CByte(currAlignmentData.CarDetOnSet(Ch, 0))
            outBuf(index + EE_CarDetOnOffset + 1) = CByte(currAlignmentData.CarDetOnSet(Ch, 1))
        Next
        Section = 6
        outBuf(Ram_COMNLOPWR) = currAlignmentData.COMNLOPWR(0)
        outBuf(Ram_COMNLOPWR + 1) = currAlignmentData.COMNLOPWR(1)

        outBuf(Ram_COMNHIPWR) = currAlignmentData.COMNHIPWR(0)
        outBuf(Ram_COMNHIPWR + 1) = currAlignmentData.COMNHIPWR(1)


        Section = 8
        outBuf(Ram_protocol) = RadioData.ModemPrefs.Protocol
        outBuf(Ram_modem_baud_rate) = RadioData.ModemPrefs.ModemBaudRate
        outBuf(Ram_pgmr_baud_rate) = RadioData.ModemPrefs.ProgBaudRate
        outBuf(Ram_ota_baud_rate) = RadioData.ModemPrefs.OTABaudRate
        outBuf(Ram_packet_total_size) = RadioData.ModemPrefs.PacketSize
        outBuf(Ram_preamble_size) = RadioData.ModemPrefs.PreambleSize

        outBuf(Ram_n_FSW_sym) = RadioData.ModemPrefs.NumSymbolsInFSW
        Dim NumBytesinFSW As Integer
        ' The FSW hex string is turned back into bytes, two digits at a time from its right end,
        ' and the rightmost pair goes to Ram_FSW. Example: 8 symbols give 2 bytes, so Num is
        ' Ram_FSW + 1 and the start position is 3. FSW "CDAB" then puts &HAB at Ram_FSW and &HCD
        ' at Ram_FSW + 1, the reverse of the read.
        NumBytesinFSW = RadioData.ModemPrefs.NumSymbolsInFSW / 4
        If NumBytesinFSW = (Int(NumBytesinFSW)) Then
            Num = Int(NumBytesinFSW) - 1
        Else
            Num = NumBytesinFSW
        End If
        Num = Num + Ram_FSW

        NumBytesinFSW = ((NumBytesinFSW * 2) - 1)
        For index = Ram_FSW To Num
            outBuf(index) = hex2num(Mid(RadioData.ModemPrefs.FSW, NumBytesinFSW, 2))
            NumBytesinFSW = NumBytesinFSW - 2
        Next

        outBuf(Ram_Flow_Control) = RadioData.ModemPrefs.FlowControl
        Section = 9
        outBuf(Ram_Data_RX_gain) = currAlignmentData.Data_RX_Gain
        outBuf(Ram_Data_RX_offset) = currAlignmentData.Data_RX_Offset

        ' The NXDN bytes are written last and only for NXDN models. A failure there shows its own
        ' message and does not change SaveDataErrorCheck.
        If NXDNmodel = True Then
            NXDNDataToOutbuf(RadioData, outBuf)
        End If

        ' An empty SaveDataErrorCheck means no section failed. Otherwise the list gets an
        ' OK/Cancel prompt appended for the caller to show, and the result stays False.
        If SaveDataErrorCheck = "" Then
            RadioDataToOutbuf = True
        Else
            SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & ControlChars.CrLf & "Press ""OK"" to continue or ""Cancel"" to exit."
        End If
        Exit Function
L0:
        ' The header text is added only on the first failure, so later failures only append
        ' section labels.
        If SaveDataErrorCheck = "" Then SaveDataErrorCheck = "The following errors occurred while saving the form data:" & ControlChars.CrLf

        Select Case Section
            Case Is = 1
                If InStr(SaveDataErrorCheck, "Setting 1") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Setting 1"
            Case Is = 2
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Led's"
                Else
                    If InStr(SaveDataErrorCheck, "Led's") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Led's"
                End If
            Case Is = 3
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "TX Timeout Timer"
                Else
                    If InStr(SaveDataErrorCheck, "TX Timeout Timer") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "TX Timeout Timer"
                End If
            Case Is = 4
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Auto Alignment Deviation/Balance Values"
                Else
                    If InStr(SaveDataErrorCheck, "Auto Alignment Deviation/Balance Values") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Auto Alignment Deviation/Balance Values"
                End If
            Case Is = 5
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Per Channel Values"
                Else
                    If InStr(SaveDataErrorCheck, "Per Channel Values") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Per Channel Values"
                End If
            Case Is = 6
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "High/Low Power Values"
                Else
                    If InStr(SaveDataErrorCheck, "High/Low Power Values") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "High/Low Power Values"
                End If
            Case Is = 7
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Carrier Detect Calibration"
                Else
                    If InStr(SaveDataErrorCheck, "Carrier Detect Calibration") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Carrier Detect Calibration"
                End If
            Case Is = 8
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Protocol"
                Else
                    If InStr(SaveDataErrorCheck, "Protocol") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Protocol"
                End If
            Case Is = 9
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Data RX Gain"
                Else
                    If InStr(SaveDataErrorCheck, "Data RX Gain") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Data RX Gain"
                End If
            Case Is = 10
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Ralredor Protocol 2.00"
                Else
                    If InStr(SaveDataErrorCheck, "Ralredor Protocol 2.00") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Ralredor Protocol 2.00"
                End If
            Case Else
                If SaveDataErrorCheck = "" Then
                    SaveDataErrorCheck = "Unknown Error"
                Else
                    If InStr(SaveDataErrorCheck, "Unknown Error") = 0 Then SaveDataErrorCheck = SaveDataErrorCheck & ControlChars.CrLf & "Unknown Error"
                End If
        End Select
        Resume Next
    End Function


    ''' <summary>
    ''' Sends *08 and waits up to 19 s for 760 bytes, returning False when they do not come. Echo
    ''' is copied character by character into inBuf, and other errors are ignored.
    ''' </summary>
    Public Function ListenForAllData() As Boolean
        Dim i As Short

        On Error Resume Next

        'fill the in buffer
        If Not SendCmd("*08" & Chr(13), SZ_MODEM_DATA_STRUCT, 19) Then Return False
        frmMain.ProgressBar1.Value = 50
        ' inBuf(i) receives the character code at position i + 1 of Echo, so the bytes keep the
        ' order of the reply.
        For i = 0 To Len(Echo) - 1
            inBuf(i) = Asc(Mid(Echo, i + 1, 1))
        Next i

        ' Usage statistics are read only when UsageEn is True. Each field first gets fixed text,
        ' which stays in place when *89 returns fewer than 160 characters.
        If UsageEn = True Then
            RadioOnTime = "13:25:15"
            Total_TX_Time = "32:12"
            NumofPTTs = "65"
            MaxTemp = "44"
            MinTemp = "-2"
            TimeOver75 = "1:04"
            TimeOverFBTemp = "32"
            TOT_Act = "15"
            RXSynthOOL = "0"
            TXSynthOOL = "0"
            ' The SendCmd result is not checked here; the length of Echo decides whether the reply
            ' is parsed.
            SendCmd("*89" & Chr(13), 160, 3)
            If Len(Echo) >= 160 Then
                ' Each field is eight hex digits, with fields 13 characters apart starting at
                ' position 7 (7, 20, 33 and so on up to 124). The time fields are taken as seconds
                ' and turned into text by FormatTimeSpan; the others are plain numbers.
                RadioOnTime = FormatTimeSpan(System.TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 7, 8))), True)

                Total_TX_Time = FormatTimeSpan(System.TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 20, 8))), True)

                NumofPTTs = hex2numDbl(Mid(Echo, 33, 8))

                MaxTemp = hex2numDbl(Mid(Echo, 46, 8))

                MinTemp = hex2numDbl(Mid(Echo, 59, 8))

                TimeOver75 = FormatTimeSpan(System.TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 72, 8))), True)

                TimeOverFBTemp = FormatTimeSpan(System.TimeSpan.FromSeconds(hex2numDbl(Mid(Echo, 85, 8))), True)

                TOT_Act = hex2numDbl(Mid(Echo, 98, 8))
                RXSynthOOL = hex2numDbl(Mid(Echo, 111, 8))
                TXSynthOOL = hex2numDbl(Mid(Echo, 124, 8))
            Else
                RadioOnTime = "13:25:15"
                Total_TX_Time = "32:12"
                NumofPTTs = "65"
                MaxTemp = "44"
                MinTemp = "-2"
                TimeOver75 = "1:04"
                TimeOverFBTemp = "32"
                TOT_Act = "15"
                RXSynthOOL = "0"
                TXSynthOOL = "0"
            End If
        End If
        frmMain.ProgressBar1.Value = 75
        Return True
    End Function

    ''' <summary>
    ''' Builds text such as "1 hours, 2 minutes, 5 seconds" from the nonzero parts, largest first;
    ''' 3725 seconds gives exactly that. Each part is added with a leading ", ", which Substring(2)
    ''' removes at the end. If no part is added, the result is "0".
    ''' </summary>
    Private Function FormatTimeSpan(ByVal time_span As TimeSpan, Optional ByVal whole_seconds As Boolean = True) As String

        Dim result As String = ""
        Dim adjust_span As TimeSpan
        ' Subtracting each printed part leaves only the remainder. This matters when whole_seconds
        ' is False and TotalSeconds is shown: 90.5 seconds then gives "1 minutes, 30.5 seconds",
        ' and a seconds part is added even when it is 0.
        If time_span.Days > 0 Then
            result &= ", " & time_span.Days.ToString() & " days"
            adjust_span = New TimeSpan(time_span.Days, 0, 0, 0)
            time_span = time_span.Subtract(adjust_span)
        End If
        If time_span.Hours > 0 Then
            result &= ", " & time_span.Hours.ToString() & " hours"
            adjust_span = New TimeSpan(0, time_span.Hours, 0, 0)
            time_span = time_span.Subtract(adjust_span)
        End If
        If time_span.Minutes > 0 Then
            result &= ", " & time_span.Minutes.ToString() & " minutes"
            adjust_span = New TimeSpan(0, 0, time_span.Minutes, 0)
            time_span = time_span.Subtract(adjust_span)
        End If
        If whole_seconds Then
            If time_span.Seconds > 0 Then
                result &= ", " & time_span.Seconds.ToString() & " seconds"
            End If
        Else
            result &= ", " & time_span.TotalSeconds.ToString() & " seconds"
        End If

        If result.Length > 0 Then
            result = result.Substring(2)
        Else
            result = "0"
        End If

        Return result
    End Function

    ''' <summary>
    ''' Shows the wait cursor and disables gbAALBE and gbAAUBE. If CtsHolding is True it returns
    ''' without sending anything.
    ''' </summary>
    Public Sub Reset()
        frmMain.Cursor = Cursors.WaitCursor
        frmMain.gbAALBE.Enabled = False
        frmMain.gbAAUBE.Enabled = False


        If frmMain.SerialPort1.CtsHolding = True Then Exit Sub


        Flashing_Firmware.UpdateStatusBarText("Resetting Radio", "")
        frmMain.Refresh()

        ' A bare carriage return is sent first, then *00. Each SendChar clears the port buffers
        ' and waits 50 ms, and the final Sleep delays the caller's next command by another 100 ms.
        SendChar(Chr(13), 50)
        SendChar("*00" & Chr(13), 50)

        Sleep(100)
    End Sub
    ''' <summary>
    ''' Identifies the radio in order: wake it with PingRadio, read the firmware version into fwrev,
    ''' then read and decode the model bytes. Any failing step returns False at once. The progress
    ''' bar gains 5 after each of the last two steps.
    ''' </summary>
    Public Function ListenForModel(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Integer) As Boolean
        ListenForModel = False
        If PingRadio() = False Then Exit Function
        If Read_FWVer() = False Then Exit Function
        frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Value + 5

        If Read_Model() = False Then Exit Function
        frmMain.ProgressBar1.Value = frmMain.ProgressBar1.Value + 5

        ListenForModel = True
    End Function

    ''' <summary>
    ''' Waits one second, then sends "$" (Chr 36) with a 15 ms wait each time while CtsHolding is
    ''' True. It tries at most 11 times and stops as soon as CTS drops. The result is True only if
    ''' CtsHolding is False at the end, so a radio that is already ready passes after the one-second
    ''' wait without any send.
    ''' </summary>
    Public Function PingRadio() As Boolean
        Dim i As Integer = 0
        PingRadio = False
        Sleep(1000)
        Do
            If frmMain.SerialPort1.CtsHolding = True Then SendChar(Chr(36), 15)
            i = i + 1
        Loop Until i > 10 Or frmMain.SerialPort1.CtsHolding = False
        If frmMain.SerialPort1.CtsHolding = False Then PingRadio = True
    End Function

    ''' <summary>
    ''' Sends *06 and reads the version from the seventh character of Echo onward into fwrev; a
    ''' reply whose text from position 7 is "2.15" gives 2.15. A reply starting with "boot" sets
    ''' BootInProcess and offers a re-flash. After the upgrade handler returns, the loop asks for
    ''' the version again; declining the offer returns False.
    ''' </summary>
    Public Function Read_FWVer() As Boolean
        On Error GoTo L1
        Read_FWVer = False
        Do
            If frmMain.SerialPort1.CtsHolding = True AndAlso Not PingRadio() Then
                Exit Function
            End If
            SendCmd("*06" & Chr(13), 10)
            If Mid(Echo, 1, 4) = "boot" Then
                BootInProcess = True
                If MsgBox("Firmware in the radio is corrupt. A re-flash of the radio is needed." & vbCrLf & "Please contact Customer Service for assistance. Do you wish to" & vbCrLf & "re-flash the radio at this time?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Bad Firmware!") = MsgBoxResult.Yes Then
                    frmMain.UpgradeFirmwareToolStripMenuItem_Click(frmMain.UpgradeFirmwareToolStripMenuItem, New System.EventArgs)
                Else
                    Exit Function
                End If
            Else
                Exit Do
            End If
        Loop
        ' The result stays False for a reply of six characters or fewer, or for text CSng cannot
        ' convert, which jumps to L1.
        If Len(Echo) > 6 Then
            fwrev = CSng(Mid(Echo, 7))
            Read_FWVer = True
        End If
        Exit Function
L1:
    End Function

    ''' <summary>
    ''' Reads three two-byte words with *05 at addresses 004E, 0050 and 0052 into EEModelNum(0) to
    ''' EEModelNum(5), then hands them to FindModel.
    ''' </summary>
    Public Function Read_Model() As Boolean
        If frmMain.SerialPort1.CtsHolding = True AndAlso Not PingRadio() Then
            Read_Model = False
            Exit Function
        End If

        SendCmd("*05004E" & vbCr, 8)
        ' The pairs are counted back from the end of Echo. The pair starting at position Len - 4
        ' fills the even index and the pair at Len - 6 fills the odd index, so each word's two
        ' bytes are stored in reverse of their order in the reply.
        EEModelNum(0) = hex2num((Mid(Echo, Len(Echo) - 4, 2)))
        EEModelNum(1) = hex2num((Mid(Echo, Len(Echo) - 6, 2)))
        SendCmd("*050050" & vbCr, 8)
        EEModelNum(2) = hex2num((Mid(Echo, Len(Echo) - 4, 2)))
        EEModelNum(3) = hex2num((Mid(Echo, Len(Echo) - 6, 2)))

        SendCmd("*050052" & vbCr, 8)
        EEModelNum(4) = hex2num((Mid(Echo, Len(Echo) - 4, 2)))
        EEModelNum(5) = hex2num((Mid(Echo, Len(Echo) - 6, 2)))

        If FindModel() = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' EEModelNum holds ASCII codes: 0 series digit, 1 band, 2 connector, 3 IF bandwidth, 4 power,
    ''' 5 supply. Example "1","0","B","N","3","D" gives IXVIRIO-160-0BN3D-NXNS. Unknown codes are
    ''' appended as their raw character, and the result is always True.
    ''' </summary>
    Public Function FindModel() As Boolean
        Dim modelText As String
        Dim mdlt As String = ""
        ' The supply code is checked first because a high-power unit changes the series text
        ' chosen below and skips the power and supply codes later on.
        Select Case EEModelNum(5)
            Case Asc("H")
                HighPower = True
            Case Else
                HighPower = False
        End Select

        ' Series codes 49-52 are the characters "1"-"4". Codes "1" and "2" set VHFmodel True, "3"
        ' and "4" set it False, and any other code leaves VHFmodel as it was.
        Select Case EEModelNum(0)
            Case 49
                VHFmodel = True
                If HighPower = True Then
                    modelText = "IXVIRIO-165-"
                Else
                    modelText = "IXVIRIO-160-"
                End If
                ' A named band produces tooltip text ending in ", ", while an unlisted band letter
                ' produces text ending in a single space.
                If EEModelNum(1) = Asc("0") Then
                    modelText = modelText & "0"
                    If HighPower = True Then
                        FreqToolTipText = "VHF 165 0-Band, "
                    Else
                        FreqToolTipText = "VHF 160 0-Band, "
                    End If
                Else
                    mdlt = Chr(EEModelNum(1))
                    modelText = modelText & mdlt
                    If HighPower = True Then
                        FreqToolTipText = "VHF 165 " & mdlt & "-Band "
                    Else
                        FreqToolTipText = "VHF 160 " & mdlt & "-Band "
                    End If
                End If
            Case 50
                VHFmodel = True
                If HighPower = True Then
                    modelText = "IXVIRIO-265-"
                Else
                    modelText = "IXVIRIO-260-"
                End If
                If EEModelNum(1) = Asc("0") Then
                    modelText = modelText & "0"
                    If HighPower = True Then
                        FreqToolTipText = "VHF 265 0-Band, "
                    Else
                        FreqToolTipText = "VHF 260 0-Band, "
                    End If
                Else
                    mdlt = Chr(EEModelNum(1))
                    modelText = modelText & mdlt
                    If HighPower = True Then
                        FreqToolTipText = "VHF 265 " & mdlt & "-Band "
                    Else
                        FreqToolTipText = "VHF 260 " & mdlt & "-Band "
                    End If
                End If
            Case 51
                VHFmodel = False
                If HighPower = True Then
                    modelText = "IXVIRIO-365-"
                Else
                    modelText = "IXVIRIO-360-"
                End If
                If EEModelNum(1) = Asc("0") Then
                    modelText = modelText & "0"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 0-Band, "
                    Else
                        FreqToolTipText = "UHF 360 0-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("G") Then
                    modelText = modelText & "G"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 G-Band, "
                    Else
                        FreqToolTipText = "UHF 360 G-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("M") Then
                    modelText = modelText & "M"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 M-Band, "
                    Else
                        FreqToolTipText = "UHF 360 M-Band, "
                    End If
                Else
                    mdlt = Chr(EEModelNum(1))
                    modelText = modelText & mdlt
                    If HighPower = True Then
                        FreqToolTipText = "UHF 365 " & mdlt & "-Band "
                    Else
                        FreqToolTipText = "UHF 360 " & mdlt & "-Band "
                    End If
                End If
            Case 52
                VHFmodel = False
                If HighPower = True Then
                    modelText = "IXVIRIO-465-"
                Else
                    modelText = "IXVIRIO-460-"
                End If
                If EEModelNum(1) = Asc("0") Then
                    modelText = modelText & "0"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 0-Band, "
                    Else
                        FreqToolTipText = "UHF 460 0-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("G") Then
                    modelText = modelText & "G"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 G-Band, "
                    Else
                        FreqToolTipText = "UHF 460 G-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("A") Then
                    modelText = modelText & "A"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 A-Band, "
                    Else
                        FreqToolTipText = "UHF 460 A-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("B") Then
                    modelText = modelText & "B"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 B-Band, "
                    Else
                        FreqToolTipText = "UHF 460 B-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("C") Then
                    modelText = modelText & "C"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 C-Band, "
                    Else
                        FreqToolTipText = "UHF 460 C-Band, "
                    End If
                ElseIf EEModelNum(1) = Asc("T") Then
                    modelText = modelText & "T"
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 T-Band, "
                    Else
                        FreqToolTipText = "UHF 460 T-Band, "
                    End If
                Else
                    mdlt = Chr(EEModelNum(1))
                    modelText = modelText & mdlt
                    If HighPower = True Then
                        FreqToolTipText = "UHF 465 " & mdlt & "-Band "
                    Else
                        FreqToolTipText = "UHF 460 " & mdlt & "-Band "
                    End If
                End If
            Case Else
                ' An unknown series code becomes the model text and the tooltip on its own, with
                ' no band character added.
                modelText = Chr(EEModelNum(0))
                FreqToolTipText = Chr(EEModelNum(0))
        End Select


        ' Connector and IF bandwidth codes set their labels. An unknown code fills the label with
        ' spaces but still adds its own character to the model text.
        Select Case EEModelNum(2)
            Case Asc("B")
                frmMain.lblConnector.Text = "BNC Connector"
                modelText = modelText & "B"
            Case Asc("S")
                frmMain.lblConnector.Text = "SMA Connector"
                modelText = modelText & "S"
            Case Asc("M")
                frmMain.lblConnector.Text = "M Connector"
                modelText = modelText & "M"
            Case Else
                frmMain.lblConnector.Text = "             "
                modelText = modelText & Chr(EEModelNum(2))
        End Select

        Select Case EEModelNum(3)
            Case Asc("S")
                frmMain.lblIFBandwidth.Text = "Super Narrow"
                modelText = modelText & "S"
            Case Asc("N")
                frmMain.lblIFBandwidth.Text = "Narrow"
                modelText = modelText & "N"
            Case Asc("W")
                frmMain.lblIFBandwidth.Text = "Wide"
                modelText = modelText & "W"
            Case Else
                frmMain.lblIFBandwidth.Text = "             "
                modelText = modelText & Chr(EEModelNum(3))
        End Select

        ' High-power models append no power or supply characters, e.g. "3","G","S","W",any,"H"
        ' gives IXVIRIO-365-GSW-NXNS.
        If HighPower = False Then
            Select Case EEModelNum(4)
                Case Asc("3")
                    frmMain.lblMaxPow.Text = "3 Watts"
                    modelText = modelText & "3"
                Case Asc("6")
                    frmMain.lblMaxPow.Text = "6 Watts"
                    modelText = modelText & "6"
                Case Asc("9")
                    frmMain.lblMaxPow.Text = "9 Watts"
                    modelText = modelText & "9"
                Case Else
                    frmMain.lblMaxPow.Text = "       "
                    modelText = modelText & Chr(EEModelNum(4))
            End Select

            Select Case EEModelNum(5)
                Case Asc("D")
                    frmMain.lblSupplyVolts.Text = "7.5 VDC"
                    modelText = modelText & "D"
                Case Asc("H")
                    frmMain.lblSupplyVolts.Text = "10 - 15 VDC"
                    modelText = modelText & "H"
                Case Asc("I")
                    frmMain.lblSupplyVolts.Text = "10 - 15 VDC"
                    modelText = modelText & "I"
                Case Asc("L")
                    frmMain.lblSupplyVolts.Text = "Unregulated"
                    modelText = modelText & "L"
                Case Else
                    frmMain.lblSupplyVolts.Text = "           "
                    modelText = modelText & Chr(EEModelNum(5))
            End Select
        Else
            ' High-power units get fixed supply and power labels instead of having codes 4 and 5
            ' decoded.
            frmMain.lblSupplyVolts.Text = "10 - 15 VDC"
            frmMain.lblMaxPow.Text = "30 Watts"
        End If
        modelText = modelText & "-NXNS"

        FindModel = True

        frmMain.lblModel.Text = "Model: " & modelText
        frmMain.lblModel2.Text = modelText
        ' The final text is stored in the shared Model variable as well as in both labels.
        Model = modelText
        ' fwrev comes from Read_FWVer. The "##0.0##" format shows at least one and at most three
        ' decimals, so 3 becomes "3.0" and 2.125 stays "2.125".
        frmMain.lblFirmware.Text = Format(fwrev, "##0.0##")

    End Function

    ''' <summary>
    ''' Converts a frequency typed in MHz to a Hz string and stores its character codes in the
    ''' current channel's TX or RX slots. It also records the number in FreqCh and sends it to the
    ''' radio with *09. Example: "151.625" becomes "151625000", whose nine codes fill ChanStruct(Ch,
    ''' 0) to ChanStruct(Ch, 8) for TX.
    ''' </summary>
    Public Function FreqSetting(ByVal TxOrRx As Integer, ByVal a As String)
        frmMain.Cursor = Cursors.WaitCursor
        ' ChanIndex counts channels from 1, while ChanStruct and FreqCh count from 0.
        Dim Ch As Integer = ChanIndex - 1     'Zero based Office routine
        FreqSetting = False
        ' Input that is zero or not numeric becomes nine zeros.
        If Val(a) <> 0 Then
            a = CStr(CDbl(a) * 1000000)
        Else
            a = "000000000"
        End If
        ' Any nonzero TxOrRx selects TX.
        If TxOrRx Then  'TX
            RadioData.ChanStruct(Ch, 0) = Asc(Left(a, 1))
            RadioData.ChanStruct(Ch, 1) = Asc(Mid(a, 2, 1))
            RadioData.ChanStruct(Ch, 2) = Asc(Mid(a, 3, 1))
            RadioData.ChanStruct(Ch, 3) = Asc(Mid(a, 4, 1))
            RadioData.ChanStruct(Ch, 4) = Asc(Mid(a, 5, 1))
            RadioData.ChanStruct(Ch, 5) = Asc(Mid(a, 6, 1))
            RadioData.ChanStruct(Ch, 6) = Asc(Mid(a, 7, 1))
            RadioData.ChanStruct(Ch, 7) = Asc(Mid(a, 8, 1))
            RadioData.ChanStruct(Ch, 8) = Asc(Right(a, 1))

            FreqCh(Ch, 0) = CLng(a)
            ' The command is *09, then the digits, then "t" or "r", then the zero-based channel,
            ' and it waits up to 1 second for 2 bytes. If it fails the function returns False, but
            ' ChanStruct and FreqCh are already updated and the &H400 bit of ChangesMade is not
            ' set.
            If SendCmd("*09" & a & "t" & CStr(Ch) & Chr(13), 2, 1) = False Then Exit Function
        Else
            RadioData.ChanStruct(Ch, 9) = Asc(Left(a, 1))
            RadioData.ChanStruct(Ch, 10) = Asc(Mid(a, 2, 1))
            RadioData.ChanStruct(Ch, 11) = Asc(Mid(a, 3, 1))
            RadioData.ChanStruct(Ch, 12) = Asc(Mid(a, 4, 1))
            RadioData.ChanStruct(Ch, 13) = Asc(Mid(a, 5, 1))
            RadioData.ChanStruct(Ch, 14) = Asc(Mid(a, 6, 1))
            RadioData.ChanStruct(Ch, 15) = Asc(Mid(a, 7, 1))
            RadioData.ChanStruct(Ch, 16) = Asc(Mid(a, 8, 1))
            RadioData.ChanStruct(Ch, 17) = Asc(Right(a, 1))

            FreqCh(Ch, 1) = CLng(a)
            If SendCmd("*09" & a & "r" & CStr(Ch) & Chr(13), 2, 1) = False Then Exit Function
        End If
        FreqSetting = True
        ChangesMade = ChangesMade Or &H400
    End Function

    ''' <summary>
    ''' Sends *20 with DevVal and the channel index, then reads the byte at Address with *05, sets
    ''' its top bit and writes it back with *02. For example, if characters 5-6 of the reply are
    ''' "1F", the value written is &amp;H9F. The result is True only when both SendCmd calls
    ''' succeed; the SendChar reads have no success check.
    ''' </summary>
    Public Function SendCmd20(ByVal Address As String, ByVal DevVal As String, ByVal ChIndex As Byte)
        SendCmd20 = False
        If frmMain.SerialPort1.CtsHolding = True Then
            If PingRadio() = False Then
                Exit Function
            End If
        End If

        If SendCmd("*20" & DevVal & ChIndex & Chr(13), 1) = False Then Exit Function
        SendChar("*05" & Address & Chr(13), 100)

        Dim temp As Integer
        temp = (hex2num(Mid(Echo, 5, 2)))
        ' For *02 the address is re-encoded as four hex digits and the value as two.
        If SendCmd("*02" & formattedHexint(hex2num(Address), 4) & formattedHexint(&H80 Or temp, 2) & Chr(13), 1) = False Then Exit Function

        SendChar("*05" & Address & Chr(13), 100)
        temp = (hex2num(Mid(Echo, 3, 4)))

        SendCmd20 = True
    End Function

    ''' <summary>
    ''' Follows the same sequence as SendCmd20, but uses *19 and BalVal and does not read Address
    ''' back afterwards.
    ''' </summary>
    Public Function SendCmd19(ByVal Address As String, ByVal BalVal As String, ByVal ChIndex As Byte)
        SendCmd19 = False
        If frmMain.SerialPort1.CtsHolding = True Then
            If PingRadio() = False Then
                Exit Function
            End If
        End If

        If SendCmd("*19" & BalVal & ChIndex & Chr(13), 1) = False Then Exit Function

        SendChar("*05" & Address & Chr(13), 100)
        Dim temp As Byte
        temp = (hex2num(Mid(Echo, 5, 2)))
        If SendCmd("*02" & formattedHexint(hex2num(Address), 4) & formattedHexint(&H80 Or temp, 2) & Chr(13), 1) = False Then Exit Function


        SendCmd19 = True
    End Function


    ''' <summary>
    ''' Sends Out and waits for at least Count bytes, with up to three attempts. Each attempt polls
    ''' BytesToRead until Count bytes are there or WaitTime seconds pass by DateAndTime.Timer, then
    ''' reads whatever arrived into Echo. An attempt is accepted when it has enough bytes and the
    ''' three characters after the first Count are not "Not".
    ''' </summary>
    Public Function SendCmd(ByVal Out As String, Optional ByVal Count As Integer = 1, Optional ByVal WaitTime As Integer = 2, Optional ByVal LoopCount As Integer = 1) As Boolean
        frmMain.Cursor = Cursors.WaitCursor
        If frmMain.SerialPort1.CtsHolding = True Then
            If PingRadio() = False Then
                SendCmd = False
                Exit Function
            End If

        End If

        Dim Looper, iCount, i As Integer
        Dim timer1, timer2 As Double
        Dim port() As Byte
        Dim ReadBytes As Boolean = False
        SendCmd = True
        Looper = 0
        Do
            Looper = Looper + 1
            frmMain.SerialPort1.Write(Out)
            timer1 = DateAndTime.Timer
            Do
                iCount = frmMain.SerialPort1.BytesToRead
                timer2 = DateAndTime.Timer
            Loop Until iCount >= Count Or timer2 > timer1 + WaitTime
            ' ReDim port(iCount) creates iCount + 1 elements and all of them go into Echo. Echo is
            ' therefore one character longer than the bytes read, and its last character comes
            ' from the element Read leaves at 0.
            ReDim port(iCount)
            If iCount > 0 Then frmMain.SerialPort1.Read(port, 0, iCount)
            Echo = Chr(port(0))
            For i = 1 To iCount
                Echo = Echo & Chr(port(i))
            Next i
            If iCount >= Count Then
                If Mid(Echo, Count + 1, 3) <> "Not" Then
                    ReadBytes = True
                End If
            End If
        Loop Until Looper >= 3 Or ReadBytes = True

        ' The result depends only on the byte count of the last attempt, so a "Not" reply that
        ' filled Count still returns True after three tries. Both port buffers are discarded
        ' either way so leftovers do not mix into the next reply. On success there is a 50 ms wait
        ' before the discard.
        If iCount >= Count Then
            Sleep(50)
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
        Else
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            SendCmd = False
        End If

    End Function


    ''' <summary>
    ''' Makes a single attempt with no retry: it clears both buffers, writes Out, sleeps waittime ms
    ''' and puts whatever has arrived into Echo. Echo gets the same one-extra-element layout as in
    ''' SendCmd, and callers check its content themselves. The extra 50 ms pause is skipped while
    ''' BootInProcess is True.
    ''' </summary>
    Public Sub SendChar(ByVal Out As String, ByVal waittime As Integer)

        Dim iCount, i As Integer

        Dim port() As Byte
        frmMain.Cursor = Cursors.WaitCursor
        frmMain.SerialPort1.DiscardInBuffer()
        frmMain.SerialPort1.DiscardOutBuffer()
        frmMain.SerialPort1.Write(Out)
        If waittime > 0 Then Sleep(waittime)
        iCount = frmMain.SerialPort1.BytesToRead
        ReDim port(iCount)
        If iCount > 0 Then frmMain.SerialPort1.Read(port, 0, iCount)
        Echo = Chr(port(0))
        For i = 1 To iCount
            Echo = Echo & Chr(port(i))
        Next i
        If BootInProcess = False Then Sleep(50)
    End Sub
    ''' <summary>
    ''' Reopens SerialPort1 on COM CurrComPort at baud BR with 8 data bits, no parity, one stop bit,
    ''' no handshake and DTR on. A port that is already open is flushed, then closed after a
    ''' one-second pause. If Open throws, the port is closed, the message is shown and False is
    ''' returned. The combo box text is updated in either case.
    ''' </summary>
    Public Function SetSerialPort(ByVal BR As Integer) As Boolean
        SetSerialPort = True
        If frmMain.SerialPort1.IsOpen = True Then
            frmMain.SerialPort1.DiscardInBuffer()
            frmMain.SerialPort1.DiscardOutBuffer()
            Sleep(1000)
            frmMain.SerialPort1.Close()
        End If
        frmMain.SerialPort1.PortName = "COM" & CurrComPort
        frmMain.SerialPort1.BaudRate = BR
        frmMain.SerialPort1.DtrEnable = True
        frmMain.SerialPort1.Parity = Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.StopBits = Ports.StopBits.One
        frmMain.SerialPort1.Handshake = Ports.Handshake.None
        Try
            frmMain.SerialPort1.Open()
        Catch ex As Exception
            frmMain.SerialPort1.Close()
            MessageBox.Show(ex.Message)
            SetSerialPort = False
        Finally

        End Try
        diaProgCfg.cbComPorts.Text = "COM " & CurrComPort
    End Function

    ''' <summary>
    ''' Searches for the radio's baud rate, starting at 38400 and halving after each failure. It
    ''' tries 38400, 19200, 9600, 4800 and 2400, and the loop ends when the rate drops to 1200. At
    ''' each rate it sends "$" up to three times, 1.5 s apart, and stops once CTS drops. A rate is
    ''' accepted only with CTS low and a successful Read_FWVer; it is then saved in ComSpeed, True
    ''' is returned and the port stays open.
    ''' </summary>
    Public Function TestSerialPort() As Boolean
        Dim NewIndx As Integer


        Dim TestBaud As Integer = 38400

        TestSerialPort = False

        If frmMain.SerialPort1.IsOpen = True Then
            frmMain.SerialPort1.Close()
        End If
        frmMain.SerialPort1.PortName = "COM" & CurrComPort
        frmMain.SerialPort1.DtrEnable = True
        frmMain.SerialPort1.Parity = Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.StopBits = Ports.StopBits.One
        frmMain.SerialPort1.Handshake = Ports.Handshake.None
        frmMain.SerialPort1.BaudRate = TestBaud
        Do
            diaProgCfg.cmdTest.Text = "Testing at " & TestBaud
            diaProgCfg.Refresh()

            frmMain.SerialPort1.Open()

            For NewIndx = 1 To 3
                SendChar("$", 1500)

                If frmMain.SerialPort1.CtsHolding = False Then
                    Exit For
                End If
            Next NewIndx

            If frmMain.SerialPort1.CtsHolding = False Then
                If Read_FWVer() = False Then
                    frmMain.SerialPort1.Close()
                    TestBaud = (TestBaud / 2)
                    frmMain.SerialPort1.BaudRate = TestBaud
                Else
                    ComSpeed = TestBaud
                    TestSerialPort = True
                    Exit Do
                End If
            Else
                frmMain.SerialPort1.Close()
                TestBaud = (TestBaud / 2)
                frmMain.SerialPort1.BaudRate = TestBaud
            End If
        Loop Until TestBaud < 2400
    End Function
End Module
