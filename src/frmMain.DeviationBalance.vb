' Handles the form's editors for RX frequency offset, high and low deviation, high and low
' modulation balance, and channel 1 deviation, each a rich text box paired with a scroll bar.
' Enter handlers save the current text in the shared OldValue so Escape or Leave can put it back.
' Pressing Enter or scrolling sends the value to the radio through an Update routine and sets a
' bit in ChangesMade: 1024 for RX frequency, 128 for deviation and 256 for balance. The deviation
' and balance Update routines copy the radio's reply from Echo into Echo2, so they must run before
' the matching Sort routine, which parses Echo2 and reloads the display table. AdjRXFreq stops the
' RX frequency Enter handler from repeating its work while the field stays in use.
Imports System.Math
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs its body only on the first entry, because AdjRXFreq stays True until a Leave handler
    ''' clears it. It saves the text for Escape and rewrites the channel combo's caption to show a
    ''' local oscillator value. For VHF models that value is the channel frequency plus 43.65 MHz,
    ''' and for other models it is the frequency minus 43.65 MHz. For example, a FreqCh entry of
    ''' 150000000 on a VHF model shows 193.65 MHz.
    ''' </summary>
    Private Sub rtbRXFreq_Enter(sender As System.Object, e As System.EventArgs) Handles rtbRXFreq.Enter
        Dim index As Byte
        If AdjRXFreq = False Then
            AdjRXFreq = True
            OldValue = sender.Text
            ' Index 2 is the hardware-selected channel, so the radio is queried with *96 to learn
            ' which channel is actually active.
            If cmbSelectChan.SelectedIndex = 2 Then
                SendCmd("*96" & vbCr, 7, 2, 1)
                ' Takes two characters from the reply at position 5, passes them through hex2num
                ' and keeps only the low three bits, giving 0 to 7. A reply of "0B" gives 11 And 7
                ' = 3, which is displayed as channel 4.
                index = hex2num(Mid(Echo, 5, 2)) And &H7
                If VHFmodel = True Then
                    cmbSelectChan.Text = "Hardware Chan Select " & index + 1 &
                                       " *Local Oscillator:  " & FreqCh(index, 1) / 1000000.0 + 43.65 & " MHz  * "
                Else
                    cmbSelectChan.Text = "Hardware Chan Select " & index + 1 &
                                       " *Local Oscillator:  " & FreqCh(index, 1) / 1000000.0 - 43.65 & " MHz  * "
                End If
            ElseIf cmbSelectChan.SelectedIndex = 3 Then
                ' Indices 3 and 4 use RADFRQL and RADFRQH as they stand, with no division by
                ' 1,000,000, unlike the FreqCh cases.
                If VHFmodel = True Then
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 &
                                       " *Local Oscillator:  " & RadioData.ReadOnlys.RADFRQL + 43.65 & " MHz  * "
                Else
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 &
                                       " *Local Oscillator:  " & RadioData.ReadOnlys.RADFRQL - 43.65 & " MHz  * "
                End If

            ElseIf cmbSelectChan.SelectedIndex = 4 Then
                If VHFmodel = True Then
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 &
                                       " *Local Oscillator:  " & RadioData.ReadOnlys.RADFRQH + 43.65 & " MHz  * "
                Else
                    cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 &
                                       " *Local Oscillator:  " & RadioData.ReadOnlys.RADFRQH - 43.65 & " MHz  * "
                End If
            Else
                    ' Any other index reads FreqCh directly at the selected index.
                    If VHFmodel = True Then
                        cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 &
                                           " *Local Oscillator:  " & FreqCh(cmbSelectChan.SelectedIndex, 1) / 1000000.0 + 43.65 & " MHz  * "
                    Else
                        cmbSelectChan.Text = "Hardware Chan Select " & cmbSelectChan.SelectedIndex + 1 &
                                           " *Local Oscillator:  " & FreqCh(cmbSelectChan.SelectedIndex, 1) / 1000000.0 - 43.65 & " MHz  * "
                    End If

            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbRXFreq_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq.KeyPress
        ' Spaces are discarded. Setting KeyChar to character 0 cancels the key.
        If e.KeyChar = Chr(Keys.Space) Then
            e.KeyChar = ChrW(0)

        ElseIf e.KeyChar = Chr(Keys.Escape) Then  'escape
            ' Escape puts the saved value back into the text box, the scroll bar and the label.
            ' The scroll bar assignment relies on VB converting the text to an integer.
            e.KeyChar = ChrW(0)
            rtbRXFreq.Text = OldValue
            hsRXFreq.Value = rtbRXFreq.Text
            lblRXFreq2.Text = rtbRXFreq.Text
        Else
            If Not e.KeyChar = Chr(Keys.Back) Then
                ' Backspace falls through untouched so editing still works. Enter validates the
                ' value with CompareMinMaxRTB. Out-of-range input is replaced by OldValue and
                ' selected, so the user can type over it.
                If e.KeyChar = Chr(Keys.Enter) Then
                    e.KeyChar = ChrW(0)
                    sender.MaxLength = MyLength
                    If CompareMinMaxRTB(rtbRXFreq) = False Then
                        rtbRXFreq.Text = OldValue
                        rtbRXFreq.Focus()
                        rtbRXFreq.Select(0, rtbRXFreq.Text.Length) 'select entire text
                    Else
                        Me.Cursor = Cursors.WaitCursor
                        ' UpdateRXFreq may itself put OldValue back if the radio is transmitting.
                        ' Copying the text to the scroll bar afterwards therefore keeps both
                        ' controls in step.
                        UpdateRXFreq()
                        hsRXFreq.Value = rtbRXFreq.Text
                        OldValue = rtbRXFreq.Text
                        ChangesMade = ChangesMade Or 1024
                        Me.Cursor = Cursors.Default
                    End If
                    lblRXFreq2.Text = rtbRXFreq.Text
                Else
                    ' InStr returns 0 when the typed character is not a digit or minus, so the key
                    ' is discarded. The position of a minus sign is not checked here; only the
                    ' Enter range check applies.
                    If InStr("0123456789-", e.KeyChar) <= 0 Then
                        e.KeyChar = ChrW(0)
                    End If
                End If
            End If
        End If
        ' Re-centers after every key, because typing can change the alignment of the rich text
        ' box.
        rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbRXFreq_Leave(sender As Object, e As System.EventArgs) Handles rtbRXFreq.Leave
        ' Clearing the flag lets the next Enter recompute the oscillator caption.
        AdjRXFreq = False
        ' If index 2 is already selected, the caption that Enter replaced is rewritten directly.
        ' Otherwise the selection is moved back to index 2.
        If cmbSelectChan.SelectedIndex = 2 Then
            cmbSelectChan.Text = "Channel Controlled by Hardware"
        Else
            cmbSelectChan.SelectedIndex = 2
        End If
    End Sub
    '
    Private Sub hsRXFreq_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles hsRXFreq.Scroll
        ' Focusing the text box raises its Enter handler first, which saves OldValue before the
        ' new value is applied.
        If AdjRXFreq = False Then rtbRXFreq.Focus()
        If e.NewValue <> e.OldValue Then
            rtbRXFreq.Text = e.NewValue
            Me.Cursor = Cursors.WaitCursor
            UpdateRXFreq()
            ' If UpdateRXFreq rejected the change because the radio is transmitting, the text
            ' already holds the previous value. OldValue then stays unchanged, and the bar snaps
            ' back when its Value is reset from the text.
            OldValue = rtbRXFreq.Text
            rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center
            ChangesMade = ChangesMade Or 1024
            Me.Cursor = Cursors.Default
            hsRXFreq.Value = rtbRXFreq.Text
            lblRXFreq2.Text = rtbRXFreq.Text
        End If
    End Sub
    Private Sub hsRXFreq_Leave(sender As Object, e As System.EventArgs) Handles hsRXFreq.Leave
        AdjRXFreq = False
        If cmbSelectChan.SelectedIndex = 2 Then
            cmbSelectChan.Text = "Channel Controlled by Hardware"
        Else
            cmbSelectChan.SelectedIndex = 2
        End If

    End Sub
    ''' <summary>
    ''' Sends the RX frequency offset to the radio and stores the matching reference bytes in
    ''' currAlignmentData.
    ''' </summary>
    Private Sub UpdateRXFreq()
        'RX FREQ control
        Dim value As Integer
        Dim value2 As Integer
        Dim RXA As Byte
        Dim index As Integer
        'set RXREF
        SendCmd("*96" & vbCr, 7, 2, 1)
        ' The second character of the *96 reply is converted with hex2num. Bit 3 set (&H8) means
        ' the radio is transmitting, so the offset is not sent and the text is restored.
        RXA = hex2num(Mid(Echo, 2, 1))
        If (RXA And &H8) = &H8 Then 'wrong mode = TX
            rtbRXFreq.Text = OldValue
            rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center
            MsgBox("RX frequency can not be set while transmitting.", MsgBoxStyle.Critical, "Radio is Transmitting")
        Else
            ' The sign is written explicitly and the magnitude is passed to formattedString with
            ' width 4, so negative and positive offsets use the same field layout.
            value2 = Val(rtbRXFreq.Text)
            If value2 < 0 Then
                SendCmd("*16" & "-" & formattedString(Abs(Val(rtbRXFreq.Text)), 4) & vbCr, 1, 2, 1)
            Else
                SendCmd("*16" & "+" & formattedString(value2, 4) & vbCr, 1, 2, 1)
            End If
        End If
        '
        'set AUX refs
        value = (rtbRXFreq.Text + 150) * 15
        ' Runs whether or not the command was sent, using the text as it stands, which is OldValue
        ' after a rejection. The offset is shifted by 150 and scaled by 15, then split into high
        ' and low bytes for both indexes. An offset of -20 gives 130 × 15 = 1950, so the high byte
        ' is 7 and the low byte is 158.
        For index = 0 To 1
            currAlignmentData.RX_FR_REF(index, 1) = Int(value / 256) And &HFF
            currAlignmentData.RX_FR_REF(index, 0) = Int(value And &HFF)
        Next index
    End Sub

    Private Sub rtbADEVH_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbADEVH.Enter
        OldValue = sender.Text  'save current value for Escape incase there's an error
    End Sub

    ''' <summary>
    ''' Because VB's And does not short-circuit, EnterKeypress runs for every key. The value is
    ''' committed only when it returns True and the key is Enter.
    ''' </summary>
    Private Sub rtbADEVH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbADEVH.KeyPress
        If EnterKeypress(rtbADEVH, e) And (e.KeyChar = Chr(Keys.Enter)) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            hsADEVH.Value = rtbADEVH.Text
            OldValue = rtbADEVH.Text
            Me.Cursor = Cursors.WaitCursor
            ' SortADev must follow UpdateADEVH, because it reads the Echo2 reply that UpdateADEVH
            ' stores.
            UpdateADEVH()
            ChangesMade = ChangesMade Or 128
            SortADev()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub hsADEVH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsADEVH.Enter
        OldValue = rtbADEVH.Text    'save currect value for Escape incase there's an error
    End Sub
    Private Sub hsADEVH_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsADEVH.Scroll
        ' Focusing the box raises rtbADEVH_Enter, which saves the current value before the scroll
        ' value replaces it.
        If rtbADEVH.Focused = False Then rtbADEVH.Focus()
        If e.NewValue <> e.OldValue Then
            rtbADEVH.Text = e.NewValue
            rtbADEVH.SelectionAlignment = HorizontalAlignment.Center
            OldValue = e.NewValue
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVH()
            ChangesMade = ChangesMade Or 128
            SortADev()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Sends the high deviation setting with command *29 and a 4-wide value. The reply is kept in
    ''' Echo2 so SortADev parses this reply and not a later one.
    ''' </summary>
    Private Sub UpdateADEVH()
        SendCmd("*29" & formattedString(rtbADEVH.Text, 4) & vbCr, 10, 2, 1)
        Echo2 = Echo
        For index = 0 To 1
            ' Bit n of CustDev marks channel n as custom. For CustDev = 2, channel 0 gets CustDEV
            ' 0, while channel 1's stored DEVIATION is rewritten and its CustDEV is set to 128.
            If (CustDev And (2 ^ index)) Then
                ' The address is the channel's structure offset plus EEChanStart,
                ' EE_DeviationOffset and 1, passed to formattedHexint with width 4.
                If Not SendCmd20(formattedHexint(index * SZ_CHANNEL_STRUCT + EEChanStart + EE_DeviationOffset + 1, 4), formattedString(currAlignmentData.DEVIATION(index), 4), index) Then
                    ' A failed write leaves early, so ADEVH is not recorded and the remaining
                    ' channel is skipped.
                    BadWrite()
                    Exit Sub
                End If
                currAlignmentData.CustDEV(index) = 128
            Else
                currAlignmentData.CustDEV(index) = 0
            End If
        Next index
        currAlignmentData.ADEVH = rtbADEVH.Text

    End Sub

    Private Sub rtbADEVL_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbADEVL.Enter
        OldValue = sender.Text

    End Sub
    Private Sub rtbADEVL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbADEVL.KeyPress
        If EnterKeypress(rtbADEVL, e) And (e.KeyChar = Chr(Keys.Enter)) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            hsADEVL.Value = rtbADEVL.Text
            OldValue = rtbADEVL.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVL()
            ChangesMade = ChangesMade Or 128
            SortADev()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub hsADEVL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsADEVL.Enter
        OldValue = rtbADEVL.Text    'save for Escape incase there's an error

    End Sub
    Private Sub hsADEVL_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsADEVL.Scroll
        If rtbADEVL.Focused = False Then rtbADEVL.Focus()
        If e.NewValue <> e.OldValue Then
            rtbADEVL.Text = e.NewValue
            OldValue = e.NewValue
            rtbADEVL.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            UpdateADEVL()
            ChangesMade = ChangesMade Or 128
            SortADev()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub UpdateADEVL()
        ' Same flow as UpdateADEVH, but uses command *27 and records ADEVL.
        SendCmd("*27" & formattedString(rtbADEVL.Text, 4) & vbCr, 10, 2, 1)
        Echo2 = Echo
        For index = 0 To 1
            If (CustDev And (2 ^ index)) Then
                If Not SendCmd20(formattedHexint(index * SZ_CHANNEL_STRUCT + EEChanStart + EE_DeviationOffset + 1, 4), formattedString(currAlignmentData.DEVIATION(index), 4), index) Then
                    BadWrite()
                    Exit Sub
                End If
                currAlignmentData.CustDEV(index) = 128
            Else
                currAlignmentData.CustDEV(index) = 0
            End If
        Next index
        currAlignmentData.ADEVL = rtbADEVL.Text
    End Sub
    ''' <summary>
    ''' Custom channels keep their own deviation. Other channels take two characters from Echo2,
    ''' converted with hex2num: channel 0 reads from position 3 and channel 1 from position 3 + 5 =
    ''' 8.
    ''' </summary>
    Private Sub SortADev()
        For index = 0 To 1
            If (CustDev And (2 ^ index)) Then  'custom
            Else
                currAlignmentData.DEVIATION(index) = hex2num(Mid(Echo2, 3 + 5 * index, 2))
            End If
        Next index
        LoadDevTable() 'values will change
    End Sub
    Private Sub rtbAbalH_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbABALH.Enter
        OldValue = sender.Text 'save for Escape incase there's an error

    End Sub
    ''' <summary>
    ''' Commits on Enter just like the deviation box, but this handler does not update OldValue.
    ''' </summary>
    Private Sub rtbAbalH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbABALH.KeyPress

        If EnterKeypress(rtbABALH, e) And (e.KeyChar = Chr(Keys.Enter)) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            hsABALH.Value = rtbABALH.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalH()
            ChangesMade = ChangesMade Or 256
            SortABal()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub hsAbalH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsABALH.Enter
        OldValue = rtbABALH.Text 'save for Escape incase there's an error
    End Sub

    Private Sub hsAbalH_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsABALH.Scroll
        If rtbABALH.Focused = False Then rtbABALH.Focus()
        If e.NewValue <> e.OldValue Then
            rtbABALH.Text = e.NewValue
            OldValue = e.NewValue
            rtbABALH.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalH()
            ChangesMade = ChangesMade Or 256
            SortABal()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sends the high balance with command *26 and a 3-wide value, then rewrites custom channels
    ''' selected by CustModBAL at EE_ModBalOffset. Here a failed write calls BadWrite but does not
    ''' exit, so the loop continues and ABALH is still recorded.
    ''' </summary>
    Private Sub UpdateAbalH()
        SendCmd("*26" & formattedString(rtbABALH.Text, 3) & vbCr, 10, 2, 1)
        Echo2 = Echo
        For index = 0 To 1
            If (CustModBAL And (2 ^ index)) Then
                If Not SendCmd19(formattedHexint(index * SZ_CHANNEL_STRUCT + EEChanStart + EE_ModBalOffset + 1, 4), formattedString(currAlignmentData.MODBAL(index), 4), index) Then
                    BadWrite()
                End If
                currAlignmentData.CustMODBAL(index) = 128
            Else
                currAlignmentData.CustMODBAL(index) = 0
            End If

        Next index
        currAlignmentData.ABALH = rtbABALH.Text
    End Sub

    Private Sub rtbABALL_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbABALL.Enter

        OldValue = sender.Text 'save for Escape incase there's an error
    End Sub
    Private Sub rtbAbalL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbABALL.KeyPress
        If EnterKeypress(rtbABALL, e) And (e.KeyChar = Chr(Keys.Enter)) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            hsABALL.Value = rtbABALL.Text
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalL()
            ChangesMade = ChangesMade Or 256
            SortABal()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub hsABALL_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsABALL.Enter
        OldValue = rtbABALL.Text 'save for Escape incase there's an error
    End Sub
    Private Sub hsAbalL_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsABALL.Scroll

        If rtbABALL.Focused = False Then rtbABALL.Focus()
        If e.NewValue <> e.OldValue Then
            rtbABALL.Text = e.NewValue
            OldValue = e.NewValue
            rtbABALL.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            UpdateAbalL()
            ChangesMade = ChangesMade Or 256
            SortABal()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub SortABal()
        'keep setup values grouped at bottom of screen with custom values
        For index = 0 To 1
            If CustModBAL And (2 ^ index) Then  'custom
            Else
                ' Reads from the same Echo2 positions as SortADev, 3 for channel 0 and 8 for
                ' channel 1.
                currAlignmentData.MODBAL(index) = hex2num(Mid(Echo2, 3 + 5 * index, 2))
            End If
        Next index
        LoadBalTable() 'values will change
    End Sub

    Private Sub UpdateAbalL()
        ' Same flow as UpdateAbalH, using command *24 and recording ABALL.
        SendCmd("*24" & formattedString(rtbABALL.Text, 3) & vbCr, 10, 2, 1)
        Echo2 = Echo
        For index = 0 To 1
            If CustModBAL And (2 ^ index) Then
                If Not SendCmd19(formattedHexint(index * SZ_CHANNEL_STRUCT + EEChanStart + EE_ModBalOffset + 1, 4), formattedString(currAlignmentData.MODBAL(index), 4), index) Then
                    BadWrite()
                End If
                currAlignmentData.CustMODBAL(index) = 128
            Else
                currAlignmentData.CustMODBAL(index) = 0
            End If

        Next index
        currAlignmentData.ABALL = rtbABALL.Text
    End Sub

    Private Sub rtbDevCh1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rtbDevCh1.Enter
        OldValue = sender.Text

    End Sub
    ''' <summary>
    ''' Writes channel 1 deviation straight to address 191 through SendCmd20 with channel index 0.
    ''' The label is updated before the write, but currAlignmentData changes only when the write
    ''' succeeds.
    ''' </summary>
    Private Sub rtbDevCh1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDevCh1.KeyPress
        If EnterKeypress(rtbDevCh1, e) And (e.KeyChar = Chr(Keys.Enter)) Then
            e.KeyChar = ChrW(0)
            sender.MaxLength = MyLength
            OldValue = sender.Text
            lblDevCh1.Text = sender.Text
            If Not SendCmd20(formattedHexint(191, 4), formattedString(sender.Text, 4), 0) Then
                BadWrite()
                Exit Sub
            End If

            currAlignmentData.DEVIATION(0) = sender.Text
            ' Marks channel 0 as custom so its deviation is treated as a user value.
            currAlignmentData.CustDEV(0) = 128
            ChangesMade = ChangesMade Or 128
            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub rtbDevCh1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDevCh1.Leave
        ' Text typed without pressing Enter never updated OldValue, so leaving the box throws it
        ' away and restores the last committed value.
        If sender.Text <> OldValue Then 'value may not have been entered in text box
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center 'center align
    End Sub
End Class
