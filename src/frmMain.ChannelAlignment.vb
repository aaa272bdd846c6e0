' Alignment-tab rich text boxes edit per-channel device values, and a restore radio button reloads
' the device memory. Each box follows the same cycle: Enter saves its text in OldValue, and an
' accepted Enter key writes the value to the device, usually also updating currAlignmentData and
' the ChangesMade bits. Leave puts OldValue back, so text typed without pressing Enter is dropped.
' OldValue is one form-level field shared by every box, so it only holds the focused box's value.
' Deviation and modulation balance go through SendCmd19/SendCmd20 with an address and a channel
' index, while power and CD_CAL values are sent as "*NN" command strings scaled by 100 or 10.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Alignment Tab"
    ''' <summary>
    ''' Remembers the text on focus so the Leave handler can restore it if the edit is never
    ''' confirmed with Enter.
    ''' </summary>
    Private Sub rtbDevCh2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDevCh2.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbDevCh2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDevCh2.KeyPress
        ' And does not short-circuit in VB, so EnterKeypress runs on every keystroke; the write
        ' happens only when it returns True and the key is CR.
        If EnterKeypress(rtbDevCh2, e) And e.KeyChar = vbCr Then
            ' Replaces the carriage return with a null character so the Enter key is not typed
            ' into the box.
            e.KeyChar = Chr(0)
            ' OldValue is updated before the write, so if the write fails the Leave handler keeps
            ' the new text rather than reverting it.
            OldValue = sender.Text
            lblDevCh2.Text = sender.Text
            ' On failure BadWrite is called and the handler exits, leaving currAlignmentData and
            ' ChangesMade unchanged.
            If Not SendCmd20(formattedHexint(&H10F, 4), formattedString(sender.Text, 4), 1) Then
                Call BadWrite()
                Exit Sub
            End If
            currAlignmentData.DEVIATION(1) = sender.Text
            currAlignmentData.CustDEV(1) = 128
            ' ChangesMade is a bit mask: &H80 for deviation, &H100 for modulation balance and
            ' &H200 for power levels; Or keeps bits already set by other edits.
            ChangesMade = ChangesMade Or &H80
            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbDevCh2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbDevCh2.Leave
        ' Reverts any unconfirmed edit to the last confirmed text, then centres the text again.
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbMODBALCh1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbMODBALCh1.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbMODBALCh1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbMODBALCh1.KeyPress
        If EnterKeypress(rtbMODBALCh1, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            OldValue = sender.Text
            lblMODBALCh1.Text = sender.Text
            ' Channel 1 writes to address &HBD with index 0, and channel 2 writes to &H10D with
            ' index 1, so the two channels' addresses are &H50 apart.
            If Not SendCmd19(formattedHexint(&HBD, 4), formattedString(sender.Text, 4), 0) Then
                Call BadWrite()
                Exit Sub
            End If
            currAlignmentData.MODBAL(0) = sender.Text
            currAlignmentData.CustMODBAL(0) = 128
            ChangesMade = ChangesMade Or &H100
            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbMODBALCh1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbMODBALCh1.Leave
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbMODBALCh2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbMODBALCh2.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbMODBALCh2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbMODBALCh2.KeyPress
        If EnterKeypress(rtbMODBALCh2, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            OldValue = sender.Text
            lblMODBALCh2.Text = sender.Text
            If Not SendCmd19(formattedHexint(&H10D, 4), formattedString(sender.Text, 4), 1) Then
                Call BadWrite()
                Exit Sub
            End If
            currAlignmentData.MODBAL(1) = sender.Text
            currAlignmentData.CustMODBAL(1) = 128
            ChangesMade = ChangesMade Or &H100
            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub rtbMODBALCh2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbMODBALCh2.Leave
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbPWRLCh1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRLCh1.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbPWRLCh1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbPWRLCh1.KeyPress
        If EnterKeypress(rtbPWRLCh1, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            ' Sets the box's maximum length to MyLength once a value has been confirmed.
            sender.MaxLength = MyLength
            OldValue = sender.Text
            ' The command is "*18", then a four-character value of the text times 100, then the
            ' channel digit ("0" here, "1" for channel 2), then CR. The stored bytes below are
            ' computed separately with Val.
            SendCmd("*18" + formattedString(sender.Text * 100, 4) + "0" + Chr(13), 1, 2, 1)
            ' SendCmd's result is not checked here, so the flag and the stored bytes update
            ' whether or not the send succeeded.
            ChangesMade = ChangesMade Or &H200
            Dim value As Integer
            ' Assigning the Double to an Integer rounds it, so "12.34" gives 1234.
            value = 100.0 * Val(rtbPWRLCh1.Text)
            ' The value is split into two bytes, with the high byte at index 1 and the low byte at
            ' index 0: 1234 gives Int(1234 / 256) = 4 and 1234 And 255 = 210.
            currAlignmentData.PWRL(0, 1) = Int(value / &H100)
            currAlignmentData.PWRL(0, 0) = Int(value And &HFF)
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub rtbPWRLCh1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRLCh1.Leave
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbPWRLCh2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRLCh2.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbPWRLCh2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbPWRLCh2.KeyPress
        If EnterKeypress(rtbPWRLCh2, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            OldValue = sender.Text
            ' The command text uses sender.Text * 100, which throws on non-numeric text, while the
            ' stored value uses Val, which gives 0 for it. The two can therefore differ for input
            ' such as "5x".
            SendCmd("*18" + formattedString(sender.Text * 100, 4) + "1" + Chr(13), 1, 2, 1)
            ChangesMade = ChangesMade Or &H200
            Dim value As Integer
            value = 100.0 * Val(rtbPWRLCh2.Text)
            currAlignmentData.PWRL(1, 1) = Int(value / &H100)
            currAlignmentData.PWRL(1, 0) = Int(value And &HFF)
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub rtbPWRLCh2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRLCh2.Leave
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbPWRHCh1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRHCh1.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbPWRHCh1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbPWRHCh1.KeyPress
        If EnterKeypress(rtbPWRHCh1, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            OldValue = sender.Text
            ' Same layout as the low-power command, but with prefix "*17" and the result stored in
            ' PWRH instead of PWRL.
            SendCmd("*17" + formattedString(sender.Text * 100, 4) + "0" + Chr(13), 1, 2, 1)
            ChangesMade = ChangesMade Or &H200
            Dim value As Integer
            value = 100.0 * Val(rtbPWRHCh1.Text)
            ' Same byte split as PWRL: index 1 holds value / 256 truncated, and index 0 holds the
            ' low eight bits.
            currAlignmentData.PWRH(0, 1) = Int(value / &H100)
            currAlignmentData.PWRH(0, 0) = Int(value And &HFF)
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub rtbPWRHCh1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRHCh1.Leave
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbPWRHCh2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRHCh2.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbPWRHCh2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbPWRHCh2.KeyPress
        If EnterKeypress(rtbPWRHCh2, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            sender.MaxLength = MyLength
            OldValue = sender.Text
            SendCmd("*17" + formattedString(sender.Text * 100, 4) + "1" + Chr(13), 1, 2, 1)
            ChangesMade = ChangesMade Or &H200
            Dim value As Integer
            value = 100.0 * Val(rtbPWRHCh2.Text)
            currAlignmentData.PWRH(1, 1) = Int(value / &H100)
            currAlignmentData.PWRH(1, 0) = Int(value And &HFF)
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub rtbPWRHCh2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbPWRHCh2.Leave
        If sender.Text <> OldValue Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbCD_CAL_LOW_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_LOW.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbCD_CAL_LOW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCD_CAL_LOW.KeyPress
        If EnterKeypress(rtbCD_CAL_LOW, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            ' The wait cursor is shown while the value is reformatted and sent, then reset once
            ' SendCmd returns.
            Cursor = Cursors.WaitCursor
            ' Normalises the text to one decimal place. "12.34" becomes "12.3", "0.5" becomes ".5"
            ' because # suppresses the leading zero, and non-numeric text becomes ".0".
            rtbCD_CAL_LOW.Text = Format(Val(rtbCD_CAL_LOW.Text), "###.0")
            rtbCD_CAL_LOW.SelectionAlignment = HorizontalAlignment.Center
            ' Saved after formatting, so the Leave comparison uses the normalised text.
            OldValue = rtbCD_CAL_LOW.Text
            ' The sign is dropped and the value is scaled by 10: "-12.3" is sent as 123, passed to
            ' formattedString with width 4 under command "*45". No alignment data or ChangesMade
            ' bit is updated for this field.
            SendCmd("*45" + formattedString(Math.Abs(Val(rtbCD_CAL_LOW.Text) * 10), 4) + Chr(13), 1, 2, 1)
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub rtbCD_CAL_LOW_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_LOW.Leave
        ' Unlike the other boxes, the reverted value is reformatted with "###.0" instead of being
        ' restored verbatim.
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    Private Sub rtbCD_CAL_HI_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_HI.Enter
        OldValue = sender.Text
    End Sub

    Private Sub rtbCD_CAL_HI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCD_CAL_HI.KeyPress
        If EnterKeypress(rtbCD_CAL_HI, e) And e.KeyChar = vbCr Then
            e.KeyChar = Chr(0)
            Cursor = Cursors.WaitCursor
            rtbCD_CAL_HI.Text = Format(Val(rtbCD_CAL_HI.Text), "###.0")
            rtbCD_CAL_HI.SelectionAlignment = HorizontalAlignment.Center
            OldValue = rtbCD_CAL_HI.Text
            ' Same handling as the low calibration box, but it uses command "*44".
            SendCmd("*44" + formattedString(Math.Abs(Val(rtbCD_CAL_HI.Text) * 10), 4) + Chr(13), 1, 2, 1)
            Cursor = Cursors.Default
        End If

    End Sub
    Private Sub rtbCD_CAL_HI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCD_CAL_HI.Leave
        If sender.Text <> OldValue Then sender.Text = Format(Val(OldValue), "###.0")
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
#End Region


#Region "Restore Radio Buttons"


    Private Sub rbFRestore_CheckedClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFRestore.Click
        ' Placeholder locals for ListenForModel's first three arguments; none is read afterwards
        ' in this handler.
        Dim DummyString As String = ""
        Dim DummyByte As Byte
        Dim DummyReal As Single
        ' The first progress bar is reset to 0 before anything is checked.
        ProgressBar1.Value = 0

        ' When the TX/RX button reads "Transmitting", its click handler is run first, so the
        ' restore does not start in that state.
        If cmdTX_RX.Text = "Transmitting" Then Call cmdTX_RX_Click(sender, e)
        ' An unrecognised model aborts before any restore work: the status group is hidden, the
        ' cursor is reset and Reading is cleared.
        If Not ListenForModel(DummyByte, DummyString, DummyReal, MemMapId) Then
            Beep()
            MsgBox("Model not recognized!", MsgBoxStyle.Critical, "Model Error!")
            gbStatus.SendToBack()
            gbStatus.Visible = False
            Cursor = Cursors.Default
            Reading = False
            Exit Sub
        End If


        ' full_restore and ProgBar1Num are both set before EEPROM_Restore is called.
        full_restore = True
        ProgBar1Num = 2
        EEPROM_Restore()
        ' Once EEPROM_Restore returns, the radio button is unchecked and the first tab is
        ' selected.
        rbFRestore.Checked = False
        tcMain.SelectedIndex = 0
    End Sub

#End Region

End Class
