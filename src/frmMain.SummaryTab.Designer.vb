Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSummaryTab()
        '
        'lblMask
        '
        Me.lblMask.TabIndex = 165
        Me.lblMask.Text = "lblMask"
        '
        'lblRP_MsgRtyLim2
        '
        Me.lblRP_MsgRtyLim2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRP_MsgRtyLim2.AutoSize = True
        Me.lblRP_MsgRtyLim2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRP_MsgRtyLim2.Location = New System.Drawing.Point(5, 70)
        Me.lblRP_MsgRtyLim2.Name = "lblRP_MsgRtyLim2"
        Me.lblRP_MsgRtyLim2.Size = New System.Drawing.Size(119, 15)
        Me.lblRP_MsgRtyLim2.TabIndex = 176
        Me.lblRP_MsgRtyLim2.Text = "Message Retry Limit"
        '
        'lblAckReqd2
        '
        Me.lblAckReqd2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAckReqd2.AutoSize = True
        Me.lblAckReqd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAckReqd2.Location = New System.Drawing.Point(5, 53)
        Me.lblAckReqd2.Name = "lblAckReqd2"
        Me.lblAckReqd2.Size = New System.Drawing.Size(146, 15)
        Me.lblAckReqd2.TabIndex = 174
        Me.lblAckReqd2.Text = "Acknowledgment after TX"
        '
        'lblHPF2
        '
        Me.lblHPF2.AutoSize = True
        Me.lblHPF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHPF2.Location = New System.Drawing.Point(8, 18)
        Me.lblHPF2.Name = "lblHPF2"
        Me.lblHPF2.Size = New System.Drawing.Size(80, 13)
        Me.lblHPF2.TabIndex = 173
        Me.lblHPF2.Text = "High Pass Filter"
        Me.lblHPF2.Visible = False
        '
        'lblHPF
        '
        Me.lblHPF.AutoSize = True
        Me.lblHPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHPF.Location = New System.Drawing.Point(143, 18)
        Me.lblHPF.Name = "lblHPF"
        Me.lblHPF.Size = New System.Drawing.Size(38, 13)
        Me.lblHPF.TabIndex = 172
        Me.lblHPF.Text = "lblHPF"
        Me.lblHPF.Visible = False
        '
        'lblRX_Desc_Coup
        '
        Me.lblRX_Desc_Coup.AutoSize = True
        Me.lblRX_Desc_Coup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRX_Desc_Coup.Location = New System.Drawing.Point(143, 31)
        Me.lblRX_Desc_Coup.Name = "lblRX_Desc_Coup"
        Me.lblRX_Desc_Coup.Size = New System.Drawing.Size(63, 13)
        Me.lblRX_Desc_Coup.TabIndex = 97
        Me.lblRX_Desc_Coup.Text = "lblRX_Desc"
        Me.lblRX_Desc_Coup.Visible = False
        '
        'lblMonInputPol2
        '
        Me.lblMonInputPol2.AutoSize = True
        Me.lblMonInputPol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputPol2.Location = New System.Drawing.Point(7, 67)
        Me.lblMonInputPol2.Name = "lblMonInputPol2"
        Me.lblMonInputPol2.Size = New System.Drawing.Size(79, 13)
        Me.lblMonInputPol2.TabIndex = 181
        Me.lblMonInputPol2.Text = "Monitor Polarity"
        Me.lblMonInputPol2.Visible = False
        '
        'lblRX_Desc_Coup2
        '
        Me.lblRX_Desc_Coup2.AutoSize = True
        Me.lblRX_Desc_Coup2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRX_Desc_Coup2.Location = New System.Drawing.Point(8, 31)
        Me.lblRX_Desc_Coup2.Name = "lblRX_Desc_Coup2"
        Me.lblRX_Desc_Coup2.Size = New System.Drawing.Size(129, 13)
        Me.lblRX_Desc_Coup2.TabIndex = 98
        Me.lblRX_Desc_Coup2.Text = "RX Discriminator Coupling"
        Me.lblRX_Desc_Coup2.Visible = False
        '
        'lblMonInputPol
        '
        Me.lblMonInputPol.AutoSize = True
        Me.lblMonInputPol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonInputPol.Location = New System.Drawing.Point(142, 67)
        Me.lblMonInputPol.Name = "lblMonInputPol"
        Me.lblMonInputPol.Size = New System.Drawing.Size(77, 13)
        Me.lblMonInputPol.TabIndex = 180
        Me.lblMonInputPol.Text = "lblMonInputPol"
        Me.lblMonInputPol.Visible = False
        '
        'lblMicGain
        '
        Me.lblMicGain.AutoSize = True
        Me.lblMicGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMicGain.Location = New System.Drawing.Point(143, 97)
        Me.lblMicGain.Name = "lblMicGain"
        Me.lblMicGain.Size = New System.Drawing.Size(56, 13)
        Me.lblMicGain.TabIndex = 174
        Me.lblMicGain.Text = "lblMicGain"
        Me.lblMicGain.Visible = False
        '
        'lblAPASidetone2
        '
        Me.lblAPASidetone2.AutoSize = True
        Me.lblAPASidetone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPASidetone2.Location = New System.Drawing.Point(8, 48)
        Me.lblAPASidetone2.Name = "lblAPASidetone2"
        Me.lblAPASidetone2.Size = New System.Drawing.Size(76, 13)
        Me.lblAPASidetone2.TabIndex = 179
        Me.lblAPASidetone2.Text = "Audio PA Gain"
        Me.lblAPASidetone2.Visible = False
        '
        'lblMicGain2
        '
        Me.lblMicGain2.AutoSize = True
        Me.lblMicGain2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMicGain2.Location = New System.Drawing.Point(8, 97)
        Me.lblMicGain2.Name = "lblMicGain2"
        Me.lblMicGain2.Size = New System.Drawing.Size(88, 13)
        Me.lblMicGain2.TabIndex = 175
        Me.lblMicGain2.Text = "Microphone Gain"
        Me.lblMicGain2.Visible = False
        '
        'lblAPASidetone
        '
        Me.lblAPASidetone.AutoSize = True
        Me.lblAPASidetone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPASidetone.Location = New System.Drawing.Point(143, 48)
        Me.lblAPASidetone.Name = "lblAPASidetone"
        Me.lblAPASidetone.Size = New System.Drawing.Size(80, 13)
        Me.lblAPASidetone.TabIndex = 178
        Me.lblAPASidetone.Text = "lblAPASidetone"
        Me.lblAPASidetone.Visible = False
        '
        'lblSumRX_Group2
        '
        Me.lblSumRX_Group2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumRX_Group2.AutoSize = True
        Me.lblSumRX_Group2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumRX_Group2.Location = New System.Drawing.Point(232, 28)
        Me.lblSumRX_Group2.Name = "lblSumRX_Group2"
        Me.lblSumRX_Group2.Size = New System.Drawing.Size(61, 15)
        Me.lblSumRX_Group2.TabIndex = 166
        Me.lblSumRX_Group2.Text = "RX Group"
        '
        'lblMicMute
        '
        Me.lblMicMute.AutoSize = True
        Me.lblMicMute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMicMute.Location = New System.Drawing.Point(143, 84)
        Me.lblMicMute.Name = "lblMicMute"
        Me.lblMicMute.Size = New System.Drawing.Size(58, 13)
        Me.lblMicMute.TabIndex = 176
        Me.lblMicMute.Text = "lblMicMute"
        Me.lblMicMute.Visible = False
        '
        'lblSumRX_Group
        '
        Me.lblSumRX_Group.AutoSize = True
        Me.lblSumRX_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumRX_Group.Location = New System.Drawing.Point(356, 25)
        Me.lblSumRX_Group.Name = "lblSumRX_Group"
        Me.lblSumRX_Group.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumRX_Group.Size = New System.Drawing.Size(109, 15)
        Me.lblSumRX_Group.TabIndex = 165
        Me.lblSumRX_Group.Text = "lblSumRX_Group"
        '
        'lblMicMute2
        '
        Me.lblMicMute2.AutoSize = True
        Me.lblMicMute2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMicMute2.Location = New System.Drawing.Point(8, 84)
        Me.lblMicMute2.Name = "lblMicMute2"
        Me.lblMicMute2.Size = New System.Drawing.Size(61, 13)
        Me.lblMicMute2.TabIndex = 177
        Me.lblMicMute2.Text = "Audio Input"
        Me.lblMicMute2.Visible = False
        '
        'gbNXDN_SumProt
        '
        Me.gbNXDN_SumProt.Controls.Add(Me.Label41)
        Me.gbNXDN_SumProt.Controls.Add(Me.tlpSumNXDN)
        Me.gbNXDN_SumProt.Location = New System.Drawing.Point(339, 178)
        Me.gbNXDN_SumProt.Name = "gbNXDN_SumProt"
        Me.gbNXDN_SumProt.Size = New System.Drawing.Size(288, 192)
        Me.gbNXDN_SumProt.TabIndex = 194
        Me.gbNXDN_SumProt.TabStop = False
        Me.gbNXDN_SumProt.Text = "NXDN Protocol"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 73)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(0, 13)
        Me.Label41.TabIndex = 172
        '
        'tlpSumNXDN
        '
        Me.tlpSumNXDN.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpSumNXDN.ColumnCount = 2
        Me.tlpSumNXDN.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSumNXDN.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSumNXDN.Controls.Add(Me.lblSumPreambleLength2, 0, 7)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumPreambleLength, 1, 7)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumGenUnitID2, 0, 0)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumGenUnitID, 1, 0)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumRX_RAN2, 0, 1)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumRX_RAN, 1, 1)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumSQ_Type2, 0, 2)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumSQ_Type, 1, 2)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumTX_RAN2, 0, 3)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumTX_RAN, 1, 3)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumDestID2, 0, 4)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumDestID, 1, 4)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumCallType2, 0, 5)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumCallType, 1, 5)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumDataTXDelay2, 0, 6)
        Me.tlpSumNXDN.Controls.Add(Me.lblSumDataTXDelay, 1, 6)
        Me.tlpSumNXDN.Location = New System.Drawing.Point(6, 15)
        Me.tlpSumNXDN.Name = "tlpSumNXDN"
        Me.tlpSumNXDN.RowCount = 8
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSumNXDN.Size = New System.Drawing.Size(282, 173)
        Me.tlpSumNXDN.TabIndex = 189
        '
        'lblSumPreambleLength2
        '
        Me.lblSumPreambleLength2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumPreambleLength2.AutoSize = True
        Me.lblSumPreambleLength2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumPreambleLength2.Location = New System.Drawing.Point(5, 152)
        Me.lblSumPreambleLength2.Name = "lblSumPreambleLength2"
        Me.lblSumPreambleLength2.Size = New System.Drawing.Size(154, 15)
        Me.lblSumPreambleLength2.TabIndex = 196
        Me.lblSumPreambleLength2.Text = "Preamble length (symbols)"
        '
        'lblSumPreambleLength
        '
        Me.lblSumPreambleLength.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumPreambleLength.AutoSize = True
        Me.lblSumPreambleLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumPreambleLength.Location = New System.Drawing.Point(167, 152)
        Me.lblSumPreambleLength.Name = "lblSumPreambleLength"
        Me.lblSumPreambleLength.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumPreambleLength.Size = New System.Drawing.Size(117, 15)
        Me.lblSumPreambleLength.TabIndex = 195
        Me.lblSumPreambleLength.Text = "lblPreambleLength"
        '
        'lblSumGenUnitID2
        '
        Me.lblSumGenUnitID2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumGenUnitID2.AutoSize = True
        Me.lblSumGenUnitID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumGenUnitID2.Location = New System.Drawing.Point(5, 4)
        Me.lblSumGenUnitID2.Name = "lblSumGenUnitID2"
        Me.lblSumGenUnitID2.Size = New System.Drawing.Size(116, 15)
        Me.lblSumGenUnitID2.TabIndex = 162
        Me.lblSumGenUnitID2.Text = "NXDN Unit ID (own)"
        '
        'lblSumGenUnitID
        '
        Me.lblSumGenUnitID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumGenUnitID.AutoSize = True
        Me.lblSumGenUnitID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumGenUnitID.Location = New System.Drawing.Point(167, 4)
        Me.lblSumGenUnitID.Name = "lblSumGenUnitID"
        Me.lblSumGenUnitID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumGenUnitID.Size = New System.Drawing.Size(108, 15)
        Me.lblSumGenUnitID.TabIndex = 161
        Me.lblSumGenUnitID.Text = "lblSumGenUnitID"
        '
        'lblSumRX_RAN2
        '
        Me.lblSumRX_RAN2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumRX_RAN2.AutoSize = True
        Me.lblSumRX_RAN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumRX_RAN2.Location = New System.Drawing.Point(5, 25)
        Me.lblSumRX_RAN2.Name = "lblSumRX_RAN2"
        Me.lblSumRX_RAN2.Size = New System.Drawing.Size(52, 15)
        Me.lblSumRX_RAN2.TabIndex = 168
        Me.lblSumRX_RAN2.Text = "RX RAN"
        '
        'lblSumRX_RAN
        '
        Me.lblSumRX_RAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumRX_RAN.AutoSize = True
        Me.lblSumRX_RAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumRX_RAN.Location = New System.Drawing.Point(167, 25)
        Me.lblSumRX_RAN.Name = "lblSumRX_RAN"
        Me.lblSumRX_RAN.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumRX_RAN.Size = New System.Drawing.Size(100, 15)
        Me.lblSumRX_RAN.TabIndex = 167
        Me.lblSumRX_RAN.Text = "lblSumRX_RAN"
        '
        'lblSumSQ_Type2
        '
        Me.lblSumSQ_Type2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumSQ_Type2.AutoSize = True
        Me.lblSumSQ_Type2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumSQ_Type2.Location = New System.Drawing.Point(5, 46)
        Me.lblSumSQ_Type2.Name = "lblSumSQ_Type2"
        Me.lblSumSQ_Type2.Size = New System.Drawing.Size(81, 15)
        Me.lblSumSQ_Type2.TabIndex = 174
        Me.lblSumSQ_Type2.Text = "Squelch Type"
        '
        'lblSumSQ_Type
        '
        Me.lblSumSQ_Type.AutoSize = True
        Me.lblSumSQ_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumSQ_Type.Location = New System.Drawing.Point(167, 44)
        Me.lblSumSQ_Type.Name = "lblSumSQ_Type"
        Me.lblSumSQ_Type.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumSQ_Type.Size = New System.Drawing.Size(101, 15)
        Me.lblSumSQ_Type.TabIndex = 173
        Me.lblSumSQ_Type.Text = "lblSumSQ_Type"
        '
        'lblSumTX_RAN2
        '
        Me.lblSumTX_RAN2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumTX_RAN2.AutoSize = True
        Me.lblSumTX_RAN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumTX_RAN2.Location = New System.Drawing.Point(5, 67)
        Me.lblSumTX_RAN2.Name = "lblSumTX_RAN2"
        Me.lblSumTX_RAN2.Size = New System.Drawing.Size(50, 15)
        Me.lblSumTX_RAN2.TabIndex = 176
        Me.lblSumTX_RAN2.Text = "TX RAN"
        '
        'lblSumTX_RAN
        '
        Me.lblSumTX_RAN.AutoSize = True
        Me.lblSumTX_RAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumTX_RAN.Location = New System.Drawing.Point(167, 65)
        Me.lblSumTX_RAN.Name = "lblSumTX_RAN"
        Me.lblSumTX_RAN.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumTX_RAN.Size = New System.Drawing.Size(98, 15)
        Me.lblSumTX_RAN.TabIndex = 175
        Me.lblSumTX_RAN.Text = "lblSumTX_RAN"
        '
        'lblSumDestID2
        '
        Me.lblSumDestID2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumDestID2.AutoSize = True
        Me.lblSumDestID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumDestID2.Location = New System.Drawing.Point(5, 88)
        Me.lblSumDestID2.Name = "lblSumDestID2"
        Me.lblSumDestID2.Size = New System.Drawing.Size(84, 15)
        Me.lblSumDestID2.TabIndex = 184
        Me.lblSumDestID2.Text = "Destination ID"
        '
        'lblSumDestID
        '
        Me.lblSumDestID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumDestID.AutoSize = True
        Me.lblSumDestID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumDestID.Location = New System.Drawing.Point(167, 88)
        Me.lblSumDestID.Name = "lblSumDestID"
        Me.lblSumDestID.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumDestID.Size = New System.Drawing.Size(88, 15)
        Me.lblSumDestID.TabIndex = 183
        Me.lblSumDestID.Text = "lblSumDestID"
        '
        'lblSumCallType2
        '
        Me.lblSumCallType2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumCallType2.AutoSize = True
        Me.lblSumCallType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumCallType2.Location = New System.Drawing.Point(5, 109)
        Me.lblSumCallType2.Name = "lblSumCallType2"
        Me.lblSumCallType2.Size = New System.Drawing.Size(57, 15)
        Me.lblSumCallType2.TabIndex = 185
        Me.lblSumCallType2.Text = "Call Type"
        '
        'lblSumCallType
        '
        Me.lblSumCallType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumCallType.AutoSize = True
        Me.lblSumCallType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumCallType.Location = New System.Drawing.Point(167, 109)
        Me.lblSumCallType.Name = "lblSumCallType"
        Me.lblSumCallType.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumCallType.Size = New System.Drawing.Size(98, 15)
        Me.lblSumCallType.TabIndex = 182
        Me.lblSumCallType.Text = "lblSumCallType"
        '
        'lblSumDataTXDelay2
        '
        Me.lblSumDataTXDelay2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumDataTXDelay2.AutoSize = True
        Me.lblSumDataTXDelay2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumDataTXDelay2.Location = New System.Drawing.Point(5, 130)
        Me.lblSumDataTXDelay2.Name = "lblSumDataTXDelay2"
        Me.lblSumDataTXDelay2.Size = New System.Drawing.Size(116, 15)
        Me.lblSumDataTXDelay2.TabIndex = 187
        Me.lblSumDataTXDelay2.Text = "Data TX Delay Time"
        '
        'lblSumDataTXDelay
        '
        Me.lblSumDataTXDelay.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSumDataTXDelay.AutoSize = True
        Me.lblSumDataTXDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumDataTXDelay.Location = New System.Drawing.Point(167, 130)
        Me.lblSumDataTXDelay.Name = "lblSumDataTXDelay"
        Me.lblSumDataTXDelay.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSumDataTXDelay.Size = New System.Drawing.Size(123, 15)
        Me.lblSumDataTXDelay.TabIndex = 186
        Me.lblSumDataTXDelay.Text = "lblSumDataTXDelay"
        '
        'gbSumPerChVal
        '
        Me.gbSumPerChVal.Controls.Add(Me.TableLayoutPanel3)
        Me.gbSumPerChVal.Location = New System.Drawing.Point(339, -2)
        Me.gbSumPerChVal.Name = "gbSumPerChVal"
        Me.gbSumPerChVal.Size = New System.Drawing.Size(288, 140)
        Me.gbSumPerChVal.TabIndex = 192
        Me.gbSumPerChVal.TabStop = False
        Me.gbSumPerChVal.Text = "Per Channel Values:"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.lblSumPerChVal1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSumPerChVal2, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPWRHCh, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPWRLCh0, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRXFreq_1, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTXFreq_1, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblMODBALCh, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblDevCh, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRXFreq_2, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTXFreq_2, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPWRHCh1, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPWRLCh1, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblMODBALCh1, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblDevCh1, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPWRLCh2, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblMODBALCh2, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPWRHCh2, 2, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.lblDevCh2, 2, 3)
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 15)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 7
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(288, 122)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'lblSumPerChVal1
        '
        Me.lblSumPerChVal1.AutoSize = True
        Me.lblSumPerChVal1.Location = New System.Drawing.Point(105, 1)
        Me.lblSumPerChVal1.Name = "lblSumPerChVal1"
        Me.lblSumPerChVal1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblSumPerChVal1.Size = New System.Drawing.Size(59, 15)
        Me.lblSumPerChVal1.TabIndex = 0
        Me.lblSumPerChVal1.Text = " Channel A"
        '
        'lblSumPerChVal2
        '
        Me.lblSumPerChVal2.AutoSize = True
        Me.lblSumPerChVal2.Location = New System.Drawing.Point(198, 1)
        Me.lblSumPerChVal2.Name = "lblSumPerChVal2"
        Me.lblSumPerChVal2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblSumPerChVal2.Size = New System.Drawing.Size(59, 15)
        Me.lblSumPerChVal2.TabIndex = 1
        Me.lblSumPerChVal2.Text = " Channel B"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 13)
        Me.Label19.TabIndex = 101
        Me.Label19.Text = "TX Frequency"
        '
        'lblPWRHCh
        '
        Me.lblPWRHCh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPWRHCh.AutoSize = True
        Me.lblPWRHCh.Location = New System.Drawing.Point(4, 105)
        Me.lblPWRHCh.Name = "lblPWRHCh"
        Me.lblPWRHCh.Size = New System.Drawing.Size(79, 13)
        Me.lblPWRHCh.TabIndex = 79
        Me.lblPWRHCh.Text = "TX High Power"
        '
        'lblPWRLCh0
        '
        Me.lblPWRLCh0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPWRLCh0.AutoSize = True
        Me.lblPWRLCh0.Location = New System.Drawing.Point(4, 87)
        Me.lblPWRLCh0.Name = "lblPWRLCh0"
        Me.lblPWRLCh0.Size = New System.Drawing.Size(77, 13)
        Me.lblPWRLCh0.TabIndex = 80
        Me.lblPWRLCh0.Text = "TX Low Power"
        '
        'lblRXFreq_1
        '
        Me.lblRXFreq_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRXFreq_1.AutoSize = True
        Me.lblRXFreq_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXFreq_1.Location = New System.Drawing.Point(105, 36)
        Me.lblRXFreq_1.Name = "lblRXFreq_1"
        Me.lblRXFreq_1.Size = New System.Drawing.Size(86, 13)
        Me.lblRXFreq_1.TabIndex = 139
        Me.lblRXFreq_1.Text = "lblRXFreq_1"
        '
        'lblTXFreq_1
        '
        Me.lblTXFreq_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTXFreq_1.AutoSize = True
        Me.lblTXFreq_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXFreq_1.Location = New System.Drawing.Point(105, 19)
        Me.lblTXFreq_1.Name = "lblTXFreq_1"
        Me.lblTXFreq_1.Size = New System.Drawing.Size(86, 13)
        Me.lblTXFreq_1.TabIndex = 140
        Me.lblTXFreq_1.Text = "lblTXFreq_1"
        '
        'lblMODBALCh
        '
        Me.lblMODBALCh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMODBALCh.AutoSize = True
        Me.lblMODBALCh.Location = New System.Drawing.Point(4, 70)
        Me.lblMODBALCh.Name = "lblMODBALCh"
        Me.lblMODBALCh.Size = New System.Drawing.Size(46, 13)
        Me.lblMODBALCh.TabIndex = 78
        Me.lblMODBALCh.Text = "Balance"
        '
        'lblDevCh
        '
        Me.lblDevCh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDevCh.AutoSize = True
        Me.lblDevCh.Location = New System.Drawing.Point(4, 53)
        Me.lblDevCh.Name = "lblDevCh"
        Me.lblDevCh.Size = New System.Drawing.Size(52, 13)
        Me.lblDevCh.TabIndex = 77
        Me.lblDevCh.Text = "Deviation"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 13)
        Me.Label25.TabIndex = 102
        Me.Label25.Text = "RX Frequency"
        '
        'lblRXFreq_2
        '
        Me.lblRXFreq_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRXFreq_2.AutoSize = True
        Me.lblRXFreq_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXFreq_2.Location = New System.Drawing.Point(198, 36)
        Me.lblRXFreq_2.Name = "lblRXFreq_2"
        Me.lblRXFreq_2.Size = New System.Drawing.Size(86, 13)
        Me.lblRXFreq_2.TabIndex = 136
        Me.lblRXFreq_2.Text = "lblRXFreq_2"
        '
        'lblTXFreq_2
        '
        Me.lblTXFreq_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTXFreq_2.AutoSize = True
        Me.lblTXFreq_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXFreq_2.Location = New System.Drawing.Point(198, 19)
        Me.lblTXFreq_2.Name = "lblTXFreq_2"
        Me.lblTXFreq_2.Size = New System.Drawing.Size(86, 13)
        Me.lblTXFreq_2.TabIndex = 137
        Me.lblTXFreq_2.Text = "lblTXFreq_2"
        '
        'lblPWRHCh1
        '
        Me.lblPWRHCh1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPWRHCh1.Location = New System.Drawing.Point(105, 103)
        Me.lblPWRHCh1.Name = "lblPWRHCh1"
        Me.lblPWRHCh1.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblPWRHCh1.Size = New System.Drawing.Size(86, 18)
        Me.lblPWRHCh1.TabIndex = 97
        Me.lblPWRHCh1.Text = "125"
        '
        'lblPWRLCh1
        '
        Me.lblPWRLCh1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPWRLCh1.Location = New System.Drawing.Point(105, 86)
        Me.lblPWRLCh1.Name = "lblPWRLCh1"
        Me.lblPWRLCh1.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblPWRLCh1.Size = New System.Drawing.Size(86, 16)
        Me.lblPWRLCh1.TabIndex = 98
        Me.lblPWRLCh1.Text = "125"
        '
        'lblMODBALCh1
        '
        Me.lblMODBALCh1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMODBALCh1.Location = New System.Drawing.Point(105, 69)
        Me.lblMODBALCh1.Name = "lblMODBALCh1"
        Me.lblMODBALCh1.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblMODBALCh1.Size = New System.Drawing.Size(86, 16)
        Me.lblMODBALCh1.TabIndex = 82
        Me.lblMODBALCh1.Text = "125"
        '
        'lblDevCh1
        '
        Me.lblDevCh1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevCh1.Location = New System.Drawing.Point(105, 52)
        Me.lblDevCh1.Name = "lblDevCh1"
        Me.lblDevCh1.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblDevCh1.Size = New System.Drawing.Size(86, 16)
        Me.lblDevCh1.TabIndex = 70
        Me.lblDevCh1.Text = "15"
        '
        'lblPWRLCh2
        '
        Me.lblPWRLCh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPWRLCh2.Location = New System.Drawing.Point(198, 86)
        Me.lblPWRLCh2.Name = "lblPWRLCh2"
        Me.lblPWRLCh2.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblPWRLCh2.Size = New System.Drawing.Size(86, 16)
        Me.lblPWRLCh2.TabIndex = 85
        Me.lblPWRLCh2.Text = "125"
        '
        'lblMODBALCh2
        '
        Me.lblMODBALCh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMODBALCh2.Location = New System.Drawing.Point(198, 69)
        Me.lblMODBALCh2.Name = "lblMODBALCh2"
        Me.lblMODBALCh2.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblMODBALCh2.Size = New System.Drawing.Size(86, 16)
        Me.lblMODBALCh2.TabIndex = 83
        Me.lblMODBALCh2.Text = "125"
        '
        'lblPWRHCh2
        '
        Me.lblPWRHCh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPWRHCh2.Location = New System.Drawing.Point(198, 103)
        Me.lblPWRHCh2.Name = "lblPWRHCh2"
        Me.lblPWRHCh2.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblPWRHCh2.Size = New System.Drawing.Size(86, 18)
        Me.lblPWRHCh2.TabIndex = 100
        Me.lblPWRHCh2.Text = "125"
        '
        'lblDevCh2
        '
        Me.lblDevCh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDevCh2.Location = New System.Drawing.Point(198, 52)
        Me.lblDevCh2.Name = "lblDevCh2"
        Me.lblDevCh2.Padding = New System.Windows.Forms.Padding(23, 1, 0, 0)
        Me.lblDevCh2.Size = New System.Drawing.Size(86, 16)
        Me.lblDevCh2.TabIndex = 71
        Me.lblDevCh2.Text = "15"
        '
        'gbSumRadioID
        '
        Me.gbSumRadioID.Controls.Add(Me.tlpSumRadioID)
        Me.gbSumRadioID.Location = New System.Drawing.Point(3, -2)
        Me.gbSumRadioID.Name = "gbSumRadioID"
        Me.gbSumRadioID.Size = New System.Drawing.Size(330, 152)
        Me.gbSumRadioID.TabIndex = 190
        Me.gbSumRadioID.TabStop = False
        Me.gbSumRadioID.Text = "Radio ID:"
        '
        'tlpSumRadioID
        '
        Me.tlpSumRadioID.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpSumRadioID.ColumnCount = 2
        Me.tlpSumRadioID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.tlpSumRadioID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSumRadioID.Controls.Add(Me.lblFirmware, 1, 7)
        Me.tlpSumRadioID.Controls.Add(Me.lblConnector, 1, 3)
        Me.tlpSumRadioID.Controls.Add(Me.lblSupplyVolts, 1, 6)
        Me.tlpSumRadioID.Controls.Add(Me.lblIFBandwidth, 1, 4)
        Me.tlpSumRadioID.Controls.Add(Me.lblMaxPow, 1, 5)
        Me.tlpSumRadioID.Controls.Add(Me.lblSN2, 1, 1)
        Me.tlpSumRadioID.Controls.Add(Me.lblModel2, 1, 0)
        Me.tlpSumRadioID.Controls.Add(Me.lblFreqRange, 1, 2)
        Me.tlpSumRadioID.Controls.Add(Me.lblFirmware2, 0, 7)
        Me.tlpSumRadioID.Controls.Add(Me.lblSupplyVolts2, 0, 6)
        Me.tlpSumRadioID.Controls.Add(Me.lblMaxPow2, 0, 5)
        Me.tlpSumRadioID.Controls.Add(Me.lblIFBandwidth2, 0, 4)
        Me.tlpSumRadioID.Controls.Add(Me.lblConnector2, 0, 3)
        Me.tlpSumRadioID.Controls.Add(Me.lblFreqRange2, 0, 2)
        Me.tlpSumRadioID.Controls.Add(Me.lblSN3, 0, 1)
        Me.tlpSumRadioID.Controls.Add(Me.lblModel3, 0, 0)
        Me.tlpSumRadioID.Location = New System.Drawing.Point(0, 13)
        Me.tlpSumRadioID.Name = "tlpSumRadioID"
        Me.tlpSumRadioID.RowCount = 8
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumRadioID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSumRadioID.Size = New System.Drawing.Size(330, 139)
        Me.tlpSumRadioID.TabIndex = 186
        '
        'lblFirmware
        '
        Me.lblFirmware.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirmware.AutoSize = True
        Me.lblFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmware.Location = New System.Drawing.Point(160, 121)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblFirmware.Size = New System.Drawing.Size(77, 15)
        Me.lblFirmware.TabIndex = 153
        Me.lblFirmware.Text = "lblFirmware"
        '
        'lblConnector
        '
        Me.lblConnector.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblConnector.AutoSize = True
        Me.lblConnector.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnector.Location = New System.Drawing.Point(160, 53)
        Me.lblConnector.Name = "lblConnector"
        Me.lblConnector.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblConnector.Size = New System.Drawing.Size(81, 15)
        Me.lblConnector.TabIndex = 66
        Me.lblConnector.Text = "lblConnector"
        '
        'lblSupplyVolts
        '
        Me.lblSupplyVolts.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSupplyVolts.AutoSize = True
        Me.lblSupplyVolts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupplyVolts.Location = New System.Drawing.Point(160, 104)
        Me.lblSupplyVolts.Name = "lblSupplyVolts"
        Me.lblSupplyVolts.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSupplyVolts.Size = New System.Drawing.Size(88, 15)
        Me.lblSupplyVolts.TabIndex = 71
        Me.lblSupplyVolts.Text = "lblSupplyVolts"
        '
        'lblIFBandwidth
        '
        Me.lblIFBandwidth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIFBandwidth.AutoSize = True
        Me.lblIFBandwidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIFBandwidth.Location = New System.Drawing.Point(160, 70)
        Me.lblIFBandwidth.Name = "lblIFBandwidth"
        Me.lblIFBandwidth.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIFBandwidth.Size = New System.Drawing.Size(93, 15)
        Me.lblIFBandwidth.TabIndex = 75
        Me.lblIFBandwidth.Text = "lblIFBandwidth"
        '
        'lblMaxPow
        '
        Me.lblMaxPow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaxPow.AutoSize = True
        Me.lblMaxPow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxPow.Location = New System.Drawing.Point(160, 87)
        Me.lblMaxPow.Name = "lblMaxPow"
        Me.lblMaxPow.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMaxPow.Size = New System.Drawing.Size(73, 15)
        Me.lblMaxPow.TabIndex = 73
        Me.lblMaxPow.Text = "lblMaxPow"
        '
        'lblSN2
        '
        Me.lblSN2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSN2.AutoSize = True
        Me.lblSN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN2.Location = New System.Drawing.Point(160, 19)
        Me.lblSN2.Name = "lblSN2"
        Me.lblSN2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSN2.Size = New System.Drawing.Size(32, 15)
        Me.lblSN2.TabIndex = 62
        Me.lblSN2.Text = "SN:"
        '
        'lblModel2
        '
        Me.lblModel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblModel2.AutoSize = True
        Me.lblModel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel2.Location = New System.Drawing.Point(160, 2)
        Me.lblModel2.Name = "lblModel2"
        Me.lblModel2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblModel2.Size = New System.Drawing.Size(165, 15)
        Me.lblModel2.TabIndex = 49
        Me.lblModel2.Text = "Model:"
        '
        'lblFreqRange
        '
        Me.lblFreqRange.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFreqRange.AutoSize = True
        Me.lblFreqRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqRange.Location = New System.Drawing.Point(160, 36)
        Me.lblFreqRange.Name = "lblFreqRange"
        Me.lblFreqRange.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblFreqRange.Size = New System.Drawing.Size(87, 15)
        Me.lblFreqRange.TabIndex = 68
        Me.lblFreqRange.Text = "lblFreqRange"
        '
        'lblFirmware2
        '
        Me.lblFirmware2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirmware2.AutoSize = True
        Me.lblFirmware2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmware2.Location = New System.Drawing.Point(5, 121)
        Me.lblFirmware2.Name = "lblFirmware2"
        Me.lblFirmware2.Size = New System.Drawing.Size(103, 15)
        Me.lblFirmware2.TabIndex = 154
        Me.lblFirmware2.Text = "Firmware Version"
        '
        'lblSupplyVolts2
        '
        Me.lblSupplyVolts2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSupplyVolts2.AutoSize = True
        Me.lblSupplyVolts2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupplyVolts2.Location = New System.Drawing.Point(5, 104)
        Me.lblSupplyVolts2.Name = "lblSupplyVolts2"
        Me.lblSupplyVolts2.Size = New System.Drawing.Size(88, 15)
        Me.lblSupplyVolts2.TabIndex = 72
        Me.lblSupplyVolts2.Text = "Supply Voltage"
        '
        'lblMaxPow2
        '
        Me.lblMaxPow2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaxPow2.AutoSize = True
        Me.lblMaxPow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxPow2.Location = New System.Drawing.Point(5, 87)
        Me.lblMaxPow2.Name = "lblMaxPow2"
        Me.lblMaxPow2.Size = New System.Drawing.Size(101, 15)
        Me.lblMaxPow2.TabIndex = 74
        Me.lblMaxPow2.Text = "Maximum Power"
        '
        'lblIFBandwidth2
        '
        Me.lblIFBandwidth2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIFBandwidth2.AutoSize = True
        Me.lblIFBandwidth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIFBandwidth2.Location = New System.Drawing.Point(5, 70)
        Me.lblIFBandwidth2.Name = "lblIFBandwidth2"
        Me.lblIFBandwidth2.Size = New System.Drawing.Size(78, 15)
        Me.lblIFBandwidth2.TabIndex = 76
        Me.lblIFBandwidth2.Text = "IF Bandwidth"
        '
        'lblConnector2
        '
        Me.lblConnector2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblConnector2.AutoSize = True
        Me.lblConnector2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnector2.Location = New System.Drawing.Point(5, 53)
        Me.lblConnector2.Name = "lblConnector2"
        Me.lblConnector2.Size = New System.Drawing.Size(82, 15)
        Me.lblConnector2.TabIndex = 67
        Me.lblConnector2.Text = "RF Connector"
        '
        'lblFreqRange2
        '
        Me.lblFreqRange2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFreqRange2.AutoSize = True
        Me.lblFreqRange2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreqRange2.Location = New System.Drawing.Point(5, 36)
        Me.lblFreqRange2.Name = "lblFreqRange2"
        Me.lblFreqRange2.Size = New System.Drawing.Size(104, 15)
        Me.lblFreqRange2.TabIndex = 64
        Me.lblFreqRange2.Text = "Frequency Range"
        '
        'lblSN3
        '
        Me.lblSN3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSN3.AutoSize = True
        Me.lblSN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN3.Location = New System.Drawing.Point(5, 19)
        Me.lblSN3.Name = "lblSN3"
        Me.lblSN3.Size = New System.Drawing.Size(87, 15)
        Me.lblSN3.TabIndex = 63
        Me.lblSN3.Text = "Serial Number"
        '
        'lblModel3
        '
        Me.lblModel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblModel3.AutoSize = True
        Me.lblModel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel3.Location = New System.Drawing.Point(5, 2)
        Me.lblModel3.Name = "lblModel3"
        Me.lblModel3.Size = New System.Drawing.Size(42, 15)
        Me.lblModel3.TabIndex = 50
        Me.lblModel3.Text = "Model"
        '
        'gbSumProt
        '
        Me.gbSumProt.Controls.Add(Me.TableLayoutPanel6)
        Me.gbSumProt.Location = New System.Drawing.Point(339, 139)
        Me.gbSumProt.Name = "gbSumProt"
        Me.gbSumProt.Size = New System.Drawing.Size(288, 33)
        Me.gbSumProt.TabIndex = 189
        Me.gbSumProt.TabStop = False
        Me.gbSumProt.Text = "Mode"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    End Sub

End Class
