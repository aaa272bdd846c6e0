' Keeps the form's modem protocol choice, acknowledge setting and station ID boxes in step with
' the radio's RAM. Each protocol option is a pair of radio buttons: checking either member checks
' its twin, sets TestPinMode and the matching panel visibility, and then, unless Reading is set,
' UpdateRamProtocol writes the mode with a "*02" command and stores it in RadioData.ModemPrefs.
' The acknowledge check box rebuilds a two-bit configuration byte through UpdateProtocolCfg. The
' ID boxes share one OldValue, which the Enter event saves, pressing Return commits after a range
' check, and Escape or leaving the box restores. Every write to the radio also sets bit &H800 in
' ChangesMade.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Controls"

#Region "Modem Controls"

    ''' <summary>
    ''' A twin button only forwards its check to the primary button. The primary's handler does the
    ''' work and checks the twin back, which raises no further event because CheckedChanged fires
    ''' only when the value actually changes, so the pair cannot loop.
    ''' </summary>
    Private Sub rbStrProt2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbStrProt2.CheckedChanged
        If rbStrProt2.Checked Then rbStrProt.Checked = True
    End Sub

    ''' <summary>
    ''' BER hides the protocol detail panels but leaves gbNXDN_SumProt with whatever visibility an
    ''' earlier choice gave it.
    ''' </summary>
    Private Sub rbBER_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBER.CheckedChanged
        If rbBER.Checked Then
            gbNXDN.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False

            ' The twin's handler only re-checks rbBER, which is already checked, so this raises no
            ' second send.
            rbBER2.Checked = True
            ' TestPinMode must be set before UpdateRamProtocol, which sends it and copies it into
            ' RadioData.ModemPrefs.Protocol.
            TestPinMode = ModeProtocols.MODE_BER
            rbTXCarrierMode.Checked = False
            lblModemProtocol.Text = rbBER.Text
            ' While Reading is set, the controls change without any command being sent to the
            ' radio.
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbBER2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBER2.CheckedChanged
        If rbBER2.Checked Then rbBER.Checked = True
    End Sub

    Private Sub rbRalredorProt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbRalredorProt.CheckedChanged

        ' Ralredor shows its own panels and the shared flpSumProtInfo, and hides both NXDN boxes.
        If rbRalredorProt.Checked Then
            gbNXDN.Visible = False
            gbNXDN_SumProt.Visible = False

            gbRalredorProt.Visible = True
            gbProtocol2.Visible = True
            flpSumProtInfo.Visible = True

            rbRalredorProt2.Checked = True
            TestPinMode = ModeProtocols.MODE_RALREDOR_2_00
            rbTXCarrierMode.Checked = False
            lblModemProtocol.Text = rbRalredorProt.Text
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbRalredorProt2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbRalredorProt2.CheckedChanged
        If rbRalredorProt2.Checked Then rbRalredorProt.Checked = True
    End Sub

    Private Sub rbNXDN_Prot_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbNXDN_Prot.CheckedChanged

        If rbNXDN_Prot.Checked Then
            ' ClearTestPatterns runs before the panels change, and NXDN is the only protocol
            ' handler here that calls it.
            ClearTestPatterns()
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False

            gbNXDN.Visible = True
            gbNXDN_SumProt.Visible = True
            flpSumProtInfo.Visible = True

            rbNXDN_Prot2.Checked = True
            TestPinMode = ModeProtocols.MODE_NXDN
            rbTXCarrierMode.Checked = False
            lblModemProtocol.Text = rbNXDN_Prot.Text
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbNXDN_Prot2_CheckedChanged _
        (ByVal sender As Object, ByVal e As EventArgs) Handles rbNXDN_Prot2.CheckedChanged
        If rbNXDN_Prot2.Checked Then rbNXDN_Prot.Checked = True
    End Sub

    Private Sub rbTestPinModePacket_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbTestPinModePacket.CheckedChanged

        If rbTestPinModePacket.Checked Then
            ' Test-generator modes set TestPinMode first, but the order makes no difference
            ' because nothing reads it until UpdateRamProtocol at the end.
            TestPinMode = ModeProtocols.MODE_TX_PACKET_GEN
            gbNXDN.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False

            rbTestPinModePacket2.Checked = True
            rbTXCarrierMode.Checked = False
            lblModemProtocol.Text = rbTestPinModePacket.Text
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbTestPinModePacket2_CheckedChanged _
        (ByVal sender As Object, ByVal e As EventArgs) Handles rbTestPinModePacket2.CheckedChanged

        If rbTestPinModePacket2.Checked Then rbTestPinModePacket.Checked = True
    End Sub

    Private Sub rbSQUARE_GEN_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbSQUARE_GEN.CheckedChanged

        ' Unlike the BER, Ralredor, NXDN and packet handlers, square-wave mode leaves
        ' rbTXCarrierMode unchanged. It also leaves gbNXDN_SumProt unchanged.
        If rbSQUARE_GEN.Checked Then
            TestPinMode = ModeProtocols.MODE_SQUARE_GEN
            gbNXDN.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False

            rbSQUARE_GEN2.Checked = True
            lblModemProtocol.Text = rbSQUARE_GEN.Text
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbSQUARE_GEN2_CheckedChanged(sender As Object, e As EventArgs) Handles rbSQUARE_GEN2.CheckedChanged
        If rbSQUARE_GEN2.Checked Then rbSQUARE_GEN.Checked = True
    End Sub

    Private Sub rbTXCarrierMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbTXCarrierMode.CheckedChanged

        ' Carrier mode hides all five detail containers, including gbNXDN_SumProt.
        If rbTXCarrierMode.Checked Then
            TestPinMode = ModeProtocols.MODE_TX_CARRIER
            lblModemProtocol.Text = rbTXCarrierMode.Text

            rbTXCarrierMode2.Checked = True
            gbNXDN.Visible = False
            gbNXDN_SumProt.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbTXCarrierMode2_CheckedChanged(sender As Object, e As EventArgs) Handles rbTXCarrierMode2.CheckedChanged
        If rbTXCarrierMode2.Checked Then rbTXCarrierMode.Checked = True
    End Sub

    Private Sub rbP3_P3_M3_M3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbP3_P3_M3_M3.CheckedChanged

        ' Selects MODE_1200Hz and hides every detail container, but it does not uncheck carrier
        ' mode.
        If rbP3_P3_M3_M3.Checked Then
            TestPinMode = ModeProtocols.MODE_1200Hz
            lblModemProtocol.Text = rbP3_P3_M3_M3.Text

            rbP3_P3_M3_M3_2.Checked = True
            gbNXDN.Visible = False
            gbNXDN_SumProt.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbP3_P3_M3_M3_2_CheckedChanged _
        (ByVal sender As Object, ByVal e As EventArgs) Handles rbP3_P3_M3_M3_2.CheckedChanged
        ' This twin repeats the full setup rather than only forwarding. If the primary was not yet
        ' checked, setting it below raises the primary handler, which runs UpdateRamProtocol
        ' before this handler reaches its own call.
        If rbP3_P3_M3_M3_2.Checked Then
            TestPinMode = ModeProtocols.MODE_1200Hz
            lblModemProtocol.Text = rbP3_P3_M3_M3.Text

            rbP3_P3_M3_M3.Checked = True
            gbNXDN.Visible = False
            gbNXDN_SumProt.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False

            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub

    Private Sub rbP3_M3_P3_M3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbP3_M3_P3_M3.CheckedChanged

        ' MODE_2400Hz counterpart of the 1200 Hz pair, with the same structure.
        If rbP3_M3_P3_M3.Checked Then
            TestPinMode = ModeProtocols.MODE_2400Hz
            lblModemProtocol.Text = rbP3_M3_P3_M3.Text

            rbP3_M3_P3_M3_2.Checked = True
            gbNXDN.Visible = False
            gbNXDN_SumProt.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False
            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub
    Private Sub rbP3_M3_P3_M3_2_CheckedChanged _
        (ByVal sender As Object, ByVal e As EventArgs) Handles rbP3_M3_P3_M3_2.CheckedChanged

        ' Same duplicated setup as the 1200 Hz twin, so the primary handler may send the mode
        ' before this handler's own call does.
        If rbP3_M3_P3_M3_2.Checked Then
            TestPinMode = ModeProtocols.MODE_2400Hz
            lblModemProtocol.Text = rbP3_M3_P3_M3.Text

            rbP3_M3_P3_M3.Checked = True
            gbNXDN.Visible = False
            gbNXDN_SumProt.Visible = False
            gbRalredorProt.Visible = False
            gbProtocol2.Visible = False
            flpSumProtInfo.Visible = False

            If Not Reading Then UpdateRamProtocol()
        End If
    End Sub

    Private Sub rbTestPaterns_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbTestPaterns.CheckedChanged

        ' Choosing test patterns enables the pattern controls and defaults to the 1200 Hz choice,
        ' whose handler then sends MODE_1200Hz.
        If rbTestPaterns.Checked Then
            rbTestPaterns2.Checked = True
            pnlModemTestPatterns.Enabled = True
            flpModemTestPatterns2.Enabled = True

            rbP3_P3_M3_M3.Checked = True
        End If
    End Sub
    Private Sub rbTestPaterns2_CheckedChanged _
        (ByVal sender As Object, ByVal e As EventArgs) Handles rbTestPaterns2.CheckedChanged
        ' This twin enables only flpModemTestPatterns2 directly. pnlModemTestPatterns gets enabled
        ' through the primary handler, which the line above raises when rbTestPaterns was not yet
        ' checked.
        If rbTestPaterns2.Checked Then
            rbTestPaterns.Checked = True
            flpModemTestPatterns2.Enabled = True

            rbP3_P3_M3_M3_2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the command from "*02", then Ram_protocol passed to formattedHexint with width 4,
    ''' then TestPinMode passed to formattedHex with width 2, then CR.
    ''' </summary>
    Private Sub UpdateRamProtocol()
        ' Refresh repaints the form, so the new panel visibility appears before the wait cursor
        ' and the blocking send.
        Refresh()
        Cursor = Cursors.WaitCursor
        SendCmd("*02" & formattedHexint(Ram_protocol, 4) & formattedHex(TestPinMode, 2) & CR, &H2, &H2, &H1)
        ' The bit is ORed in so that other change bits survive: a ChangesMade of &H1 becomes
        ' &H801, and a second call leaves it at &H801.
        ChangesMade = ChangesMade Or &H800
        RadioData.ModemPrefs.Protocol = TestPinMode
        Cursor = Cursors.Default
    End Sub

    Private Sub chkAckReqd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles chkAckReqd.CheckedChanged

        ' The two branches mirror each other: the retry-limit and time-out fields can be used only
        ' while an acknowledgement is required.
        If chkAckReqd.Checked Then
            AckAftTX = True
            rtbRP_MsgRtyLim.Enabled = True
            lblRetLim.Enabled = True
            rtbRP_TimeOutTime.Enabled = True
            lblTimeOutTime.Enabled = True
            lblAckReqd.Text = "Yes"
        Else
            AckAftTX = False
            rtbRP_MsgRtyLim.Enabled = False
            lblRetLim.Enabled = False
            rtbRP_TimeOutTime.Enabled = False
            lblTimeOutTime.Enabled = False
            lblAckReqd.Text = "No"
        End If
        ' UpdateProtocolCfg reads AckAftTX, so it has to be set above before this call.
        If Not Reading Then UpdateProtocolCfg()
    End Sub

    ''' <summary>
    ''' RP_ProtocolCfg is rebuilt from zero on each call, so only bits &amp;H1 (SyncMethod) and
    ''' &amp;H2 (AckAftTX) can end up set. Both true gives 3, only AckAftTX gives 2, and neither
    ''' gives 0.
    ''' </summary>
    Private Sub UpdateProtocolCfg()
        Cursor = Cursors.WaitCursor
        RadioData.ModemPrefs.RP_ProtocolCfg = 0
        If SyncMethod = True Then RadioData.ModemPrefs.RP_ProtocolCfg = RadioData.ModemPrefs.RP_ProtocolCfg Or &H1
        If AckAftTX = True Then RadioData.ModemPrefs.RP_ProtocolCfg = RadioData.ModemPrefs.RP_ProtocolCfg Or &H2
        ' While Init is set, the value goes out with "*47" instead of "*02". The address, the
        ' value and the other SendCmd arguments are the same in both forms.
        If Init Then SendCmd("*47" & formattedHexint(Ram_RP_ProtocolCfg, 4) & formattedHex(RadioData.ModemPrefs.RP_ProtocolCfg, 2) & CR, &H1, &H2, &H1) Else _
            SendCmd("*02" & formattedHexint(Ram_RP_ProtocolCfg, 4) & formattedHex(RadioData.ModemPrefs.RP_ProtocolCfg, 2) & CR, &H1, &H2, &H1)
        ChangesMade = ChangesMade Or &H800
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' OldValue is a single field shared by the ID boxes. Entering a box overwrites it with that
    ''' box's text, which becomes the undo value.
    ''' </summary>
    Private Sub rtbRP_SYSTEM_ID_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbRP_SYSTEM_ID.Enter
        OldValue = sender.Text
    End Sub
    Private Sub rtbRP_SYSTEM_ID_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
        Handles rtbRP_SYSTEM_ID.KeyPress

        ' A space turns into the null character, which the digit test at the end also drops.
        If e.KeyChar = " " Then e.KeyChar = Nothing
        ' Escape throws away the edit by restoring OldValue, and the key itself is swallowed.
        If e.KeyChar = Chr(27) Then
            e.KeyChar = Nothing
            sender.Text = OldValue
            Exit Sub
        End If
        ' Backspace skips every check and reaches the box unchanged.
        If e.KeyChar = Chr(8) Then GoTo EscapeCarriageReturn
        If e.KeyChar = Chr(13) Then
            e.KeyChar = Nothing
            sender.MaxLength = MyLength
            ' A box holding only a line feed counts as empty and is reverted.
            If sender.text = vbLf Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text
                sender.SelectAll()
            ElseIf Not CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text
                sender.SelectAll()
            Else
                ' OldValue takes the accepted text before anything else, so the Leave handler will
                ' not revert it.
                OldValue = sender.Text
                lblSStationID.Text = rtbRP_SYSTEM_ID.Text & "." & rtbRP_GROUP_ID.Text & "." & rtbRP_UNIT_ID.Text & "." & rtbRP_SUBUNIT_ID.Text
                Cursor = Cursors.WaitCursor
                ' This is the same "*02" RAM write as UpdateRamProtocol, aimed at
                ' Ram_RP_SYSTEM_ID, with the box text as the two-wide value.
                SendCmd("*02" & formattedHexint(Ram_RP_SYSTEM_ID, 4) & formattedHex(sender.Text, 2) & CR, &H2, &H2, &H1)
                Cursor = Cursors.Default
                RadioData.ModemPrefs.RP_SYSTEM_ID = sender.Text
                ChangesMade = ChangesMade Or &H800
            End If
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Nothing
        End If
' Backspace jumps here, past all the checks.
EscapeCarriageReturn:
    End Sub
    ''' <summary>
    ''' Text that was typed but not confirmed with Return is discarded on leaving. This works
    ''' because the box being left raises Leave before the next box raises Enter and overwrites the
    ''' shared OldValue.
    ''' </summary>
    Private Sub rtbRP_SYSTEM_ID_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles rtbRP_SYSTEM_ID.Leave
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text any time the cursor leaves the box
    End Sub

    ''' <summary>
    ''' The group ID box follows the same Enter, KeyPress and Leave scheme as the system ID box,
    ''' writing to Ram_RP_GROUP_ID and RP_GROUP_ID.
    ''' </summary>
    Private Sub rtbRP_GROUP_ID_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbRP_GROUP_ID.Enter
        OldValue = sender.Text
    End Sub
    Private Sub rtbRP_GROUP_ID_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
        Handles rtbRP_GROUP_ID.KeyPress

        If e.KeyChar = " " Then e.KeyChar = Nothing
        If e.KeyChar = Chr(27) Then
            e.KeyChar = Nothing
            sender.Text = OldValue
            Exit Sub
        End If
        If e.KeyChar = Chr(8) Then GoTo EscapeCarriageReturn
        If e.KeyChar = Chr(13) Then
            e.KeyChar = Nothing
            sender.MaxLength = MyLength
            If sender.text = vbLf Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text
                sender.SelectAll()
            ElseIf Not CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text
                sender.SelectAll()
            Else
                OldValue = sender.Text
                ' The dotted label is rebuilt from all four boxes after a commit in any one of
                ' them.
                lblSStationID.Text = rtbRP_SYSTEM_ID.Text & "." & rtbRP_GROUP_ID.Text & "." & rtbRP_UNIT_ID.Text & "." & rtbRP_SUBUNIT_ID.Text
                Cursor = Cursors.WaitCursor
                SendCmd("*02" & formattedHexint(Ram_RP_GROUP_ID, 4) & formattedHex(sender.Text, 2) & CR, &H2, &H2, &H1)
                Cursor = Cursors.Default
                ' RadioData changes only on this commit path, so an escaped or rejected value
                ' leaves it untouched.
                RadioData.ModemPrefs.RP_GROUP_ID = sender.Text
                ChangesMade = ChangesMade Or &H800
            End If
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Nothing
        End If
EscapeCarriageReturn:
    End Sub
    Private Sub rtbRP_GROUP_ID_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles rtbRP_GROUP_ID.Leave
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text any time the cursor leaves the box
    End Sub

    ''' <summary>
    ''' The unit ID box repeats the scheme, writing to Ram_RP_UNIT_ID and RP_UNIT_ID.
    ''' </summary>
    Private Sub rtbRP_UNIT_ID_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbRP_UNIT_ID.Enter
        OldValue = sender.Text
    End Sub
    Private Sub rtbRP_UNIT_ID_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
        Handles rtbRP_UNIT_ID.KeyPress

        If e.KeyChar = " " Then e.KeyChar = Nothing
        If e.KeyChar = Chr(27) Then
            e.KeyChar = Nothing
            sender.Text = OldValue
            Exit Sub
        End If
        If e.KeyChar = Chr(8) Then GoTo EscapeCarriageReturn
        If e.KeyChar = Chr(13) Then
            e.KeyChar = Nothing
            sender.MaxLength = MyLength
            If sender.text = vbLf Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text
                sender.SelectAll()
            ElseIf Not CompareMinMaxRTB(sender) Then
                sender.Text = OldValue
                sender.Focus()
                sender.SelectionAlignment = HorizontalAlignment.Center 'Center the text
                sender.SelectAll()
            Else
                OldValue = sender.Text
                lblSStationID.Text = rtbRP_SYSTEM_ID.Text & "." & rtbRP_GROUP_ID.Text & "." & rtbRP_UNIT_ID.Text & "." & rtbRP_SUBUNIT_ID.Text
                Cursor = Cursors.WaitCursor
                ' The value is sent to the radio before RadioData.ModemPrefs.RP_UNIT_ID is
                ' updated.
                SendCmd("*02" & formattedHexint(Ram_RP_UNIT_ID, 4) & formattedHex(sender.Text, 2) & CR, &H2, &H2, &H1)
                Cursor = Cursors.Default
                RadioData.ModemPrefs.RP_UNIT_ID = sender.Text
                ChangesMade = ChangesMade Or &H800
            End If
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = Nothing
        End If
EscapeCarriageReturn:
    End Sub

#End Region

#End Region

End Class
