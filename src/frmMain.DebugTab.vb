' Handles the debug tab's editors, which write device settings as hex-coded bytes through SendCmd
' and follow each successful write with a "*04" command. A write command is "*02", then a
' four-hex-digit address, then the data byte as two hex digits. SendCmd's Boolean result decides
' whether to go on or show the write-error box. Text boxes filter keystrokes and write only when
' Enter is pressed, while radio-button groups write a fixed code as soon as one is clicked. Each
' group with an "Other" button shares its address with a rich text box, so preset and typed values
' land in the same place; VHFmodel and EEModelNum(0) carry the band state between clicks.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter writes the box's text as the data of a single write to address 0053, then shows in
    ''' lbl_Regulator the character that hex2num maps that text to; other keys are only limited in
    ''' count and case.
    ''' </summary>
    Private Sub rtbReg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbRegulator.KeyPress
        ' Filter keypresses so no invalid data is entered
        If e.KeyChar = Chr(13) Then
            ' Blanking the key keeps the Enter out of the box, so the text sent is exactly what
            ' was typed.
            e.KeyChar = ""
            sender.MaxLength = MyLength
            If SendCmd("*020053" & sender.text & vbCr, 2, 2, 1) Then
                SendCmd("*04" & vbCr, 1, 2, 1)
                lbl_Regulator.Visible = True
                ' The label is only revealed after the write succeeds, so a visible label means
                ' the device accepted this value.
                lbl_Regulator.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
            End If
            Me.Cursor = Cursors.Default
        ElseIf Len(sender.text) = sender.MaxLength Then
            e.KeyChar = "" 'don't allow more bytes than can be entered
        ElseIf InStr("abcdef", e.KeyChar) > 0 Then
            'make sure everything is upper case
            e.KeyChar = UCase(e.KeyChar)
            Me.Cursor = Cursors.Default
        End If
        ' Centering is reapplied on every keypress, whichever branch ran.
        rtbRegulator.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Enter turns the decimal text into a number and writes it as four bytes at EEFREQLOW through
    ''' EEFREQLOW+3, with the most significant byte at the highest address; only digits, backspace
    ''' and Enter get through, and the empty backspace branch exists so the digit filter below does
    ''' not swallow it.
    ''' </summary>
    Private Sub txtFREQLOWLIM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFREQLOWLIM.KeyPress
        'Filter keypresses so no invalid data is entered
        If e.KeyChar = Chr(32) Then
            e.KeyChar = "" ' ignore spaces
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = "" ' ignore escape character
        ElseIf e.KeyChar = Chr(8) Then 'backspace character
        ElseIf e.KeyChar = Chr(13) Then
            e.KeyChar = ""  'ignore carriage return
            Dim start As Byte
            Dim en As Byte
            Dim Freq As Double
            sender.MaxLength = MyLength
            'format to correct length
            Dim txt As String = formattedString2(Val(sender.text), 9)
            ' The box is rewritten with the nine-character form from formattedString2, so the
            ' display matches the value that is written.
            txtFREQLOWLIM.Text = txt
            ' Freq is taken from the formatted text, not the raw typed text, so the number written
            ' is the one now displayed.
            Freq = txt
            ' Hex rounds Freq to a whole number first; for example, 123456789 gives 75BCD15, which
            ' has seven digits.
            Dim tempstring As String = Hex(Freq)
            ' Seven hex digits leave a lone leading digit, so the top byte takes one character and
            ' the later slices start one position earlier; eight digits split evenly into pairs.
            ' With 75BCD15 the slices are 7, 5B, CD and 15.
            If Len(tempstring) = 7 Then
                start = 0
                en = 1
            Else
                start = 1
                en = 2
            End If
            ' The top byte goes to EEFREQLOW+3, widened by formattedString to two characters; each
            ' write must succeed before the next one, and a failure returns after the message with
            ' the earlier bytes already written and no *04 sent.
            If SendCmd("*02" & formattedHexint(EEFREQLOW + 3, 4) & formattedString(Mid(tempstring, 1, en), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            ' Advancing start by two moves to the next hex pair, which is one byte lower in
            ' significance and goes one address lower.
            start = start + 2
            If SendCmd("*02" & formattedHexint(EEFREQLOW + 2, 4) & Mid(tempstring, start, 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            start = start + 2
            If SendCmd("*02" & formattedHexint(EEFREQLOW + 1, 4) & Mid(tempstring, start, 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            start = start + 2
            If SendCmd("*02" & formattedHexint(EEFREQLOW, 4) & Mid(tempstring, start, 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            ' *04 is sent only after all four bytes were accepted; its own result is not checked.
            SendCmd("*04" & vbCr, 1, 2, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = "" 'disallow all invalid charactors
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key filtering and four-byte split as txtFREQLOWLIM_KeyPress, writing to
    ''' EEFREQHI through EEFREQHI+3; unlike that handler it leaves MaxLength as it is.
    ''' </summary>
    Private Sub txtFREQHILIM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFREQHILIM.KeyPress
        'Filter keypresses so no invalid data is entered
        If e.KeyChar = Chr(32) Then
            e.KeyChar = "" ' ignore spaces
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = "" ' ignore escape character
        ElseIf e.KeyChar = Chr(8) Then 'backspace character
        ElseIf e.KeyChar = Chr(13) Then
            e.KeyChar = "" 'ignore carriage return
            Dim start As Byte
            Dim en As Byte
            Dim Freq As Double
            Dim txt As String = formattedString2(Val(sender.text), 9)
            txtFREQHILIM.Text = txt
            Freq = txt
            Dim tempstring As String = Hex(Freq)
            ' With 75BCD15 the pieces 7, 5B, CD and 15 go to EEFREQHI+3 down to EEFREQHI, in that
            ' order.
            If Len(tempstring) = 7 Then
                start = 0
                en = 1
            Else
                start = 1
                en = 2
            End If
            If SendCmd("*02" & formattedHexint(EEFREQHI + 3, 4) & formattedString(Mid(tempstring, 1, en), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            start = start + 2
            If SendCmd("*02" & formattedHexint(EEFREQHI + 2, 4) & Mid(tempstring, start, 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            start = start + 2
            If SendCmd("*02" & formattedHexint(EEFREQHI + 1, 4) & Mid(tempstring, start, 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            start = start + 2
            If SendCmd("*02" & formattedHexint(EEFREQHI, 4) & Mid(tempstring, start, 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            SendCmd("*04" & vbCr, 1, 2, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = "" 'disallow all invalid charactors
        End If
    End Sub

    ''' <summary>
    ''' Enter writes the first three characters of the box as three separate bytes at AFREQ1,
    ''' AFREQ1+1 and AFREQ1+2, in text order; only digits reach the box, so each byte is a digit's
    ''' character code.
    ''' </summary>
    Private Sub txtAFreqLow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAFreqLow.KeyPress
        'Filter keypresses so no invalid data is entered
        If e.KeyChar = Chr(32) Then
            e.KeyChar = "" ' ignore spaces
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = "" ' ignore escape character
        ElseIf e.KeyChar = Chr(8) Then 'backspace character
        ElseIf e.KeyChar = Chr(13) Then
            e.KeyChar = "" 'ignore carriage return
            ' Each of the first three characters is sent as its character code, so "1" goes out as
            ' 49 (hex 31). Fewer than three characters are padded with leading zeros.
            Dim nums As String = formattedString(txtAFreqLow.Text, 3)
            ' The leftmost character goes to the lowest address; a failed write stops the sequence
            ' with the earlier bytes already stored.
            If SendCmd("*02" & formattedHexint(AFREQ1, 4) & formattedHex(Asc(Mid(nums, 1, 1)), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            If SendCmd("*02" & formattedHexint(AFREQ1 + 1, 4) & formattedHex(Asc(Mid(nums, 2, 1)), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            If SendCmd("*02" & formattedHexint(AFREQ1 + 2, 4) & formattedHex(Asc(Mid(nums, 3, 1)), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            ' *04 follows only when all three bytes were accepted.
            SendCmd("*04" & vbCr, 1, 2, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = "" 'disallow all invalid charactors
        End If
    End Sub

    ''' <summary>
    ''' Does the same three-byte character-code write as txtAFreqLow_KeyPress, targeting AFREQ3
    ''' through AFREQ3+2.
    ''' </summary>
    Private Sub txtAFreqHigh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAFreqHigh.KeyPress
        'Filter keypresses so no invalid data is entered
        If e.KeyChar = Chr(32) Then
            e.KeyChar = "" ' ignore spaces
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = "" ' ignore escape character
        ElseIf e.KeyChar = Chr(8) Then 'backspace character
        ElseIf e.KeyChar = Chr(13) Then
            e.KeyChar = "" 'ignore carriage return
            Dim nums As String = formattedString(txtAFreqHigh.Text, 3)
            If SendCmd("*02" & formattedHexint(AFREQ3, 4) & formattedHex(Asc(Mid(nums, 1, 1)), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            If SendCmd("*02" & formattedHexint(AFREQ3 + 1, 4) & formattedHex(Asc(Mid(nums, 2, 1)), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            If SendCmd("*02" & formattedHexint(AFREQ3 + 2, 4) & formattedHex(Asc(Mid(nums, 3, 1)), 2) & vbCr, 2, 2, 1) Then
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
                Return
            End If
            SendCmd("*04" & vbCr, 1, 2, 1)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        ElseIf InStr("0123456789", e.KeyChar) <= 0 Then
            e.KeyChar = "" 'disallow all invalid charactors
        End If
    End Sub

    ''' <summary>
    ''' Click handler for all four band buttons: a switch between the VHF pair and the UHF pair asks
    ''' for confirmation first, and the chosen code, 31 to 34, is then written to address 004E.
    ''' </summary>
    Private Sub rbBand(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUHF4.Click, rbUHF3.Click, rbVHF2.Click, rbVHF1.Click
        Dim c As String = ""
        Dim v As String

        'add warnings about continuing
        If Not VHFmodel And (rbVHF1.Checked Or rbVHF2.Checked) Then
            v = MsgBox("Converting from UHF to VHF is not recommended. Do you wish to continue?", vbOKCancel, "Warning!")
            If v = vbCancel Then
                'reset radio button to what it was
                Select Case EEModelNum(0)
                    Case &H31
                        rbVHF1.Checked = True
                    Case &H32
                        rbVHF2.Checked = True
                    Case &H33
                        rbUHF3.Checked = True
                    Case &H34
                        rbUHF4.Checked = True
                End Select
                Return
            Else
                ' Confirming updates VHFmodel before the write, so the next click is compared
                ' against the newly chosen family.
                VHFmodel = True
            End If
        ElseIf VHFmodel And (rbUHF3.Checked Or rbUHF4.Checked) Then
            v = MsgBox("Converting from VHF to UHF is not recommended. Do you wish to continue?", vbOKCancel, "Warning!")
            If v = vbCancel Then
                'reset radio button to what it was
                Select Case EEModelNum(0)
                    Case &H31
                        rbVHF1.Checked = True
                    Case &H32
                        rbVHF2.Checked = True
                    Case &H33
                        rbUHF3.Checked = True
                    Case &H34
                        rbUHF4.Checked = True
                End Select
                Return
            Else
                VHFmodel = False
            End If
        End If

        ' The written code matches the EEModelNum(0) values tested above; for example, rbUHF3
        ' sends 33.
        If rbVHF1.Checked Then
            c = "31"
        ElseIf rbVHF2.Checked Then
            c = "32"
        ElseIf rbUHF3.Checked Then
            c = "33"
        ElseIf rbUHF4.Checked Then
            c = "34"
        End If

        ' Address 004E gets the one-byte code, and *04 follows only a successful write.
        If SendCmd("*02004E" + c & vbCr, 2, 2, 1) Then
            SendCmd("*04" & vbCr, 1, 2, 1)
        Else
            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Each preset writes its two-character code to address 004F and puts the same code into the
    ''' disabled rtbSubBand, so the box shows the last preset sent.
    ''' </summary>
    Private Sub rbSubBand(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSB_0.Click, rbSB_M.Click, rbSB_G.Click, rbSB_B.Click, rbSB_A.Click
        Dim c As String = ""
        If rbSB_0.Checked Then
            c = "30"
        ElseIf rbSB_G.Checked Then
            c = "47"
        ElseIf rbSB_A.Checked Then
            c = "41"
        ElseIf rbSB_B.Checked Then
            c = "42"
        ElseIf rbSB_M.Checked Then
            c = "4D"
        End If

        ' Disabling the box and hiding the label undo the state that rbSBOther_Click and
        ' rtbSubBand_KeyPress set up for a typed value.
        rtbSubBand.Enabled = False
        lbl_SubBand.Visible = False
        rtbSubBand.Text = c
        rtbSubBand.SelectionAlignment = HorizontalAlignment.Center
        If SendCmd("*02004F" & c & vbCr, 2, 2, 1) Then
            SendCmd("*04" & vbCr, 1, 2, 1)
        Else
            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Clears and enables rtbSubBand for a typed code; nothing is written until Enter is pressed in
    ''' rtbSubBand_KeyPress.
    ''' </summary>
    Private Sub rbSBOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSBOther.Click
        rtbSubBand.Text = ""
        rtbSubBand.Enabled = True
        rtbSubBand.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Enter sends the typed text as the data for address 004F, the same address the preset buttons
    ''' write, and on success shows the hex2num result as a character; other keys pass through
    ''' unfiltered.
    ''' </summary>
    Private Sub rtbSubBand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSubBand.KeyPress
        If e.KeyChar = Chr(13) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            If SendCmd("*02004F" & sender.text & vbCr, 2, 2, 1) Then
                SendCmd("*04" & vbCr, 1, 2, 1)
                lbl_SubBand.Visible = True
                lbl_SubBand.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
            End If
            rtbSubBand.SelectionAlignment = HorizontalAlignment.Center
        End If
        ' The cursor is reset on every key, not just after a write.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Bandwidth presets follow the sub-band pattern, using address 0051 with the rtbBandwidth and
    ''' lbl_Bandwidth pair.
    ''' </summary>
    Private Sub rbBandwidth(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBW_W.Click, rbBW_N.Click, rbBW_S.Click
        Dim c As String = ""
        If rbBW_S.Checked Then
            c = "53"
        ElseIf rbBW_N.Checked Then
            c = "4E"
        ElseIf rbBW_W.Checked Then
            c = "57"
        End If

        rtbBandwidth.Enabled = False
        lbl_Bandwidth.Visible = False
        rtbBandwidth.Text = c
        rtbBandwidth.SelectionAlignment = HorizontalAlignment.Center
        If SendCmd("*020051" & c & vbCr, 2, 2, 1) Then
            SendCmd("*04" & vbCr, 1, 2, 1)
        Else
            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Opens rtbBandwidth for a typed code, which rtbBandwidth_KeyPress writes on Enter.
    ''' </summary>
    Private Sub rbBW_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBW_Other.Click
        rtbBandwidth.Text = ""
        rtbBandwidth.Enabled = True
        rtbBandwidth.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Enter writes the typed text to address 0051, the presets' address, and on success labels it
    ''' with the character from hex2num.
    ''' </summary>
    Private Sub rtbBandwidth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbBandwidth.KeyPress
        If e.KeyChar = Chr(13) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            If SendCmd("*020051" & sender.text & vbCr, 2, 2, 1) Then
                SendCmd("*04" & vbCr, 1, 2, 1)
                lbl_Bandwidth.Visible = True
                lbl_Bandwidth.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
            End If
            sender.SelectionAlignment = HorizontalAlignment.Center
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Connector presets use address 0050 with rtbConnector and lbl_Connector, in the same pattern
    ''' as the sub-band buttons.
    ''' </summary>
    Private Sub rbCon_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCon_S.Click, rbCon_M.Click, rbCon_B.Click
        Dim c As String = ""
        If rbCon_B.Checked Then
            c = "42"
        ElseIf rbCon_M.Checked Then
            c = "4D"
        ElseIf rbCon_S.Checked Then
            c = "53"
        End If

        rtbConnector.Enabled = False
        lbl_Connector.Visible = False
        rtbConnector.Text = c
        rtbConnector.SelectionAlignment = HorizontalAlignment.Center
        If SendCmd("*020050" & c & vbCr, 2, 2, 1) Then
            SendCmd("*04" & vbCr, 1, 2, 1)
        Else
            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Opens rtbConnector for a typed code, which rtbConnector_KeyPress writes on Enter.
    ''' </summary>
    Private Sub rbCon_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCon_Other.Click
        rtbConnector.Text = ""
        rtbConnector.Enabled = True
        rtbConnector.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Enter writes the typed text to address 0050 and, on success, shows the hex2num character in
    ''' lbl_Connector.
    ''' </summary>
    Private Sub rtbConnector_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbConnector.KeyPress
        If e.KeyChar = Chr(13) Then
            e.KeyChar = ""
            sender.MaxLength = MyLength
            If SendCmd("*020050" & sender.text & vbCr, 2, 2, 1) Then
                SendCmd("*04" & vbCr, 1, 2, 1)
                lbl_Connector.Visible = True
                lbl_Connector.Text = Chr(hex2num(sender.text))
            Else
                MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
            End If
            rtbConnector.SelectionAlignment = HorizontalAlignment.Center
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Power presets write their code to address 0052 and show it in the disabled rtbPower with
    ''' lbl_Power hidden, in the same pattern as the sub-band buttons.
    ''' </summary>
    Private Sub rbPwr(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPwr_9.Click, rbPwr_6.Click, rbPwr_3.Click
        Dim c As String = ""
        If rbPwr_3.Checked Then
            c = "33"
        ElseIf rbPwr_6.Checked Then
            c = "36"
        ElseIf rbPwr_9.Checked Then
            c = "39"
        End If

        rtbPower.Enabled = False
        lbl_Power.Visible = False
        rtbPower.Text = c
        rtbPower.SelectionAlignment = HorizontalAlignment.Center
        If SendCmd("*020052" & c & vbCr, 2, 2, 1) Then
            SendCmd("*04" & vbCr, 1, 2, 1)
        Else
            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!")
        End If
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Clears and enables rtbPower so a power code can be typed in place of the presets.
    ''' </summary>
    Private Sub rbPwr_Other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPwr_Other.Click
        rtbPower.Text = ""
        rtbPower.Enabled = True
        rtbPower.Focus()
        Me.Refresh()
    End Sub
End Class
