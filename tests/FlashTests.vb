Public Class FlashTests
    Private ReadOnly Data As Byte() = Enumerable.Range(0, 60).Select(Function(i) CByte((i * 37 + &H90) And 255)).ToArray()

    ''' <summary>One S3 record: count, 4-byte address, data, checksum.</summary>
    Private Function Rec(ByVal addr As Integer, ByVal data As IEnumerable(Of Byte)) As String
        Dim b = {CByte(data.Count + 5)}.Concat(BitConverter.GetBytes(addr).Reverse()).Concat(data).ToArray()
        Return "S3" & BitConverter.ToString(b).Replace("-", "") & ((255 - b.Sum(Function(x) CInt(x))) And 255).ToString("X2")
    End Function

    ''' <summary>
    ''' A .srec of 60 bytes from 0x8000 in records of 16 (the last of 12), so ProcessFlash has two
    ''' full 24-byte blocks and a part block that holds the CRC patch. Lines are added at the end.
    ''' </summary>
    Private Function MakeSrec(ByVal name As String, ByVal first As String, ParamArray extra() As String) As String
        Dim lines As New List(Of String) From {first, "S007000054455354B8"}
        For a = 0 To 59 Step 16
            lines.Add(Rec(&H8000 + a, Data.Skip(a).Take(16)))
        Next
        lines.AddRange(extra)
        lines.Add("S705000080007A")
        Dim path = IO.Path.Combine(Work, name)
        File.WriteAllLines(path, lines)
        Return path
    End Function

    Private Function Crc32(ByVal data As IEnumerable(Of Byte)) As UInteger
        Dim c As UInteger = &HFFFFFFFFUI
        For Each b In data
            c = c Xor b
            For k = 1 To 8
                c = If((c And 1UI) <> 0, (c >> 1) Xor &HEDB88320UI, c >> 1)
            Next
        Next
        Return Not c
    End Function

    ''' <summary>The records sent to the stand-in's bootloader, as an image from 0x8000.</summary>
    Private Function Flashed(ByVal sent As String()) As Byte()
        Dim img = Enumerable.Repeat(CByte(255), 96).ToArray()
        For Each l In sent.Where(Function(s) s.StartsWith("S3"))
            Dim a = Convert.ToInt32(l.Substring(4, 8), 16) - &H8000
            For i = 0 To (l.Length - 14) \ 2 - 1
                img(a + i) = Convert.ToByte(l.Substring(12 + 2 * i, 2), 16)
            Next
        Next
        Return img
    End Function

    <Fact>
    Public Sub UpgradeFirmwareFlashesTheFileThroughTheBootloader()
        StartAndRead()
        Dim n = RadioLog().Length
        AnswerFile(Open_FW_FileDialog, MakeSrec("other.srec", "RADIOTYPE=OTHER"))
        Run(Sub() Main.UpgradeFirmwareToolStripMenuItem.PerformClick())
        Assert.Equal({"Open", "Cannot Upgrade Firmware!,wrong radio type or older hardware version"}, Seen)
        Assert.Equal(n, RadioLog().Length)

        Seen.Clear()
        AnswerFile(Open_FW_FileDialog, MakeSrec("Fw.srec", "RADIOTYPE=DTXMNX"))
        Run(Sub() Main.UpgradeFirmwareToolStripMenuItem.PerformClick())
        Assert.Equal({"Open", "Upgrade firmware complete. Cycle the power on the radio" & vbCrLf & "and wait 3 seconds before continuing."}, Seen)
        Dim sent = RadioLog().Skip(n).ToArray()
        Dim image = File.ReadAllLines(MyPath & "\Srec_image.txt")
        Assert.Equal({"*0202BD00", "*06", "*77", "?"}, sent.Take(4))
        Assert.Equal(image, sent.Skip(4))
        Assert.Equal("S70500001FFDDE", image.Last())
        Dim img = Flashed(sent)
        Assert.Equal(&H100UI, Crc32(img.Take(60)))
        Assert.Equal({0, 0, &H80, 0, 0, 0, 1, 0}, img.Skip(44).Take(8).Select(Function(b) CInt(b)))
        Assert.Equal(Data.Take(44), img.Take(44))
        Assert.Equal(38400, [Get](Function() Main.SerialPort1.BaudRate))
        Assert.True([Get](Function() Main.SerialPort1.IsOpen))
        Assert.False([Get](Function() Main.ProgressBar1.Visible))
        Assert.Equal("Sending Data to Radio...", [Get](Function() Main.lblStatus2.Text))

        ' A bad record stops the upgrade: nothing is sent, and the image above is not flashed again.
        Seen.Clear()
        n = RadioLog().Length
        AnswerFile(Open_FW_FileDialog, MakeSrec("bad.srec", "RADIOTYPE=DTXMNX", "S30700008040010236"))
        Run(Sub() Main.UpgradeFirmwareToolStripMenuItem.PerformClick())
        Assert.Equal({"Open", "Failed Checksum at line = 6. Address =0x8040"}, Seen)
        Assert.Equal(n, RadioLog().Length)
        Assert.Contains("MODE app", File.ReadAllText(IO.Path.Combine(Work, "radio.state")))
    End Sub

    <Fact>
    Public Sub ReadRadioOffersTheReflashWhenTheRadioIsInItsBootloader()
        StartAndRead()
        Dim n = RadioLog().Length
        Run(Sub() Main.SerialPort1.Write("*77" & vbCr))
        fwrev = 0
        Answer("Yes")
        AnswerFile(Open_FW_FileDialog, MakeSrec("boot.srec", "RADIOTYPE=DTXMNX"))
        Run(Sub() Main.cmdReadRadio.PerformClick())
        Assert.StartsWith("Firmware in the radio is corrupt.", Seen(0))
        Assert.Equal("Upgrade firmware complete. Cycle the power on the radio" & vbCrLf & "and wait 3 seconds before continuing.", Seen(2))
        Dim sent = RadioLog().Skip(n).ToArray()
        Dim image = File.ReadAllLines(MyPath & "\Srec_image.txt")
        Assert.Equal({"*77", "*00", "*06", "?"}, sent.Take(4))
        Assert.Equal(image, sent.Skip(4).Take(image.Length))
        Assert.Equal("*06", sent(4 + image.Length))
        Assert.Equal(1.05F, fwrev)
        Assert.Equal("Model: IXVIRIO-460-GBN3D-NXNS", [Get](Function() Main.lblModel.Text))
    End Sub

    <Fact>
    Public Sub ASilentBootloaderGivesTheRetryQuestion()
        StartAndRead()
        Run(Sub() Main.SerialPort1.Write("*77" & vbCr))
        Answer("Yes")
        Dim path = MakeSrec("boot.srec", "RADIOTYPE=DTXMNX")
        Answer(Function(f)
                   Silence(True)
                   AnswerFile(Open_FW_FileDialog, path)
                   Return Answers.Dequeue()(f)
               End Function)
        Run(Sub() Main.cmdReadRadio.PerformClick())
        Silence(False)
        BootInProcess = False
        Assert.Equal("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", Seen(2))
    End Sub

End Class
