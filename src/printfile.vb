' Prints a summary of the radio settings shown on frmMain. PrintDoc shows the print dialog and,
' once the user confirms, fixes the top and bottom margins and stores the printable height in rpp.
' It then has Load_P_Data fill the parallel P_Data arrays with one text, font, brush and x/y
' position per entry, and starts docToPrint. Each PrintPage event, handled by document_PrintPage,
' walks those arrays from entry 0 to AryLines2Print and uses rpp to decide where the page breaks.
' The order matters: rpp and the arrays must both be set before Print() is called, because the
' handler reads them.
Imports System.Drawing.Printing
Module printfile

    ''' <summary>
    ''' WithEvents lets document_PrintPage handle this document's PrintPage event through its
    ''' Handles clause; the same instance serves every job, so the handler's Static counters carry
    ''' over between jobs unless they are reset at its end.
    ''' </summary>
    Private WithEvents docToPrint As New System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The handler compares rpp against the y coordinates stored in P_Data.P_y, so it acts as a
    ''' printable height in the same units as those coordinates rather than as a count of lines.
    ''' </summary>
    Public rpp As Integer ' rpp  = report lines per page
    ''' <summary>
    ''' Index of the last filled entry in the P_Data arrays, inclusive: the print loop keeps drawing
    ''' while its index is &lt;= this value.
    ''' </summary>
    Public AryLines2Print As Integer

    Public Sub PrintDoc()

        frmMain.PrintDialog1.AllowSomePages = True
        frmMain.PrintDialog1.ShowHelp = True

        ' Binding the document before ShowDialog means the printer chosen in the dialog is the one
        ' docToPrint prints to, and its DefaultPageSettings are what the code below reads.
        frmMain.PrintDialog1.Document = docToPrint

        Dim result As DialogResult = frmMain.PrintDialog1.ShowDialog()
        ' Cancelling the dialog prints nothing and leaves rpp, the P_Data arrays and
        ' AryLines2Print as they were.
        If (result = System.Windows.Forms.DialogResult.OK) Then


            ' Top and bottom margins are forced to 10 before they are read back, so they always
            ' take 20 off the paper height below; left and right keep the page's defaults.
            frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Top = 10
            frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Bottom = 10
            Dim marginBottom As Integer
            Dim marginLeft As Integer = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Left
            Dim marginRight As Integer = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Right
            Dim marginTop As Integer = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Top
            marginBottom = frmMain.PrintDialog1.Document.DefaultPageSettings.Margins.Bottom

            Dim pageHeight As Integer
            Dim pageWidth As Integer = frmMain.PrintDialog1.Document.DefaultPageSettings.PaperSize.Width - marginLeft - marginRight
            ' PaperSize dimensions are in hundredths of an inch; for example, a paper height of
            ' 1100 gives 1100 - 10 - 10 = 1080.
            pageHeight = frmMain.PrintDialog1.Document.DefaultPageSettings.PaperSize.Height - marginTop - marginBottom
            ' rpp becomes the y limit for page breaks; with the 1080 above, every report
            ' Load_P_Data builds fits on one page, since its lowest row sits at y 628.
            rpp = Int(pageHeight)

            ' Must run before Print(): the PrintPage handler draws straight from the arrays this
            ' fills and from AryLines2Print, which it sets.
            Load_P_Data()
            ' Print() raises PrintPage once per page; document_PrintPage sets HasMorePages to ask
            ' for another.
            docToPrint.Print()

        End If


    End Sub

    ''' <summary>
    ''' Builds the report as a flat list of draw commands, where the same index i in P_data, P_font,
    ''' P_brush, P_x and P_y describes one string to draw. ln is the y of the current row; it starts
    ''' at 30 and grows by 13 per row, or by 26 where a blank row separates sections. Several
    ''' entries share a row when they differ only in x, which is how the column headings and the
    ''' per-channel table are laid out.
    ''' </summary>
    Private Sub Load_P_Data()
        Dim UnderlineFont As Font = New Font("Courier New", 9, FontStyle.Underline),
            BoldFont As Font = New Font("Courier New", 9, FontStyle.Bold),
            RegularFont As Font = New Font("Courier New", 9, FontStyle.Regular)
        Dim ln As Integer = 30
        Dim i As Integer = 0, ic As Integer = 0

        ' ReDim discards earlier contents and gives indices 0 to 200; the fullest report, with the
        ' rbRalredorProt branch and chkAckReqd both taken, ends at index 52, so the slots after
        ' AryLines2Print stay unset.
        ReDim P_Data.P_data(200), P_Data.P_font(200), P_Data.P_brush(200), P_Data.P_x(200), P_Data.P_y(200)
        ' P_data is an array with the maximum number of lines

        'Print heading
        P_Data.P_data(i) = UCase(frmMain.gbSumRadioID.Text)
        P_Data.P_font(i) = BoldFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        ' Label and value are joined with Space so that every value starts at character 33, and
        ' the monospaced Courier New font lines the values up in one column. For example, "Model"
        ' has 5 characters, so 27 spaces follow it. A label longer than 32 characters would pass a
        ' negative count to Space, which throws.
        P_Data.P_data(i) = "Model" & Space(32 - Len("Model")) & Model
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = "Serial Number" & Space(32 - Len("Serial Number")) & frmMain.lblSN2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblFreqRange2.Text & Space(32 - Len(frmMain.lblFreqRange2.Text)) & frmMain.lblFreqRange.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblConnector2.Text & Space(32 - Len(frmMain.lblConnector2.Text)) & frmMain.lblConnector.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblMaxPow2.Text & Space(32 - Len(frmMain.lblMaxPow2.Text)) & frmMain.lblMaxPow.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblSupplyVolts2.Text & Space(32 - Len(frmMain.lblSupplyVolts2.Text)) & frmMain.lblSupplyVolts.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblFirmware2.Text & Space(32 - Len(frmMain.lblFirmware2.Text)) & frmMain.lblFirmware.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = "Date Printed:" & Space(32 - Len("Date Printed:")) & CStr(Today)
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ' Advancing 26 instead of 13 leaves one blank row before the Frequencies heading.
        ln += 26
        ic += 2
        i += 1

        P_Data.P_data(i) = UCase("Frequencies:")
        P_Data.P_font(i) = BoldFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10
        ln += 13
        ic += 1
        i += 1

        ' Channel, TX and RX share one row: only x differs (10, 150, 260), and ln is advanced
        ' once, after the third entry.
        P_Data.P_data(i) = "Channel"
        P_Data.P_font(i) = UnderlineFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        i += 1
        P_Data.P_data(i) = "TX"
        P_Data.P_font(i) = UnderlineFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 150

        i += 1
        P_Data.P_data(i) = "RX"
        P_Data.P_font(i) = UnderlineFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 260

        ln += 13
        ic += 1
        i += 1

        ' Channel rows pad each of the first two fields to 14 characters instead of 32, so either
        ' field longer than 14 characters makes Space throw.
        P_Data.P_data(i) = frmMain.lblFrCh1a.Text & Space(14 - Len(frmMain.lblFrCh1a.Text)) & frmMain.lblTXFreq_1.Text & Space(14 - Len(frmMain.lblTXFreq_1.Text)) & frmMain.lblRXFreq_1.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        ' From this entry on, each block writes at the current i and the next block advances ln
        ' and i before writing. After every block, i therefore points at the last filled entry
        ' rather than the next free one, which is why AryLines2Print = i at the end is an
        ' inclusive bound.
        P_Data.P_data(i) = frmMain.lblFrCh2a.Text & Space(14 - Len(frmMain.lblFrCh2a.Text)) & frmMain.lblTXFreq_2.Text & Space(14 - Len(frmMain.lblTXFreq_2.Text)) & frmMain.lblRXFreq_2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        'print heading
        ln += 26
        ic += 2
        i += 1

        P_Data.P_data(i) = UCase("Modem Settings:")
        P_Data.P_font(i) = BoldFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1
        P_Data.P_data(i) = frmMain.lblModemProtocol2.Text & Space(32 - Len(frmMain.lblModemProtocol2.Text)) & frmMain.lblModemProtocol.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ' Only the rbRalredorProt and rbNXDN_Prot branches add rows. The first branch is empty, so
        ' with rbLowLatPro or rbStrProt checked, or with none of these checked, the section ends
        ' after the protocol row.
        If frmMain.rbLowLatPro.Checked Or frmMain.rbStrProt.Checked Then

        ElseIf frmMain.rbRalredorProt.Checked Then
            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblSStationID2.Text & Space(32 - Len(frmMain.lblSStationID2.Text)) & frmMain.lblSStationID.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblDDStationID2.Text & Space(32 - Len(frmMain.lblDDStationID2.Text)) & frmMain.lblDDStationID.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblMask2.Text & Space(32 - Len(frmMain.lblMask2.Text)) & frmMain.lblMask.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ' The retry-limit and timeout rows appear only when chkAckReqd is checked; otherwise
            ' ln and i stay put and the dead-carrier row takes the next position.
            If frmMain.chkAckReqd.Checked = True Then
                ln += 13
                ic += 1
                i += 1
                P_Data.P_data(i) = frmMain.lblRP_MsgRtyLim2.Text & Space(32 - Len(frmMain.lblRP_MsgRtyLim2.Text)) & frmMain.lblRP_MsgRtyLim.Text
                P_Data.P_font(i) = RegularFont
                P_Data.P_brush(i) = Brushes.Black
                P_Data.P_y(i) = ln   ' places string on current line
                P_Data.P_x(i) = 10

                ln += 13
                ic += 1
                i += 1
                P_Data.P_data(i) = frmMain.lblRP_TimeOutTime2.Text & Space(32 - Len(frmMain.lblRP_TimeOutTime2.Text)) & frmMain.lblRP_TimeOutTime.Text
                P_Data.P_font(i) = RegularFont
                P_Data.P_brush(i) = Brushes.Black
                P_Data.P_y(i) = ln   ' places string on current line
                P_Data.P_x(i) = 10
            End If

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblRP_DeadCarBefrSymSync2.Text & Space(32 - Len(frmMain.lblRP_DeadCarBefrSymSync2.Text)) & frmMain.lblRP_DeadCarBefrSymSync.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblRP_PartPacketTimeOut2.Text & Space(32 - Len(frmMain.lblRP_PartPacketTimeOut2.Text)) & frmMain.lblRP_PartPacketTimeOut.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

        ElseIf frmMain.rbNXDN_Prot.Checked Then

            ' This branch adds four rows, against up to seven in the rbRalredorProt branch; every
            ' later y is derived from ln, so the following sections shift down by however many
            ' rows were taken.
            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblSumGenUnitID2.Text & Space(32 - Len(frmMain.lblSumGenUnitID2.Text)) & frmMain.lblSumGenUnitID.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblSumDestID2.Text & Space(32 - Len(frmMain.lblSumDestID2.Text)) & frmMain.lblSumDestID.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblSumCallType2.Text & Space(32 - Len(frmMain.lblSumCallType2.Text)) & frmMain.lblSumCallType.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

            ln += 13
            ic += 1
            i += 1

            P_Data.P_data(i) = frmMain.lblSumDataTXDelay2.Text & Space(32 - Len(frmMain.lblSumDataTXDelay2.Text)) & frmMain.lblSumDataTXDelay.Text
            P_Data.P_font(i) = RegularFont
            P_Data.P_brush(i) = Brushes.Black
            P_Data.P_y(i) = ln   ' places string on current line
            P_Data.P_x(i) = 10

        End If

        'print heading
        ln += 26
        ic += 2
        i += 1

        ' This heading's y depends on the branch taken: 238 + 26 = 264 with no extra rows, 316
        ' after the four rbNXDN_Prot rows, and 355 after all seven rows of the rbRalredorProt
        ' branch.
        P_Data.P_data(i) = UCase(frmMain.gbSumGenSet.Text)
        P_Data.P_font(i) = BoldFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblFloCntl2.Text & Space(32 - Len(frmMain.lblFloCntl2.Text)) & frmMain.lblFloCntl.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblUart2.Text & Space(32 - Len(frmMain.lblUart2.Text)) & frmMain.lblUart.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.BCLO_2.Text & Space(32 - Len(frmMain.BCLO_2.Text)) & frmMain.BCLO_.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblTXTimer2.Text & Space(32 - Len(frmMain.lblTXTimer2.Text)) & frmMain.lblTXTimer.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblRNET2.Text & Space(32 - Len(frmMain.lblRNET2.Text)) & frmMain.lblRNET.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblPTT_Pol2.Text & Space(32 - Len(frmMain.lblPTT_Pol2.Text)) & frmMain.lblPTT_Pol.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblGreenLed2.Text & Space(32 - Len(frmMain.lblGreenLed2.Text)) & frmMain.lblGreenLed.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblRedLed2.Text & Space(32 - Len(frmMain.lblRedLed2.Text)) & frmMain.lblRedLed.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        'print heading
        ln += 26
        ic += 2
        i += 1

        P_Data.P_data(i) = UCase(frmMain.gbAlignment.Text)
        P_Data.P_font(i) = BoldFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        ' In this section the label comes from the control ending in 3 and the value from the one
        ' ending in 2, a different pairing from the sections above.
        P_Data.P_data(i) = frmMain.lblTXFreq3.Text & Space(32 - Len(frmMain.lblTXFreq3.Text)) & frmMain.lblTXFreq2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblRXFreq3.Text & Space(32 - Len(frmMain.lblRXFreq3.Text)) & frmMain.lblRXFreq2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblData_RX_Gain3.Text & Space(32 - Len(frmMain.lblData_RX_Gain3.Text)) & frmMain.lblData_RX_Gain2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10


        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblData_RX_Offset3.Text & Space(32 - Len(frmMain.lblData_RX_Offset3.Text)) & frmMain.lblData_RX_Offset2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        'Print PerChVal
        ln += 26
        ic += 2
        i += 1

        ' Unlike the other section headings, this one is not passed through UCase, so it prints in
        ' the group box's own case.
        P_Data.P_data(i) = frmMain.gbSumPerChVal.Text & " "
        P_Data.P_font(i) = BoldFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        ln += 13
        ic += 1
        i += 1

        ' Column headings sit at x 120 and 240, while the value cells below sit at 145 and 265, so
        ' each value starts 25 units to the right of its heading.
        P_Data.P_data(i) = frmMain.lblSumPerChVal1.Text
        P_Data.P_font(i) = UnderlineFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 120

        i += 1
        P_Data.P_data(i) = frmMain.lblSumPerChVal2.Text
        P_Data.P_font(i) = UnderlineFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 240

        'print values
        ln += 13
        ic += 1
        i += 1

        ' Each of the four table rows is three entries at x 10, 145 and 265 sharing one ln; ln
        ' advances only when the next row starts.
        P_Data.P_data(i) = frmMain.lblDevCh.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        i += 1
        P_Data.P_data(i) = frmMain.lblDevCh1.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 145

        i += 1
        P_Data.P_data(i) = frmMain.lblDevCh2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 265

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblMODBALCh.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        i += 1
        P_Data.P_data(i) = frmMain.lblMODBALCh1.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 145

        i += 1
        P_Data.P_data(i) = frmMain.lblMODBALCh2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 265

        ln += 13
        ic += 1
        i += 1

        P_Data.P_data(i) = frmMain.lblPWRLCh0.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        i += 1
        P_Data.P_data(i) = frmMain.lblPWRLCh1.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 145

        i += 1
        P_Data.P_data(i) = frmMain.lblPWRLCh2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 265

        ln += 13
        ic += 1
        i += 1


        P_Data.P_data(i) = frmMain.lblPWRHCh.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 10

        i += 1
        P_Data.P_data(i) = frmMain.lblPWRHCh1.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 145

        i += 1
        P_Data.P_data(i) = frmMain.lblPWRHCh2.Text
        P_Data.P_font(i) = RegularFont
        P_Data.P_brush(i) = Brushes.Black
        P_Data.P_y(i) = ln   ' places string on current line
        P_Data.P_x(i) = 265

        ' i is the last entry written, so this is inclusive: 45 when no protocol branch adds rows,
        ' and 52 when every optional row is present.
        AryLines2Print = i

    End Sub

    ''' <summary>
    ''' Runs once per page. lineIx and yPos2 are Static, so the entry reached on one page is where
    ''' the next page resumes. Once yPos2 exceeds rpp, the break has already happened and every
    ''' later entry is drawn by the first branch.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles docToPrint.PrintPage
        Static lineIx As Integer = 0, yPos2 As Integer = 0

        While lineIx <= AryLines2Print

            ' Entries past the break are moved up by rpp and down by 30 so the first lands near
            ' the top; for example, with rpp 1080 an entry stored at y 1095 is drawn at 1095 -
            ' 1080 + 30 = 45. This branch never sets HasMorePages, so every remaining entry goes
            ' on this page and the job ends after it.
            If yPos2 > rpp Then
                e.Graphics.DrawString(P_Data.P_data(lineIx), P_Data.P_font(lineIx), P_Data.P_brush(lineIx), P_Data.P_x(lineIx), P_Data.P_y(lineIx) - rpp + 30)   'msg(n) goes to printer
                yPos2 = P_Data.P_y(lineIx)
            Else
                e.Graphics.DrawString(P_Data.P_data(lineIx), P_Data.P_font(lineIx), P_Data.P_brush(lineIx), P_Data.P_x(lineIx), P_Data.P_y(lineIx))   'msg(n) goes to printer
                ' Looks ahead at the next entry's y to decide whether this page stops after the
                ' current entry. For the last entry, this reads the slot after AryLines2Print,
                ' which Load_P_Data leaves unset but which lies within the 0 to 200 range.
                yPos2 = P_Data.P_y(lineIx + 1)

                If yPos2 > rpp Then
                    ' lineIx is advanced before leaving, so the next PrintPage call starts with
                    ' the entry that did not fit; yPos2, now above rpp, sends that entry through
                    ' the shifted branch.
                    e.HasMorePages = True
                    lineIx += 1
                    Exit Sub
                Else
                    ' Cleared for each entry that fits, so a page that ends because the loop runs
                    ' out of entries asks for no further pages.
                    e.HasMorePages = False
                End If
            End If
            lineIx += 1

        End While
        ' Only reached when every entry has been drawn. Resetting lineIx and yPos2 lets the next
        ' print job start again from the first entry, unshifted.
        lineIx = 0 : yPos2 = 0
    End Sub

End Module
