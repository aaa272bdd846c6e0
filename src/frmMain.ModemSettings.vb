' Handlers on the main form push modem and alignment settings to the connected device as soon as
' the user commits them. Each one builds a text command that starts with an asterisk code, usually
' "*02" followed by a four-digit hex address and the data bytes, ends it with a carriage return
' and passes it to SendCmd. After sending, a handler updates the matching RadioData or
' currAlignmentData field and ORs a bit into ChangesMade. The shared flag Reading turns every
' handler off while controls are being set from code. The text boxes share OldValue and MyLength:
' Enter and scroll events record the committed text, and Leave or Escape puts it back.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires for both the button that clears and the button that sets, so testing
    ''' Checked makes this run once per switch.
    ''' </summary>
    Private Sub rbUart2400_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUart2400.CheckedChanged
        If Reading = False AndAlso rbUart2400.Checked = True Then
            Dim answer As Integer = MsgBox("This will change the baud rate that the PC communicates with " & vbCr & "the modem. It will also update any programming changed since " & vbCr & "the last time the modem was read. Do you wish to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Modem Protocol")
            If answer = MsgBoxResult.No Then
                ' Reading stays True while the button for the stored rate is re-checked, so that
                ' no radio handler (this one included) sends anything during the undo.
                Reading = True
                ' The stored preference has not changed yet, so it still names the rate in use
                ' before this click, and re-checking that button undoes the user's choice.
                Select Case RadioData.ModemPrefs.ModemBaudRate
                    Case Modem_Baud_Rate.BR_38400
                        rbUart38400.Checked = True
                    Case Modem_Baud_Rate.BR_19200
                        rbUart19200.Checked = True
                    Case Modem_Baud_Rate.BR_9600
                        rbUart9600.Checked = True
                    Case Modem_Baud_Rate.BR_4800
                        rbUart4800.Checked = True
                    Case Modem_Baud_Rate.BR_2400
                        rbUart2400.Checked = True
                End Select
                Reading = False
                Exit Sub
            End If
            ' The preference is updated before SaveBaudRate runs, so SaveBaudRate sees the new
            ' rate.
            RadioData.ModemPrefs.ModemBaudRate = Modem_Baud_Rate.BR_2400
            Call SaveBaudRate(sender)
        End If
    End Sub

    ''' <summary>
    ''' Three flow-control handlers differ only in the mode value they write. Each one writes a
    ''' single byte at Ram_Flow_Control and then mirrors the choice in the label and in RadioData.
    ''' </summary>
    Private Sub rbFloCntlNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFloCntlNone.CheckedChanged
        If Reading = False AndAlso rbFloCntlNone.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            Call SendCmd("*02" & formattedHexint(Ram_Flow_Control, 4) & formattedHex(FlowCntlModes.MODE_FC_NONE, 2) & vbCr, 1, 2, 1)
            ' Bit &H800 of ChangesMade records a flow-control edit. The TX timeout uses &H4, the
            ' power trims &H200, and data RX gain and offset share &H8.
            ChangesMade = ChangesMade Or &H800S
            Me.Cursor = Cursors.Default
            lblFloCntl.Text = rbFloCntlNone.Text
            RadioData.ModemPrefs.FlowControl = FlowCntlModes.MODE_FC_NONE
        End If
    End Sub

    Private Sub rbFloCntlHw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFloCntlHw.CheckedChanged
        If Reading = False AndAlso rbFloCntlHw.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            Call SendCmd("*02" & formattedHexint(Ram_Flow_Control, 4) & formattedHex(FlowCntlModes.MODE_CTS_RTS, 2) & vbCr, 1, 2, 1)
            ChangesMade = ChangesMade Or &H800S
            Me.Cursor = Cursors.Default
            lblFloCntl.Text = rbFloCntlHw.Text
            RadioData.ModemPrefs.FlowControl = FlowCntlModes.MODE_CTS_RTS
        End If
    End Sub

    Private Sub rbFloCntlXonXoff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFloCntlXonXoff.CheckedChanged
        If Reading = False AndAlso rbFloCntlXonXoff.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            Call SendCmd("*02" & formattedHexint(Ram_Flow_Control, 4) & formattedHex(FlowCntlModes.MODE_XON_XOFF, 2) & vbCr, 1, 2, 1)
            ChangesMade = ChangesMade Or &H800S
            Me.Cursor = Cursors.Default
            lblFloCntl.Text = rbFloCntlXonXoff.Text
            RadioData.ModemPrefs.FlowControl = FlowCntlModes.MODE_XON_XOFF
        End If

    End Sub

    ''' <summary>
    ''' Turning the timer off clears and disables the entry box and writes zero to both bytes at
    ''' EETXTOUT.
    ''' </summary>
    Private Sub rbTXTimerOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTXTimerOff.CheckedChanged
        If Reading = False AndAlso rbTXTimerOff.Checked = True Then
            rtbTXTimeOut.Text = ""
            ' A zero TX_TimeOut is what makes the On handler fill in its 255 default later.
            TX_TimeOut = 0
            rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
            rtbTXTimeOut.Enabled = False
            lblTXTimer.Text = rbTXTimerOff.Text
            ' The form repaints before the command goes out, so the cleared box and label are
            ' already visible during the wait.
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            Call SendCmd("*02" & formattedHex(EETXTOUT, 4) & "0000" & vbCr, 1, 2, 1)
            Me.Cursor = Cursors.Default
            ChangesMade = ChangesMade Or &H4S
        End If
    End Sub

    ''' <summary>
    ''' The timeout is written as one byte, the seconds value, followed by "00" for the second byte
    ''' at EETXTOUT. A value above 255 cannot pass CByte.
    ''' </summary>
    Private Sub rbTXTimerOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTXTimerOn.CheckedChanged
        If Reading = False AndAlso rbTXTimerOn.Checked = True Then
            ' After the Off state, 255 seconds is the default; otherwise the last timeout entered
            ' is restored.
            If TX_TimeOut = 0 Then
                rtbTXTimeOut.Text = "255"
                TX_TimeOut = 255
            Else
                rtbTXTimeOut.Text = CStr(CUInt(TX_TimeOut))
            End If

            rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
            rtbTXTimeOut.Enabled = True
            lblTXTimer.Text = rtbTXTimeOut.Text & " s"
            Me.Cursor = Cursors.WaitCursor
            Call SendCmd("*02" & formattedHex(EETXTOUT, 4) & formattedHex(CByte(rtbTXTimeOut.Text), 2) & "00" & vbCr, 1, 2, 1)
            Me.Cursor = Cursors.Default
            ChangesMade = ChangesMade Or &H4S
        End If
    End Sub

    ''' <summary>
    ''' Saves the committed text so that Escape, a failed range check or Leave can put it back.
    ''' </summary>
    Private Sub rtbTXTimeOut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXTimeOut.Enter
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Filters the TX timeout keys. Space is dropped, Escape reverts, Backspace passes through,
    ''' Enter commits, and any character other than a digit or "." is dropped.
    ''' </summary>
    Private Sub rtbTXTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXTimeOut.KeyPress
        If e.KeyChar = Chr(Keys.Space) Then
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.KeyChar = ""
            rtbTXTimeOut.Text = OldValue
        ElseIf e.KeyChar = Chr(Keys.Back) Then
            'ok here we erase and enter a new keystroke.
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            ' MaxLength was cut to the current length by rtb_KeyDown so that Enter could not add a
            ' line break; here the saved limit is restored.
            e.KeyChar = ""
            sender.MaxLength = MyLength
            ' An empty or zero entry counts as turning the timer off. Checking the Off button runs
            ' its handler, which writes zero to the device, unless Reading is set.
            If Val(rtbTXTimeOut.Text) = 0.0 Or rtbTXTimeOut.Text = "" Then
                rbTXTimerOff.Checked = True
                rtbTXTimeOut.Text = ""
                Exit Sub
            End If

            ' CompareMinMaxRTB decides whether the entry is in range. If it fails, the old value
            ' returns and the text is selected for retyping, and nothing is sent.
            If Not CompareMinMaxRTB(rtbTXTimeOut) Then
                rtbTXTimeOut.Text = OldValue
                rtbTXTimeOut.Focus()
                rtbTXTimeOut.Select(0, rtbTXTimeOut.Text.Length)
                rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
            Else
                ' OldValue takes the committed number, so a later Leave keeps it instead of
                ' reverting.
                TX_TimeOut = CType(rtbTXTimeOut.Text, UInt16)
                OldValue = CStr(TX_TimeOut)
                lblTXTimer.Text = TX_TimeOut & " s"

                Me.Cursor = Cursors.WaitCursor
                Call SendCmd("*02" & formattedHex(EETXTOUT, 4) & formattedHex(CType(rtbTXTimeOut.Text, Byte), 2) & "00" & vbCr, 1, 2, 1)
                Me.Cursor = Cursors.Default
                ChangesMade = ChangesMade Or &H4S
            End If
        ElseIf InStr("0123456789.", e.KeyChar) <= 0 Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks the range again when focus leaves, so a value typed without pressing Enter cannot
    ''' stay if it is out of range. On failure, focus is held in the box.
    ''' </summary>
    Private Sub rtbTXTimeOut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXTimeOut.Leave
        If Not CompareMinMaxRTB(rtbTXTimeOut) Then
            rtbTXTimeOut.Text = OldValue
            rtbTXTimeOut.Focus()
            rtbTXTimeOut.Select(0, rtbTXTimeOut.Text.Length)
        End If
    End Sub

    ''' <summary>
    ''' A shared Enter handler for the ID and timing boxes. It saves the box's MaxLength into
    ''' MyLength and its text into OldValue before any editing.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDestID.Enter, rtbTXRAN.Enter, rtbRXRAN.Enter, rtbRXGroup.Enter, _
    rtbGenUnitID.Enter, rtbDataTXDelay.Enter, rtbPreambleLength.Enter
        MyLength = sender.MaxLength
        OldValue = sender.Text
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' KeyDown runs before KeyPress. On Enter, MaxLength is set to the current text length so the
    ''' box cannot insert the newline, and the KeyPress handler then restores MyLength. For every
    ''' other key, MyLength simply takes the current limit.
    ''' </summary>
    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbRXFreq_2.KeyDown, rtbRXFreq_1.KeyDown, rtbTXFreq_2.KeyDown, rtbTXFreq_1.KeyDown, _
rtbData_RX_Offset.KeyDown, rtbADEVL.KeyDown, rtbABALL.KeyDown, rtbADEVH.KeyDown, rtbABALH.KeyDown, rtbData_RX_Gain.KeyDown, _
rtbRP_PartPacketTimeOut.KeyDown, rtbRP_DeadCarBefrSymSync.KeyDown, rtbRP_TimeOutTime.KeyDown, rtbRP_MsgRtyLim.KeyDown, _
rtbRP_SUBUNIT_MASK.KeyDown, rtbRP_UNIT_MASK.KeyDown, rtbRP_GROUP_MASK.KeyDown, rtbRP_SYSTEM_MASK.KeyDown, _
rtbRP_DD_SUBUNIT_ID.KeyDown, rtbRP_DD_UNIT_ID.KeyDown, rtbRP_DD_GROUP_ID.KeyDown, rtbRP_DD_SYSTEM_ID.KeyDown, _
rtbRP_SUBUNIT_ID.KeyDown, rtbRP_UNIT_ID.KeyDown, rtbRP_GROUP_ID.KeyDown, rtbRP_SYSTEM_ID.KeyDown, _
rtbMODBALCh2.KeyDown, rtbMODBALCh1.KeyDown, rtbDevCh2.KeyDown, rtbDevCh1.KeyDown, rtbRXGN.KeyDown, rtbLoSqSet.KeyDown, _
rtbTXGN.KeyDown, rtbHiSq.KeyDown, rtbCD_CAL_LOW.KeyDown, rtbCD_CAL_HI.KeyDown, txtFREQLOWLIM.KeyDown, rtbAudPAGN.KeyDown, _
rtbSubBand.KeyDown, rtbClipFilt.KeyDown, rtbRegulator.KeyDown, rtbPower.KeyDown, rtbBandwidth.KeyDown, rtbConnector.KeyDown, _
rtbSerNumb.KeyDown, rtbPWRLCh2.KeyDown, rtbPWRLCh1.KeyDown, rtbPWRHCh2.KeyDown, rtbPWRHCh1.KeyDown, rtbCOMNHIPWR.KeyDown, _
rtbCOMNLOPWR.KeyDown, rtbTXTimeOut.KeyDown, rtbRXFreq.KeyDown, rtbTXFreq.KeyDown, rtbDestID.KeyDown, rtbTXRAN.KeyDown, _
rtbRXRAN.KeyDown, rtbRXGroup.KeyDown, rtbGenUnitID.KeyDown, rtbDataTXDelay.KeyDown, rtbPreambleLength.KeyDown
        MyLength = sender.MaxLength
        If e.KeyCode = Keys.Enter Then
            sender.MaxLength = sender.TextLength
        Else
            Exit Sub
        End If
    End Sub


    Private Sub rtbCOMNLOPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNLOPWR.Enter
        OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' The Enter key commits the common low-power value: it updates the slider, the device, the
    ''' alignment data and the low-power table.
    ''' </summary>
    Private Sub rtbCOMNLOPWR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCOMNLOPWR.KeyPress
        ' This uses And, not AndAlso, so EnterKeypress runs for every key and not only for Enter.
        If EnterKeypress(rtbCOMNLOPWR, e) And e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            ' The slider holds hundredths, so a typed 12.34 becomes slider value 1234.
            hsCOMNLOPWR.Value = CDbl(rtbCOMNLOPWR.Text) * 100
            Me.Cursor = Cursors.WaitCursor
            OldValue = rtbCOMNLOPWR.Text
            Call UpdateCOMNLOPWR()
            ChangesMade = ChangesMade Or &H200S
            Call LoadLowPowerTable()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' OldValue changes only on an Enter commit or a scroll, so text typed without Enter is thrown
    ''' away here.
    ''' </summary>
    Private Sub rtbCOMNLOPWR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNLOPWR.Leave
        If rtbCOMNLOPWR.Text <> OldValue Then
            rtbCOMNLOPWR.Text = OldValue
        End If
        rtbCOMNLOPWR.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsCOMNLOPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsCOMNLOPWR.Enter
        OldValue = rtbCOMNLOPWR.Text
    End Sub
    ''' <summary>
    ''' A scroll commits at once, and the box shows the slider value divided by 100 (1234 shows as
    ''' 12.34).
    ''' </summary>
    Private Sub hsCOMNLOPWR_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) _
       Handles hsCOMNLOPWR.Scroll
        ' Focusing the box first fires its Enter handler, and OldValue is set again just after.
        ' Together they make the later Leave compare against the value just written.
        If rtbCOMNLOPWR.Focused = False Then rtbCOMNLOPWR.Focus()
        If e.NewValue <> e.OldValue Then
            rtbCOMNLOPWR.Text = e.NewValue / 100
            OldValue = rtbCOMNLOPWR.Text
            rtbCOMNLOPWR.SelectionAlignment = HorizontalAlignment.Center
            Me.Cursor = Cursors.WaitCursor
            Call UpdateCOMNLOPWR()
            ChangesMade = ChangesMade Or &H200S
            Call LoadLowPowerTable()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Writes the common low-power value in three forms. First it writes a RAM word at
    ''' Ram_COMNLOPWR, then it sends a "*18" load for each of indexes 0 and 1 and once more with no
    ''' index, and finally it updates currAlignmentData.
    ''' </summary>
    Private Sub UpdateCOMNLOPWR()
        Dim maskStr As String
        Dim myHex As Integer
        Dim origval As String
        origval = HexFormat(rtbCOMNLOPWR.Text * 100, "0000")
        ' Taking the last two characters and then the two before them reverses the order of the
        ' character pairs, so a four-character value such as 04D2 is sent as D204, low-order pair
        ' first.
        maskStr = Mid(origval, Len(origval) - 1, 2)
        maskStr = maskStr & Mid(origval, Len(origval) - 3, 2)
        Call SendCmd("*02" & formattedHexint(Ram_COMNLOPWR, 4) & maskStr & vbCr, 1, 2, 1)
        'Load low power value
        maskStr = formattedString(rtbCOMNLOPWR.Text * 100, 4)
        ' For each index 0 and 1, the "*18" command gets that digit appended. PWRL(i,0) takes
        ' characters 3–4 of the four-digit form (the low-order pair) and PWRL(i,1) takes
        ' characters 1–2.
        For myint As Short = 0 To 1
            Call SendCmd("*18" & maskStr & myint & vbCr, 2, 2, 1)
            'update the low power table
            currAlignmentData.PWRL(myint, 0) = CByte(hex2num(Mid(formattedHexint(Val(rtbCOMNLOPWR.Text) * 100, 4), 3, 2)))
            currAlignmentData.PWRL(myint, 1) = CByte(hex2num(Mid(formattedHexint(Val(rtbCOMNLOPWR.Text) * 100, 4), 1, 2)))
        Next
        ' A final "*18" with no index digit follows the two indexed sends.
        Call SendCmd("*18" & maskStr & vbCr, 2, 2, 1)
        'update the alignment data structure
        myHex = 100 * Val(rtbCOMNLOPWR.Text)
        currAlignmentData.COMNLOPWR(1) = (Int(myHex / 2 ^ 8))
        currAlignmentData.COMNLOPWR(0) = (Int(myHex And 255))
    End Sub

    'COMNHIPWR
    Private Sub rtbCOMNHIPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNHIPWR.Enter
        OldValue = sender.Text
    End Sub
    ''' <summary>
    ''' This mirrors the low-power commit, but updates the high-power slider and the hi power table.
    ''' </summary>
    Private Sub rtbCOMNHIPWR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCOMNHIPWR.KeyPress
        If EnterKeypress(rtbCOMNHIPWR, e) And e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            hsCOMNHIPWR.Value = CDbl(rtbCOMNHIPWR.Text) * 100
            Me.Cursor = Cursors.WaitCursor
            OldValue = rtbCOMNHIPWR.Text
            Call UpdateCOMNHIPWR()
            ChangesMade = ChangesMade Or &H200S
            Call LoadHiPowerTable()
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbCOMNHIPWR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCOMNHIPWR.Leave
        If rtbCOMNHIPWR.Text <> OldValue Then
            rtbCOMNHIPWR.Text = OldValue
        End If
        rtbCOMNHIPWR.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsCOMNHIPWR_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsCOMNHIPWR.Enter
        OldValue = rtbCOMNHIPWR.Text
    End Sub
    Private Sub hsCOMNHIPWR_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) _
     Handles hsCOMNHIPWR.Scroll
        If rtbCOMNHIPWR.Focused = False Then rtbCOMNHIPWR.Focus()
        If e.NewValue <> e.OldValue Then
            rtbCOMNHIPWR.Text = e.NewValue / 100
            rtbCOMNHIPWR.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbCOMNHIPWR.Text
            Me.Cursor = Cursors.WaitCursor
            Call UpdateCOMNHIPWR()
            ChangesMade = ChangesMade Or &H200S
            Call LoadHiPowerTable()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This mirrors UpdateCOMNLOPWR, using Ram_COMNHIPWR, the "*17" command and the PWRH and
    ''' COMNHIPWR arrays. The byte order is the same: index 0 holds the low byte and index 1 the
    ''' high byte.
    ''' </summary>
    Private Sub UpdateCOMNHIPWR()
        Dim maskStr As String
        Dim myHex As Integer
        Dim origval As String
        origval = HexFormat(rtbCOMNHIPWR.Text * 100, "0000")
        maskStr = Mid(origval, Len(origval) - 1, 2)
        maskStr = maskStr & Mid(origval, Len(origval) - 3, 2)
        Call SendCmd("*02" & formattedHexint(Ram_COMNHIPWR, 4) & maskStr & vbCr, 1, 2, 1)
        'Load Hi Power value
        maskStr = formattedString(rtbCOMNHIPWR.Text * 100, 4)
        For myint As Short = 0 To 1
            Call SendCmd("*17" & maskStr & myint & vbCr, 2, 2, 1)
            'update the Hi  power table
            currAlignmentData.PWRH(myint, 0) = CByte(hex2num(Mid(formattedHexint(Val(rtbCOMNHIPWR.Text) * 100, 4), 3, 2)))
            currAlignmentData.PWRH(myint, 1) = CByte(hex2num(Mid(formattedHexint(Val(rtbCOMNHIPWR.Text) * 100, 4), 1, 2)))
        Next
        Call SendCmd("*17" & maskStr & vbCr, 2, 2, 1)

        'update the alignment data structure
        myHex = 100 * Val(rtbCOMNHIPWR.Text)
        ' For 25.00, myHex is 2500, so the LSB is 2500 And 255 = 196 and the MSB is Int(2500/256)
        ' = 9.
        currAlignmentData.COMNHIPWR(0) = (Int(myHex And 255)) 'LSB
        currAlignmentData.COMNHIPWR(1) = (Int(myHex / 2 ^ 8)) 'MSB
    End Sub

#Region "Data_RX_Gain"
    ''' <summary>
    ''' The data RX gain box, its slider and its label hold the same whole number, with no scaling
    ''' by 100 as for the power values.
    ''' </summary>
    Private Sub rtbData_RX_Gain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbData_RX_Gain.Enter
        OldValue = rtbData_RX_Gain.Text
    End Sub
    Private Sub rtbData_RX_Gain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbData_RX_Gain.KeyPress
        If EnterKeypress(rtbData_RX_Gain, e) And e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            ' The slider takes the typed text unscaled, so the entry must convert to a whole
            ' number inside the slider's range.
            hsData_RX_Gain.Value = rtbData_RX_Gain.Text
            OldValue = rtbData_RX_Gain.Text
            rtbData_RX_Gain.SelectionAlignment = HorizontalAlignment.Center
            lblData_RX_Gain2.Text = rtbData_RX_Gain.Text
            Me.Cursor = Cursors.WaitCursor
            Call UpdateData_RX_Gain()
            ChangesMade = ChangesMade Or &H8S
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Reverts text left without an Enter commit, the same way the power boxes do.
    ''' </summary>
    Private Sub rtbData_RX_Gain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbData_RX_Gain.Leave
        If Not OldValue = sender.Text Then
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsData_RX_Gain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsData_RX_Gain.Enter
        OldValue = rtbData_RX_Gain.Text
    End Sub

    ''' <summary>
    ''' A scroll copies the new value to the box, to OldValue and to the label, then writes it at
    ''' once. Focusing the box first keeps Leave from reverting the scrolled value.
    ''' </summary>
    Private Sub hsData_RX_Gain_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsData_RX_Gain.Scroll
        If rtbData_RX_Gain.Focused = False Then rtbData_RX_Gain.Focus()
        If e.NewValue <> e.OldValue Then
            rtbData_RX_Gain.Text = e.NewValue
            OldValue = e.NewValue
            rtbData_RX_Gain.SelectionAlignment = HorizontalAlignment.Center
            lblData_RX_Gain2.Text = rtbData_RX_Gain.Text
            Me.Cursor = Cursors.WaitCursor
            Call UpdateData_RX_Gain()
            ChangesMade = ChangesMade Or &H8S
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Sends the gain as one byte at Ram_Data_RX_gain. CType to Byte limits it to 0–255 before the
    ''' command is built.
    ''' </summary>
    Private Sub UpdateData_RX_Gain()
        Call SendCmd("*02" & formattedHexint(Ram_Data_RX_gain, 4) & formattedHex(CType(rtbData_RX_Gain.Text, Byte), 2) & vbCr, 1, 2, 1)
        currAlignmentData.Data_RX_Gain = rtbData_RX_Gain.Text
    End Sub

#End Region
#Region "Data_RX_Offset"
    ''' <summary>
    ''' Data RX offset uses the same pattern as the gain. Only the RAM address and the alignment
    ''' field differ, and it shares bit &amp;H8 in ChangesMade.
    ''' </summary>
    Private Sub rtbData_RX_Offset_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbData_RX_Offset.Enter
        OldValue = rtbData_RX_Offset.Text
    End Sub

    Private Sub rtbData_RX_Offset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbData_RX_Offset.KeyPress
        If EnterKeypress(rtbData_RX_Offset, e) And e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            hsData_RX_Offset.Value = rtbData_RX_Offset.Text
            OldValue = rtbData_RX_Offset.Text
            rtbData_RX_Offset.SelectionAlignment = HorizontalAlignment.Center
            lblData_RX_Offset2.Text = rtbData_RX_Offset.Text
            Me.Cursor = Cursors.WaitCursor
            Call UpdateData_RX_Offset()
            ChangesMade = ChangesMade Or &H8S
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbData_RX_Offset_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbData_RX_Offset.Leave
        If Not OldValue = sender.Text Then
            sender.Text = OldValue
        End If
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub hsData_RX_Offset_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hsData_RX_Offset.Enter
        OldValue = rtbData_RX_Offset.Text
    End Sub

    Private Sub hsData_RX_Offset_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsData_RX_Offset.Scroll
        If rtbData_RX_Offset.Focused = False Then rtbData_RX_Offset.Focus()
        If e.NewValue <> e.OldValue Then
            rtbData_RX_Offset.Text = e.NewValue
            OldValue = e.NewValue
            rtbData_RX_Offset.SelectionAlignment = HorizontalAlignment.Center
            lblData_RX_Offset2.Text = rtbData_RX_Offset.Text
            Me.Cursor = Cursors.WaitCursor
            Call UpdateData_RX_Offset()
            ChangesMade = ChangesMade Or &H8S
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Sends the offset as one byte at Ram_Data_RX_offset and stores the text in currAlignmentData.
    ''' </summary>
    Private Sub UpdateData_RX_Offset()
        Call SendCmd("*02" & formattedHexint(Ram_Data_RX_offset, 4) & formattedHex(CType(rtbData_RX_Offset.Text, Byte), 2) & vbCr, 1, 2, 1)
        currAlignmentData.Data_RX_Offset = rtbData_RX_Offset.Text
    End Sub

#End Region
#Region "TxGN"

    ''' <summary>
    ''' Saves the committed TX gain text for restoring later.
    ''' </summary>
    Private Sub rtbTXGN_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTXGN.Enter
        OldValue = sender.Text
    End Sub

#End Region
End Class
