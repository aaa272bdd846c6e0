Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeModemTab()
        '
        'tlpsumNXDN_RX
        '
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_RX.Size = New System.Drawing.Size(211, 77)
        Me.tlpsumNXDN_RX.TabIndex = 103
        '
        'lblRX_RAN
        '
        Me.lblRX_RAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRX_RAN.AutoSize = True
        Me.lblRX_RAN.Location = New System.Drawing.Point(8, 11)
        Me.lblRX_RAN.Name = "lblRX_RAN"
        Me.lblRX_RAN.Size = New System.Drawing.Size(52, 15)
        Me.lblRX_RAN.TabIndex = 35
        Me.lblRX_RAN.Text = "RX RAN"
        '
        'lblSQ_Type
        '
        Me.lblSQ_Type.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSQ_Type.AutoSize = True
        Me.lblSQ_Type.Location = New System.Drawing.Point(8, 50)
        Me.lblSQ_Type.Name = "lblSQ_Type"
        Me.lblSQ_Type.Size = New System.Drawing.Size(81, 15)
        Me.lblSQ_Type.TabIndex = 38
        Me.lblSQ_Type.Text = "Squelch Type"
        '
        'cmbSQType
        '
        Me.cmbSQType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbSQType.FormattingEnabled = True
        Me.cmbSQType.Items.AddRange(New Object() {"Off", "RAN", "ID", "RAN + ID"})
        Me.cmbSQType.Location = New System.Drawing.Point(132, 47)
        Me.cmbSQType.Name = "cmbSQType"
        Me.cmbSQType.Size = New System.Drawing.Size(75, 23)
        Me.cmbSQType.TabIndex = 37
        '
        'rtbRXRAN
        '
        Me.rtbRXRAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbRXRAN.Location = New System.Drawing.Point(132, 8)
        Me.rtbRXRAN.MaxLength = 2
        Me.rtbRXRAN.Name = "rtbRXRAN"
        Me.rtbRXRAN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXRAN.Size = New System.Drawing.Size(73, 21)
        Me.rtbRXRAN.TabIndex = 33
        Me.rtbRXRAN.Tag = "I|0|63|"
        Me.rtbRXRAN.Text = "0"
        '
        'tlpsumNXDN_SUID
        '
        Me.tlpsumNXDN_SUID.ColumnCount = 2
        Me.tlpsumNXDN_SUID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.36866!))
        Me.tlpsumNXDN_SUID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.63134!))
        Me.tlpsumNXDN_SUID.Controls.Add(Me.lblGenUnitID, 0, 0)
        Me.tlpsumNXDN_SUID.Controls.Add(Me.rtbGenUnitID, 1, 0)
        Me.tlpsumNXDN_SUID.Location = New System.Drawing.Point(9, 20)
        Me.tlpsumNXDN_SUID.Name = "tlpsumNXDN_SUID"
        Me.tlpsumNXDN_SUID.RowCount = 1
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpsumNXDN_SUID.Size = New System.Drawing.Size(217, 30)
        Me.tlpsumNXDN_SUID.TabIndex = 104
        '
        'lblGenUnitID
        '
        Me.lblGenUnitID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGenUnitID.AutoSize = True
        Me.lblGenUnitID.Location = New System.Drawing.Point(3, 7)
        Me.lblGenUnitID.Name = "lblGenUnitID"
        Me.lblGenUnitID.Size = New System.Drawing.Size(97, 15)
        Me.lblGenUnitID.TabIndex = 65
        Me.lblGenUnitID.Text = "Unit ID (this unit)"
        '
        'rtbGenUnitID
        '
        Me.rtbGenUnitID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbGenUnitID.DetectUrls = False
        Me.rtbGenUnitID.Location = New System.Drawing.Point(133, 4)
        Me.rtbGenUnitID.MaxLength = 5
        Me.rtbGenUnitID.Name = "rtbGenUnitID"
        Me.rtbGenUnitID.Size = New System.Drawing.Size(73, 21)
        Me.rtbGenUnitID.TabIndex = 64
        Me.rtbGenUnitID.Tag = "I|1|65519|"
        Me.rtbGenUnitID.Text = ""
        Me.rtbGenUnitID.WordWrap = False
        '
        'gbFlowCntl
        '
        Me.gbFlowCntl.Controls.Add(Me.rbFloCntlXonXoff)
        Me.gbFlowCntl.Controls.Add(Me.rbFloCntlHw)
        Me.gbFlowCntl.Controls.Add(Me.rbFloCntlNone)
        Me.gbFlowCntl.Location = New System.Drawing.Point(1, 213)
        Me.gbFlowCntl.Name = "gbFlowCntl"
        Me.gbFlowCntl.Size = New System.Drawing.Size(229, 90)
        Me.gbFlowCntl.TabIndex = 17
        Me.gbFlowCntl.TabStop = False
        Me.gbFlowCntl.Text = "Flow Control"
        '
        'rbFloCntlXonXoff
        '
        Me.rbFloCntlXonXoff.AutoSize = True
        Me.rbFloCntlXonXoff.Location = New System.Drawing.Point(12, 68)
        Me.rbFloCntlXonXoff.Name = "rbFloCntlXonXoff"
        Me.rbFloCntlXonXoff.Size = New System.Drawing.Size(71, 19)
        Me.rbFloCntlXonXoff.TabIndex = 4
        Me.rbFloCntlXonXoff.TabStop = True
        Me.rbFloCntlXonXoff.Text = "Xon/Xoff"
        Me.rbFloCntlXonXoff.UseVisualStyleBackColor = True
        '
        'rbFloCntlHw
        '
        Me.rbFloCntlHw.AutoSize = True
        Me.rbFloCntlHw.Location = New System.Drawing.Point(12, 44)
        Me.rbFloCntlHw.Name = "rbFloCntlHw"
        Me.rbFloCntlHw.Size = New System.Drawing.Size(79, 19)
        Me.rbFloCntlHw.TabIndex = 3
        Me.rbFloCntlHw.TabStop = True
        Me.rbFloCntlHw.Text = "Hardware"
        Me.rbFloCntlHw.UseVisualStyleBackColor = True
        '
        'rbFloCntlNone
        '
        Me.rbFloCntlNone.AutoSize = True
        Me.rbFloCntlNone.Location = New System.Drawing.Point(12, 20)
        Me.rbFloCntlNone.Name = "rbFloCntlNone"
        Me.rbFloCntlNone.Size = New System.Drawing.Size(55, 19)
        Me.rbFloCntlNone.TabIndex = 2
        Me.rbFloCntlNone.TabStop = True
        Me.rbFloCntlNone.Text = "None"
        Me.rbFloCntlNone.UseVisualStyleBackColor = True
        '
        'gbModemProtocol
        '
        Me.gbModemProtocol.Controls.Add(Me.pnlModemTestPatterns)
        Me.gbModemProtocol.Controls.Add(Me.rbTestPaterns)
        Me.gbModemProtocol.Controls.Add(Me.rbNXDN_Prot)
        Me.gbModemProtocol.Location = New System.Drawing.Point(2, 3)
        Me.gbModemProtocol.Name = "gbModemProtocol"
        Me.gbModemProtocol.Size = New System.Drawing.Size(228, 208)
        Me.gbModemProtocol.TabIndex = 0
        Me.gbModemProtocol.TabStop = False
        Me.gbModemProtocol.Text = "Mode"
        '
        'pnlModemTestPatterns
        '
        Me.pnlModemTestPatterns.Controls.Add(Me.rbBER)
        Me.pnlModemTestPatterns.Controls.Add(Me.rbTXCarrierMode)
        Me.pnlModemTestPatterns.Controls.Add(Me.rbP3_P3_M3_M3)
        Me.pnlModemTestPatterns.Controls.Add(Me.rbSQUARE_GEN)
        Me.pnlModemTestPatterns.Controls.Add(Me.rbP3_M3_P3_M3)
        Me.pnlModemTestPatterns.Location = New System.Drawing.Point(16, 73)
        Me.pnlModemTestPatterns.Name = "pnlModemTestPatterns"
        Me.pnlModemTestPatterns.Size = New System.Drawing.Size(213, 129)
        Me.pnlModemTestPatterns.TabIndex = 93
        '
        'rbBER
        '
        Me.rbBER.AutoSize = True
        Me.rbBER.Location = New System.Drawing.Point(4, 53)
        Me.rbBER.Name = "rbBER"
        Me.rbBER.Size = New System.Drawing.Size(134, 19)
        Me.rbBER.TabIndex = 3
        Me.rbBER.TabStop = True
        Me.rbBER.Text = "Bit Error Rate (BER)"
        Me.rbBER.UseVisualStyleBackColor = True
        '
        'rbTXCarrierMode
        '
        Me.rbTXCarrierMode.AutoSize = True
        Me.rbTXCarrierMode.Location = New System.Drawing.Point(4, 101)
        Me.rbTXCarrierMode.Name = "rbTXCarrierMode"
        Me.rbTXCarrierMode.Size = New System.Drawing.Size(115, 19)
        Me.rbTXCarrierMode.TabIndex = 78
        Me.rbTXCarrierMode.TabStop = True
        Me.rbTXCarrierMode.Text = "TX Carrier Mode"
        Me.rbTXCarrierMode.UseVisualStyleBackColor = True
        '
        'rbP3_P3_M3_M3
        '
        Me.rbP3_P3_M3_M3.AutoSize = True
        Me.rbP3_P3_M3_M3.Location = New System.Drawing.Point(4, 5)
        Me.rbP3_P3_M3_M3.Name = "rbP3_P3_M3_M3"
        Me.rbP3_P3_M3_M3.Size = New System.Drawing.Size(163, 19)
        Me.rbP3_P3_M3_M3.TabIndex = 90
        Me.rbP3_P3_M3_M3.TabStop = True
        Me.rbP3_P3_M3_M3.Text = "+3, +3, -3, -3, ....  1200 Hz"
        Me.rbP3_P3_M3_M3.UseVisualStyleBackColor = True
        '
        'rbSQUARE_GEN
        '
        Me.rbSQUARE_GEN.AutoSize = True
        Me.rbSQUARE_GEN.Location = New System.Drawing.Point(4, 77)
        Me.rbSQUARE_GEN.Name = "rbSQUARE_GEN"
        Me.rbSQUARE_GEN.Size = New System.Drawing.Size(206, 19)
        Me.rbSQUARE_GEN.TabIndex = 84
        Me.rbSQUARE_GEN.TabStop = True
        Me.rbSQUARE_GEN.Text = "Square Wave Generator (500 Hz)"
        Me.rbSQUARE_GEN.UseVisualStyleBackColor = True
        '
        'rbP3_M3_P3_M3
        '
        Me.rbP3_M3_P3_M3.AutoSize = True
        Me.rbP3_M3_P3_M3.Location = New System.Drawing.Point(4, 29)
        Me.rbP3_M3_P3_M3.Name = "rbP3_M3_P3_M3"
        Me.rbP3_M3_P3_M3.Size = New System.Drawing.Size(163, 19)
        Me.rbP3_M3_P3_M3.TabIndex = 91
        Me.rbP3_M3_P3_M3.TabStop = True
        Me.rbP3_M3_P3_M3.Text = "+3, -3, +3, -3, ....  2400 Hz"
        Me.rbP3_M3_P3_M3.UseVisualStyleBackColor = True
        '
        'rbTestPaterns
        '
        Me.rbTestPaterns.AutoSize = True
        Me.rbTestPaterns.Location = New System.Drawing.Point(6, 48)
        Me.rbTestPaterns.Name = "rbTestPaterns"
        Me.rbTestPaterns.Size = New System.Drawing.Size(171, 19)
        Me.rbTestPaterns.TabIndex = 92
        Me.rbTestPaterns.TabStop = True
        Me.rbTestPaterns.Text = "Test Patterns (Via Test Pin)"
        Me.rbTestPaterns.UseVisualStyleBackColor = True
        '
        'rbNXDN_Prot
        '
        Me.rbNXDN_Prot.AutoSize = True
        Me.rbNXDN_Prot.Location = New System.Drawing.Point(6, 20)
        Me.rbNXDN_Prot.Name = "rbNXDN_Prot"
        Me.rbNXDN_Prot.Size = New System.Drawing.Size(104, 19)
        Me.rbNXDN_Prot.TabIndex = 86
        Me.rbNXDN_Prot.TabStop = True
        Me.rbNXDN_Prot.Text = "NXDN Normal"
        Me.rbNXDN_Prot.UseVisualStyleBackColor = True
        '
        'gbStreaming
        '
        Me.gbStreaming.Controls.Add(Me.lblFSW)
        Me.gbStreaming.Controls.Add(Me.Label2)
        Me.gbStreaming.Controls.Add(Me.lbl_n_Sym_FSW)
        Me.gbStreaming.Controls.Add(Me.cbFSW)
        Me.gbStreaming.Controls.Add(Me.Label17)
        Me.gbStreaming.Location = New System.Drawing.Point(481, 371)
        Me.gbStreaming.Name = "gbStreaming"
        Me.gbStreaming.Size = New System.Drawing.Size(218, 66)
        Me.gbStreaming.TabIndex = 4
        Me.gbStreaming.TabStop = False
        Me.gbStreaming.Text = "Streaming"
        Me.gbStreaming.Visible = False
        '
        'lblFSW
        '
        Me.lblFSW.AutoSize = True
        Me.lblFSW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFSW.Location = New System.Drawing.Point(146, 55)
        Me.lblFSW.Name = "lblFSW"
        Me.lblFSW.Size = New System.Drawing.Size(46, 15)
        Me.lblFSW.TabIndex = 164
        Me.lblFSW.Text = "lblFSW"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 37)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Number of symbols in Frame Sync Word:"
        '
        'lbl_n_Sym_FSW
        '
        Me.lbl_n_Sym_FSW.AutoSize = True
        Me.lbl_n_Sym_FSW.Location = New System.Drawing.Point(146, 28)
        Me.lbl_n_Sym_FSW.Name = "lbl_n_Sym_FSW"
        Me.lbl_n_Sym_FSW.Size = New System.Drawing.Size(21, 15)
        Me.lbl_n_Sym_FSW.TabIndex = 19
        Me.lbl_n_Sym_FSW.Text = "10"
        '
        'cbFSW
        '
        Me.cbFSW.Enabled = False
        Me.cbFSW.Items.AddRange(New Object() {"0CDF59", "223749F25B1B"})
        Me.cbFSW.Location = New System.Drawing.Point(9, 90)
        Me.cbFSW.Name = "cbFSW"
        Me.cbFSW.Size = New System.Drawing.Size(208, 23)
        Me.cbFSW.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 15)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Frame Sync Word"
        '
        'gbRalredorProt
        '
        Me.gbRalredorProt.Controls.Add(Me.GroupBox21)
        Me.gbRalredorProt.Controls.Add(Me.GroupBox20)
        Me.gbRalredorProt.Controls.Add(Me.GroupBox19)
        Me.gbRalredorProt.Controls.Add(Me.GroupBox18)
        Me.gbRalredorProt.Location = New System.Drawing.Point(478, 6)
        Me.gbRalredorProt.Name = "gbRalredorProt"
        Me.gbRalredorProt.Size = New System.Drawing.Size(270, 364)
        Me.gbRalredorProt.TabIndex = 1
        Me.gbRalredorProt.TabStop = False
        Me.gbRalredorProt.Text = "Protocol 2.00"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.rtbRP_PartPacketTimeOut)
        Me.GroupBox21.Controls.Add(Me.rtbRP_DeadCarBefrSymSync)
        Me.GroupBox21.Controls.Add(Me.Label20)
        Me.GroupBox21.Controls.Add(Me.Label21)
        Me.GroupBox21.Controls.Add(Me.rtbRP_TimeOutTime)
        Me.GroupBox21.Controls.Add(Me.rtbRP_MsgRtyLim)
        Me.GroupBox21.Controls.Add(Me.lblRetLim)
        Me.GroupBox21.Controls.Add(Me.lblTimeOutTime)
        Me.GroupBox21.Controls.Add(Me.chkAckReqd)
        Me.GroupBox21.Location = New System.Drawing.Point(3, 218)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(273, 139)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Configuration:"
        '
        'rtbRP_PartPacketTimeOut
        '
        Me.rtbRP_PartPacketTimeOut.Location = New System.Drawing.Point(220, 112)
        Me.rtbRP_PartPacketTimeOut.MaxLength = 3
        Me.rtbRP_PartPacketTimeOut.Name = "rtbRP_PartPacketTimeOut"
        Me.rtbRP_PartPacketTimeOut.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_PartPacketTimeOut.TabIndex = 25
        Me.rtbRP_PartPacketTimeOut.Tag = "D|1|255|"
        Me.rtbRP_PartPacketTimeOut.Text = ""
        '
        'rtbRP_DeadCarBefrSymSync
        '
        Me.rtbRP_DeadCarBefrSymSync.Location = New System.Drawing.Point(220, 87)
        Me.rtbRP_DeadCarBefrSymSync.MaxLength = 3
        Me.rtbRP_DeadCarBefrSymSync.Name = "rtbRP_DeadCarBefrSymSync"
        Me.rtbRP_DeadCarBefrSymSync.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_DeadCarBefrSymSync.TabIndex = 24
        Me.rtbRP_DeadCarBefrSymSync.Tag = "D|0|255|"
        Me.rtbRP_DeadCarBefrSymSync.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 89)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(189, 15)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Dead Carrier Before Symbol Sync"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 114)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(135, 15)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Partial Packet Time Out"
        '
        'rtbRP_TimeOutTime
        '
        Me.rtbRP_TimeOutTime.Location = New System.Drawing.Point(220, 61)
        Me.rtbRP_TimeOutTime.MaxLength = 3
        Me.rtbRP_TimeOutTime.Name = "rtbRP_TimeOutTime"
        Me.rtbRP_TimeOutTime.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_TimeOutTime.TabIndex = 21
        Me.rtbRP_TimeOutTime.Tag = "D|1|255|"
        Me.rtbRP_TimeOutTime.Text = ""
        '
        'rtbRP_MsgRtyLim
        '
        Me.rtbRP_MsgRtyLim.Location = New System.Drawing.Point(220, 37)
        Me.rtbRP_MsgRtyLim.MaxLength = 3
        Me.rtbRP_MsgRtyLim.Name = "rtbRP_MsgRtyLim"
        Me.rtbRP_MsgRtyLim.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_MsgRtyLim.TabIndex = 20
        Me.rtbRP_MsgRtyLim.Tag = "D|1|255|"
        Me.rtbRP_MsgRtyLim.Text = ""
        '
        'lblRetLim
        '
        Me.lblRetLim.AutoSize = True
        Me.lblRetLim.Location = New System.Drawing.Point(28, 39)
        Me.lblRetLim.Name = "lblRetLim"
        Me.lblRetLim.Size = New System.Drawing.Size(119, 15)
        Me.lblRetLim.TabIndex = 19
        Me.lblRetLim.Text = "Message Retry Limit"
        '
        'lblTimeOutTime
        '
        Me.lblTimeOutTime.AutoSize = True
        Me.lblTimeOutTime.Location = New System.Drawing.Point(28, 63)
        Me.lblTimeOutTime.Name = "lblTimeOutTime"
        Me.lblTimeOutTime.Size = New System.Drawing.Size(88, 15)
        Me.lblTimeOutTime.TabIndex = 18
        Me.lblTimeOutTime.Text = "Time Out Time"
        '
        'chkAckReqd
        '
        Me.chkAckReqd.AutoSize = True
        Me.chkAckReqd.Location = New System.Drawing.Point(8, 17)
        Me.chkAckReqd.Name = "chkAckReqd"
        Me.chkAckReqd.Size = New System.Drawing.Size(219, 19)
        Me.chkAckReqd.TabIndex = 2
        Me.chkAckReqd.Text = "Acknowledgment Required after TX"
        Me.chkAckReqd.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.rtbRP_SUBUNIT_MASK)
        Me.GroupBox20.Controls.Add(Me.rtbRP_UNIT_MASK)
        Me.GroupBox20.Controls.Add(Me.rtbRP_GROUP_MASK)
        Me.GroupBox20.Controls.Add(Me.rtbRP_SYSTEM_MASK)
        Me.GroupBox20.Controls.Add(Me.Label13)
        Me.GroupBox20.Controls.Add(Me.Label14)
        Me.GroupBox20.Controls.Add(Me.Label15)
        Me.GroupBox20.Controls.Add(Me.Label16)
        Me.GroupBox20.Location = New System.Drawing.Point(3, 138)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(273, 77)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Protocol Mask"
        '
        'rtbRP_SUBUNIT_MASK
        '
        Me.rtbRP_SUBUNIT_MASK.Location = New System.Drawing.Point(200, 49)
        Me.rtbRP_SUBUNIT_MASK.MaxLength = 3
        Me.rtbRP_SUBUNIT_MASK.Name = "rtbRP_SUBUNIT_MASK"
        Me.rtbRP_SUBUNIT_MASK.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_SUBUNIT_MASK.TabIndex = 17
        Me.rtbRP_SUBUNIT_MASK.Tag = "D|0|255|"
        Me.rtbRP_SUBUNIT_MASK.Text = ""
        '
        'rtbRP_UNIT_MASK
        '
        Me.rtbRP_UNIT_MASK.Location = New System.Drawing.Point(141, 49)
        Me.rtbRP_UNIT_MASK.MaxLength = 3
        Me.rtbRP_UNIT_MASK.Name = "rtbRP_UNIT_MASK"
        Me.rtbRP_UNIT_MASK.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_UNIT_MASK.TabIndex = 16
        Me.rtbRP_UNIT_MASK.Tag = "D|0|255|"
        Me.rtbRP_UNIT_MASK.Text = ""
        '
        'rtbRP_GROUP_MASK
        '
        Me.rtbRP_GROUP_MASK.Location = New System.Drawing.Point(81, 49)
        Me.rtbRP_GROUP_MASK.MaxLength = 3
        Me.rtbRP_GROUP_MASK.Name = "rtbRP_GROUP_MASK"
        Me.rtbRP_GROUP_MASK.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_GROUP_MASK.TabIndex = 15
        Me.rtbRP_GROUP_MASK.Tag = "D|0|255|"
        Me.rtbRP_GROUP_MASK.Text = ""
        '
        'rtbRP_SYSTEM_MASK
        '
        Me.rtbRP_SYSTEM_MASK.Location = New System.Drawing.Point(18, 49)
        Me.rtbRP_SYSTEM_MASK.MaxLength = 3
        Me.rtbRP_SYSTEM_MASK.Name = "rtbRP_SYSTEM_MASK"
        Me.rtbRP_SYSTEM_MASK.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_SYSTEM_MASK.TabIndex = 14
        Me.rtbRP_SYSTEM_MASK.Tag = "D|0|255|"
        Me.rtbRP_SYSTEM_MASK.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(83, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 36)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Group Mask:"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(141, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 36)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Unit Mask:"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(194, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 36)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Sub Unit Mask:"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(24, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 36)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "System Mask:"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rtbRP_DD_SUBUNIT_ID)
        Me.GroupBox19.Controls.Add(Me.rtbRP_DD_UNIT_ID)
        Me.GroupBox19.Controls.Add(Me.rtbRP_DD_GROUP_ID)
        Me.GroupBox19.Controls.Add(Me.rtbRP_DD_SYSTEM_ID)
        Me.GroupBox19.Controls.Add(Me.Label8)
        Me.GroupBox19.Controls.Add(Me.Label9)
        Me.GroupBox19.Controls.Add(Me.Label10)
        Me.GroupBox19.Controls.Add(Me.Label12)
        Me.GroupBox19.Location = New System.Drawing.Point(3, 75)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(273, 61)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Default Destination Station ID:"
        '
        'rtbRP_DD_SUBUNIT_ID
        '
        Me.rtbRP_DD_SUBUNIT_ID.Location = New System.Drawing.Point(199, 35)
        Me.rtbRP_DD_SUBUNIT_ID.MaxLength = 3
        Me.rtbRP_DD_SUBUNIT_ID.Name = "rtbRP_DD_SUBUNIT_ID"
        Me.rtbRP_DD_SUBUNIT_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_DD_SUBUNIT_ID.TabIndex = 17
        Me.rtbRP_DD_SUBUNIT_ID.Tag = "D|0|255|"
        Me.rtbRP_DD_SUBUNIT_ID.Text = ""
        '
        'rtbRP_DD_UNIT_ID
        '
        Me.rtbRP_DD_UNIT_ID.Location = New System.Drawing.Point(140, 35)
        Me.rtbRP_DD_UNIT_ID.MaxLength = 3
        Me.rtbRP_DD_UNIT_ID.Name = "rtbRP_DD_UNIT_ID"
        Me.rtbRP_DD_UNIT_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_DD_UNIT_ID.TabIndex = 16
        Me.rtbRP_DD_UNIT_ID.Tag = "D|0|255|"
        Me.rtbRP_DD_UNIT_ID.Text = ""
        '
        'rtbRP_DD_GROUP_ID
        '
        Me.rtbRP_DD_GROUP_ID.Location = New System.Drawing.Point(80, 35)
        Me.rtbRP_DD_GROUP_ID.MaxLength = 3
        Me.rtbRP_DD_GROUP_ID.Name = "rtbRP_DD_GROUP_ID"
        Me.rtbRP_DD_GROUP_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_DD_GROUP_ID.TabIndex = 15
        Me.rtbRP_DD_GROUP_ID.Tag = "D|0|255|"
        Me.rtbRP_DD_GROUP_ID.Text = ""
        '
        'rtbRP_DD_SYSTEM_ID
        '
        Me.rtbRP_DD_SYSTEM_ID.Location = New System.Drawing.Point(15, 35)
        Me.rtbRP_DD_SYSTEM_ID.MaxLength = 3
        Me.rtbRP_DD_SYSTEM_ID.Name = "rtbRP_DD_SYSTEM_ID"
        Me.rtbRP_DD_SYSTEM_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_DD_SYSTEM_ID.TabIndex = 14
        Me.rtbRP_DD_SYSTEM_ID.Tag = "D|0|255|"
        Me.rtbRP_DD_SYSTEM_ID.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(77, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Group ID:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(142, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 15)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Unit ID:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(195, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 15)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Sub Unit ID:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "System ID:"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.rtbRP_SUBUNIT_ID)
        Me.GroupBox18.Controls.Add(Me.rtbRP_UNIT_ID)
        Me.GroupBox18.Controls.Add(Me.rtbRP_GROUP_ID)
        Me.GroupBox18.Controls.Add(Me.rtbRP_SYSTEM_ID)
        Me.GroupBox18.Controls.Add(Me.Label7)
        Me.GroupBox18.Controls.Add(Me.Label6)
        Me.GroupBox18.Controls.Add(Me.Label5)
        Me.GroupBox18.Controls.Add(Me.Label3)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 13)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(273, 61)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Source Station ID:"
        '
        'rtbRP_SUBUNIT_ID
        '
        Me.rtbRP_SUBUNIT_ID.Location = New System.Drawing.Point(200, 35)
        Me.rtbRP_SUBUNIT_ID.MaxLength = 3
        Me.rtbRP_SUBUNIT_ID.Name = "rtbRP_SUBUNIT_ID"
        Me.rtbRP_SUBUNIT_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_SUBUNIT_ID.TabIndex = 9
        Me.rtbRP_SUBUNIT_ID.Tag = "D|0|255|"
        Me.rtbRP_SUBUNIT_ID.Text = "000"
        '
        'rtbRP_UNIT_ID
        '
        Me.rtbRP_UNIT_ID.Location = New System.Drawing.Point(141, 35)
        Me.rtbRP_UNIT_ID.MaxLength = 3
        Me.rtbRP_UNIT_ID.Name = "rtbRP_UNIT_ID"
        Me.rtbRP_UNIT_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_UNIT_ID.TabIndex = 8
        Me.rtbRP_UNIT_ID.Tag = "D|0|255|"
        Me.rtbRP_UNIT_ID.Text = "000"
        '
        'rtbRP_GROUP_ID
        '
        Me.rtbRP_GROUP_ID.Location = New System.Drawing.Point(81, 35)
        Me.rtbRP_GROUP_ID.MaxLength = 3
        Me.rtbRP_GROUP_ID.Name = "rtbRP_GROUP_ID"
        Me.rtbRP_GROUP_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_GROUP_ID.TabIndex = 7
        Me.rtbRP_GROUP_ID.Tag = "D|0|255|"
        Me.rtbRP_GROUP_ID.Text = "000"
        '
        'rtbRP_SYSTEM_ID
        '
        Me.rtbRP_SYSTEM_ID.Location = New System.Drawing.Point(18, 35)
        Me.rtbRP_SYSTEM_ID.MaxLength = 3
        Me.rtbRP_SYSTEM_ID.Name = "rtbRP_SYSTEM_ID"
        Me.rtbRP_SYSTEM_ID.Size = New System.Drawing.Size(47, 21)
        Me.rtbRP_SYSTEM_ID.TabIndex = 6
        Me.rtbRP_SYSTEM_ID.Tag = "D|0|255|"
        Me.rtbRP_SYSTEM_ID.Text = "000"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(76, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Group ID:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Unit ID:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(194, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Sub Unit ID:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "System ID:"
        '
        'tpSummary
        '
        Me.tpSummary.BackColor = System.Drawing.SystemColors.Control
        Me.tpSummary.Controls.Add(Me.GroupBox6)
        Me.tpSummary.Controls.Add(Me.gbNXDN_SumProt)
        Me.tpSummary.Controls.Add(Me.gbSumPerChVal)
        Me.tpSummary.Controls.Add(Me.gbSumRadioID)
        Me.tpSummary.Controls.Add(Me.gbSumProt)
        Me.tpSummary.Controls.Add(Me.gbSumGenSet)
        Me.tpSummary.Controls.Add(Me.gbAlignment)
        Me.tpSummary.Location = New System.Drawing.Point(4, 24)
        Me.tpSummary.Name = "tpSummary"
        Me.tpSummary.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.tpSummary.Size = New System.Drawing.Size(758, 425)
        Me.tpSummary.TabIndex = 3
        Me.tpSummary.Text = "Summary"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.gbStreamingSum)
        Me.GroupBox6.Controls.Add(Me.lblModemProtocol2)
        Me.GroupBox6.Controls.Add(Me.flpSumProtInfo)
        Me.GroupBox6.Controls.Add(Me.lblHPF2)
        Me.GroupBox6.Controls.Add(Me.lblHPF)
        Me.GroupBox6.Controls.Add(Me.lblRX_Desc_Coup)
        Me.GroupBox6.Controls.Add(Me.lblMonInputPol2)
        Me.GroupBox6.Controls.Add(Me.lblRX_Desc_Coup2)
        Me.GroupBox6.Controls.Add(Me.lblMonInputPol)
        Me.GroupBox6.Controls.Add(Me.lblMicGain)
        Me.GroupBox6.Controls.Add(Me.lblAPASidetone2)
        Me.GroupBox6.Controls.Add(Me.lblMicGain2)
        Me.GroupBox6.Controls.Add(Me.lblAPASidetone)
        Me.GroupBox6.Controls.Add(Me.lblSumRX_Group2)
        Me.GroupBox6.Controls.Add(Me.lblMicMute)
        Me.GroupBox6.Controls.Add(Me.lblSumRX_Group)
        Me.GroupBox6.Controls.Add(Me.lblMicMute2)
        Me.GroupBox6.Location = New System.Drawing.Point(635, 178)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(360, 177)
        Me.GroupBox6.TabIndex = 182
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        Me.GroupBox6.Visible = False
        '
        'gbStreamingSum
        '
        Me.gbStreamingSum.Controls.Add(Me.lbl_n_Sym_FSW2)
        Me.gbStreamingSum.Controls.Add(Me.lbl_n_Sym_FSW3)
        Me.gbStreamingSum.Controls.Add(Me.lblFSW3)
        Me.gbStreamingSum.Controls.Add(Me.lblFSW2)
        Me.gbStreamingSum.Location = New System.Drawing.Point(210, 100)
        Me.gbStreamingSum.Name = "gbStreamingSum"
        Me.gbStreamingSum.Size = New System.Drawing.Size(271, 71)
        Me.gbStreamingSum.TabIndex = 167
        Me.gbStreamingSum.TabStop = False
        Me.gbStreamingSum.Text = "Streaming"
        Me.gbStreamingSum.Visible = False
        '
        'lbl_n_Sym_FSW2
        '
        Me.lbl_n_Sym_FSW2.AutoSize = True
        Me.lbl_n_Sym_FSW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_n_Sym_FSW2.Location = New System.Drawing.Point(145, 39)
        Me.lbl_n_Sym_FSW2.Name = "lbl_n_Sym_FSW2"
        Me.lbl_n_Sym_FSW2.Size = New System.Drawing.Size(91, 13)
        Me.lbl_n_Sym_FSW2.TabIndex = 165
        Me.lbl_n_Sym_FSW2.Text = "lbl_n_Sym_FSW2"
        '
        'lbl_n_Sym_FSW3
        '
        Me.lbl_n_Sym_FSW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_n_Sym_FSW3.Location = New System.Drawing.Point(2, 31)
        Me.lbl_n_Sym_FSW3.Name = "lbl_n_Sym_FSW3"
        Me.lbl_n_Sym_FSW3.Size = New System.Drawing.Size(154, 35)
        Me.lbl_n_Sym_FSW3.TabIndex = 166
        Me.lbl_n_Sym_FSW3.Text = "Number of symbols in Frame Sync Word"
        '
        'lblFSW3
        '
        Me.lblFSW3.AutoSize = True
        Me.lblFSW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFSW3.Location = New System.Drawing.Point(145, 18)
        Me.lblFSW3.Name = "lblFSW3"
        Me.lblFSW3.Size = New System.Drawing.Size(47, 13)
        Me.lblFSW3.TabIndex = 163
        Me.lblFSW3.Text = "lblFSW3"
        '
        'lblFSW2
        '
        Me.lblFSW2.AutoSize = True
        Me.lblFSW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFSW2.Location = New System.Drawing.Point(2, 18)
        Me.lblFSW2.Name = "lblFSW2"
        Me.lblFSW2.Size = New System.Drawing.Size(92, 13)
        Me.lblFSW2.TabIndex = 164
        Me.lblFSW2.Text = "Frame Sync Word"
        '
        'lblModemProtocol2
        '
        Me.lblModemProtocol2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblModemProtocol2.AutoSize = True
        Me.lblModemProtocol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModemProtocol2.Location = New System.Drawing.Point(30, 97)
        Me.lblModemProtocol2.Name = "lblModemProtocol2"
        Me.lblModemProtocol2.Size = New System.Drawing.Size(98, 15)
        Me.lblModemProtocol2.TabIndex = 166
        Me.lblModemProtocol2.Text = "Modem Protocol"
        '
        'flpSumProtInfo
        '
        Me.flpSumProtInfo.Controls.Add(Me.gbProtocol2)
        Me.flpSumProtInfo.Location = New System.Drawing.Point(6, 121)
        Me.flpSumProtInfo.Name = "flpSumProtInfo"
        Me.flpSumProtInfo.Size = New System.Drawing.Size(296, 170)
        Me.flpSumProtInfo.TabIndex = 193
        '
        'gbProtocol2
        '
        Me.gbProtocol2.Controls.Add(Me.Label33)
        Me.gbProtocol2.Controls.Add(Me.tlpProtocol2)
        Me.gbProtocol2.Location = New System.Drawing.Point(3, 3)
        Me.gbProtocol2.Name = "gbProtocol2"
        Me.gbProtocol2.Size = New System.Drawing.Size(288, 161)
        Me.gbProtocol2.TabIndex = 168
        Me.gbProtocol2.TabStop = False
        Me.gbProtocol2.Text = "Ralredor 2.00"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(6, 73)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(0, 13)
        Me.Label33.TabIndex = 172
        '
        'tlpProtocol2
        '
        Me.tlpProtocol2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpProtocol2.ColumnCount = 2
        Me.tlpProtocol2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpProtocol2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 416.0!))
        Me.tlpProtocol2.Controls.Add(Me.lblRP_PartPacketTimeOut, 1, 7)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_DeadCarBefrSymSync, 1, 6)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_TimeOutTime, 1, 5)
        Me.tlpProtocol2.Controls.Add(Me.lblSStationID2, 0, 0)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_TimeOutTime2, 0, 5)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_DeadCarBefrSymSync2, 0, 6)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_MsgRtyLim, 1, 4)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_PartPacketTimeOut2, 0, 7)
        Me.tlpProtocol2.Controls.Add(Me.lblAckReqd, 1, 3)
        Me.tlpProtocol2.Controls.Add(Me.lblSStationID, 1, 0)
        Me.tlpProtocol2.Controls.Add(Me.lblDDStationID2, 0, 1)
        Me.tlpProtocol2.Controls.Add(Me.lblDDStationID, 1, 1)
        Me.tlpProtocol2.Controls.Add(Me.lblMask2, 0, 2)
        Me.tlpProtocol2.Controls.Add(Me.lblMask, 1, 2)
        Me.tlpProtocol2.Controls.Add(Me.lblRP_MsgRtyLim2, 0, 4)
        Me.tlpProtocol2.Controls.Add(Me.lblAckReqd2, 0, 3)
        Me.tlpProtocol2.Location = New System.Drawing.Point(0, 14)
        Me.tlpProtocol2.Name = "tlpProtocol2"
        Me.tlpProtocol2.RowCount = 8
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpProtocol2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpProtocol2.Size = New System.Drawing.Size(288, 141)
        Me.tlpProtocol2.TabIndex = 189
        '
        'lblRP_PartPacketTimeOut
        '
        Me.lblRP_PartPacketTimeOut.AutoSize = True
        Me.lblRP_PartPacketTimeOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_PartPacketTimeOut.Location = New System.Drawing.Point(180, 121)
        Me.lblRP_PartPacketTimeOut.Name = "lblRP_PartPacketTimeOut"
        Me.lblRP_PartPacketTimeOut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRP_PartPacketTimeOut.Size = New System.Drawing.Size(155, 15)
        Me.lblRP_PartPacketTimeOut.TabIndex = 179
        Me.lblRP_PartPacketTimeOut.Text = "lblRP_PartPacketTimeOut"
        '
        'lblRP_DeadCarBefrSymSync
        '
        Me.lblRP_DeadCarBefrSymSync.AutoSize = True
        Me.lblRP_DeadCarBefrSymSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_DeadCarBefrSymSync.Location = New System.Drawing.Point(180, 104)
        Me.lblRP_DeadCarBefrSymSync.Name = "lblRP_DeadCarBefrSymSync"
        Me.lblRP_DeadCarBefrSymSync.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRP_DeadCarBefrSymSync.Size = New System.Drawing.Size(170, 15)
        Me.lblRP_DeadCarBefrSymSync.TabIndex = 181
        Me.lblRP_DeadCarBefrSymSync.Text = "lblRP_DeadCarBefrSymSync"
        '
        'lblRP_TimeOutTime
        '
        Me.lblRP_TimeOutTime.AutoSize = True
        Me.lblRP_TimeOutTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_TimeOutTime.Location = New System.Drawing.Point(180, 87)
        Me.lblRP_TimeOutTime.Name = "lblRP_TimeOutTime"
        Me.lblRP_TimeOutTime.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRP_TimeOutTime.Size = New System.Drawing.Size(124, 15)
        Me.lblRP_TimeOutTime.TabIndex = 183
        Me.lblRP_TimeOutTime.Text = "lblRP_TimeOutTime"
        '
        'lblSStationID2
        '
        Me.lblSStationID2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSStationID2.AutoSize = True
        Me.lblSStationID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSStationID2.Location = New System.Drawing.Point(5, 2)
        Me.lblSStationID2.Name = "lblSStationID2"
        Me.lblSStationID2.Size = New System.Drawing.Size(102, 15)
        Me.lblSStationID2.TabIndex = 162
        Me.lblSStationID2.Text = "Source Station ID"
        '
        'lblRP_TimeOutTime2
        '
        Me.lblRP_TimeOutTime2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRP_TimeOutTime2.AutoSize = True
        Me.lblRP_TimeOutTime2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_TimeOutTime2.Location = New System.Drawing.Point(5, 87)
        Me.lblRP_TimeOutTime2.Name = "lblRP_TimeOutTime2"
        Me.lblRP_TimeOutTime2.Size = New System.Drawing.Size(88, 15)
        Me.lblRP_TimeOutTime2.TabIndex = 184
        Me.lblRP_TimeOutTime2.Text = "Time Out Time"
        '
        'lblRP_DeadCarBefrSymSync2
        '
        Me.lblRP_DeadCarBefrSymSync2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRP_DeadCarBefrSymSync2.AutoSize = True
        Me.lblRP_DeadCarBefrSymSync2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_DeadCarBefrSymSync2.Location = New System.Drawing.Point(5, 104)
        Me.lblRP_DeadCarBefrSymSync2.Name = "lblRP_DeadCarBefrSymSync2"
        Me.lblRP_DeadCarBefrSymSync2.Size = New System.Drawing.Size(148, 15)
        Me.lblRP_DeadCarBefrSymSync2.TabIndex = 182
        Me.lblRP_DeadCarBefrSymSync2.Text = "Dead Carrier Before Sync."
        '
        'lblRP_MsgRtyLim
        '
        Me.lblRP_MsgRtyLim.AutoSize = True
        Me.lblRP_MsgRtyLim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_MsgRtyLim.Location = New System.Drawing.Point(180, 70)
        Me.lblRP_MsgRtyLim.Name = "lblRP_MsgRtyLim"
        Me.lblRP_MsgRtyLim.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRP_MsgRtyLim.Size = New System.Drawing.Size(111, 15)
        Me.lblRP_MsgRtyLim.TabIndex = 175
        Me.lblRP_MsgRtyLim.Text = "lblRP_MsgRtyLim"
        '
        'lblRP_PartPacketTimeOut2
        '
        Me.lblRP_PartPacketTimeOut2.AutoSize = True
        Me.lblRP_PartPacketTimeOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_PartPacketTimeOut2.Location = New System.Drawing.Point(5, 121)
        Me.lblRP_PartPacketTimeOut2.Name = "lblRP_PartPacketTimeOut2"
        Me.lblRP_PartPacketTimeOut2.Size = New System.Drawing.Size(135, 15)
        Me.lblRP_PartPacketTimeOut2.TabIndex = 180
        Me.lblRP_PartPacketTimeOut2.Text = "Partial Packet Time Out"
        '
        'lblAckReqd
        '
        Me.lblAckReqd.AutoSize = True
        Me.lblAckReqd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAckReqd.Location = New System.Drawing.Point(180, 53)
        Me.lblAckReqd.Name = "lblAckReqd"
        Me.lblAckReqd.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblAckReqd.Size = New System.Drawing.Size(74, 15)
        Me.lblAckReqd.TabIndex = 173
        Me.lblAckReqd.Text = "lblAckReqd"
        '
        'lblSStationID
        '
        Me.lblSStationID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSStationID.AutoSize = True
        Me.lblSStationID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSStationID.Location = New System.Drawing.Point(180, 2)
        Me.lblSStationID.Name = "lblSStationID"
        Me.lblSStationID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSStationID.Size = New System.Drawing.Size(83, 15)
        Me.lblSStationID.TabIndex = 161
        Me.lblSStationID.Text = "lblSStationID"
        '
        'lblDDStationID2
        '
        Me.lblDDStationID2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDDStationID2.AutoSize = True
        Me.lblDDStationID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDStationID2.Location = New System.Drawing.Point(5, 19)
        Me.lblDDStationID2.Name = "lblDDStationID2"
        Me.lblDDStationID2.Size = New System.Drawing.Size(167, 15)
        Me.lblDDStationID2.TabIndex = 168
        Me.lblDDStationID2.Text = "Default Destination Station ID"
        '
        'lblDDStationID
        '
        Me.lblDDStationID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDDStationID.AutoSize = True
        Me.lblDDStationID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDStationID.Location = New System.Drawing.Point(180, 19)
        Me.lblDDStationID.Name = "lblDDStationID"
        Me.lblDDStationID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblDDStationID.Size = New System.Drawing.Size(93, 15)
        Me.lblDDStationID.TabIndex = 167
        Me.lblDDStationID.Text = "lblDDStationID"
        '
        'lblMask2
        '
        Me.lblMask2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMask2.AutoSize = True
        Me.lblMask2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMask2.Location = New System.Drawing.Point(5, 36)
        Me.lblMask2.Name = "lblMask2"
        Me.lblMask2.Size = New System.Drawing.Size(37, 15)
        Me.lblMask2.TabIndex = 166
        Me.lblMask2.Text = "Mask"
        '
        'lblMask
        '
        Me.lblMask.AutoSize = True
        Me.lblMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMask.Location = New System.Drawing.Point(180, 36)
        Me.lblMask.Name = "lblMask"
        Me.lblMask.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMask.Size = New System.Drawing.Size(55, 15)

    End Sub

End Class
