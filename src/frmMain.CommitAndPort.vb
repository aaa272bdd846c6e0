' Moves radio configuration between saved .cfg files, the form and a radio on SerialPort1, and
' handles the buttons that commit, clone and restore. A restore reads a file's hex data into the
' shared outBuf array, then InitChnlInfo, InitSettingInfo and InitTuneInfo send parts of outBuf to
' the radio as text commands before Reset and ReadRadio reload the form. A clone fills outBuf from
' the on-screen RadioData instead and sends the same parts. The full_restore flag decides whether
' the tune section is written. The Reading flag keeps protocol handlers from writing while the
' form loads, and Timer1 polls the port so each reply lands in Echo and the terminal box.
Imports System.Threading

Partial Public Class frmMain
    Inherits Form


    ''' <summary>
    ''' Restores a radio from a .cfg file without its tune section: full_restore is cleared so
    ''' InitTuneInfo sends only its final command, and the tab returns to the first page afterwards.
    ''' </summary>
    Private Sub rbPRestore_Click( _
                                    ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs _
                                 ) Handles rbPRestore.Click

        Dim tmpModelName As String
        Dim tmpModelRev As Single
        Dim tmpModelType As Byte

        tmpModelName = ""

        ProgressBar1.Value = 0

        ' While the TX/RX button's caption reads Transmitting, its own click handler is run first.
        If cmdTX_RX.Text = "Transmitting" Then
            cmdTX_RX_Click(sender, e)
        End If

        ' The radio must identify as a known model before anything is written; on failure the
        ' status panel, cursor and Reading flag are put back and nothing is sent.
        If ListenForModel(tmpModelType, tmpModelName, tmpModelRev, MemMapId) = False Then
            Beep()
            MsgBox("Model not recognized!", vbCritical, "Model Error!")
            gbStatus.SendToBack()
            gbStatus.Visible = False
            Me.Cursor = Cursors.Default
            Reading = False
            Exit Sub
        End If

        full_restore = False

        ' Each completed write step adds this amount to ProgressBar1.
        ProgBar1Num = 2

        Init = False

        EEPROM_Restore()

        Init = False

        rbPRestore.Checked = False
        tcMain.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Loads a file's data without comparing its model line against the connected radio; in both
    ''' ReadFileOnly branches the second line is read and then overwritten by the data line.
    ''' </summary>
    Function ReadEEFile_debug() As Boolean

        Dim NumBytes As Integer
        Dim i As Integer
        Dim TmpStr As String
        Dim outbuf_Idx As Integer

        ReadEEFile_debug = False

        Refresh()

        OpenFileDialog1.Filter = "Radio Data Files (*.cfg)|*.cfg"
        OpenFileDialog1.FilterIndex = 1

        ' The two dialogs share a starting folder: if neither has one, both start in the
        ' application folder, otherwise the open dialog takes the save dialog's folder.
        If OpenFileDialog1.InitialDirectory = "" Then
            If SaveFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
            End If
        End If

        ' A save file name not ending in CFG, in any letter case, is cleared.
        If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 3)) <> "CFG" Then
            SaveFileDialog1.FileName = ""
        End If

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = OpenFileDialog1.FileName
            ' 12288 hex characters on the data line give 6144 bytes.
            NumBytes = 12288
            Dim reader As System.IO.StreamReader
            reader = My.Computer.FileSystem.OpenTextFileReader(FileName)

            TmpStr = reader.ReadLine()

            ' Expected layout: the first line must be rrcp2, the second holds the model text and
            ' the third holds all data bytes as one hex string.
            If TmpStr = "rrcp2" Then
                TmpStr = reader.ReadLine()

                If ReadFileOnly Then
                    TmpStr = reader.ReadLine()

                    outbuf_Idx = 0
                    i = 1
                    ' Each pass converts two characters: i=1 reads characters 1-2 into outBuf(0),
                    ' i=3 reads 3-4 into outBuf(1), and the last pass, i=12287, fills
                    ' outBuf(6143).
                    Do While i <= NumBytes
                        outBuf(outbuf_Idx) = hex2num(Mid(TmpStr, i, 2))
                        outbuf_Idx = outbuf_Idx + 1
                        i = i + 2
                    Loop
                Else
                    TmpStr = reader.ReadLine()

                    outbuf_Idx = 0
                    i = 1
                    Do While i <= NumBytes
                        outBuf(outbuf_Idx) = hex2num(Mid(TmpStr, i, 2))
                        outbuf_Idx = outbuf_Idx + 1
                        i = i + 2
                    Loop
                End If
            Else
                MsgBox("This file cannot be restored using this option.", MsgBoxStyle.Critical, "Incorrect Option")

                reader.Close()
                Exit Function
            End If

            ReadEEFile_debug = True

            reader.Close()
        End If
    End Function
    ''' <summary>
    ''' Asks for a .cfg file and loads its data line into outBuf, returning True only when the
    ''' header and model line both match; a cancelled dialog or a mismatch leaves the result False,
    ''' and the reader is closed on each path that opened it.
    ''' </summary>
    Function ReadEEFile() As Boolean

        Dim NumBytes As Integer
        Dim i As Integer
        Dim TmpStr As String
        Dim outbuf_Idx As Integer

        ReadEEFile = False

        Refresh()

        OpenFileDialog1.Filter = "Radio Data Files (*.cfg)|*.cfg"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.InitialDirectory = "" Then
            If SaveFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
            End If
        End If

        If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 3)) <> "CFG" Then
            SaveFileDialog1.FileName = ""
        End If

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Save directory for next open.
            SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

            ' Put file name text in result.
            FileName = OpenFileDialog1.FileName

            ' Check that file format is valid based on firmware type
            NumBytes = 12288
            Dim reader As System.IO.StreamReader
            reader = My.Computer.FileSystem.OpenTextFileReader(FileName)

            TmpStr = reader.ReadLine()

            If TmpStr = "rrcp2" Then
                TmpStr = reader.ReadLine()

                ' The file's model line must equal the nine characters of lblModel's text starting
                ' at position 8, that is characters 8 through 16.
                If TmpStr = Mid(lblModel.Text, 8, 9) Then
                    TmpStr = reader.ReadLine()

                    outbuf_Idx = 0
                    i = 1
                    Do While i <= NumBytes
                        outBuf(outbuf_Idx) = hex2num(Mid(TmpStr, i, 2))
                        outbuf_Idx = outbuf_Idx + 1
                        i = i + 2
                    Loop
                Else
                    MsgBox("This file cannot be restored into this radio.", MsgBoxStyle.Critical, "Incorrect Model")

                    reader.Close()
                    Exit Function
                End If
            Else
                MsgBox("This file cannot be restored using this option.", MsgBoxStyle.Critical, "Incorrect Option")

                reader.Close()
                Exit Function
            End If

            ReadEEFile = True

            reader.Close()
        End If

    End Function


    Public Sub EEPROM_Restore()

        ' Restore is set True before the writes, so a nested call is skipped; because AndAlso
        ' short-circuits, the file dialog opens only when Restore is False.
        If Restore = False AndAlso ReadEEFile() Then
            Me.Cursor = Cursors.WaitCursor

            UpdateStatusBarText("Restoring EEPROM from config file", "")

            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            gbStatus.BringToFront()
            gbStatus.Visible = True
            Refresh()
            Restore = True

            ' Order is channel frequencies, then flag and setting bytes, then tune data; each step
            ' reads from the outBuf just loaded.
            InitChnlInfo()

            InitSettingInfo()

            InitTuneInfo()

            Refresh()

            SendChar("*04" + vbCr, 500)

            ProgressBar1.Value += ProgBar1Num
            ProgressBar1.Refresh()

            ' After the writes, Reset and ReadRadio refresh the form from the radio.
            Reset()
            ReadRadio()

            Restore = False
        End If

        ' The cursor and status panel are reset even when the file was cancelled or rejected.
        Me.Cursor = Cursors.Default
        gbStatus.Visible = False

    End Sub

    ''' <summary>
    ''' Sends the two channels' frequencies, stored as ASCII digits in outBuf; each channel's record
    ''' starts at Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart.
    ''' </summary>
    Public Sub InitChnlInfo()

        Dim Chnl_i As Integer
        Dim FreqStr As String

        For Chnl_i = 0 To 1
            ChanIndex = Chnl_i + 1

            ' Bytes 0-8 of the record form a nine-digit string; divided by one million,
            ' "450125000" becomes 450.125, which FreqSetting receives as text. CDbl raises an
            ' exception if the bytes are not numeric.
            FreqStr = Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 0)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 1)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 2)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 3)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 4)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 5)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 6)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 7)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 8))

            FreqSetting(-1, CStr(CDbl(FreqStr) / 1000000.0))
            ' Pauses 10 ms between channel writes.
            Thread.Sleep(10)
            ProgressBar1.Value += ProgBar1Num
            ProgressBar1.Refresh()
        Next Chnl_i


        ' The second pass uses bytes 9-17 of each record and passes 0 instead of -1 as the first
        ' FreqSetting argument.
        For Chnl_i = 0 To 1
            ChanIndex = Chnl_i + 1

            FreqStr = Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 9)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 10)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 11)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 12)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 13)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 14)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 15)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 16)) + Chr(outBuf(Chnl_i * SZ_CHANNEL_STRUCT + EEChanStart + 17))

            FreqSetting(0, CStr(CDbl(FreqStr) / 1000000.0))
            Thread.Sleep(10)
            ProgressBar1.Value += ProgBar1Num
            ProgressBar1.Refresh()
        Next Chnl_i

    End Sub


    ''' <summary>
    ''' Decodes flag bytes from outBuf and writes settings back to the radio, advancing ProgressBar1
    ''' after each write.
    ''' </summary>
    Public Sub InitSettingInfo()
        Dim rb2 As Windows.Forms.RadioButton
        Dim tmpStr As String

        ' ****** Flags register 1 ************************************************
        EEFlag1_0 = outBuf(0)
        ' outBuf(0) bits: value 1 sets RNET_Enabled, 8 sets CTSPol and 16 sets RXDef_En; other
        ' bits are ignored.
        RNET_Enabled = IIf((EEFlag1_0 And 1) <> 0, True, False)
        CTSPol = IIf((EEFlag1_0 And 8) <> 0, True, False)
        RXDef_En = IIf((EEFlag1_0 And 16) <> 0, True, False)

        EEFlag1_1 = outBuf(1)
        TX_PreEmph_En = IIf((EEFlag1_1 And 1) <> 0, True, False)
        RX_SQ_En = IIf((EEFlag1_1 And 2) <> 0, True, False)
        ' Bits 4, 64 and 128 of outBuf(1) are inverted, so a set bit gives False. For outBuf(1) =
        ' 68 (64 + 4), BCLO_En and TX_Aud_In_Mute_En become False while RX_Aud_Out_Mute_En becomes
        ' True.
        BCLO_En = IIf((EEFlag1_1 And 4) <> 0, False, True)
        CarDetPolOut = IIf((EEFlag1_1 And 8) <> 0, True, False)

        PTT_Pol = IIf((EEFlag1_1 And 16) <> 0, True, False)

        TX_Aud_In_Mute_En = IIf((EEFlag1_1 And 64) <> 0, False, True)
        RX_Aud_Out_Mute_En = IIf((EEFlag1_1 And 128) <> 0, False, True)

        ' ProgEEFLAG runs only after every flag field above has been set from the file.
        ProgEEFLAG()

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        ' ****** RSSI Slope *******************************************************
        tmpStr = CStr(outBuf(5) * 256 + outBuf(4))
        ' The slope is little-endian in bytes 4 (low) and 5 (high) and is sent in decimal: bytes
        ' 16 and 2 give 2*256+16 = 528, so the command text is *41528.
        SendCmd("*4" + "1" + tmpStr + vbCr, 1, 2, 1)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        ' ****** RSSI Offset ******************************************************
        tmpStr = CStr(outBuf(7) * 256 + outBuf(6))
        ' The offset uses bytes 6 and 7 the same way, under *42.
        SendCmd("*4" + "2" + tmpStr + vbCr, 1, 2, 1)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        ' ****** CTCSS Tone Out ***************************************************
        SendChar("*0" + "2" + formattedHex(22, 4) + formattedHex(outBuf(22), 2) + vbCr, 300)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        ' Each *02 command writes a single byte: a four-digit hex address followed by a two-digit
        ' hex value taken from the same index in outBuf, so addresses and outBuf indexes must line
        ' up.
        SendChar("*0" + "2" + formattedHexint(Ram_protocol, 4) + formattedHex(outBuf(Ram_protocol), 2) + vbCr, 300)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        SendChar("*0" + "2" + formattedHexint(Ram_Flow_Control, 4) + formattedHex(outBuf(Ram_Flow_Control), 2) + vbCr, 300)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        Dim i As Integer
        ' Six consecutive bytes starting at Ram_FSW, one command each.
        For i = 0 To 5
            SendChar("*0" + "2" + formattedHexint(Ram_FSW + i, 4) + formattedHex(outBuf(Ram_FSW + i), 2) + vbCr, 300)

            ProgressBar1.Value += ProgBar1Num
            ProgressBar1.Refresh()
        Next i

        SendChar("*0" + "2" + formattedHexint(Ram_n_FSW_sym, 4) + formattedHex(outBuf(Ram_n_FSW_sym), 2) + vbCr, 300)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        ' A temporary RadioButton carries the text of the matching baud-rate option into
        ' SaveBaudRate; a stored value that matches none of the five cases leaves its text at the
        ' default. It is disposed after use.
        rb2 = New Windows.Forms.RadioButton
        Select Case outBuf(Ram_modem_baud_rate)
            Case Modem_Baud_Rate.BR_38400
                rb2.Text = rbUart38400.Text
            Case Modem_Baud_Rate.BR_19200
                rb2.Text = rbUart19200.Text
            Case Modem_Baud_Rate.BR_9600
                rb2.Text = rbUart9600.Text
            Case Modem_Baud_Rate.BR_4800
                rb2.Text = rbUart4800.Text
            Case Modem_Baud_Rate.BR_2400
                rb2.Text = rbUart2400.Text
        End Select

        'SetBaudRate
        RadioData.ModemPrefs.ModemBaudRate = outBuf(Ram_modem_baud_rate)
        SaveBaudRate(rb2)

        ProgressBar1.Value += ProgBar1Num
        ProgressBar1.Refresh()

        rb2.Dispose()

    End Sub

    ''' <summary>
    ''' Writes scan-time and power values only when full_restore is set; cmdClone_Click sets it and
    ''' rbPRestore_Click clears it, and either way the final *04 command is sent.
    ''' </summary>
    Public Sub InitTuneInfo()
        Dim tmpStr As String
        Dim i As Integer

        If full_restore Then
            ' ****** Rx Scan Time ****************************************************
            For i = 0 To 1
                ' Record bytes 68 (low) and 69 (high) are joined high first, e.g. 0xF4 and 0x01 give
                ' "01F4", which is 500.
                tmpStr = CStr(hex2num(formattedHex(outBuf(i * SZ_CHANNEL_STRUCT + EEChanStart + EE_PowHiOffset + 1), 2) + formattedHex(outBuf(i * SZ_CHANNEL_STRUCT + EEChanStart + EE_PowHiOffset), 2)))
                ' The value is padded with formattedString to width 4 and followed by the channel
                ' index, 0 or 1.
                SendCmd("*17" + formattedString(tmpStr, 4) + CStr(i) + vbCr, 2, 2, 1)
                ProgressBar1.Value += ProgBar1Num
                ProgressBar1.Refresh()
            Next i

            ' Unlike the scan times, these two bytes are sent in stored order, first byte then the
            ' next, as four hex digits after the address.
            tmpStr = formattedHex(outBuf(Ram_COMNHIPWR), 2) + formattedHex(outBuf(Ram_COMNHIPWR + 1), 2)
            SendCmd("*02" + formattedHexint(Ram_COMNHIPWR, 4) + tmpStr + vbCr, 1, 2, 1)
            ProgressBar1.Value += ProgBar1Num
            ProgressBar1.Refresh()

            ' ****** Tx Scan Time ****************************************************
            For i = 0 To 1
                ' The Tx scan time joins the two bytes at EE_PowLowOffset the same way, high byte
                ' first.
                tmpStr = CStr(hex2num(formattedHex(outBuf(i * SZ_CHANNEL_STRUCT + EEChanStart + EE_PowLowOffset + 1), 2) + formattedHex(outBuf(i * SZ_CHANNEL_STRUCT + EEChanStart + EE_PowLowOffset), 2)))
                SendCmd("*18" + formattedString(tmpStr, 4) + CStr(i) + vbCr, 2, 2, 1)
                ProgressBar1.Value += ProgBar1Num
                ProgressBar1.Refresh()
            Next i

            tmpStr = formattedHex(outBuf(Ram_COMNLOPWR), 2) + formattedHex(outBuf(Ram_COMNLOPWR + 1), 2)
            SendCmd("*02" + formattedHexint(Ram_COMNLOPWR, 4) + tmpStr + vbCr, 1, 2, 1)
            ProgressBar1.Value += ProgBar1Num
            ProgressBar1.Refresh()
        End If

        ' Sent whether or not full_restore is set; EEPROM_Restore and cmdClone_Click send *04
        ' again afterwards.
        SendChar("*04" + vbCr, 500)

    End Sub

    Public Sub InitOldTuneInfo()

    End Sub


    ''' <summary>
    ''' Commits the current settings with the *04 command and clears ChangesMade.
    ''' </summary>
    Private Sub CommitROM()

        If cmdTX_RX.Text = "Transmitting" Then
            cmdTX_RX_Click(New Object, New EventArgs)
        End If

        ' In any of these ten test-pattern modes the user must confirm, and answering No returns
        ' before anything is sent.
        If TestPinMode = TestModes.NXDNTestPatternTransmit Or
           TestPinMode = TestModes.NXDNTestPatternReceive Or
           TestPinMode = TestModes.RALREDORTestPatternCalibrate Or
           TestPinMode = TestModes.RALREDORTestPatternReceive Or
           TestPinMode = TestModes.RALREDORTestPatternTransmit Or
           TestPinMode = TestModes.TransparentUARTTestPattern Or
           TestPinMode = TestModes.MDCTestPatternReceive Or
           TestPinMode = TestModes.MDCTestPatternTransmit Or
           TestPinMode = TestModes.QuikTXPOCSAGTestPatternRX Or
           TestPinMode = TestModes.QuikTXPOCSAGTestPatternTransmit Then
            If MsgBox("Modem Protocol is set to a Test Pattern. Do you want to Update Radio with a test pattern?", vbQuestion + vbYesNo, "Modem Protocol") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Channel selection is forced to index 2 before the command is sent.
        If cmbSelectChan.SelectedIndex <> 2 Then
            cmbSelectChan.SelectedIndex = 2
        End If
        SendChar("*04" + vbCr, 500)
        ChangesMade = 0

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes five frequency entries: each index is selected with *60, then its PwrTblFreq value is
    ''' sent with *64, with a 500 ms wait per command.
    ''' </summary>
    Private Sub WritePwrTblFreq()
        Dim i As Int16

        i = 0

        Do While i <= 5 - 1
            SendChar("*60" + formattedHex(i, 2) + vbCr, 500)
            SendChar("*64" + PwrTblFreq(i) + vbCr, 500)
            i = i + 1
        Loop
    End Sub


    ''' <summary>
    ''' Writes thirteen power levels as pairs of commands: *61 with the index, then *65 with the
    ''' level as four hex digits.
    ''' </summary>
    Private Sub WritePwrTblLvl()
        Dim i As Int16

        i = 0

        Do While i <= 13 - 1
            SendChar("*61" + formattedHexint(i, 2) + vbCr, 300)
            SendChar("*65" + formattedHexint(CInt(PwrTblPwrLvl(i)), 4) + vbCr, 300)

            i = i + 1
        Loop

    End Sub

    ''' <summary>
    ''' Sends the whole 5 by 13 PwrTblPot grid as 65 *68 commands, each carrying the frequency
    ''' index, power index and value as two hex digits.
    ''' </summary>
    Private Sub WritePwrTblPots()
        Dim Freq_i, Power_i As Int16

        UpdateStatusBarText("Write Power Table", "")

        Freq_i = 0
        Do While Freq_i <= 5 - 1
            Power_i = 0
            Do While Power_i <= 13 - 1

                ' Cells past LastFreq or LastPower are zeroed in PwrTblPot itself before sending:
                ' with LastFreq = 2 and LastPower = 9, rows 3-4 and columns 10-12 go out as 0.
                If Freq_i >= LastFreq + 1 Or
                   Power_i >= LastPower + 1 Then
                    PwrTblPot(Freq_i, Power_i) = 0
                End If

                SendCmd("*68" + formattedHexint(Freq_i, 2) + formattedHexint(Power_i, 2) + formattedHexint(PwrTblPot(Freq_i, Power_i), 2) + vbCr, 1, 2, 1)

                Power_i = Power_i + 1
            Loop

            Freq_i = Freq_i + 1
        Loop
    End Sub

    Private Sub cmdCommitROM_Click( _
                                        ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs _
                                        ) Handles cmdCommitROM.Click

        ' The button writes the pot table only on main tab 5 with the second alignment page
        ' selected; every other case falls through to CommitROM.
        If tcMainIndex = 5 Then
            If tcAlign.SelectedIndex = 1 Then
                ResetStatusBar()

                If cmdTX_RX.Text = "Transmitting" Then
                    cmdTX_RX_Click(sender, e)
                End If

                Reset()
                PingRadio()
                TempRamChan = 0

                WritePwrTblPots()

                SendChar("*04" + vbCr, 500)

                ' Reading stays True while Load_PwrTbl refills the table, so handlers that check
                ' Reading do not send values back.
                Reading = True
                Load_PwrTbl()
                Reading = False

                ChangesMade = 0

                gbStatus.Visible = False
                ResetStatusBar()
                Me.Cursor = Cursors.Default
            Else
                CommitROM()
            End If
        Else
            CommitROM()
        End If

    End Sub

    ''' <summary>
    ''' Clones the connected radio from the data on screen: RadioDataToOutbuf builds outBuf, then
    ''' the same Init routines used by restore send it, with full_restore set so tune data is
    ''' included.
    ''' </summary>
    Private Sub cmdClone_Click( _
                                        ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs _
                                      ) Handles cmdClone.Click

        full_restore = True
        ProgBar1Num = 2

        If cmdTX_RX.Text = "Transmitting" Then
            cmdTX_RX_Click(sender, e)
        End If

        If RadioDataToOutbuf(RadioData, RadioType, ModelName, fwrev, MemMapId) = False Then
            Beep()
            MsgBox(SaveDataErrorCheck, MsgBoxStyle.OkCancel, "Form System Error")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Stops if the radio does not answer PingRadio.
        If PingRadio() = False Then
            MsgBox("Radio is not detected!", vbCritical, "No Radio!")
            Exit Sub
        End If

        SendChar("*07" + vbCr, 200)

        ' After *07, Echo holds the latest received text, which checkport sets; its characters
        ' 13-15 must equal characters 13-15 of lblModel.
        If Mid(Echo, 13, 3) <> Mid(lblModel.Text, 13, 3) Then
            Beep()
            MsgBox("The radio cannot be cloned with this data.", MsgBoxStyle.Critical, "Incompatible Models")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor


        UpdateStatusBarText("Cloning radio from screen", "")
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        gbStatus.BringToFront()
        gbStatus.Visible = True
        ProgressBar1.Refresh()
        ' The order here is channels, tune, settings, unlike the restore's channels, settings,
        ' tune.
        InitChnlInfo()

        InitTuneInfo()

        InitSettingInfo() 'copy radio flags to radio

        ' Jumps to 100 regardless of how many steps were counted.
        ProgressBar1.Value = 100
        ProgressBar1.Refresh()

        SendChar("*04" + vbCr, 500)

        Reset()
        ReadRadio()

        tcMain.SelectedIndex = 0
        gbStatus.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'code to refresh the screen with serial port data located here
        checkport()

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 tick on the UI thread; once bytes are waiting, it keeps polling until
    ''' the count has not grown for ten 50 ms checks in a row, then reads them all.
    ''' </summary>
    Public Sub checkport()
        Dim count As Integer
        Dim bytesToRead As Integer
        Dim currentBytes As Integer

        bytesToRead = SerialPort1.BytesToRead
        If bytesToRead > 0 Then
            count = 0
            Do
                currentBytes = SerialPort1.BytesToRead
                ' Any growth restarts the quiet count, so a reply arriving in bursts is read as
                ' one block, at least about 500 ms after its last byte.
                If currentBytes > bytesToRead Then ' radio transmitting
                    bytesToRead = currentBytes
                    count = 0
                Else
                    count += 1
                    Thread.Sleep(50)
                End If
            Loop Until count = 10

            ' The array's upper bound is currentBytes, so it has one spare element; only
            ' currentBytes bytes are read.
            Dim InputData(currentBytes) As Byte
            SerialPort1.Read(InputData, 0, currentBytes) 'read in data buffer


            ' Each byte becomes one character in Echo, replacing the previous reply, and the same
            ' text is appended to rtbTerminal.
            Echo = Chr(InputData(0))

            For i As Integer = 1 To currentBytes - 1
                Echo &= Chr(InputData(i))
            Next

            rtbTerminal.AppendText(Echo)
            rtbTerminal.ScrollToCaret()
        End If
    End Sub


    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

    End Sub

    Private Sub SerialPort1_PinChanged(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialPinChangedEventArgs) Handles SerialPort1.PinChanged

        If e.EventType = System.IO.Ports.SerialPinChange.Break Then
        End If

    End Sub

    Private Sub SerialPort1_ErrorReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived

        Do While e.EventType = 64
            SerialPort1.Close()
            Thread.Sleep(300)
            SerialPort1.Open()
            Thread.Sleep(300)
        Loop

    End Sub


    Private Sub rbLowLatPro_CheckedChanged( _
                                                  ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs _
                                          ) Handles rbLowLatPro.CheckedChanged

        ' Keeps rbLowLatPro and rbLowLatPro2 in step; setting Checked to a value it already has
        ' raises no CheckedChanged, so the two handlers do not loop.
        If rbLowLatPro.Checked = True Then
            gbRalredorProt.Visible = False
            gbNXDN.Visible = False
            flpSumProtInfo.Visible = False
            rbLowLatPro2.Checked = True

            'Low Latency Protcol
            TestPinMode = ModeProtocols.MODE_LOWLATPRO
            rbTXCarrierMode.Checked = False

            ' The label shows only the first 21 characters of the option text.
            lblModemProtocol.Text = Microsoft.VisualBasic.Left(rbLowLatPro.Text, 21)
            ' While the form is loading from the radio, Reading suppresses UpdateRamProtocol.
            If Not Reading Then
                UpdateRamProtocol()
            End If
        End If

    End Sub

    Private Sub rbLowLatPro2_CheckedChanged( _
                                                   ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs _
                                               ) Handles rbLowLatPro2.CheckedChanged
        If rbLowLatPro2.Checked = True Then
            rbLowLatPro.Checked = True
        End If
    End Sub

    Private Sub rbStrProt_CheckedChanged( _
                                         ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs _
                                     ) Handles rbStrProt.CheckedChanged
        ' Works like the low-latency option but sets MODE_VSP and shows the full option text.
        If rbStrProt.Checked = True Then
            gbNXDN.Visible = False
            gbRalredorProt.Visible = False
            flpSumProtInfo.Visible = False
            rbStrProt2.Checked = True

            'Set Standard Protcol
            TestPinMode = ModeProtocols.MODE_VSP
            rbTXCarrierMode.Checked = False

            lblModemProtocol.Text = rbStrProt.Text
            If Not Reading Then
                UpdateRamProtocol()
            End If
        End If
    End Sub
End Class
