' Handles the main form's settings controls: each option button writes one setting to the
' connected device through SendCmd as soon as it is chosen, and marks pending work in the
' ChangesMade bit mask. Flag buttons update shared Boolean fields and then call ProgEEFLAG, which
' packs all of them into two flag bytes and sends them. LED buttons send their own short commands.
' UART buttons change the modem baud rate, the local serial port speed and the saved ini record
' together. The shared Reading flag must be True whenever code sets these buttons itself, or each
' change is written back to the device; frequency boxes keep ChanIndex and OldValue while focused.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An active transmission is stopped first by calling the TX/RX button's own click handler when
    ''' its caption reads "Transmitting". Outside the splash state, the user is then asked about
    ''' pending changes and finally about saving configuration; only the exit dialog's result
    ''' decides whether closing goes ahead.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim result As DialogResult

        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)
        'This subroutine handles the logic for proper closure of this application
        If Splash = True Then
            'Nothing
        Else
            'If Changes have been made then make sure they really want to exit
            If ChangesMade Then
                ' ChangesMade is a bit mask (1 from flag writes, 2 from LED writes), so any
                ' nonzero value prompts. Only OK commits to ROM, and any other answer still moves
                ' on to the exit dialog below.
                result = ProgB4Exit.ShowDialog
                If result = DialogResult.OK Then
                    CommitROM()
                End If
            End If
            'Save the com parameters in the ini file
            result = frmNormExit.ShowDialog
            ' OK saves configuration and lets the form close, Yes closes without saving, and any
            ' other result sets e.Cancel so the form stays open.
            If result = DialogResult.OK Then
                SaveCFG()
            ElseIf result = DialogResult.Yes Then
            Else
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAboutToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Appends one dated block of usage statistics to a CSV file the user picks. Each statistic row
    ''' joins two labels with a comma, the one whose name ends in 2 first, so the block reads as two
    ''' columns in a spreadsheet.
    ''' </summary>
    Private Sub SaveUsgData()
        Dim frm2save As SaveFileDialog
        Dim strOutput As String
        Dim fil As Integer
        ' Initialize variables.
        frm2save = New SaveFileDialog
        fil = FreeFile()

        Me.Refresh()

        'Set up saving the usage data to an excel sheet type format
        frm2save.FileName = My.Application.Info.DirectoryPath & "\usage" & lblSN2.Text & ".csv"
        frm2save.Filter = "Comma Separated Value (*.csv)|*.csv"
        frm2save.FilterIndex = 2
        frm2save.RestoreDirectory = True
        ' No overwrite prompt is needed because an existing file is appended to, never replaced.
        frm2save.OverwritePrompt = False
        If frm2save.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strOutput = frm2save.FileName
            ' An existing file gets a blank separator line before the new block; both branches
            ' open in Append mode, which creates the file when it is missing.
            If File.Exists(strOutput) Then
                FileOpen(fil, strOutput, OpenMode.Append)
                PrintLine(fil, "")
            Else
                FileOpen(fil, strOutput, OpenMode.Append)
            End If
            ' The first row of each block holds today's date and the current time, separated by a
            ' comma.
            PrintLine(fil, Today() & "," & TimeOfDay())
            PrintLine(fil, "MODEL: " & lblModel2.Text)
            PrintLine(fil, "SERIAL NUMBER: " & lblSN2.Text)
            PrintLine(fil, lblRadioOnTime2.Text & "," & lblRadioOnTime.Text)
            PrintLine(fil, lblTotal_TX_Time2.Text & "," & lblTotal_TX_Time.Text)
            PrintLine(fil, lblNumofPTTs2.Text & "," & lblNumofPTTs.Text)
            PrintLine(fil, lblMaxTemp2.Text & "," & lblMaxTemp.Text)
            PrintLine(fil, lblMinTemp2.Text & "," & lblMinTemp.Text)
            PrintLine(fil, lblTimeOver752.Text & "," & lblTimeOver75.Text)
            PrintLine(fil, lblTimeOverFBTemp2.Text & "," & lblTimeOverFBTemp.Text)
            PrintLine(fil, lblTOT_Act2.Text & "," & lblTOT_Act.Text)
            PrintLine(fil, lblRXSynthOOL2.Text & "," & lblRXSynthOOL.Text)
            PrintLine(fil, lblTXSynthOOL2.Text & "," & lblTXSynthOOL.Text)
            FileClose(fil)
        End If

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Printing is handed to NewPrint, passing through the menu event's sender and args
        ' unchanged.
        NewPrint.mfile_Print(sender, e)
        Return

    End Sub

    ''' <summary>
    ''' Shared Leave logic for the frequency boxes: any text that differs from the OldValue captured
    ''' on Enter is replaced by it, so a box keeps a new value only if OldValue was changed while it
    ''' had focus. sender is late bound and must expose Text and SelectionAlignment, as a
    ''' RichTextBox does.
    ''' </summary>
    Private Sub txtRFFreq_Leave(ByRef sender As Object, ByRef e As System.EventArgs)

        If Not (OldValue = sender.Text) Then sender.Text = OldValue
        ' Alignment is set again after any restore so the box stays centered.
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    ''' <summary>
    ''' Entering a box stores its channel row (1 or 2) in the shared ChanIndex and snapshots its
    ''' text into OldValue for the Leave handler; the TX and RX boxes of one row share the same
    ''' index.
    ''' </summary>
    Private Sub rtbTXFreq_1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbTXFreq_1.Enter
        ChanIndex = 1
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Each keystroke goes to EnterFreq with the TX direction and the box itself, then the box is
    ''' recentered and its text copied into the matching label, so the label follows every edit.
    ''' </summary>
    Private Sub rtbTXFreq_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_1.KeyPress
        EnterFreq(e, TX, sender)
        rtbTXFreq_1.SelectionAlignment = HorizontalAlignment.Center
        lblTXFreq_1.Text = rtbTXFreq_1.Text
    End Sub

    ''' <summary>
    ''' The shared revert runs first, so the label is refreshed from the text as it stands after any
    ''' restore.
    ''' </summary>
    Private Sub rtbTXFreq_1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbTXFreq_1.Leave
        Call txtRFFreq_Leave(sender, e)
        lblTXFreq_1.Text = rtbTXFreq_1.Text

    End Sub

    Private Sub rtbRXFreq_1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbRXFreq_1.Enter
        ChanIndex = 1
        OldValue = sender.Text
    End Sub


    ''' <summary>
    ''' Same as the TX box, but EnterFreq is told RX.
    ''' </summary>
    Private Sub rtbRXFreq_1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_1.KeyPress
        EnterFreq(e, RX, sender)
        rtbRXFreq_1.SelectionAlignment = HorizontalAlignment.Center
        lblRXFreq_1.Text = rtbRXFreq_1.Text
    End Sub

    Private Sub rtbRXFreq_1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbRXFreq_1.Leave
        Call txtRFFreq_Leave(sender, e)
        lblRXFreq_1.Text = rtbRXFreq_1.Text
    End Sub

    ''' <summary>
    ''' Row 2 boxes repeat the row 1 handlers with ChanIndex 2 and their own labels.
    ''' </summary>
    Private Sub rtbTXFreq_2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbTXFreq_2.Enter
        ChanIndex = 2
        OldValue = sender.Text
    End Sub

    Private Sub rtbTXFreq_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTXFreq_2.KeyPress
        EnterFreq(e, TX, sender)
        rtbTXFreq_2.SelectionAlignment = HorizontalAlignment.Center
        lblTXFreq_2.Text = rtbTXFreq_2.Text
    End Sub

    Private Sub rtbTXFreq_2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbTXFreq_2.Leave
        Call txtRFFreq_Leave(sender, e)
        lblTXFreq_2.Text = rtbTXFreq_2.Text
    End Sub

    Private Sub rtbRXFreq_2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbRXFreq_2.Enter
        ChanIndex = 2
        OldValue = sender.Text
    End Sub

    Private Sub rtbRXFreq_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRXFreq_2.KeyPress
        EnterFreq(e, RX, sender)
        rtbRXFreq_2.SelectionAlignment = HorizontalAlignment.Center
        lblRXFreq_2.Text = rtbRXFreq_2.Text
    End Sub

    Private Sub rtbRXFreq_2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbRXFreq_2.Leave
        Call txtRFFreq_Leave(sender, e)
        lblRXFreq_2.Text = rtbRXFreq_2.Text
    End Sub

    ''' <summary>
    ''' Packs the shared Boolean option fields into two flag bytes, EEFlag1_0 and EEFlag1_1, and
    ''' writes them to the device. It returns True only when every SendCmd succeeds. Three bits are
    ''' set when their field is False (BCLO_En, TX_Aud_In_Mute_En, RX_Aud_Out_Mute_En), so those
    ''' bits stand for the opposite state.
    ''' </summary>
    Private Function ProgEEFLAG() As Boolean
        'Write the first register
        ProgEEFLAG = False
        Cursor = Cursors.WaitCursor
        ' Byte 0 uses bits &H1, &H8 and &H10; for example, RNET on, CTSPol off and RXDef_En on
        ' give &H1 Or &H10 = &H11.
        EEFlag1_0 = 0
        If RNET_Enabled = True Then EEFlag1_0 = EEFlag1_0 Or &H1
        If CTSPol = True Then EEFlag1_0 = EEFlag1_0 Or &H8
        If RXDef_En = True Then EEFlag1_0 = EEFlag1_0 Or &H10
        'now the second register
        EEFlag1_1 = 0
        If TX_PreEmph_En = True Then EEFlag1_1 = EEFlag1_1 Or &H1
        If RX_SQ_En = True Then EEFlag1_1 = EEFlag1_1 Or &H2
        If (BCLO_En = False) Then EEFlag1_1 = EEFlag1_1 Or &H4
        If (CarDetPolOut = True) Then EEFlag1_1 = EEFlag1_1 Or &H8
        If (PTT_Pol = True) Then EEFlag1_1 = EEFlag1_1 Or &H10
        If (TX_Aud_In_Mute_En = False) Then EEFlag1_1 = EEFlag1_1 Or &H40
        If (RX_Aud_Out_Mute_En = False) Then EEFlag1_1 = EEFlag1_1 Or &H80
        'This is here just in case we ever want to add echo, but it is not necessarily needed
        Echo = Echo

        ' With Init set, both bytes go in one "*47" command after the four-digit field 0000.
        ' Otherwise each byte gets its own "*02" command, byte 0 after 0000 and byte 1 after 0001.
        ' Any failed send jumps to BadData and skips the rest.
        If Init Then
            If Not SendCmd("*47" + formattedHex(0, 4) + formattedHex(EEFlag1_0, 2) + formattedHex(EEFlag1_1, 2) + vbCr, 2, 2, 1) Then GoTo BadData
        Else
            If Not SendCmd("*02" + formattedHex(0, 4) + formattedHex(EEFlag1_0, 2) + vbCr, 2, 2, 1) Then GoTo BadData
            If Not SendCmd("*02" + formattedHex(1, 4) + formattedHex(EEFlag1_1, 2) + vbCr, 2, 2, 1) Then GoTo BadData
        End If
        ProgEEFLAG = True
        Cursor = Cursors.Default
        ' Bit 1 of ChangesMade marks flag changes as pending so closing offers a commit; it is set
        ' only when every write succeeded.
        ChangesMade = ChangesMade Or 1
        Exit Function
' The failure path leaves the return value at the False set on entry and restores the cursor.
BadData:
        MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        Cursor = Cursors.Default
    End Function
    ''' <summary>
    ''' Like every option handler here, this acts only when Reading is False and only for the button
    ''' that became checked, since CheckedChanged also fires for the button being cleared in the
    ''' same group. Frequency data is reloaded before the flags are written.
    ''' </summary>
    Private Sub rbRNET_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRNET.CheckedChanged
        'Set RNET mode by modifying the EEFlags
        If (Reading = False) Then
            If rbRNET.Checked Then
                RNET_Enabled = True
                lblRNET.Text = rbRNET.Text
                Load_Frequency_Data()
                Call ProgEEFLAG()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Hi-Lo power is the RNET alternative: it clears RNET_Enabled, so bit &amp;H1 of byte 0 is
    ''' written as 0.
    ''' </summary>
    Private Sub rbHiLoPwr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHiLoPwr.CheckedChanged
        'Set Hi-Lo Power mode by modifying the EEFlags
        If (Reading = False) Then
            If rbHiLoPwr.Checked Then
                RNET_Enabled = False
                lblRNET.Text = rbHiLoPwr.Text
                Load_Frequency_Data()
                ProgEEFLAG()
            End If
        End If

    End Sub

    Private Sub rbMute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMute.CheckedChanged

    End Sub

    Private Sub rbUnmute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUnmute.CheckedChanged

    End Sub

    Private Sub rbMicGainHi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMicGainHi.CheckedChanged

    End Sub

    Private Sub rbMicGainLo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMicGainLo.CheckedChanged

    End Sub

    ''' <summary>
    ''' De-emphasis clears RXDef_En and Flat sets it, so bit &amp;H10 of byte 0 is set only for the
    ''' Flat choice.
    ''' </summary>
    Private Sub rbRXDE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRXDE.CheckedChanged
        'Set RX De_Emph by modifying the EEFlags
        If (Reading = False) Then
            If rbRXDE.Checked Then
                RXDef_En = False
                lblRXDeEmph.Text = rbRXDE.Text
                ProgEEFLAG()
            End If
        End If
    End Sub

    Private Sub rbRXFlat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRXFlat.CheckedChanged
        'Set RX De_Emph by modifying the EEFlags
        If (Reading = False) Then
            If rbRXFlat.Checked Then
                RXDef_En = True
                lblRXDeEmph.Text = rbRXFlat.Text
                ProgEEFLAG()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Pre-emphasis clears TX_PreEmph_En and Flat sets it, driving bit &amp;H1 of byte 1 the same
    ''' way.
    ''' </summary>
    Private Sub rbTXPre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTXPre.CheckedChanged
        'Set TX Pre_Emph by modifying the EEFlags
        If (Reading = False) Then
            If rbTXPre.Checked Then
                TX_PreEmph_En = False
                lblTXPreEmph.Text = rbTXPre.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    Private Sub rbTXFlat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTXFlat.CheckedChanged
        'Set TX Pre_Emph by modifying the EEFlags
        If (Reading = False) Then
            If rbTXFlat.Checked Then
                TX_PreEmph_En = True
                lblTXPreEmph.Text = rbTXFlat.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Squelch on sets RX_SQ_En, which sets bit &amp;H2 of byte 1; off clears it.
    ''' </summary>
    Private Sub rbSQ_En_On_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSQ_En_On.CheckedChanged
        'Set Squelch Enabled by modifying the EEFlags
        If (Reading = False) Then
            If rbSQ_En_On.Checked Then
                RX_SQ_En = True
                lblSqEn.Text = rbSQ_En_On.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    Private Sub rbSQ_En_Off_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSQ_En_Off.CheckedChanged
        'Set Squelch Enabled by modifying the EEFlags
        If (Reading = False) Then
            If rbSQ_En_Off.Checked Then
                RX_SQ_En = False
                lblSqEn.Text = rbSQ_En_Off.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    ''' <summary>
    ''' BCLO on sets BCLO_En, which ProgEEFLAG writes as bit &amp;H4 cleared; choosing off writes
    ''' that bit set.
    ''' </summary>
    Private Sub rbBCLO_On_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBCLO_On.CheckedChanged
        'Set BCLO* Enabled by modifying the EEFlags
        If Reading = False Then
            If rbBCLO_On.Checked Then
                BCLO_En = True
                BCLO_.Text = rbBCLO_On.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    Private Sub rbBCLO_Off_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBCLO_Off.CheckedChanged
        'Set BCLO* Enabled by modifying the EEFlags
        If Reading = False Then
            If rbBCLO_Off.Checked Then
                BCLO_En = False
                BCLO_.Text = rbBCLO_Off.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The high carrier-detect output clears CarDetPolOut (bit &amp;H8 of byte 1 becomes 0), and
    ''' the low choice sets it.
    ''' </summary>
    Private Sub rbCarDetHi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCarDetHi.CheckedChanged
        'Set logic level of CarDetOut* by modifying the EEFlags
        If (Reading = False) Then
            If rbCarDetHi.Checked Then
                CarDetPolOut = False
                lblCarDetPolOut.Text = rbCarDetHi.Text
                ProgEEFLAG()
            End If
        End If
    End Sub

    Private Sub rbCarDetLo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCarDetLo.CheckedChanged
        'Set logic level of CarDetOut* by modifying the EEFlags
        If Reading = False Then
            If rbCarDetLo.Checked Then
                CarDetPolOut = True
                lblCarDetPolOut.Text = rbCarDetLo.Text
                ProgEEFLAG()
            End If
        End If
    End Sub

    ''' <summary>
    ''' PTT high clears PTT_Pol and PTT low sets it, driving bit &amp;H10 of byte 1.
    ''' </summary>
    Private Sub rbPTT_Pol_Hi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPTT_Pol_Hi.CheckedChanged
        If Reading = False Then
            If rbPTT_Pol_Hi.Checked Then
                PTT_Pol = False
                lblPTT_Pol.Text = rbPTT_Pol_Hi.Text
                ProgEEFLAG()
            End If
        End If

    End Sub

    Private Sub rbPTT_Pol_Lo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPTT_Pol_Lo.CheckedChanged
        If Reading = False Then
            If rbPTT_Pol_Lo.Checked Then
                PTT_Pol = True
                lblPTT_Pol.Text = rbPTT_Pol_Lo.Text
                ProgEEFLAG()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Green LED choices map to GreenLedCntl 0 to 4 and to the command "*42" followed by that
    ''' digit, e.g. off sends "*420". Every choice except power-on enables the red LED group again.
    ''' A failed send shows an error, and ChangesMade bit 2 is set in both outcomes.
    ''' </summary>
    Private Sub rbGrOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrOFF.CheckedChanged
        If Reading = False Then
            If rbGrOFF.Checked Then
                lblGreenLed.Text = rbGrOFF.Text
                GreenLedCntl = 0
                gbRedLed.Enabled = True
                If (SendCmd("*420" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If

    End Sub

    ''' <summary>
    ''' Power-on forces the red LED off. If rbRdOff was not already checked, setting it runs its
    ''' handler while Reading is False, which sends "*410" before this handler sends "*421". The red
    ''' group is then disabled so it cannot change while power-on is selected.
    ''' </summary>
    Private Sub rbPowerOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPowerOn.CheckedChanged
        If Reading = False Then
            If rbPowerOn.Checked Then
                lblGreenLed.Text = rbPowerOn.Text
                GreenLedCntl = 1

                'Force Red LED off and disable RedLed controls'
                rbRdOff.Checked = True
                lblRedLed.Text = rbRdOff.Text
                gbRedLed.Enabled = False
                'Send command to set green led on and red led off
                If (SendCmd("*421" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If
    End Sub

    Private Sub rbCarDet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCarDet.CheckedChanged
        If Reading = False Then
            If rbCarDet.Checked Then
                lblGreenLed.Text = rbCarDet.Text
                GreenLedCntl = 2
                gbRedLed.Enabled = True
                If (SendCmd("*422" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If
    End Sub

    Private Sub rbRXSynthLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRXSynthLock.CheckedChanged
        If Reading = False Then
            If rbRXSynthLock.Checked Then
                lblGreenLed.Text = rbRXSynthLock.Text
                GreenLedCntl = 3
                gbRedLed.Enabled = True
                If (SendCmd("*423" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If
    End Sub

    Private Sub rbRXData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRXData.CheckedChanged
        If Reading = False Then
            If rbRXData.Checked Then
                lblGreenLed.Text = rbRXData.Text
                GreenLedCntl = 4
                gbRedLed.Enabled = True
                If (SendCmd("*424" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If

    End Sub
    ''' <summary>
    ''' Red LED choices use "*41" followed by RedLedCntl, 0 for off and 1 for TX, with the same
    ''' error and ChangesMade handling as the green LED.
    ''' </summary>
    Private Sub rbRdOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRdOff.CheckedChanged
        If Reading = False Then
            If rbRdOff.Checked Then
                lblRedLed.Text = rbRdOff.Text
                RedLedCntl = 0
                If (SendCmd("*410" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If
    End Sub
    Private Sub rbTX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTX.CheckedChanged
        If Reading = False Then
            If rbTX.Checked Then
                lblRedLed.Text = rbTX.Text
                RedLedCntl = 1
                If (SendCmd("*411" & vbCr, 1, 2, 1) = False) Then
                    MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
                End If
                ChangesMade = ChangesMade Or 2
                Cursor = Cursors.Default

            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies a new modem baud rate. The ModemBaudRate already stored in Structures.RadioData is
    ''' written to the device before SerialPort1 is switched to ComSpeed, so that write travels at
    ''' the speed in use before the change.
    ''' </summary>
    Private Sub SaveBaudRate(ByVal sender)
        Cursor = Cursors.WaitCursor
        ' sender is late bound; its caption becomes both the label text and ComSpeed, so it must
        ' convert to a numeric rate for the BaudRate assignment below.
        lblUart.Text = sender.Text
        ComSpeed = sender.Text
        'send a ComSpeed command
        If Init Then
            Call SendCmd("*47" + formattedHexint(Ram_modem_baud_rate, 4) + formattedHex(Structures.RadioData.ModemPrefs.ModemBaudRate, 2) + vbCr, 1, 2, 1)
        Else
            Call SendCmd("*02" + formattedHexint(Ram_modem_baud_rate, 4) + formattedHex(Structures.RadioData.ModemPrefs.ModemBaudRate, 2) + vbCr, 1, 2, 1)
        End If

        SerialPort1.BaudRate = ComSpeed
        ' A sender with a non-empty Name sends "*04" at the new speed and clears ChangesMade,
        ' which drops every pending bit, including those from flag and LED writes.
        If sender.name <> "" Then
            Call SendCmd(("*04" + vbCr), 1, 2, 1)
            ChangesMade = 0         'No Changes to save Protocol Info is written immediately'
        End If
        ' The new speed is kept by writing the whole IniData structure in binary at the start of
        ' rcps.ini, overwriting the record already there.
        IniData.ComSpeed = ComSpeed
        Dim intCom As Integer
        intCom = FreeFile()
        FileOpen(intCom, MyPath + "\rcps.ini", OpenMode.Binary)
        FilePut(intCom, IniData)
        FileClose(intCom)
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Asks for confirmation before changing speed. On No, Reading is raised while the button
    ''' matching the stored ModemBaudRate is checked again, so that check does not re-enter these
    ''' handlers; a stored value outside the five cases re-checks nothing. On Yes the stored rate is
    ''' updated first because SaveBaudRate reads it to build its command.
    ''' </summary>
    Private Sub rbUart38400_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUart38400.CheckedChanged
        Dim Result As Integer

        If (Reading = False) Then
            If rbUart38400.Checked Then

                Result = MsgBox("This will change the baud rate that the PC communicates with " & vbCr & _
                                           "the modem. It will also update any programming changed since " & vbCr & _
                                           "the last time the modem was read. Do you wish to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modem Protocol")
                If Result = vbNo Then
                    Reading = True
                    Select Case Structures.RadioData.ModemPrefs.ModemBaudRate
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
                Else
                    Structures.RadioData.ModemPrefs.ModemBaudRate = Modem_Baud_Rate.BR_38400
                    SaveBaudRate(sender)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the 38400 handler, storing BR_19200 on confirmation.
    ''' </summary>
    Private Sub rbUart19200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUart19200.CheckedChanged
        Dim Result As Integer

        If (Reading = False) Then
            If rbUart19200.Checked Then
                Result = MsgBox("This will change the baud rate that the PC communicates with " & vbCr & _
                                           "the modem. It will also update any programming changed since " & vbCr & _
                                           "the last time the modem was read. Do you wish to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modem Protocol")
                If Result = vbNo Then
                    Reading = True
                    Select Case Structures.RadioData.ModemPrefs.ModemBaudRate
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
                Else
                    Structures.RadioData.ModemPrefs.ModemBaudRate = Modem_Baud_Rate.BR_19200
                    SaveBaudRate(sender)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, storing BR_9600 on confirmation.
    ''' </summary>
    Private Sub rbUart9600_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUart9600.CheckedChanged
        Dim Result As Integer

        If (Reading = False) Then
            If rbUart9600.Checked Then
                Result = MsgBox("This will change the baud rate that the PC communicates with " & vbCr & _
                                           "the modem. It will also update any programming changed since " & vbCr & _
                                           "the last time the modem was read. Do you wish to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modem Protocol")
                If Result = vbNo Then
                    Reading = True
                    Select Case Structures.RadioData.ModemPrefs.ModemBaudRate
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
                Else
                    Structures.RadioData.ModemPrefs.ModemBaudRate = Modem_Baud_Rate.BR_9600
                    SaveBaudRate(sender)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow, storing BR_4800 on confirmation.
    ''' </summary>
    Private Sub rbUart4800_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUart4800.CheckedChanged
        Dim Result As Integer

        If (Reading = False) Then
            If rbUart4800.Checked Then

                Result = MsgBox("This will change the baud rate that the PC communicates with " & vbCr & _
                                           "the modem. It will also update any programming changed since " & vbCr & _
                                           "the last time the modem was read. Do you wish to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modem Protocol")

                If Result = vbNo Then
                    Reading = True

                    Select Case Structures.RadioData.ModemPrefs.ModemBaudRate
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
                Else
                    Structures.RadioData.ModemPrefs.ModemBaudRate = Modem_Baud_Rate.BR_4800
                    SaveBaudRate(sender)
                End If

            End If
        End If
    End Sub

End Class
