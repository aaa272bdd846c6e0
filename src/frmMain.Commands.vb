Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '*******************
    'Added rev 1.6.1.0
    '*******************
    Public Sub FixRCPSfile(ByVal sender As Object)
        Dim fnum As Integer
        ' Takes the characters from position 5 of the first list item, so "COM 12" gives 12; an
        ' item shorter than five characters gives an empty string.
        CurrComPort = Mid(sender.Items.Item(0), 5)
        CurrFingerCode = "ATE"
        ModelName = "DTXMNX-X60"
        ComSpeed = 38400
        iniCfg1 = 0
        iniCfg2 = 0
        fnum = FreeFile()
        ' Binary mode does not truncate the file, so FilePut overwrites the record from the start
        ' and any longer old content after it stays in the file.
        FileOpen(fnum, MyPath & "\rcps.ini", OpenMode.Binary)
        ' The globals are set first and then copied into IniData, so the running settings and the
        ' saved file agree.
        IniData.CurrComPort = CurrComPort
        IniData.CurrFingerCode = CurrFingerCode
        IniData.ModelName = ModelName
        IniData.ComSpeed = ComSpeed
        IniData.iniCfg1 = iniCfg1
        IniData.iniCfg2 = iniCfg2
        FilePut(fnum, IniData)
        FileClose(fnum)
    End Sub

    '*******************
    'Added Rev 1.3.1.0
    '****************************
    'Beta version
    '   Function: TrimAudio
    '   PARAMETERS: None
    '   DESCRIPTION: This functions turns off audio features
    '****************************
    Private Sub TrimAudio()

        tlpSumCarDet.Visible = False
        tlpSumAuxGain.Visible = False
        ' Fewer rows stop the hidden rows from leaving gaps in the layout.
        Me.tlpSumGenSet.RowCount = 8 'to eliminate missing rows in table layout
        Me.tlpSumGenSet.Height = 140 '***changed from 120
        lblSqEn.Visible = False
        lblSqEn2.Visible = False
        lblCarDetPolOut.Visible = False
        lblCarDetPolOut2.Visible = False
        lblTXPreEmph.Visible = False
        lblTXPreEmph2.Visible = False
        lblRXDeEmph.Visible = False
        lblRXDeEmph2.Visible = False
        cmdMonitor.Visible = False 'view menu
        gbTXPreEmphasis.Visible = False 'Tx
        gbRXDeEmphasis.Visible = False 'Rx
        gbCDLogicLvl.Visible = False 'Rel aux 1
        gbSQEnabled.Visible = False 'Rel aux 2
        gbTXGN.Visible = False 'Audio Menu
        gbRXGN.Visible = False 'Audio Menu
        gbHiSq.Visible = False 'Sq Settings
        gbLoSqSet.Visible = False 'Sq settings
        rbRalredorProt.Visible = False 'Protocols

        ' Pages are removed by position, and every later page moves down one index, so code that
        ' picks tabs by index sees different pages after this runs.
        Me.tcMain.Controls.Remove(tcMain.TabPages(7)) 'TabPageAudioSetup
        Me.tcAlign.Controls.Remove(tcAlign.TabPages(2)) 'TabPageAudioCalibration

        Me.gbSumGenSet.Height = 155 'to eliminate missing cells in table layout S/n 274
        lblRX_Group.Visible = False
        rtbRXGroup.Visible = False
        lblSumRX_Group.Visible = False
        lblSumRX_Group2.Visible = False
        tlpSumNXDN.RowCount = 7
        tlpSumNXDN.Height = 160

    End Sub

    '*******************
    'Added Rev X.X.X.4
    '****************************
    'Beta version
    '   Function: Trim4Beta
    '   PARAMETERS: None
    '   DESCRIPTION: This functions hides unused items
    '****************************
    Private Sub Trim4Beta()
        gbABPinType.Visible = False
        gbTX_BCLO.Visible = False
        gbUartRate.Visible = False

    End Sub

    Private Sub cmdProgCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgCfg.Click
        diaProgCfg.ShowDialog()
    End Sub

    Function IsComPortAvailable(ByVal portNum As Integer) As Boolean
        ' Any error in opening leaves response False, and execution still goes on to Close, so the
        ' shared port always ends closed.
        On Error Resume Next   'Set back to false if serialport fails

        Dim fnum As Integer
        Dim response As Boolean = False

        fnum = FreeFile()

        SerialPort1.PortName = ("COM" & portNum)
        SerialPort1.Open()

        If SerialPort1.IsOpen Then response = True

        SerialPort1.Close()

        Return response

    End Function

    Private Sub cmdProgRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgRadio.Click
        If comavail Then
            ' End stops the whole application at once if the port cannot be set to the saved
            ' speed.
            If Not SetSerialPort(ComSpeed) Then End
            tlpProgram.Enabled = False
            If ReadRadio() Then
                MenuStrip1.Visible = True
                panSplash.Visible = False
                TableLayoutPanel2.BringToFront()
                Splash = False
            Else
                If SerialPort1.IsOpen Then
                    Try
                        SerialPort1.Close()
                    Catch ex As Exception

                    End Try
                End If
            End If
        Else
            MsgBox("Comport is not detected!", MsgBoxStyle.Critical, "No Comport!")
        End If
        ' Reached on every path, so the program panel is re-enabled after success, failure or a
        ' missing port.
        tlpProgram.Enabled = True
    End Sub

    '***********************
    'Added Rev 1.7.2.0
    Private Sub ChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePassword.Click
        Dim x As Integer
        Dim hexpassword As String = ""

        ' With no stored password there is nothing to change, so the handler returns without
        ' showing the dialog.
        If StoredPW = "" Then Exit Sub

        diaChangePass.ShowDialog()
        If diaChangePass.DialogResult = DialogResult.Cancel Then Exit Sub

        ' Each character becomes its character code in hex with no padding, so "AB" gives "4142".
        For x = 1 To Len(StoredPW)
            hexpassword &= Hex(Asc(Mid(StoredPW, x, 1)))
        Next

        'If the new password is shorter than the old password then add FF's to the end of the string

        For x = x To 10
            ' After the first loop x is one past the old password length, so padding runs from
            ' there to 10; a 6-character password leaves x at 7 and adds four "FF" pairs, ten
            ' bytes in all. A password of 10 or more characters gets no padding.
            hexpassword &= "FF"
        Next

        'Send Change Pasword command
        If Not SendCmd("*02" & formattedHexint(&H128, 4) & hexpassword & vbCr, 1, 2, 1) Then
            BadWrite()
        End If

        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Read the radio data into radiodata structure
    ''' </summary>
    ''' <returns>true if successful</returns>
    ''' <remarks></remarks>
    Private Function ReadRadio() As Boolean
        Dim tmpModelName As String
        Dim tmpModelRev As Single
        Dim tmpModelType As Byte
        ReadRadio = False
        Reading = True

        ' Transmission is stopped first by calling the toggle handler, which depends on the button
        ' caption.
        If cmdTX_RX.Text = "Transmitting" Then
            cmdTX_RX_Click(New Object(), New EventArgs())
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Any positive channel other than 2 is forced back to 2 before reading; index 0 and no
        ' selection are left alone.
        If cmbSelectChan.SelectedIndex <> 2 And cmbSelectChan.SelectedIndex > 0 Then
            cmbSelectChan.SelectedIndex = 2
            LastChannel = 2
            gbAALBE.Enabled = False
            gbAAUBE.Enabled = False
            tlpDevBal.Enabled = True
        End If


        ProgressBar1.Value = 0 'init 3 5 7 30
        gbStatus.BringToFront()
        ProgressBar1.Visible = True
        gbStatus.Visible = True
        gbStatus.Refresh()
        tmpModelName = ""
        Reset()
        UpdateStatusBarText("Reading Radio", "")
        Me.Refresh()

        ' listen for model before reading radio data
        If Not ListenForModel(tmpModelType, tmpModelName, tmpModelRev, MemMapId) Then
            ' This path exits before the shared cleanup at the end, so it must undo the status
            ' panel, cursor and Reading flag itself.
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            gbStatus.SendToBack()
            gbStatus.Visible = False
            Me.Cursor = Cursors.Default
            Reading = False
            Exit Function
        Else
            ProgressBar1.Value = 25 'Noticed this didn't always trigger the progress bar to update. Also added Me.refresh() in updatestatusbartext routine
            ProgressBar1.Refresh()

            'reading eeprom method using old command structure (mxor method)
            If ListenForAllData() Then
                'old radio structure to new radio structure
                InBuftoRadioData(RadioData, inBuf)
                LoadMainFormData()
                ProgressBar1.Value = 100
                ProgressBar1.Refresh()
                ' True means the radio answered with its model and all its data was read.
                ReadRadio = True
            End If
        End If

        gbStatus.SendToBack()
        gbStatus.Visible = False
        Me.Cursor = Cursors.Default
        Reading = False
        ' ChangesMade is cleared after every completed read attempt, so edits made before the read
        ' are no longer tracked.
        ChangesMade = 0
    End Function

    Private Sub cmdReadRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReadRadio.Click
        ReadRadio()
    End Sub

    Private Sub TerminalModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminalModeToolStripMenuItem.Click


        'Turn off/on Terminal mode
        Me.Refresh()
        ' The current Checked state is the current mode, and this handler flips it.
        If TerminalModeToolStripMenuItem.Checked Then   'turn off terminalmode
            ' Timer1 runs only while terminal mode is on.
            Timer1.Stop()
            cmdClone.Enabled = True
            cmdReadRadio.Enabled = True
            gbterminal.Visible = False
            tcMain.Visible = True
            TerminalModeToolStripMenuItem.Checked = False
            ReadRadioToolStripMenuItem.Enabled = True
            ProgramRadioToolStripMenuItem.Enabled = True
            UpgradeFirmwareToolStripMenuItem.Enabled = True
            'added rev1.0.6.9
            EditToolStripMenuItem.Enabled = True
            OpenFileToolStripMenuItem.Enabled = True
            SaveFileToolStripMenuItem.Enabled = True
            PrintToolStripMenuItem.Enabled = True
        Else                                                    'Turn on terminalmode
            cmdClone.Enabled = False
            cmdReadRadio.Enabled = False
            tcMain.Visible = False
            gbterminal.Visible = True

            TerminalModeToolStripMenuItem.Checked = True
            ReadRadioToolStripMenuItem.Enabled = False
            ProgramRadioToolStripMenuItem.Enabled = False
            UpgradeFirmwareToolStripMenuItem.Enabled = False
            'added rev1.0.6.9
            EditToolStripMenuItem.Enabled = False
            OpenFileToolStripMenuItem.Enabled = False
            SaveFileToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            Timer1.Start()
            rtbTerminal.Focus()
        End If
    End Sub

    Private Sub ReadRadioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadRadioToolStripMenuItem.Click
        Me.Refresh()
        ReadRadio()
    End Sub

    Public Sub UpgradeFirmwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeFirmwareToolStripMenuItem.Click
        Me.Refresh()
        Timer1.Stop()
        'added rev1.0.7.6. Only programs the one firmware file.
        Dim sfile = DiskLayer.GetFirmwareFile
        ' An empty path skips the upgrade; Timer1 stays stopped either way.
        If sfile <> "" Then UpgradeFirmwareMK10FX512(sfile)
        Me.Cursor = Cursors.Default

    End Sub

    'Keeping around in case MCF51QE128 boards cannot be installed by tighter specs. Don't want to write this again.
    Public Function UpgradeFirmwareMCF51QE128_Old() As Boolean
        ' Static keeps the dialog, and so its last folder, across calls.
        Static Dim OpenFileDialog1 As New OpenFileDialog()
        Dim OrgRate As Integer
        Dim data(16383) As String
        Dim index, x As Integer
        Dim header, tempstr, tempstr2 As String
        Dim waiting As Integer
        Dim progTimeDiv As Single
        Dim percent As Integer
        Dim Response As Integer
        Dim Done As Boolean
        Dim FileReadIn As System.IO.StreamReader

Startover:
        ' The result is set True at every start and never cleared, so callers cannot tell from it
        ' whether the upgrade finished.
        UpgradeFirmwareMCF51QE128_Old = True
        index = 0

        OpenFileDialog1.Filter = "Radio Data Files (*.S19)|*.S19"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.InitialDirectory = Application.StartupPath

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

            FileName = OpenFileDialog1.FileName

            FileReadIn = My.Computer.FileSystem.OpenTextFileReader(FileName)

            'Get first line of text from file, check contents
            tempstr2 = FileReadIn.ReadLine
            ' The first line must match exactly, and the second line is read and discarded.
            If tempstr2 = "RADIOTYPE=DTXMNX" Then
                header = FileReadIn.ReadLine 'skip this line (not used for this routine)

                'Get data
                For x = 0 To 16383
                    ' ReadLine returns Nothing at end of file, which compares equal to "", so
                    ' reading stops at the first blank line or the end of the file. At most 16384
                    ' lines are kept.
                    data(x) = FileReadIn.ReadLine 'data in
                    If data(x) = "" Then Exit For 'end of file
                Next x

                FileReadIn.Close()

                'To find percentage of progress bar increase, divide by numer of lines and higher percentages give program time a constant to account for delay
                progTimeDiv = (x / 100) + 0.2

            Else 'no match
                'Notify and return

                FileReadIn.Close()
                MsgBox("Cannot Upgrade Firmware!,wrong radio type or older hardware version", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
                Me.Refresh()
                Exit Function

            End If
        Else 'no file selected
            Me.Refresh()
            Exit Function
        End If

        UpdateStatusBarText("Programming firmware", "")

        'set up for download and show progress bar
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        gbStatus.BringToFront()
        gbStatus.Visible = True
        Me.Refresh()

        'switch to bootloader mode
        SendCmd("*06" & vbCr, 9, 2, 1)
        If Not SendCmd("*77" & vbCr, 0, 1, 1) Then
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            gbStatus.Visible = False : Me.Cursor = Cursors.Default
            GoTo Finished
        End If
        System.Threading.Thread.Sleep(10) 'pause before listening for prompt
        SendChar(Chr(13), 60) 'listen for bootloader prompt
        BootInProcess = True

        'Programming speed increased from 19.2kbps to 38.4kbps
        OrgRate = SerialPort1.BaudRate
        ' The baud rate is raised only after the bootloader prompt, and OrgRate must be restored
        ' on every exit from here on; the cancel branches and the normal end each do so.
        SerialPort1.BaudRate = 38400

        UpdateStatusBarText("Programming firmware", "")

        'Main loop
        '1. Read next line from radio firmware file.
        '2. Send firmware data to radio
        '3. If error occures listen for response
        '4. Allow user to reprogram if error was due to bad firmware packet
        '5. Send firmware
        '6. After the last line of data is sent it will ask the user to reset the radio.  The firmware will be sent at this point.
        index = 1
        Do While data(index) <> ""
            ' The first two characters are the record type, and "S7" marks the last line, which is
            ' acknowledged with "G" instead of "g".
            tempstr = Mid(data(index), 1, 2)
            Do
                Done = True
                For x = 1 To Len(data(index))
                    tempstr2 = Mid(data(index), x, 1)
                    SendChar(tempstr2, 0)
                Next x

                If index = 1 Then
                    SendChar((Chr(13)), 3000)
                Else
                    SendChar((Chr(13)), 50)
                End If

                If Mid(Echo, 1, 1) <> "g" And tempstr <> "S7" Then
                    'ask if you want to reprogram with correct data or quit
                    Response = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Firmware Update Error")
                    If Response = MsgBoxResult.Ok Then
                        Done = False
                        index = 1
                    End If
                    If Response = MsgBoxResult.Cancel Then
                        BootInProcess = False
                        gbStatus.Visible = False
                        SerialPort1.BaudRate = OrgRate
                        Me.Refresh()
                        Me.Cursor = Cursors.Default
                        GoTo Finished
                    End If
                ElseIf Mid(Echo, 1, 1) <> "G" And tempstr = "S7" Then 'last line of data
                    ' find out if they want to retry but stress not to power down if they do
                    Response = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Firmware Update Error")
                    ' A failure on the last line restarts the whole procedure, including choosing
                    ' the file again, from the original rate.
                    If Response = MsgBoxResult.Ok Then SerialPort1.BaudRate = OrgRate : GoTo Startover
                    If Response = MsgBoxResult.Cancel Then
                        BootInProcess = False
                        gbStatus.Visible = False
                        SerialPort1.BaudRate = OrgRate
                        Me.Refresh()
                        Me.Cursor = Cursors.Default
                        GoTo Finished
                    End If
                End If
            Loop Until Done
            waiting = 0
            index = index + 1
            percent = CInt(index / progTimeDiv)
            If percent > 100 Then percent = 100
            ProgressBar1.Value = percent
            ProgressBar1.Refresh()
        Loop

        'reset back to original rate
        SerialPort1.BaudRate = OrgRate
        Beep()
        gbStatus.Visible = False
        MsgBox("Upgrade firmware complete. Cycle the power on the radio.", MsgBoxStyle.OkOnly, "Upgrade Successful!")
        Me.Refresh()
        Me.Cursor = Cursors.Default
        Exit Function
Finished:
    End Function

    Private Sub OpenFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click
        tcMain.SelectedTab = tpRestoreEE
    End Sub

    '***********************
    'Rev 1.0.6.0
    '   SaveFileToolStripMenuItem Click
    '   PARAMETERS: Any
    '   CALLS: SaveCFG,EnableMenus
    '***********************
    Private Sub SaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileToolStripMenuItem.Click
        SaveCFG()
        EnableMenus()
    End Sub

    '****************
    'Added rev 1.7.5.2
    '****************
    Private Sub tsmOpen4Disp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmOpen4Disp.Click
        Dim x As Integer
        If ReadEEFile() Then
            ' Copies 6145 bytes, indexes 0 to 6144 inclusive, matching the range SaveCFG writes.
            For x = 0 To END_OF_DATA
                inBuf(x) = outBuf(x)
            Next
            InBuftoRadioData(RadioData, inBuf)
            LoadMainFormData()
        End If
    End Sub

    '*******************
    'Rev 1.0.6.0
    '   SaveCFG
    '   Returns
    '*****************
    Public Sub SaveCFG()
        Dim x As Integer
        Dim Response As String
        Dim filewriter1 As System.IO.StreamWriter

        Me.Refresh()
        ' If conversion fails the user may still save with outBuf as it stands; Cancel stops the
        ' save.
        If Not RadioDataToOutbuf(RadioData, RadioType, ModelName, fwrev, MemMapId) Then
            Beep()
            Response = MsgBox(SaveDataErrorCheck, MsgBoxStyle.OkCancel, "Form System Error")

            If Response = MsgBoxResult.Cancel Then
                'Cancel Saving. Break out of sub
                EnableMenus()
                Exit Sub
            End If
        End If

        SaveFileDialog1.Filter = "Radio Data Files (*.cfg)|*.cfg"
        SaveFileDialog1.FilterIndex = 1

        'added rev 1.2.2.0
        If SaveFileDialog1.InitialDirectory = "" Then
            If OpenFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                SaveFileDialog1.InitialDirectory = OpenFileDialog1.InitialDirectory
            End If

        End If

        'fix filter not applying bug
        If UCase(Microsoft.VisualBasic.Right(SaveFileDialog1.FileName, 3)) <> "CFG" Then SaveFileDialog1.FileName = ""

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'added rev 1.2.2.0
            SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)

            FileName = SaveFileDialog1.FileName
            filewriter1 = My.Computer.FileSystem.OpenTextFileWriter(FileName, False)

            ' File layout: the marker line, the model line, then all 6145 bytes as two hex digits
            ' each on one line, 12290 characters.
            filewriter1.WriteLine("rrcp2")
            ' Nine characters starting at position 8 of the model label.
            filewriter1.WriteLine(Mid(lblModel.Text, 8, 9))

            For x = 0 To END_OF_DATA
                filewriter1.Write(formattedHexint(outBuf(x), 2))
            Next x
            filewriter1.Close()
        End If
    End Sub

    '*********************
    Private Sub tcMain_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcMain.Selecting
        Dim Response As String
        Dim chanIndex As Byte

        ' Reading a file only skips all tab handling.
        If ReadFileOnly Then Exit Sub 'root fix for factorysetup - read file only

        Me.Cursor = Cursors.WaitCursor
        If cmdTX_RX.Text = "Transmitting" Then cmdTX_RX_Click(sender, e)
        If tcMain.SelectedTab.Text = "Alignment" Then

            If LastChannel <> 2 Then
                cmbSelectChan.SelectedIndex = 2
                LastChannel = 2
            End If

            ' The warning is shown once; after OK it is not shown again until alignwarn is set
            ' again.
            If alignwarn Then
                Warnformtxt = "Warning! Changing the radio parameters from the factory preset" & vbCr & "defaults may reduce the radio's performance or render it inoperative."
                Response = MsgBox(Warnformtxt, MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Warning!")
                If Response = MsgBoxResult.Cancel Then
                    tcMain.SelectedIndex = tcMainIndex
                    Exit Sub
                Else
                    alignwarn = False
                End If
            End If

            cmbPwrTblFreq.Enabled = True
            cmbPwrTblPwrLvl.Enabled = True
            ' The combo indexes are one higher than LastFreq and LastPower.
            cmbPwrTblFreq.SelectedIndex = LastFreq + 1
            cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1

            If tcAlignIndex = 0 And LastChannel <> 2 Then
                cmbSelectChan.SelectedIndex = 2
                LastChannel = 2
            End If

            If tcAlign.SelectedIndex = 0 Then
                tcAlignIndex = 0
            ElseIf tcAlign.SelectedIndex = 1 Then
                tcAlignIndex = 1
            ElseIf tcAlign.SelectedIndex = 2 Then
                ' The reply's second character is read as a hex digit and masked to 0–3 to pick a
                ' channel entry; the text starting five characters after "RX: " begins becomes the
                ' alignment frequency.
                SendCmd("*96" & vbCr, 4, 2, 1)
                Me.Cursor = Cursors.Default
                'NOTE: Had to add this mask for fix units read into nonHz mode.
                chanIndex = hex2num(Mid(Echo, 2, 1)) And &H3
                'Rev40 fix to set the rxfreq
                rtbRX_AlignFreq.Text = Mid(cmbSelectChan.Items(chanIndex).ToString, InStr(cmbSelectChan.Items(chanIndex).ToString, "RX: ") + 5)
                rtbRX_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
                tcAlignIndex = 2
            End If

        Else
            ' tcMainIndex still holds the tab selected before this change; it is updated at the
            ' end.
            If tcMainIndex = 5 Then
                If tcAlignIndex = 1 Then
                    ' A reset happens only when both the frequency and the power level differ from
                    ' the last values.
                    If cmbPwrTblFreq.SelectedIndex <> LastFreq + 1 And cmbPwrTblPwrLvl.SelectedIndex <> LastPower + 1 Then
                        Reset()
                        Me.Cursor = Cursors.Default
                    End If
                ElseIf tcAlignIndex = 0 Or tcAlignIndex = 2 Then
                    If cmbSelectChan.SelectedIndex <> 2 Then
                        cmbSelectChan.SelectedIndex = 2
                        Me.Cursor = Cursors.Default
                    End If
                End If
            Else
                If cmbSelectChan.SelectedIndex <> 2 Then
                    cmbSelectChan.SelectedIndex = 2
                    Me.Cursor = Cursors.Default
                End If
            End If
        End If

        tcMainIndex = tcMain.SelectedIndex
        Me.Cursor = Cursors.Default

    End Sub

    '*************************
    'Added rev 1.0.1.4
    Public Sub EnableMenus()
        OpenFileToolStripMenuItem.Enabled = True
        SaveFileToolStripMenuItem.Enabled = True
        PrintToolStripMenuItem.Enabled = True
        ReadRadioToolStripMenuItem.Enabled = True
        ProgramRadioToolStripMenuItem.Enabled = True
        TerminalModeToolStripMenuItem.Enabled = True
        UpgradeFirmwareToolStripMenuItem.Enabled = True
        RadioPersonalityToolStripMenuItem.Enabled = True
        ProgramIDToolStripMenuItem.Enabled = True
        SelcallMenuItem.Enabled = True
        PTuneRadioToolStripMenuItem.Enabled = True
    End Sub


    '*****************************
    'Rev 1.0.5.0
    '   Funcition: DumpEEPROM
    '   Returns Nothing:
    '   CALLS: None
    '*****************************
    Private Sub DumpEE()
        Dim x As Integer
        address = 0
        EEString = ""
        ' Each pass formats 32 bytes as eight 8-digit groups, so 32 passes cover 1024 bytes. Since
        ' address steps by 32, every pass starts a new row with its address.
        For x = 1 To 32
            If address Mod 16 = 0 Then EEString = EEString & vbCr & (formattedHexint(address, 4)) & Space(2) Else EEString &= Space(1)
            ' Echo holds two hex characters per byte, so byte address n starts at character n*2+1;
            ' address 32 starts at character 65.
            EEString &= Mid(Echo, address * 2 + 1, 8) & Space(1) & Mid(Echo, address * 2 + 9, 8) & Space(1) & Mid(Echo, address * 2 + 17, 8) & Space(1) & Mid(Echo, address * 2 + 25, 8) & Space(1) & Mid(Echo, address * 2 + 33, 8) & Space(1) & Mid(Echo, address * 2 + 41, 8) & Space(1) & Mid(Echo, address * 2 + 49, 8) & Space(1) & Mid(Echo, address * 2 + 57, 8)
            address = address + 32
        Next x

    End Sub


    '*************************
    'Rev 1.0.5.2
    Private Sub rtbTerminal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTerminal.KeyPress
        ' Every key is sent raw; Enter is sent as a carriage return and then its KeyChar is
        ' replaced with Chr(0).
        SerialPort1.Write(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.KeyChar = Chr(0)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    '''<summary>
    '''Fills the data on mainform. Binds controls to the user data
    ''' Returns true if successfully fills mainform
    '''</summary>
    Public Function LoadMainFormData() As Boolean
        ' Always returns True.
        LoadMainFormData = True

        'Update Debug menu item 'SN'
        lblSN.Text = "SN: " & RadioData.ReadOnlys.SERIALN

        'Update ID tab items 'SN'
        lblSN2.Text = RadioData.ReadOnlys.SERIALN

        'Update Frequency tab items
        Load_Frequency_Data()

        'Update AutoPage tab items
        LoadSettings()

        'Update Modem Settings
        LoadModemOpt()

        If NXDNmodel Then
            'Update NXDN
            LoadNXDN_Data()
        End If

        If UsageEn Then
            'Update Radio usage
            Load_RadioUsage_Data()
        End If

        'update after in case smaller ranges are selected
        Load_Alingment_Data()

        If debugEn Then
            Load_Debug()
        End If

        Return LoadMainFormData
    End Function
End Class
