Public Class CfgTests

    Private Function WriteCfg(ByVal name As String, ByVal first As String, ByVal model As String, ByVal bytes() As Byte) As String
        Dim path = IO.Path.Combine(Work, name)
        File.WriteAllLines(path, {first, model, String.Concat(bytes.Concat(New Byte(6144 - bytes.Length) {}).Select(Function(b) b.ToString("X2")))})
        Return path
    End Function

    ''' <summary>Clicks a radio button as a user does, on its own tab.</summary>
    Private Sub Click(ByVal rb As RadioButton)
        Dim p As Control = rb
        Do Until TypeOf p Is TabPage
            p = p.Parent
        Loop
        Main.tcMain.SelectedTab = CType(p, TabPage)
        rb.PerformClick()
    End Sub

    Private Sub Restore(ByVal rb As RadioButton, ByVal path As String)
        AnswerFile(OpenFileDialog1, path)
        Run(Sub()
                Main.OpenFileToolStripMenuItem.PerformClick()
                Click(rb)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheRadioImageWithTheEditsMade()
        StartAndRead()
        ' Modem baud 19200 read back from the radio, then 9600 set since: bytes 701 and 702 differ.
        Answer("Yes")
        Run(Sub()
                Click(Main.rbUart19200)
                Main.cmdReadRadio.PerformClick()
            End Sub)
        Answer("Yes")
        Run(Sub()
                Type(Main.rtbGenUnitID, "65300")
                Main.cmbSQType.SelectedIndex = 2
                Type(Main.rtbPWRHCh1, "2.5")
                Click(Main.rbUart9600)
            End Sub)
        Dim path = IO.Path.Combine(Work, "saved.cfg")
        Seen.Clear()
        AnswerFile(SaveFileDialog1, path)
        Run(Sub() Main.SaveFileToolStripMenuItem.PerformClick())
        Assert.Equal(1, Seen.Count)
        Dim lines = File.ReadAllLines(path)
        Assert.Equal(3, lines.Length)
        Assert.Equal("rrcp2", lines(0))
        Assert.Equal("IXVIRIO-4", lines(1))
        Assert.Equal(12290, lines(2).Length)
        Dim saved = Bytes(File.ReadAllLines(path)(2))
        Dim ram = Memory("RAM")
        ' The per-channel power box sends its own command; the file keeps what was typed.
        Assert.Equal({&HFA, 0}, saved.Skip(204).Take(2).Select(Function(b) CInt(b)))
        For i = 0 To 759
            If i < 202 Or i > 205 Then Assert.True(ram(i) = saved(i), "byte " & i)
        Next
        Assert.Equal({&H14, &HFF, &H21}, saved.Skip(748).Take(3).Select(Function(b) CInt(b)))
        Assert.Equal({2, 0}, saved.Skip(701).Take(2).Select(Function(b) CInt(b)))
    End Sub

    <Fact>
    Public Sub RestoreWritesTheFileIntoTheRadioWithOrWithoutPower()
        StartAndRead()
        Dim old = Memory("EE")
        Dim cfg = old.ToArray()
        cfg(0) = &H19 : cfg(1) = &H12                  ' RNET + CTS polarity + RX default / squelch + PTT
        cfg(4) = 2 : cfg(6) = 3 : cfg(22) = 30         ' red and green LED, TX timeout
        Text.Encoding.ASCII.GetBytes("455125000").CopyTo(cfg, 136)
        Text.Encoding.ASCII.GetBytes("460000000").CopyTo(cfg, 225)
        cfg(204) = &HFA : cfg(205) = 0                 ' channel 0 high power 2.50 W
        cfg(282) = &H96                                ' channel 1 low power 1.50 W
        cfg(652) = &HC8 : cfg(653) = 0                 ' common low 2.00 W
        cfg(654) = &H5E : cfg(655) = 1                 ' common high 3.50 W
        cfg(701) = 2 : cfg(717) = 1                    ' 9600 baud, flow control
        Dim path = WriteCfg("restore.cfg", "rrcp2", "IXVIRIO-4", cfg)

        Restore(Main.rbPRestore, path)
        Dim ee = Memory("EE")
        For i = 0 To 759
            Dim power = {204, 205, 282, 652, 653, 654, 655}.Contains(i)
            Assert.True(ee(i) = If(power, old(i), cfg(i)), "byte " & i)
        Next

        Restore(Main.rbFRestore, path)
        Assert.Equal(cfg.Take(760), Memory("EE").Take(760))
        Assert.Equal("455.125000", [Get](Function() Main.rtbTXFreq_1.Text))
        Assert.Equal("3.5", [Get](Function() Main.rtbCOMNHIPWR.Text))
        Assert.Equal("2.5", [Get](Function() Main.rtbPWRHCh1.Text))
        Assert.Empty(Seen.Where(Function(s) Not s.Contains("Open")))
    End Sub

    <Fact>
    Public Sub AFileOfAnotherKindOrModelIsRefusedAndNothingIsSent()
        StartAndRead()
        Dim cfg = Memory("EE")
        For Each f In {({"rrcp1", "IXVIRIO-4", "This file cannot be restored using this option."}),
                       ({"rrcp2", "IXVIRIO-1", "This file cannot be restored into this radio."})}
            Seen.Clear()
            Dim before = RadioLog().Length
            Restore(Main.rbFRestore, WriteCfg("bad.cfg", f(0), f(1), cfg))
            Assert.Contains(f(2), Seen)
            Assert.DoesNotContain(RadioLog().Skip(before), Function(l) l.StartsWith("*02") Or l.StartsWith("*09") Or l.StartsWith("*04") Or l.StartsWith("*1") Or l.StartsWith("*4"))
        Next
        Assert.Equal(cfg, Memory("EE"))
    End Sub

End Class
