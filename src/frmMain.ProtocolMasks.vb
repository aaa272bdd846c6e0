Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub rtbRP_DD_SUBUNIT_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_DD_SUBUNIT_ID.KeyPress
        'RP_DD_SUBUNIT_ID
        Const ASC_BACKSPACE = 8       'retain backspace in filter
        Const ASC_ENTER = 13
        Const ASC_SPACE = 32
        Const ASC_ESC = 27
        ' Space is blanked before the Select, so it never reaches any case as a real character.
        If e.KeyChar = Chr(ASC_SPACE) Then e.KeyChar = ChrW(0)
        Select Case e.KeyChar
            Case Chr(ASC_ESC)
                e.KeyChar = ChrW(0)
                ' Esc only restores the text. It sends nothing and leaves ChangesMade and
                ' ModemPrefs untouched.
                sender.Text = OldValue
            ' This case is empty on purpose. It lets backspace through; under Case Else it would
            ' be blocked as a non-digit.
            Case Chr(ASC_BACKSPACE)

            Case Chr(ASC_ENTER)     ' enter
                e.KeyChar = ChrW(0)
                ' The length limit is reapplied from MyLength on each Enter, before the value is
                ' checked.
                sender.MaxLength = MyLength
                ' A RichTextBox holds line breaks as vbLf, so a box containing only a line break
                ' counts as an empty entry and the last accepted value is put back.
                If sender.text = vbLf Then
                    sender.Text = OldValue ' dont allow enter only
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not CompareMinMaxRTB(sender) Then
                    sender.Text = OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    ' OldValue takes the new text before anything else, so the Leave handler sees
                    ' no difference and keeps the accepted value instead of reverting it.
                    OldValue = sender.Text
                    lblDDStationID.Text = rtbRP_DD_SYSTEM_ID.Text & "." & rtbRP_DD_GROUP_ID.Text & "." & rtbRP_DD_UNIT_ID.Text & "." & rtbRP_DD_SUBUNIT_ID.Text
                    ' The wait cursor is shown only for the duration of the SendCmd call.
                    Cursor = Cursors.WaitCursor
                    ' Each field sends its own number to formattedHexint (729 here; 738, 739 and
                    ' 740 for the system, group and unit masks). Copying a handler without
                    ' changing it writes to the wrong field.
                    SendCmd("*02" & formattedHexint(Ram_RP_DD_SUBUNIT_ID, 4) & formattedHex(sender.Text, 2) & Chr(13), 2, 2, 1) 'output to radios
                    Cursor = Cursors.Default
                    ' The stored preference is updated only after SendCmd returns, so it follows
                    ' what was sent.
                    RadioData.ModemPrefs.RP_DD_SUBUNIT_ID = sender.Text
                    ' OR only adds bit 11 (&H800 = 2048). Flags already set by other fields stay
                    ' set.
                    ChangesMade = ChangesMade Or &H800  'bit 11, RP and spanner - Receive
                End If
            Case Else
                ' InStr returns 0 when the character is not in the list, so anything but 0 to 9 is
                ' blanked. A minus sign or decimal point can never be typed.
                If InStr("0123456789", e.KeyChar) = 0 Then e.KeyChar = ChrW(0)    'prevent invalid keypresses
        End Select
    End Sub

    ''' <summary>
    ''' Typed digits not confirmed with Enter are dropped when focus moves away.
    ''' </summary>
    Private Sub rtbRP_DD_SUBUNIT_ID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_DD_SUBUNIT_ID.Leave
        'Discard an entry that was not confirmed with enter
        If Not (OldValue = sender.Text) Then
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub rtbRP_SYSTEM_MASK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_SYSTEM_MASK.Enter
        ' OldValue is one field shared by every box, so each box must record its own text on
        ' gaining focus. Otherwise Esc, Leave and rejected entries would restore another box's
        ' value.
        OldValue = sender.Text ' This used to be in text changed sub but would cause an exit on tabbing active text boxes
    End Sub

    Private Sub rtbRP_SYSTEM_MASK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_SYSTEM_MASK.KeyPress
        'RP_SYSTEM_MASK
        Const ASC_BACKSPACE = 8       'retain backspace in filter
        Const ASC_ENTER = 13
        Const ASC_SPACE = 32
        Const ASC_ESC = 27
        If e.KeyChar = Chr(ASC_SPACE) Then e.KeyChar = ChrW(0)
        Select Case e.KeyChar
            Case Chr(ASC_ESC)
                e.KeyChar = ChrW(0)
                sender.Text = OldValue
            Case Chr(ASC_BACKSPACE)
            Case Chr(ASC_ENTER)     ' enter
                e.KeyChar = ChrW(0)
                If sender.text = vbLf Then
                    ' In this handler the length limit is reapplied only when the entry is a bare
                    ' line break.
                    sender.MaxLength = MyLength
                    sender.Text = OldValue ' dont allow enter only
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not CompareMinMaxRTB(sender) Then
                    sender.Text = OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                    Exit Sub
                Else
                    OldValue = sender.Text
                    lblMask.Text = rtbRP_SYSTEM_MASK.Text & "." & rtbRP_GROUP_MASK.Text & "." & rtbRP_UNIT_MASK.Text & "." & rtbRP_SUBUNIT_MASK.Text
                    Cursor = Cursors.WaitCursor
                    SendCmd("*02" & formattedHexint(Ram_RP_SYSTEM_MASK, 4) & formattedHex(sender.Text, 2) & Chr(13), 2, 2, 1) 'output to radios
                    Cursor = Cursors.Default
                    RadioData.ModemPrefs.RP_SYSTEM_MASK = sender.Text
                    ChangesMade = ChangesMade Or &H800  'bit 11, RP and spanner - Receive
                End If
            Case Else
                If InStr("0123456789", e.KeyChar) = 0 Then e.KeyChar = ChrW(0)    'prevent invalid keypresses
        End Select
    End Sub


    Private Sub rtbRP_SYSTEM_MASK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_SYSTEM_MASK.Leave

        'Discard an entry that was not confirmed with enter
        If Not (OldValue = sender.Text) Then
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbRP_GROUP_MASK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_GROUP_MASK.Enter
        OldValue = sender.Text ' This used to be in text changed sub but would cause an exit on tabbing active text boxes
    End Sub

    Private Sub rtbRP_GROUP_MASK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_GROUP_MASK.KeyPress
        'RP_GROUP_MASK
        Const ASC_BACKSPACE = 8       'retain backspace in filter
        Const ASC_ENTER = 13
        Const ASC_SPACE = 32
        Const ASC_ESC = 27
        If e.KeyChar = Chr(ASC_SPACE) Then e.KeyChar = ChrW(0)
        Select Case e.KeyChar
            Case Chr(ASC_ESC)
                e.KeyChar = ChrW(0)
                sender.Text = OldValue
            Case Chr(ASC_BACKSPACE)

            Case Chr(ASC_ENTER)     ' enter
                e.KeyChar = ChrW(0)
                sender.MaxLength = MyLength
                If sender.text = vbLf Then
                    sender.Text = OldValue ' dont allow enter only
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not CompareMinMaxRTB(sender) Then
                    sender.Text = OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    OldValue = sender.Text
                    lblMask.Text = rtbRP_SYSTEM_MASK.Text & "." & rtbRP_GROUP_MASK.Text & "." & rtbRP_UNIT_MASK.Text & "." & rtbRP_SUBUNIT_MASK.Text
                    Cursor = Cursors.WaitCursor
                    SendCmd("*02" & formattedHexint(Ram_RP_GROUP_MASK, 4) & formattedHex(sender.Text, 2) & Chr(13), 2, 2, 1) 'output to radios
                    Cursor = Cursors.Default
                    RadioData.ModemPrefs.RP_GROUP_MASK = sender.Text
                    ChangesMade = ChangesMade Or &H800  'bit 11, RP and spanner - Receive
                End If
            Case Else
                If InStr("0123456789", e.KeyChar) = 0 Then e.KeyChar = ChrW(0)    'prevent invalid keypresses
        End Select
    End Sub

    Private Sub rtbRP_GROUP_MASK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_GROUP_MASK.Leave
        'Discard an entry that was not confirmed with enter
        If Not (OldValue = sender.Text) Then
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbRP_UNIT_MASK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_UNIT_MASK.Enter
        OldValue = sender.Text ' This used to be in text changed sub but would cause an exit on tabbing active text boxes
    End Sub

    Private Sub rtbRP_UNIT_MASK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_UNIT_MASK.KeyPress


        'RP_UNIT_MASK
        Const ASC_BACKSPACE = 8       'retain backspace in filter
        Const ASC_ENTER = 13
        Const ASC_SPACE = 32
        Const ASC_ESC = 27
        If e.KeyChar = Chr(ASC_SPACE) Then e.KeyChar = ChrW(0)
        Select Case e.KeyChar
            Case Chr(ASC_ESC)
                e.KeyChar = ChrW(0)
                sender.Text = OldValue
            Case Chr(ASC_BACKSPACE)

            Case Chr(ASC_ENTER)     ' enter
                e.KeyChar = ChrW(0)
                sender.MaxLength = MyLength
                If sender.text = vbLf Then
                    sender.Text = OldValue ' dont allow enter only
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                ElseIf Not CompareMinMaxRTB(sender) Then
                    sender.Text = OldValue
                    sender.Focus()
                    sender.SelectionAlignment = HorizontalAlignment.Center
                    sender.SelectAll()
                Else
                    OldValue = sender.Text
                    lblMask.Text = rtbRP_SYSTEM_MASK.Text & "." & rtbRP_GROUP_MASK.Text & "." & rtbRP_UNIT_MASK.Text & "." & rtbRP_SUBUNIT_MASK.Text
                    Cursor = Cursors.WaitCursor
                    SendCmd("*02" & formattedHexint(Ram_RP_UNIT_MASK, 4) & formattedHex(sender.Text, 2) & Chr(13), 2, 2, 1) 'output to radios
                    Cursor = Cursors.Default
                    RadioData.ModemPrefs.RP_UNIT_MASK = sender.Text
                    ChangesMade = ChangesMade Or &H800  'bit 11, RP and spanner - Receive
                End If
            Case Else
                If InStr("0123456789", e.KeyChar) = 0 Then e.KeyChar = ChrW(0)    'prevent invalid keypresses
        End Select
    End Sub

    Private Sub rtbRP_UNIT_MASK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_UNIT_MASK.Leave
        'Discard an entry that was not confirmed with enter
        If Not (OldValue = sender.Text) Then
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub


    Private Sub rtbRP_SUBUNIT_MASK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_SUBUNIT_MASK.Enter
        OldValue = sender.Text ' This used to be in text changed sub but would cause an exit on tabbing active text boxes
    End Sub

End Class
