Public Class StartupTests

    <Fact>
    Public Sub WithNoPortTheSplashShowsAndTheDialogSaysNoComport()
        StopRadio()
        Restart()
        Assert.True([Get](Function() Main.panSplash.Visible))
        Assert.False([Get](Function() Main.MenuStrip1.Visible))
        Assert.Equal("No Comport Available", [Get](Function() CStr(OBVOBEX.My.MyProject.Forms.diaProgCfg.cbComPorts.Items(0))))
    End Sub

    <Fact>
    Public Sub ProgrammerConfigurationFindsTheRadioAndIsKeptForTheNextStart()
        File.Delete(IniFile())
        StartRadio()
        Restart()
        ' A first start keeps the first port listed, the radio's.
        Assert.Equal(Port, Ini().CurrComPort)
        Assert.False([Get](Function() Main.cmdProgRadio.Enabled))
        Dim result As String = ""
        Answer(Function(f)
                   result = Configure(f)
                   Return Click(f, "OK")
               End Function)
        Run(Sub() Main.cmdProgCfg.PerformClick())
        Assert.Equal("Radio found at 38400 baud.", result)
        Assert.True([Get](Function() Main.cmdProgRadio.Enabled))
        Assert.Equal(Port, Ini().CurrComPort)
        Assert.Equal("38400", Trim(Ini().ComSpeed))

        Restart()
        Assert.True([Get](Function() Main.cmdProgRadio.Enabled))
        Assert.Equal("COM " & Port, [Get](Function() OBVOBEX.My.MyProject.Forms.diaProgCfg.cbComPorts.Text))
    End Sub

    <Fact>
    Public Sub ReadRadioFillsTheTabsFromTheRadio()
        StartAndRead()
        Assert.False([Get](Function() Main.panSplash.Visible))
        Assert.Equal("Model: IXVIRIO-460-GBN3D-NXNS", [Get](Function() Main.lblModel.Text))
        Assert.Equal("12345678", [Get](Function() Main.lblSN2.Text))
        Assert.Equal("450 - 470 MHz", [Get](Function() Main.lblFreqRange.Text))
        Assert.Equal("451.000000", [Get](Function() Main.rtbTXFreq_1.Text))
        Assert.Equal("452.500000", [Get](Function() Main.rtbRXFreq_2.Text))
        Assert.Equal("3", [Get](Function() Main.rtbCOMNHIPWR.Text))
        Assert.True([Get](Function() Main.rbNXDN_Prot.Checked))
        Assert.Equal("7", [Get](Function() Main.rtbTXRAN.Text))
        Assert.Equal("-90.0", [Get](Function() Main.rtbHiSq.Text))
        Dim image = Memory("RAM")
        Assert.Equal(image.Take(760), inBuf.Take(760))
        Assert.Empty(Seen)

        ' A radio set to the streaming protocol shows its settings.
        StartAndRead(ImageWith("streaming.txt", "700: 01"))
        Run(Sub() Main.tcMain.SelectedTab = Main.tpModem)
        Assert.True([Get](Function() Main.rbStrProt.Checked AndAlso Main.gbStreaming.Visible))
    End Sub

    <Fact>
    Public Sub ASilentRadioIsReportedAndTheProgramGoesOn()
        StartAndRead()
        Silence(True)
        Run(Sub() Main.cmdReadRadio.PerformClick())
        Silence(False)
        Assert.Equal({"Radio is not detected!"}, Seen)
        Assert.Equal("Model: IXVIRIO-460-GBN3D-NXNS", [Get](Function() Main.lblModel.Text))
    End Sub

End Class
