Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAnalogUsageTabs()

        Me.GroupBox24.Controls.Add(Me.rbCon_Other)
        Me.GroupBox24.Controls.Add(Me.rbCon_S)
        Me.GroupBox24.Controls.Add(Me.rtbConnector)
        Me.GroupBox24.Controls.Add(Me.rbCon_M)
        Me.GroupBox24.Controls.Add(Me.rbCon_B)
        Me.GroupBox24.Location = New System.Drawing.Point(195, 19)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(84, 144)
        Me.GroupBox24.TabIndex = 1
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Connector"
        '
        'lbl_Connector
        '
        Me.lbl_Connector.AutoSize = True
        Me.lbl_Connector.Location = New System.Drawing.Point(58, 115)
        Me.lbl_Connector.Name = "lbl_Connector"
        Me.lbl_Connector.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Connector.TabIndex = 52
        Me.lbl_Connector.Text = "?"
        '
        'rbCon_Other
        '
        Me.rbCon_Other.AutoSize = True
        Me.rbCon_Other.Location = New System.Drawing.Point(15, 85)
        Me.rbCon_Other.Name = "rbCon_Other"
        Me.rbCon_Other.Size = New System.Drawing.Size(55, 19)
        Me.rbCon_Other.TabIndex = 15
        Me.rbCon_Other.TabStop = True
        Me.rbCon_Other.Text = "Other"
        Me.rbCon_Other.UseVisualStyleBackColor = True
        '
        'rbCon_S
        '
        Me.rbCon_S.AutoSize = True
        Me.rbCon_S.Location = New System.Drawing.Point(15, 62)
        Me.rbCon_S.Name = "rbCon_S"
        Me.rbCon_S.Size = New System.Drawing.Size(33, 19)
        Me.rbCon_S.TabIndex = 13
        Me.rbCon_S.TabStop = True
        Me.rbCon_S.Text = "S"
        Me.rbCon_S.UseVisualStyleBackColor = True
        '
        'rtbConnector
        '
        Me.rtbConnector.Location = New System.Drawing.Point(15, 110)
        Me.rtbConnector.MaxLength = 2
        Me.rtbConnector.Name = "rtbConnector"
        Me.rtbConnector.Size = New System.Drawing.Size(36, 21)
        Me.rtbConnector.TabIndex = 10
        Me.rtbConnector.Text = ""
        '
        'rbCon_M
        '
        Me.rbCon_M.AutoSize = True
        Me.rbCon_M.Location = New System.Drawing.Point(15, 39)
        Me.rbCon_M.Name = "rbCon_M"
        Me.rbCon_M.Size = New System.Drawing.Size(36, 19)
        Me.rbCon_M.TabIndex = 12
        Me.rbCon_M.TabStop = True
        Me.rbCon_M.Text = "M"
        Me.rbCon_M.UseVisualStyleBackColor = True
        '
        'rbCon_B
        '
        Me.rbCon_B.AutoSize = True
        Me.rbCon_B.Location = New System.Drawing.Point(15, 16)
        Me.rbCon_B.Name = "rbCon_B"
        Me.rbCon_B.Size = New System.Drawing.Size(33, 19)
        Me.rbCon_B.TabIndex = 10
        Me.rbCon_B.TabStop = True
        Me.rbCon_B.Text = "B"
        Me.rbCon_B.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rtbSubBand)
        Me.GroupBox4.Controls.Add(Me.lbl_SubBand)
        Me.GroupBox4.Controls.Add(Me.rbSBOther)
        Me.GroupBox4.Controls.Add(Me.rbSB_0)
        Me.GroupBox4.Controls.Add(Me.rbSB_M)
        Me.GroupBox4.Controls.Add(Me.rbSB_G)
        Me.GroupBox4.Controls.Add(Me.rbSB_B)
        Me.GroupBox4.Controls.Add(Me.rbSB_A)
        Me.GroupBox4.Location = New System.Drawing.Point(105, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(84, 183)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sub-Band"
        '
        'rtbSubBand
        '
        Me.rtbSubBand.Location = New System.Drawing.Point(15, 151)
        Me.rtbSubBand.MaxLength = 2
        Me.rtbSubBand.Name = "rtbSubBand"
        Me.rtbSubBand.Size = New System.Drawing.Size(36, 21)
        Me.rtbSubBand.TabIndex = 9
        Me.rtbSubBand.Text = ""
        '
        'lbl_SubBand
        '
        Me.lbl_SubBand.AutoSize = True
        Me.lbl_SubBand.Location = New System.Drawing.Point(57, 154)
        Me.lbl_SubBand.Name = "lbl_SubBand"
        Me.lbl_SubBand.Size = New System.Drawing.Size(14, 15)
        Me.lbl_SubBand.TabIndex = 9
        Me.lbl_SubBand.Text = "?"
        '
        'rbSBOther
        '
        Me.rbSBOther.AutoSize = True
        Me.rbSBOther.Location = New System.Drawing.Point(15, 128)
        Me.rbSBOther.Name = "rbSBOther"
        Me.rbSBOther.Size = New System.Drawing.Size(55, 19)
        Me.rbSBOther.TabIndex = 9
        Me.rbSBOther.TabStop = True
        Me.rbSBOther.Text = "Other"
        Me.rbSBOther.UseVisualStyleBackColor = True
        '
        'rbSB_0
        '
        Me.rbSB_0.AutoSize = True
        Me.rbSB_0.Location = New System.Drawing.Point(15, 109)
        Me.rbSB_0.Name = "rbSB_0"
        Me.rbSB_0.Size = New System.Drawing.Size(32, 19)
        Me.rbSB_0.TabIndex = 8
        Me.rbSB_0.TabStop = True
        Me.rbSB_0.Text = "0"
        Me.rbSB_0.UseVisualStyleBackColor = True
        '
        'rbSB_M
        '
        Me.rbSB_M.AutoSize = True
        Me.rbSB_M.Location = New System.Drawing.Point(15, 86)
        Me.rbSB_M.Name = "rbSB_M"
        Me.rbSB_M.Size = New System.Drawing.Size(36, 19)
        Me.rbSB_M.TabIndex = 7
        Me.rbSB_M.TabStop = True
        Me.rbSB_M.Text = "M"
        Me.rbSB_M.UseVisualStyleBackColor = True
        '
        'rbSB_G
        '
        Me.rbSB_G.AutoSize = True
        Me.rbSB_G.Location = New System.Drawing.Point(15, 63)
        Me.rbSB_G.Name = "rbSB_G"
        Me.rbSB_G.Size = New System.Drawing.Size(34, 19)
        Me.rbSB_G.TabIndex = 6
        Me.rbSB_G.TabStop = True
        Me.rbSB_G.Text = "G"
        Me.rbSB_G.UseVisualStyleBackColor = True
        '
        'rbSB_B
        '
        Me.rbSB_B.AutoSize = True
        Me.rbSB_B.Location = New System.Drawing.Point(15, 40)
        Me.rbSB_B.Name = "rbSB_B"
        Me.rbSB_B.Size = New System.Drawing.Size(33, 19)
        Me.rbSB_B.TabIndex = 5
        Me.rbSB_B.TabStop = True
        Me.rbSB_B.Text = "B"
        Me.rbSB_B.UseVisualStyleBackColor = True
        '
        'rbSB_A
        '
        Me.rbSB_A.AutoSize = True
        Me.rbSB_A.Location = New System.Drawing.Point(15, 17)
        Me.rbSB_A.Name = "rbSB_A"
        Me.rbSB_A.Size = New System.Drawing.Size(32, 19)
        Me.rbSB_A.TabIndex = 4
        Me.rbSB_A.TabStop = True
        Me.rbSB_A.Text = "A"
        Me.rbSB_A.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.lbl_Bandwidth)
        Me.GroupBox25.Controls.Add(Me.rbBW_Other)
        Me.GroupBox25.Controls.Add(Me.rtbBandwidth)
        Me.GroupBox25.Controls.Add(Me.rbBW_W)
        Me.GroupBox25.Controls.Add(Me.rbBW_N)
        Me.GroupBox25.Controls.Add(Me.rbBW_S)
        Me.GroupBox25.Location = New System.Drawing.Point(285, 19)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(84, 144)
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Bandwidth"
        '
        'lbl_Bandwidth
        '
        Me.lbl_Bandwidth.AutoSize = True
        Me.lbl_Bandwidth.Location = New System.Drawing.Point(58, 113)
        Me.lbl_Bandwidth.Name = "lbl_Bandwidth"
        Me.lbl_Bandwidth.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Bandwidth.TabIndex = 53
        Me.lbl_Bandwidth.Text = "?"
        '
        'rbBW_Other
        '
        Me.rbBW_Other.AutoSize = True
        Me.rbBW_Other.Location = New System.Drawing.Point(16, 85)
        Me.rbBW_Other.Name = "rbBW_Other"
        Me.rbBW_Other.Size = New System.Drawing.Size(55, 19)
        Me.rbBW_Other.TabIndex = 17
        Me.rbBW_Other.TabStop = True
        Me.rbBW_Other.Text = "Other"
        Me.rbBW_Other.UseVisualStyleBackColor = True
        '
        'rtbBandwidth
        '
        Me.rtbBandwidth.Location = New System.Drawing.Point(16, 110)
        Me.rtbBandwidth.MaxLength = 2
        Me.rtbBandwidth.Name = "rtbBandwidth"
        Me.rtbBandwidth.Size = New System.Drawing.Size(36, 21)
        Me.rtbBandwidth.TabIndex = 11
        Me.rtbBandwidth.Text = ""
        '
        'rbBW_W
        '
        Me.rbBW_W.AutoSize = True
        Me.rbBW_W.Location = New System.Drawing.Point(16, 62)
        Me.rbBW_W.Name = "rbBW_W"
        Me.rbBW_W.Size = New System.Drawing.Size(36, 19)
        Me.rbBW_W.TabIndex = 16
        Me.rbBW_W.TabStop = True
        Me.rbBW_W.Text = "W"
        Me.rbBW_W.UseVisualStyleBackColor = True
        '
        'rbBW_N
        '
        Me.rbBW_N.AutoSize = True
        Me.rbBW_N.Location = New System.Drawing.Point(16, 39)
        Me.rbBW_N.Name = "rbBW_N"
        Me.rbBW_N.Size = New System.Drawing.Size(34, 19)
        Me.rbBW_N.TabIndex = 15
        Me.rbBW_N.TabStop = True
        Me.rbBW_N.Text = "N"
        Me.rbBW_N.UseVisualStyleBackColor = True
        '
        'rbBW_S
        '
        Me.rbBW_S.AutoSize = True
        Me.rbBW_S.Location = New System.Drawing.Point(16, 16)
        Me.rbBW_S.Name = "rbBW_S"
        Me.rbBW_S.Size = New System.Drawing.Size(33, 19)
        Me.rbBW_S.TabIndex = 14
        Me.rbBW_S.TabStop = True
        Me.rbBW_S.Text = "S"
        Me.rbBW_S.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbUHF4)
        Me.GroupBox5.Controls.Add(Me.rbUHF3)
        Me.GroupBox5.Controls.Add(Me.rbVHF2)
        Me.GroupBox5.Controls.Add(Me.rbVHF1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(93, 126)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "BAND"
        '
        'rbUHF4
        '
        Me.rbUHF4.AutoSize = True
        Me.rbUHF4.Location = New System.Drawing.Point(15, 85)
        Me.rbUHF4.Name = "rbUHF4"
        Me.rbUHF4.Size = New System.Drawing.Size(74, 19)
        Me.rbUHF4.TabIndex = 3
        Me.rbUHF4.TabStop = True
        Me.rbUHF4.Text = "UHF 460"
        Me.rbUHF4.UseVisualStyleBackColor = True
        '
        'rbUHF3
        '
        Me.rbUHF3.AutoSize = True
        Me.rbUHF3.Location = New System.Drawing.Point(15, 62)
        Me.rbUHF3.Name = "rbUHF3"
        Me.rbUHF3.Size = New System.Drawing.Size(74, 19)
        Me.rbUHF3.TabIndex = 2
        Me.rbUHF3.TabStop = True
        Me.rbUHF3.Text = "UHF 360"
        Me.rbUHF3.UseVisualStyleBackColor = True
        '
        'rbVHF2
        '
        Me.rbVHF2.AutoSize = True
        Me.rbVHF2.Location = New System.Drawing.Point(15, 39)
        Me.rbVHF2.Name = "rbVHF2"
        Me.rbVHF2.Size = New System.Drawing.Size(72, 19)
        Me.rbVHF2.TabIndex = 1
        Me.rbVHF2.TabStop = True
        Me.rbVHF2.Text = "VHF 260"
        Me.rbVHF2.UseVisualStyleBackColor = True
        '
        'rbVHF1
        '
        Me.rbVHF1.AutoSize = True
        Me.rbVHF1.Location = New System.Drawing.Point(15, 16)
        Me.rbVHF1.Name = "rbVHF1"
        Me.rbVHF1.Size = New System.Drawing.Size(72, 19)
        Me.rbVHF1.TabIndex = 0
        Me.rbVHF1.TabStop = True
        Me.rbVHF1.Text = "VHF 160"
        Me.rbVHF1.UseVisualStyleBackColor = True
        '
        'tpAnalog
        '
        Me.tpAnalog.BackColor = System.Drawing.SystemColors.Control
        Me.tpAnalog.Controls.Add(Me.gbRXDeEmphasis)
        Me.tpAnalog.Controls.Add(Me.gbTXPreEmphasis)
        Me.tpAnalog.Controls.Add(Me.gbAudPAGN)
        Me.tpAnalog.Controls.Add(Me.gbRXGN)
        Me.tpAnalog.Controls.Add(Me.gbLoSqSet)
        Me.tpAnalog.Controls.Add(Me.gbTXGN)
        Me.tpAnalog.Controls.Add(Me.gbCDLogicLvl)
        Me.tpAnalog.Controls.Add(Me.gbSQEnabled)
        Me.tpAnalog.Controls.Add(Me.gbHiSq)
        Me.tpAnalog.Location = New System.Drawing.Point(4, 24)
        Me.tpAnalog.Name = "tpAnalog"
        Me.tpAnalog.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAnalog.Size = New System.Drawing.Size(758, 425)
        Me.tpAnalog.TabIndex = 6
        Me.tpAnalog.Text = "Analog"
        '
        'gbRXDeEmphasis
        '
        Me.gbRXDeEmphasis.Controls.Add(Me.rbRXFlat)
        Me.gbRXDeEmphasis.Controls.Add(Me.rbRXDE)
        Me.gbRXDeEmphasis.Location = New System.Drawing.Point(9, 59)
        Me.gbRXDeEmphasis.Name = "gbRXDeEmphasis"
        Me.gbRXDeEmphasis.Size = New System.Drawing.Size(202, 52)
        Me.gbRXDeEmphasis.TabIndex = 79
        Me.gbRXDeEmphasis.TabStop = False
        Me.gbRXDeEmphasis.Text = "RX De-emphasis"
        '
        'rbRXFlat
        '
        Me.rbRXFlat.AutoSize = True
        Me.rbRXFlat.Location = New System.Drawing.Point(105, 20)
        Me.rbRXFlat.Name = "rbRXFlat"
        Me.rbRXFlat.Size = New System.Drawing.Size(45, 19)
        Me.rbRXFlat.TabIndex = 3
        Me.rbRXFlat.TabStop = True
        Me.rbRXFlat.Text = "Flat"
        Me.rbRXFlat.UseVisualStyleBackColor = True
        '
        'rbRXDE
        '
        Me.rbRXDE.AutoSize = True
        Me.rbRXDE.Location = New System.Drawing.Point(12, 20)
        Me.rbRXDE.Name = "rbRXDE"
        Me.rbRXDE.Size = New System.Drawing.Size(41, 19)
        Me.rbRXDE.TabIndex = 2
        Me.rbRXDE.TabStop = True
        Me.rbRXDE.Text = "De"
        Me.rbRXDE.UseVisualStyleBackColor = True
        '
        'gbTXPreEmphasis
        '
        Me.gbTXPreEmphasis.Controls.Add(Me.rbTXFlat)
        Me.gbTXPreEmphasis.Controls.Add(Me.rbTXPre)
        Me.gbTXPreEmphasis.Location = New System.Drawing.Point(9, 2)
        Me.gbTXPreEmphasis.Name = "gbTXPreEmphasis"
        Me.gbTXPreEmphasis.Size = New System.Drawing.Size(202, 52)
        Me.gbTXPreEmphasis.TabIndex = 80
        Me.gbTXPreEmphasis.TabStop = False
        Me.gbTXPreEmphasis.Text = "TX Pre-emphasis"
        '
        'rbTXFlat
        '
        Me.rbTXFlat.AutoSize = True
        Me.rbTXFlat.Location = New System.Drawing.Point(105, 20)
        Me.rbTXFlat.Name = "rbTXFlat"
        Me.rbTXFlat.Size = New System.Drawing.Size(45, 19)
        Me.rbTXFlat.TabIndex = 3
        Me.rbTXFlat.TabStop = True
        Me.rbTXFlat.Text = "Flat"
        Me.rbTXFlat.UseVisualStyleBackColor = True
        '
        'rbTXPre
        '
        Me.rbTXPre.AutoSize = True
        Me.rbTXPre.Location = New System.Drawing.Point(12, 20)
        Me.rbTXPre.Name = "rbTXPre"
        Me.rbTXPre.Size = New System.Drawing.Size(44, 19)
        Me.rbTXPre.TabIndex = 2
        Me.rbTXPre.TabStop = True
        Me.rbTXPre.Text = "Pre"
        Me.rbTXPre.UseVisualStyleBackColor = True
        '
        'gbAudPAGN
        '
        Me.gbAudPAGN.Controls.Add(Me.hsAudPAGN)
        Me.gbAudPAGN.Controls.Add(Me.lblAudPAGN)
        Me.gbAudPAGN.Controls.Add(Me.rtbAudPAGN)
        Me.gbAudPAGN.Location = New System.Drawing.Point(346, 344)
        Me.gbAudPAGN.Name = "gbAudPAGN"
        Me.gbAudPAGN.Size = New System.Drawing.Size(370, 35)
        Me.gbAudPAGN.TabIndex = 78
        Me.gbAudPAGN.TabStop = False
        Me.gbAudPAGN.Visible = False
        '
        'hsAudPAGN
        '
        Me.hsAudPAGN.Location = New System.Drawing.Point(147, 15)
        Me.hsAudPAGN.Maximum = 264
        Me.hsAudPAGN.Name = "hsAudPAGN"
        Me.hsAudPAGN.Size = New System.Drawing.Size(174, 15)
        Me.hsAudPAGN.TabIndex = 43
        '
        'lblAudPAGN
        '
        Me.lblAudPAGN.AutoSize = True
        Me.lblAudPAGN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAudPAGN.Location = New System.Drawing.Point(2, 13)
        Me.lblAudPAGN.Name = "lblAudPAGN"
        Me.lblAudPAGN.Size = New System.Drawing.Size(76, 13)
        Me.lblAudPAGN.TabIndex = 42
        Me.lblAudPAGN.Text = "Audio PA Gain"
        '
        'rtbAudPAGN
        '
        Me.rtbAudPAGN.Location = New System.Drawing.Point(325, 10)
        Me.rtbAudPAGN.MaxLength = 3
        Me.rtbAudPAGN.Name = "rtbAudPAGN"
        Me.rtbAudPAGN.Size = New System.Drawing.Size(38, 21)
        Me.rtbAudPAGN.TabIndex = 44
        Me.rtbAudPAGN.Tag = "D|0|255|"
        Me.rtbAudPAGN.Text = ""
        '
        'gbRXGN
        '
        Me.gbRXGN.Controls.Add(Me.hsRXGN)
        Me.gbRXGN.Controls.Add(Me.lblRXGN)
        Me.gbRXGN.Controls.Add(Me.rtbRXGN)
        Me.gbRXGN.Location = New System.Drawing.Point(216, 59)
        Me.gbRXGN.Name = "gbRXGN"
        Me.gbRXGN.Size = New System.Drawing.Size(394, 52)
        Me.gbRXGN.TabIndex = 69
        Me.gbRXGN.TabStop = False
        '
        'hsRXGN
        '
        Me.hsRXGN.Location = New System.Drawing.Point(155, 22)
        Me.hsRXGN.Maximum = 264
        Me.hsRXGN.Name = "hsRXGN"
        Me.hsRXGN.Size = New System.Drawing.Size(170, 15)
        Me.hsRXGN.TabIndex = 46
        '
        'lblRXGN
        '
        Me.lblRXGN.AutoSize = True
        Me.lblRXGN.Location = New System.Drawing.Point(3, 22)
        Me.lblRXGN.Name = "lblRXGN"
        Me.lblRXGN.Size = New System.Drawing.Size(106, 15)
        Me.lblRXGN.TabIndex = 45
        Me.lblRXGN.Text = "Aux Out (RX) Gain"
        '
        'rtbRXGN
        '
        Me.rtbRXGN.Location = New System.Drawing.Point(335, 19)
        Me.rtbRXGN.MaxLength = 5
        Me.rtbRXGN.Name = "rtbRXGN"
        Me.rtbRXGN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXGN.Size = New System.Drawing.Size(45, 21)
        Me.rtbRXGN.TabIndex = 47
        Me.rtbRXGN.Tag = "D|0|255|"
        Me.rtbRXGN.Text = ""
        '
        'gbLoSqSet
        '
        Me.gbLoSqSet.Controls.Add(Me.hsLoSqSet)
        Me.gbLoSqSet.Controls.Add(Me.lbLoSq)
        Me.gbLoSqSet.Controls.Add(Me.rtbLoSqSet)
        Me.gbLoSqSet.Location = New System.Drawing.Point(216, 232)
        Me.gbLoSqSet.Name = "gbLoSqSet"
        Me.gbLoSqSet.Padding = New System.Windows.Forms.Padding(0)
        Me.gbLoSqSet.Size = New System.Drawing.Size(394, 52)
        Me.gbLoSqSet.TabIndex = 70
        Me.gbLoSqSet.TabStop = False
        '
        'hsLoSqSet
        '
        Me.hsLoSqSet.Location = New System.Drawing.Point(155, 22)
        Me.hsLoSqSet.Maximum = -580
        Me.hsLoSqSet.Minimum = -1370
        Me.hsLoSqSet.Name = "hsLoSqSet"
        Me.hsLoSqSet.Size = New System.Drawing.Size(170, 15)
        Me.hsLoSqSet.TabIndex = 52
        Me.hsLoSqSet.Value = -580
        '
        'lbLoSq
        '
        Me.lbLoSq.AutoSize = True
        Me.lbLoSq.Location = New System.Drawing.Point(3, 22)
        Me.lbLoSq.Name = "lbLoSq"
        Me.lbLoSq.Size = New System.Drawing.Size(136, 15)
        Me.lbLoSq.TabIndex = 51
        Me.lbLoSq.Text = "Carrier Detect Off (dbm)"
        '
        'rtbLoSqSet
        '
        Me.rtbLoSqSet.Location = New System.Drawing.Point(335, 19)
        Me.rtbLoSqSet.MaxLength = 6
        Me.rtbLoSqSet.Name = "rtbLoSqSet"
        Me.rtbLoSqSet.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbLoSqSet.Size = New System.Drawing.Size(45, 21)
        Me.rtbLoSqSet.TabIndex = 53
        Me.rtbLoSqSet.Tag = "D|-137|-67|"
        Me.rtbLoSqSet.Text = ""
        '
        'gbTXGN
        '
        Me.gbTXGN.Controls.Add(Me.lblTXGN)
        Me.gbTXGN.Controls.Add(Me.hsTXGN)
        Me.gbTXGN.Controls.Add(Me.rtbTXGN)
        Me.gbTXGN.Location = New System.Drawing.Point(216, 117)
        Me.gbTXGN.Name = "gbTXGN"
        Me.gbTXGN.Size = New System.Drawing.Size(394, 52)
        Me.gbTXGN.TabIndex = 71
        Me.gbTXGN.TabStop = False
        '
        'lblTXGN
        '
        Me.lblTXGN.AutoSize = True
        Me.lblTXGN.Location = New System.Drawing.Point(3, 22)
        Me.lblTXGN.Name = "lblTXGN"
        Me.lblTXGN.Size = New System.Drawing.Size(95, 15)
        Me.lblTXGN.TabIndex = 42
        Me.lblTXGN.Text = "Aux In (TX) Gain"
        '
        'hsTXGN
        '
        Me.hsTXGN.Location = New System.Drawing.Point(155, 22)
        Me.hsTXGN.Maximum = 264
        Me.hsTXGN.Name = "hsTXGN"
        Me.hsTXGN.Size = New System.Drawing.Size(170, 15)
        Me.hsTXGN.TabIndex = 43
        '
        'rtbTXGN
        '
        Me.rtbTXGN.Location = New System.Drawing.Point(335, 19)
        Me.rtbTXGN.MaxLength = 5
        Me.rtbTXGN.Name = "rtbTXGN"
        Me.rtbTXGN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTXGN.Size = New System.Drawing.Size(45, 21)
        Me.rtbTXGN.TabIndex = 44
        Me.rtbTXGN.Tag = "D|0|255|"
        Me.rtbTXGN.Text = ""
        '
        'gbCDLogicLvl
        '
        Me.gbCDLogicLvl.Controls.Add(Me.rbCarDetLo)
        Me.gbCDLogicLvl.Controls.Add(Me.rbCarDetHi)
        Me.gbCDLogicLvl.Location = New System.Drawing.Point(9, 174)
        Me.gbCDLogicLvl.Name = "gbCDLogicLvl"
        Me.gbCDLogicLvl.Size = New System.Drawing.Size(202, 52)
        Me.gbCDLogicLvl.TabIndex = 1
        Me.gbCDLogicLvl.TabStop = False
        Me.gbCDLogicLvl.Text = "CD Output Logic Level"
        '
        'rbCarDetLo
        '
        Me.rbCarDetLo.AutoSize = True
        Me.rbCarDetLo.Location = New System.Drawing.Point(105, 20)
        Me.rbCarDetLo.Name = "rbCarDetLo"
        Me.rbCarDetLo.Size = New System.Drawing.Size(82, 19)
        Me.rbCarDetLo.TabIndex = 3
        Me.rbCarDetLo.TabStop = True
        Me.rbCarDetLo.Text = "Active Low"
        Me.rbCarDetLo.UseVisualStyleBackColor = True
        '
        'rbCarDetHi
        '
        Me.rbCarDetHi.AutoSize = True
        Me.rbCarDetHi.Location = New System.Drawing.Point(12, 20)
        Me.rbCarDetHi.Name = "rbCarDetHi"
        Me.rbCarDetHi.Size = New System.Drawing.Size(85, 19)
        Me.rbCarDetHi.TabIndex = 2
        Me.rbCarDetHi.TabStop = True
        Me.rbCarDetHi.Text = "Active High"
        Me.rbCarDetHi.UseVisualStyleBackColor = True
        '
        'gbSQEnabled
        '
        Me.gbSQEnabled.Controls.Add(Me.rbSQ_En_Off)
        Me.gbSQEnabled.Controls.Add(Me.rbSQ_En_On)
        Me.gbSQEnabled.Location = New System.Drawing.Point(9, 232)
        Me.gbSQEnabled.Name = "gbSQEnabled"
        Me.gbSQEnabled.Size = New System.Drawing.Size(202, 52)
        Me.gbSQEnabled.TabIndex = 4
        Me.gbSQEnabled.TabStop = False
        Me.gbSQEnabled.Text = "Squelch Enable"
        '
        'rbSQ_En_Off
        '
        Me.rbSQ_En_Off.AutoSize = True
        Me.rbSQ_En_Off.Location = New System.Drawing.Point(105, 20)
        Me.rbSQ_En_Off.Name = "rbSQ_En_Off"
        Me.rbSQ_En_Off.Size = New System.Drawing.Size(88, 19)
        Me.rbSQ_En_Off.TabIndex = 3
        Me.rbSQ_En_Off.TabStop = True
        Me.rbSQ_En_Off.Text = "Never Mute"
        Me.rbSQ_En_Off.UseVisualStyleBackColor = True
        '
        'rbSQ_En_On
        '
        Me.rbSQ_En_On.AutoSize = True
        Me.rbSQ_En_On.Location = New System.Drawing.Point(12, 20)
        Me.rbSQ_En_On.Name = "rbSQ_En_On"
        Me.rbSQ_En_On.Size = New System.Drawing.Size(41, 19)
        Me.rbSQ_En_On.TabIndex = 2
        Me.rbSQ_En_On.TabStop = True
        Me.rbSQ_En_On.Text = "On"
        Me.rbSQ_En_On.UseVisualStyleBackColor = True
        '
        'gbHiSq
        '
        Me.gbHiSq.Controls.Add(Me.hsHiSq)
        Me.gbHiSq.Controls.Add(Me.lblHiSq)
        Me.gbHiSq.Controls.Add(Me.rtbHiSq)
        Me.gbHiSq.Location = New System.Drawing.Point(217, 174)
        Me.gbHiSq.Name = "gbHiSq"
        Me.gbHiSq.Size = New System.Drawing.Size(393, 52)
        Me.gbHiSq.TabIndex = 67
        Me.gbHiSq.TabStop = False
        '
        'hsHiSq
        '
        Me.hsHiSq.Location = New System.Drawing.Point(155, 22)
        Me.hsHiSq.Maximum = -58
        Me.hsHiSq.Minimum = -137
        Me.hsHiSq.Name = "hsHiSq"
        Me.hsHiSq.Size = New System.Drawing.Size(170, 15)
        Me.hsHiSq.TabIndex = 49
        Me.hsHiSq.Value = -137
        '
        'lblHiSq
        '
        Me.lblHiSq.AutoSize = True
        Me.lblHiSq.Location = New System.Drawing.Point(3, 22)
        Me.lblHiSq.Name = "lblHiSq"
        Me.lblHiSq.Size = New System.Drawing.Size(137, 15)
        Me.lblHiSq.TabIndex = 48
        Me.lblHiSq.Text = "Carrier Detect On (dbm)"
        '
        'rtbHiSq
        '
        Me.rtbHiSq.Location = New System.Drawing.Point(335, 19)
        Me.rtbHiSq.MaxLength = 6
        Me.rtbHiSq.Name = "rtbHiSq"
        Me.rtbHiSq.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbHiSq.Size = New System.Drawing.Size(45, 21)
        Me.rtbHiSq.TabIndex = 50
        Me.rtbHiSq.Tag = "D|-137|-67|"
        Me.rtbHiSq.Text = ""
        '
        'tpRaidoUsg
        '
        Me.tpRaidoUsg.BackColor = System.Drawing.SystemColors.Control
        Me.tpRaidoUsg.Controls.Add(Me.lblTimesTurnOff2)
        Me.tpRaidoUsg.Controls.Add(Me.TableLayoutPanel4)
        Me.tpRaidoUsg.Controls.Add(Me.lblTimesTurnOn2)
        Me.tpRaidoUsg.Controls.Add(Me.lblTimesTurnOff)
        Me.tpRaidoUsg.Controls.Add(Me.lblTimesTurnOn)
        Me.tpRaidoUsg.Location = New System.Drawing.Point(4, 24)
        Me.tpRaidoUsg.Name = "tpRaidoUsg"
        Me.tpRaidoUsg.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRaidoUsg.Size = New System.Drawing.Size(758, 425)
        Me.tpRaidoUsg.TabIndex = 7
        Me.tpRaidoUsg.Text = "Radio Usage"
        '
        'lblTimesTurnOff2
        '
        Me.lblTimesTurnOff2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimesTurnOff2.AutoSize = True
        Me.lblTimesTurnOff2.Location = New System.Drawing.Point(11, 350)
        Me.lblTimesTurnOff2.Name = "lblTimesTurnOff2"
        Me.lblTimesTurnOff2.Size = New System.Drawing.Size(129, 15)
        Me.lblTimesTurnOff2.TabIndex = 22
        Me.lblTimesTurnOff2.Text = "Times Radio Turns Off"
        Me.lblTimesTurnOff2.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.lblRadioOnTime, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTXSynthOOL2, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRadioOnTime2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRXSynthOOL2, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotal_TX_Time, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTOT_Act2, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTXSynthOOL, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOverFBTemp2, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.lblNumofPTTs, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOver752, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMaxTemp, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMinTemp2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRXSynthOOL, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMaxTemp2, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblMinTemp, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblNumofPTTs2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOver75, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTotal_TX_Time2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTOT_Act, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.lblTimeOverFBTemp, 1, 6)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(7, 6)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090908!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(405, 284)
        Me.TableLayoutPanel4.TabIndex = 23
        '
        'lblRadioOnTime
        '
        Me.lblRadioOnTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRadioOnTime.AutoSize = True
        Me.lblRadioOnTime.Location = New System.Drawing.Point(307, 7)
        Me.lblRadioOnTime.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblRadioOnTime.Name = "lblRadioOnTime"
        Me.lblRadioOnTime.Size = New System.Drawing.Size(97, 15)
        Me.lblRadioOnTime.TabIndex = 1
        Me.lblRadioOnTime.Text = "lblRadioOnTime"
        '
        'lblTXSynthOOL2
        '
        Me.lblTXSynthOOL2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXSynthOOL2.AutoSize = True
        Me.lblTXSynthOOL2.Location = New System.Drawing.Point(4, 260)
        Me.lblTXSynthOOL2.Name = "lblTXSynthOOL2"
        Me.lblTXSynthOOL2.Size = New System.Drawing.Size(197, 15)
        Me.lblTXSynthOOL2.TabIndex = 18
        Me.lblTXSynthOOL2.Text = "Times TX  Synthesizer Out Of Lock."
        '
        'lblRadioOnTime2
        '
        Me.lblRadioOnTime2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRadioOnTime2.AutoSize = True
        Me.lblRadioOnTime2.Location = New System.Drawing.Point(4, 7)
        Me.lblRadioOnTime2.Name = "lblRadioOnTime2"
        Me.lblRadioOnTime2.Size = New System.Drawing.Size(93, 15)
        Me.lblRadioOnTime2.TabIndex = 0
        Me.lblRadioOnTime2.Text = "Radio On Time:"
        '
        'lblRXSynthOOL2
        '
        Me.lblRXSynthOOL2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXSynthOOL2.AutoSize = True
        Me.lblRXSynthOOL2.Location = New System.Drawing.Point(4, 231)
        Me.lblRXSynthOOL2.Name = "lblRXSynthOOL2"
        Me.lblRXSynthOOL2.Size = New System.Drawing.Size(199, 15)
        Me.lblRXSynthOOL2.TabIndex = 16
        Me.lblRXSynthOOL2.Text = "Times RX  Synthesizer Out Of Lock."
        '
        'lblTotal_TX_Time
        '
        Me.lblTotal_TX_Time.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotal_TX_Time.AutoSize = True
        Me.lblTotal_TX_Time.Location = New System.Drawing.Point(300, 35)
        Me.lblTotal_TX_Time.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTotal_TX_Time.Name = "lblTotal_TX_Time"
        Me.lblTotal_TX_Time.Size = New System.Drawing.Size(104, 15)
        Me.lblTotal_TX_Time.TabIndex = 3
        Me.lblTotal_TX_Time.Text = "lblTotal_TX_Time"
        '
        'lblTOT_Act2
        '
        Me.lblTOT_Act2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTOT_Act2.AutoSize = True
        Me.lblTOT_Act2.Location = New System.Drawing.Point(4, 203)
        Me.lblTOT_Act2.Name = "lblTOT_Act2"
        Me.lblTOT_Act2.Size = New System.Drawing.Size(90, 15)
        Me.lblTOT_Act2.TabIndex = 14
        Me.lblTOT_Act2.Text = "TOT Activations"
        '
        'lblTXSynthOOL
        '
        Me.lblTXSynthOOL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTXSynthOOL.AutoSize = True
        Me.lblTXSynthOOL.Location = New System.Drawing.Point(316, 260)
        Me.lblTXSynthOOL.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTXSynthOOL.Name = "lblTXSynthOOL"
        Me.lblTXSynthOOL.Size = New System.Drawing.Size(88, 15)
        Me.lblTXSynthOOL.TabIndex = 19
        Me.lblTXSynthOOL.Text = "lvlTXSynthOOL"
        '
        'lblTimeOverFBTemp2
        '
        Me.lblTimeOverFBTemp2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimeOverFBTemp2.AutoSize = True
        Me.lblTimeOverFBTemp2.Location = New System.Drawing.Point(4, 175)
        Me.lblTimeOverFBTemp2.Name = "lblTimeOverFBTemp2"
        Me.lblTimeOverFBTemp2.Size = New System.Drawing.Size(205, 15)
        Me.lblTimeOverFBTemp2.TabIndex = 12
        Me.lblTimeOverFBTemp2.Text = "Time Over PA FoldbackTemperature"
        '
        'lblNumofPTTs
        '
        Me.lblNumofPTTs.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNumofPTTs.AutoSize = True
        Me.lblNumofPTTs.Location = New System.Drawing.Point(319, 63)
        Me.lblNumofPTTs.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblNumofPTTs.Name = "lblNumofPTTs"
        Me.lblNumofPTTs.Size = New System.Drawing.Size(85, 15)
        Me.lblNumofPTTs.TabIndex = 5
        Me.lblNumofPTTs.Text = "lblNumofPTTs"
        '
        'lblTimeOver752
        '
        Me.lblTimeOver752.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimeOver752.AutoSize = True
        Me.lblTimeOver752.Location = New System.Drawing.Point(4, 147)
        Me.lblTimeOver752.Name = "lblTimeOver752"
        Me.lblTimeOver752.Size = New System.Drawing.Size(96, 15)
        Me.lblTimeOver752.TabIndex = 10
        Me.lblTimeOver752.Text = "Time Over 75° C"
        '
        'lblMaxTemp
        '
        Me.lblMaxTemp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblMaxTemp.AutoSize = True
        Me.lblMaxTemp.Location = New System.Drawing.Point(328, 91)
        Me.lblMaxTemp.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMaxTemp.Name = "lblMaxTemp"
        Me.lblMaxTemp.Size = New System.Drawing.Size(76, 15)
        Me.lblMaxTemp.TabIndex = 7
        Me.lblMaxTemp.Text = "lblMaxTemp"
        '
        'lblMinTemp2
        '
        Me.lblMinTemp2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMinTemp2.AutoSize = True
        Me.lblMinTemp2.Location = New System.Drawing.Point(4, 119)
        Me.lblMinTemp2.Name = "lblMinTemp2"
        Me.lblMinTemp2.Size = New System.Drawing.Size(134, 15)
        Me.lblMinTemp2.TabIndex = 8
        Me.lblMinTemp2.Text = "Minimum Temperature"
        '
        'lblRXSynthOOL
        '
        Me.lblRXSynthOOL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRXSynthOOL.AutoSize = True
        Me.lblRXSynthOOL.Location = New System.Drawing.Point(314, 231)
        Me.lblRXSynthOOL.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblRXSynthOOL.Name = "lblRXSynthOOL"
        Me.lblRXSynthOOL.Size = New System.Drawing.Size(90, 15)
        Me.lblRXSynthOOL.TabIndex = 17
        Me.lblRXSynthOOL.Text = "lvlRXSynthOOL"
        '
        'lblMaxTemp2
        '
        Me.lblMaxTemp2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMaxTemp2.AutoSize = True
        Me.lblMaxTemp2.Location = New System.Drawing.Point(4, 91)
        Me.lblMaxTemp2.Name = "lblMaxTemp2"
        Me.lblMaxTemp2.Size = New System.Drawing.Size(137, 15)
        Me.lblMaxTemp2.TabIndex = 6
        Me.lblMaxTemp2.Text = "Maximum Temperature"
        '
        'lblMinTemp
        '
        Me.lblMinTemp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblMinTemp.AutoSize = True
        Me.lblMinTemp.Location = New System.Drawing.Point(331, 119)
        Me.lblMinTemp.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblMinTemp.Name = "lblMinTemp"
        Me.lblMinTemp.Size = New System.Drawing.Size(73, 15)
        Me.lblMinTemp.TabIndex = 9
        Me.lblMinTemp.Text = "lblMinTemp"
        '
        'lblNumofPTTs2
        '
        Me.lblNumofPTTs2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNumofPTTs2.AutoSize = True
        Me.lblNumofPTTs2.Location = New System.Drawing.Point(4, 63)
        Me.lblNumofPTTs2.Name = "lblNumofPTTs2"
        Me.lblNumofPTTs2.Size = New System.Drawing.Size(98, 15)
        Me.lblNumofPTTs2.TabIndex = 4
        Me.lblNumofPTTs2.Text = "Number Of PTTs"
        '
        'lblTimeOver75
        '
        Me.lblTimeOver75.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimeOver75.AutoSize = True
        Me.lblTimeOver75.Location = New System.Drawing.Point(317, 147)
        Me.lblTimeOver75.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimeOver75.Name = "lblTimeOver75"
        Me.lblTimeOver75.Size = New System.Drawing.Size(87, 15)
        Me.lblTimeOver75.TabIndex = 11
        Me.lblTimeOver75.Text = "lblTimeOver75"
        '
        'lblTotal_TX_Time2
        '
        Me.lblTotal_TX_Time2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotal_TX_Time2.AutoSize = True
        Me.lblTotal_TX_Time2.Location = New System.Drawing.Point(4, 35)
        Me.lblTotal_TX_Time2.Name = "lblTotal_TX_Time2"
        Me.lblTotal_TX_Time2.Size = New System.Drawing.Size(83, 15)
        Me.lblTotal_TX_Time2.TabIndex = 2
        Me.lblTotal_TX_Time2.Text = "Total TX Time"
        '
        'lblTOT_Act
        '
        Me.lblTOT_Act.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTOT_Act.AutoSize = True
        Me.lblTOT_Act.Location = New System.Drawing.Point(338, 203)
        Me.lblTOT_Act.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTOT_Act.Name = "lblTOT_Act"
        Me.lblTOT_Act.Size = New System.Drawing.Size(66, 15)
        Me.lblTOT_Act.TabIndex = 15
        Me.lblTOT_Act.Text = "lblTOT_Act"
        '
        'lblTimeOverFBTemp
        '
        Me.lblTimeOverFBTemp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimeOverFBTemp.AutoSize = True
        Me.lblTimeOverFBTemp.Location = New System.Drawing.Point(284, 175)
        Me.lblTimeOverFBTemp.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimeOverFBTemp.Name = "lblTimeOverFBTemp"
        Me.lblTimeOverFBTemp.Size = New System.Drawing.Size(120, 15)
        Me.lblTimeOverFBTemp.TabIndex = 13
        Me.lblTimeOverFBTemp.Text = "lblTimeOverFBTemp"
        '
        'lblTimesTurnOn2
        '
        Me.lblTimesTurnOn2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTimesTurnOn2.AutoSize = True
        Me.lblTimesTurnOn2.Location = New System.Drawing.Point(11, 323)
        Me.lblTimesTurnOn2.Name = "lblTimesTurnOn2"
        Me.lblTimesTurnOn2.Size = New System.Drawing.Size(130, 15)
        Me.lblTimesTurnOn2.TabIndex = 20
        Me.lblTimesTurnOn2.Text = "Times Radio Turns On"
        Me.lblTimesTurnOn2.Visible = False
        '
        'lblTimesTurnOff
        '
        Me.lblTimesTurnOff.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimesTurnOff.AutoSize = True
        Me.lblTimesTurnOff.Location = New System.Drawing.Point(252, 350)
        Me.lblTimesTurnOff.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimesTurnOff.Name = "lblTimesTurnOff"
        Me.lblTimesTurnOff.Size = New System.Drawing.Size(94, 15)
        Me.lblTimesTurnOff.TabIndex = 23
        Me.lblTimesTurnOff.Text = "lblTimesTurnOff"
        Me.lblTimesTurnOff.Visible = False
        '
        'lblTimesTurnOn
        '
        Me.lblTimesTurnOn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimesTurnOn.AutoSize = True
        Me.lblTimesTurnOn.Location = New System.Drawing.Point(251, 323)
        Me.lblTimesTurnOn.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lblTimesTurnOn.Name = "lblTimesTurnOn"
        Me.lblTimesTurnOn.Size = New System.Drawing.Size(95, 15)
        Me.lblTimesTurnOn.TabIndex = 21
        Me.lblTimesTurnOn.Text = "lblTimesTurnOn"
        Me.lblTimesTurnOn.Visible = False
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.lblStatus2)
        Me.gbStatus.Controls.Add(Me.lblStatus)
        Me.gbStatus.Controls.Add(Me.ProgressBar1)
        Me.gbStatus.Location = New System.Drawing.Point(0, 359)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(764, 136)
        Me.gbStatus.TabIndex = 41
        Me.gbStatus.TabStop = False
        Me.gbStatus.Visible = False
        '
        'lblStatus2
        '
        Me.lblStatus2.AutoSize = True
        Me.lblStatus2.Location = New System.Drawing.Point(208, 30)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(53, 13)
        Me.lblStatus2.TabIndex = 50
        Me.lblStatus2.Text = "lblStatus2"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(25, 26)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(105, 18)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Text = "Reading Radio"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(28, 65)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(709, 42)
        Me.ProgressBar1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(314, 816)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 45
        Me.TableLayoutPanel1.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(66, 22)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(66, 22)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(2, 24)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 48
        Me.lblModel.Text = "Model:"
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 38400
        Me.SerialPort1.DtrEnable = True
        Me.SerialPort1.PortName = "COM3"
        Me.SerialPort1.RtsEnable = True
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.Location = New System.Drawing.Point(195, 24)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(82, 13)
        Me.lblSN.TabIndex = 61
        Me.lblSN.Text = "SN: 000000000"
        '
        'panSplash
        '
        Me.panSplash.Controls.Add(Me.lblWelcome)
        Me.panSplash.Controls.Add(Me.lblcpyrt)
        Me.panSplash.Controls.Add(Me.tlpProgram)
        Me.panSplash.Location = New System.Drawing.Point(0, -2)
        Me.panSplash.Name = "panSplash"
        Me.panSplash.Size = New System.Drawing.Size(774, 492)
        Me.panSplash.TabIndex = 64
        '
        'lblWelcome
        '
        Me.lblWelcome.AutoSize = True
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcome.Location = New System.Drawing.Point(234, 170)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(334, 96)
        Me.lblWelcome.TabIndex = 62
        Me.lblWelcome.Text = "Welcome to the RALREDOR DTXP-SELLAFEN." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please have the unit turned on to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prepare for establishing a s" & _
            "erial link" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when we go to the next screen.  "
        '
        'lblcpyrt
        '
        Me.lblcpyrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblcpyrt.AutoSize = True
        Me.lblcpyrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcpyrt.Location = New System.Drawing.Point(18, 444)
    End Sub

End Class
