Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAlignmentTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblModemProtocol, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 13)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(288, 20)
        Me.TableLayoutPanel6.TabIndex = 187
        '
        'lblModemProtocol
        '
        Me.lblModemProtocol.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblModemProtocol.AutoSize = True
        Me.lblModemProtocol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModemProtocol.Location = New System.Drawing.Point(5, 2)
        Me.lblModemProtocol.Name = "lblModemProtocol"
        Me.lblModemProtocol.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblModemProtocol.Size = New System.Drawing.Size(113, 15)
        Me.lblModemProtocol.TabIndex = 165
        Me.lblModemProtocol.Text = "lblModemProtocol"
        '
        'gbSumGenSet
        '
        Me.gbSumGenSet.Controls.Add(Me.tlpSumGenSet)
        Me.gbSumGenSet.Location = New System.Drawing.Point(3, 149)
        Me.gbSumGenSet.Name = "gbSumGenSet"
        Me.gbSumGenSet.Size = New System.Drawing.Size(330, 221)
        Me.gbSumGenSet.TabIndex = 191
        Me.gbSumGenSet.TabStop = False
        Me.gbSumGenSet.Text = "General Settings:"
        '
        'tlpSumGenSet
        '
        Me.tlpSumGenSet.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpSumGenSet.ColumnCount = 2
        Me.tlpSumGenSet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSumGenSet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSumGenSet.Controls.Add(Me.lblTXPreEmph, 1, 10)
        Me.tlpSumGenSet.Controls.Add(Me.lblRXDeEmph2, 0, 11)
        Me.tlpSumGenSet.Controls.Add(Me.lblGreenLed, 1, 5)
        Me.tlpSumGenSet.Controls.Add(Me.lblCarDetPolOut, 1, 9)
        Me.tlpSumGenSet.Controls.Add(Me.lblCarDetPolOut2, 0, 9)
        Me.tlpSumGenSet.Controls.Add(Me.lblFloCntl2, 0, 4)
        Me.tlpSumGenSet.Controls.Add(Me.BCLO_, 1, 1)
        Me.tlpSumGenSet.Controls.Add(Me.lblTXTimer2, 0, 2)
        Me.tlpSumGenSet.Controls.Add(Me.lblSqEn, 1, 8)
        Me.tlpSumGenSet.Controls.Add(Me.lblSqEn2, 0, 8)
        Me.tlpSumGenSet.Controls.Add(Me.lblTXTimer, 1, 2)
        Me.tlpSumGenSet.Controls.Add(Me.lblRedLed2, 0, 6)
        Me.tlpSumGenSet.Controls.Add(Me.lblPTT_Pol2, 0, 3)
        Me.tlpSumGenSet.Controls.Add(Me.lblPTT_Pol, 1, 3)
        Me.tlpSumGenSet.Controls.Add(Me.lblGreenLed2, 0, 5)
        Me.tlpSumGenSet.Controls.Add(Me.lblFloCntl, 1, 4)
        Me.tlpSumGenSet.Controls.Add(Me.lblRedLed, 1, 6)
        Me.tlpSumGenSet.Controls.Add(Me.lblUart2, 0, 7)
        Me.tlpSumGenSet.Controls.Add(Me.lblUart, 1, 7)
        Me.tlpSumGenSet.Controls.Add(Me.lblRXDeEmph, 1, 11)
        Me.tlpSumGenSet.Controls.Add(Me.lblTXPreEmph2, 0, 10)
        Me.tlpSumGenSet.Controls.Add(Me.lblRNET2, 0, 0)
        Me.tlpSumGenSet.Controls.Add(Me.BCLO_2, 0, 1)
        Me.tlpSumGenSet.Controls.Add(Me.lblRNET, 1, 0)
        Me.tlpSumGenSet.Location = New System.Drawing.Point(0, 15)
        Me.tlpSumGenSet.Name = "tlpSumGenSet"
        Me.tlpSumGenSet.RowCount = 12
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSumGenSet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSumGenSet.Size = New System.Drawing.Size(330, 206)
        Me.tlpSumGenSet.TabIndex = 183
        '
        'lblTXPreEmph
        '
        Me.lblTXPreEmph.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXPreEmph.AutoSize = True
        Me.lblTXPreEmph.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXPreEmph.Location = New System.Drawing.Point(159, 172)
        Me.lblTXPreEmph.Name = "lblTXPreEmph"
        Me.lblTXPreEmph.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblTXPreEmph.Size = New System.Drawing.Size(92, 15)
        Me.lblTXPreEmph.TabIndex = 82
        Me.lblTXPreEmph.Text = "lblTXPreEmph"
        '
        'lblRXDeEmph2
        '
        Me.lblRXDeEmph2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXDeEmph2.AutoSize = True
        Me.lblRXDeEmph2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXDeEmph2.Location = New System.Drawing.Point(5, 189)
        Me.lblRXDeEmph2.Name = "lblRXDeEmph2"
        Me.lblRXDeEmph2.Size = New System.Drawing.Size(101, 15)
        Me.lblRXDeEmph2.TabIndex = 90
        Me.lblRXDeEmph2.Text = "RX De-emphasis"
        '
        'lblGreenLed
        '
        Me.lblGreenLed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGreenLed.AutoSize = True
        Me.lblGreenLed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreenLed.Location = New System.Drawing.Point(159, 87)
        Me.lblGreenLed.Name = "lblGreenLed"
        Me.lblGreenLed.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblGreenLed.Size = New System.Drawing.Size(80, 15)
        Me.lblGreenLed.TabIndex = 117
        Me.lblGreenLed.Text = "lblGreenLed"
        '
        'lblCarDetPolOut
        '
        Me.lblCarDetPolOut.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCarDetPolOut.AutoSize = True
        Me.lblCarDetPolOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarDetPolOut.Location = New System.Drawing.Point(159, 155)
        Me.lblCarDetPolOut.Name = "lblCarDetPolOut"
        Me.lblCarDetPolOut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblCarDetPolOut.Size = New System.Drawing.Size(100, 15)
        Me.lblCarDetPolOut.TabIndex = 94
        Me.lblCarDetPolOut.Text = "lblCarDetPolOut"
        '
        'lblCarDetPolOut2
        '
        Me.lblCarDetPolOut2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCarDetPolOut2.AutoSize = True
        Me.lblCarDetPolOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarDetPolOut2.Location = New System.Drawing.Point(5, 155)
        Me.lblCarDetPolOut2.Name = "lblCarDetPolOut2"
        Me.lblCarDetPolOut2.Size = New System.Drawing.Size(128, 15)
        Me.lblCarDetPolOut2.TabIndex = 95
        Me.lblCarDetPolOut2.Text = "CD Output Logic Level"
        '
        'lblFloCntl2
        '
        Me.lblFloCntl2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFloCntl2.AutoSize = True
        Me.lblFloCntl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFloCntl2.Location = New System.Drawing.Point(5, 70)
        Me.lblFloCntl2.Name = "lblFloCntl2"
        Me.lblFloCntl2.Size = New System.Drawing.Size(75, 15)
        Me.lblFloCntl2.TabIndex = 156
        Me.lblFloCntl2.Text = "Flow Control"
        '
        'BCLO_
        '
        Me.BCLO_.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BCLO_.AutoSize = True
        Me.BCLO_.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLO_.Location = New System.Drawing.Point(159, 19)
        Me.BCLO_.Name = "BCLO_"
        Me.BCLO_.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BCLO_.Size = New System.Drawing.Size(51, 15)
        Me.BCLO_.TabIndex = 85
        Me.BCLO_.Text = "BCLO_"
        '
        'lblTXTimer2
        '
        Me.lblTXTimer2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXTimer2.AutoSize = True
        Me.lblTXTimer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXTimer2.Location = New System.Drawing.Point(5, 36)
        Me.lblTXTimer2.Name = "lblTXTimer2"
        Me.lblTXTimer2.Size = New System.Drawing.Size(105, 15)
        Me.lblTXTimer2.TabIndex = 100
        Me.lblTXTimer2.Text = "TX Timeout Timer"
        '
        'lblSqEn
        '
        Me.lblSqEn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSqEn.AutoSize = True
        Me.lblSqEn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSqEn.Location = New System.Drawing.Point(159, 138)
        Me.lblSqEn.Name = "lblSqEn"
        Me.lblSqEn.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblSqEn.Size = New System.Drawing.Size(55, 15)
        Me.lblSqEn.TabIndex = 91
        Me.lblSqEn.Text = "lblSqEn"
        '
        'lblSqEn2
        '
        Me.lblSqEn2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSqEn2.AutoSize = True
        Me.lblSqEn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSqEn2.Location = New System.Drawing.Point(5, 138)
        Me.lblSqEn2.Name = "lblSqEn2"
        Me.lblSqEn2.Size = New System.Drawing.Size(94, 15)
        Me.lblSqEn2.TabIndex = 92
        Me.lblSqEn2.Text = "Squelch Enable"
        '
        'lblTXTimer
        '
        Me.lblTXTimer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXTimer.AutoSize = True
        Me.lblTXTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXTimer.Location = New System.Drawing.Point(159, 36)
        Me.lblTXTimer.Name = "lblTXTimer"
        Me.lblTXTimer.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblTXTimer.Size = New System.Drawing.Size(72, 15)
        Me.lblTXTimer.TabIndex = 99
        Me.lblTXTimer.Text = "lblTXTimer"
        '
        'lblRedLed2
        '
        Me.lblRedLed2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRedLed2.AutoSize = True
        Me.lblRedLed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRedLed2.Location = New System.Drawing.Point(5, 104)
        Me.lblRedLed2.Name = "lblRedLed2"
        Me.lblRedLed2.Size = New System.Drawing.Size(57, 15)
        Me.lblRedLed2.TabIndex = 148
        Me.lblRedLed2.Text = "Red LED"
        '
        'lblPTT_Pol2
        '
        Me.lblPTT_Pol2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPTT_Pol2.AutoSize = True
        Me.lblPTT_Pol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTT_Pol2.Location = New System.Drawing.Point(5, 53)
        Me.lblPTT_Pol2.Name = "lblPTT_Pol2"
        Me.lblPTT_Pol2.Size = New System.Drawing.Size(146, 15)
        Me.lblPTT_Pol2.TabIndex = 102
        Me.lblPTT_Pol2.Text = "Test Pin Input Logic Level"
        '
        'lblPTT_Pol
        '
        Me.lblPTT_Pol.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPTT_Pol.AutoSize = True
        Me.lblPTT_Pol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTT_Pol.Location = New System.Drawing.Point(159, 53)
        Me.lblPTT_Pol.Name = "lblPTT_Pol"
        Me.lblPTT_Pol.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblPTT_Pol.Size = New System.Drawing.Size(72, 15)
        Me.lblPTT_Pol.TabIndex = 101
        Me.lblPTT_Pol.Text = "lblPTT_Pol"
        '
        'lblGreenLed2
        '
        Me.lblGreenLed2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGreenLed2.AutoSize = True
        Me.lblGreenLed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreenLed2.Location = New System.Drawing.Point(5, 87)
        Me.lblGreenLed2.Name = "lblGreenLed2"
        Me.lblGreenLed2.Size = New System.Drawing.Size(68, 15)
        Me.lblGreenLed2.TabIndex = 118
        Me.lblGreenLed2.Text = "Green LED"
        '
        'lblFloCntl
        '
        Me.lblFloCntl.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFloCntl.AutoSize = True
        Me.lblFloCntl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFloCntl.Location = New System.Drawing.Point(159, 70)
        Me.lblFloCntl.Name = "lblFloCntl"
        Me.lblFloCntl.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblFloCntl.Size = New System.Drawing.Size(63, 15)
        Me.lblFloCntl.TabIndex = 155
        Me.lblFloCntl.Text = "lblFloCntl"
        '
        'lblRedLed
        '
        Me.lblRedLed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRedLed.AutoSize = True
        Me.lblRedLed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRedLed.Location = New System.Drawing.Point(159, 104)
        Me.lblRedLed.Name = "lblRedLed"
        Me.lblRedLed.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRedLed.Size = New System.Drawing.Size(69, 15)
        Me.lblRedLed.TabIndex = 147
        Me.lblRedLed.Text = "lblRedLed"
        '
        'lblUart2
        '
        Me.lblUart2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUart2.AutoSize = True
        Me.lblUart2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUart2.Location = New System.Drawing.Point(5, 121)
        Me.lblUart2.Name = "lblUart2"
        Me.lblUart2.Size = New System.Drawing.Size(88, 15)
        Me.lblUart2.TabIndex = 158
        Me.lblUart2.Text = "Data Uart Rate"
        '
        'lblUart
        '
        Me.lblUart.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUart.AutoSize = True
        Me.lblUart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUart.Location = New System.Drawing.Point(159, 121)
        Me.lblUart.Name = "lblUart"
        Me.lblUart.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblUart.Size = New System.Drawing.Size(48, 15)
        Me.lblUart.TabIndex = 157
        Me.lblUart.Text = "lblUart"
        '
        'lblRXDeEmph
        '
        Me.lblRXDeEmph.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXDeEmph.AutoSize = True
        Me.lblRXDeEmph.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXDeEmph.Location = New System.Drawing.Point(159, 189)
        Me.lblRXDeEmph.Name = "lblRXDeEmph"
        Me.lblRXDeEmph.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRXDeEmph.Size = New System.Drawing.Size(91, 15)
        Me.lblRXDeEmph.TabIndex = 89
        Me.lblRXDeEmph.Text = "lblRXDeEmph"
        '
        'lblTXPreEmph2
        '
        Me.lblTXPreEmph2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXPreEmph2.AutoSize = True
        Me.lblTXPreEmph2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXPreEmph2.Location = New System.Drawing.Point(5, 172)
        Me.lblTXPreEmph2.Name = "lblTXPreEmph2"
        Me.lblTXPreEmph2.Size = New System.Drawing.Size(102, 15)
        Me.lblTXPreEmph2.TabIndex = 83
        Me.lblTXPreEmph2.Text = "TX Pre-emphasis"
        '
        'lblRNET2
        '
        Me.lblRNET2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRNET2.AutoSize = True
        Me.lblRNET2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRNET2.Location = New System.Drawing.Point(5, 2)
        Me.lblRNET2.Name = "lblRNET2"
        Me.lblRNET2.Size = New System.Drawing.Size(88, 15)
        Me.lblRNET2.TabIndex = 78
        Me.lblRNET2.Text = "A/B Input           "
        '
        'BCLO_2
        '
        Me.BCLO_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BCLO_2.AutoSize = True
        Me.BCLO_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCLO_2.Location = New System.Drawing.Point(5, 19)
        Me.BCLO_2.Name = "BCLO_2"
        Me.BCLO_2.Size = New System.Drawing.Size(146, 15)
        Me.BCLO_2.TabIndex = 86
        Me.BCLO_2.Text = "Busy Channel TX Lockout"
        '
        'lblRNET
        '
        Me.lblRNET.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRNET.AutoSize = True
        Me.lblRNET.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRNET.Location = New System.Drawing.Point(159, 2)
        Me.lblRNET.Name = "lblRNET"
        Me.lblRNET.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRNET.Size = New System.Drawing.Size(58, 15)
        Me.lblRNET.TabIndex = 77
        Me.lblRNET.Text = "lblRNET"
        '
        'gbAlignment
        '
        Me.gbAlignment.Controls.Add(Me.TableLayoutPanel11)
        Me.gbAlignment.Controls.Add(Me.tlpSumAuxGain)
        Me.gbAlignment.Controls.Add(Me.TableLayoutPanel10)
        Me.gbAlignment.Controls.Add(Me.tlpSumCarDet)
        Me.gbAlignment.Location = New System.Drawing.Point(3, 372)
        Me.gbAlignment.Name = "gbAlignment"
        Me.gbAlignment.Size = New System.Drawing.Size(752, 54)
        Me.gbAlignment.TabIndex = 169
        Me.gbAlignment.TabStop = False
        Me.gbAlignment.Text = "Alignment Settings:"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.lblData_RX_Offset2, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.lblData_RX_Gain3, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.lblData_RX_Gain2, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.lblData_RX_Offset3, 0, 1)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(579, 15)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(168, 37)
        Me.TableLayoutPanel11.TabIndex = 192
        '
        'lblData_RX_Offset2
        '
        Me.lblData_RX_Offset2.AutoSize = True
        Me.lblData_RX_Offset2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData_RX_Offset2.Location = New System.Drawing.Point(100, 19)
        Me.lblData_RX_Offset2.Name = "lblData_RX_Offset2"
        Me.lblData_RX_Offset2.Size = New System.Drawing.Size(62, 16)
        Me.lblData_RX_Offset2.TabIndex = 117
        Me.lblData_RX_Offset2.Text = "lblData_RX_Offset2"
        '
        'lblData_RX_Gain3
        '
        Me.lblData_RX_Gain3.AutoSize = True
        Me.lblData_RX_Gain3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData_RX_Gain3.Location = New System.Drawing.Point(5, 2)
        Me.lblData_RX_Gain3.Name = "lblData_RX_Gain3"
        Me.lblData_RX_Gain3.Size = New System.Drawing.Size(82, 15)
        Me.lblData_RX_Gain3.TabIndex = 116
        Me.lblData_RX_Gain3.Text = "Data RX Gain"
        '
        'lblData_RX_Gain2
        '
        Me.lblData_RX_Gain2.AutoSize = True
        Me.lblData_RX_Gain2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData_RX_Gain2.Location = New System.Drawing.Point(100, 2)
        Me.lblData_RX_Gain2.Name = "lblData_RX_Gain2"
        Me.lblData_RX_Gain2.Size = New System.Drawing.Size(62, 15)
        Me.lblData_RX_Gain2.TabIndex = 115
        Me.lblData_RX_Gain2.Text = "lblData_RX_Gain2"
        '
        'lblData_RX_Offset3
        '
        Me.lblData_RX_Offset3.AutoSize = True
        Me.lblData_RX_Offset3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData_RX_Offset3.Location = New System.Drawing.Point(5, 19)
        Me.lblData_RX_Offset3.Name = "lblData_RX_Offset3"
        Me.lblData_RX_Offset3.Size = New System.Drawing.Size(87, 15)
        Me.lblData_RX_Offset3.TabIndex = 118
        Me.lblData_RX_Offset3.Text = "Data RX Offset"
        '
        'tlpSumAuxGain
        '
        Me.tlpSumAuxGain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpSumAuxGain.ColumnCount = 2
        Me.tlpSumAuxGain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSumAuxGain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSumAuxGain.Controls.Add(Me.lblTXGN2, 1, 0)
        Me.tlpSumAuxGain.Controls.Add(Me.lblRXGN2, 1, 1)
        Me.tlpSumAuxGain.Controls.Add(Me.lblTXGN3, 0, 0)
        Me.tlpSumAuxGain.Controls.Add(Me.lblRXGN3, 0, 1)
        Me.tlpSumAuxGain.Location = New System.Drawing.Point(189, 15)
        Me.tlpSumAuxGain.Name = "tlpSumAuxGain"
        Me.tlpSumAuxGain.RowCount = 2
        Me.tlpSumAuxGain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSumAuxGain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSumAuxGain.Size = New System.Drawing.Size(177, 37)
        Me.tlpSumAuxGain.TabIndex = 189
        '
        'lblTXGN2
        '
        Me.lblTXGN2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXGN2.AutoSize = True
        Me.lblTXGN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXGN2.Location = New System.Drawing.Point(119, 2)
        Me.lblTXGN2.Name = "lblTXGN2"
        Me.lblTXGN2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblTXGN2.Size = New System.Drawing.Size(49, 15)
        Me.lblTXGN2.TabIndex = 103
        Me.lblTXGN2.Text = "lblTXGN2"
        '
        'lblRXGN2
        '
        Me.lblRXGN2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXGN2.AutoSize = True
        Me.lblRXGN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXGN2.Location = New System.Drawing.Point(119, 19)
        Me.lblRXGN2.Name = "lblRXGN2"
        Me.lblRXGN2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRXGN2.Size = New System.Drawing.Size(51, 16)
        Me.lblRXGN2.TabIndex = 105
        Me.lblRXGN2.Text = "lblRXGN2"
        '
        'lblTXGN3
        '
        Me.lblTXGN3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXGN3.AutoSize = True
        Me.lblTXGN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXGN3.Location = New System.Drawing.Point(5, 2)
        Me.lblTXGN3.Name = "lblTXGN3"
        Me.lblTXGN3.Size = New System.Drawing.Size(95, 15)
        Me.lblTXGN3.TabIndex = 104
        Me.lblTXGN3.Text = "Aux In (TX) Gain"
        '
        'lblRXGN3
        '
        Me.lblRXGN3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXGN3.AutoSize = True
        Me.lblRXGN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXGN3.Location = New System.Drawing.Point(5, 19)
        Me.lblRXGN3.Name = "lblRXGN3"
        Me.lblRXGN3.Size = New System.Drawing.Size(106, 15)
        Me.lblRXGN3.TabIndex = 106
        Me.lblRXGN3.Text = "Aux Out (RX) Gain"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.lblRXFreq3, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.lblTXFreq3, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblRXFreq2, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.lblTXFreq2, 1, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(6, 15)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(178, 37)
        Me.TableLayoutPanel10.TabIndex = 191
        '
        'lblRXFreq3
        '
        Me.lblRXFreq3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRXFreq3.AutoSize = True
        Me.lblRXFreq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXFreq3.Location = New System.Drawing.Point(5, 19)
        Me.lblRXFreq3.Name = "lblRXFreq3"
        Me.lblRXFreq3.Size = New System.Drawing.Size(112, 15)
        Me.lblRXFreq3.TabIndex = 114
        Me.lblRXFreq3.Text = "RX Frequency Trim"
        '
        'lblTXFreq3
        '
        Me.lblTXFreq3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXFreq3.AutoSize = True
        Me.lblTXFreq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXFreq3.Location = New System.Drawing.Point(5, 2)
        Me.lblTXFreq3.Name = "lblTXFreq3"
        Me.lblTXFreq3.Size = New System.Drawing.Size(110, 15)
        Me.lblTXFreq3.TabIndex = 112
        Me.lblTXFreq3.Text = "TX Frequency Trim"
        '
        'lblRXFreq2
        '
        Me.lblRXFreq2.AutoSize = True
        Me.lblRXFreq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRXFreq2.Location = New System.Drawing.Point(125, 19)
        Me.lblRXFreq2.Name = "lblRXFreq2"
        Me.lblRXFreq2.Size = New System.Drawing.Size(48, 16)
        Me.lblRXFreq2.TabIndex = 113
        Me.lblRXFreq2.Text = "lblRXFreq2"
        '
        'lblTXFreq2
        '
        Me.lblTXFreq2.AutoSize = True
        Me.lblTXFreq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTXFreq2.Location = New System.Drawing.Point(125, 2)
        Me.lblTXFreq2.Name = "lblTXFreq2"
        Me.lblTXFreq2.Size = New System.Drawing.Size(46, 15)
        Me.lblTXFreq2.TabIndex = 111
        Me.lblTXFreq2.Text = "lblTXFreq2"
        '
        'tlpSumCarDet
        '
        Me.tlpSumCarDet.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpSumCarDet.ColumnCount = 2
        Me.tlpSumCarDet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSumCarDet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSumCarDet.Controls.Add(Me.lblHiSq3, 0, 0)
        Me.tlpSumCarDet.Controls.Add(Me.lblLoSqSet3, 0, 1)
        Me.tlpSumCarDet.Controls.Add(Me.lblHiSq2, 1, 0)
        Me.tlpSumCarDet.Controls.Add(Me.lblLoSqSet2, 1, 1)
        Me.tlpSumCarDet.Location = New System.Drawing.Point(372, 15)
        Me.tlpSumCarDet.Name = "tlpSumCarDet"
        Me.tlpSumCarDet.RowCount = 2
        Me.tlpSumCarDet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSumCarDet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSumCarDet.Size = New System.Drawing.Size(200, 37)
        Me.tlpSumCarDet.TabIndex = 190
        '
        'lblHiSq3
        '
        Me.lblHiSq3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHiSq3.AutoSize = True
        Me.lblHiSq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHiSq3.Location = New System.Drawing.Point(5, 2)
        Me.lblHiSq3.Name = "lblHiSq3"
        Me.lblHiSq3.Size = New System.Drawing.Size(137, 15)
        Me.lblHiSq3.TabIndex = 108
        Me.lblHiSq3.Text = "Carrier Detect On (dbm)"
        '
        'lblLoSqSet3
        '
        Me.lblLoSqSet3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLoSqSet3.AutoSize = True
        Me.lblLoSqSet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoSqSet3.Location = New System.Drawing.Point(5, 19)
        Me.lblLoSqSet3.Name = "lblLoSqSet3"
        Me.lblLoSqSet3.Size = New System.Drawing.Size(136, 15)
        Me.lblLoSqSet3.TabIndex = 110
        Me.lblLoSqSet3.Text = "Carrier Detect Off (dbm)"
        '
        'lblHiSq2
        '
        Me.lblHiSq2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHiSq2.AutoSize = True
        Me.lblHiSq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHiSq2.Location = New System.Drawing.Point(150, 2)
        Me.lblHiSq2.Name = "lblHiSq2"
        Me.lblHiSq2.Size = New System.Drawing.Size(40, 15)
        Me.lblHiSq2.TabIndex = 107
        Me.lblHiSq2.Text = "lblHiSq2"
        '
        'lblLoSqSet2
        '
        Me.lblLoSqSet2.AutoSize = True
        Me.lblLoSqSet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoSqSet2.Location = New System.Drawing.Point(150, 19)
        Me.lblLoSqSet2.Name = "lblLoSqSet2"
        Me.lblLoSqSet2.Size = New System.Drawing.Size(42, 16)
        Me.lblLoSqSet2.TabIndex = 109
        Me.lblLoSqSet2.Text = "lblLoSqSet2"
        '
        'tpRestoreEE
        '
        Me.tpRestoreEE.BackColor = System.Drawing.SystemColors.Control
        Me.tpRestoreEE.Controls.Add(Me.rbPRestore)
        Me.tpRestoreEE.Controls.Add(Me.rbFRestore)
        Me.tpRestoreEE.Location = New System.Drawing.Point(4, 24)
        Me.tpRestoreEE.Name = "tpRestoreEE"
        Me.tpRestoreEE.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRestoreEE.Size = New System.Drawing.Size(758, 425)
        Me.tpRestoreEE.TabIndex = 4
        Me.tpRestoreEE.Text = "Restore EE"
        Me.tpRestoreEE.ToolTipText = "loads eeprom config file into radio"
        '
        'rbPRestore
        '
        Me.rbPRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPRestore.Location = New System.Drawing.Point(233, 180)
        Me.rbPRestore.Name = "rbPRestore"
        Me.rbPRestore.Size = New System.Drawing.Size(313, 94)
        Me.rbPRestore.TabIndex = 1
        Me.rbPRestore.Text = "Check this option to restore the EEPROM in the radio. This EXCLUDES power setting" &
    "s."
        Me.rbPRestore.UseVisualStyleBackColor = True
        '
        'rbFRestore
        '
        Me.rbFRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFRestore.Location = New System.Drawing.Point(233, 97)
        Me.rbFRestore.Name = "rbFRestore"
        Me.rbFRestore.Size = New System.Drawing.Size(313, 94)
        Me.rbFRestore.TabIndex = 0
        Me.rbFRestore.Text = "Check this option to restore the EEPROM in the radio. This INCLUDES power setting" &
    "s."
        Me.rbFRestore.UseVisualStyleBackColor = True
        '
        'tpAlignment
        '
        Me.tpAlignment.BackColor = System.Drawing.SystemColors.Control
        Me.tpAlignment.Controls.Add(Me.tcAlign)
        Me.tpAlignment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAlignment.Location = New System.Drawing.Point(4, 24)
        Me.tpAlignment.Name = "tpAlignment"
        Me.tpAlignment.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlignment.Size = New System.Drawing.Size(758, 425)
        Me.tpAlignment.TabIndex = 2
        Me.tpAlignment.Text = "Alignment"
        '
        'tcAlign
        '
        Me.tcAlign.Controls.Add(Me.tpDevBal)
        Me.tcAlign.Controls.Add(Me.tpPwrTbl)
        Me.tcAlign.Controls.Add(Me.tpRSSI)
        Me.tcAlign.Location = New System.Drawing.Point(5, 0)
        Me.tcAlign.Name = "tcAlign"
        Me.tcAlign.SelectedIndex = 0
        Me.tcAlign.Size = New System.Drawing.Size(750, 419)
        Me.tcAlign.TabIndex = 102
        '
        'tpDevBal
        '
        Me.tpDevBal.BackColor = System.Drawing.SystemColors.Control
        Me.tpDevBal.Controls.Add(Me.Panel1)
        Me.tpDevBal.Controls.Add(Me.gbRXFreq)
        Me.tpDevBal.Controls.Add(Me.gbTXFreq)
        Me.tpDevBal.Controls.Add(Me.txtDevBalInst)
        Me.tpDevBal.Controls.Add(Me.tlpDevBal)
        Me.tpDevBal.Controls.Add(Me.gbRXGain)
        Me.tpDevBal.Controls.Add(Me.gbRXOffset)
        Me.tpDevBal.Controls.Add(Me.gbAAUBE)
        Me.tpDevBal.Controls.Add(Me.gbAALBE)
        Me.tpDevBal.Controls.Add(Me.cmbSelectChan)
        Me.tpDevBal.Controls.Add(Me.gbModemProtocol2)
        Me.tpDevBal.Location = New System.Drawing.Point(4, 24)
        Me.tpDevBal.Name = "tpDevBal"
        Me.tpDevBal.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDevBal.Size = New System.Drawing.Size(742, 391)
        Me.tpDevBal.TabIndex = 0
        Me.tpDevBal.Text = "Deviation & Balance"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbLowLatPro2)
        Me.Panel1.Controls.Add(Me.rbStrProt2)
        Me.Panel1.Controls.Add(Me.rbRalredorProt2)
        Me.Panel1.Controls.Add(Me.rbTestPinModePacket2)
        Me.Panel1.Location = New System.Drawing.Point(729, 214)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 106
        Me.Panel1.Visible = False
        '
        'rbLowLatPro2
        '
        Me.rbLowLatPro2.AutoSize = True
        Me.rbLowLatPro2.Location = New System.Drawing.Point(3, 8)
        Me.rbLowLatPro2.Name = "rbLowLatPro2"
        Me.rbLowLatPro2.Size = New System.Drawing.Size(211, 19)
        Me.rbLowLatPro2.TabIndex = 4
        Me.rbLowLatPro2.TabStop = True
        Me.rbLowLatPro2.Text = "Low Latency Protocol with no CRC"
        Me.rbLowLatPro2.UseVisualStyleBackColor = True
        '
        'rbStrProt2
        '
        Me.rbStrProt2.AutoSize = True
        Me.rbStrProt2.Location = New System.Drawing.Point(3, 27)
        Me.rbStrProt2.Name = "rbStrProt2"
        Me.rbStrProt2.Size = New System.Drawing.Size(167, 19)
        Me.rbStrProt2.TabIndex = 0
        Me.rbStrProt2.TabStop = True
        Me.rbStrProt2.Text = "Virtual Streaming Protocol"
        Me.rbStrProt2.UseVisualStyleBackColor = True
        '
        'rbRalredorProt2
        '
        Me.rbRalredorProt2.AutoSize = True
        Me.rbRalredorProt2.Location = New System.Drawing.Point(3, 46)
        Me.rbRalredorProt2.Name = "rbRalredorProt2"
        Me.rbRalredorProt2.Size = New System.Drawing.Size(97, 19)
        Me.rbRalredorProt2.TabIndex = 2
        Me.rbRalredorProt2.TabStop = True
        Me.rbRalredorProt2.Text = "Protocol 2.00"
        Me.rbRalredorProt2.UseVisualStyleBackColor = True
        Me.rbRalredorProt2.Visible = False
        '
        'rbTestPinModePacket2
        '
        Me.rbTestPinModePacket2.AutoSize = True
        Me.rbTestPinModePacket2.Location = New System.Drawing.Point(3, 71)
        Me.rbTestPinModePacket2.Name = "rbTestPinModePacket2"
        Me.rbTestPinModePacket2.Size = New System.Drawing.Size(120, 19)
        Me.rbTestPinModePacket2.TabIndex = 83
        Me.rbTestPinModePacket2.TabStop = True
        Me.rbTestPinModePacket2.Text = "Send Test Packet"
        Me.rbTestPinModePacket2.UseVisualStyleBackColor = True
        '
        'gbRXFreq
        '
        Me.gbRXFreq.Controls.Add(Me.hsRXFreq)
        Me.gbRXFreq.Controls.Add(Me.lblRXFreq)
        Me.gbRXFreq.Controls.Add(Me.rtbRXFreq)
        Me.gbRXFreq.Location = New System.Drawing.Point(376, -3)
        Me.gbRXFreq.Name = "gbRXFreq"
        Me.gbRXFreq.Size = New System.Drawing.Size(363, 35)
        Me.gbRXFreq.TabIndex = 104
        Me.gbRXFreq.TabStop = False
        '
        'hsRXFreq
        '
        Me.hsRXFreq.Location = New System.Drawing.Point(137, 14)
        Me.hsRXFreq.Maximum = 209
        Me.hsRXFreq.Minimum = -200
        Me.hsRXFreq.Name = "hsRXFreq"
        Me.hsRXFreq.Size = New System.Drawing.Size(170, 15)
        Me.hsRXFreq.TabIndex = 40
        '
        'lblRXFreq
        '
        Me.lblRXFreq.AutoSize = True
        Me.lblRXFreq.Location = New System.Drawing.Point(3, 13)
        Me.lblRXFreq.Name = "lblRXFreq"
        Me.lblRXFreq.Size = New System.Drawing.Size(112, 15)
        Me.lblRXFreq.TabIndex = 39
        Me.lblRXFreq.Text = "RX Frequency Trim"
        '
        'rtbRXFreq
        '
        Me.rtbRXFreq.Location = New System.Drawing.Point(314, 10)
        Me.rtbRXFreq.MaxLength = 4
        Me.rtbRXFreq.Name = "rtbRXFreq"
        Me.rtbRXFreq.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbRXFreq.Size = New System.Drawing.Size(45, 21)
        Me.rtbRXFreq.TabIndex = 41
        Me.rtbRXFreq.Tag = "D|-200|200|"
        Me.rtbRXFreq.Text = ""
        '
        'gbTXFreq
        '
        Me.gbTXFreq.Controls.Add(Me.lblTXFreq)
        Me.gbTXFreq.Controls.Add(Me.hsTXFreq)
        Me.gbTXFreq.Controls.Add(Me.rtbTXFreq)
        Me.gbTXFreq.Location = New System.Drawing.Point(3, -3)
        Me.gbTXFreq.Name = "gbTXFreq"
        Me.gbTXFreq.Size = New System.Drawing.Size(365, 35)
        Me.gbTXFreq.TabIndex = 105
        Me.gbTXFreq.TabStop = False
        '
        'lblTXFreq
        '
        Me.lblTXFreq.AutoSize = True
        Me.lblTXFreq.Location = New System.Drawing.Point(3, 12)
        Me.lblTXFreq.Name = "lblTXFreq"
        Me.lblTXFreq.Size = New System.Drawing.Size(110, 15)
        Me.lblTXFreq.TabIndex = 0
        Me.lblTXFreq.Text = "TX Frequency Trim"
        '
        'hsTXFreq
        '
        Me.hsTXFreq.Location = New System.Drawing.Point(140, 12)
        Me.hsTXFreq.Maximum = 137
        Me.hsTXFreq.Minimum = -127
        Me.hsTXFreq.Name = "hsTXFreq"
        Me.hsTXFreq.Size = New System.Drawing.Size(170, 15)
        Me.hsTXFreq.TabIndex = 1
        '
        'rtbTXFreq
        '
        Me.rtbTXFreq.Location = New System.Drawing.Point(317, 9)
        Me.rtbTXFreq.MaxLength = 4
        Me.rtbTXFreq.Name = "rtbTXFreq"
        Me.rtbTXFreq.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTXFreq.Size = New System.Drawing.Size(45, 21)
        Me.rtbTXFreq.TabIndex = 2
        Me.rtbTXFreq.Tag = "D|-127|128|"
        Me.rtbTXFreq.Text = ""
        '
        'txtDevBalInst
        '
        Me.txtDevBalInst.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDevBalInst.Location = New System.Drawing.Point(7, 280)
        Me.txtDevBalInst.Multiline = True
        Me.txtDevBalInst.Name = "txtDevBalInst"
        Me.txtDevBalInst.ReadOnly = True
        Me.txtDevBalInst.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDevBalInst.Size = New System.Drawing.Size(379, 99)
        Me.txtDevBalInst.TabIndex = 102
        Me.txtDevBalInst.Text = resources.GetString("txtDevBalInst.Text")
        '
        'tlpDevBal
        '
        Me.tlpDevBal.BackColor = System.Drawing.Color.Transparent
        Me.tlpDevBal.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpDevBal.ColumnCount = 3
        Me.tlpDevBal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDevBal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDevBal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 206.0!))
        Me.tlpDevBal.Controls.Add(Me.Label23, 0, 4)
        Me.tlpDevBal.Controls.Add(Me.Label22, 0, 3)
        Me.tlpDevBal.Controls.Add(Me.Label26, 2, 0)
        Me.tlpDevBal.Controls.Add(Me.rtbMODBALCh1, 1, 4)
        Me.tlpDevBal.Controls.Add(Me.rtbMODBALCh2, 2, 4)
        Me.tlpDevBal.Controls.Add(Me.rtbDevCh1, 1, 3)
        Me.tlpDevBal.Controls.Add(Me.Label28, 1, 0)
        Me.tlpDevBal.Controls.Add(Me.rtbDevCh2, 2, 3)
        Me.tlpDevBal.Controls.Add(Me.Label30, 0, 0)
        Me.tlpDevBal.Location = New System.Drawing.Point(8, 201)
        Me.tlpDevBal.Name = "tlpDevBal"
        Me.tlpDevBal.RowCount = 5
        Me.tlpDevBal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDevBal.Size = New System.Drawing.Size(224, 73)
        Me.tlpDevBal.TabIndex = 80
        Me.tlpDevBal.Tag = "D|0|10000|"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 15)
        Me.Label23.TabIndex = 78
        Me.Label23.Text = "Balance"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 15)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "Deviation"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(178, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label26.Size = New System.Drawing.Size(27, 17)
        Me.Label26.TabIndex = 74
        Me.Label26.Text = "    B"
        '
        'rtbMODBALCh1
        '
        Me.rtbMODBALCh1.Location = New System.Drawing.Point(126, 52)
        Me.rtbMODBALCh1.MaxLength = 3
        Me.rtbMODBALCh1.Name = "rtbMODBALCh1"
        Me.rtbMODBALCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh1.Size = New System.Drawing.Size(45, 21)
        Me.rtbMODBALCh1.TabIndex = 56
        Me.rtbMODBALCh1.Tag = "D|0|255|"
        Me.rtbMODBALCh1.Text = "125"
        '
        'rtbMODBALCh2
        '
        Me.rtbMODBALCh2.Location = New System.Drawing.Point(178, 52)
        Me.rtbMODBALCh2.MaxLength = 3
        Me.rtbMODBALCh2.Name = "rtbMODBALCh2"
        Me.rtbMODBALCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMODBALCh2.Size = New System.Drawing.Size(45, 21)
        Me.rtbMODBALCh2.TabIndex = 57
        Me.rtbMODBALCh2.Tag = "D|0|255|"
        Me.rtbMODBALCh2.Text = "125"
        '
        'rtbDevCh1
        '
        Me.rtbDevCh1.Location = New System.Drawing.Point(126, 24)
        Me.rtbDevCh1.MaxLength = 3
        Me.rtbDevCh1.Name = "rtbDevCh1"
        Me.rtbDevCh1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevCh1.Size = New System.Drawing.Size(45, 21)
        Me.rtbDevCh1.TabIndex = 45
        Me.rtbDevCh1.Tag = "D|0|255|"
        Me.rtbDevCh1.Text = "125"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label28.Location = New System.Drawing.Point(126, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label28.Size = New System.Drawing.Size(45, 17)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "     A"
        '
        'rtbDevCh2
        '
        Me.rtbDevCh2.Location = New System.Drawing.Point(178, 24)
        Me.rtbDevCh2.MaxLength = 3
        Me.rtbDevCh2.Name = "rtbDevCh2"
        Me.rtbDevCh2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDevCh2.Size = New System.Drawing.Size(45, 21)
        Me.rtbDevCh2.TabIndex = 46
        Me.rtbDevCh2.Tag = "D|0|255|"
        Me.rtbDevCh2.Text = "125"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
    End Sub

End Class
