' Handles the alignment and setup controls of the main form, which talk to a connected radio
' through SendCmd and SendChar command strings such as "*02" register writes and "*04". Most of it
' edits an in-memory power table. The table holds up to five frequencies (PwrTblFreq, LastFreq)
' and up to thirteen power levels (PwrTblPwrLvl, LastPower), with a pot value for each pair in
' PwrTblPot. Enter in either combo box sorts the edit into the table, writes it to the radio and
' reloads the controls with Reading set, so the SelectedIndexChanged handlers skip the reload. The
' scroll bar changes one pot live, and other handlers cover the packet timeout box, the serial
' number, the regulator choice and tab switching.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Private Sub Align Tab/Main Tab"
    'Default Range Box 
    Private Sub rtbRP_PartPacketTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRP_PartPacketTimeOut.KeyPress
        ' Spaces are dropped. Esc throws the keystroke away and puts back OldValue, which only a
        ' successful Enter updates.
        If e.KeyChar = " "c Then e.KeyChar = ControlChars.NullChar : Exit Sub
        If e.KeyChar = Chr(27) Then e.KeyChar = ControlChars.NullChar : sender.Text = OldValue : Exit Sub

        If e.KeyChar = Chr(Keys.Back) Then
            'continue
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            ' On Enter the value is range-checked by Range.CompareMinMaxRTB; a failing value is
            ' reverted and selected for retyping, and nothing is sent.
            e.KeyChar = ControlChars.NullChar
            sender.MaxLength = MyLength
            If Range.CompareMinMaxRTB(sender) = False Then sender.Text = OldValue : sender.Focus() : sender.SelectionAlignment = HorizontalAlignment.Center : sender.SelectAll() : Exit Sub
            OldValue = sender.Text : lblRP_PartPacketTimeOut.Text = rtbRP_PartPacketTimeOut.Text
            Cursor = Cursors.WaitCursor
            ' The write is "*02", then a four-character address from Ram_RP_PartPacketTimeOut,
            ' then a two-character value. The value is then recorded in the ModemPrefs structure.
            SendCmd("*02" & formattedHexint(Ram_RP_PartPacketTimeOut, 4) & formattedHex(sender.Text, 2) & vbCr, 2, 2, 1)
            Cursor = Cursors.Default
            ' ChangesMade is a set of bits, so Or keeps flags raised by other editors.
            Structures.RadioData.ModemPrefs.RP_PartPacketTimeOut = sender.Text : ChangesMade = ChangesMade Or 2048 'Package structure to be written 2^11
        Else
            ' Any key other than a digit is discarded, so only whole numbers reach the range
            ' check.
            If InStr("0123456789", e.KeyChar) <= 0 Then e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub rtbRP_PartPacketTimeOut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbRP_PartPacketTimeOut.Leave
        ' Leaving the box without pressing Enter discards the typed text, so the box shows the
        ' last accepted value.
        If Not OldValue = sender.Text Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
#End Region

#Region "Subroutine - Bad Write"
    'Bad Write
    Sub BadWrite()
        MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        ' Also resets the wait cursor that the write routines set.
        Cursor = Cursors.Default
    End Sub
#End Region

#Region "Subroutines - Remove_Tab and Restore_Tab - Convert Tabs to Collection"
    'Remove Tab
    'Restore Tab
    Private Sub Remove_Tab(ByVal Tab_Number As Integer)

        ' The page is kept in colRemovedTabs under its Name, so Restore_Tab can put the same page
        ' object back.
        TabPage1 = tcMain.TabPages(Tab_Number)
        colRemovedTabs.Add(TabPage1, TabPage1.Name)
        tcMain.Controls.Remove(TabPage1)
    End Sub
    Private Sub Restore_Tab(ByVal Tab_Number As Integer)

        ' Here Tab_Number picks an entry of colRemovedTabs, not a position in tcMain, and
        ' Controls.Add puts the page at the end of the tab strip.
        tcMain.Controls.Add(colRemovedTabs.Item(Tab_Number))
        colRemovedTabs.Remove(Tab_Number)
    End Sub
#End Region

#Region "Power Table Freq Combo Box"

    'Power Table Frequency
    'Power Table Power
    'Power Table Pot
    Private Sub SortPwrTblbyFreq(ByVal sender As Object)
        Dim Index As Int16
        Dim Index2 As Int16
        Dim Index3 As Int16
        ' A zero frequency deletes the entry at PwrTblFreqIndex. Later rows of the 5-row by
        ' 13-column table shift up, and the last used slot is cleared. On the empty slot past the
        ' last entry there is nothing to delete.
        If Val(sender.Text) = 0 Then
            If PwrTblFreqIndex > LastFreq Then Exit Sub
            ' Example: with four entries (LastFreq 3) and PwrTblFreqIndex 1, rows 2, 3 and 4 move
            ' up to 1, 2 and 3, slot 3 is zeroed and LastFreq drops to 2.
            For Index = PwrTblFreqIndex To 3
                PwrTblFreq(Index) = PwrTblFreq(Index + 1)
                For Index3 = 0 To 12
                    PwrTblPot(Index, Index3) = PwrTblPot(Index + 1, Index3)
                Next
            Next
            PwrTblFreq(LastFreq) = 0
            LastFreq = LastFreq - 1
            Exit Sub
        End If
        ' A frequency above the current last one, or the first in an empty table, is appended,
        ' and the new row starts with a copy of the previous row's pot values.
        If LastFreq < 0 OrElse PwrTblFreq(LastFreq) < sender.Text Then
            LastFreq = LastFreq + 1
            PwrTblFreq(LastFreq) = sender.Text
            ' Math.Max keeps the source row at 0 for the very first entry, which then copies onto
            ' itself.
            For Index3 = LastPower To 0 Step -1
                PwrTblPot(LastFreq, Index3) = PwrTblPot(Math.Max(LastFreq - 1, 0), Index3)
            Next
            Exit Sub
        End If

        ' Editing a slot before the last just overwrites that frequency in place, without
        ' re-sorting and with its pots unchanged.
        If PwrTblFreqIndex < LastFreq Then PwrTblFreq(PwrTblFreqIndex) = sender.Text : Exit Sub

        ' Otherwise the value is inserted before the first larger frequency; an equal one already
        ' in the table ends the routine with nothing changed.
        For Index = 0 To 4
            If Not (PwrTblFreq(Index) = sender.Text) Then
                If PwrTblFreq(Index) > sender.Text Then
                    ' Rows from Index to LastFreq move down one slot. Example: frequencies 100,
                    ' 200, 300 (LastFreq 2) and a new 150 find 200 at Index 1. Rows 1 and 2 shift
                    ' to 2 and 3, and 150 lands in row 1, keeping the pots of the old 200 row.
                    For Index2 = LastFreq + 1 To Index + 1 Step -1
                        PwrTblFreq(Index2) = PwrTblFreq(Index2 - 1)
                        For Index3 = LastPower To 0 Step -1
                            PwrTblPot(Index2, Index3) = PwrTblPot(Index2 - 1, Index3)
                        Next
                    Next
                    ' After the loop Index2 equals Index, so this writes the insertion slot.
                    PwrTblFreq(Index2) = sender.Text
                    Exit For
                End If
            Else
                Exit Sub
            End If
        Next Index
        LastFreq = LastFreq + 1
    End Sub

    Private Sub cmbPwrTblFreq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbPwrTblFreq.KeyPress
        If e.KeyChar = " "c Then e.KeyChar = ControlChars.NullChar : Exit Sub
        If e.KeyChar = Chr(27) Then e.KeyChar = ControlChars.NullChar : Exit Sub
        If e.KeyChar = Chr(Keys.Back) Then
            'continue
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            Cursor = Cursors.WaitCursor
            Reset()
            PingRadio()

            ' Non-zero entries are padded by formattedString2 to nine characters before sorting; a
            ' zero is kept as it is so SortPwrTblbyFreq treats it as a delete.
            If Not (Val(sender.Text) = 0) Then sender.text = formattedString2(Val(sender.text), 9)
            SortPwrTblbyFreq(sender)
            ' Both frequencies and pots are written back, because inserts and deletes move pot
            ' rows too.
            WritePwrTblFreq()
            WritePwrTblPots()

            SendChar("*04" & vbCr, 500)
            ' Reading stays True during the reload so the SelectedIndexChanged handlers, which
            ' send commands, ignore the index changes the reload causes.
            Reading = True : Load_PwrTbl() : Load_dgvPwrPot() : Reading = False
            Cursor = Cursors.Default
            ' The status panel is hidden again, and the Enter is handled here, so the list's own
            ' text box does not take it and drop the selection that Load_PwrTbl set.
            gbStatus.Visible = False : e.Handled = True

        Else : If InStr("0123456789", e.KeyChar) <= 0 Then e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub cmbPwrTblFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPwrTblFreq.SelectedIndexChanged
        If Reading Then Exit Sub

        ' Choosing a frequency forces the channel selector to index 2 before the pot and tuning
        ' commands are sent.
        If Not cmbSelectChan.SelectedIndex = 2 Then cmbSelectChan.SelectedIndex = 2
        ' The text box and scroll bar show the pot for the selected frequency row and power-level
        ' column.
        rtbPwrTblPot.Text = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
        rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        hsPwrTblPot.Value = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
        PwrTblFreqIndex = cmbPwrTblFreq.SelectedIndex
        ' "*21" goes out only while TempRamChan is 0. "*09" then carries the stored frequency and
        ' a "t", and "*60" carries the row index as formatted by formattedHexint.
        If TempRamChan = 0 Then SendCmd("*21" & vbCr, 1, 2, 1)
        SendCmd("*09" & PwrTblFreq(cmbPwrTblFreq.SelectedIndex) & "t" & vbCr, 1, 2, 1)
        SendCmd("*60" & formattedHexint(cmbPwrTblFreq.SelectedIndex, 2) & vbCr, 1, 2, 1)
        ' Indexes past LastFreq are the empty slot for a new frequency, so that grid row is not
        ' highlighted. With five frequencies the slot is index 5, past the grid's last row.
        If cmbPwrTblFreq.SelectedIndex <= LastFreq Then
            dgvPwrPot.Rows(cmbPwrTblFreq.SelectedIndex).Selected = True
        ElseIf cmbPwrTblFreq.SelectedIndex < dgvPwrPot.RowCount Then
            dgvPwrPot.Rows(cmbPwrTblFreq.SelectedIndex).Selected = False
        End If
        Cursor = Cursors.Default
    End Sub
#End Region

#Region "Power Table Power Combo Box"
    Private Sub SortPwrTblbyPwr(ByVal sender As Object)
        Dim Index As Int16
        Dim Index2 As Int16
        Dim Index3 As Int16
        If Val(sender.Text) = 0 Then
            ' A zero deletes the level at PwrTblPwrLvlIndex; the empty slot has none.
            If PwrTblPwrLvlIndex > LastPower Then Exit Sub
            ' LastPower drops first, then later level columns shift left across all five frequency
            ' rows.
            LastPower = LastPower - 1
            For Index = PwrTblPwrLvlIndex To 12
                PwrTblPwrLvl(Index) = PwrTblPwrLvl(Index + 1)
                For Index3 = 0 To 4
                    PwrTblPot(Index3, Index) = PwrTblPot(Index3, Index + 1)
                Next
            Next
            Exit Sub
        End If
        ' Levels are kept as the entered number times 100, so typing 1.5 compares and stores as
        ' 150. A level above the last is appended, and its pot column is copied from the previous
        ' column.
        If PwrTblPwrLvl(LastPower) < sender.Text * 100 Then
            LastPower = LastPower + 1
            PwrTblPwrLvl(LastPower) = sender.Text * 100
            For Index3 = 4 To 0 Step -1
                PwrTblPot(Index3, LastPower) = PwrTblPot(Index3, LastPower - 1)
            Next
        Else
            ' Editing a slot before the last overwrites that level in place, with no re-sort.
            If PwrTblPwrLvlIndex < LastPower Then PwrTblPwrLvl(PwrTblPwrLvlIndex) = sender.Text * 100 : Exit Sub

            ' LastPower is raised in advance and lowered again if the value already exists, so a
            ' duplicate changes nothing.
            LastPower = LastPower + 1
            For Index = 0 To 12
                If PwrTblPwrLvl(Index) = sender.Text * 100 Then LastPower = LastPower - 1 : Exit Sub
                If PwrTblPwrLvl(Index) > sender.Text * 100 Then
                    ' Columns shift right from 12 down to the insertion point, and Math.Max stops
                    ' at 1 so Index2 - 1 never falls below 0. Example: levels 100, 200, 300 and
                    ' 1.5 typed in the empty slot insert 150 at 1, giving 100, 150, 200, 300.
                    For Index2 = 12 To Math.Max(Index, 1) Step -1
                        PwrTblPwrLvl(Index2) = PwrTblPwrLvl(Index2 - 1)
                        For Index3 = 4 To 0 Step -1
                            PwrTblPot(Index3, Index2) = PwrTblPot(Index3, Index2 - 1)
                        Next
                    Next
                    PwrTblPwrLvl(Index) = sender.Text * 100
                    Exit For
                End If
            Next Index
        End If
    End Sub

    Private Sub cmbPwrTblPwrLvl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbPwrTblPwrLvl.KeyPress
        If e.KeyChar = " "c Then e.KeyChar = ControlChars.NullChar : Exit Sub
        If e.KeyChar = Chr(27) Then e.KeyChar = ControlChars.NullChar : Exit Sub
        If e.KeyChar = Chr(Keys.Back) Then
            'continue
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            Cursor = Cursors.WaitCursor
            Reset()
            PingRadio()
            ' Clearing TempRamChan makes the next frequency selection send "*21" again.
            TempRamChan = 0
            SortPwrTblbyPwr(sender)
            WritePwrTblLvl()
            WritePwrTblPots()
            Reading = True
            Load_PwrTbl()
            SendChar("*04" & vbCr, 500)
            Reading = False
            Cursor = Cursors.Default
            gbStatus.Visible = False : e.Handled = True
        Else
            ' A decimal point is allowed here because levels are entered as decimals and scaled by
            ' 100.
            If InStr("0123456789.", e.KeyChar) <= 0 Then e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub cmbPwrTblPwrLvl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPwrTblPwrLvl.SelectedIndexChanged
        ' Only the shown pot and PwrTblPwrLvlIndex change; unlike a frequency change, nothing is
        ' sent to the radio.
        If Reading Then Exit Sub
        rtbPwrTblPot.Text = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
        rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        hsPwrTblPot.Value = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
        PwrTblPwrLvlIndex = cmbPwrTblPwrLvl.SelectedIndex
    End Sub
#End Region

#Region "Power Table Power Level Scroll Bar"

    Private Sub hsPwrTblPot_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsPwrTblPot.Scroll
        ' Scroll events that leave the value unchanged send nothing.
        If e.NewValue = e.OldValue Then Exit Sub
        rtbPwrTblPot.Text = e.NewValue
        rtbPwrTblPot.SelectionAlignment = HorizontalAlignment.Center
        ' The pot goes into PwrTblPot for the selected pair and is sent live as "*46". In this
        ' file the whole table is written only by the Enter handlers of the two combo boxes.
        PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex) = rtbPwrTblPot.Text
        Cursor = Cursors.WaitCursor
        SendCmd("*46" & formattedHexint(rtbPwrTblPot.Text, 2) & vbCr, 1, 2, 1)
        ' The grid cell is set from the array so grid and array match without a reload.
        dgvPwrPot.Rows(cmbPwrTblFreq.SelectedIndex).Cells(cmbPwrTblPwrLvl.SelectedIndex).Value = PwrTblPot(cmbPwrTblFreq.SelectedIndex, cmbPwrTblPwrLvl.SelectedIndex)
        Cursor = Cursors.Default
    End Sub
#End Region

#Region "Align Tab Alignment Control Routines"
    Private Sub tcAlign_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcAlign.Selecting

        ' With ReadFileOnly set, none of the radio commands below run.
        If ReadFileOnly Then Exit Sub

        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)

        ' tcAlignIndex holds the tab shown before, and SelectedIndex names the tab being entered.
        ' Leaving tab 1 resets the radio unless both combos sit on the empty slot. Both combos are
        ' then parked on that slot, which raises their SelectedIndexChanged handlers if the index
        ' moves.
        If tcAlignIndex = 1 And Not (tcAlign.SelectedIndex = 1) Then
            If (Not (cmbPwrTblFreq.SelectedIndex = LastFreq + 1) And Not (cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1)) Then
                Reset()
                PingRadio()
                Cursor = Cursors.Default
            End If
            cmbPwrTblFreq.Enabled = True
            cmbPwrTblPwrLvl.Enabled = True
            cmbPwrTblFreq.SelectedIndex = LastFreq + 1
            cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1
        End If

        ' Leaving tab 0 switches the channel selector to index 2, unless LastChannel shows it is
        ' already there.
        If tcAlignIndex = 0 And Not (tcAlign.SelectedIndex = 0) And Not (LastChannel = 2) Then
            cmbSelectChan.SelectedIndex = 2 : LastChannel = 2
        End If

        If tcAlign.SelectedIndex = 0 Then
            tcAlignIndex = 0
        ElseIf tcAlign.SelectedIndex = 1 Then
            tcAlignIndex = 1
        ElseIf tcAlign.SelectedIndex = 2 Then
            SendChar("*96" & vbCr, 300) : Cursor = Cursors.Default ' Just get Echo for Radio Configurations and Reply to Status Command
            ' The second character of the "*96" reply in Echo is read as hex, and its low two bits
            ' pick one of the first four channel entries. The shown RX frequency is that entry's
            ' text from five characters after where "RX: " begins.
            Dim CsTxt As Byte = (hex2num(Mid(Echo, 2, 1))) And 3
            rtbRX_AlignFreq.Text = Mid(cmbSelectChan.Items(CsTxt).ToString, (InStr(cmbSelectChan.Items(CsTxt).ToString, "RX: ") + 5))
            rtbRX_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
            tcAlignIndex = 2
        End If
    End Sub
#End Region

#Region "Program Serial Number"
    Private Sub cmdProgSerNumb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProgSerNumb.Click
        Dim SerNumb1 As String = ""
        SerNumb1 = rtbSerNumb.Text

        rtbSerNumb.SelectionAlignment = HorizontalAlignment.Center
        ' Characters 3-4, 5-6, 7-8 and 9-10 of the serial number go to addresses 0055, 0054, 0057
        ' and 0056 in that order; the first two characters are not sent. A failed write shows the
        ' error and skips the rest, including "*04".
        If Not SendCmd("*020055" & Mid(SerNumb1, 3, 2) & vbCr, 2, 2, 1) Then MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!") : Exit Sub

        If Not SendCmd("*020054" & Mid(SerNumb1, 5, 2) & vbCr, 2, 2, 1) Then MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!") : Exit Sub

        If Not SendCmd("*020057" & Mid(SerNumb1, 7, 2) & vbCr, 2, 2, 1) Then MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!") : Exit Sub

        If Not SendCmd("*020056" & Mid(SerNumb1, 9, 2) & vbCr, 2, 2, 1) Then MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!") : Exit Sub
        'This will save Register 0x56 to EEPROM 0x10 - 0x13)


        SendCmd("*04" & vbCr, 1, 2, 1) : Cursor = Cursors.Default : Me.Refresh()
    End Sub

    Private Sub rtbSerNumb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSerNumb.KeyPress

        ' Enter runs the same path as the button; other keys are left alone.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.KeyChar = ControlChars.NullChar
            sender.MaxLength = MyLength
            cmdProgSerNumb_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Regulator"
    Private Sub rbReg(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReg_H.Click, rbReg_L.Click, rbReg_I.Click, rbReg_D.Click
        Dim Regulator As String = ""
        rtbRegulator.Enabled = False
        lbl_Regulator.Visible = False
        ' Each of the four buttons writes the character code of its caption's first character to
        ' address 0053, formatted by formattedHex; for "H" that code is 72. "*04" follows only
        ' when the write succeeds.
        Regulator = formattedHex(Asc(sender.text), 2)
        rtbRegulator.Text = Regulator : rtbRegulator.SelectionAlignment = HorizontalAlignment.Center
        If SendCmd("*020053" & Regulator & vbCr, 2, 2, 1) Then
            SendCmd("*04" & vbCr, 1, 2, 1)
        Else
            MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
        End If
        Cursor = Cursors.Default
    End Sub


    Private Sub rbReg_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReg_Other.Click
        ' Other clears and unlocks the text box for a manual value; nothing is sent here.
        rtbRegulator.Text = "" : rtbRegulator.Enabled = True : rtbRegulator.Focus() : Me.Refresh()
    End Sub
#End Region

End Class
