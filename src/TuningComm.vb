''' <summary>
''' Number and text formatting for the radio's commands: hex digits are upper case and padded
''' with zeros on the left.
''' </summary>
Module TuningComm

    ''' <summary>
    ''' formattedHex(10, 2) = "0A".
    ''' </summary>
    Public Function formattedHex(ByVal value As Byte, ByVal digits As Integer) As String
        Return formattedHexint(value, digits)
    End Function

    ''' <summary>
    ''' formattedHexint(750, 4) = "02EE".
    ''' </summary>
    Public Function formattedHexint(ByVal value As Integer, ByVal digits As Integer) As String
        Return Hex(value).PadLeft(digits, "0"c)
    End Function

    ''' <summary>
    ''' HexFormat(1250, "0000") = "04E2": the hex of the rounded value, as wide as the pattern.
    ''' </summary>
    Public Function HexFormat(ByVal value As Double, ByVal pattern As String) As String
        Return formattedHexint(CInt(value), Len(pattern))
    End Function

    ''' <summary>
    ''' Pads the text with zeros on the left, formattedString("8", 2) = "08". A number is rounded
    ''' first, so 12.3 * 10 gives "0123" with 4 digits.
    ''' </summary>
    Public Function formattedString(ByVal value As Object, ByVal digits As Integer) As String
        If TypeOf value IsNot String Then value = CStr(Math.Round(CDbl(value)))
        Return CStr(value).PadLeft(digits, "0"c)
    End Function

    ''' <summary>
    ''' A whole number of fixed width, formattedString2(451000000, 9) = "451000000".
    ''' </summary>
    Public Function formattedString2(ByVal value As Double, ByVal digits As Integer) As String
        Return Format(value, New String("0"c, digits))
    End Function

    ''' <summary>
    ''' Upper-case hex text to a number, hex2num("01F4") = 500.
    ''' </summary>
    Public Function hex2num(ByVal hexText As String) As Long
        Return hex2numDbl(hexText)
    End Function

    ''' <summary>
    ''' As hex2num, for counters up to FFFFFFFF.
    ''' </summary>
    Public Function hex2numDbl(ByVal hexText As String) As Double
        Dim i As Integer
        For i = 1 To Len(hexText)
            hex2numDbl = hex2numDbl * 16 + HEXstr.IndexOf(Mid(hexText, i, 1))
        Next
    End Function

End Module
