Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMainButtons()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'lblcpyrt
        '
        Me.lblcpyrt.Name = "lblcpyrt"
        Me.lblcpyrt.Size = New System.Drawing.Size(219, 15)
        Me.lblcpyrt.TabIndex = 63
        Me.lblcpyrt.Text = "(c) 2011 RALREDOR, Inc.  Sample City, Example State"
        '
        'tlpProgram
        '
        Me.tlpProgram.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpProgram.AutoSize = True
        Me.tlpProgram.ColumnCount = 2
        Me.tlpProgram.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.06189!))
        Me.tlpProgram.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.93811!))
        Me.tlpProgram.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpProgram.Controls.Add(Me.cmdProgCfg, 1, 0)
        Me.tlpProgram.Controls.Add(Me.cmdProgRadio, 0, 0)
        Me.tlpProgram.Location = New System.Drawing.Point(459, 12)
        Me.tlpProgram.Name = "tlpProgram"
        Me.tlpProgram.RowCount = 1
        Me.tlpProgram.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpProgram.Size = New System.Drawing.Size(297, 27)
        Me.tlpProgram.TabIndex = 61
        '
        'cmdProgCfg
        '
        Me.cmdProgCfg.AutoSize = True
        Me.cmdProgCfg.Location = New System.Drawing.Point(113, 0)
        Me.cmdProgCfg.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdProgCfg.Name = "cmdProgCfg"
        Me.cmdProgCfg.Size = New System.Drawing.Size(184, 27)
        Me.cmdProgCfg.TabIndex = 37
        Me.cmdProgCfg.Text = "Programmer Configuration"
        Me.cmdProgCfg.UseVisualStyleBackColor = True
        '
        'cmdProgRadio
        '
        Me.cmdProgRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdProgRadio.AutoSize = True
        Me.cmdProgRadio.Location = New System.Drawing.Point(20, 0)
        Me.cmdProgRadio.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdProgRadio.Name = "cmdProgRadio"
        Me.cmdProgRadio.Size = New System.Drawing.Size(93, 27)
        Me.cmdProgRadio.TabIndex = 36
        Me.cmdProgRadio.Text = "Read Radio"
        Me.cmdProgRadio.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.cmdTX_RX, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdMonitor, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdCommitROM, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdClone, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdReadRadio, 4, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(313, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(461, 27)
        Me.TableLayoutPanel2.TabIndex = 100
        '
        'cmdTX_RX
        '
        Me.cmdTX_RX.AutoSize = True
        Me.cmdTX_RX.Location = New System.Drawing.Point(0, 0)
        Me.cmdTX_RX.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdTX_RX.Name = "cmdTX_RX"
        Me.cmdTX_RX.Size = New System.Drawing.Size(84, 27)
        Me.cmdTX_RX.TabIndex = 36
        Me.cmdTX_RX.Text = "Receiving"
        Me.cmdTX_RX.UseVisualStyleBackColor = True
        '
        'cmdMonitor
        '
        Me.cmdMonitor.AutoSize = True
        Me.cmdMonitor.Location = New System.Drawing.Point(84, 0)
        Me.cmdMonitor.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdMonitor.Name = "cmdMonitor"
        Me.cmdMonitor.Size = New System.Drawing.Size(84, 27)
        Me.cmdMonitor.TabIndex = 37
        Me.cmdMonitor.Text = "Monitor"
        Me.cmdMonitor.UseVisualStyleBackColor = True
        '
        'cmdCommitROM
        '
        Me.cmdCommitROM.AutoSize = True
        Me.cmdCommitROM.Location = New System.Drawing.Point(263, 0)
        Me.cmdCommitROM.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdCommitROM.Name = "cmdCommitROM"
        Me.cmdCommitROM.Size = New System.Drawing.Size(105, 27)
        Me.cmdCommitROM.TabIndex = 40
        Me.cmdCommitROM.Text = "Update Radio"
        Me.cmdCommitROM.UseVisualStyleBackColor = True
        '
        'cmdClone
        '
        Me.cmdClone.AutoSize = True
        Me.cmdClone.Location = New System.Drawing.Point(168, 0)
        Me.cmdClone.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdClone.Name = "cmdClone"
        Me.cmdClone.Size = New System.Drawing.Size(95, 27)
        Me.cmdClone.TabIndex = 41
        Me.cmdClone.Text = "Clone Radio"
        Me.cmdClone.UseVisualStyleBackColor = True
        Me.cmdClone.Visible = False
        '
        'cmdReadRadio
        '
        Me.cmdReadRadio.AutoSize = True
        Me.cmdReadRadio.Location = New System.Drawing.Point(368, 0)
        Me.cmdReadRadio.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdReadRadio.Name = "cmdReadRadio"
        Me.cmdReadRadio.Size = New System.Drawing.Size(93, 27)
        Me.cmdReadRadio.TabIndex = 38
        Me.cmdReadRadio.Text = "Read Radio"
        Me.cmdReadRadio.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'flpMain
        '
        Me.flpMain.Controls.Add(Me.tcMain)
        Me.flpMain.Controls.Add(Me.gbterminal)
        Me.flpMain.Location = New System.Drawing.Point(0, 37)
        Me.flpMain.Name = "flpMain"
        Me.flpMain.Size = New System.Drawing.Size(768, 456)
        Me.flpMain.TabIndex = 102
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(774, 497)
        Me.Controls.Add(Me.flpMain)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gbStatus)
        Me.Controls.Add(Me.panSplash)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbterminal.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.tpFrequency.ResumeLayout(False)
        Me.tpFrequency.PerformLayout()
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.tlpPower.ResumeLayout(False)
        Me.tlpPower.PerformLayout()
        Me.gbTXTimeOutTimer.ResumeLayout(False)
        Me.gbTXTimeOutTimer.PerformLayout()
        Me.gbTX_BCLO.ResumeLayout(False)
        Me.gbTX_BCLO.PerformLayout()
        Me.gbCOMNHIPWR.ResumeLayout(False)
        Me.gbCOMNHIPWR.PerformLayout()
        Me.gbCOMNLOPWR.ResumeLayout(False)
        Me.gbCOMNLOPWR.PerformLayout()
        Me.gbAudioInput.ResumeLayout(False)
        Me.gbAudioInput.PerformLayout()
        Me.gbMicGain.ResumeLayout(False)
        Me.gbMicGain.PerformLayout()
        Me.gbTestPin.ResumeLayout(False)
        Me.gbTestPin.PerformLayout()
        Me.gbRedLed.ResumeLayout(False)
        Me.gbRedLed.PerformLayout()
        Me.gbUartRate.ResumeLayout(False)
        Me.gbUartRate.PerformLayout()
        Me.gbGreenLed.ResumeLayout(False)
        Me.gbGreenLed.PerformLayout()
        Me.gbABPinType.ResumeLayout(False)
        Me.gbMonitorPol.ResumeLayout(False)
        Me.gbMonitorPol.PerformLayout()
        Me.gbRXDisc.ResumeLayout(False)
        Me.gbRXDisc.PerformLayout()
        Me.gbHPF.ResumeLayout(False)
        Me.gbHPF.PerformLayout()
        Me.gbAudioPA.ResumeLayout(False)
        Me.gbAudioPA.PerformLayout()
        Me.tpModem.ResumeLayout(False)
        Me.pnlModemOldNotUsed.ResumeLayout(False)
        Me.pnlModemOldNotUsed.PerformLayout()
        Me.gbNXDN.ResumeLayout(False)
        Me.gbsum_NXDN_TX.ResumeLayout(False)
        Me.tlpsumNXDN_TX.ResumeLayout(False)
        Me.tlpsumNXDN_TX.PerformLayout()
        Me.gbsumNXDN_RX.ResumeLayout(False)
        Me.tlpsumNXDN_RX.ResumeLayout(False)
        Me.tlpsumNXDN_RX.PerformLayout()
        Me.tlpsumNXDN_SUID.ResumeLayout(False)
        Me.tlpsumNXDN_SUID.PerformLayout()
        Me.gbFlowCntl.ResumeLayout(False)
        Me.gbFlowCntl.PerformLayout()
        Me.gbModemProtocol.ResumeLayout(False)
        Me.gbModemProtocol.PerformLayout()
        Me.pnlModemTestPatterns.ResumeLayout(False)
        Me.pnlModemTestPatterns.PerformLayout()
        Me.gbStreaming.ResumeLayout(False)
        Me.gbStreaming.PerformLayout()
        Me.gbRalredorProt.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.tpSummary.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gbStreamingSum.ResumeLayout(False)
        Me.gbStreamingSum.PerformLayout()
        Me.flpSumProtInfo.ResumeLayout(False)
        Me.gbProtocol2.ResumeLayout(False)
        Me.gbProtocol2.PerformLayout()
        Me.tlpProtocol2.ResumeLayout(False)
        Me.tlpProtocol2.PerformLayout()
        Me.gbNXDN_SumProt.ResumeLayout(False)
        Me.gbNXDN_SumProt.PerformLayout()
        Me.tlpSumNXDN.ResumeLayout(False)
        Me.tlpSumNXDN.PerformLayout()
        Me.gbSumPerChVal.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.gbSumRadioID.ResumeLayout(False)
        Me.tlpSumRadioID.ResumeLayout(False)
        Me.tlpSumRadioID.PerformLayout()
        Me.gbSumProt.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.gbSumGenSet.ResumeLayout(False)
        Me.tlpSumGenSet.ResumeLayout(False)
        Me.tlpSumGenSet.PerformLayout()
        Me.gbAlignment.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.tlpSumAuxGain.ResumeLayout(False)
        Me.tlpSumAuxGain.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.tlpSumCarDet.ResumeLayout(False)
        Me.tlpSumCarDet.PerformLayout()
        Me.tpRestoreEE.ResumeLayout(False)
        Me.tpAlignment.ResumeLayout(False)
        Me.tcAlign.ResumeLayout(False)
        Me.tpDevBal.ResumeLayout(False)
        Me.tpDevBal.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbRXFreq.ResumeLayout(False)
        Me.gbRXFreq.PerformLayout()
        Me.gbTXFreq.ResumeLayout(False)
        Me.gbTXFreq.PerformLayout()
        Me.tlpDevBal.ResumeLayout(False)
        Me.tlpDevBal.PerformLayout()
        Me.gbRXGain.ResumeLayout(False)
        Me.gbRXGain.PerformLayout()
        Me.gbRXOffset.ResumeLayout(False)
        Me.gbRXOffset.PerformLayout()
        Me.gbAAUBE.ResumeLayout(False)
        Me.gbABALH.ResumeLayout(False)
        Me.gbABALH.PerformLayout()
        Me.gbADEVH.ResumeLayout(False)
        Me.gbADEVH.PerformLayout()
        Me.gbAALBE.ResumeLayout(False)
        Me.gbADEVL.ResumeLayout(False)
        Me.gbADEVL.PerformLayout()
        Me.gbABALL.ResumeLayout(False)
        Me.gbABALL.PerformLayout()
        Me.gbModemProtocol2.ResumeLayout(False)
        Me.flpModemProtocol2.ResumeLayout(False)
        Me.flpModemProtocol2.PerformLayout()
        Me.flpModemTestPatterns2.ResumeLayout(False)
        Me.flpModemTestPatterns2.PerformLayout()
        Me.tpPwrTbl.ResumeLayout(False)
        Me.tpPwrTbl.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvPwrPot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRSSI.ResumeLayout(False)
        Me.tpRSSI.PerformLayout()
        Me.tpDebug.ResumeLayout(False)
        Me.pnlProgAll.ResumeLayout(False)
        Me.pnlProgAll.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tpAnalog.ResumeLayout(False)
        Me.gbRXDeEmphasis.ResumeLayout(False)
        Me.gbRXDeEmphasis.PerformLayout()
        Me.gbTXPreEmphasis.ResumeLayout(False)
        Me.gbTXPreEmphasis.PerformLayout()
        Me.gbAudPAGN.ResumeLayout(False)
        Me.gbAudPAGN.PerformLayout()
        Me.gbRXGN.ResumeLayout(False)
        Me.gbRXGN.PerformLayout()
        Me.gbLoSqSet.ResumeLayout(False)
        Me.gbLoSqSet.PerformLayout()
        Me.gbTXGN.ResumeLayout(False)
        Me.gbTXGN.PerformLayout()
        Me.gbCDLogicLvl.ResumeLayout(False)
        Me.gbCDLogicLvl.PerformLayout()
        Me.gbSQEnabled.ResumeLayout(False)
        Me.gbSQEnabled.PerformLayout()
        Me.gbHiSq.ResumeLayout(False)
        Me.gbHiSq.PerformLayout()
        Me.tpRaidoUsg.ResumeLayout(False)
        Me.tpRaidoUsg.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.gbStatus.ResumeLayout(False)
        Me.gbStatus.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.panSplash.ResumeLayout(False)
        Me.panSplash.PerformLayout()
        Me.tlpProgram.ResumeLayout(False)
        Me.tlpProgram.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.flpMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
