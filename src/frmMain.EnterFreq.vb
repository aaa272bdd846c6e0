' Handles each key pressed in a channel's transmit or receive frequency box. While the user types,
' it filters the input. On Enter, it turns the text into a frequency, checks it against the
' radio's band limits, snaps it to a channel step and writes it through FreqSetting. After a
' transmit frequency is written, the channel's balance and deviation bytes are either rewritten
' from the loaded alignment data or read back from the radio, and then the tables and channel
' displays are refreshed. OldValue holds the last accepted text and is put back when a write fails
' or an out-of-band entry is cancelled.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Text length of the box when the last digit key arrived, used to decide when the decimal
	''' point is inserted automatically.
	''' </summary>
	Private El As Integer


    ''' <summary>
    ''' Returns True when the key was handled, even if it was swallowed by setting KeyChar to
    ''' ChrW(0). It returns False only through the error exit after a failed write or radio command.
    ''' TxOrRx selects which frequency FreqSetting writes, and only the TX value triggers the
    ''' balance and deviation handling. sender is used late bound, so it must offer Text, MaxLength,
    ''' TextLength, SelectionStart and SelectionAlignment.
    ''' </summary>
    Public Function EnterFreq(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal TxOrRx As Integer, ByRef sender As System.Object) As Object
        Dim formattedfreq As String
        Dim Mess2 As String
        Dim mcount As Integer
        EnterFreq = False
        Dim NewFreq As Double
        Dim FracValue As Long
        Dim StepValue As Long
        Dim Lowvalue As Long
        Dim Highvalue As Long
        Dim donestate As String

        Select Case e.KeyChar
            'if user typed bsp (delete char to left of current position)
            Case ChrW(8)
                'if user pressed backspace do nothing
            Case ChrW(13)
                ' The Enter key is swallowed so it never reaches the box as a new line.
                e.KeyChar = ChrW(0)
                ' The length limit is reset from MyLength before the box text is replaced by the
                ' formatted value.
                sender.MaxLength = MyLength
                formattedfreq = ""
                'strip out all characters except i.e.number
                For mcount = 1 To Len(sender.Text)
                    ' Every character other than digits and '-' is dropped, the point included, so
                    ' the position of the digits alone sets the value.
                    Mess2 = Mid(sender.Text, mcount, 1)
                    'if the character is - make it a 0
                    If Mess2 = "-" Then
                        formattedfreq = formattedfreq & "0"
                    ElseIf IsNumeric(Mess2) Then
                        'if an actual number add it to the new value for the current field
                        formattedfreq = formattedfreq & Mess2
                    End If
                Next mcount

                'pad with zero's as needed
                If formattedfreq = "" Then
                    ' An empty entry becomes 0, which later takes the channel-disable path.
                    formattedfreq = "0"
                Else
                    'add zero's to right until length = 9
                    While (Len(formattedfreq) < 9)
                        ' The point is dropped, so three digits are assumed before it: "146.52"
                        ' gives "14652", padded to "146520000" Hz, then 146.52 MHz. More than nine
                        ' digits are kept as they are.
                        formattedfreq = formattedfreq & "0"
                    End While
                End If

                ' Str always writes a point, as Val reads it, whatever the culture.
                formattedfreq = Str(CDbl(formattedfreq) / 1000000)

                ' donestate starts as 1, the value an OK answer also gives, so in-band entries
                ' pass straight through; it is compared with numbers because Option Strict is off.
                donestate = 1
                'force a numeric value

                If (Val(formattedfreq) < RadioData.ReadOnlys.FREQLOWLIM / 1000000 Or Val(formattedfreq) > RadioData.ReadOnlys.FREQHILIM / 1000000) And (Val(formattedfreq) <> 0) Then
                    Warnformtxt = "Warning! The frequency is out of band. Using out of band frequencies may reduce" & vbCr & "the radio's performance or render it inoperative on that channel. Select ""OK"" to " & vbCr & "use the entered frequency, or ""Cancel""."
                    ' Cancel gives 2, which fails the next test and sends the entry to the final
                    ' Else, where OldValue is restored.
                    donestate = CStr(MsgBox(Warnformtxt, MsgBoxStyle.OkCancel, "Warning!"))
                End If

                If donestate = 1 And Val(formattedfreq) > 0 Then


                    'Update frequency listing
                    If VHFmodel Then
                        ' The entry in Hz plus 75 is divided by both candidate steps, 3.125 kHz
                        ' and 2.5 kHz, and the step with the smaller remainder is taken as the
                        ' raster. For 146.52 MHz, 146520075 leaves 1325 against 3125 and 75
                        ' against 2500, so the entry is rounded to a 2.5 kHz multiple and shown as
                        ' 146.520000.
                        NewFreq = Val(formattedfreq) * 1000000 + 75
                        FracValue = CLng(NewFreq) \ 3125
                        StepValue = CLng(NewFreq) \ 2500
                        Highvalue = CLng(NewFreq - FracValue * 3125)
                        Lowvalue = CLng(NewFreq - StepValue * 2500)

                        If Highvalue < Lowvalue Then
                            ' The outer Math.Round trims the binary error left by multiplying by
                            ' the step, so Format shows the exact step value.
                            sender.Text = Format(Math.Round(0.003125 * Math.Round(Val(formattedfreq) / 0.003125, 0), 6), "###.000000")
                        Else
                            sender.Text = Format(Math.Round(0.0025 * Math.Round(Val(formattedfreq) / 0.0025, 0), 5), "###.000000")
                        End If
                    Else
                        ' The same choice is made between 6.25 kHz and 5 kHz. For 446.00625 MHz,
                        ' 446006325 leaves 75 against 625 and 325 against 500, so the entry is
                        ' rounded to 6.25 kHz steps and stays 446.006250.
                        NewFreq = Val(formattedfreq) * 1000000 + 75
                        FracValue = CLng(NewFreq) \ 625
                        StepValue = CLng(NewFreq) \ 500
                        Highvalue = CLng(NewFreq - FracValue * 625)
                        Lowvalue = CLng(NewFreq - StepValue * 500)

                        If Highvalue < Lowvalue Then
                            sender.Text = Format(Math.Round(0.00625 * Math.Round(Val(formattedfreq) / 0.00625, 0), 5), "###.000000")
                        Else
                            sender.Text = Format(Math.Round(0.005 * Math.Round(Val(formattedfreq) / 0.005, 0), 5), "###.000000")
                        End If
                    End If


                    'center numbers
                    sender.SelectionAlignment = HorizontalAlignment.Center

                    'refresh screen
                    Me.Refresh()

                    'write changes
                    If Not (FreqSetting(TxOrRx, sender.Text)) Then
                        ' A False from FreqSetting means the frequency was not written, so the
                        ' previous text is put back before the error exit.
                        sender.Text = OldValue
                        GoTo EnderrFreq
                    Else
                        OldValue = sender.Text

                        ' Only a transmit change touches the per-channel balance and deviation
                        ' data. ChanIndex counts from 1, so ChanIndex - 1 indexes the alignment
                        ' arrays.
                        If (TxOrRx = TX) Then
                            ' Bit 128 of CustMODBAL or CustDEV marks a customized value, and the
                            ' message is narrowed to whichever of the two is set.
                            If (currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) = 128 Or (currAlignmentData.CustDEV(ChanIndex - 1) And 128) = 128 Then
                                Warnformtxt = "Warning! This channel has customized Balance and Deviation data! " & vbCr & "Do you wish to keep this data?"
                                If (currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) = 128 And (currAlignmentData.CustDEV(ChanIndex - 1) And 128) <> 128 Then
                                    Warnformtxt = "Warning! This channel has customized Balance data! " & vbCr & "Do you wish to keep this data?"
                                ElseIf (currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) <> 128 And (currAlignmentData.CustDEV(ChanIndex - 1) And 128) = 128 Then
                                    Warnformtxt = "Warning! This channel has customized Deviation data! " & vbCr & "Do you wish to keep this data?"
                                End If

                                ' Yes keeps the customized values by writing them to the radio.
                                ' No, like the branch without customizations, replaces both from
                                ' what the radio holds.
                                donestate = CStr(MsgBox(Warnformtxt, MsgBoxStyle.YesNo, "Warning!"))
                                Me.Refresh()

                                If donestate = vbYes Then 'he'd like to keep the customized data uploaded with the codeplug
                                    If (currAlignmentData.CustDEV(ChanIndex - 1) And 128) = 128 Then
                                        ' A customized deviation is written to the byte after
                                        ' EE_DeviationOffset inside this channel's block, which
                                        ' starts at EEChanStart plus the channel index times
                                        ' SZ_CHANNEL_STRUCT.
                                        If Not SendCmd20(formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_DeviationOffset + 1, 4), formattedString(currAlignmentData.DEVIATION(ChanIndex - 1), 4), CByte(ChanIndex - 1)) Then GoTo EnderrFreq
                                    Else
                                        ' The *05 command reads from EE_DeviationOffset itself.
                                        ' Characters 3–4 of the reply become the flag and 5–6 the
                                        ' value, which fits the write above landing one byte
                                        ' later.
                                        If SendCmd("*05" & formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_DeviationOffset, 4) & Chr(13), 7, 1, 1) Then
                                            currAlignmentData.DEVIATION(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 5, 2)))
                                            currAlignmentData.CustDEV(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 3, 2)))
                                        Else
                                            GoTo EnderrFreq
                                        End If
                                    End If

                                    ' As for the deviation, bit 128 takes the write path, and the
                                    ' flag is then set to 128.
                                    If (currAlignmentData.CustMODBAL(ChanIndex - 1) And 128) = 128 Then
                                        If Not SendCmd19(formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_ModBalOffset + 1, 4), formattedString(currAlignmentData.MODBAL(ChanIndex - 1), 4), CByte(ChanIndex - 1)) Then
                                            GoTo EnderrFreq
                                        Else
                                            currAlignmentData.CustMODBAL(ChanIndex - 1) = 128
                                        End If
                                    Else
                                        If SendCmd("*05" & formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_ModBalOffset, 4) & Chr(13), 7, 1, 1) Then
                                            currAlignmentData.MODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 5, 2)))
                                            currAlignmentData.CustMODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 3, 2)))
                                        Else
                                            GoTo EnderrFreq
                                        End If
                                    End If
                                Else 'not customized
                                    ' Reading balance and then deviation back makes the in-memory
                                    ' copies match what the radio now holds for this channel.
                                    If SendCmd("*05" & formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_ModBalOffset, 4) & Chr(13), 7, 1, 1) Then
                                        currAlignmentData.MODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 5, 2)))
                                        currAlignmentData.CustMODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 3, 2)))
                                    Else
                                        GoTo EnderrFreq
                                    End If
                                    If SendCmd("*05" & formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_DeviationOffset, 4) & Chr(13), 7, 1, 1) Then
                                        currAlignmentData.DEVIATION(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 5, 2)))
                                        currAlignmentData.CustDEV(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 3, 2)))
                                    Else
                                        GoTo EnderrFreq
                                    End If
                                End If
                            Else 'No customizations
                                If SendCmd("*05" & formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_ModBalOffset, 4) & Chr(13), 7, 1, 1) Then
                                    currAlignmentData.MODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 5, 2)))
                                    currAlignmentData.CustMODBAL(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 3, 2)))
                                Else
                                    GoTo EnderrFreq
                                End If

                                If SendCmd("*05" & formattedHexint(((ChanIndex - 1) * SZ_CHANNEL_STRUCT) + EEChanStart + EE_DeviationOffset, 4) & Chr(13), 7, 1, 1) Then
                                    currAlignmentData.DEVIATION(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 5, 2)))
                                    currAlignmentData.CustDEV(ChanIndex - 1) = CByte(hex2num(Mid(Echo, 3, 2)))
                                Else
                                    GoTo EnderrFreq
                                End If
                            End If
                            ' The tables are reloaded only after every read or write has
                            ' succeeded, since any failure leaves through EnderrFreq before this
                            ' point.
                            LoadDevTable()
                            LoadBalTable()
                            LoadHiPowerTable()
                            LoadLowPowerTable()

                        End If
                        ' Both of these calls run for receive changes as well as transmit ones.
                        Call UpdateRNET()
                        Call UpdateChanCmbo()
                    End If
                ElseIf Val(formattedfreq) = 0 Then
                    'frequency set to zero so disable channel

                    sender.Text = "000.000000"

                    'write changes
                    If Not (FreqSetting(TxOrRx, sender.Text)) Then
                        sender.Text = OldValue
                        GoTo EnderrFreq
                    Else
                        ' After a successful zero write the box shows dashes, and OldValue takes
                        ' them, so a later failed write restores the disabled look.
                        sender.Text = "---.------"
                        OldValue = sender.Text
                        'reload table items
                        LoadBalTable()
                        LoadDevTable()
                        LoadHiPowerTable()
                        LoadLowPowerTable()
                        Call UpdateRNET()
                        Call UpdateChanCmbo()
                    End If
                Else
                    ' Reached when an out-of-band entry was cancelled, leaving the box as it was
                    ' before the entry.
                    sender.Text = OldValue
                End If

            Case "."c
                'allow only one decimal point

                If Not (InStr(1, sender.Text, ".", vbTextCompare) = 0) Then
                    ' A point is swallowed when the text already holds one, so only the first
                    ' point typed is kept.
                    e.KeyChar = ChrW(0)
                End If
            Case Else
                'allow numbers and decimals only
                If Not (InStr("0123456789.", CStr(e.KeyChar)) > 0) Then
                    ' Since '.' is caught by the case above, only digits get past this test.
                    e.KeyChar = ChrW(0)
                Else
                    El = sender.TextLength
                    ' When three digits are already typed without a point, one is inserted and the
                    ' caret is moved after it. The typed key is not cleared, so the box then
                    ' appends it: typing 1, 4, 6, 5 gives 146.5.
                    If El = 3 And (InStr(1, sender.Text, ".", vbTextCompare) = 0) Then
                        'enter a decimal place if three numbers are entered in a row and a cap was not used
                        sender.Text = Mid(sender.Text, 1, 3) & "."
                        El = 4
                        sender.SelectionStart = El
                    End If
                End If


        End Select

        'set return value to true
        EnterFreq = True
        ' The cursor is reset on both the normal and the error exit.
        Me.Cursor = Cursors.Default
        Exit Function

' This is the shared failure exit, and the function result keeps the False set at the start.
EnderrFreq:
        MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        Me.Cursor = Cursors.Default
    End Function

End Class
