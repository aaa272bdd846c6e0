Option Explicit On
Option Strict On

Imports System.Drawing.Printing

Module NewPrint

    Private WithEvents PrintDocument1 As New PrintDocument
    Public PageSetupDialog1 As New PageSetupDialog
    Public PrintPreviewDialog1 As New PrintPreviewDialog
    Public PrintDialog1 As New PrintDialog


    Public PBox As New RichTextBox 'Print Buffer Box

    Public DTMFANI As String
    Public DigitalFreq As Boolean = False
    Public CHtextwidth As Integer

    Const SEC As String = " SEC."
    Const MILSEC As String = " mSEC."
    Const HRS As String = " HRS."

    ''' <summary>
    ''' Offset into PBox.Text of the characters already printed. It carries over between PrintPage
    ''' calls and goes back to 0 after the last page.
    ''' </summary>
    Private LastCharPrinted As Integer

    Sub Page_Setup(ByVal sender As Object, ByVal e As EventArgs)

        With PageSetupDialog1
            .Document = PrintDocument1
            .PageSettings = PrintDocument1.DefaultPageSettings
        End With

        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            ' Settings are copied back only on OK. Cancel leaves the page settings as they were.
            PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
        End If

    End Sub

    Sub Print_Preview(ByVal sender As Object, ByVal e As EventArgs)
        Load_PBox()

        'The Print Preview dialog is too small to show an entire page, which results in separate parts of the print document being displayed in several spots because it isn't zoomed out far enough.
        'This is a good way to make it just show the page at zoom level 100% (100% being the percentage value of '1' we used below) once it comes up. Making the dialog as large as possible allows all or almost all of the page to be seen at zoom level 100%.

        'NOTE: This will only be an issue if we use a dialog form for print preview. If the dialog form issue can be figured out then this section of code, which will make the print preview dialog form larger than the user's screen, can be removed.

        'Create the print preview dialog with a width and height before showing the dialog below.
        Try
            PrintPreviewDialog1.Document = PrintDocument1
            ' Larger than the default size, so a page at zoom 1 (100%) fits in the window.
            PrintPreviewDialog1.Height = 900
            PrintPreviewDialog1.Width = 1100
            PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            Dim TMsg As String = "An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work."
            MsgBox(TMsg, vbOKOnly, frmMain.Text)
        End Try

    End Sub

    Sub mfile_Print(ByVal sender As Object, ByVal e As EventArgs)
        Load_PBox()
        PrintDialog1.Document = PrintDocument1
        ' Prints only when the user confirms. Cancel leaves the text in PBox unprinted.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' Mono's print dialog wraps the controller the document holds, which after a preview is
            ' the preview's, and its preview keeps a wrapped controller: a plain one prints to paper.
            PrintDocument1.PrintController = New StandardPrintController
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub Load_PBox()
        Dim Hght, Wdth, LeftMargin, TopMargin As Integer
        Dim str As String

        With PrintDocument1.DefaultPageSettings
            Hght = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            Wdth = .PaperSize.Width - .Margins.Left - .Margins.Right
            LeftMargin = .Margins.Left
            TopMargin = .Margins.Top
        End With

        ' Text width in characters, taken from the printable width. For example, 850 wide with
        ' margins of 100 each gives 650, and CInt(650 / 7) = 93.
        CHtextwidth = CInt(Wdth / 7)

        ' Cleared first because both preview and print call this. Each report is rebuilt from what
        ' the main screen shows now.
        PBox.Text = ""

        '*******************************************************************************************************************
        With PBox
            '************************* Sending to the PBOX: Model name, date, time, and PID/Firmware #. ********************* 
            str = "RALREDOR RADIO MODEL: " & Model & Space(CHtextwidth - Len("RALREDOR RADIO MODEL: " & Model & Today() & "   " & TimeOfDay)) & Today() & "   " & TimeOfDay
            .AppendText(str)
            .AppendText(vbCrLf & vbCrLf)

            ' Each caption is padded to 32 characters, so the value starts in column 33. A caption
            ' must be no longer than 32 characters for Space to accept the count.
            str = frmMain.lblSN3.Text & Space(32 - Len(frmMain.lblSN3.Text)) & frmMain.lblSN2.Text
            .AppendText(str)
            .AppendText(vbCrLf)
            str = frmMain.lblFreqRange2.Text & Space(32 - Len(frmMain.lblFreqRange2.Text)) & frmMain.lblFreqRange.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblConnector2.Text & Space(32 - Len(frmMain.lblConnector2.Text)) & frmMain.lblConnector.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblMaxPow2.Text & Space(32 - Len(frmMain.lblMaxPow2.Text)) & frmMain.lblMaxPow.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblSupplyVolts2.Text & Space(32 - Len(frmMain.lblSupplyVolts2.Text)) & frmMain.lblSupplyVolts.Text
            .AppendText(str & vbCrLf)
            .AppendText(frmMain.lblFirmware2.Text & Space(32 - Len(frmMain.lblFirmware2.Text)) & frmMain.lblFirmware.Text & vbCrLf)

            '************************************* FREQUENCIES: ***********************************************************
            .AppendText(vbCrLf & vbCrLf)
            str = UCase("Frequencies:")
            .AppendText(str & vbCrLf)
            ' The channel name is padded to 14 characters with TX after it, and RX starts in
            ' column 33.
            str = "Channel" & Space(14 - Len("Channel")) & "   TX"
            str = str & Space(32 - Len(str)) & "   RX"
            .AppendText(str & vbCrLf)
            str = frmMain.lblFrCh1a.Text & Space(14 - Len(frmMain.lblFrCh1a.Text)) & frmMain.lblTXFreq_1.Text
            str = str & Space(32 - Len(str)) & frmMain.lblRXFreq_1.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblFrCh2a.Text & Space(14 - Len(frmMain.lblFrCh2a.Text)) & frmMain.lblTXFreq_2.Text
            str = str & Space(32 - Len(str)) & frmMain.lblRXFreq_2.Text
            .AppendText(str & vbCrLf)

            'Digital Protocol display options:

            '*************************************** Modem Settings: *******************************************************
            .AppendText(vbCrLf & vbCrLf)
            str = UCase("Modem Settings:")
            .AppendText(str & vbCrLf)
            str = frmMain.lblModemProtocol2.Text & Space(32 - Len(frmMain.lblModemProtocol2.Text)) & frmMain.lblModemProtocol.Text
            .AppendText(str & vbCrLf)
            ' Low latency and Str protocols add nothing beyond the protocol line. Only NXDN adds
            ' its eight summary lines.
            If (frmMain.rbLowLatPro.Checked = True) Or (frmMain.rbStrProt.Checked = True) Then
            ElseIf (frmMain.rbRalredorProt.Checked = True) Then
                'Nothing is displayed for Ralredor Protocol because the values for each part of the display is the same for both channels.
            ElseIf (frmMain.rbNXDN_Prot.Checked = True) Then
                'NOTES: Display order being changed as needed until NXDN is finished.
                str = frmMain.lblSumGenUnitID2.Text & Space(32 - Len(frmMain.lblSumGenUnitID2.Text)) & frmMain.lblSumGenUnitID.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumRX_RAN2.Text & Space(32 - Len(frmMain.lblSumRX_RAN2.Text)) & frmMain.lblSumRX_RAN.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumSQ_Type2.Text & Space(32 - Len(frmMain.lblSumSQ_Type2.Text)) & frmMain.lblSumSQ_Type.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumTX_RAN2.Text & Space(32 - Len(frmMain.lblSumTX_RAN2.Text)) & frmMain.lblSumTX_RAN.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumDestID2.Text & Space(32 - Len(frmMain.lblSumDestID2.Text)) & frmMain.lblSumDestID.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumCallType2.Text & Space(32 - Len(frmMain.lblSumCallType2.Text)) & frmMain.lblSumCallType.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumDataTXDelay2.Text & Space(32 - Len(frmMain.lblSumDataTXDelay2.Text)) & frmMain.lblSumDataTXDelay.Text
                .AppendText(str & vbCrLf)
                str = frmMain.lblSumPreambleLength2.Text & Space(32 - Len(frmMain.lblSumPreambleLength2.Text)) & frmMain.lblSumPreambleLength.Text
                .AppendText(str & vbCrLf)

            End If

            '***************************************Alignment*************************************************************
            .AppendText(vbCrLf & vbCrLf)
            str = UCase(frmMain.gbAlignment.Text)
            .AppendText(str & vbCrLf)
            str = frmMain.lblTXFreq3.Text & Space(32 - Len(frmMain.lblTXFreq3.Text)) & frmMain.lblTXFreq2.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblRXFreq3.Text & Space(32 - Len(frmMain.lblRXFreq3.Text)) & frmMain.lblRXFreq2.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblData_RX_Gain3.Text & Space(32 - Len(frmMain.lblData_RX_Gain3.Text)) & frmMain.lblData_RX_Gain2.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblData_RX_Offset3.Text & Space(32 - Len(frmMain.lblData_RX_Offset3.Text)) & frmMain.lblData_RX_Offset2.Text
            .AppendText(str & vbCrLf)

            '****************************************** Summary: Per Channel Values *********************************************
            .AppendText(vbCrLf & vbCrLf)
            str = UCase(frmMain.gbSumPerChVal.Text)
            .AppendText(str & vbCrLf)
            ' The header row places the channel 1 heading after 18 spaces and the channel 2
            ' heading in column 33.
            str = (Space(14) + "    " & frmMain.lblSumPerChVal1.Text)
            str = str & Space(32 - Len(str)) & frmMain.lblSumPerChVal2.Text
            .AppendText(str & vbCrLf)

            ' The caption is padded to 22 characters (25 - 3), so channel 1 starts in column 23
            ' and channel 2 in column 37. The caption must be no longer than 22 characters.
            str = frmMain.lblDevCh.Text & Space(25 - Len(frmMain.lblDevCh.Text) - 3) & frmMain.lblDevCh1.Text
            str = str & Space(36 - Len(str)) & frmMain.lblDevCh2.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblMODBALCh.Text & Space(25 - Len(frmMain.lblMODBALCh.Text) - 3) & frmMain.lblMODBALCh1.Text
            str = str & Space(36 - Len(str)) & frmMain.lblMODBALCh2.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblPWRLCh0.Text & Space(25 - Len(frmMain.lblPWRLCh0.Text) - 3) & frmMain.lblPWRLCh1.Text
            str = str & Space(36 - Len(str)) & frmMain.lblPWRLCh2.Text
            .AppendText(str & vbCrLf)
            str = frmMain.lblPWRHCh.Text & Space(25 - Len(frmMain.lblPWRHCh.Text) - 3) & frmMain.lblPWRHCh1.Text
            str = str & Space(36 - Len(str)) & frmMain.lblPWRHCh2.Text
            .AppendText(str & vbCrLf)

        End With
        '*******************************************************************************************************************

    End Sub

    Private Sub DigitalDecodeOpt()
        Dim ch As String = ""


        With PBox
        End With

    End Sub

    Private Sub AnalogDecodeOpt()
        Dim ch As String = ""
        With PBox
        End With

    End Sub


    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Courier New is fixed-width, so the space padding built in Load_PBox lines up as columns
        ' on paper. A proportional font would break that alignment.
        Dim printFont As New Font("Courier New", 8)
        Dim lineheight As Integer
        Dim charsOnPage As Integer
        Dim linesFilled As Integer
        Dim Hght, Wdth, LeftMargin, TopMargin As Integer
        Dim z As Integer
        Dim drawrect As RectangleF
        Dim drawformat As StringFormat

        With PrintDocument1.DefaultPageSettings

            'get default page size
            Hght = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            Wdth = .PaperSize.Width - .Margins.Left - .Margins.Right
            LeftMargin = .Margins.Left
            TopMargin = .Margins.Top

        End With

        'if landscape, swap width and height
        If PrintDocument1.DefaultPageSettings.Landscape Then
            z = Hght
            Hght = Wdth
            Wdth = z

        End If

        'calculate how many lines per page
        lineheight = CInt(Hght / printFont.Height)

        'create a rectangle to print the text in,
        'start just under the top margin
        drawrect = New RectangleF(LeftMargin, TopMargin, Wdth, Hght)

        'create a stringformat object for drawing the text
        drawformat = New StringFormat(StringFormatFlags.LineLimit)

        'MeasureString calculates how many characters can fit in the drawrect
        e.Graphics.MeasureString(Mid(PBox.Text, LastCharPrinted + 1), printFont, New SizeF(Wdth, Hght), drawformat, charsOnPage, linesFilled)

        ' Mid is 1-based, so LastCharPrinted + 1 resumes at the first unprinted character. When LastCharPrinted is 0 the whole
        ' text is drawn.
        e.Graphics.DrawString(Mid(PBox.Text, LastCharPrinted + 1), printFont, Brushes.Black, drawrect, drawformat)
        printFont.Dispose() : drawformat.Dispose()

        'increment the Last Character Printed variable by the number of characters printed on this page
        LastCharPrinted += charsOnPage

        If LastCharPrinted < PBox.Text.Length Then
            ' True makes PrintDocument raise PrintPage again for the next page.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Reset so the next preview or print starts from the top of the text.
            LastCharPrinted = 0
        End If
    End Sub

    Private Sub PrintAnalogFreq(ByRef data As Structures.t_ConvChnl)
        With PBox
        End With

    End Sub

    Private Sub PrintChannel(ByRef data As Structures.t_ConvChnl)
        With PBox
        End With

    End Sub

    Private Function PrintChnl(ByRef Chan As Int16, ByRef ChanStruct As Object) As Structures.t_ConvChnl
        Dim tmp As Structures.t_ConvChnl
        Return tmp
    End Function

    Public Function BoolYesNo(ByRef var As Boolean) As String
        ' IIf returns Object, so the result is converted back to String for Option Strict.
        Return CType(IIf(var, "YES", "NO"), String)
    End Function

End Module
