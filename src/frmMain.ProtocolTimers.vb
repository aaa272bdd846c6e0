' Lets the user edit modem protocol settings and writes each committed value to the radio. Most
' numeric fields share one cycle: the Enter handler saves the text in the shared OldValue, and
' KeyPress lets only digits through. ESC restores OldValue, while the Enter key checks the value
' with CompareMinMaxRTB, sends a "*02" write (four-hex-digit address, two-hex-digit byte, carriage
' return), mirrors the value to a label and RadioData.ModemPrefs, and sets bit 2048 in
' ChangesMade. Leave puts OldValue back, so any edit not committed with the Enter key is
' discarded. The frame sync word combo box instead takes 3 to 12 printable characters and sends
' both the word and its symbol count.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub rtbRP_SUBUNIT_MASK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_SUBUNIT_MASK.KeyPress

        ' Spaces are suppressed before any other test, so they never reach the box.
        If e.KeyChar = " " Then e.KeyChar = ""
        If e.KeyChar = Chr(27) Then         ' ESC Key
            e.KeyChar = ""
            ' ESC discards the edit by restoring the value saved when the field was entered.
            sender.Text = OldValue
        ElseIf e.KeyChar = Chr(8) Then      ' BackSpace Key
        ElseIf e.KeyChar = Chr(13) Then            ' Enter Key
            e.KeyChar = ""
            ' Restores the length limit held in MyLength before the text is checked.
            sender.MaxLength = MyLength
            ' A box holding only a line feed counts as no entry, so the old value is restored and
            ' reselected for retyping.
            If sender.text = vbLf Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
                Exit Sub
            End If
            ' Out-of-range input is rejected the same way; nothing is sent and the stored
            ' preference is untouched.
            If CompareMinMaxRTB(sender) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
                Exit Sub
            End If

            ' OldValue is updated before sending, so the following Leave sees a match and keeps
            ' the new text.
            OldValue = sender.Text
            ' The label shows the full mask as four dotted parts built from the four mask boxes.
            lblMask.Text = rtbRP_SYSTEM_MASK.Text & "." & rtbRP_GROUP_MASK.Text & "." & rtbRP_UNIT_MASK.Text & "." & rtbRP_SUBUNIT_MASK.Text
            Cursor = Cursors.WaitCursor
            ' CByte accepts only 0 to 255, so the text must already be in a range that fits one
            ' byte when it reaches this call.
            SendCmd("*02" & formattedHexint(Ram_RP_SUBUNET_MASK, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
            '*02 02e5 xx: Set subnet mask (1 byte in hex).
            Cursor = Cursors.Default
            Structures.RadioData.ModemPrefs.RP_SUBNET_MASK = CByte(sender.Text)
            ' The Or sets only bit 2048 and leaves any other pending-change bits set.
            ChangesMade = ChangesMade Or 2048
        Else
            ' Backspace passed through the empty branch above; here every character other than a
            ' digit is dropped.
            If InStr("0123456789", e.KeyChar) <= 0 Then e.KeyChar = ""
        End If
    End Sub
    Private Sub rtbRP_SUBUNIT_MASK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_SUBUNIT_MASK.Leave
        ' Text not committed with the Enter key is thrown away when focus leaves.
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cbFSW_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFSW.Enter
        OldValue = sender.Text
    End Sub
    Private Sub cbFSW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFSW.KeyPress
        If e.KeyChar = " " Then e.KeyChar = ""
        If e.KeyChar = Chr(27) Then         ' ESC Key
            e.KeyChar = ""
            sender.Text = OldValue
        ElseIf e.KeyChar = Chr(&H8) Then     ' BackSpace Key
        ElseIf e.KeyChar = Chr(13) Then            ' Enter Key
            ' A length outside 3 to 12 is rejected with a message and the previous word is
            ' restored.
            If Len(sender.text) < 3 Or Len(sender.text) > 12 Then
                MsgBox("The Frame Sync Word must be 3 to 12 ASCII characters long!", MsgBoxStyle.Critical, "Invalid Frame Sync Word!")
                sender.Text = OldValue
                sender.Focus()
            Else
                UpdateFSW()
            End If
        ElseIf (Asc(e.KeyChar) > 32 And Asc(e.KeyChar) < 127) Then     ' printable characters
        Else
            e.KeyChar = ""
        End If
    End Sub
    Private Sub cbFSW_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFSW.SelectedIndexChanged
        ' Selection changes are ignored while Reading is True, so no write is sent then.
        If Reading = True Then Exit Sub
        UpdateFSW()
    End Sub
    Private Sub UpdateFSW()
        OldValue = cbFSW.Text
        ' Each character counts as two symbols, for example a five-character word gives 10.
        Dim tstr As String = Len(cbFSW.Text) * 2
        RadioData.ModemPrefs.NumSymbolsInFSW = tstr
        lbl_n_Sym_FSW.Text = tstr
        lbl_n_Sym_FSW2.Text = RadioData.ModemPrefs.NumSymbolsInFSW
        Dim tstr2 As String = cbFSW.Text
        RadioData.ModemPrefs.FSW = tstr2
        lblFSW3.Text = RadioData.ModemPrefs.FSW
        lblFSW.Text = RadioData.ModemPrefs.FSW
        ' FormatFSW rewrites tstr2 in place, so the reordered string, not the typed text, is what
        ' gets sent.
        FormatFSW(tstr2)
        Cursor = Cursors.WaitCursor
        SendChar("*02" & formattedHexint(Ram_FSW, 4) & tstr2 & vbCr, 300)
        ' The symbol count is at most 24 for a 12-character word, so it fits one byte.
        SendChar("*02" & formattedHexint(Ram_n_FSW_sym, 4) & formattedHex(CByte(tstr), 2) & vbCr, 300)
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reverses the order of two-character pairs. "ABCD" becomes "CDAB". When the length is odd,
    ''' the last character is sent first, padded with "0", so "ABCDE" becomes "0ECDAB".
    ''' </summary>
    Private Sub FormatFSW(ByRef tstr2 As String)
        Dim tstr As String = ""
        Dim tcntr As Integer
        If Len(tstr2) Mod 2 > 0 Then
            ' For odd lengths the walk starts two before the end, because the final character has
            ' already been used in the "0" pair.
            tcntr = Len(tstr2) - 2
            tstr &= "0" & Microsoft.VisualBasic.Right(tstr2, 1)
            Do While tcntr > 0
                tstr &= Mid(tstr2, tcntr, 2)
                tcntr -= 2
            Loop
        Else
            ' For even lengths the walk starts at the last pair's first character and steps back
            ' two at a time down to position 1.
            tcntr = Len(tstr2) - 1
            Do While tcntr > 0
                tstr &= Mid(tstr2, tcntr, 2)
                tcntr -= 2
            Loop
        End If
        tstr2 = tstr
    End Sub

    Private Sub rtbRP_MsgRtyLim_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_MsgRtyLim.Enter
        ' Saves the value so ESC or Leave can restore it.
        OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' Follows the same cycle as the subunit mask field and writes the message retry limit.
    ''' </summary>
    Private Sub rtbRP_MsgRtyLim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_MsgRtyLim.KeyPress
        If e.KeyChar = " " Then e.KeyChar = ""
        If e.KeyChar = Chr(27) Then         ' ESC Key
            e.KeyChar = ""
            sender.Text = OldValue
        ElseIf e.KeyChar = Chr(8) Then      ' BackSpace Key
        ElseIf e.KeyChar = Chr(13) Then            ' Enter Key
            e.KeyChar = ""
            sender.MaxLength = MyLength
            ' Rejected input is reselected so it can be retyped; no command is sent.
            If CompareMinMaxRTB(sender) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
                Exit Sub
            End If

            ' Committing updates OldValue so Leave keeps the new value.
            OldValue = sender.Text
            lblRP_MsgRtyLim.Text = rtbRP_MsgRtyLim.Text
            Cursor = Cursors.WaitCursor
            SendCmd("*02" & formattedHexint(Ram_RP_MsgRtyLim, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
            '*02 02e8 xx: Set message retry limit (1 byte in hex).
            Cursor = Cursors.Default
            RadioData.ModemPrefs.RP_MsgRtyLim = CByte(sender.Text)
            ' Marks a modem-preference change without clearing other flags.
            ChangesMade = ChangesMade Or 2048
        Else
            If InStr("0123456789", e.KeyChar) <= 0 Then e.KeyChar = ""
        End If
    End Sub
    Private Sub rtbRP_MsgRtyLim_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_MsgRtyLim.Leave
        ' Uncommitted edits revert when focus leaves.
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbRP_TimeOutTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_TimeOutTime.Enter
        ' Saves the value so ESC or Leave can restore it.
        OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' Follows the same cycle and writes the time-out time byte.
    ''' </summary>
    Private Sub rtbRP_TimeOutTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_TimeOutTime.KeyPress
        If e.KeyChar = " " Then e.KeyChar = ""
        If e.KeyChar = Chr(27) Then         ' ESC Key
            e.KeyChar = ""
            sender.Text = OldValue
        ElseIf e.KeyChar = Chr(8) Then      ' BackSpace Key
        ElseIf e.KeyChar = Chr(13) Then            ' Enter Key
            e.KeyChar = ""
            sender.MaxLength = MyLength
            ' Out-of-range input restores the saved value and sends nothing.
            If CompareMinMaxRTB(sender) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
                Exit Sub
            End If

            ' OldValue must change before Leave runs, otherwise the new value would be reverted.
            OldValue = sender.Text
            lblRP_TimeOutTime.Text = rtbRP_TimeOutTime.Text
            Cursor = Cursors.WaitCursor
            SendCmd("*02" & formattedHexint(Ram_RP_TimeOutTime, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
            '*02 02e7 xx: Set time-out time (1 byte in hex).
            Cursor = Cursors.Default
            RadioData.ModemPrefs.RP_TimeOutTime = CByte(sender.Text)
            ChangesMade = ChangesMade Or 2048
        Else
            If InStr("0123456789", e.KeyChar) <= 0 Then e.KeyChar = ""
        End If
    End Sub
    Private Sub rtbRP_TimeOutTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_TimeOutTime.Leave
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Saves the value so ESC or Leave can restore it.
    ''' </summary>
    Private Sub rtbRP_DeadCarBefrSymSync_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DeadCarBefrSymSync.Enter
        OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' Follows the same cycle and writes the dead carrier time before symbol sync; it also
    ''' recenters the text after ESC, after a commit and after each digit.
    ''' </summary>
    Private Sub rtbRP_DeadCarBefrSymSync_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_DeadCarBefrSymSync.KeyPress
        If e.KeyChar = " " Then e.KeyChar = ""
        If e.KeyChar = Chr(27) Then         ' ESC Key
            e.KeyChar = ""
            sender.Text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = Chr(8) Then      ' BackSpace Key
        ElseIf e.KeyChar = Chr(13) Then            ' Enter Key
            e.KeyChar = ""
            sender.MaxLength = MyLength
            If CompareMinMaxRTB(sender) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center
                sender.SelectAll()
                Exit Sub
            End If

            ' Centering is reapplied before the value is sent and stored.
            sender.SelectionAlignment = HorizontalAlignment.Center
            OldValue = sender.Text
            lblRP_DeadCarBefrSymSync.Text = rtbRP_DeadCarBefrSymSync.Text
            Cursor = Cursors.WaitCursor
            SendCmd("*02" & formattedHexint(Ram_RP_DeadCarBefrSymSync, 4) & formattedHex(CByte(sender.Text), 2) & vbCr, 2, 2, 1)
            '*02 02e9 xx: Set dead carrier time before symbol synchronization (1 byte in hex).
            Cursor = Cursors.Default
            RadioData.ModemPrefs.RP_DeadCarBefrSymSync = CByte(sender.Text)
            ChangesMade = ChangesMade Or 2048
        Else
            ' Each accepted digit recenters the text; any other key is suppressed.
            If InStr("0123456789", e.KeyChar) > 0 Then
                sender.SelectionAlignment = HorizontalAlignment.Center
            Else
                e.KeyChar = ""
            End If
        End If
    End Sub
    Private Sub rtbRP_DeadCarBefrSymSync_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DeadCarBefrSymSync.Leave
        ' Uncommitted edits revert when focus leaves.
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbRP_PartPacketTimeOut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_PartPacketTimeOut.Enter
        ' Saves the partial-packet time-out value as the one that ESC or Leave restores.
        OldValue = sender.Text
    End Sub
End Class
