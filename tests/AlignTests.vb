''' <summary>The Alignment tab and the transmit button against the stand-in.</summary>
Public Class AlignTests

    Private Function Sent(ByVal from As Integer) As String()
        Return RadioLog().Skip(from).ToArray()
    End Function

    Private Sub Pick(ByVal index As Integer)
        Run(Sub() Main.cmbSelectChan.SelectedIndex = index)
    End Sub

    <Fact>
    Public Sub BandEdgesRetuneAndAskToKeepOrDropACustomDeviation()
        ' Channel 1 keeps a custom deviation (flag bit 7) and channel 2 has no frequency.
        ' A fresh program has no channel frequencies; Read Radio leaves an empty channel's as it was.
        Run(Sub() Array.Clear(FreqCh, 0, FreqCh.Length))
        StartAndRead(ImageWith("custom.txt", "191: 80", "216: ""000000000000000000"""))
        Run(Sub() Main.tcMain.SelectedTab = Main.tpAlignment)

        Dim n = RadioLog().Length
        Pick(1)
        Assert.Equal({"The selected channel does not have frequency data."}, Seen)
        Answer("Cancel")
        Pick(3)
        Assert.Equal(2, [Get](Function() Main.cmbSelectChan.SelectedIndex))
        Assert.Empty(Sent(n))

        Answer("OK")
        Pick(3)
        Assert.Equal({"*21", "*09450000000t", "*09450000000r"}, Sent(n))
        Assert.True([Get](Function() Main.gbAALBE.Enabled AndAlso Not Main.gbAAUBE.Enabled))
        n = RadioLog().Length
        Pick(2)
        Assert.Equal("*01", Sent(n)(0))
        Dim ram = Memory("RAM")
        Assert.Equal({&H70, &H80}, {ram(190), ram(191)})
        Assert.Equal(&H70, ram(270))

        Answer(Function(f)
                   CType(f.Controls("chkDevCh1"), CheckBox).Checked = False
                   Return Click(f, "OK")
               End Function)
        n = RadioLog().Length
        Pick(4)
        Assert.Equal({"*290106", "*21", "*09470000000t", "*09470000000r"}, Sent(n))
        Assert.True([Get](Function() Main.gbAAUBE.Enabled AndAlso Not Main.gbAALBE.Enabled))
        ram = Memory("RAM")
        Assert.Equal({106, 0}, {ram(190), ram(191)})
        Assert.Equal("106", [Get](Function() Main.rtbDevCh1.Text))

        n = RadioLog().Length
        Pick(0)
        Assert.Equal({"*09451000000t", "*09451000000r"}, Sent(n).Take(2))
        Assert.Equal(New String() {"The selected channel does not have frequency data.", "Custom Balance and Deviation", "Custom Balance and Deviation", "Custom Balance and Deviation"}, Seen)
    End Sub

    <Fact>
    Public Sub ChannelDeviationAndPowerLandInTheirOwnFields()
        StartAndRead()
        Run(Sub() Main.tcMain.SelectedTab = Main.tpAlignment)
        Run(Sub()
                Type(Main.rtbDevCh2, "95")
                Type(Main.rtbPWRLCh1, "2")
                Type(Main.rtbPWRHCh2, "4")
            End Sub)
        Dim ram = Memory("RAM")
        Assert.Equal({95, &H80}, {ram(270), ram(271) And &H80})
        Assert.Equal(&H70, ram(190))
        Assert.Equal({200, 0, 44, 1}, {ram(202), ram(203), ram(204), ram(205)})
        Assert.Equal({100, 0, 144, 1}, {ram(282), ram(283), ram(284), ram(285)})
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub PowerTableIsWrittenAndReadBack()
        ' Four frequencies (450, 455, 460, 470 MHz), so an added one fills the fifth row.
        StartAndRead(ImageWith("table.txt", "632: 80 74 D2 1A C0 BF 1E 1B 00 0B 6B 1B 80 A1 03 1C", "577: 51 79 A1", "590: 52 7B A4", "603: 55 7F A9"))
        Assert.Equal("460000000:82 123 164", [Get](Function() Main.dgvPwrPot.Rows(2).HeaderCell.Value & ":" & Trim(String.Join(" ", Main.dgvPwrPot.Rows(2).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))))
        Run(Sub() Main.tcMain.SelectedTab = Main.tpAlignment)
        Run(Sub() Main.tcAlign.SelectedIndex = 1)
        Dim n = RadioLog().Length
        Run(Sub()
                Main.cmbPwrTblFreq.SelectedIndex = 2
                Main.cmbPwrTblPwrLvl.SelectedIndex = 1
                Main.cmdTX_RX.PerformClick()
                Raise(Main.hsPwrTblPot, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, &H7B, &H90))
                Main.cmdTX_RX.PerformClick()
            End Sub)
        Assert.Equal({"*21", "*09460000000t", "*6002", "*21", "*09460000000t", "*13", "*467B", "*4690", "*14"}, Sent(n))

        ' A frequency is added, then the 2 W level is deleted from every row.
        Run(Sub()
                Main.cmbPwrTblFreq.SelectedIndex = 4
                Type(Main.cmbPwrTblFreq, "465000000")
                Main.cmbPwrTblPwrLvl.SelectedIndex = 1
                Type(Main.cmbPwrTblPwrLvl, "0")
            End Sub)
        Dim ee = Memory("EE")
        Assert.Equal(New Short() {100, 300, 0}, Enumerable.Range(0, 3).Select(Function(i) BitConverter.ToInt16(ee, 538 + 2 * i)))
        Assert.Equal(New Integer() {450000000, 455000000, 460000000, 465000000, 470000000}, Enumerable.Range(0, 5).Select(Function(i) BitConverter.ToInt32(ee, 632 + 4 * i)))
        Assert.Equal({&H52, &HA4, 0}, ee.Skip(590).Take(3).Select(Function(b) CInt(b)))
        Assert.Equal({&H55, &HA9, 0}, ee.Skip(616).Take(3).Select(Function(b) CInt(b)))
        Assert.Equal("465000000", [Get](Function() CStr(Main.dgvPwrPot.Rows(3).HeaderCell.Value)))
        Assert.False([Get](Function() Main.gbStatus.Visible))
        ' A level below every other goes first.
        Run(Sub() Type(Main.cmbPwrTblPwrLvl, "0.5"))
        Assert.Equal(New Short() {50, 100, 300, 0}, Enumerable.Range(0, 4).Select(Function(i) BitConverter.ToInt16(Memory("EE"), 538 + 2 * i)))
        ' A full table: a frequency is picked, then the page is left, which puts both lists on
        ' their empty slot.
        Run(Sub()
                Main.cmbPwrTblFreq.SelectedIndex = 0
                Main.tcAlign.SelectedIndex = 0
            End Sub)
        Assert.Equal(5, [Get](Function() Main.cmbPwrTblFreq.SelectedIndex))
        ' Enter on either empty slot deletes nothing.
        ee = Memory("EE")
        Run(Sub()
                Main.tcAlign.SelectedIndex = 1
                Type(Main.cmbPwrTblFreq, "Not Selected or Add")
                Type(Main.cmbPwrTblPwrLvl, "Not Selected or Add")
            End Sub)
        Assert.Equal(ee.Skip(538).Take(114), Memory("EE").Skip(538).Take(114))
        Assert.Empty(Seen)

        ' A radio with no frequency in its table: both lists are loaded, on their empty slot, there
        ' is nothing to delete, and a first frequency can be added.
        StartAndRead(ImageWith("empty.txt", "632: 00 00 00 00"))
        Assert.Equal({1, 0, 3}, [Get](Function() {Main.cmbPwrTblFreq.Items.Count, Main.cmbPwrTblFreq.SelectedIndex, Main.cmbPwrTblPwrLvl.SelectedIndex}))
        Run(Sub()
                Main.tcMain.SelectedTab = Main.tpAlignment
                Main.tcAlign.SelectedIndex = 1
                Type(Main.cmbPwrTblFreq, "0")
                Type(Main.cmbPwrTblFreq, "455000000")
            End Sub)
        Assert.Equal(455000000, BitConverter.ToInt32(Memory("EE"), 632))
        Assert.Equal("455000000", [Get](Function() CStr(Main.cmbPwrTblFreq.Items(0))))
    End Sub

    <Fact>
    Public Sub TransmitButtonKeysAndUnkeys()
        StartAndRead()
        Run(Sub() Main.tcMain.SelectedTab = Main.tpAlignment)
        Run(Sub() Main.cmdTX_RX.PerformClick())
        Assert.Equal("Transmitting", [Get](Function() Main.cmdTX_RX.Text))
        Assert.Contains("TX 1", File.ReadAllText(IO.Path.Combine(Work, "radio.state")))
        Run(Sub() Main.cmdTX_RX.PerformClick())
        Assert.Equal("Receiving", [Get](Function() Main.cmdTX_RX.Text))
        Assert.Contains("TX 0", File.ReadAllText(IO.Path.Combine(Work, "radio.state")))
        Assert.Equal({"*13", "*14"}, RadioLog().Skip(RadioLog().Length - 2))
        ' On the power table page it keys only with a frequency and a level chosen.
        Run(Sub() Main.tcAlign.SelectedIndex = 1)
        Run(Sub() Main.cmdTX_RX.PerformClick())
        Assert.Equal({"No Frequency or Power Level Selected!"}, Seen)
        Assert.Equal("Receiving", [Get](Function() Main.cmdTX_RX.Text))
    End Sub

End Class
