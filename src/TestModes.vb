''' <summary>
''' The test-pattern protocols that Update Radio asks about before it commits. Each name stands
''' for one of this program's own test-pattern modes in ModeProtocols.
''' </summary>
Enum TestModes As Byte
    NXDNTestPatternTransmit = ModeProtocols.MODE_TX_PACKET_GEN
    NXDNTestPatternReceive = ModeProtocols.MODE_BER
    RALREDORTestPatternCalibrate = ModeProtocols.MODE_SQUARE_GEN
    RALREDORTestPatternReceive = ModeProtocols.MODE_BER
    RALREDORTestPatternTransmit = ModeProtocols.MODE_TX_CARRIER
    TransparentUARTTestPattern = ModeProtocols.MODE_TX_PACKET_GEN
    MDCTestPatternReceive = ModeProtocols.MODE_1200Hz
    MDCTestPatternTransmit = ModeProtocols.MODE_1200Hz
    QuikTXPOCSAGTestPatternRX = ModeProtocols.MODE_2400Hz
    QuikTXPOCSAGTestPatternTransmit = ModeProtocols.MODE_2400Hz
End Enum
