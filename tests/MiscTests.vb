Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Threading

Public Class MiscTests

    <Fact>
    Public Sub TerminalModeSendsTypedKeysAndShowsTheRadiosAnswer()
        StartAndRead()
        Run(Sub() Main.TerminalModeToolStripMenuItem.PerformClick())
        Assert.True([Get](Function() Main.gbterminal.Visible AndAlso Not Main.tcMain.Visible))
        Assert.False([Get](Function() Main.ReadRadioToolStripMenuItem.Enabled OrElse Main.EditToolStripMenuItem.Enabled OrElse Main.PrintToolStripMenuItem.Enabled))
        Run(Sub()
                For Each c In "*06" & vbCr
                    Raise(Main.rtbTerminal, "OnKeyPress", New KeyPressEventArgs(c))
                Next
            End Sub)
        Dim shown = ""
        For i = 1 To 30
            Thread.Sleep(100)
            shown = [Get](Function() Main.rtbTerminal.Text)
            If shown <> "" Then Exit For
        Next
        Assert.Equal(vbCrLf & "VER 1.05" & vbCrLf, shown)
        Assert.Equal("*06", RadioLog().Last())

        Run(Sub() Main.TerminalModeToolStripMenuItem.PerformClick())
        Assert.True([Get](Function() Main.tcMain.Visible AndAlso Not Main.gbterminal.Visible))
        Assert.True([Get](Function() Main.ReadRadioToolStripMenuItem.Enabled AndAlso Main.EditToolStripMenuItem.Enabled AndAlso Main.PrintToolStripMenuItem.Enabled))
    End Sub

    <Fact>
    Public Sub PrintShowsTheRadiosSummaryInPreviewAndOnThePrinter()
        StartAndRead()
        Dim folder = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim old = If(Directory.Exists(folder), Directory.GetFiles(folder), {})
        Answer("OK")
        Run(Sub() Main.PrintToolStripMenuItem.PerformClick())
        Dim text = [Get](Function() NewPrint.PBox.Text)
        Assert.StartsWith("RALREDOR RADIO MODEL: IXVIRIO-460-GBN3D-NXNS ", text)
        For Each line In {"Serial Number                   12345678", "Frequency Range                 450 - 470 MHz",
                          "A             451.000000        451.000000", "B             452.500000        452.500000",
                          "Modem Protocol                  NXDN Normal", "TX RAN                          7",
                          "Deviation             112           110", "TX High Power         3             3"}
            Assert.Contains(vbCrLf & line & vbCrLf, text)
        Next
        Dim pdf As String = Nothing
        For i = 1 To 100
            Thread.Sleep(200)
            If Directory.Exists(folder) Then pdf = Directory.GetFiles(folder, "*.pdf").Except(old).FirstOrDefault()
            If pdf IsNot Nothing Then Exit For
        Next
        Assert.NotNull(pdf)
        Thread.Sleep(500)
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
        File.Delete(pdf)

        Answer(Function(f)
                   CType(f.Controls("groupbox_orientation").Controls("radio_landscape"), RadioButton).Checked = True
                   Return Click(f, "OK")
               End Function)
        Run(Sub() Main.mfilePageSetup.PerformClick())
        Dim pages As PreviewPageInfo() = Nothing
        Answer(Function(f)
                   Dim preview = CType(f, PrintPreviewDialog).PrintPreviewControl
                   preview.Refresh()
                   pages = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(preview), PreviewPageInfo())
                   f.Close()
                   Return True
               End Function)
        Run(Sub() Main.mfilePrintPreview.PerformClick())
        Assert.Single(pages)
        Assert.True(NewPrint.PrintPreviewDialog1.Document.DefaultPageSettings.Landscape)
    End Sub

    <Fact>
    Public Sub QuitAsksToUpdateTheRadioThenToSaveExitOrStay()
        Restart()
        Dim splash = Main
        Run(Sub() splash.Close())
        Assert.True([Get](Function() splash.IsDisposed))
        Assert.Empty(Seen)

        StartAndRead()
        Dim form = Main
        Run(Sub() form.rbFloCntlXonXoff.PerformClick())
        Answer("Yes")
        Answer("Cancel")
        Run(Sub() form.QuitToolStripMenuItem.PerformClick())
        Assert.Equal({"Radio Data Has Changed", "Normal Program Exit"}, Seen)
        Assert.Contains("*04", RadioLog())
        Assert.Equal(2, Memory("EE")(717))
        Assert.True([Get](Function() form.Visible))

        Seen.Clear()
        Answer("Exit")
        Run(Sub() form.Close())
        Assert.Equal({"Normal Program Exit"}, Seen)
        Assert.True([Get](Function() form.IsDisposed))
        Restart()
    End Sub

End Class
