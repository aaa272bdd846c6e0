''' <summary>Edits on the Frequency, General and Modem tabs, and Update Radio.</summary>
Public Class EditTests

    Private Shared Function Text(ByVal image As Byte(), ByVal at As Integer) As String
        Return System.Text.Encoding.ASCII.GetString(image, at, 9)
    End Function

    Private Shared Sub Tab(ByVal index As Integer)
        Run(Sub() Main.tcMain.SelectedIndex = index)
    End Sub

    ''' <summary>Clicks into the box, as a user does, and types there.</summary>
    Private Shared Sub Enter(ByVal box As Control, ByVal value As String)
        box.Focus()
        Type(box, value)
    End Sub

    <Fact>
    Public Sub AFrequencyIsSnappedToTheGridAndZeroDisablesTheChannel()
        StartAndRead()
        Run(Sub()
                Type(Main.rtbTXFreq_1, "451.0037")
                Type(Main.rtbRXFreq_2, "0")
            End Sub)
        Assert.Equal("451.006250", [Get](Function() Main.rtbTXFreq_1.Text))
        Assert.Equal("---.------", [Get](Function() Main.rtbRXFreq_2.Text))
        Assert.Equal("451006250", Text(Memory("RAM"), 136))
        Assert.Equal("000000000", Text(Memory("RAM"), 225))
        Assert.Empty(Seen)

        ' Under a culture with a decimal comma, the grid is chosen from the whole value.
        Run(Sub()
                Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                Type(Main.rtbTXFreq_2, "452,5037")
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Sub)
        Assert.Equal("452506250", Text(Memory("RAM"), 216))

        ' Out of band, as is a value of ten digits: Cancel puts the old value back and sends nothing.
        Dim sent = RadioLog().Length
        Answer("Cancel")
        Answer("Cancel")
        Run(Sub()
                Type(Main.rtbRXFreq_1, "480")
                Type(Main.rtbRXFreq_1, "4510000000")
            End Sub)
        Assert.Equal("451.000000", [Get](Function() Main.rtbRXFreq_1.Text))
        Assert.Equal(sent, RadioLog().Length)
        Assert.Equal(2, Seen.Count)
    End Sub

    <Fact>
    Public Sub UpdateRadioKeepsTheEditsThroughAResetAndANewRead()
        StartAndRead()
        Tab(1)
        Run(Sub()
                Type(Main.rtbTXFreq_2, "455.125")
                Main.rbPTT_Pol_Lo.PerformClick()
                Main.rbTX.PerformClick()
                Main.rbRXData.PerformClick()
                Type(Main.rtbTXTimeOut, "119.6")
                Type(Main.rtbCOMNHIPWR, "2.5")
                Raise(Main.hsCOMNLOPWR, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 100, 150))
            End Sub)
        Tab(2)
        Run(Sub() Main.rbFloCntlHw.PerformClick())
        Dim ram = Memory("RAM")
        Assert.Equal("455125000", Text(ram, 216))
        Assert.Equal({&H12, 1, 0, 4, 0}, {ram(1), ram(4), ram(5), ram(6), ram(7)})
        Assert.Equal({120, 0}, {ram(22), ram(23)})
        ' A fraction is rounded, and the summary shows the value sent.
        Assert.Equal("120 s", [Get](Function() Main.lblTXTimer.Text))
        Assert.Equal({150, 0, 250, 0}, ram.Skip(652).Take(4).Select(Function(b) CInt(b)))
        Assert.Equal(1, ram(717))
        ' What a saved configuration writes at 654, low byte first.
        Assert.Equal({250, 0}, [Get](Function() currAlignmentData.COMNHIPWR).Select(Function(b) CInt(b)))

        Run(Sub() Main.cmdCommitROM.PerformClick())
        Assert.Equal(ram.Take(760), Memory("EE").Take(760))
        Dim sent = RadioLog().Length
        Run(Sub() Main.cmdReadRadio.PerformClick())
        Assert.Contains("*00", RadioLog().Skip(sent))
        Assert.Equal("455.125000", [Get](Function() Main.rtbTXFreq_2.Text))
        Assert.True([Get](Function() Main.rbPTT_Pol_Lo.Checked))
        Assert.True([Get](Function() Main.rbTX.Checked))
        Assert.True([Get](Function() Main.rbRXData.Checked))
        Assert.Equal("120", [Get](Function() Main.rtbTXTimeOut.Text))
        Assert.Equal("2.5", [Get](Function() Main.rtbCOMNHIPWR.Text))
        Assert.Equal("1.5", [Get](Function() Main.rtbCOMNLOPWR.Text))
        Assert.True([Get](Function() Main.rbFloCntlHw.Checked))
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub NXDNFieldsAreWritten()
        StartAndRead()
        Tab(2)
        Run(Sub()
                Type(Main.rtbGenUnitID, "1234")
                Type(Main.rtbTXRAN, "9")
                Type(Main.rtbPreambleLength, "4")
                Type(Main.rtbDataTXDelay, "1000")
                Type(Main.rtbDestID, "513")
                Main.cmbSQType.SelectedIndex = 1
                Type(Main.rtbRXRAN, "6")
                Main.cmbCallType.SelectedIndex = 1
            End Sub)
        Dim ram = Memory("RAM")
        Assert.Equal({4, &HD2, 4, &H14, 6, 9, 43, 0, 0, 1, 2}, ram.Skip(747).Take(11).Select(Function(b) CInt(b)))
        Assert.Equal("1006", [Get](Function() Main.rtbDataTXDelay.Text))
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub AnEntryOutOfRangePutsTheOldValueBackAndSendsNothing()
        StartAndRead()
        Dim sent = RadioLog().Length
        Tab(1)
        Run(Sub()
                Enter(Main.rtbTXTimeOut, "300")
                Enter(Main.rtbCOMNHIPWR, "16")
            End Sub)
        ' Read before the page is left: leaving a box puts its old value back too.
        Assert.Equal("60", [Get](Function() Main.rtbTXTimeOut.Text))
        Assert.Equal("3", [Get](Function() Main.rtbCOMNHIPWR.Text))
        Tab(2)
        Run(Sub()
                Enter(Main.rtbTXRAN, "64")
                Enter(Main.rtbGenUnitID, "0")
            End Sub)
        Assert.Equal("7", [Get](Function() Main.rtbTXRAN.Text))
        Assert.Equal("1", [Get](Function() Main.rtbGenUnitID.Text))
        Assert.Equal(sent, RadioLog().Length)
    End Sub

    <Fact>
    Public Sub ATestPatternIsCommittedOnlyAfterYes()
        StartAndRead()
        Tab(2)
        Run(Sub() Main.rbTestPaterns.PerformClick())
        Assert.Equal(12, Memory("RAM")(700))
        Run(Sub() Main.rbBER.PerformClick())
        Assert.Equal(2, Memory("RAM")(700))

        Dim sent = RadioLog().Length
        Answer("No")
        Run(Sub() Main.cmdCommitROM.PerformClick())
        Assert.Equal(sent, RadioLog().Length)
        Assert.Equal(11, Memory("EE")(700))
        Answer("Yes")
        Run(Sub() Main.cmdCommitROM.PerformClick())
        Assert.Equal(2, Memory("EE")(700))
        Assert.Equal(2, Seen.Count)
    End Sub

    <Fact>
    Public Sub TheBaudRateChangesOnlyAfterYes()
        StartAndRead()
        Tab(1)
        Dim sent = RadioLog().Length
        Answer("No")
        Run(Sub() Main.rbUart19200.PerformClick())
        Assert.True([Get](Function() Main.rbUart38400.Checked))
        Assert.Equal(sent, RadioLog().Length)

        Answer("Yes")
        Run(Sub() Main.rbUart19200.PerformClick())
        Assert.Equal(1, Memory("EE")(701))
        Assert.Equal(19200, [Get](Function() Main.SerialPort1.BaudRate))
        Assert.True([Get](Function() Main.SerialPort1.IsOpen))
        Assert.Equal("19200", Trim(Ini().ComSpeed))
    End Sub

End Class
