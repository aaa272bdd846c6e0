' Fills the main form's channel, power and option controls from decoded radio data and global
' setting flags. Load_Frequency_Data turns the ASCII digit codes in RadioData.ChanStruct into
' display frequencies and stores the raw digit strings in FreqCh. LoadHiPowerTable and UpdateRNET
' read FreqCh to decide whether a channel is programmed, so Load_Frequency_Data should run before
' them. Both public loaders end with UpdateRNET, whose enable and disable rules, driven by
' RNET_Enabled, override any Enabled values set earlier. LoadSettings separately mirrors each flag
' into a radio button and copies that button's caption into a summary label.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the high-power value for each of the two channels, but only for channels whose TX
    ''' frequency string in FreqCh(i, 0) is set. Unprogrammed channels show 0 and their edit box is
    ''' disabled.
    ''' </summary>
    Public Sub LoadHiPowerTable()

        If FreqCh(0, 0) Then
            Dim Dec_Val As String
            ' The two PWRH bytes are each formatted as two hex digits and joined with index 1
            ' first. hex2num decodes the joined string, and the result is divided by 100 for
            ' display, so a decoded 250 shows as 2.5.
            Dec_Val = hex2num(formattedHex(currAlignmentData.PWRH(0, 1), 2) & formattedHex(currAlignmentData.PWRH(0, 0), 2))
            lblPWRHCh1.Text = Dec_Val / 100.0#
            rtbPWRHCh1.Text = Dec_Val / 100.0#
            rtbPWRHCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbPWRHCh1.Enabled = True
        Else
            ' An unprogrammed channel shows 0 in both the label and the edit box, and editing is
            ' turned off.
            lblPWRHCh1.Text = 0
            rtbPWRHCh1.Text = 0
            rtbPWRHCh1.SelectionAlignment = HorizontalAlignment.Center
            rtbPWRHCh1.Enabled = False
        End If
        If FreqCh(1, 0) Then
            Dim Dec_Val As String
            Dec_Val = hex2num(formattedHex(currAlignmentData.PWRH(1, 1), 2) & formattedHex(currAlignmentData.PWRH(1, 0), 2))
            lblPWRHCh2.Text = Dec_Val / 100.0#
            rtbPWRHCh2.Text = Dec_Val / 100.0#
            rtbPWRHCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbPWRHCh2.Enabled = True
        Else
            lblPWRHCh2.Text = 0
            rtbPWRHCh2.Text = 0
            rtbPWRHCh2.SelectionAlignment = HorizontalAlignment.Center
            rtbPWRHCh2.Enabled = False
        End If
        ' Called last so the RNET enable rules win over the Enabled values just set above.
        UpdateRNET()

    End Sub
    ''' <summary>
    ''' Decodes the TX and RX frequencies of channels 1 and 2, then rebuilds the channel selector.
    ''' Its items come in a fixed order: the two channels, the hardware-controlled entry, then the
    ''' lower and upper edge alignment frequencies.
    ''' </summary>
    Public Sub Load_Frequency_Data()

        ' With Resume Next, a failing statement is skipped and the method carries on with the
        ' following one.
        On Error Resume Next
        Dim RADFRQL As String
        Dim FreqStructLow As Long
        Dim TXFreq As String
        Dim RXFreq As String
        Dim CalcFreqVal As Long
        Dim Denom6 As Long
        Dim Denom5 As Long
        Dim Numer6 As Long
        Dim Numer5 As Long
        Dim TempFreq As String
        Dim cmbChanString As String

        If VHFmodel Then
            ' Both model branches use the same mask: three integer digits and six decimal places.
            cmbChanString = "###.000000"
        Else
            cmbChanString = "###.000000"
        End If

        With cmbSelectChan
            ' Clearing first keeps repeated calls from adding duplicate entries.
            .Items.Clear()
        End With

        For i = 0 To 1

            ' The values are ASCII codes, and 48 is the character "0". When the first three digits
            ' are all "0", the channel counts as unprogrammed and shows dashes. FreqCh(i, 0) is
            ' then left as it was.
            If (RadioData.ChanStruct(i, 0) = 48 And RadioData.ChanStruct(i, 1) = 48 And RadioData.ChanStruct(i, 2) = 48) Then
                TXFreq = "---.------"
            Else
                ' Nine ASCII codes make the digit string. A decimal point goes after the third
                ' digit, so "136012500" becomes 136.0125 and is then formatted as "136.012500".
                TempFreq = Chr(RadioData.ChanStruct(i, 0)) & Chr(RadioData.ChanStruct(i, 1)) & Chr(RadioData.ChanStruct(i, 2)) & Chr(RadioData.ChanStruct(i, 3)) & Chr(RadioData.ChanStruct(i, 4)) & Chr(RadioData.ChanStruct(i, 5)) & Chr(RadioData.ChanStruct(i, 6)) & Chr(RadioData.ChanStruct(i, 7)) & Chr(RadioData.ChanStruct(i, 8))
                FreqCh(i, 0) = TempFreq
                TXFreq = Format(Val(Mid$(TempFreq, 1, 3) & "." & Mid$(TempFreq, 4)), cmbChanString)
            End If

            ' RX digits live at indices 9 to 17 and use the same all-"0" test as TX. FreqCh(i, 1)
            ' is written only when the channel is programmed.
            If (RadioData.ChanStruct(i, 9) = 48 And RadioData.ChanStruct(i, 10) = 48 And RadioData.ChanStruct(i, 11) = 48) Then
                RXFreq = "---.------"
            Else
                TempFreq = Chr(RadioData.ChanStruct(i, 9)) & Chr(RadioData.ChanStruct(i, 10)) & Chr(RadioData.ChanStruct(i, 11)) & Chr(RadioData.ChanStruct(i, 12)) & Chr(RadioData.ChanStruct(i, 13)) & Chr(RadioData.ChanStruct(i, 14)) & Chr(RadioData.ChanStruct(i, 15)) & Chr(RadioData.ChanStruct(i, 16)) & Chr(RadioData.ChanStruct(i, 17))
                FreqCh(i, 1) = TempFreq
                RXFreq = Format(Val(Mid$(TempFreq, 1, 3) & "." & Mid$(TempFreq, 4)), cmbChanString)
            End If
            Select Case i

                Case 0
                    rtbTXFreq_1.Text = TXFreq
                    rtbRXFreq_1.Text = RXFreq
                    rtbTXFreq_1.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_1.SelectionAlignment = HorizontalAlignment.Center
                    lblTXFreq_1.Text = TXFreq
                    lblRXFreq_1.Text = RXFreq

                Case 1
                    rtbTXFreq_2.Text = TXFreq
                    rtbRXFreq_2.Text = RXFreq
                    rtbTXFreq_2.SelectionAlignment = HorizontalAlignment.Center
                    rtbRXFreq_2.SelectionAlignment = HorizontalAlignment.Center
                    lblTXFreq_2.Text = TXFreq
                    lblRXFreq_2.Text = RXFreq
            End Select
            With cmbSelectChan
                ' Channel numbers are shown from 1, while the loop index starts at 0.
                .Items.Add("Channel " & i + 1 & "    TX:   " & TXFreq & " MHz,    RX:  " & RXFreq & " MHz")
            End With
        Next

        Dim AlignFreqNum As Double

        With cmbSelectChan
            ' Added before the edge entries so it can be chosen as the default text at the end of
            ' the method.
            .Items.Add("Channel Controlled by Hardware")
        End With

        'load lower edge alignment frequency under select channel menu
        RADFRQL = RadioData.ReadOnlys.RADFRQL
        ' The MHz value is scaled to units of 10 Hz, and 75 is added (0.75 kHz). The remainders
        ' below then show whether the frequency sits closer to a 6.25 kHz or a 5 kHz raster.
        ' Example: 136.0125 gives 13,601,325, which leaves 75 over a 625 step and 325 over a 500
        ' step.
        FreqStructLow = (Val(RADFRQL) * 1000 * 100) + (0.75 * 100)
        Denom6 = FreqStructLow \ 625
        Denom5 = FreqStructLow \ 500
        Numer6 = FreqStructLow - (Denom6 * 625)
        Numer5 = FreqStructLow - (Denom5 * 500)

        ' The step with the smaller remainder wins. Equal remainders fall to 5 kHz. For 136.0125,
        ' 75 < 325 picks 6.25 kHz, giving 136012.5 / 6.25 = 21762 steps, and 21762 × 6.25 / 1000 =
        ' 136.0125 MHz. For 450 both remainders are 75, so the 5 kHz step gives 450.00000.
        If Numer6 < Numer5 Then
            ' The frequency is converted to kHz and rounded to a whole number of steps.
            ' Multiplying back gives MHz snapped to that raster.
            CalcFreqVal = Val(RADFRQL) * 1000 / 6.25
            CalcFreqVal = Math.Round(CalcFreqVal, 0)
            AlignFreqNum = CalcFreqVal * 6.25 / 1000
        Else
            CalcFreqVal = Val(RADFRQL) * 1000 / 5
            CalcFreqVal = Math.Round(CalcFreqVal, 0)
            AlignFreqNum = CalcFreqVal * 5 / 1000
        End If

        With cmbSelectChan
            .Items.Add("Lower Edge Alignment Frequency " & Format(AlignFreqNum, "###.00000") & " MHz")
        End With

        'load upper edge alignment frequency under select channel menu
        RADFRQL = RadioData.ReadOnlys.RADFRQH
        FreqStructLow = (Val(RADFRQL) * 1000 * 100) + (0.75 * 100)
        Denom6 = FreqStructLow \ 625
        Denom5 = FreqStructLow \ 500
        Numer6 = FreqStructLow - (Denom6 * 625)
        Numer5 = FreqStructLow - (Denom5 * 500)

        If Numer6 < Numer5 Then
            CalcFreqVal = Val(RADFRQL) * 1000 / 6.25
            CalcFreqVal = Math.Round(CalcFreqVal, 0)
            AlignFreqNum = CalcFreqVal * 6.25 / 1000
        Else
            CalcFreqVal = Val(RADFRQL) * 1000 / 5
            CalcFreqVal = Math.Round(CalcFreqVal, 0)
            AlignFreqNum = CalcFreqVal * 5 / 1000
        End If

        With cmbSelectChan
            .Items.Add("Upper Edge Alignment Frequency " & Format(AlignFreqNum, "###.00000") & " MHz")
        End With

        ' The limits are divided by one million to display MHz.
        lblFreqRange.Text = CStr(RadioData.ReadOnlys.FREQLOWLIM / 1000000) & " - " & CStr(RadioData.ReadOnlys.FREQHILIM / 1000000) & " MHz"
        ' Appends to the shared tooltip text, which this method does not reset before appending.
        FreqToolTipText += lblFreqRange.Text
        ToolTip1.SetToolTip(rtbTXFreq_1, FreqToolTipText)
        ToolTip1.SetToolTip(rtbRXFreq_1, FreqToolTipText)
        ToolTip1.SetToolTip(rtbTXFreq_2, FreqToolTipText)
        ToolTip1.SetToolTip(rtbRXFreq_2, FreqToolTipText)
        ' The hardware-controlled entry is the default selection.
        cmbSelectChan.Text = "Channel Controlled by Hardware"

        UpdateRNET()

        Exit Sub

        MsgBox("Error Loading form data for Input " & Str(ChanIndex) & ".", MsgBoxStyle.OkOnly, "Form System Error")

    End Sub

    ''' <summary>
    ''' Sets which channel and power controls are enabled. In RNET mode both channels are usable and
    ''' the low-power controls are disabled. Otherwise the low-power controls and channel 1 are
    ''' enabled, and every channel 2 control is disabled. In both modes, a channel whose FreqCh(i,
    ''' 0) equals 0 loses its deviation, modulation balance and power controls, but its frequency
    ''' boxes stay enabled.
    ''' </summary>
    Private Sub UpdateRNET()

        If RNET_Enabled Then
            lblPWRLCh.Enabled = False
            gbCOMNLOPWR.Enabled = False
            lblPWRLCh0.Enabled = False
            rtbTXFreq_1.Enabled = True
            rtbRXFreq_1.Enabled = True
            lblTXFreq_1.Enabled = True
            lblRXFreq_1.Enabled = True
            lblFrCh1a.Enabled = True
            lblPerChVal1.Enabled = True
            lblSumPerChVal1.Enabled = True
            rtbDevCh1.Enabled = True
            lblDevCh1.Enabled = True
            rtbMODBALCh1.Enabled = True
            lblMODBALCh1.Enabled = True
            rtbPWRLCh1.Enabled = False
            lblPWRLCh1.Enabled = False
            rtbPWRHCh1.Enabled = True
            lblPWRHCh1.Enabled = True
            ' This check comes after the blanket enables above, so an unprogrammed channel 1 ends
            ' up disabled.
            If FreqCh(0, 0) = 0 Then
                lblPerChVal1.Enabled = False
                lblSumPerChVal1.Enabled = False
                rtbDevCh1.Enabled = False
                lblDevCh1.Enabled = False
                rtbMODBALCh1.Enabled = False
                lblMODBALCh1.Enabled = False
                rtbPWRHCh1.Enabled = False
                lblPWRHCh1.Enabled = False
                rtbPWRLCh1.Enabled = False
                lblPWRLCh1.Enabled = False
            End If
            rtbTXFreq_2.Enabled = True
            rtbRXFreq_2.Enabled = True
            lblTXFreq_2.Enabled = True
            lblRXFreq_2.Enabled = True
            lblFrCh2a.Enabled = True
            lblPerChVal2.Enabled = True
            lblSumPerChVal2.Enabled = True
            rtbDevCh2.Enabled = True
            lblDevCh2.Enabled = True
            rtbMODBALCh2.Enabled = True
            lblMODBALCh2.Enabled = True
            rtbPWRLCh2.Enabled = False
            lblPWRLCh2.Enabled = False
            rtbPWRHCh2.Enabled = True
            lblPWRHCh2.Enabled = True
            If FreqCh(1, 0) = 0 Then
                lblPerChVal2.Enabled = False
                lblSumPerChVal2.Enabled = False
                rtbDevCh2.Enabled = False
                lblDevCh2.Enabled = False
                rtbMODBALCh2.Enabled = False
                lblMODBALCh2.Enabled = False
                rtbPWRHCh2.Enabled = False
                lblPWRHCh2.Enabled = False
                rtbPWRLCh2.Enabled = False
                lblPWRLCh2.Enabled = False
            End If
        Else
            lblPWRLCh.Enabled = True
            gbCOMNLOPWR.Enabled = True
            lblPWRLCh0.Enabled = True
            rtbTXFreq_1.Enabled = True
            rtbRXFreq_1.Enabled = True
            lblTXFreq_1.Enabled = True
            lblRXFreq_1.Enabled = True
            lblFrCh1a.Enabled = True
            lblPerChVal1.Enabled = True
            lblSumPerChVal1.Enabled = True
            rtbDevCh1.Enabled = True
            lblDevCh1.Enabled = True
            rtbMODBALCh1.Enabled = True
            lblMODBALCh1.Enabled = True
            rtbPWRLCh1.Enabled = True
            lblPWRLCh1.Enabled = True
            rtbPWRHCh1.Enabled = True
            lblPWRHCh1.Enabled = True
            ' Same override as in the RNET branch, now also covering the low-power controls that
            ' this mode enables.
            If FreqCh(0, 0) = 0 Then
                lblPerChVal1.Enabled = False
                lblSumPerChVal1.Enabled = False
                rtbDevCh1.Enabled = False
                lblDevCh1.Enabled = False
                rtbMODBALCh1.Enabled = False
                lblMODBALCh1.Enabled = False
                rtbPWRLCh1.Enabled = False
                lblPWRLCh1.Enabled = False
                rtbPWRHCh1.Enabled = False
                lblPWRHCh1.Enabled = False
            End If
            ' In this mode channel 2 is disabled no matter what its frequency data holds.
            rtbTXFreq_2.Enabled = False
            rtbRXFreq_2.Enabled = False
            lblTXFreq_2.Enabled = False
            lblRXFreq_2.Enabled = False
            lblFrCh2a.Enabled = False
            lblPerChVal2.Enabled = False
            lblSumPerChVal2.Enabled = False
            rtbDevCh2.Enabled = False
            lblDevCh2.Enabled = False
            rtbMODBALCh2.Enabled = False
            lblMODBALCh2.Enabled = False
            rtbPWRLCh2.Enabled = False
            lblPWRLCh2.Enabled = False
            rtbPWRLCh2.Enabled = False
            lblPWRHCh2.Enabled = False
            lblPerChVal2.Enabled = False
            lblSumPerChVal2.Enabled = False
            rtbDevCh2.Enabled = False
            lblDevCh2.Enabled = False
            rtbMODBALCh2.Enabled = False
            lblMODBALCh2.Enabled = False
            rtbPWRLCh2.Enabled = False
            lblPWRLCh2.Enabled = False
            rtbPWRHCh2.Enabled = False
            lblPWRHCh2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the global option flags and modem preferences into their radio buttons. Each summary
    ''' label gets the caption of the button that was checked.
    ''' </summary>
    Public Sub LoadSettings()

        If RNET_Enabled Then
            rbRNET.Checked = True
            lblRNET.Text = rbRNET.Text
        Else
            rbHiLoPwr.Checked = True
            lblRNET.Text = rbHiLoPwr.Text
        End If
        ' A True RXDef_En selects the flat RX option. Likewise, a True TX_PreEmph_En selects flat
        ' TX, and a True PTT_Pol selects the low polarity.
        If RXDef_En Then
            rbRXFlat.Checked = True
            lblRXDeEmph.Text = rbRXFlat.Text
        Else
            rbRXDE.Checked = True
            lblRXDeEmph.Text = rbRXDE.Text
        End If
        If TX_PreEmph_En Then
            rbTXFlat.Checked = True
            lblTXPreEmph.Text = rbTXFlat.Text
        Else
            rbTXPre.Checked = True
            lblTXPreEmph.Text = rbTXPre.Text
        End If
        If RX_SQ_En Then
            rbSQ_En_On.Checked = True
            lblSqEn.Text = rbSQ_En_On.Text
        Else
            rbSQ_En_Off.Checked = True
            lblSqEn.Text = rbSQ_En_Off.Text
        End If
        If BCLO_En Then
            rbBCLO_On.Checked = True
            BCLO_.Text = rbBCLO_On.Text
        Else
            rbBCLO_Off.Checked = True
            BCLO_.Text = rbBCLO_Off.Text
        End If
        If PTT_Pol Then
            rbPTT_Pol_Lo.Checked = True
            lblPTT_Pol.Text = rbPTT_Pol_Lo.Text
        Else
            rbPTT_Pol_Hi.Checked = True
            lblPTT_Pol.Text = rbPTT_Pol_Hi.Text
        End If
        ' A timeout of 0 means the TX timer is off: the box is cleared and disabled. Any other
        ' value is shown in seconds, and the box stays editable.
        If TX_TimeOut = 0 Then
            rtbTXTimeOut.Text = ""
            rbTXTimerOff.Checked = True
            lblTXTimer.Text = rbTXTimerOff.Text
            rtbTXTimeOut.Enabled = False
        Else
            rtbTXTimeOut.Text = TX_TimeOut
            rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
            rbTXTimerOn.Checked = True
            lblTXTimer.Text = rtbTXTimeOut.Text & " sec"
            rtbTXTimeOut.Enabled = True

        End If
        ' Re-enabled on every load, so the green LED choice below can decide whether it stays
        ' enabled.
        gbRedLed.Enabled = True

        ' A value that matches no case leaves the red LED buttons and label as they were.
        Select Case RedLedCntl

            Case 0
                rbRdOff.Checked = True
                lblRedLed.Text = rbRdOff.Text
            Case 1
                rbTX.Checked = True
                lblRedLed.Text = rbTX.Text
        End Select
        Select Case GreenLedCntl
            Case 0
                rbGrOFF.Checked = True
                lblGreenLed.Text = rbGrOFF.Text
            ' This green mode forces the red LED off and locks its group. It runs after the red
            ' LED case, so it overrides any red selection made there.
            Case 1
                rbPowerOn.Checked = True
                lblGreenLed.Text = rbPowerOn.Text
                rbRdOff.Checked = True
                lblRedLed.Text = rbRdOff.Text
                gbRedLed.Enabled = False
            Case 2
                rbCarDet.Checked = True
                lblGreenLed.Text = rbCarDet.Text
            Case 3
                rbRXSynthLock.Checked = True
                lblGreenLed.Text = rbRXSynthLock.Text
            Case 4
                rbRXData.Checked = True
                lblGreenLed.Text = rbRXData.Text
        End Select

        ' An unmatched baud rate or flow control mode leaves those controls unchanged.
        Select Case RadioData.ModemPrefs.ModemBaudRate
            Case Modem_Baud_Rate.BR_38400
                rbUart38400.Checked = True
                lblUart.Text = rbUart38400.Text
            Case Modem_Baud_Rate.BR_19200
                rbUart19200.Checked = True
                lblUart.Text = rbUart19200.Text
            Case Modem_Baud_Rate.BR_9600
                rbUart9600.Checked = True
                lblUart.Text = rbUart9600.Text
            Case Modem_Baud_Rate.BR_4800
                rbUart4800.Checked = True
                lblUart.Text = rbUart4800.Text
            Case Modem_Baud_Rate.BR_2400
                rbUart2400.Checked = True
                lblUart.Text = rbUart2400.Text
        End Select

        Select Case RadioData.ModemPrefs.FlowControl
            Case FlowCntlModes.MODE_FC_NONE
                rbFloCntlNone.Checked = True
                lblFloCntl.Text = rbFloCntlNone.Text
            Case FlowCntlModes.MODE_CTS_RTS
                rbFloCntlHw.Checked = True
                lblFloCntl.Text = rbFloCntlHw.Text
            Case FlowCntlModes.MODE_XON_XOFF
                rbFloCntlXonXoff.Checked = True
                lblFloCntl.Text = rbFloCntlXonXoff.Text
        End Select

    End Sub

End Class
