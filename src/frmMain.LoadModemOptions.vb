' Fills the main form's controls from the preferences held in RadioData. LoadModemOpt first hides
' every protocol group and calls ClearTestPatterns, then shows the controls for the stored modem
' protocol. It then copies the frame sync word, the local and remote address parts, the masks and
' the timeout values into centered rich text boxes and their summary labels. LoadRadioOpt sets the
' model and serial labels. LoadNXDN_Data reads NXDN settings at index 0 and writes corrected
' squelch and call type values back into RadioData before showing them.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Load Functionality"

    ''' <summary>
    ''' This Sub takes values from RadioData.ModemPrefs and puts them into the appropriate objects
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadModemOpt()
        'Clear Panels and groups
        gbRalredorProt.Visible = False
        ' All protocol groups are hidden first so that only the group for the stored protocol ends
        ' up visible; otherwise a group shown by an earlier load would stay on screen.
        gbProtocol2.Visible = False
        gbNXDN.Visible = False
        gbNXDN_SumProt.Visible = False
        gbStreaming.Visible = False
        gbStreamingSum.Visible = False
        ' ClearTestPatterns also disables both test pattern containers, and only the Case Else
        ' branch below enables them again.
        ClearTestPatterns()

        'Select the correct default Protocol and test pattern
        Select Case RadioData.ModemPrefs.Protocol
            ' Most cases check both buttons of a pair, one without and one with a 2 suffix, so
            ' both sets of controls agree; the Ralredor case checks a single button.
            Case ModeProtocols.MODE_LOWLATPRO
                rbLowLatPro.Checked = True
                rbLowLatPro2.Checked = True

            Case ModeProtocols.MODE_VSP
                rbStrProt.Checked = True
                rbStrProt2.Checked = True
                gbStreaming.Visible = True
                gbStreamingSum.Visible = True

            Case ModeProtocols.MODE_RALREDOR_2_00
                rbRalredorProt.Checked = True
                gbRalredorProt.Visible = True
                gbProtocol2.Visible = True

            Case ModeProtocols.MODE_NXDN
                rbNXDN_Prot.Checked = True
                rbNXDN_Prot2.Checked = True
                gbNXDN.Visible = True
                gbNXDN_SumProt.Visible = True

            ' Any protocol not matched above is treated as a test pattern. If it also matches no
            ' inner case, the test patterns button is checked and the panels are enabled, but
            ' every pattern button stays unchecked from ClearTestPatterns.
            Case Else
                rbTestPaterns.Checked = True
                pnlModemTestPatterns.Enabled = True
                flpModemTestPatterns2.Enabled = True
                Select Case RadioData.ModemPrefs.Protocol
                    Case ModeProtocols.MODE_BER
                        rbBER.Checked = True
                        rbBER2.Checked = True

                    Case ModeProtocols.MODE_TX_PACKET_GEN
                        rbTestPinModePacket.Checked = True
                        rbTestPinModePacket2.Checked = True

                    Case ModeProtocols.MODE_SQUARE_GEN
                        rbSQUARE_GEN.Checked = True
                        rbSQUARE_GEN2.Checked = True

                    Case ModeProtocols.MODE_TX_CARRIER
                        rbTXCarrierMode.Checked = True
                        rbTXCarrierMode2.Checked = True

                    Case ModeProtocols.MODE_1200Hz
                        rbP3_P3_M3_M3.Checked = True
                        rbP3_P3_M3_M3_2.Checked = True

                    Case ModeProtocols.MODE_2400Hz
                        rbP3_M3_P3_M3.Checked = True
                        rbP3_M3_P3_M3_2.Checked = True
                End Select
        End Select

        'load other crap
        lbl_n_Sym_FSW.Text = RadioData.ModemPrefs.NumSymbolsInFSW
        lbl_n_Sym_FSW2.Text = RadioData.ModemPrefs.NumSymbolsInFSW
        ' Items 0 and 1 are kept. Index 2 holds the FSW added by the previous call, so it is
        ' removed before the current FSW is appended; repeated loads keep the list at three items.
        If cbFSW.Items.Count > 2 Then cbFSW.Items.RemoveAt(2) 'remove bad FSW
        cbFSW.Items.Add(RadioData.ModemPrefs.FSW)
        cbFSW.Text = RadioData.ModemPrefs.FSW
        lblFSW3.Text = RadioData.ModemPrefs.FSW
        lblFSW.Text = RadioData.ModemPrefs.FSW

        'Load Address Variables
        rtbRP_SYSTEM_ID.Text = RadioData.ModemPrefs.RP_SYSTEM_ID
        ' Alignment is set after Text so that the loaded value is the text that gets centered.
        rtbRP_SYSTEM_ID.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_GROUP_ID.Text = RadioData.ModemPrefs.RP_GROUP_ID
        rtbRP_GROUP_ID.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_UNIT_ID.Text = RadioData.ModemPrefs.RP_UNIT_ID
        rtbRP_UNIT_ID.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_SUBUNIT_ID.Text = RadioData.ModemPrefs.RP_SUBUNIT_ID
        rtbRP_SUBUNIT_ID.SelectionAlignment = HorizontalAlignment.Center

        lblSStationID.Text = rtbRP_SYSTEM_ID.Text & "." & rtbRP_GROUP_ID.Text & "." & rtbRP_UNIT_ID.Text & "." & rtbRP_SUBUNIT_ID.Text

        'Remote Address Variables
        rtbRP_DD_SYSTEM_ID.Text = RadioData.ModemPrefs.RP_DD_SYSTEM_ID
        rtbRP_DD_SYSTEM_ID.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_DD_GROUP_ID.Text = RadioData.ModemPrefs.RP_DD_GROUP_ID
        rtbRP_DD_GROUP_ID.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_DD_UNIT_ID.Text = RadioData.ModemPrefs.RP_DD_UNIT_ID
        rtbRP_DD_UNIT_ID.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_DD_SUBUNIT_ID.Text = RadioData.ModemPrefs.RP_DD_SUBUNIT_ID
        rtbRP_DD_SUBUNIT_ID.SelectionAlignment = HorizontalAlignment.Center

        ' Same dotted form as the local station ID, built from the four remote address boxes.
        lblDDStationID.Text = rtbRP_DD_SYSTEM_ID.Text & "." & rtbRP_DD_GROUP_ID.Text & "." & rtbRP_DD_UNIT_ID.Text & "." & rtbRP_DD_SUBUNIT_ID.Text

        rtbRP_SYSTEM_MASK.Text = RadioData.ModemPrefs.RP_SYSTEM_MASK
        rtbRP_SYSTEM_MASK.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_GROUP_MASK.Text = RadioData.ModemPrefs.RP_GROUP_MASK
        rtbRP_GROUP_MASK.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_UNIT_MASK.Text = RadioData.ModemPrefs.RP_UNIT_MASK
        rtbRP_UNIT_MASK.SelectionAlignment = HorizontalAlignment.Center

        rtbRP_SUBUNIT_MASK.Text = RadioData.ModemPrefs.RP_SUBNET_MASK
        rtbRP_SUBUNIT_MASK.SelectionAlignment = HorizontalAlignment.Center

        ' The mask label is joined the same way, from the four mask boxes.
        lblMask.Text = rtbRP_SYSTEM_MASK.Text & "." & rtbRP_GROUP_MASK.Text & "." & rtbRP_UNIT_MASK.Text & "." & rtbRP_SUBUNIT_MASK.Text

        'time outs
        rtbRP_MsgRtyLim.Text = RadioData.ModemPrefs.RP_MsgRtyLim
        rtbRP_MsgRtyLim.SelectionAlignment = HorizontalAlignment.Center
        ' Each timeout label copies the text box rather than RadioData, so the label and the box
        ' always match after loading.
        lblRP_MsgRtyLim.Text = rtbRP_MsgRtyLim.Text

        rtbRP_TimeOutTime.Text = RadioData.ModemPrefs.RP_TimeOutTime
        rtbRP_TimeOutTime.SelectionAlignment = HorizontalAlignment.Center
        lblRP_TimeOutTime.Text = rtbRP_TimeOutTime.Text

        rtbRP_DeadCarBefrSymSync.Text = RadioData.ModemPrefs.RP_DeadCarBefrSymSync
        rtbRP_DeadCarBefrSymSync.SelectionAlignment = HorizontalAlignment.Center
        lblRP_DeadCarBefrSymSync.Text = rtbRP_DeadCarBefrSymSync.Text

        rtbRP_PartPacketTimeOut.Text = RadioData.ModemPrefs.RP_PartPacketTimeOut
        rtbRP_PartPacketTimeOut.SelectionAlignment = HorizontalAlignment.Center
        lblRP_PartPacketTimeOut.Text = rtbRP_PartPacketTimeOut.Text

        'Load ack info
        If AckAftTX = True Then
            chkAckReqd.Checked = True
            rtbRP_MsgRtyLim.Enabled = True
            lblRetLim.Enabled = True
            rtbRP_TimeOutTime.Enabled = True
            lblTimeOutTime.Enabled = True
            lblAckReqd.Text = "Yes"
        Else
            chkAckReqd.Checked = False
            rtbRP_MsgRtyLim.Enabled = False
            lblRetLim.Enabled = False
            rtbRP_TimeOutTime.Enabled = False
            lblTimeOutTime.Enabled = False
            lblAckReqd.Text = "No"
        End If
    End Sub

    ''' <summary>
    ''' Set all the test pattern radio buttons to unchecked
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ClearTestPatterns()
        ' Unchecks both buttons of every test pattern pair.
        rbBER.Checked = False
        rbBER2.Checked = False
        rbTestPinModePacket.Checked = False
        rbTestPinModePacket2.Checked = False
        rbSQUARE_GEN.Checked = False
        rbSQUARE_GEN2.Checked = False
        rbTXCarrierMode.Checked = False
        rbTXCarrierMode2.Checked = False
        rbP3_P3_M3_M3.Checked = False
        rbP3_P3_M3_M3_2.Checked = False
        rbP3_M3_P3_M3.Checked = False
        rbP3_M3_P3_M3_2.Checked = False
        ' Disabling the containers stops pattern selection until LoadModemOpt finds a test pattern
        ' protocol.
        pnlModemTestPatterns.Enabled = False
        flpModemTestPatterns2.Enabled = False
    End Sub
    Public Sub LoadRadioOpt()
        ' The model label is taken from ModelDescription, and the serial label gets fixed text.
        lblModel.Text = ModelDescription 'this is also set in openradio
        lblSN.Text = "SN: 000000000" 'this is loaded in open radio
    End Sub
    ''' <summary>
    ''' loads nxdn data based on topic ititalized.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadNXDN_Data()
        ' topicHolder never changes from 0, so every per-topic array below is read and written at
        ' index 0.
        Dim topicHolder As Short = 0
        Dim holder As Integer = 0

        rtbGenUnitID.Text = RadioData.NXDNPrefs.SUID.ToString

        lblSumGenUnitID.Text = rtbGenUnitID.Text
        rtbGenUnitID.SelectionAlignment = HorizontalAlignment.Center

        rtbRXRAN.Text = RadioData.NXDNPrefs.RXRAN(topicHolder)
        lblSumRX_RAN.Text = rtbRXRAN.Text
        rtbRXRAN.SelectionAlignment = HorizontalAlignment.Center

        rtbTXRAN.Text = RadioData.NXDNPrefs.TXRAN(topicHolder)
        lblSumTX_RAN.Text = rtbTXRAN.Text
        rtbTXRAN.SelectionAlignment = HorizontalAlignment.Center

        rtbRXGroup.Text = RadioData.NXDNPrefs.RXGroupVoice(topicHolder)
        lblSumRX_Group.Text = rtbRXGroup.Text
        rtbRXGroup.SelectionAlignment = HorizontalAlignment.Center
        ' A destination ID of 65535 is shown as "ALLCALL" instead of the number.
        If RadioData.NXDNPrefs.DestID(topicHolder) = 65535 Then
            rtbDestID.Text = "ALLCALL"
        Else
            rtbDestID.Text = RadioData.NXDNPrefs.DestID(topicHolder).ToString
        End If

        lblSumDestID.Text = rtbDestID.Text
        rtbDestID.SelectionAlignment = HorizontalAlignment.Center

        ' A squelch type above 3 is reset to 0 in RadioData itself, so the combo index stays
        ' within 0 to 3; a stored 7 becomes 0.
        If RadioData.NXDNPrefs.SQType(topicHolder) > 3 Then
            RadioData.NXDNPrefs.SQType(topicHolder) = 0
        End If
        cmbSQType.SelectedIndex = RadioData.NXDNPrefs.SQType(topicHolder)

        ' The RX RAN box can be edited only for squelch indices 1 and 3.
        If cmbSQType.SelectedIndex = 1 Or cmbSQType.SelectedIndex = 3 Then
            rtbRXRAN.Enabled = True
        Else
            rtbRXRAN.Enabled = False
        End If
        lblSumSQ_Type.Text = cmbSQType.Text

        ' Only call types 1 and 4 are accepted, and they map to combo indices 0 and 1. Any other
        ' value, for example 2, is rewritten to 1 in RadioData, DestID is set to 0, and index 0 is
        ' selected.
        If RadioData.NXDNPrefs.CallType(topicHolder) <> 1 And RadioData.NXDNPrefs.CallType(topicHolder) <> 4 Then
            RadioData.NXDNPrefs.CallType(topicHolder) = 1
            RadioData.NXDNPrefs.DestID(topicHolder) = 0
            cmbCallType.SelectedIndex = 0
        Else
            If RadioData.NXDNPrefs.CallType(topicHolder) = 1 Then
                cmbCallType.SelectedIndex = 0
            ElseIf RadioData.NXDNPrefs.CallType(topicHolder) = 4 Then
                cmbCallType.SelectedIndex = 1
            End If
        End If
        lblSumCallType.Text = cmbCallType.Text

        ' The stored delay is scaled by DataTXDelayTimeConst and rounded by CInt. A product at or
        ' above 5767 shows "6000", a product at or below 24 shows "24", and anything else shows
        ' the rounded product; for example, 100.4 shows "100".
        holder = CInt((RadioData.NXDNPrefs.DataTXDelayTime(topicHolder) * DataTXDelayTimeConst))

        If holder >= 5767 Then
            rtbDataTXDelay.Text = "6000"
        ElseIf holder <= 24 Then
            rtbDataTXDelay.Text = "24"
        Else
            ' This recomputes the same product as holder, so the text equals holder.
            rtbDataTXDelay.Text = CInt((RadioData.NXDNPrefs.DataTXDelayTime(topicHolder) * DataTXDelayTimeConst)).ToString
        End If

        rtbDataTXDelay.SelectionAlignment = HorizontalAlignment.Center
        ' The summary label adds the millisecond unit; the text box holds only the number.
        lblSumDataTXDelay.Text = rtbDataTXDelay.Text & " ms"

        ' The preamble length is shown without any range check.
        rtbPreambleLength.Text = RadioData.NXDNPrefs.PreAmblelength(topicHolder).ToString
        lblSumPreambleLength.Text = rtbPreambleLength.Text
        rtbPreambleLength.SelectionAlignment = HorizontalAlignment.Center

    End Sub

#End Region

#Region "Updater"

#End Region

#Region "Modem Options"

#End Region

#Region "Form Objects"

#End Region

End Class
