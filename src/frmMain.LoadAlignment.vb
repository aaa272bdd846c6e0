' Fills the main form's debug, usage and alignment controls from values already held in shared
' fields such as EEModelNum, RadioData, currAlignmentData, FreqCh and the PwrTbl arrays; nothing
' here reads from the radio itself. Load_Alingment_Data drives most of the work: it sets the gain,
' squelch and frequency-reference controls, then calls LoadDevTable, LoadBalTable, SetPowerLimits,
' LoadLowPowerTable, LoadHiPowerTable, UpdateRNET and Load_PwrTbl in that order. SetPowerLimits
' must run before the common power scrollbars get their values, because it sets their Minimum and
' Maximum. Load_PwrTbl builds the frequency and power-level lists, calls Load_dgvPwrPot to build
' the pot grid, and then selects the trailing "Not Selected or Add" entries. Load_Debug decodes
' the model-number bytes into radio buttons, and Load_RadioUsage_Data shows usage counters only
' for firmware newer than 1.01.
Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' All special-value labels are hidden first. Each one becomes visible again only in the Case
    ''' Else branch of its own Select, so a label shows only for a code that has no dedicated radio
    ''' button.
    ''' </summary>
    Private Sub Load_Debug()
        lbl_SubBand.Visible = False
        lbl_Bandwidth.Visible = False
        lbl_Regulator.Visible = False
        lbl_Connector.Visible = False
        lbl_Power.Visible = False
        lbl_ClipFilt.Visible = False

        rtbSerNumb.Text = RadioData.ReadOnlys.SERIALN
        rtbSerNumb.SelectionAlignment = HorizontalAlignment.Center

        ' Only the band pair that matches the model stays selectable. The checked button is still
        ' chosen from the model byte below, so it can land on a disabled button.
        If VHFmodel = True Then
            rbVHF1.Enabled = True
            rbVHF2.Enabled = True
            rbUHF3.Enabled = False
            rbUHF4.Enabled = False
        Else
            rbVHF1.Enabled = False
            rbVHF2.Enabled = False
            rbUHF3.Enabled = True
            rbUHF4.Enabled = True
        End If


        '0 for a dash and B for a special connector
        Select Case EEModelNum(0)
            ' Each EEModelNum element is an ASCII character code, for example 49 is "1". If the
            ' first byte is outside 49–52, no band button is set here, and whatever was checked
            ' before stays checked.
            Case 49 '1
                rbVHF1.Checked = True
            Case 50 '2
                rbVHF2.Checked = True
            Case 51 '3
                rbUHF3.Checked = True
            Case 52 '4
                rbUHF4.Checked = True
        End Select

        ' The raw-value box stays disabled unless the sub-band code is unrecognised. The Case Else
        ' branch then enables it for editing and shows the character itself in the label.
        rtbSubBand.Enabled = False
        Select Case EEModelNum(1)
            Case 48 '0
                rbSB_0.Checked = True
            Case 71 'G
                rbSB_G.Checked = True
            Case 65 'A
                rbSB_A.Checked = True
            Case 66 'B
                rbSB_B.Checked = True
            Case 77 'M
                rbSB_M.Checked = True
            Case Else 'any other special sub-band
                rbSBOther.Checked = True
                rtbSubBand.Enabled = True
                lbl_SubBand.Visible = True
                lbl_SubBand.Text = Chr(EEModelNum(1))
        End Select

        ' The box gets the byte in formattedHex form whichever case matched. A known code such as
        ' 71 ("G") still shows its raw value, but the box is read-only.
        rtbSubBand.Text = formattedHex(EEModelNum(1), 2)
        rtbSubBand.SelectionAlignment = HorizontalAlignment.Center

        rtbBandwidth.Enabled = False
        ' Bandwidth is read from byte 3 and connector from byte 2. The controls are filled in a
        ' different order from the byte positions.
        Select Case EEModelNum(3)
            Case 83 'S
                rbBW_S.Checked = True
            Case 78 'N
                rbBW_N.Checked = True
            Case 87 'W
                rbBW_W.Checked = True
            Case Else 'any other special Bandwidth
                rbBW_Other.Checked = True
                rtbBandwidth.Enabled = True
                lbl_Bandwidth.Visible = True
                lbl_Bandwidth.Text = Chr(EEModelNum(3))
        End Select

        rtbBandwidth.Text = formattedHex(EEModelNum(3), 2)
        rtbBandwidth.SelectionAlignment = HorizontalAlignment.Center


        rtbConnector.Enabled = False
        ' Connector comes from byte 2 of the model number. B, M and S have their own buttons, and
        ' any other code enables the raw box.
        Select Case EEModelNum(2)
            Case 66 'B
                rbCon_B.Checked = True
            Case 77 'M
                rbCon_M.Checked = True
            Case 83 'S
                rbCon_S.Checked = True
            Case Else 'any other special connector
                rbCon_Other.Checked = True
                rtbConnector.Enabled = True
                lbl_Connector.Visible = True
                lbl_Connector.Text = Chr(EEModelNum(2))
        End Select
        rtbConnector.Text = formattedHex(EEModelNum(2), 2)
        rtbConnector.SelectionAlignment = HorizontalAlignment.Center

        rtbPower.Enabled = False
        ' Power limit comes from byte 4. Only the codes "3", "6" and "9" (51, 54, 57) have
        ' buttons.
        Select Case EEModelNum(4)
            Case 51 '3
                rbPwr_3.Checked = True
            Case 54 '6
                rbPwr_6.Checked = True
            Case 57 '9
                rbPwr_9.Checked = True
            Case Else 'any other special power limit
                rbPwr_Other.Checked = True
                rtbPower.Enabled = True
                lbl_Power.Visible = True
                lbl_Power.Text = Chr(EEModelNum(4))
        End Select
        rtbPower.Text = formattedHex(EEModelNum(4), 2)
        rtbPower.SelectionAlignment = HorizontalAlignment.Center

        rtbRegulator.Enabled = False
        ' Regulator comes from byte 5, with D, I, L and H as the known codes.
        Select Case EEModelNum(5)
            Case 68 'D
                rbReg_D.Checked = True
            Case 73 'I
                rbReg_I.Checked = True
            Case 76 'L
                rbReg_L.Checked = True
            Case 72 'H
                rbReg_H.Checked = True
            Case Else 'any other special REGULATOR
                rbReg_Other.Checked = True
                rtbRegulator.Enabled = True
                lbl_Regulator.Visible = True
                lbl_Regulator.Text = Chr(EEModelNum(5))
        End Select

        rtbRegulator.Text = formattedHex(EEModelNum(5), 2)
        rtbRegulator.SelectionAlignment = HorizontalAlignment.Center

        rtbClipFilt.Enabled = False
        ' Unlike the other fields, the clip filter comes from the first element of
        ' currAlignmentData.ChanBandWidth, not from EEModelNum. It also accepts "B" (66), which
        ' the bandwidth select does not.
        Select Case currAlignmentData.ChanBandWidth(0, 0)
            Case 83 'S
                rbClipFilt_S.Checked = True
            Case 78 'N
                rbClipFilt_N.Checked = True
            Case 87 'W
                rbClipFilt_W.Checked = True
            Case 66 'B
                rbClipFilt_B.Checked = True
            Case Else 'any other special CLIP FILTER
                rbClipFilt_Other.Checked = True
                rtbClipFilt.Enabled = True
                lbl_ClipFilt.Visible = True
                lbl_ClipFilt.Text = CStr(Chr(currAlignmentData.ChanBandWidth(0, 0)))
        End Select
        rtbClipFilt.Text = formattedHex(currAlignmentData.ChanBandWidth(0, 0), 2)
        rtbClipFilt.SelectionAlignment = HorizontalAlignment.Center
        ' Frequency limits and AFreq values are copied to the text boxes as they are, with no
        ' range check here.
        txtFREQLOWLIM.Text = RadioData.ReadOnlys.FREQLOWLIM
        txtFREQHILIM.Text = RadioData.ReadOnlys.FREQHILIM
        txtAFreqLow.Text = AFreqLow
        txtAFreqHigh.Text = AFreqHigh
    End Sub

    Sub Load_RadioUsage_Data()
        ' The comparison is strict, so firmware revision exactly 1.01 still shows "Not
        ' Implemented" for every counter.
        If fwrev > 1.01 Then
            lblRadioOnTime.Text = RadioOnTime
            lblTotal_TX_Time.Text = Total_TX_Time
            lblNumofPTTs.Text = NumofPTTs
            ' ChrW(&HB0) is the degree sign, so a MaxTemp of 55 shows as "55 °C".
            lblMaxTemp.Text = MaxTemp & " " & ChrW(&HB0) & "C"
            lblMinTemp.Text = MinTemp & " " & ChrW(&HB0) & "C"
            lblTimeOver75.Text = TimeOver75
            lblTimeOverFBTemp.Text = TimeOverFBTemp
            lblTOT_Act.Text = TOT_Act
            lblRXSynthOOL.Text = RXSynthOOL
            lblTXSynthOOL.Text = TXSynthOOL
        Else
            lblRadioOnTime.Text = "Not Implemented"
            lblTotal_TX_Time.Text = "Not Implemented"
            lblNumofPTTs.Text = "Not Implemented"
            lblMaxTemp.Text = "Not Implemented"
            lblMinTemp.Text = "Not Implemented"
            lblTimeOver75.Text = "Not Implemented"
            lblTimeOverFBTemp.Text = "Not Implemented"
            lblTOT_Act.Text = "Not Implemented"
            lblRXSynthOOL.Text = "Not Implemented"
            lblTXSynthOOL.Text = "Not Implemented"
        End If
    End Sub

    Sub Load_Alingment_Data()
        ' Any runtime error skips only the failing statement, and loading carries on. For example,
        ' assigning a scrollbar Value outside its Minimum–Maximum raises an error, so that one
        ' assignment is dropped and the following lines still run.
        On Error Resume Next
        Dim I As Single
        Dim IntegerV As Integer
        Dim Vx As String
        Dim Vy As Byte

        ' The gains are single bytes from the first element of each array.
        Vy = currAlignmentData.AuxInGNArray(0, 0)
        hsTXGN.Value = Vy
        If Vy <> 0 Then
            ' Format with "###" gives an empty string for 0, which is why zero gets its own branch
            ' that writes "0".
            rtbTXGN.Text = Format(Vy, "###")
        Else
            rtbTXGN.Text = "0"
        End If


        lblTXGN2.Text = rtbTXGN.Text
        rtbTXGN.SelectionAlignment = HorizontalAlignment.Center

        Vy = currAlignmentData.AuxOutGNArray(0, 0)
        hsRXGN.Value = Vy
        If Vy <> 0 Then
            rtbRXGN.Text = Format(Vy, "###")
        Else
            rtbRXGN.Text = "0"
        End If

        lblRXGN2.Text = rtbRXGN.Text
        rtbRXGN.SelectionAlignment = HorizontalAlignment.Center


        ' The squelch ranges are set before the values are read, because the range checks below
        ' compare against these Maximum and Minimum properties.
        hsLoSqSet.Maximum = -58
        hsLoSqSet.Minimum = -137
        hsHiSq.Maximum = -58
        hsHiSq.Minimum = -137
        rtbHiSq.MaxLength = 4
        rtbLoSqSet.MaxLength = 4
        rtbCD_CAL_LOW.MaxLength = 4
        rtbCD_CAL_HI.MaxLength = 4

        ' The two bytes are combined little-endian, with element 1 as the high byte. For bytes
        ' 0xB6 (low) and 0xFF (high) this gives 65280 + 182 = 65462.
        I = CSng(currAlignmentData.CarDetOnSet(0, 1) * 256 + currAlignmentData.CarDetOnSet(0, 0))
        ' (65536 - I) * -1 equals I - 65536, which reads the word as a negative 16-bit value.
        ' 65462 becomes -74, which is inside -137 to -58.
        I = (65536 - I) * -1
        ' A value above -58 or below -137 triggers the warning and is replaced by 0. A stored word
        ' of 0 is one such case: it becomes -65536 and fails the check.
        If I > hsHiSq.Maximum Or I < hsHiSq.Minimum Then
            MsgBox("Carrier Detect On is out of range and must be Set.", , "Carrier Detect Out of Range!")
            I = 0
        End If
        hsHiSq.Value = I
        ' "###.0" always shows one decimal place, so -74 is shown as "-74.0". The text box copies
        ' the label text.
        lblHiSq2.Text = Format(I, "###.0")
        rtbHiSq.Text = lblHiSq2.Text
        rtbHiSq.SelectionAlignment = HorizontalAlignment.Center

        I = CSng(currAlignmentData.CarDetOffSet(0, 1) * 256 + currAlignmentData.CarDetOffSet(0, 0))
        I = (65536 - I) * -1
        If I > hsLoSqSet.Maximum Or I < hsLoSqSet.Minimum Then
            MsgBox("Carrier Detect Off is out of range and must be Set.", , "Carrier Detect Out of Range!")
            I = 0
        End If
        hsLoSqSet.Value = I
        lblLoSqSet2.Text = Format(I, "###.0")
        rtbLoSqSet.Text = lblLoSqSet2.Text
        rtbLoSqSet.SelectionAlignment = HorizontalAlignment.Center


        ' The sign comes from bit 7 of the low byte. When it is set, both bytes are read as a
        ' 16-bit two's-complement value. Low byte 0xF6 with high byte 0xFF gives 65526;
        ' Not-and-mask gives 9, plus 1 is 10, negated is -10.
        If (currAlignmentData.TX_FR_REF(0, 0) And &H80) <> 0 Then
            IntegerV = currAlignmentData.TX_FR_REF(0, 1) * 256 + currAlignmentData.TX_FR_REF(0, 0)
            I = ((Not IntegerV And &HFFFF) + 1) * -1
        Else
            ' With bit 7 clear, only the low byte is used and the high byte is ignored, so low
            ' byte 0x05 gives 5.
            I = currAlignmentData.TX_FR_REF(0, 0)
        End If
        hsTXFreq.Value = I
        lblTXFreq2.Text = CStr(I)
        rtbTXFreq.Text = CStr(I)
        rtbTXFreq.SelectionAlignment = HorizontalAlignment.Center

        If (currAlignmentData.RX_FR_REF(0, 0) And &H80) <> 0 Then
            IntegerV = currAlignmentData.RX_FR_REF(0, 1) * 256 + currAlignmentData.RX_FR_REF(0, 0)
            I = ((Not IntegerV And &HFFFF) + 1) * -1
        Else
            I = currAlignmentData.RX_FR_REF(0, 0)
        End If
        hsRXFreq.Value = I
        lblRXFreq2.Text = CStr(I)
        rtbRXFreq.Text = CStr(I)
        rtbRXFreq.SelectionAlignment = HorizontalAlignment.Center


        '******************************************
        '*****Define Deviation and MOD Balance*****
        '******************************************
        LoadDevTable()

        ' ADEVL is held as a string. Val reads its leading number for the scrollbar, while the
        ' text box shows the string unchanged.
        Vx = currAlignmentData.ADEVL
        hsADEVL.Value = CInt(Val(Vx))
        rtbADEVL.Text = Vx
        rtbADEVL.SelectionAlignment = HorizontalAlignment.Center

        Vx = currAlignmentData.ADEVH
        hsADEVH.Value = CInt(Val(Vx))
        rtbADEVH.Text = Vx
        rtbADEVH.SelectionAlignment = HorizontalAlignment.Center

        LoadBalTable()
        ' The balance values are assigned to the scrollbars and text boxes directly, with no
        ' conversion.
        hsABALL.Value = currAlignmentData.ABALL
        rtbABALL.Text = currAlignmentData.ABALL
        rtbABALL.SelectionAlignment = HorizontalAlignment.Center

        hsABALH.Value = currAlignmentData.ABALH
        rtbABALH.Text = currAlignmentData.ABALH
        rtbABALH.SelectionAlignment = HorizontalAlignment.Center

        '************************************
        '*****Define Power Level Calibration*****
        '************************************
        SetPowerLimits()
        '*****For low power setting*****
        LoadLowPowerTable()
        ' The high byte's formattedHex text comes first, then the low byte's, and hex2num turns
        ' the joined text into a number. That number is in hundredths: the scrollbar takes it raw,
        ' and the text box shows it divided by 100, so 1250 appears as 12.5.
        Vx = hex2num(formattedHex(currAlignmentData.COMNLOPWR(1), 2) & formattedHex(currAlignmentData.COMNLOPWR(0), 2))
        hsCOMNLOPWR.Value = CInt(Val(Vx))
        rtbCOMNLOPWR.Text = CStr(CDbl(Vx) / 100)
        rtbCOMNLOPWR.SelectionAlignment = HorizontalAlignment.Center


        '*****For hi power setting*****


        LoadHiPowerTable()
        ' Same byte order and scaling as the low-power value. This depends on the limits that
        ' SetPowerLimits has just applied.
        Vx = hex2num(formattedHex(currAlignmentData.COMNHIPWR(1), 2) & formattedHex(currAlignmentData.COMNHIPWR(0), 2))
        hsCOMNHIPWR.Value = CInt(Val(Vx))
        rtbCOMNHIPWR.Text = CStr(CDbl(Vx) / 100)
        rtbCOMNHIPWR.SelectionAlignment = HorizontalAlignment.Center


        '***************************************
        '*I/O Gain and Offset Calibration Values*
        '***************************************
        UpdateRNET()

        ' The data gain and offset follow the same pattern as deviation: Val of the stored string
        ' for the scrollbar, and the raw string for the text box and the label.
        Vx = currAlignmentData.Data_RX_Gain
        hsData_RX_Gain.Value = CInt(Val(Vx))
        rtbData_RX_Gain.Text = Vx
        lblData_RX_Gain2.Text = rtbData_RX_Gain.Text
        rtbData_RX_Gain.SelectionAlignment = HorizontalAlignment.Center

        Vx = currAlignmentData.Data_RX_Offset
        hsData_RX_Offset.Value = CInt(Val(Vx))
        rtbData_RX_Offset.Text = Vx
        lblData_RX_Offset2.Text = rtbData_RX_Offset.Text
        rtbData_RX_Offset.SelectionAlignment = HorizontalAlignment.Center


        '****For Power tables****

        LastFreq = 0
        ' LastFreq and LastPower are reset before Load_PwrTbl, which reads LastPower back. If a
        ' table has no entries past the first, the index stays at this 0.
        LastPower = 0
        hsPwrTblPot.Enabled = False
        tcAlignIndex = 0
        'loading of pwrtbl freq, pwrlvl and pots
        Load_PwrTbl()


        ' Tool tips are loaded last, after every control has its value.
        Load_Tool_Tips()

    End Sub

    ''' <summary>
    ''' The Tag strings hold the same limits in whole units that the scrollbars hold in hundredths.
    ''' High power uses 5–30 against 500–3049; otherwise the limits are 0–15 against 0–1549.
    ''' </summary>
    Sub SetPowerLimits()
        If HighPower = True Then
            rtbPWRLCh1.Tag = "D|5|30|"
            rtbPWRLCh2.Tag = "D|5|30|"
            rtbCOMNLOPWR.Tag = "D|5|30|"
            hsCOMNLOPWR.Minimum = 500
            hsCOMNLOPWR.Maximum = 3049
            rtbPWRHCh1.Tag = "D|5|30|"
            rtbPWRHCh2.Tag = "D|5|30|"
            rtbCOMNHIPWR.Tag = "D|5|30|"
            hsCOMNHIPWR.Minimum = 500
            hsCOMNHIPWR.Maximum = 3049
        Else
            rtbPWRLCh1.Tag = "D|0|15|"
            rtbPWRLCh2.Tag = "D|0|15|"
            rtbCOMNLOPWR.Tag = "D|0|15|"
            hsCOMNLOPWR.Minimum = 0
            hsCOMNLOPWR.Maximum = 1549
            rtbPWRHCh1.Tag = "D|0|15|"
            rtbPWRHCh2.Tag = "D|0|15|"
            rtbCOMNHIPWR.Tag = "D|0|15|"
            hsCOMNHIPWR.Minimum = 0
            hsCOMNHIPWR.Maximum = 1549
        End If
    End Sub

    ''' <summary>
    ''' Both combo boxes are cleared and rebuilt on every call, so calling it again does not
    ''' duplicate entries.
    ''' </summary>
    Private Sub Load_PwrTbl()
        cmbPwrTblFreq.Items.Clear()
        cmbPwrTblPwrLvl.Items.Clear()

        Dim w As Integer

        'Populate Frequency list from Power table
        'Depend on the availability of newly added data will load
        For w = 0 To 4
            ' A zero frequency ends the list, so entries after the first gap are never shown.
            ' LastFreq ends as the index of the last frequency added, -1 when there is none.
            If PwrTblFreq(w) = 0 Then
                LastFreq = w - 1
                Exit For
            Else
                LastFreq = w
                cmbPwrTblFreq.Items.Add(PwrTblFreq(w))
            End If
        Next
        ' put additional data on every end
        cmbPwrTblFreq.Items.Add("Not Selected or Add")

        ' Populate Power list
        cmbPwrTblPwrLvl.Items.Add(PwrTblPwrLvl(0) / 100)
        ' Power level 0 is always added, even when it is zero. Entries 1–12 stop at the first
        ' zero, so a gap hides every later level. LastPower is only updated here, and otherwise
        ' keeps whatever value it had before the call.
        For w = 1 To 12
            If PwrTblPwrLvl(w) = 0 Then
                Exit For
            Else
                LastPower = w
                cmbPwrTblPwrLvl.Items.Add(PwrTblPwrLvl(w) / 100)
            End If
        Next
        ' put additional data on every end
        cmbPwrTblPwrLvl.Items.Add("Not Selected or Add")

        ' Assign data to datagridview
        Load_dgvPwrPot()

        ' The "Not Selected or Add" trailer always sits at LastFreq + 1. With three frequencies,
        ' LastFreq is 2 and index 3 is selected; with none, LastFreq is -1 and index 0 is
        ' selected.
        cmbPwrTblFreq.SelectedIndex = LastFreq + 1
        PwrTblFreqIndex = LastFreq + 1

        ' The power list holds level 0 plus LastPower further levels, so index LastPower + 1 is
        ' its trailer.
        cmbPwrTblPwrLvl.SelectedIndex = LastPower + 1
        PwrTblPwrLvlIndex = LastPower + 1

        ' Row selection is cleared only for the rows that have a frequency. With LastFreq at -1
        ' the loop does not run.
        For w = 0 To LastFreq
            dgvPwrPot.Rows(w).Selected = False
        Next
    End Sub

    ''' <summary>
    ''' The grid is rebuilt as 5 rows by 13 columns to match PwrTblPot(0..4, 0..12). Setting the
    ''' counts to 0 first drops any earlier rows, columns and headers.
    ''' </summary>
    Private Sub Load_dgvPwrPot()

        Dim c, r As Integer
        ' Remove rows
        dgvPwrPot.RowCount = 0
        dgvPwrPot.ColumnCount = 0
        '    ' Add rows
        dgvPwrPot.RowCount = 5
        '    ' Add columns
        dgvPwrPot.ColumnCount = 13

        ' firstCol 0 and firstRow 5 mean that no empty column or row has been found yet.
        Dim firstCol As Integer = 0
        Dim firstRow As Integer = 5

        dgvPwrPot.Focus()
        r = 0

        For Each row As DataGridViewRow In dgvPwrPot.Rows

            ' The new-row placeholder is skipped without advancing r, so r counts only real rows
            ' against PwrTblFreq.
            If row.IsNewRow Then

            Else

                ' Unlike Load_PwrTbl, this does not stop at the first zero frequency. Later
                ' non-zero rows still get headers, and firstRow keeps only the first empty row.
                If PwrTblFreq(r) <> 0 Then
                    row.HeaderCell.Value = PwrTblFreq(r)

                ElseIf firstRow = 5 Then
                    firstRow = r
                End If
                r += 1
            End If
        Next


        With dgvPwrPot
            For c = 0 To 12
                dgvPwrPot.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
                ' Column 0 is always named with its level, even when that level is zero. From
                ' column 1 on, a zero level leaves the name blank, and the first such column is
                ' stored in firstCol; for levels 5, 10, 0, firstCol becomes 2.
                If (PwrTblPwrLvl(c) / 100 = 0) And (c <> 0) Then
                    .Columns(c).Name = ""

                    If firstCol = 0 Then
                        firstCol = c
                    End If

                Else
                    .Columns(c).Name = CStr(PwrTblPwrLvl(c) / 100)

                End If
            Next

            ' Whole-row, single selection means the selection in Load_PwrTbl works row by row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With

        With dgvPwrPot.Rows
            For r = 0 To 4
                For c = 0 To 12
                    If PwrTblPot(r, c) = 0 Then
                        ' A zero pot value shows as "0" only inside the block before both the
                        ' first empty row and the first empty column. Elsewhere it is left blank.
                        ' With no empty row firstRow is 5, so every row counts; when firstCol is 0,
                        ' every zero cell is blank.
                        If (c < firstCol) And (r < firstRow) Then
                            .Item(r).Cells(c).Value = "0"
                        Else
                            .Item(r).Cells(c).Value = ""
                        End If
                    Else
                        ' A non-zero pot value is always shown, even when its row or column is
                        ' marked empty.
                        .Item(r).Cells(c).Value = PwrTblPot(r, c)
                    End If
                Next
            Next
        End With
        ' The designer's auto-size modes are applied here, to the columns and headers made above.
        dgvPwrPot.AutoResizeColumns()
        dgvPwrPot.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)

    End Sub

    '************************************
    '*****Define MOD Balance*****
    '************************************
    Sub LoadBalTable()

        '*****For Channel 1 setting*****
        If FreqCh(0, 0) Then
            ' Channel 1 balance is shown and editable only when FreqCh(0, 0) is non-zero.
            ' Otherwise the label and box show 0 and the box is disabled.
            lblMODBALCh1.Text = CStr(currAlignmentData.MODBAL(0))
            rtbMODBALCh1.Text = CStr(currAlignmentData.MODBAL(0))
            rtbMODBALCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh1.Enabled = True
        Else
            lblMODBALCh1.Text = CStr(0)
            rtbMODBALCh1.Text = CStr(0)
            rtbMODBALCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh1.Enabled = False
        End If

        '*****For Channel 2 setting*****
        If FreqCh(1, 0) Then
            ' Channel 2 follows the same rule, using FreqCh(1, 0) and MODBAL(1).
            lblMODBALCh2.Text = CStr(currAlignmentData.MODBAL(1))
            rtbMODBALCh2.Text = CStr(currAlignmentData.MODBAL(1))
            rtbMODBALCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh2.Enabled = True
        Else
            lblMODBALCh2.Text = CStr(0)
            rtbMODBALCh2.Text = CStr(0)
            rtbMODBALCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbMODBALCh2.Enabled = False
        End If

    End Sub

    Sub LoadDevTable()
        Dim iVal As Integer
        If FreqCh(0, 0) Then
            ' Deviation uses the same channel rule as balance. DEVIATION(0) is passed through an
            ' Integer before being shown.
            iVal = currAlignmentData.DEVIATION(0)
            lblDevCh1.Text = CStr(iVal)
            rtbDevCh1.Text = CStr(iVal)
            rtbDevCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevCh1.Enabled = True
        Else
            lblDevCh1.Text = CStr(0)
            rtbDevCh1.Text = CStr(0)
            rtbDevCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbDevCh1.Enabled = False
        End If

        If FreqCh(1, 0) Then
            iVal = currAlignmentData.DEVIATION(1)
            lblDevCh2.Text = CStr(iVal)
            rtbDevCh2.Text = CStr(iVal)
            rtbDevCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevCh2.Enabled = True
        Else
            lblDevCh2.Text = CStr(0)
            rtbDevCh2.Text = CStr(0)
            rtbDevCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbDevCh2.Enabled = False
        End If
    End Sub

    Sub LoadLowPowerTable()
        Dim Vx As String
        If FreqCh(0, 0) Then
            ' Channel 1 low power is assembled like the common value: high byte PWRL(0, 1) then
            ' low byte PWRL(0, 0), shown divided by 100. Unlike deviation and balance, this box
            ' stays enabled when the channel is off.
            Vx = hex2num(formattedHex(currAlignmentData.PWRL(0, 1), 2) & formattedHex(currAlignmentData.PWRL(0, 0), 2))
            lblPWRLCh1.Text = CStr(CDbl(Vx) / 100)
            rtbPWRLCh1.Text = CStr(CDbl(Vx) / 100)
            rtbPWRLCh1.SelectionAlignment = HorizontalAlignment.Center
        Else
            lblPWRLCh1.Text = CStr(0)
            rtbPWRLCh1.Text = CStr(0)
            rtbPWRLCh1.SelectionAlignment = HorizontalAlignment.Center
        End If

        '*****For Channel 2 setting*****
        If FreqCh(1, 0) Then
            ' Channel 2 uses the PWRL(1, …) bytes, and shows 0 when FreqCh(1, 0) is zero.
            Vx = hex2num(formattedHex(currAlignmentData.PWRL(1, 1), 2) & formattedHex(currAlignmentData.PWRL(1, 0), 2))
            lblPWRLCh2.Text = CStr(CDbl(Vx) / 100)
            rtbPWRLCh2.Text = CStr(CDbl(Vx) / 100)
            rtbPWRLCh2.SelectionAlignment = HorizontalAlignment.Center
        Else
            lblPWRLCh2.Text = CStr(0)
            rtbPWRLCh2.Text = CStr(0)
            rtbPWRLCh2.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub

End Class
