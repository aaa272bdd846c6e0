''' <summary>
''' Range checks for the edit boxes. A box's Tag holds its range as "D|min|max|" for a decimal
''' or "I|min|max|" for a whole number.
''' </summary>
Module Range

    ''' <summary>
    ''' True when the box's text is a number of the Tag's kind within its range.
    ''' </summary>
    Public Function CompareMinMaxRTB(ByVal box As RichTextBox) As Boolean
        Dim parts() As String = Split(box.Tag, "|")
        Dim text As String = Trim(box.Text)
        If Not IsNumeric(text) Then Return False
        If parts(0) = "I" AndAlso CDbl(text) <> Int(CDbl(text)) Then Return False
        Return CDbl(text) >= Val(parts(1)) And CDbl(text) <= Val(parts(2))
    End Function

    ''' <summary>
    ''' The tool-tip text of a Tag's range, e.g. "A number from 0 to 255".
    ''' </summary>
    Public Function ParseFieldMinMax2(ByVal tag As String) As String
        Dim parts() As String = Split(tag, "|")
        If UBound(parts) < 2 Then Return ""
        Return "A " & IIf(parts(0) = "I", "whole ", "") & "number from " & parts(1) & " to " & parts(2)
    End Function

End Module
