''' <summary>
''' The radio image as the forms edit it, the rcps.ini record and the print list. RadioData and
''' currAlignmentData are filled from inBuf by InBuftoRadioData and written back by
''' RadioDataToOutbuf.
''' </summary>
Module Structures

    Public RadioData As t_Radio
    Public currAlignmentData As t_AlignData

    Structure t_ReadOnlys
        Public FREQLOWLIM As String
        Public FREQHILIM As String
        Public RADFRQL As String
        Public RADFRQH As String
        Public SERIALN As String
    End Structure

    Structure t_ModemPrefs
        Public Protocol As Byte
        Public ModemBaudRate As Byte
        Public ProgBaudRate As Byte
        Public OTABaudRate As Byte
        Public PacketSize As Byte
        Public PreambleSize As Byte
        Public NumSymbolsInFSW As Byte
        Public FSW As String
        Public FlowControl As Byte
        Public RP_SYSTEM_ID As Byte
        Public RP_GROUP_ID As Byte
        Public RP_UNIT_ID As Byte
        Public RP_SUBUNIT_ID As Byte
        Public RP_DD_SYSTEM_ID As Byte
        Public RP_DD_GROUP_ID As Byte
        Public RP_DD_UNIT_ID As Byte
        Public RP_DD_SUBUNIT_ID As Byte
        Public RP_SYSTEM_MASK As Byte
        Public RP_GROUP_MASK As Byte
        Public RP_UNIT_MASK As Byte
        Public RP_SUBNET_MASK As Byte
        Public RP_ProtocolCfg As Byte
        Public RP_TimeOutTime As Byte
        Public RP_MsgRtyLim As Byte
        Public RP_DeadCarBefrSymSync As Byte
        Public RP_PartPacketTimeOut As Byte
    End Structure

    Structure t_NXDNPrefs
        Public SUID As UInt16
        Public PreAmblelength() As Byte
        Public CallType() As Byte
        Public SQType() As Byte
        Public RXRAN() As Byte
        Public TXRAN() As Byte
        Public DataTXDelayTime() As Byte
        Public RXGroupVoice() As UInt16
        Public DestID() As UInt16
    End Structure

    ''' <summary>
    ''' ChanStruct holds the nine ASCII digits of each channel's TX (0-8) and RX (9-17) frequency.
    ''' </summary>
    Structure t_Radio
        Public ChanStruct(,) As Byte
        Public ReadOnlys As t_ReadOnlys
        Public ModemPrefs As t_ModemPrefs
        Public NXDNPrefs As t_NXDNPrefs

        Public Sub Initialize()
            ReDim ChanStruct(1, 17)
            ReDim NXDNPrefs.PreAmblelength(0), NXDNPrefs.CallType(0), NXDNPrefs.SQType(0), NXDNPrefs.RXRAN(0), NXDNPrefs.TXRAN(0)
            ReDim NXDNPrefs.DataTXDelayTime(0), NXDNPrefs.RXGroupVoice(0), NXDNPrefs.DestID(0)
        End Sub
    End Structure

    ''' <summary>
    ''' Per-channel arrays are indexed by channel 0-1 first.
    ''' </summary>
    Structure t_AlignData
        Public ABALL As Integer
        Public ABALH As Integer
        Public ADEVL As Integer
        Public ADEVH As Integer
        Public TX_FR_REF(,) As Byte
        Public RX_FR_REF(,) As Byte
        Public MODBAL() As Byte
        Public CustMODBAL() As Byte
        Public DEVIATION() As Byte
        Public CustDEV() As Byte
        Public AuxInGNArray(,) As Byte
        Public AuxOutGNArray(,) As Byte
        Public PWRL(,) As Byte
        Public PWRH(,) As Byte
        Public PowILow(,) As Byte
        Public PowIHi(,) As Byte
        Public CarDetOnSet(,) As Byte
        Public CarDetOffSet(,) As Byte
        Public ChanBandWidth(,) As Byte
        Public COMNLOPWR() As Byte
        Public COMNHIPWR() As Byte
        Public Data_RX_Gain As Byte
        Public Data_RX_Offset As Byte

        Public Sub Initialize()
            ReDim TX_FR_REF(1, 1), RX_FR_REF(1, 1), MODBAL(1), CustMODBAL(1), DEVIATION(1), CustDEV(1)
            ReDim AuxInGNArray(1, 3), AuxOutGNArray(1, 3), PWRL(1, 1), PWRH(1, 1), PowILow(1, 1), PowIHi(1, 1)
            ReDim CarDetOnSet(1, 1), CarDetOffSet(1, 1), ChanBandWidth(1, 1), COMNLOPWR(1), COMNHIPWR(1)
        End Sub
    End Structure

    ''' <summary>
    ''' The rcps.ini record, read with FileGet and written with FilePut.
    ''' </summary>
    Structure IniDataStructure
        Public CurrComPort As Integer
        <VBFixedString(10)> Public CurrFingerCode As String
        <VBFixedString(20)> Public ModelName As String
        <VBFixedString(10)> Public ComSpeed As String
        Public iniCfg1 As Byte
        Public iniCfg2 As Byte
    End Structure

    Structure RadioDataStructure
        Public Radio As t_Radio
    End Structure

    Structure Radio2DataStructure
        Public Radio As t_Radio

        Public Sub Initialize()
            Radio.Initialize()
        End Sub
    End Structure

    Structure Print_Data
        Public P_data() As String
        Public P_font() As Font
        Public P_brush() As Brush
        Public P_x() As Integer
        Public P_y() As Integer
    End Structure

    Structure t_ConvChnl
        Public Freq As String
    End Structure

End Module
