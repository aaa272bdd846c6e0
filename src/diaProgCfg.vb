Public Class diaProgCfg

    Private OldPort As Integer
    Private OldSpeed As Integer

    ''' <summary>
    ''' Cancel puts back the port and speed that were in use when the dialog opened.
    ''' </summary>
    Private Sub diaProgCfg_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            OldPort = CurrComPort
            OldSpeed = ComSpeed
            lblResult.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Items read "COM n", so the port number starts at character 5. TestSerialPort shows each
    ''' speed on the button as it tries it and keeps the one that answers in ComSpeed.
    ''' </summary>
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        Dim found As Boolean = False
        CurrComPort = Val(Mid(cbComPorts.Text, 5))
        Me.Cursor = Cursors.WaitCursor
        Try
            found = TestSerialPort()
        Catch ex As Exception
            frmMain.SerialPort1.Close()
        End Try
        Me.Cursor = Cursors.Default
        cmdTest.Text = "Test"
        If found Then
            lblResult.Text = "Radio found at " & ComSpeed & " baud."
        Else
            lblResult.Text = "No radio found on " & cbComPorts.Text & "."
        End If
    End Sub

    ''' <summary>
    ''' Stores the port and speed in rcps.ini the way FixRCPSfile writes it.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim fnum As Integer
        CurrComPort = Val(Mid(cbComPorts.Text, 5))
        IniData.CurrComPort = CurrComPort
        IniData.ComSpeed = ComSpeed
        fnum = FreeFile()
        FileOpen(fnum, MyPath & "\rcps.ini", OpenMode.Binary)
        FilePut(fnum, IniData)
        FileClose(fnum)
        If CurrComPort > 0 Then frmMain.cmdProgRadio.Enabled = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        CurrComPort = OldPort
        ComSpeed = OldSpeed
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
