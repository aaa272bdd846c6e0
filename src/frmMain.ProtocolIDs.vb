' Handlers for numeric ID boxes on the main form. Enter copies a box's text into the shared
' Globals.OldValue, KeyPress filters keys and commits on Enter, and Leave reverts any edit that
' was not committed. A commit checks the text with Range.CompareMinMaxRTB, rebuilds a dotted
' station-ID label from four boxes, sends a "*02" command through Comm.SendCmd, stores the byte in
' Structures.RadioData.ModemPrefs and sets flag 2048 in Globals.ChangesMade. All boxes share one
' OldValue, so a box's Enter must run before its KeyPress and Leave for a revert to restore that
' box's own text.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sender is typed As Object and used late-bound, so these handlers rely on Option Strict Off
    ''' and on the sender having RichTextBox members such as SelectionAlignment.
    ''' </summary>
    Private Sub rtbRP_UNIT_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        rtbRP_UNIT_ID.Leave
        ' A successful commit sets OldValue to the box's text, so only edits not confirmed with
        ' Enter differ here and are undone when focus leaves.
        If Not (Globals.OldValue = sender.Text) Then sender.Text = Globals.OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' Takes the snapshot that Escape, a failed range check and the Leave handler restore.
    ''' </summary>
    Private Sub rtbRP_SUBUNIT_ID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        rtbRP_SUBUNIT_ID.Enter
        Globals.OldValue = sender.Text
    End Sub
    Private Sub rtbRP_SUBUNIT_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        rtbRP_SUBUNIT_ID.Leave
        If Not (Globals.OldValue = sender.Text) Then sender.Text = Globals.OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' Keys fall into four cases: space is swallowed, Escape restores the snapshot, Backspace
    ''' passes through, and Enter commits. Any other key is kept only if it is a decimal digit.
    ''' </summary>
    Private Sub rtbRP_SUBUNIT_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles rtbRP_SUBUNIT_ID.KeyPress
        If e.KeyChar = " "c Then
            e.KeyChar = ControlChars.NullChar
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = ControlChars.NullChar
            sender.Text = Globals.OldValue
        Else
            ' Backspace is let through before the digit filter, which would otherwise swallow it.
            If e.KeyChar = vbBack Then Exit Sub
            If e.KeyChar = vbCr Then
                ' Enter is swallowed so no line break is inserted into the box.
                e.KeyChar = ControlChars.NullChar
                sender.MaxLength = MyLength
                ' Text made only of a line feed counts as an empty entry and is rejected like an
                ' out-of-range value: restore, refocus, re-center and select all so the user can
                ' type again.
                If sender.text = vbLf Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not Range.CompareMinMaxRTB(sender) Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    ' The snapshot is updated first, so the Leave that follows keeps the new value
                    ' instead of reverting it.
                    Globals.OldValue = sender.Text
                    lblSStationID.Text = rtbRP_SYSTEM_ID.Text & "." & rtbRP_GROUP_ID.Text & "." & rtbRP_UNIT_ID.Text & "." & rtbRP_SUBUNIT_ID.Text
                    Me.Cursor = Cursors.WaitCursor
                    ' The command is "*02", then the field's Ram_ value formatted to width 4, then
                    ' the entered byte formatted to width 2, then a carriage return. The wait
                    ' cursor is shown only while this call runs.
                    Comm.SendCmd("*02" + TuningComm.formattedHexint(Ram_RP_SUBUNIT_ID, 4) + TuningComm.formattedHex(CType(sender.Text, Byte), 2) + vbCr, 2, 2, 1)
                    Me.Cursor = Cursors.Default
                    ' The value is cached in ModemPrefs only after the send call returns.
                    Structures.RadioData.ModemPrefs.RP_SUBUNIT_ID = CType(sender.Text, Byte)
                    ' OR sets one flag bit and leaves the others as they were. For example,
                    ' ChangesMade = 5 becomes 2053, and committing again leaves it at 2053.
                    Globals.ChangesMade = Globals.ChangesMade Or 2048
                End If
            Else
                ' InStr returns the 1-based position of the key in the digit string, or 0 when it
                ' is absent, so any non-digit key is swallowed.
                If InStr("0123456789", e.KeyChar) <= 0 Then e.KeyChar = ControlChars.NullChar
            End If
        End If
    End Sub
    Private Sub rtbRP_DD_SYSTEM_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rtbRP_DD_SYSTEM_ID.Leave
        If Not (Globals.OldValue = sender.Text) Then sender.Text = Globals.OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbRP_DD_SYSTEM_ID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DD_SYSTEM_ID.Enter
        Globals.OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' Same key handling as the subunit box, but a commit here updates the DD label, the DD system
    ''' field in ModemPrefs and the device location named by Ram_RP_DD_SYSTEM_ID.
    ''' </summary>
    Private Sub rtbRP_DD_SYSTEM_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles rtbRP_DD_SYSTEM_ID.KeyPress
        If e.KeyChar = " "c Then
            e.KeyChar = ControlChars.NullChar
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = ControlChars.NullChar
            sender.Text = Globals.OldValue
        Else
            If e.KeyChar = vbBack Then Exit Sub
            If e.KeyChar = vbCr Then
                e.KeyChar = ControlChars.NullChar
                sender.MaxLength = MyLength
                If sender.text = vbLf Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not Range.CompareMinMaxRTB(sender) Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    Globals.OldValue = sender.Text
                    ' Each of the DD boxes rebuilds this same label, so it reflects whichever of
                    ' the four was committed last together with the current text of the other
                    ' three.
                    lblDDStationID.Text = rtbRP_DD_SYSTEM_ID.Text & "." & rtbRP_DD_GROUP_ID.Text & "." & rtbRP_DD_UNIT_ID.Text & "." & rtbRP_DD_SUBUNIT_ID.Text
                    Me.Cursor = Cursors.WaitCursor
                    Comm.SendCmd("*02" + TuningComm.formattedHexint(Ram_RP_DD_SYSTEM_ID, 4) + TuningComm.formattedHex(CType(sender.Text, Byte), 2) + vbCr, 2, 2, 1)
                    Me.Cursor = Cursors.Default
                    Structures.RadioData.ModemPrefs.RP_DD_SYSTEM_ID = CType(sender.Text, Byte)
                    Globals.ChangesMade = Globals.ChangesMade Or 2048
                End If
            Else
                If InStr("0123456789", e.KeyChar) <= 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub
    Private Sub rtbRP_DD_GROUP_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rtbRP_DD_GROUP_ID.Leave
        If Not (Globals.OldValue = sender.Text) Then sender.Text = Globals.OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbRP_DD_GROUP_ID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DD_GROUP_ID.Enter
        Globals.OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Commit path for the DD group box, which writes through Ram_RP_DD_GROUP_ID and sets
    ''' RP_DD_GROUP_ID.
    ''' </summary>
    Private Sub rtbRP_DD_GROUP_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles rtbRP_DD_GROUP_ID.KeyPress
        If e.KeyChar = " "c Then
            e.KeyChar = ControlChars.NullChar
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = ControlChars.NullChar
            sender.Text = Globals.OldValue
        Else
            If e.KeyChar = vbBack Then Exit Sub
            If e.KeyChar = vbCr Then
                e.KeyChar = ControlChars.NullChar
                sender.MaxLength = MyLength
                If sender.text = vbLf Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not Range.CompareMinMaxRTB(sender) Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    Globals.OldValue = sender.Text
                    ' Uses the current text of the other three DD boxes, which may hold committed
                    ' values or leftover text.
                    lblDDStationID.Text = rtbRP_DD_SYSTEM_ID.Text & "." & rtbRP_DD_GROUP_ID.Text & "." & rtbRP_DD_UNIT_ID.Text & "." & rtbRP_DD_SUBUNIT_ID.Text
                    Me.Cursor = Cursors.WaitCursor
                    Comm.SendCmd("*02" + TuningComm.formattedHexint(Ram_RP_DD_GROUP_ID, 4) + TuningComm.formattedHex(CType(sender.Text, Byte), 2) + vbCr, 2, 2, 1)
                    Me.Cursor = Cursors.Default
                    Structures.RadioData.ModemPrefs.RP_DD_GROUP_ID = CType(sender.Text, Byte)
                    Globals.ChangesMade = Globals.ChangesMade Or 2048
                End If
            Else
                If InStr("0123456789", e.KeyChar) <= 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverts to the shared snapshot, which the DD unit box's Enter handler refreshes.
    ''' </summary>
    Private Sub rtbRP_DD_UNIT_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles rtbRP_DD_UNIT_ID.Leave
        If Not (Globals.OldValue = sender.Text) Then sender.Text = Globals.OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbRP_DD_UNIT_ID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DD_UNIT_ID.Enter
        Globals.OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Fills the snapshot for the DD subunit box, which provides one of the four parts of the DD
    ''' label.
    ''' </summary>
    Private Sub rtbRP_DD_SUBUNIT_ID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DD_SUBUNIT_ID.Enter
        Globals.OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Commit path for the DD unit box, which writes through Ram_RP_DD_UNIT_ID and sets
    ''' RP_DD_UNIT_ID.
    ''' </summary>
    Private Sub rtbRP_DD_UNIT_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles rtbRP_DD_UNIT_ID.KeyPress
        If e.KeyChar = " "c Then
            e.KeyChar = ControlChars.NullChar
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = ControlChars.NullChar
            sender.Text = Globals.OldValue
        Else
            If e.KeyChar = vbBack Then Exit Sub
            If e.KeyChar = vbCr Then
                e.KeyChar = ControlChars.NullChar
                ' Unlike the other KeyPress handlers, this one resets MaxLength to MyLength only
                ' when the text is a lone line feed, not on every Enter.
                If sender.text = vbLf Then
                    sender.MaxLength = MyLength
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not Range.CompareMinMaxRTB(sender) Then
                    sender.Text = Globals.OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    Globals.OldValue = sender.Text
                    lblDDStationID.Text = rtbRP_DD_SYSTEM_ID.Text & "." & rtbRP_DD_GROUP_ID.Text & "." & rtbRP_DD_UNIT_ID.Text & "." & rtbRP_DD_SUBUNIT_ID.Text
                    Me.Cursor = Cursors.WaitCursor
                    ' The argument order matches the other commits: the address formatted to width
                    ' 4, the value to width 2, a carriage return, then 2, 2, 1.
                    Comm.SendCmd("*02" + TuningComm.formattedHexint(Ram_RP_DD_UNIT_ID, 4) + TuningComm.formattedHex(CType(sender.Text, Byte), 2) + vbCr, 2, 2, 1)
                    Me.Cursor = Cursors.Default
                    Structures.RadioData.ModemPrefs.RP_DD_UNIT_ID = CType(sender.Text, Byte)
                    ' The DD fields set the same 2048 flag as the subunit field, so the flag alone
                    ' does not show which of these boxes changed.
                    Globals.ChangesMade = Globals.ChangesMade Or 2048
                End If
            Else
                If InStr("0123456789", e.KeyChar) <= 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
            End If
        End If
    End Sub


End Class
