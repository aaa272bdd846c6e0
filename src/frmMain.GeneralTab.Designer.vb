Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeGeneralTab()
        '
        'Label1
        '
        Me.Label1.Size = New System.Drawing.Size(162, 20)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Receive Frequency"
        '
        'rtbRXFreq_2
        '
        Me.rtbRXFreq_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_2.Location = New System.Drawing.Point(423, 107)
        Me.rtbRXFreq_2.MaxLength = 10
        Me.rtbRXFreq_2.Name = "rtbRXFreq_2"
        Me.rtbRXFreq_2.Size = New System.Drawing.Size(129, 26)
        Me.rtbRXFreq_2.TabIndex = 91
        Me.rtbRXFreq_2.Text = ""
        '
        'rtbRXFreq_1
        '
        Me.rtbRXFreq_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbRXFreq_1.Location = New System.Drawing.Point(423, 74)
        Me.rtbRXFreq_1.MaxLength = 10
        Me.rtbRXFreq_1.Name = "rtbRXFreq_1"
        Me.rtbRXFreq_1.Size = New System.Drawing.Size(129, 26)
        Me.rtbRXFreq_1.TabIndex = 90
        Me.rtbRXFreq_1.Text = ""
        '
        'rtbTXFreq_2
        '
        Me.rtbTXFreq_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_2.Location = New System.Drawing.Point(194, 107)
        Me.rtbTXFreq_2.MaxLength = 10
        Me.rtbTXFreq_2.Name = "rtbTXFreq_2"
        Me.rtbTXFreq_2.Size = New System.Drawing.Size(129, 26)
        Me.rtbTXFreq_2.TabIndex = 83
        Me.rtbTXFreq_2.Text = ""
        '
        'rtbTXFreq_1
        '
        Me.rtbTXFreq_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTXFreq_1.Location = New System.Drawing.Point(194, 74)
        Me.rtbTXFreq_1.MaxLength = 10
        Me.rtbTXFreq_1.Name = "rtbTXFreq_1"
        Me.rtbTXFreq_1.Size = New System.Drawing.Size(129, 26)
        Me.rtbTXFreq_1.TabIndex = 82
        Me.rtbTXFreq_1.Tag = "D|0|90|"
        Me.rtbTXFreq_1.Text = ""
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.tpGeneral.Controls.Add(Me.tlpPower)
        Me.tpGeneral.Controls.Add(Me.gbTXTimeOutTimer)
        Me.tpGeneral.Controls.Add(Me.gbTX_BCLO)
        Me.tpGeneral.Controls.Add(Me.gbCOMNHIPWR)
        Me.tpGeneral.Controls.Add(Me.gbCOMNLOPWR)
        Me.tpGeneral.Controls.Add(Me.gbAudioInput)
        Me.tpGeneral.Controls.Add(Me.gbTestPin)
        Me.tpGeneral.Controls.Add(Me.gbRedLed)
        Me.tpGeneral.Controls.Add(Me.gbUartRate)
        Me.tpGeneral.Controls.Add(Me.gbGreenLed)
        Me.tpGeneral.Controls.Add(Me.gbABPinType)
        Me.tpGeneral.Controls.Add(Me.gbMonitorPol)
        Me.tpGeneral.Controls.Add(Me.gbRXDisc)
        Me.tpGeneral.Controls.Add(Me.gbHPF)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 24)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(758, 425)
        Me.tpGeneral.TabIndex = 1
        Me.tpGeneral.Text = "General"
        '
        'tlpPower
        '
        Me.tlpPower.AutoSize = True
        Me.tlpPower.BackColor = System.Drawing.Color.Transparent
        Me.tlpPower.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpPower.ColumnCount = 3
        Me.tlpPower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPower.Controls.Add(Me.lblPerChVal2, 2, 0)
        Me.tlpPower.Controls.Add(Me.rtbPWRLCh2, 2, 3)
        Me.tlpPower.Controls.Add(Me.lblPWRLCh, 0, 3)
        Me.tlpPower.Controls.Add(Me.rtbPWRLCh1, 1, 3)
        Me.tlpPower.Controls.Add(Me.lblPerChVal1, 1, 0)
        Me.tlpPower.Controls.Add(Me.rtbPWRHCh2, 2, 4)
        Me.tlpPower.Controls.Add(Me.rtbPWRHCh1, 1, 4)
        Me.tlpPower.Controls.Add(Me.Label24, 0, 4)
        Me.tlpPower.Controls.Add(Me.lblPerChVal, 0, 0)
        Me.tlpPower.Location = New System.Drawing.Point(422, 125)
        Me.tlpPower.Name = "tlpPower"
        Me.tlpPower.RowCount = 5
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPower.Size = New System.Drawing.Size(230, 80)
        Me.tlpPower.TabIndex = 77
        Me.tlpPower.Tag = "D|0|10000|"
        '
        'lblPerChVal2
        '
        Me.lblPerChVal2.AutoSize = True
        Me.lblPerChVal2.Location = New System.Drawing.Point(178, 1)
        Me.lblPerChVal2.Name = "lblPerChVal2"
        Me.lblPerChVal2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPerChVal2.Size = New System.Drawing.Size(27, 17)
        Me.lblPerChVal2.TabIndex = 74
        Me.lblPerChVal2.Text = "    B"
        '
        'rtbPWRLCh2
        '
        Me.rtbPWRLCh2.Location = New System.Drawing.Point(178, 24)
        Me.rtbPWRLCh2.MaxLength = 5
        Me.rtbPWRLCh2.Name = "rtbPWRLCh2"
        Me.rtbPWRLCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh2.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh2.TabIndex = 66
        Me.rtbPWRLCh2.Tag = "D|0|6|"
        Me.rtbPWRLCh2.Text = "125"
        '
        'lblPWRLCh
        '
        Me.lblPWRLCh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPWRLCh.AutoSize = True
        Me.lblPWRLCh.Location = New System.Drawing.Point(4, 27)
        Me.lblPWRLCh.Name = "lblPWRLCh"
        Me.lblPWRLCh.Size = New System.Drawing.Size(86, 15)
        Me.lblPWRLCh.TabIndex = 80
        Me.lblPWRLCh.Text = "TX Low Power"
        '
        'rtbPWRLCh1
        '
        Me.rtbPWRLCh1.Location = New System.Drawing.Point(126, 24)
        Me.rtbPWRLCh1.MaxLength = 5
        Me.rtbPWRLCh1.Name = "rtbPWRLCh1"
        Me.rtbPWRLCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRLCh1.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRLCh1.TabIndex = 65
        Me.rtbPWRLCh1.Tag = "D|0|6|"
        Me.rtbPWRLCh1.Text = "125"
        '
        'lblPerChVal1
        '
        Me.lblPerChVal1.AutoSize = True
        Me.lblPerChVal1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPerChVal1.Location = New System.Drawing.Point(126, 1)
        Me.lblPerChVal1.Name = "lblPerChVal1"
        Me.lblPerChVal1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lblPerChVal1.Size = New System.Drawing.Size(45, 17)
        Me.lblPerChVal1.TabIndex = 0
        Me.lblPerChVal1.Text = "     A"
        '
        'rtbPWRHCh2
        '
        Me.rtbPWRHCh2.Location = New System.Drawing.Point(178, 52)
        Me.rtbPWRHCh2.MaxLength = 5
        Me.rtbPWRHCh2.Name = "rtbPWRHCh2"
        Me.rtbPWRHCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh2.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh2.TabIndex = 55
        Me.rtbPWRHCh2.Tag = "D|0|6|"
        Me.rtbPWRHCh2.Text = "125"
        '
        'rtbPWRHCh1
        '
        Me.rtbPWRHCh1.Location = New System.Drawing.Point(126, 52)
        Me.rtbPWRHCh1.MaxLength = 5
        Me.rtbPWRHCh1.Name = "rtbPWRHCh1"
        Me.rtbPWRHCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPWRHCh1.Size = New System.Drawing.Size(45, 21)
        Me.rtbPWRHCh1.TabIndex = 64
        Me.rtbPWRHCh1.Tag = "D|0|6|"
        Me.rtbPWRHCh1.Text = "125"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 15)
        Me.Label24.TabIndex = 79
        Me.Label24.Text = "TX High Power"
        '
        'lblPerChVal
        '
        Me.lblPerChVal.AutoSize = True
        Me.lblPerChVal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPerChVal.Location = New System.Drawing.Point(4, 3)
        Me.lblPerChVal.Name = "lblPerChVal"
        Me.lblPerChVal.Size = New System.Drawing.Size(115, 15)
        Me.lblPerChVal.TabIndex = 0
        Me.lblPerChVal.Text = "Per Channel Values"
        '
        'gbTXTimeOutTimer
        '
        Me.gbTXTimeOutTimer.Controls.Add(Me.rtbTXTimeOut)
        Me.gbTXTimeOutTimer.Controls.Add(Me.lblTXTimeOut)
        Me.gbTXTimeOutTimer.Controls.Add(Me.rbTXTimerOff)
        Me.gbTXTimeOutTimer.Controls.Add(Me.rbTXTimerOn)
        Me.gbTXTimeOutTimer.Location = New System.Drawing.Point(6, 208)
        Me.gbTXTimeOutTimer.Name = "gbTXTimeOutTimer"
        Me.gbTXTimeOutTimer.Size = New System.Drawing.Size(202, 77)
        Me.gbTXTimeOutTimer.TabIndex = 82
        Me.gbTXTimeOutTimer.TabStop = False
        Me.gbTXTimeOutTimer.Text = "TX Timeout Timer"
        '
        'rtbTXTimeOut
        '
        Me.rtbTXTimeOut.Location = New System.Drawing.Point(150, 44)
        Me.rtbTXTimeOut.MaxLength = 3
        Me.rtbTXTimeOut.Name = "rtbTXTimeOut"
        Me.rtbTXTimeOut.Size = New System.Drawing.Size(47, 21)
        Me.rtbTXTimeOut.TabIndex = 5
        Me.rtbTXTimeOut.Tag = "D|0|255|"
        Me.rtbTXTimeOut.Text = ""
        '
        'lblTXTimeOut
        '
        Me.lblTXTimeOut.AutoSize = True
        Me.lblTXTimeOut.Location = New System.Drawing.Point(1, 47)
        Me.lblTXTimeOut.Name = "lblTXTimeOut"
        Me.lblTXTimeOut.Size = New System.Drawing.Size(144, 15)
        Me.lblTXTimeOut.TabIndex = 4
        Me.lblTXTimeOut.Text = "Timeout Time  1 - 255 (s)"
        '
        'rbTXTimerOff
        '
        Me.rbTXTimerOff.AutoSize = True
        Me.rbTXTimerOff.Location = New System.Drawing.Point(105, 20)
        Me.rbTXTimerOff.Name = "rbTXTimerOff"
        Me.rbTXTimerOff.Size = New System.Drawing.Size(40, 19)
        Me.rbTXTimerOff.TabIndex = 3
        Me.rbTXTimerOff.TabStop = True
        Me.rbTXTimerOff.Text = "Off"
        Me.rbTXTimerOff.UseVisualStyleBackColor = True
        '
        'rbTXTimerOn
        '
        Me.rbTXTimerOn.AutoSize = True
        Me.rbTXTimerOn.Location = New System.Drawing.Point(12, 20)
        Me.rbTXTimerOn.Name = "rbTXTimerOn"
        Me.rbTXTimerOn.Size = New System.Drawing.Size(41, 19)
        Me.rbTXTimerOn.TabIndex = 2
        Me.rbTXTimerOn.TabStop = True
        Me.rbTXTimerOn.Text = "On"
        Me.rbTXTimerOn.UseVisualStyleBackColor = True
        '
        'gbTX_BCLO
        '
        Me.gbTX_BCLO.Controls.Add(Me.rbBCLO_Off)
        Me.gbTX_BCLO.Controls.Add(Me.rbBCLO_On)
        Me.gbTX_BCLO.Location = New System.Drawing.Point(486, 361)
        Me.gbTX_BCLO.Name = "gbTX_BCLO"
        Me.gbTX_BCLO.Size = New System.Drawing.Size(202, 52)
        Me.gbTX_BCLO.TabIndex = 81
        Me.gbTX_BCLO.TabStop = False
        Me.gbTX_BCLO.Text = "Busy Channel TX Lockout"
        Me.gbTX_BCLO.Visible = False
        '
        'rbBCLO_Off
        '
        Me.rbBCLO_Off.AutoSize = True
        Me.rbBCLO_Off.Location = New System.Drawing.Point(105, 20)
        Me.rbBCLO_Off.Name = "rbBCLO_Off"
        Me.rbBCLO_Off.Size = New System.Drawing.Size(40, 19)
        Me.rbBCLO_Off.TabIndex = 3
        Me.rbBCLO_Off.TabStop = True
        Me.rbBCLO_Off.Text = "Off"
        Me.rbBCLO_Off.UseVisualStyleBackColor = True
        '
        'rbBCLO_On
        '
        Me.rbBCLO_On.AutoSize = True
        Me.rbBCLO_On.Location = New System.Drawing.Point(12, 20)
        Me.rbBCLO_On.Name = "rbBCLO_On"
        Me.rbBCLO_On.Size = New System.Drawing.Size(41, 19)
        Me.rbBCLO_On.TabIndex = 2
        Me.rbBCLO_On.TabStop = True
        Me.rbBCLO_On.Text = "On"
        Me.rbBCLO_On.UseVisualStyleBackColor = True
        '
        'gbCOMNHIPWR
        '
        Me.gbCOMNHIPWR.Controls.Add(Me.Label32)
        Me.gbCOMNHIPWR.Controls.Add(Me.hsCOMNHIPWR)
        Me.gbCOMNHIPWR.Controls.Add(Me.rtbCOMNHIPWR)
        Me.gbCOMNHIPWR.Location = New System.Drawing.Point(422, 61)
        Me.gbCOMNHIPWR.Name = "gbCOMNHIPWR"
        Me.gbCOMNHIPWR.Size = New System.Drawing.Size(333, 52)
        Me.gbCOMNHIPWR.TabIndex = 78
        Me.gbCOMNHIPWR.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 15)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "TX High Power"
        '
        'hsCOMNHIPWR
        '
        Me.hsCOMNHIPWR.LargeChange = 50
        Me.hsCOMNHIPWR.Location = New System.Drawing.Point(101, 22)
        Me.hsCOMNHIPWR.Maximum = 649
        Me.hsCOMNHIPWR.Minimum = 50
        Me.hsCOMNHIPWR.Name = "hsCOMNHIPWR"
        Me.hsCOMNHIPWR.Size = New System.Drawing.Size(170, 15)
        Me.hsCOMNHIPWR.SmallChange = 10
        Me.hsCOMNHIPWR.TabIndex = 46
        Me.hsCOMNHIPWR.Value = 50
        '
        'rtbCOMNHIPWR
        '
        Me.rtbCOMNHIPWR.Location = New System.Drawing.Point(280, 17)
        Me.rtbCOMNHIPWR.MaxLength = 5
        Me.rtbCOMNHIPWR.Name = "rtbCOMNHIPWR"
        Me.rtbCOMNHIPWR.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCOMNHIPWR.Size = New System.Drawing.Size(45, 21)
        Me.rtbCOMNHIPWR.TabIndex = 47
        Me.rtbCOMNHIPWR.Tag = "D|0.5|6|"
        Me.rtbCOMNHIPWR.Text = ""
        '
        'gbCOMNLOPWR
        '
        Me.gbCOMNLOPWR.Controls.Add(Me.Label31)
        Me.gbCOMNLOPWR.Controls.Add(Me.hsCOMNLOPWR)
        Me.gbCOMNLOPWR.Controls.Add(Me.rtbCOMNLOPWR)
        Me.gbCOMNLOPWR.Location = New System.Drawing.Point(422, 3)
        Me.gbCOMNLOPWR.Name = "gbCOMNLOPWR"
        Me.gbCOMNLOPWR.Size = New System.Drawing.Size(333, 52)
        Me.gbCOMNLOPWR.TabIndex = 79
        Me.gbCOMNLOPWR.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 15)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "TX Low Power"
        '
        'hsCOMNLOPWR
        '
        Me.hsCOMNLOPWR.LargeChange = 50
        Me.hsCOMNLOPWR.Location = New System.Drawing.Point(101, 22)
        Me.hsCOMNLOPWR.Maximum = 649
        Me.hsCOMNLOPWR.Minimum = 50
        Me.hsCOMNLOPWR.Name = "hsCOMNLOPWR"
        Me.hsCOMNLOPWR.Size = New System.Drawing.Size(170, 15)
        Me.hsCOMNLOPWR.SmallChange = 10
        Me.hsCOMNLOPWR.TabIndex = 46
        Me.hsCOMNLOPWR.Value = 50
        '
        'rtbCOMNLOPWR
        '
        Me.rtbCOMNLOPWR.Location = New System.Drawing.Point(280, 17)
        Me.rtbCOMNLOPWR.MaxLength = 5
        Me.rtbCOMNLOPWR.Name = "rtbCOMNLOPWR"
        Me.rtbCOMNLOPWR.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCOMNLOPWR.Size = New System.Drawing.Size(45, 21)
        Me.rtbCOMNLOPWR.TabIndex = 47
        Me.rtbCOMNLOPWR.Tag = "D|0.5|6|"
        Me.rtbCOMNLOPWR.Text = ""
        '
        'gbAudioInput
        '
        Me.gbAudioInput.Controls.Add(Me.rbUnmute)
        Me.gbAudioInput.Controls.Add(Me.gbMicGain)
        Me.gbAudioInput.Controls.Add(Me.rbMute)
        Me.gbAudioInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAudioInput.Location = New System.Drawing.Point(694, 362)
        Me.gbAudioInput.Name = "gbAudioInput"
        Me.gbAudioInput.Size = New System.Drawing.Size(202, 52)
        Me.gbAudioInput.TabIndex = 19
        Me.gbAudioInput.TabStop = False
        Me.gbAudioInput.Text = "Audio Input"
        Me.gbAudioInput.Visible = False
        '
        'rbUnmute
        '
        Me.rbUnmute.AutoSize = True
        Me.rbUnmute.Location = New System.Drawing.Point(105, 19)
        Me.rbUnmute.Name = "rbUnmute"
        Me.rbUnmute.Size = New System.Drawing.Size(81, 17)
        Me.rbUnmute.TabIndex = 1
        Me.rbUnmute.TabStop = True
        Me.rbUnmute.Text = "Microphone"
        Me.rbUnmute.UseVisualStyleBackColor = True
        '
        'gbMicGain
        '
        Me.gbMicGain.Controls.Add(Me.rbMicGainLo)
        Me.gbMicGain.Controls.Add(Me.rbMicGainHi)
        Me.gbMicGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMicGain.Location = New System.Drawing.Point(0, 15)
        Me.gbMicGain.Name = "gbMicGain"
        Me.gbMicGain.Size = New System.Drawing.Size(202, 52)
        Me.gbMicGain.TabIndex = 23
        Me.gbMicGain.TabStop = False
        Me.gbMicGain.Text = "Microphone Gain"
        Me.gbMicGain.Visible = False
        '
        'rbMicGainLo
        '
        Me.rbMicGainLo.AutoSize = True
        Me.rbMicGainLo.Location = New System.Drawing.Point(110, 19)
        Me.rbMicGainLo.Name = "rbMicGainLo"
        Me.rbMicGainLo.Size = New System.Drawing.Size(45, 17)
        Me.rbMicGainLo.TabIndex = 3
        Me.rbMicGainLo.TabStop = True
        Me.rbMicGainLo.Text = "Low"
        Me.rbMicGainLo.UseVisualStyleBackColor = True
        '
        'rbMicGainHi
        '
        Me.rbMicGainHi.AutoSize = True
        Me.rbMicGainHi.Location = New System.Drawing.Point(12, 19)
        Me.rbMicGainHi.Name = "rbMicGainHi"
        Me.rbMicGainHi.Size = New System.Drawing.Size(47, 17)
        Me.rbMicGainHi.TabIndex = 2
        Me.rbMicGainHi.TabStop = True
        Me.rbMicGainHi.Text = "High"
        Me.rbMicGainHi.UseVisualStyleBackColor = True
        '
        'rbMute
        '
        Me.rbMute.AutoSize = True
        Me.rbMute.Location = New System.Drawing.Point(12, 19)
        Me.rbMute.Name = "rbMute"
        Me.rbMute.Size = New System.Drawing.Size(55, 17)
        Me.rbMute.TabIndex = 0
        Me.rbMute.TabStop = True
        Me.rbMute.Text = "Aux In"
        Me.rbMute.UseVisualStyleBackColor = True
        '
        'gbTestPin
        '
        Me.gbTestPin.Controls.Add(Me.rbPTT_Pol_Lo)
        Me.gbTestPin.Controls.Add(Me.rbPTT_Pol_Hi)
        Me.gbTestPin.Location = New System.Drawing.Point(214, 3)
        Me.gbTestPin.Name = "gbTestPin"
        Me.gbTestPin.Size = New System.Drawing.Size(202, 52)
        Me.gbTestPin.TabIndex = 18
        Me.gbTestPin.TabStop = False
        Me.gbTestPin.Text = "Test Pin Input Logic Level (PTT)"
        '
        'rbPTT_Pol_Lo
        '
        Me.rbPTT_Pol_Lo.AutoSize = True
        Me.rbPTT_Pol_Lo.Location = New System.Drawing.Point(105, 20)
        Me.rbPTT_Pol_Lo.Name = "rbPTT_Pol_Lo"
        Me.rbPTT_Pol_Lo.Size = New System.Drawing.Size(82, 19)
        Me.rbPTT_Pol_Lo.TabIndex = 3
        Me.rbPTT_Pol_Lo.TabStop = True
        Me.rbPTT_Pol_Lo.Text = "Active Low"
        Me.rbPTT_Pol_Lo.UseVisualStyleBackColor = True
        '
        'rbPTT_Pol_Hi
        '
        Me.rbPTT_Pol_Hi.AutoSize = True
        Me.rbPTT_Pol_Hi.Location = New System.Drawing.Point(12, 20)
        Me.rbPTT_Pol_Hi.Name = "rbPTT_Pol_Hi"
        Me.rbPTT_Pol_Hi.Size = New System.Drawing.Size(85, 19)
        Me.rbPTT_Pol_Hi.TabIndex = 2
        Me.rbPTT_Pol_Hi.TabStop = True
        Me.rbPTT_Pol_Hi.Text = "Active High"
        Me.rbPTT_Pol_Hi.UseVisualStyleBackColor = True
        '
        'gbRedLed
        '
        Me.gbRedLed.Controls.Add(Me.rbTX)
        Me.gbRedLed.Controls.Add(Me.rbRdOff)
        Me.gbRedLed.Location = New System.Drawing.Point(214, 61)
        Me.gbRedLed.Name = "gbRedLed"
        Me.gbRedLed.Size = New System.Drawing.Size(202, 67)
        Me.gbRedLed.TabIndex = 7
        Me.gbRedLed.TabStop = False
        Me.gbRedLed.Text = "Red LED"
        '
        'rbTX
        '
        Me.rbTX.AutoSize = True
        Me.rbTX.Location = New System.Drawing.Point(12, 42)
        Me.rbTX.Name = "rbTX"
        Me.rbTX.Size = New System.Drawing.Size(40, 19)
        Me.rbTX.TabIndex = 3
        Me.rbTX.TabStop = True
        Me.rbTX.Text = "TX"
        Me.rbTX.UseVisualStyleBackColor = True
        '
        'rbRdOff
        '
        Me.rbRdOff.AutoSize = True
        Me.rbRdOff.Location = New System.Drawing.Point(12, 20)
        Me.rbRdOff.Name = "rbRdOff"
        Me.rbRdOff.Size = New System.Drawing.Size(40, 19)
        Me.rbRdOff.TabIndex = 2
        Me.rbRdOff.TabStop = True
        Me.rbRdOff.Text = "Off"
        Me.rbRdOff.UseVisualStyleBackColor = True
        '
        'gbUartRate
        '
        Me.gbUartRate.Controls.Add(Me.rbUart2400)
        Me.gbUartRate.Controls.Add(Me.rbUart4800)
        Me.gbUartRate.Controls.Add(Me.rbUart9600)
        Me.gbUartRate.Controls.Add(Me.rbUart19200)
        Me.gbUartRate.Controls.Add(Me.rbUart38400)
        Me.gbUartRate.Location = New System.Drawing.Point(6, 75)
        Me.gbUartRate.Name = "gbUartRate"
        Me.gbUartRate.Size = New System.Drawing.Size(202, 123)
        Me.gbUartRate.TabIndex = 17
        Me.gbUartRate.TabStop = False
        Me.gbUartRate.Text = "Comm Port Baud Rate"
        '
        'rbUart2400
        '
        Me.rbUart2400.AutoSize = True
        Me.rbUart2400.Location = New System.Drawing.Point(12, 99)
        Me.rbUart2400.Name = "rbUart2400"
        Me.rbUart2400.Size = New System.Drawing.Size(53, 19)
        Me.rbUart2400.TabIndex = 6
        Me.rbUart2400.TabStop = True
        Me.rbUart2400.Text = "2400"
        Me.rbUart2400.UseVisualStyleBackColor = True
        '
        'rbUart4800
        '
        Me.rbUart4800.AutoSize = True
        Me.rbUart4800.Location = New System.Drawing.Point(12, 79)
        Me.rbUart4800.Name = "rbUart4800"
        Me.rbUart4800.Size = New System.Drawing.Size(53, 19)
        Me.rbUart4800.TabIndex = 5
        Me.rbUart4800.TabStop = True
        Me.rbUart4800.Text = "4800"
        Me.rbUart4800.UseVisualStyleBackColor = True
        '
        'rbUart9600
        '
        Me.rbUart9600.AutoSize = True
        Me.rbUart9600.Location = New System.Drawing.Point(12, 60)
        Me.rbUart9600.Name = "rbUart9600"
        Me.rbUart9600.Size = New System.Drawing.Size(53, 19)
        Me.rbUart9600.TabIndex = 4
        Me.rbUart9600.TabStop = True
        Me.rbUart9600.Text = "9600"
        Me.rbUart9600.UseVisualStyleBackColor = True
        '
        'rbUart19200
        '
        Me.rbUart19200.AutoSize = True
        Me.rbUart19200.Location = New System.Drawing.Point(12, 40)
        Me.rbUart19200.Name = "rbUart19200"
        Me.rbUart19200.Size = New System.Drawing.Size(60, 19)
        Me.rbUart19200.TabIndex = 3
        Me.rbUart19200.TabStop = True
        Me.rbUart19200.Text = "19200"
        Me.rbUart19200.UseVisualStyleBackColor = True
        '
        'rbUart38400
        '
        Me.rbUart38400.AutoSize = True
        Me.rbUart38400.Location = New System.Drawing.Point(12, 20)
        Me.rbUart38400.Name = "rbUart38400"
        Me.rbUart38400.Size = New System.Drawing.Size(60, 19)
        Me.rbUart38400.TabIndex = 2
        Me.rbUart38400.TabStop = True
        Me.rbUart38400.Text = "38400"
        Me.rbUart38400.UseVisualStyleBackColor = True
        '
        'gbGreenLed
        '
        Me.gbGreenLed.Controls.Add(Me.rbRXData)
        Me.gbGreenLed.Controls.Add(Me.rbCarDet)
        Me.gbGreenLed.Controls.Add(Me.rbPowerOn)
        Me.gbGreenLed.Controls.Add(Me.rbGrOFF)
        Me.gbGreenLed.Controls.Add(Me.rbRXSynthLock)
        Me.gbGreenLed.Location = New System.Drawing.Point(214, 135)
        Me.gbGreenLed.Name = "gbGreenLed"
        Me.gbGreenLed.Size = New System.Drawing.Size(202, 120)
        Me.gbGreenLed.TabIndex = 13
        Me.gbGreenLed.TabStop = False
        Me.gbGreenLed.Text = "Green LED"
        '
        'rbRXData
        '
        Me.rbRXData.AutoSize = True
        Me.rbRXData.Location = New System.Drawing.Point(12, 95)
        Me.rbRXData.Name = "rbRXData"
        Me.rbRXData.Size = New System.Drawing.Size(71, 19)
        Me.rbRXData.TabIndex = 6
        Me.rbRXData.TabStop = True
        Me.rbRXData.Text = "RX Data"
        Me.rbRXData.UseVisualStyleBackColor = True
        '
        'rbCarDet
        '
        Me.rbCarDet.AutoSize = True
        Me.rbCarDet.Location = New System.Drawing.Point(12, 120)
        Me.rbCarDet.Name = "rbCarDet"
        Me.rbCarDet.Size = New System.Drawing.Size(100, 19)
        Me.rbCarDet.TabIndex = 4
        Me.rbCarDet.TabStop = True
        Me.rbCarDet.Text = "Carrier Detect"
        Me.rbCarDet.UseVisualStyleBackColor = True
        Me.rbCarDet.Visible = False
        '
        'rbPowerOn
        '
        Me.rbPowerOn.AutoSize = True
        Me.rbPowerOn.Location = New System.Drawing.Point(12, 45)
        Me.rbPowerOn.Name = "rbPowerOn"
        Me.rbPowerOn.Size = New System.Drawing.Size(79, 19)
        Me.rbPowerOn.TabIndex = 3
        Me.rbPowerOn.TabStop = True
        Me.rbPowerOn.Text = "Power On"
        Me.rbPowerOn.UseVisualStyleBackColor = True
        '
        'rbGrOFF
        '
        Me.rbGrOFF.AutoSize = True
        Me.rbGrOFF.Location = New System.Drawing.Point(12, 20)
        Me.rbGrOFF.Name = "rbGrOFF"
        Me.rbGrOFF.Size = New System.Drawing.Size(40, 19)
        Me.rbGrOFF.TabIndex = 2
        Me.rbGrOFF.TabStop = True
        Me.rbGrOFF.Text = "Off"
        Me.rbGrOFF.UseVisualStyleBackColor = True
        '
        'rbRXSynthLock
        '
        Me.rbRXSynthLock.AutoSize = True
        Me.rbRXSynthLock.Location = New System.Drawing.Point(12, 70)
        Me.rbRXSynthLock.Name = "rbRXSynthLock"
        Me.rbRXSynthLock.Size = New System.Drawing.Size(137, 19)
        Me.rbRXSynthLock.TabIndex = 5
        Me.rbRXSynthLock.TabStop = True
        Me.rbRXSynthLock.Text = "RX Synthesizer Lock"
        Me.rbRXSynthLock.UseVisualStyleBackColor = True
        '
        'gbABPinType
        '
        Me.gbABPinType.Controls.Add(Me.rbRNET)
        Me.gbABPinType.Controls.Add(Me.rbHiLoPwr)
        Me.gbABPinType.Location = New System.Drawing.Point(6, 3)
        Me.gbABPinType.Name = "gbABPinType"
        Me.gbABPinType.Size = New System.Drawing.Size(202, 66)
        Me.gbABPinType.TabIndex = 8
        Me.gbABPinType.TabStop = False
        Me.gbABPinType.Text = "A/B Input One or Two Channel"
        '
        'rbRNET
        '
        Me.rbRNET.Location = New System.Drawing.Point(12, 36)
        Me.rbRNET.Name = "rbRNET"
        Me.rbRNET.Size = New System.Drawing.Size(164, 26)
        Me.rbRNET.TabIndex = 3
        Me.rbRNET.TabStop = True
        Me.rbRNET.Text = "Channel A/B High Power"
        Me.rbRNET.UseVisualStyleBackColor = True
        '
        'rbHiLoPwr
        '
        Me.rbHiLoPwr.Location = New System.Drawing.Point(12, 15)
        Me.rbHiLoPwr.Name = "rbHiLoPwr"
        Me.rbHiLoPwr.Size = New System.Drawing.Size(175, 24)
        Me.rbHiLoPwr.TabIndex = 2
        Me.rbHiLoPwr.TabStop = True
        Me.rbHiLoPwr.Text = "Channel A High/Low Power"
        Me.rbHiLoPwr.UseVisualStyleBackColor = True
        '
        'gbMonitorPol
        '
        Me.gbMonitorPol.Controls.Add(Me.rbMonInputPolLo)
        Me.gbMonitorPol.Controls.Add(Me.rbMonInputPolHi)
        Me.gbMonitorPol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMonitorPol.Location = New System.Drawing.Point(694, 347)
        Me.gbMonitorPol.Name = "gbMonitorPol"
        Me.gbMonitorPol.Size = New System.Drawing.Size(202, 52)
        Me.gbMonitorPol.TabIndex = 20
        Me.gbMonitorPol.TabStop = False
        Me.gbMonitorPol.Text = "Monitor Polarity"
        Me.gbMonitorPol.Visible = False
        '
        'rbMonInputPolLo
        '
        Me.rbMonInputPolLo.AutoSize = True
        Me.rbMonInputPolLo.Location = New System.Drawing.Point(110, 19)
        Me.rbMonInputPolLo.Name = "rbMonInputPolLo"
        Me.rbMonInputPolLo.Size = New System.Drawing.Size(78, 17)
        Me.rbMonInputPolLo.TabIndex = 3
        Me.rbMonInputPolLo.TabStop = True
        Me.rbMonInputPolLo.Text = "Active Low"
        Me.rbMonInputPolLo.UseVisualStyleBackColor = True
        '
        'rbMonInputPolHi
        '
        Me.rbMonInputPolHi.AutoSize = True
        Me.rbMonInputPolHi.Location = New System.Drawing.Point(12, 19)
        Me.rbMonInputPolHi.Name = "rbMonInputPolHi"
        Me.rbMonInputPolHi.Size = New System.Drawing.Size(80, 17)
        Me.rbMonInputPolHi.TabIndex = 2
        Me.rbMonInputPolHi.TabStop = True
        Me.rbMonInputPolHi.Text = "Active High"
        Me.rbMonInputPolHi.UseVisualStyleBackColor = True
        '
        'gbRXDisc
        '
        Me.gbRXDisc.Controls.Add(Me.rbDiscCoupDC)
        Me.gbRXDisc.Controls.Add(Me.rbDiscCoupAC)
        Me.gbRXDisc.Location = New System.Drawing.Point(694, 332)
        Me.gbRXDisc.Name = "gbRXDisc"
        Me.gbRXDisc.Size = New System.Drawing.Size(202, 52)
        Me.gbRXDisc.TabIndex = 7
        Me.gbRXDisc.TabStop = False
        Me.gbRXDisc.Text = "RX Discriminator Coupling"
        Me.gbRXDisc.Visible = False
        '
        'rbDiscCoupDC
        '
        Me.rbDiscCoupDC.AutoSize = True
        Me.rbDiscCoupDC.Location = New System.Drawing.Point(105, 20)
        Me.rbDiscCoupDC.Name = "rbDiscCoupDC"
        Me.rbDiscCoupDC.Size = New System.Drawing.Size(42, 19)
        Me.rbDiscCoupDC.TabIndex = 3
        Me.rbDiscCoupDC.TabStop = True
        Me.rbDiscCoupDC.Text = "DC"
        Me.rbDiscCoupDC.UseVisualStyleBackColor = True
        '
        'rbDiscCoupAC
        '
        Me.rbDiscCoupAC.AutoSize = True
        Me.rbDiscCoupAC.Location = New System.Drawing.Point(12, 20)
        Me.rbDiscCoupAC.Name = "rbDiscCoupAC"
        Me.rbDiscCoupAC.Size = New System.Drawing.Size(40, 19)
        Me.rbDiscCoupAC.TabIndex = 2
        Me.rbDiscCoupAC.TabStop = True
        Me.rbDiscCoupAC.Text = "AC"
        Me.rbDiscCoupAC.UseVisualStyleBackColor = True
        '
        'gbHPF
        '
        Me.gbHPF.Controls.Add(Me.rbHPF50)
        Me.gbHPF.Controls.Add(Me.rbHPF250)
        Me.gbHPF.Controls.Add(Me.gbAudioPA)
        Me.gbHPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbHPF.Location = New System.Drawing.Point(694, 308)
        Me.gbHPF.Name = "gbHPF"
        Me.gbHPF.Size = New System.Drawing.Size(202, 52)
        Me.gbHPF.TabIndex = 24
        Me.gbHPF.TabStop = False
        Me.gbHPF.Text = "High Pass Filter"
        Me.gbHPF.Visible = False
        '
        'rbHPF50
        '
        Me.rbHPF50.AutoSize = True
        Me.rbHPF50.Location = New System.Drawing.Point(110, 19)
        Me.rbHPF50.Name = "rbHPF50"
        Me.rbHPF50.Size = New System.Drawing.Size(53, 17)
        Me.rbHPF50.TabIndex = 3
        Me.rbHPF50.TabStop = True
        Me.rbHPF50.Text = "50 Hz"
        Me.rbHPF50.UseVisualStyleBackColor = True
        '
        'rbHPF250
        '
        Me.rbHPF250.AutoSize = True
        Me.rbHPF250.Location = New System.Drawing.Point(12, 19)
        Me.rbHPF250.Name = "rbHPF250"
        Me.rbHPF250.Size = New System.Drawing.Size(59, 17)
        Me.rbHPF250.TabIndex = 2
        Me.rbHPF250.TabStop = True
        Me.rbHPF250.Text = "250 Hz"
        Me.rbHPF250.UseVisualStyleBackColor = True
        '
        'gbAudioPA
        '
        Me.gbAudioPA.Controls.Add(Me.rbAudioPAOff)
        Me.gbAudioPA.Controls.Add(Me.rbAudioPAOn)
        Me.gbAudioPA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAudioPA.Location = New System.Drawing.Point(0, 11)
        Me.gbAudioPA.Name = "gbAudioPA"
        Me.gbAudioPA.Size = New System.Drawing.Size(202, 52)
        Me.gbAudioPA.TabIndex = 22
        Me.gbAudioPA.TabStop = False
        Me.gbAudioPA.Text = "Audio PA"
        Me.gbAudioPA.Visible = False
        '
        'rbAudioPAOff
        '
        Me.rbAudioPAOff.AutoSize = True
        Me.rbAudioPAOff.Location = New System.Drawing.Point(110, 19)
        Me.rbAudioPAOff.Name = "rbAudioPAOff"
        Me.rbAudioPAOff.Size = New System.Drawing.Size(39, 17)
        Me.rbAudioPAOff.TabIndex = 3
        Me.rbAudioPAOff.TabStop = True
        Me.rbAudioPAOff.Text = "Off"
        Me.rbAudioPAOff.UseVisualStyleBackColor = True
        '
        'rbAudioPAOn
        '
        Me.rbAudioPAOn.AutoSize = True
        Me.rbAudioPAOn.Location = New System.Drawing.Point(12, 19)
        Me.rbAudioPAOn.Name = "rbAudioPAOn"
        Me.rbAudioPAOn.Size = New System.Drawing.Size(39, 17)
        Me.rbAudioPAOn.TabIndex = 2
        Me.rbAudioPAOn.TabStop = True
        Me.rbAudioPAOn.Text = "On"
        Me.rbAudioPAOn.UseVisualStyleBackColor = True
        '
        'tpModem
        '
        Me.tpModem.BackColor = System.Drawing.SystemColors.Control
        Me.tpModem.Controls.Add(Me.pnlModemOldNotUsed)
        Me.tpModem.Controls.Add(Me.gbNXDN)
        Me.tpModem.Controls.Add(Me.gbFlowCntl)
        Me.tpModem.Controls.Add(Me.gbModemProtocol)
        Me.tpModem.Controls.Add(Me.gbStreaming)
        Me.tpModem.Controls.Add(Me.gbRalredorProt)
        Me.tpModem.Location = New System.Drawing.Point(4, 24)
        Me.tpModem.Name = "tpModem"
        Me.tpModem.Padding = New System.Windows.Forms.Padding(3)
        Me.tpModem.Size = New System.Drawing.Size(758, 425)
        Me.tpModem.TabIndex = 5
        Me.tpModem.Text = "Modem"
        '
        'pnlModemOldNotUsed
        '
        Me.pnlModemOldNotUsed.Controls.Add(Me.rbStrProt)
        Me.pnlModemOldNotUsed.Controls.Add(Me.rbRalredorProt)
        Me.pnlModemOldNotUsed.Controls.Add(Me.rbLowLatPro)
        Me.pnlModemOldNotUsed.Controls.Add(Me.rbTestPinModePacket)
        Me.pnlModemOldNotUsed.Location = New System.Drawing.Point(2, 314)
        Me.pnlModemOldNotUsed.Name = "pnlModemOldNotUsed"
        Me.pnlModemOldNotUsed.Size = New System.Drawing.Size(228, 108)
        Me.pnlModemOldNotUsed.TabIndex = 38
        Me.pnlModemOldNotUsed.Visible = False
        '
        'rbStrProt
        '
        Me.rbStrProt.AutoSize = True
        Me.rbStrProt.Location = New System.Drawing.Point(3, 34)
        Me.rbStrProt.Name = "rbStrProt"
        Me.rbStrProt.Size = New System.Drawing.Size(167, 19)
        Me.rbStrProt.TabIndex = 0
        Me.rbStrProt.TabStop = True
        Me.rbStrProt.Text = "Virtual Streaming Protocol"
        Me.rbStrProt.UseVisualStyleBackColor = True
        '
        'rbRalredorProt
        '
        Me.rbRalredorProt.AutoSize = True
        Me.rbRalredorProt.Location = New System.Drawing.Point(3, 57)
        Me.rbRalredorProt.Name = "rbRalredorProt"
        Me.rbRalredorProt.Size = New System.Drawing.Size(147, 19)
        Me.rbRalredorProt.TabIndex = 2
        Me.rbRalredorProt.TabStop = True
        Me.rbRalredorProt.Text = "Protocol 2.00 (Legacy)"
        Me.rbRalredorProt.UseVisualStyleBackColor = True
        '
        'rbLowLatPro
        '
        Me.rbLowLatPro.AutoSize = True
        Me.rbLowLatPro.Location = New System.Drawing.Point(3, 11)
        Me.rbLowLatPro.Name = "rbLowLatPro"
        Me.rbLowLatPro.Size = New System.Drawing.Size(211, 19)
        Me.rbLowLatPro.TabIndex = 4
        Me.rbLowLatPro.TabStop = True
        Me.rbLowLatPro.Text = "Low Latency Protocol with no CRC"
        Me.rbLowLatPro.UseVisualStyleBackColor = True
        '
        'rbTestPinModePacket
        '
        Me.rbTestPinModePacket.AutoSize = True
        Me.rbTestPinModePacket.Location = New System.Drawing.Point(3, 79)
        Me.rbTestPinModePacket.Name = "rbTestPinModePacket"
        Me.rbTestPinModePacket.Size = New System.Drawing.Size(120, 19)
        Me.rbTestPinModePacket.TabIndex = 83
        Me.rbTestPinModePacket.TabStop = True
        Me.rbTestPinModePacket.Text = "Send Test Packet"
        Me.rbTestPinModePacket.UseVisualStyleBackColor = True
        '
        'gbNXDN
        '
        Me.gbNXDN.Controls.Add(Me.gbsum_NXDN_TX)
        Me.gbNXDN.Controls.Add(Me.gbsumNXDN_RX)
        Me.gbNXDN.Controls.Add(Me.tlpsumNXDN_SUID)
        Me.gbNXDN.Location = New System.Drawing.Point(237, 11)
        Me.gbNXDN.Name = "gbNXDN"
        Me.gbNXDN.Size = New System.Drawing.Size(244, 391)
        Me.gbNXDN.TabIndex = 37
        Me.gbNXDN.TabStop = False
        Me.gbNXDN.Text = "NXDN"
        '
        'gbsum_NXDN_TX
        '
        Me.gbsum_NXDN_TX.Controls.Add(Me.tlpsumNXDN_TX)
        Me.gbsum_NXDN_TX.Location = New System.Drawing.Point(9, 158)
        Me.gbsum_NXDN_TX.Name = "gbsum_NXDN_TX"
        Me.gbsum_NXDN_TX.Size = New System.Drawing.Size(221, 221)
        Me.gbsum_NXDN_TX.TabIndex = 103
        Me.gbsum_NXDN_TX.TabStop = False
        Me.gbsum_NXDN_TX.Text = "Transmitter"
        '
        'tlpsumNXDN_TX
        '
        Me.tlpsumNXDN_TX.ColumnCount = 2
        Me.tlpsumNXDN_TX.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.36866!))
        Me.tlpsumNXDN_TX.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.63134!))
        Me.tlpsumNXDN_TX.Controls.Add(Me.rtbPreambleLength, 1, 4)
        Me.tlpsumNXDN_TX.Controls.Add(Me.lblPreambleLength, 0, 4)
        Me.tlpsumNXDN_TX.Controls.Add(Me.lblDestID, 0, 1)
        Me.tlpsumNXDN_TX.Controls.Add(Me.rtbDestID, 1, 1)
        Me.tlpsumNXDN_TX.Controls.Add(Me.lblCallType, 0, 2)
        Me.tlpsumNXDN_TX.Controls.Add(Me.cmbCallType, 1, 2)
        Me.tlpsumNXDN_TX.Controls.Add(Me.lblTX_RAN, 0, 0)
        Me.tlpsumNXDN_TX.Controls.Add(Me.rtbTXRAN, 1, 0)
        Me.tlpsumNXDN_TX.Controls.Add(Me.lblDataTXDelay, 0, 3)
        Me.tlpsumNXDN_TX.Controls.Add(Me.rtbDataTXDelay, 1, 3)
        Me.tlpsumNXDN_TX.Controls.Add(Me.lblRX_Group, 0, 5)
        Me.tlpsumNXDN_TX.Controls.Add(Me.rtbRXGroup, 1, 5)
        Me.tlpsumNXDN_TX.Location = New System.Drawing.Point(6, 14)
        Me.tlpsumNXDN_TX.Name = "tlpsumNXDN_TX"
        Me.tlpsumNXDN_TX.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.tlpsumNXDN_TX.RowCount = 6
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpsumNXDN_TX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpsumNXDN_TX.Size = New System.Drawing.Size(211, 249)
        Me.tlpsumNXDN_TX.TabIndex = 38
        '
        'rtbPreambleLength
        '
        Me.rtbPreambleLength.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbPreambleLength.Location = New System.Drawing.Point(132, 174)
        Me.rtbPreambleLength.MaxLength = 3
        Me.rtbPreambleLength.Name = "rtbPreambleLength"
        Me.rtbPreambleLength.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPreambleLength.Size = New System.Drawing.Size(73, 21)
        Me.rtbPreambleLength.TabIndex = 38
        Me.rtbPreambleLength.Tag = "I|0|255|"
        Me.rtbPreambleLength.Text = "1"
        '
        'lblPreambleLength
        '
        Me.lblPreambleLength.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPreambleLength.AutoSize = True
        Me.lblPreambleLength.Location = New System.Drawing.Point(8, 169)
        Me.lblPreambleLength.Name = "lblPreambleLength"
        Me.lblPreambleLength.Size = New System.Drawing.Size(101, 30)
        Me.lblPreambleLength.TabIndex = 68
        Me.lblPreambleLength.Text = "Preamble length (symbols)"
        '
        'lblDestID
        '
        Me.lblDestID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDestID.AutoSize = True
        Me.lblDestID.Location = New System.Drawing.Point(8, 54)
        Me.lblDestID.Name = "lblDestID"
        Me.lblDestID.Size = New System.Drawing.Size(84, 15)
        Me.lblDestID.TabIndex = 32
        Me.lblDestID.Text = "Destination ID"
        '
        'rtbDestID
        '
        Me.rtbDestID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbDestID.Location = New System.Drawing.Point(132, 51)
        Me.rtbDestID.MaxLength = 7
        Me.rtbDestID.Name = "rtbDestID"
        Me.rtbDestID.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDestID.Size = New System.Drawing.Size(73, 21)
        Me.rtbDestID.TabIndex = 25
        Me.rtbDestID.Tag = "I|1|65519|"
        Me.rtbDestID.Text = "1"
        '
        'lblCallType
        '
        Me.lblCallType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCallType.AutoSize = True
        Me.lblCallType.Location = New System.Drawing.Point(8, 95)
        Me.lblCallType.Name = "lblCallType"
        Me.lblCallType.Size = New System.Drawing.Size(57, 15)
        Me.lblCallType.TabIndex = 30
        Me.lblCallType.Text = "Call Type"
        '
        'cmbCallType
        '
        Me.cmbCallType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbCallType.FormattingEnabled = True
        Me.cmbCallType.Items.AddRange(New Object() {"Individual", "Group"})
        Me.cmbCallType.Location = New System.Drawing.Point(132, 92)
        Me.cmbCallType.Name = "cmbCallType"
        Me.cmbCallType.Size = New System.Drawing.Size(75, 23)
        Me.cmbCallType.TabIndex = 26
        '
        'lblTX_RAN
        '
        Me.lblTX_RAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTX_RAN.AutoSize = True
        Me.lblTX_RAN.Location = New System.Drawing.Point(8, 13)
        Me.lblTX_RAN.Name = "lblTX_RAN"
        Me.lblTX_RAN.Size = New System.Drawing.Size(50, 15)
        Me.lblTX_RAN.TabIndex = 28
        Me.lblTX_RAN.Text = "TX RAN"
        '
        'rtbTXRAN
        '
        Me.rtbTXRAN.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbTXRAN.Location = New System.Drawing.Point(132, 10)
        Me.rtbTXRAN.MaxLength = 2
        Me.rtbTXRAN.Name = "rtbTXRAN"
        Me.rtbTXRAN.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTXRAN.Size = New System.Drawing.Size(73, 21)
        Me.rtbTXRAN.TabIndex = 24
        Me.rtbTXRAN.Tag = "I|0|63|"
        Me.rtbTXRAN.Text = "0"
        '
        'lblDataTXDelay
        '
        Me.lblDataTXDelay.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDataTXDelay.AutoSize = True
        Me.lblDataTXDelay.Location = New System.Drawing.Point(8, 128)
        Me.lblDataTXDelay.Name = "lblDataTXDelay"
        Me.lblDataTXDelay.Size = New System.Drawing.Size(85, 30)
        Me.lblDataTXDelay.TabIndex = 67
        Me.lblDataTXDelay.Text = "Data TX Delay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Time (ms)"
        '
        'rtbDataTXDelay
        '
        Me.rtbDataTXDelay.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbDataTXDelay.Location = New System.Drawing.Point(132, 133)
        Me.rtbDataTXDelay.MaxLength = 4
        Me.rtbDataTXDelay.Name = "rtbDataTXDelay"
        Me.rtbDataTXDelay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDataTXDelay.Size = New System.Drawing.Size(73, 21)
        Me.rtbDataTXDelay.TabIndex = 66
        Me.rtbDataTXDelay.Tag = "I|24|6000|"
        Me.rtbDataTXDelay.Text = "0"
        '
        'lblRX_Group
        '
        Me.lblRX_Group.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRX_Group.AutoSize = True
        Me.lblRX_Group.Location = New System.Drawing.Point(8, 219)
        Me.lblRX_Group.Name = "lblRX_Group"
        Me.lblRX_Group.Size = New System.Drawing.Size(61, 15)
        Me.lblRX_Group.TabIndex = 36
        Me.lblRX_Group.Text = "RX Group"
        '
        'rtbRXGroup
        '
        Me.rtbRXGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rtbRXGroup.Location = New System.Drawing.Point(132, 216)
        Me.rtbRXGroup.MaxLength = 5
        Me.rtbRXGroup.Name = "rtbRXGroup"
        Me.rtbRXGroup.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXGroup.Size = New System.Drawing.Size(50, 21)
        Me.rtbRXGroup.TabIndex = 34
        Me.rtbRXGroup.Tag = "I|1|65519|"
        Me.rtbRXGroup.Text = "1"
        '
        'gbsumNXDN_RX
        '
        Me.gbsumNXDN_RX.Controls.Add(Me.tlpsumNXDN_RX)
        Me.gbsumNXDN_RX.Location = New System.Drawing.Point(9, 54)
        Me.gbsumNXDN_RX.Name = "gbsumNXDN_RX"
        Me.gbsumNXDN_RX.Size = New System.Drawing.Size(221, 98)
        Me.gbsumNXDN_RX.TabIndex = 105
        Me.gbsumNXDN_RX.TabStop = False
        Me.gbsumNXDN_RX.Text = "Receiver"
        '
        'tlpsumNXDN_RX
        '
        Me.tlpsumNXDN_RX.ColumnCount = 2
        Me.tlpsumNXDN_RX.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.36866!))
        Me.tlpsumNXDN_RX.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.63134!))
        Me.tlpsumNXDN_RX.Controls.Add(Me.lblRX_RAN, 0, 0)
        Me.tlpsumNXDN_RX.Controls.Add(Me.lblSQ_Type, 0, 1)
        Me.tlpsumNXDN_RX.Controls.Add(Me.cmbSQType, 1, 1)
        Me.tlpsumNXDN_RX.Controls.Add(Me.rtbRXRAN, 1, 0)
        Me.tlpsumNXDN_RX.Location = New System.Drawing.Point(6, 14)
        Me.tlpsumNXDN_RX.Name = "tlpsumNXDN_RX"
        Me.tlpsumNXDN_RX.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.tlpsumNXDN_RX.RowCount = 2
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpsumNXDN_RX.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    End Sub

End Class
