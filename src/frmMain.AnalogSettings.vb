' Keeps five settings (TXGN, RXGN, HiSq, LoSqSet and TXFreq) in step across a rich text box, a
' horizontal scroll bar and a mirror label each, and sends every committed value to the device
' through SendCmd. A value is committed by Return in the text box or by moving the scroll bar. The
' matching Update routine then sends the command and stores the value in both rows of its
' currAlignmentData array. The shared OldValue field holds the last committed text, captured on
' Enter and refreshed on each commit, so that Leave can restore it and drop edits never confirmed
' with Return. Each commit ORs a group bit into ChangesMade.
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub rtbTXGN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXGN.KeyPress
        ' And does not short-circuit, so EnterKeypress runs for every key; the commit below
        ' happens only when it returns True and the key is Return.
        If EnterKeypress(sender, e) And e.KeyChar = vbCr Then
            ' Clearing the key stops the carriage return from being inserted into the box.
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            ' The text is converted implicitly to the scroll bar's Integer value, so the scroll
            ' position follows the typed number.
            hsTXGN.Value = sender.Text
            OldValue = sender.Text
            ' The zero guard is needed because the "###" format turns 0 into an empty string; a
            ' typed 0 is left as entered.
            If Val(rtbTXGN.Text) <> 0 Then Me.rtbTXGN.Text = Format(Val(Me.rtbTXGN.Text), "###")
            sender.SelectionAlignment = HorizontalAlignment.Center
            Me.lblTXGN2.Text = sender.Text
            ' The wait cursor spans the device send in UpdateTXGN.
            Cursor = Cursors.WaitCursor
            UpdateTXGN()
            ' Bit 8 marks a change in this gain group; Or keeps bits already set by other
            ' settings.
            ChangesMade = ChangesMade Or 8
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbTXGN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXGN.Leave
        ' An edit not committed with Return is discarded here. The box reverts to OldValue,
        ' formatted with "##0" so that zero shows as "0" rather than empty.
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "##0")
        rtbTXGN.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsTXGN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsTXGN.Enter
        OldValue = Me.rtbTXGN.Text
    End Sub

    Private Sub hsTXGN_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsTXGN.Scroll
        ' Focus moves to the text box, so its Leave handler fires later; OldValue is updated below
        ' so that Leave keeps the scrolled value instead of reverting it.
        If Not rtbTXGN.Focused Then rtbTXGN.Focus()
        If e.NewValue <> e.OldValue Then
            OldValue = e.NewValue
            If Val(e.NewValue) <> 0 Then
                Me.rtbTXGN.Text = Format(Val(e.NewValue), "###")
            Else
                ' Written explicitly because the "###" format would leave the box empty for 0.
                Me.rtbTXGN.Text = "0"
            End If
            rtbTXGN.SelectionAlignment = HorizontalAlignment.Center
            Me.lblTXGN2.Text = Me.rtbTXGN.Text
            Cursor = Cursors.WaitCursor
            UpdateTXGN()
            ChangesMade = ChangesMade Or 8
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UpdateTXGN()
        Dim tempNum As String
        ' Zero is sent as "000"; other values go through formattedString with width 3. For text
        ' "42" the command is "*15", then formattedString("42", 3), then a carriage return.
        If Val(Me.rtbTXGN.Text) = 0 Then
            tempNum = "000"
        Else
            tempNum = formattedString(Me.rtbTXGN.Text, 3)
        End If
        SendCmd("*15" & tempNum & vbCr, 1, 2, 1)
        ' The same byte is stored in rows 0 and 1; CByte raises OverflowException for values
        ' outside 0 to 255.
        currAlignmentData.AuxInGNArray(0, 0) = CByte(Val(Me.rtbTXGN.Text))
        currAlignmentData.AuxInGNArray(1, 0) = currAlignmentData.AuxInGNArray(0, 0)
    End Sub

    Private Sub rtbRXGN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXGN.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbRXGN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXGN.KeyPress
        ' Same commit sequence as rtbTXGN_KeyPress, except that the label is copied before the
        ' text is reformatted.
        If EnterKeypress(Me.rtbRXGN, e) And e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsRXGN.Value = rtbRXGN.Text
            OldValue = Me.rtbRXGN.Text
            Me.lblRXGN2.Text = Me.rtbRXGN.Text
            If Val(Me.rtbRXGN.Text) <> 0 Then Me.rtbRXGN.Text = Format(Val(Me.rtbRXGN.Text), "###")
            Me.rtbRXGN.SelectionAlignment = HorizontalAlignment.Center
            Cursor = Cursors.WaitCursor
            UpdateRXGN()
            ChangesMade = ChangesMade Or 8
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbRXGN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRXGN.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "##0")
        rtbRXGN.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsRXGN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsRXGN.Enter
        OldValue = Me.rtbRXGN.Text
    End Sub

    Private Sub hsRXGN_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsRXGN.Scroll
        If Not rtbRXGN.Focused Then rtbRXGN.Focus()
        If e.NewValue <> e.OldValue Then
            OldValue = e.NewValue
            If Val(e.NewValue) <> 0 Then
                Me.rtbRXGN.Text = Format(Val(e.NewValue), "###")
            Else
                Me.rtbRXGN.Text = "0"
            End If
            rtbRXGN.SelectionAlignment = HorizontalAlignment.Center
            Me.lblRXGN2.Text = Me.rtbRXGN.Text
            Cursor = Cursors.WaitCursor
            UpdateRXGN()
            ChangesMade = ChangesMade Or 8
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UpdateRXGN()
        Dim tempNum As String
        If Val(Me.rtbRXGN.Text) = 0 Then
            tempNum = "000"
        Else
            tempNum = formattedString(Me.rtbRXGN.Text, 3)
        End If
        ' Uses prefix "*10" and fills AuxOutGNArray rows 0 and 1, as UpdateTXGN does for its own
        ' array.
        SendCmd("*10" & tempNum & vbCr, 1, 2, 1)
        currAlignmentData.AuxOutGNArray(0, 0) = CByte(Val(Me.rtbRXGN.Text))
        currAlignmentData.AuxOutGNArray(1, 0) = currAlignmentData.AuxOutGNArray(0, 0)
    End Sub

    Private Sub rtbHiSq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbHiSq.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbHiSq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbHiSq.KeyPress
        If EnterKeypress(Me.rtbHiSq, e) And e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            ' The scroll bar holds tenths, so typed "12.5" gives a scroll value of 125.
            hsHiSq.Value = rtbHiSq.Text * 10
            ' "###.0" keeps one decimal place; 0 displays as ".0" because ### prints no leading
            ' zero.
            Me.rtbHiSq.Text = Format(Val(Me.rtbHiSq.Text), "###.0")
            Me.rtbHiSq.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbHiSq.Text
            lblHiSq2.Text = rtbHiSq.Text
            Cursor = Cursors.WaitCursor
            UpdateHiSq()
            ChangesMade = ChangesMade Or 16
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbHiSq_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbHiSq.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        rtbHiSq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsHiSq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsHiSq.Enter
        OldValue = Me.rtbHiSq.Text
    End Sub

    Private Sub hsHiSq_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsHiSq.Scroll
        If Not rtbHiSq.Focused Then rtbHiSq.Focus()
        If e.NewValue <> e.OldValue Then
            ' Converts tenths back, so a scroll value of 125 shows as "12.5".
            rtbHiSq.Text = Format(e.NewValue / 10, "###.0")
            rtbHiSq.SelectionAlignment = HorizontalAlignment.Center
            ' OldValue gets the same formatted text, so Leave finds no difference and keeps it.
            OldValue = Format(e.NewValue / 10, "###.0")
            lblHiSq2.Text = rtbHiSq.Text
            Cursor = Cursors.WaitCursor
            UpdateHiSq()
            ChangesMade = ChangesMade Or 16
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UpdateHiSq()
        ' Sends "*11" followed by the absolute value in tenths at width 4, so 12.5 goes out as
        ' formattedString(125, 4).
        SendCmd("*11" & formattedString(Math.Abs(Val(rtbHiSq.Text) * 10), 4) & vbCr, 1, 2, 1)
        Dim tempNum As Integer = rtbHiSq.Text * 10
        Dim I As Integer
        For I = 0 To 1
            ' Splits the tenths value into a high byte in column 0 and a low byte in column 1, for
            ' both rows. For example, 3000 gives Int(3000 / 256) = 11 and 3000 And &HFF = 184.
            currAlignmentData.CarDetOnSet(I, 0) = Int(tempNum / 256) And &HFF
            currAlignmentData.CarDetOnSet(I, 1) = Int(tempNum And &HFF)
        Next
    End Sub

    Private Sub rtbLoSqSet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbLoSqSet.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbLoSqSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbLoSqSet.KeyPress
        If EnterKeypress(Me.rtbLoSqSet, e) And e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            hsLoSqSet.Value = rtbLoSqSet.Text * 10
            Me.rtbLoSqSet.Text = Format(Val(Me.rtbLoSqSet.Text), "###.0")
            Me.rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbLoSqSet.Text
            lblLoSqSet2.Text = rtbLoSqSet.Text
            Cursor = Cursors.WaitCursor
            UpdateLoSqSet()
            ChangesMade = ChangesMade Or 16
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub rtbLoSqSet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbLoSqSet.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsLoSqSet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsLoSqSet.Enter
        OldValue = Me.rtbLoSqSet.Text
    End Sub

    Private Sub hsLoSqSet_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsLoSqSet.Scroll
        If Not rtbLoSqSet.Focused Then rtbLoSqSet.Focus()
        If e.NewValue <> e.OldValue Then
            rtbLoSqSet.Text = Format(e.NewValue / 10, "###.0")
            rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center
            OldValue = Format(e.NewValue / 10, "###.0")
            lblLoSqSet2.Text = rtbLoSqSet.Text
            Cursor = Cursors.WaitCursor
            UpdateLoSqSet()
            ChangesMade = ChangesMade Or 16
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UpdateLoSqSet()
        ' Same encoding as UpdateHiSq, with prefix "*12" and the CarDetOffSet array. Here tempNum
        ' is a Single, which And converts to an integer before masking.
        SendCmd("*12" & formattedString(Math.Abs(Val(rtbLoSqSet.Text) * 10), 4) & vbCr, 1, 2, 1)
        Dim tempNum As Single = rtbLoSqSet.Text * 10
        Dim I As Integer
        For I = 0 To 1
            currAlignmentData.CarDetOffSet(I, 0) = Int(tempNum / 256) And &HFF
            currAlignmentData.CarDetOffSet(I, 1) = Int(tempNum And &HFF)
        Next
    End Sub

    Private Sub rtbTXFreq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbTXFreq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq.KeyPress
        ' This handler filters keys itself rather than calling EnterKeypress; spaces are dropped.
        If e.KeyChar = " "c Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = vbNullChar
            sender.Text = OldValue
            hsTXFreq.Value = rtbTXFreq.Text
            lblTXFreq2.Text = rtbTXFreq.Text
        ElseIf e.KeyChar = vbBack Then
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = vbNullChar
            sender.MaxLength = MyLength
            ' CompareMinMaxRTB decides whether the entry is accepted. On rejection the box is
            ' restored to OldValue with its text selected, and nothing is sent.
            If Not CompareMinMaxRTB(rtbTXFreq) Then
                Me.rtbTXFreq.Text = OldValue
                Me.rtbTXFreq.Focus()
                Me.rtbTXFreq.Select(0, rtbTXFreq.Text.Length)
            Else
                hsTXFreq.Value = rtbTXFreq.Text
                OldValue = rtbTXFreq.Text
                lblTXFreq2.Text = rtbTXFreq.Text
                Cursor = Cursors.WaitCursor
                UpdateTXFreq()
                ChangesMade = ChangesMade Or 32
            End If
            ' The cursor is reset on both the accepted and the rejected path.
            Cursor = Cursors.Default
        ElseIf InStr("0123456789-", e.KeyChar) <= 0 Then
            e.KeyChar = vbNullChar
        End If
        rtbTXFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbTXFreq_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXFreq.Leave
        ' Reverts without formatting, since this value is shown as a plain integer.
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsTXFreq_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsTXFreq.Enter
        ' Takes the scroll position as OldValue, not the text; both hold the same integer after a
        ' commit.
        OldValue = hsTXFreq.Value
    End Sub

    Private Sub hsTXFreq_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsTXFreq.Scroll
        If Not rtbTXFreq.Focused Then rtbTXFreq.Focus()
        If e.NewValue <> e.OldValue Then
            rtbTXFreq.Text = e.NewValue
            rtbTXFreq.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbTXFreq.Text
            lblTXFreq2.Text = rtbTXFreq.Text
            Cursor = Cursors.WaitCursor
            UpdateTXFreq()
            ChangesMade = ChangesMade Or 32
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UpdateTXFreq()
        ' Queries with "*96" and reads the second character of Echo as a hex digit; bit &H8 of it
        ' decides how the *16 command is sent.
        SendCmd("*96" & vbCr, 6, 2, 1)
        Dim miscLoopbackVar As Byte = hex2num(Mid(Echo, 2, 1))
        Dim tempNum As Integer
        If Val(rtbTXFreq.Text) < 0 Then
            If ((miscLoopbackVar And &H8) = &H8) Then
                ' Negative offsets are sent as "*16-" followed by the magnitude at width 4.
                SendCmd("*16-" & formattedString(Math.Abs(Val(rtbTXFreq.Text)), 4) & vbCr, 1, 2, 1)
            Else
                ' When bit &H8 is clear, the *16 command is wrapped between "*13" and "*14", with
                ' 100 ms pauses between sends. The pauses run on the UI thread, so the form does
                ' not respond meanwhile.
                SendCmd("*13" & vbCr, 1, 2, 1)
                Thread.Sleep(100)
                SendCmd("*16-" & formattedString(Math.Abs(Val(rtbTXFreq.Text)), 4) & vbCr, 1, 2, 1)
                Thread.Sleep(100)
                SendCmd("*14" & vbCr, 1, 2, 1)
            End If
        Else
            If ((miscLoopbackVar And &H8) = &H8) Then
                ' Positive and zero offsets use "*16+". This send passes 1, 1, 1 to SendCmd, where
                ' the other sends pass 1, 2, 1.
                SendCmd("*16+" & formattedString(Val(rtbTXFreq.Text), 4) & vbCr, 1, 1, 1)
            Else
                SendCmd("*13" & vbCr, 1, 2, 1)
                Thread.Sleep(100)
                SendCmd("*16+" & formattedString(Val(rtbTXFreq.Text), 4) & vbCr, 1, 1, 1)
                Thread.Sleep(100)
                SendCmd("*14" & vbCr, 1, 2, 1)
            End If
        End If
        ' Stored as (offset + 150) * 15, so -150 gives 0, 0 gives 2250 and 100 gives 3750.
        tempNum = (rtbTXFreq.Text + 150) * 15
        Dim I As Integer
        For I = 0 To 1
            ' Unlike the squelch arrays, the high byte goes to column 1 and the low byte to column
            ' 0. For example, 2250 gives 8 and 202.
            currAlignmentData.TX_FR_REF(I, 1) = Int(tempNum / 256) And &HFF
            currAlignmentData.TX_FR_REF(I, 0) = Int(tempNum And &HFF)
        Next
        ' A final 100 ms pause follows the last send before control returns to the caller, which
        ' still shows the wait cursor.
        Thread.Sleep(100)
    End Sub

End Class
