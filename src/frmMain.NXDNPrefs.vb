' Edits NXDN preference values typed into seven rich text boxes and writes each accepted value
' both to RadioData.NXDNPrefs and to radio memory through SendCmd "*02" commands. One KeyPress
' handler serves all seven boxes and branches on the sender's name. Each branch follows the same
' path: filter keystrokes, restore OldValue on Escape, and on Enter validate with
' CompareMinMaxRTB, store the value, send it, and set bit 2048 in ChangesMade. The code shares
' state with the rest of the form: OldValue, MyLength, the SP index and the Ram_ address fields.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "NXDN Prefs"
    ''' <summary>
    ''' The sender is typed Object, so members such as name, text and SelectionAlignment are
    ''' resolved by late binding at run time. The rest of the method leans on OldValue already
    ''' holding the box's last accepted text, because Escape, a failed validation and an emptied box
    ''' all copy it back.
    ''' </summary>
    Private Sub rtb_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDestID.KeyPress, rtbGenUnitID.KeyPress, rtbDataTXDelay.KeyPress, rtbPreambleLength.KeyPress, rtbRXRAN.KeyPress, rtbTXRAN.KeyPress, rtbRXGroup.KeyPress
        ' Only the DataTXDelay branch uses i, to hold the scaled byte value.
        Dim i As Integer

        Select Case sender.name
            Case "rtbDestID"
                ' Space is swallowed by replacing the character with the null char instead of
                ' marking the event Handled.
                If e.KeyChar = " " Then
                    e.KeyChar = Nothing
                ElseIf e.KeyChar = Chr(Keys.Escape) Then
                    e.KeyChar = Nothing
                    sender.text = OldValue
                    sender.selectionalignment = HorizontalAlignment.Center
                Else
                    Select Case e.KeyChar
                        Case vbBack
                        ' Backspace matches the empty case and passes through unchanged.
                        Case vbCr  'Enter key
                            e.KeyChar = Nothing
                            ' MaxLength is reset to MyLength before validation, so it applies from
                            ' the next edit on.
                            sender.MaxLength = MyLength
                            ' All Call can be entered either as the number or as the word. Both
                            ' show "ALLCALL" in the box, but OldValue keeps "65535", so a later
                            ' Escape brings back the number rather than the word.
                            If sender.text = "65535" Or sender.text = "ALLCALL" Then
                                OldValue = "65535"
                                sender.text = "ALLCALL"
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                lblSumDestID.Text = sender.Text
                                Me.Cursor = Cursors.WaitCursor
                                RadioData.NXDNPrefs.DestID(SP) = 65535
                                ' The 16-bit ID is written as two single-byte writes, high byte at
                                ' Ram_DestID + 1 and low byte at Ram_DestID. For 1234 that is 1234
                                ' \ 256 = 4 (hex 04) and 1234 Mod 256 = 210 (hex D2).
                                SendCmd("*02" & formattedHexint(Ram_DestID + 1, 4) & formattedHex(CByte(RadioData.NXDNPrefs.DestID(SP) \ 256), 2) & vbCr, 2, 2, 1)
                                SendCmd("*02" & formattedHexint(Ram_DestID, 4) & formattedHex(CByte(RadioData.NXDNPrefs.DestID(SP) Mod 256), 2) & vbCr, 2, 2, 1)
                                Me.Cursor = Cursors.Default
                                ChangesMade = ChangesMade Or 2048
                                ' Index 1 of cmbCallType is taken to be Group, as the message
                                ' says. Setting the index here may fire that combo box's own
                                ' change handling.
                                If cmbCallType.SelectedIndex <> 1 Then
                                    MsgBox("A Call Type of Individual with a Destination ID of All Call (65535) is not valid. The Call Type is being set to Group.")
                                    cmbCallType.SelectedIndex = 1
                                End If
                            Else
                                ' If the value fails the min/max check, the box reverts to
                                ' OldValue and stays focused with all text selected so the user
                                ' can retype it.
                                If CompareMinMaxRTB(sender) = False Then
                                    sender.Text = OldValue
                                    sender.Focus()
                                    sender.SelectionAlignment = HorizontalAlignment.Center
                                    sender.SelectAll()
                                Else
                                    OldValue = sender.text
                                    sender.SelectionAlignment = HorizontalAlignment.Center
                                    lblSumDestID.Text = sender.Text
                                    Me.Cursor = Cursors.WaitCursor
                                    RadioData.NXDNPrefs.DestID(SP) = Val(sender.Text)
                                    SendCmd("*02" & formattedHexint(Ram_DestID + 1, 4) & formattedHex(CByte(RadioData.NXDNPrefs.DestID(SP) \ 256), 2) & vbCr, 2, 2, 1)
                                    SendCmd("*02" & formattedHexint(Ram_DestID, 4) & formattedHex(CByte(RadioData.NXDNPrefs.DestID(SP) Mod 256), 2) & vbCr, 2, 2, 1)
                                    Me.Cursor = Cursors.Default
                                    ChangesMade = ChangesMade Or 2048
                                End If
                            End If
                            ' If Enter leaves the box empty while a previous value exists, the
                            ' previous value is put back.
                            If sender.Text = "" And OldValue <> "" Then
                                sender.Text = OldValue
                                sender.focus()
                            End If
                        Case Else
                            ' Only this box accepts letters, which are upper-cased so that
                            ' "allcall" typed in lower case still matches "ALLCALL". Every other
                            ' non-digit character is discarded through Handled.
                            If Char.IsDigit(e.KeyChar) Then
                                sender.SelectionAlignment = HorizontalAlignment.Center
                            ElseIf Char.IsLetter(e.KeyChar) Then
                                e.KeyChar = UCase(e.KeyChar)
                                sender.SelectionAlignment = HorizontalAlignment.Center
                            Else
                                e.Handled = True
                            End If
                    End Select
                End If
            Case "rtbGenUnitID"
                If e.KeyChar = " " Then
                    e.KeyChar = Nothing
                ElseIf e.KeyChar = Chr(Keys.Escape) Then
                    e.KeyChar = Nothing
                    sender.text = OldValue
                    sender.selectionalignment = HorizontalAlignment.Center
                Else
                    Select Case e.KeyChar
                        Case vbBack
                        Case vbCr  'Enter key
                            e.KeyChar = Nothing
                            sender.MaxLength = MyLength
                            If CompareMinMaxRTB(sender) = False Then
                                sender.Text = OldValue
                                sender.Focus()
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                sender.SelectAll()
                            Else
                                OldValue = sender.text
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                lblSumGenUnitID.Text = sender.Text
                                Me.Cursor = Cursors.WaitCursor
                                ' The text is assigned to SUID by implicit conversion. Unlike the
                                ' per-index fields, SUID is a single value not indexed by SP.
                                RadioData.NXDNPrefs.SUID = rtbGenUnitID.Text
                                ' This uses the same high-byte/low-byte split as the Destination
                                ' ID, at Ram_SUID + 1 and Ram_SUID.
                                SendCmd("*02" & formattedHexint(Ram_SUID + 1, 4) & formattedHex(CByte(RadioData.NXDNPrefs.SUID \ 256), 2) & vbCr, 2, 2, 1)
                                SendCmd("*02" & formattedHexint(Ram_SUID, 4) & formattedHex(CByte(RadioData.NXDNPrefs.SUID Mod 256), 2) & vbCr, 2, 2, 1)
                                Me.Cursor = Cursors.Default
                                ChangesMade = ChangesMade Or 2048
                            End If
                            If sender.Text = "" And OldValue <> "" Then
                                sender.Text = OldValue
                                sender.focus()
                            End If
                        Case Else
                            If Char.IsDigit(e.KeyChar) Then
                                sender.SelectionAlignment = HorizontalAlignment.Center
                            Else
                                e.Handled = True
                            End If
                    End Select
                End If
            Case "rtbDataTXDelay"
                If e.KeyChar = " " Then
                    e.KeyChar = Nothing
                ElseIf e.KeyChar = Chr(Keys.Escape) Then
                    e.KeyChar = Nothing
                    sender.text = OldValue
                    sender.selectionalignment = HorizontalAlignment.Center
                Else
                    Select Case e.KeyChar
                        Case vbBack
                        Case vbCr  'Enter key
                            e.KeyChar = Nothing
                            sender.MaxLength = MyLength
                            If CompareMinMaxRTB(sender) = False Then
                                sender.Text = OldValue
                                sender.Focus()
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                sender.SelectAll()
                            Else
                                ' The delay in milliseconds is turned into a step count by
                                ' dividing by DataTXDelayTimeConst. Assigning the Double to an
                                ' Integer rounds to the nearest whole number, halves to even, so a
                                ' quotient of 3.6 becomes 4 and 2.5 becomes 2.
                                i = Val(sender.text) / DataTXDelayTimeConst
                                ' The stored value is one byte, so counts above 255 are clamped.
                                If i > 255 Then
                                    i = 255
                                End If
                                RadioData.NXDNPrefs.DataTXDelayTime(SP) = i
                                ' The box is rewritten to show what will actually be stored. The
                                ' top step shows "6000", steps 0 and 1 both show "24", and any
                                ' other step shows step times the constant, rounded to an integer.
                                ' With 4 steps, the box shows 4 × DataTXDelayTimeConst.
                                Select Case i
                                    Case 255
                                        sender.text = "6000"
                                    Case 0, 1
                                        sender.text = "24"
                                    Case Else
                                        sender.Text = (CInt(RadioData.NXDNPrefs.DataTXDelayTime(SP) * DataTXDelayTimeConst)).ToString
                                End Select
                                ' OldValue takes the rewritten text, not what the user typed, so
                                ' Escape restores the quantized value.
                                OldValue = sender.text
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                lblSumDataTXDelay.Text = sender.Text & " ms"
                                Me.Cursor = Cursors.WaitCursor
                                ' This is a single byte written at a fixed address with no SP
                                ' offset, although the value is also kept in the SP slot of
                                ' DataTXDelayTime.
                                SendCmd("*02" & formattedHexint(Ram_DataTXDelayTime, 4) & formattedHex(RadioData.NXDNPrefs.DataTXDelayTime(SP), 2) & vbCr, 2, 2, 1)
                                Me.Cursor = Cursors.Default
                                ChangesMade = ChangesMade Or 2048
                            End If
                            If sender.Text = "" And OldValue <> "" Then
                                sender.Text = OldValue
                                sender.focus()
                            End If
                        Case Else
                            If Char.IsDigit(e.KeyChar) Then
                                sender.SelectionAlignment = HorizontalAlignment.Center
                            Else
                                e.Handled = True
                            End If
                    End Select
                End If
            ' These three boxes share one validation path and differ only in the target field,
            ' address and summary label.
            Case "rtbTXRAN", "rtbRXRAN", "rtbPreambleLength"
                If e.KeyChar = " " Then
                    e.KeyChar = Nothing
                ElseIf e.KeyChar = Chr(Keys.Escape) Then
                    e.KeyChar = Nothing
                    sender.text = OldValue
                    sender.selectionalignment = HorizontalAlignment.Center
                Else
                    Select Case e.KeyChar
                        Case vbBack
                        Case vbCr  'Enter key
                            e.KeyChar = Nothing
                            sender.MaxLength = MyLength
                            If CompareMinMaxRTB(sender) = False Then
                                sender.Text = OldValue
                                sender.Focus()
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                sender.SelectAll()
                            Else
                                OldValue = sender.text
                                sender.SelectionAlignment = HorizontalAlignment.Center
                                Me.Cursor = Cursors.WaitCursor

                                Select Case sender.name
                                    Case "rtbTXRAN"
                                        ' Each of these settings is stored per index in RAM, with
                                        ' a stride of 10 bytes, so SP = 2 writes to Ram_TXRAN +
                                        ' 20. CByte needs the text to convert to a whole number
                                        ' from 0 to 255.
                                        SendCmd("*02" & formattedHexint(Ram_TXRAN + SP * 10, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
                                        ' The typed text is assigned to the array element by
                                        ' implicit conversion, after the byte has already been
                                        ' sent.
                                        RadioData.NXDNPrefs.TXRAN(SP) = sender.Text
                                        lblSumTX_RAN.Text = sender.Text
                                    Case "rtbRXRAN"
                                        SendCmd("*02" & formattedHexint(Ram_RXRAN + SP * 10, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
                                        RadioData.NXDNPrefs.RXRAN(SP) = sender.Text
                                        lblSumRX_RAN.Text = sender.Text
                                    Case "rtbPreambleLength"
                                        SendCmd("*02" & formattedHexint(Ram_PreAmbleLength + SP * 10, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
                                        RadioData.NXDNPrefs.PreAmblelength(SP) = sender.Text
                                        lblSumPreambleLength.Text = sender.Text
                                End Select

                                Me.Cursor = Cursors.Default
                                ' All seven boxes set the same ChangesMade bit, 2048, so the flag
                                ' records that some NXDN preference changed, not which one.
                                ChangesMade = ChangesMade Or 2048
                            End If
                            ' This is the same empty-box restore as in the other branches.
                            If sender.Text = "" And OldValue <> "" Then
                                sender.Text = OldValue
                                sender.focus()
                            End If
                        Case Else
                            If Char.IsDigit(e.KeyChar) Then
                                sender.SelectionAlignment = HorizontalAlignment.Center
                            Else
                                ' Anything other than a digit, Backspace, Enter, Escape or space
                                ' is rejected here.
                                e.Handled = True
                            End If
                    End Select
                End If
        End Select
    End Sub
#End Region

End Class
