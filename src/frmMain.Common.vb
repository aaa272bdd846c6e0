' Filters keystrokes for the form's entry boxes, and drives the radio's channel, transmit/receive
' and squelch-monitor state by sending "*NN" commands through SendCmd. Channel selection and the
' TX/RX button share TempRamChan and LastChannel. While TempRamChan is 0, the first retune sends
' *21 before any *09 frequency command. Choosing combo entry 2 sends *01 and sets TempRamChan back
' to 0. Both channel selection and the monitor button first leave transmit by calling
' cmdTX_RX_Click while the button reads "Transmitting". Entries 3 and 4 tune to band-edge
' frequencies and lock the deviation/balance table until another entry is chosen.
Partial Public Class frmMain
Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region


#Region "Common Subroutines & Functions"
    ''' <summary>
    ''' Returns False only when Enter is pressed and CompareMinMaxRTB rejects the text. In that case
    ''' the box is reset to OldValue with MaxLength MyLength and the text selected. Setting
    ''' e.KeyChar to Chr(0) (Keys.None is 0) drops a key. sender is a late-bound Object, so Text,
    ''' Select and the other members resolve at run time.
    ''' </summary>
    Public Function EnterKeypress(ByRef sender As Object, ByRef e As System.Windows.Forms.KeyPressEventArgs) As Boolean
        EnterKeypress = True

        With sender
            ' Power boxes match by exact name or by containing "rtbPWRLCh"/"rtbPWRHCh", so any box
            ' whose name holds those substrings gets these rules.
            If sender.name = "rtbCOMNHIPWR" Or sender.name = "rtbCOMNLOPWR" Or (InStr(sender.name, "rtbPWRLCh") > 0) Or (InStr(sender.name, "rtbPWRHCh") > 0) Then
                If e.KeyChar = Chr(32) Then 'Space Bar
                    e.KeyChar = Chr(0)
                ElseIf e.KeyChar = Chr(27) Then ' ESC Key
                    e.KeyChar = Chr(0)
                    ' Esc puts back the value held in OldValue and drops the key.
                    .text = OldValue
                    .SelectionAlignment = HorizontalAlignment.Center
                ElseIf e.KeyChar = Chr(Keys.Enter) Then 'enter key
                    If Not CompareMinMaxRTB(sender) Then
                        .Text = OldValue
                        .MaxLength = MyLength
                        .Focus()
                        .Select(0, sender.Text.Length)
                        .SelectionAlignment = HorizontalAlignment.Center
                        EnterKeypress = False
                    End If
                ElseIf e.KeyChar = Chr(Keys.Back) Then 'Back Space
                ElseIf InStr("0123456789.", e.KeyChar) > 0 Then ' enter 0-9 and .
                    ' The dot test looks at the whole current text, so a second "." is refused
                    ' wherever the first one sits, even if it is selected.
                    If e.KeyChar = "." And InStr(1, sender.Text, ".", CompareMethod.Text) <> 0 Then e.KeyChar = Chr(Keys.None) 'only one .
                Else 'kick out everything else
                    e.KeyChar = Chr(Keys.None)
                End If 'Keychar
            ElseIf sender.name = "rtbHiSq" Or sender.name = "rtbLoSqSet" Or _
                   sender.name = "rtbCD_CAL_HI" Or sender.name = "rtbCD_CAL_LOW" Then
                ' Squelch and CD calibration boxes accept digits, "." and "-", and steer the value
                ' toward a leading minus sign.
                If e.KeyChar = Chr(32) Then 'Space Bar
                    e.KeyChar = Chr(0)
                ElseIf e.KeyChar = Chr(27) Then ' ESC Key
                    e.KeyChar = Chr(0)
                    .text = OldValue
                ElseIf e.KeyChar = Chr(Keys.Enter) Then 'enter key
                    If Not CompareMinMaxRTB(sender) Then
                        .Text = OldValue
                        .MaxLength = MyLength
                        .Focus()
                        .Select(0, sender.Text.Length)
                        .SelectionAlignment = HorizontalAlignment.Center
                        EnterKeypress = False
                    End If
                ElseIf e.KeyChar = Chr(Keys.Back) Then 'Back Space
                ElseIf InStr("0123456789.-", e.KeyChar) > 0 Then ' enter 0-9 and . -
                    ' A digit or dot typed while the text has no "-" gets the minus added in
                    ' front, and the key is appended at the end and then dropped. Typing 5 into an
                    ' empty box gives "-5", wherever the caret was.
                    If e.KeyChar <> "-" And InStr(1, sender.Text, "-", CompareMethod.Text) = 0 Then
                        .Text = "-" & sender.Text
                        .AppendText(e.KeyChar)
                        e.KeyChar = Chr(Keys.None)
                    ElseIf e.KeyChar = "-" And InStr(1, sender.Text, "-", CompareMethod.Text) <> 0 Then
                        ' Typing "-" when the text already holds one clears the box. A "-" typed
                        ' into text without one falls through and is inserted normally.
                        .Text = ""
                    End If
                Else 'kick out everything else
                    e.KeyChar = Chr(Keys.None)
                End If 'Keychar
            ElseIf e.KeyChar = Chr(Keys.Space) Then 'Space Bar
                ' Any other box accepts only digits, Backspace, Esc and Enter. Space is tested
                ' here with Keys.Space, the same code 32 as Chr(32) above.
                e.KeyChar = Chr(0)
            ElseIf e.KeyChar = Chr(27) Then ' ESC Key
                e.KeyChar = Chr(0)
                .text = OldValue
                .SelectionAlignment = HorizontalAlignment.Center
            ElseIf e.KeyChar = Chr(Keys.Enter) Then 'enter key
                If Not CompareMinMaxRTB(sender) Then
                    .Text = OldValue
                    .MaxLength = MyLength
                    .Focus()
                    .Select(0, sender.Text.Length)
                    .SelectionAlignment = HorizontalAlignment.Center
                    EnterKeypress = False
                End If
            ElseIf e.KeyChar = Chr(Keys.Back) Then 'Back Space
            ElseIf InStr("0123456789", e.KeyChar) > 0 Then ' enter 0-9
                'nothing
            Else 'kick out everything else
                e.KeyChar = Chr(Keys.None)
            End If 'Keychar
        End With
        ' A failed Enter is dropped here, so it does not replace the restored, selected value.
        If Not EnterKeypress Then e.KeyChar = Chr(0)
    End Function
#End Region


#Region "Align"
    ''' <summary>
    ''' ChanIndex is 1-based. FreqCh is in Hz and is shown in MHz: 151250000 gives "151.250000".
    ''' The item is replaced in place, which keeps its position.
    ''' </summary>
    Private Sub UpdateChanCmbo()
        ' Column 0 of FreqCh is TX and column 1 is RX, and the combo position is one less than the
        ' channel number.
        cmbSelectChan.Items(ChanIndex - 1) = "Channel " & ChanIndex & _
                                   "    TX:   " & Format(FreqCh(ChanIndex - 1, 0) / 1000000, "000.000000") & " MHz," & _
                                   "    RX:  " & Format(FreqCh(ChanIndex - 1, 1) / 1000000, "000.000000") & " MHz"
    End Sub

    Private Sub cmbSelectChan_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSelectChan.SelectedIndexChanged

        ' While Reading is set, index changes return at once and send nothing to the radio.
        If Reading Then Exit Sub
        'loading tx and rx from tables 
        Dim txrx As String
        ' Transmit is turned off before the radio is retuned.
        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)
        ' The custom balance/deviation prompt appears only when moving into entry 3 or 4 from
        ' another entry, so switching between 3 and 4 skips it.
        If LastChannel <> 3 And LastChannel <> 4 Then
            If cmbSelectChan.SelectedIndex = 3 Or cmbSelectChan.SelectedIndex = 4 Then
                ' On Cancel, setting SelectedIndex back to LastChannel re-raises this event, which
                ' retunes to that entry before this call exits.
                If Not Check4CustBalDev() Then
                    'goBack to previous freq
                    cmbSelectChan.SelectedIndex = LastChannel
                    Exit Sub
                End If
            End If
        End If

        Select Case cmbSelectChan.SelectedIndex
            Case 2
                ' Entry 2 acts only when a temporary channel is active. *01 resets the radio,
                ' EdgeAlignDisable writes the stored values back and both edge group boxes are
                ' disabled.
                If TempRamChan <> 0 Then
                    Me.Cursor = Cursors.WaitCursor
                    SendCmd("*01" & vbCr, 1, 2, 1) 'reset to default
                    EdgeAlignDisable()
                    TempRamChan = 0
                    LastChannel = 2
                    gbAALBE.Enabled = False
                    gbAAUBE.Enabled = False
                    UpdateRNET()
                End If
            Case 3
                Me.Cursor = Cursors.WaitCursor
                ' *21 is sent only while TempRamChan is 0, that is, on the first retune away from
                ' entry 2.
                If TempRamChan = 0 Then SendCmd("*21" & vbCr, 1, 2, 1) 'set SELLAFEN2 to 2 channel operation 

                ' RADFRQL is in MHz and is sent in Hz. "150.5" becomes 150500000, sent as
                ' "*09150500000t" and then with "r", so TX and RX share the edge frequency.
                txrx = CStr(CDbl(Structures.RadioData.ReadOnlys.RADFRQL) * 1000000)
                SendCmd("*09" & txrx & "t" & Chr(13), 1, 2, 1)
                SendCmd("*09" & txrx & "r" & Chr(13), 1, 2, 1)
                ' TempRamChan is 1 after the low edge and 2 after the high edge or an ordinary
                ' channel. Any nonzero value stops *21 being resent.
                TempRamChan = 1
                LastChannel = 3
                gbAALBE.Enabled = True
                gbAAUBE.Enabled = False
                EdgeAlignEnable()
            Case 4
                Me.Cursor = Cursors.WaitCursor
                If TempRamChan = 0 Then SendCmd("*21" & vbCr, 1, 2, 1) 'set SELLAFEN2 to 2 channel operation 
                txrx = CStr(CDbl(Structures.RadioData.ReadOnlys.RADFRQH) * 1000000)
                SendCmd("*09" & txrx & "t" & Chr(13), 1, 2, 1)
                SendCmd("*09" & txrx & "r" & Chr(13), 1, 2, 1)
                TempRamChan = 2
                LastChannel = 4
                gbAALBE.Enabled = False
                gbAAUBE.Enabled = True
                EdgeAlignEnable()
            Case Else
                ' A channel whose TX and RX are both 0 counts as empty. Resetting to entry 2
                ' re-raises this event, which sends *01 when a temporary channel was active.
                If FreqCh(cmbSelectChan.SelectedIndex, 0) = 0 And FreqCh(cmbSelectChan.SelectedIndex, 1) = 0 Then
                    MsgBox("The selected channel does not have frequency data.", MsgBoxStyle.OkOnly, "No Channel Data")
                    cmbSelectChan.SelectedIndex = 2
                    LastChannel = 2
                Else
                    Me.Cursor = Cursors.WaitCursor
                    If TempRamChan = 0 Then SendCmd("*21" & vbCr, 1, 2, 1) 'set SELLAFEN2 to 2 channel operation 
                    ' FreqCh values are already in Hz and are sent without conversion, TX and RX
                    ' separately.
                    txrx = CStr(FreqCh(cmbSelectChan.SelectedIndex, 0))
                    SendCmd("*09" & txrx & "t" & Chr(13), 1, 2, 1)
                    txrx = CStr(FreqCh(cmbSelectChan.SelectedIndex, 1))
                    SendCmd("*09" & txrx & "r" & Chr(13), 1, 2, 1)
                    TempRamChan = 2
                    LastChannel = cmbSelectChan.SelectedIndex
                    gbAALBE.Enabled = False
                    gbAAUBE.Enabled = False
                    EdgeAlignDisable()
                End If
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds bitmasks from the two custom entries: bit &amp;H1 for element 0 and &amp;H2 for
    ''' element 1. It returns False only when the dialog is cancelled, and it shows no dialog when
    ''' both masks are 0.
    ''' </summary>
    Public Function Check4CustBalDev() As Boolean
        'determine if custom BAL DEV and Mod are available and ask if they want to load the custom Auto BAL DEV once it's selected
        CustModBAL = 0
        CustDev = 0
        If (Structures.currAlignmentData.CustMODBAL(0) And &HFFFFFFFF) <> 0 Then CustModBAL = CustModBAL Or &H1
        If (Structures.currAlignmentData.CustDEV(0) And &HFFFFFFFF) <> 0 Then CustDev = CustDev Or &H1
        If (Structures.currAlignmentData.CustMODBAL(1) And &HFFFFFFFF) <> 0 Then CustModBAL = CustModBAL Or &H2
        If (Structures.currAlignmentData.CustDEV(1) And &HFFFFFFFF) <> 0 Then CustDev = CustDev Or &H2

        Dim ReturnSelection As DialogResult
        Check4CustBalDev = True
        ' The masks are copied before the dialog, so if either changes during it, the matching
        ' Update and Sort calls run afterwards.
        Dim tempCustbal As Byte = CustModBAL
        Dim tempCustDev As Byte = CustDev

        If CustDev > 0 Or CustModBAL > 0 Then
            ReturnSelection = diaIsCustAutoAlign.ShowDialog()
            If ReturnSelection = Windows.Forms.DialogResult.Cancel Then
                Check4CustBalDev = False
            End If
        End If
        If tempCustbal <> CustModBAL Then
            UpdateAbalH()
            SortABal()
        End If
        If tempCustDev <> CustDev Then
            UpdateADEVH()
            SortADev()
        End If
    End Function

    ''' <summary>
    ''' While a band edge is selected, the deviation/balance table cannot be edited.
    ''' </summary>
    Private Sub EdgeAlignEnable()
        tlpDevBal.Enabled = False
    End Sub

    ''' <summary>
    ''' Pushes the stored power, frequency, deviation and balance values back through the Update
    ''' routines before re-enabling the table. RX frequency is rewritten only when bit 1024 of
    ''' ChangesMade is set.
    ''' </summary>
    Private Sub EdgeAlignDisable()
        UpdateCOMNLOPWR()
        UpdateCOMNHIPWR()
        UpdateTXFreq()
        If (ChangesMade And 1024) = 1024 Then UpdateRXFreq()
        UpdateADEVH()
        UpdateADEVL()
        UpdateAbalH()
        UpdateAbalL()

        tlpDevBal.Enabled = True
    End Sub

    ''' <summary>
    ''' The button text holds the state: "Receiving" means the next click transmits. Every branch
    ''' ends by restoring the default cursor.
    ''' </summary>
    Private Sub cmdTX_RX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTX_RX.Click
        ' On main tab 5 with alignment tab 1, transmitting needs both power-table combos set. The
        ' radio is tuned to the selected PwrTblFreq entry first.
        If tcMainIndex = 5 Then
            If tcAlign.SelectedIndex = 1 Then
                If cmdTX_RX.Text = "Receiving" Then
                    If cmbPwrTblFreq.Text = "Not Selected or Add" Or cmbPwrTblPwrLvl.Text = "Not Selected or Add" Then
                        MsgBox("No Frequency or Power Level Selected!", MsgBoxStyle.OkOnly, "Setup Error")
                    Else
                        hsPwrTblPot.Enabled = True
                        If TempRamChan = 0 Then
                            SendCmd("*21" & vbCr, 1, 2, 1) 'set SELLAFEN2 to 2 channel operation
                            TempRamChan = 1
                        End If
                        SendCmd("*09" & PwrTblFreq(cmbPwrTblFreq.SelectedIndex) & "t" & Chr(13), 1, 2, 1)

                        SendCmd("*13" & vbCr, 1, 2, 1) 'transmit
                        ' The pot setting in rtbPwrTblPot is sent after *13 as a two-digit hex
                        ' value. CInt raises an error if the text is not a number.
                        SendCmd("*46" & formattedHexint(CInt(rtbPwrTblPot.Text), 2) & vbCr, 1, 2, 1)

                        cmdTX_RX.BackColor = SystemColors.ButtonHighlight
                        cmdTX_RX.Text = "Transmitting"
                        cmbPwrTblFreq.Enabled = False
                        cmbPwrTblPwrLvl.Enabled = False
                    End If

                Else
                    ' Returning to receive disables the pot slider and unlocks the frequency and
                    ' power-level combos that transmit locked.
                    hsPwrTblPot.Enabled = False
                    SendCmd("*14" & vbCr, 1, 2, 1) 'receive
                    cmdTX_RX.BackColor = SystemColors.ButtonFace
                    cmdTX_RX.Text = "Receiving"
                    cmbPwrTblFreq.Enabled = True
                    cmbPwrTblPwrLvl.Enabled = True
                End If
                Me.Cursor = Cursors.Default
            Else
                If cmdTX_RX.Text = "Receiving" Then
                    SendCmd("*13" & vbCr, 1, 2, 1) 'transmit
                    cmdTX_RX.BackColor = SystemColors.ButtonHighlight
                    cmdTX_RX.Text = "Transmitting"
                Else
                    SendCmd("*14" & vbCr, 1, 2, 1) 'receive
                    cmdTX_RX.BackColor = SystemColors.ButtonFace
                    cmdTX_RX.Text = "Receiving"
                End If
                Me.Cursor = Cursors.Default
            End If
        Else
            If cmdTX_RX.Text = "Receiving" Then
                SendCmd("*13" & vbCr, 1, 2, 1) 'transmit
                cmdTX_RX.BackColor = SystemColors.ButtonHighlight
                cmdTX_RX.Text = "Transmitting"
            Else
                SendCmd("*14" & vbCr, 1, 2, 1) 'receive
                cmdTX_RX.BackColor = SystemColors.ButtonFace
                cmdTX_RX.Text = "Receiving"
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region

#Region "Scan"
    Private Sub cmdMonitor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMonitor.Click
        If cmdTX_RX.Text = "Transmitting" Then
            cmdTX_RX_Click(sender, e)
        End If

        ' The text "Monitor" sends *481, highlights the button and switches the text to "Open
        ' Squelch". A second click sends *480 and restores "Monitor".
        Select Case cmdMonitor.Text
            Case "Open Squelch"
                SendCmd("*480" & Chr(13), 1, 2, 1)
                cmdMonitor.BackColor = SystemColors.ButtonFace
                cmdMonitor.Text = "Monitor"
            Case "Monitor"
                SendCmd("*481" & Chr(13), 1, 2, 1)
                cmdMonitor.BackColor = SystemColors.ButtonHighlight
                cmdMonitor.Text = "Open Squelch"
        End Select

        Me.Cursor = Cursors.Default
    End Sub

#End Region

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
        Handles QuitToolStripMenuItem.Click
        ' The form closes through the standard Close call, so its closing events still run.
        Me.Close()
    End Sub
End Class
