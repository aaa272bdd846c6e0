Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    Private Sub Load_Tool_Tips()
        ' Each numeric entry box builds its tip from its own Tag through ParseFieldMinMax2, so
        ' changing a Tag changes the tip without touching this method.
        ToolTip1.SetToolTip(rtbTXGN, ParseFieldMinMax2(rtbTXGN.Tag))
        ToolTip1.SetToolTip(rtbRXGN, ParseFieldMinMax2(rtbRXGN.Tag))
        ToolTip1.SetToolTip(rtbHiSq, ParseFieldMinMax2(rtbHiSq.Tag))
        ToolTip1.SetToolTip(rtbLoSqSet, ParseFieldMinMax2(rtbLoSqSet.Tag))
        ToolTip1.SetToolTip(rtbTXFreq, ParseFieldMinMax2(rtbTXFreq.Tag))
        ToolTip1.SetToolTip(rtbRXFreq, ParseFieldMinMax2(rtbRXFreq.Tag))
        ToolTip1.SetToolTip(rtbData_RX_Offset, ParseFieldMinMax2(rtbData_RX_Offset.Tag))
        ToolTip1.SetToolTip(rtbADEVH, ParseFieldMinMax2(rtbADEVH.Tag))
        ToolTip1.SetToolTip(rtbADEVL, ParseFieldMinMax2(rtbADEVL.Tag))
        ToolTip1.SetToolTip(rtbABALH, ParseFieldMinMax2(rtbABALH.Tag))
        ToolTip1.SetToolTip(rtbABALL, ParseFieldMinMax2(rtbABALL.Tag))
        ToolTip1.SetToolTip(rtbCOMNLOPWR, ParseFieldMinMax2(rtbCOMNLOPWR.Tag))
        ToolTip1.SetToolTip(rtbCOMNHIPWR, ParseFieldMinMax2(rtbCOMNHIPWR.Tag))
        ToolTip1.SetToolTip(rtbDevCh1, ParseFieldMinMax2(rtbDevCh1.Tag))
        ToolTip1.SetToolTip(rtbDevCh2, ParseFieldMinMax2(rtbDevCh2.Tag))
        ToolTip1.SetToolTip(rtbMODBALCh1, ParseFieldMinMax2(rtbMODBALCh1.Tag))
        ToolTip1.SetToolTip(rtbMODBALCh2, ParseFieldMinMax2(rtbMODBALCh2.Tag))
        ToolTip1.SetToolTip(rtbPWRLCh1, ParseFieldMinMax2(rtbPWRLCh1.Tag))
        ToolTip1.SetToolTip(rtbPWRLCh2, ParseFieldMinMax2(rtbPWRLCh2.Tag))
        ToolTip1.SetToolTip(rtbPWRHCh1, ParseFieldMinMax2(rtbPWRHCh1.Tag))
        ToolTip1.SetToolTip(rtbPWRHCh2, ParseFieldMinMax2(rtbPWRHCh2.Tag))
        ' From here on the tips are fixed strings, and each radio button in a pair is given the
        ' same text, so hovering either choice shows the same explanation.
        ToolTip1.SetToolTip(rbStrProt, "When Streaming is selected, the modem uses a Frame Sync Word (FSW)." & ControlChars.NewLine & " All components in the system MUST be using the same protocol.")
        ToolTip1.SetToolTip(rbRalredorProt, "When Protocol 2.00 is selected, the protocol is controlled by the modem." & ControlChars.NewLine & " All components in the system MUST be using the same protocol.")
        ToolTip1.SetToolTip(rbBER, "When Bit Error Rate (BER) is selected,")
        ToolTip1.SetToolTip(rtbRP_SYSTEM_ID, "The System ID is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_GROUP_ID, "The Group ID is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_UNIT_ID, "The Unit ID is a number from 0 to 255.")
        ToolTip1.SetToolTip(rtbRP_SUBUNIT_ID, "The Sub Unit ID is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_DD_SYSTEM_ID, "The Default Destination System ID is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_DD_GROUP_ID, "The Default Destination Group ID is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_DD_UNIT_ID, "The Default Destination Unit ID is a number from 0 to 255.")
        ToolTip1.SetToolTip(rtbRP_DD_SUBUNIT_ID, "The Default Destination Sub Unit ID is a number from 0 to 255. ")

        ToolTip1.SetToolTip(rtbRP_SYSTEM_MASK, "The System Mask is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_GROUP_MASK, "The Group Mask is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_UNIT_MASK, "The Unit Mask is a number from 0 to 255.")
        ToolTip1.SetToolTip(rtbRP_SUBUNIT_MASK, "The Sub Unit Mask is a number from 0 to 255. ")
        ToolTip1.SetToolTip(rtbRP_DeadCarBefrSymSync, "The Dead Carrier Before Symbol Sync is a number from 0 to 255. 1 = 1.2 ms.")
        ToolTip1.SetToolTip(rtbRP_MsgRtyLim, "The Message Retry Limit is a number from 1 to 255.")
        ToolTip1.SetToolTip(rtbRP_TimeOutTime, "The Time Out Time is a number from 1 to 255. 1 = 26.6 ms. It is only active with" & ControlChars.NewLine & " when an Acknowledgment Required after TX is selected.")
        ToolTip1.SetToolTip(rtbRP_PartPacketTimeOut, "The Partial Packet Time Out Time is a number from 1 to 255. With 1 the being the minimum." & ControlChars.NewLine & " Each number increases the time by 26.6 ms.")

        ToolTip1.SetToolTip(chkAckReqd, "When selected an Acknowledgment is Required after each transmission.")

        ToolTip1.SetToolTip(rbHiLoPwr, "The A/B input will select between High and Low power on channels A.")
        ToolTip1.SetToolTip(rbRNET, "The A/B input will select between channels A and B on High power.")
        ToolTip1.SetToolTip(rbTXPre, "TX Pre-Emphasis will select between having the TX audio input frequency response Pre-Emphasized or Flat.")
        ToolTip1.SetToolTip(rbTXFlat, "TX Pre-Emphasis will select between having the TX audio input frequency response Pre-Emphasized or Flat.")
        ToolTip1.SetToolTip(rbBCLO_On, "When ON, the modem will not begin transmitting until the active channel is clear.")
        ToolTip1.SetToolTip(rbBCLO_Off, "When ON, the modem will not begin transmitting until the active channel is clear.")
        ToolTip1.SetToolTip(rbFloCntlNone, "Flow Control determines if the sending of data, is controled by Hardware or Software (Xon/Xoff)." & ControlChars.NewLine & "When None is selected, no flow control is enabled.")
        ToolTip1.SetToolTip(rbFloCntlHw, "Flow Control determines if the sending of data, is controled by Hardware or Software (Xon/Xoff)." & ControlChars.NewLine & "When None is selected, no flow control is enabled.")
        ToolTip1.SetToolTip(rbFloCntlXonXoff, "Flow Control determines if the sending of data, is controled by Hardware or Software (Xon/Xoff)." & ControlChars.NewLine & "When None is selected, no flow control is enabled.")
        ToolTip1.SetToolTip(rbRXDE, "RX De-Emphasis will select between having the RX audio output frequency response DE-Emphasized or Flat.")
        ToolTip1.SetToolTip(rbRXFlat, "RX De-Emphasis will select between having the RX audio output frequency response DE-Emphasized or Flat.")
        ToolTip1.SetToolTip(rbTXTimerOn, "When ON, the TX Timeout Timer will limit the length of the transmissions to the time programmed in the Time Out Time.")
        ToolTip1.SetToolTip(rbTXTimerOff, "When ON, the TX Timeout Timer will limit the length of the transmissions to the time programmed in the Time Out Time.")
        ToolTip1.SetToolTip(rtbTXTimeOut, "The amount of time the radio will continuously transmit. (1 - 255 seconds)")
        ToolTip1.SetToolTip(rbDiscCoupAC, "Will select whether the receiver is AC or DC coulped.")
        ToolTip1.SetToolTip(rbDiscCoupDC, "Will select whether the receiver is AC or DC coulped.")
        ToolTip1.SetToolTip(rbPTT_Pol_Hi, "The Test Pin Input Logic Level selects between a high or low input level to cause the radio to transmit.")
        ToolTip1.SetToolTip(rbPTT_Pol_Lo, "The Test Pin Input Logic Level selects between a high or low input level to cause the radio to transmit.")

        ' The longer tips are built in tmpStr with NewLine breaks so they show as several lines;
        ' the variable is simply reused for each control.
        Dim tmpStr As String = "Unit ID (this unit)- can be used to identify the Callbox in an NXDN System, and" & ControlChars.NewLine &
                                           "also as the caller's ID for receiving an Individual Call or making a Voice Call." & ControlChars.NewLine &
                                           "It can be set from 1 to 65,519."
        ToolTip1.SetToolTip(rtbGenUnitID, tmpStr)

        tmpStr = "RX RAN (Radio Access Number)- The Channel can be programmed for a unique RX RAN code that will be used" & ControlChars.NewLine &
        "to mute unwanted communications, and provide the user smoother communications, (0 to 63, 0 is any RAN)." & ControlChars.NewLine &
        "Other manufacturers refer to RAN codes differently e.g." & ControlChars.NewLine &
"""0"" is same as ""None"" or ""1"" is same as ""01""."
        ToolTip1.SetToolTip(rtbRXRAN, tmpStr)

        tmpStr = "The Channel can be programmed for a unique RX Group that will let the radio receive" & ControlChars.NewLine &
 "Group calls. It can be set from 1-65,519."
        ToolTip1.SetToolTip(rtbRXGroup, tmpStr)

        tmpStr = "Squelch Type:" & ControlChars.NewLine &
"OFF- receives all on channel communication." & ControlChars.NewLine &
"ID- receives only communications addressed to this radio's Unit ID, group call address if enabled or all call ID (65535) if enabled (RX RAN set to 0)."
        ToolTip1.SetToolTip(cmbSQType, tmpStr)

        tmpStr = "TX RAN (Radio Access Number)- The Channel can be programmed for a unique TX RAN code that will be used" & ControlChars.NewLine &
       "to mute unwanted communications, and provide the user smoother communications, (0 to 63, 0 is any RAN)." & ControlChars.NewLine &
       "Other manufacturers refer to RAN codes differently e.g." & ControlChars.NewLine &
"""0"" is same as ""None"" or ""1"" is same as ""01""."
        ToolTip1.SetToolTip(rtbTXRAN, tmpStr)

        tmpStr = "The Channel can be programmed for a unique Call Type that will let the radio make" & ControlChars.NewLine &
                                          "an individual call or group call."
        ToolTip1.SetToolTip(cmbCallType, tmpStr)

        tmpStr = "The Channel can be programmed for a unique Destination ID that will let the radio make" & ControlChars.NewLine &
                                        "a call to a specified destination. It can be left blank, be set from 1-65,519, or set to" & ControlChars.NewLine &
                                        "65,535 for All Call."
        ToolTip1.SetToolTip(rtbDestID, tmpStr)

        tmpStr = "DATA TX Delay Time – provides delay packets before the data message. It can be set from 24-6,000 ms"
        ToolTip1.SetToolTip(rtbDataTXDelay, tmpStr)

        tmpStr = "Preamble length – number of symbols of preamble before the frame sync word that begins a transmission." & ControlChars.NewLine & "It can be set from 0-255 symbols"
        ToolTip1.SetToolTip(rtbPreambleLength, tmpStr)

    End Sub
    ''' <summary>
    ''' The menu item only delegates, so the help file can be opened from elsewhere through
    ''' OpenHelpFile.
    ''' </summary>
    Private Sub ViewHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHelpToolStripMenuItem.Click
        OpenHelpFile()
    End Sub

    Private Sub OpenHelpFile()
        Dim pdfProgramInfo As New System.Diagnostics.ProcessStartInfo()
        pdfProgramInfo.Verb = "Open"
        pdfProgramInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Normal
        pdfProgramInfo.UseShellExecute = True
        ' Passing just the file name lets the shell open the PDF with its associated viewer, and
        ' the relative name is resolved against the current working directory.
        System.Diagnostics.Process.Start("RCCR_programmer.pdf")
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The key combinations work only while the splash panel is up and debugEn is set, so
        ' normal users never reach them.
        If Splash And debugEn Then
            If e.Alt And e.KeyValue = Keys.F11 And e.Shift Then
                Me.Refresh()
                ' Alt+Shift+F11 opens the serial port at ComSpeed before changing the UI; if the
                ' port cannot be opened, End stops the whole application.
                If Not SetSerialPort(ComSpeed) Then
                    End
                End If
                tlpProgram.Enabled = False
                MenuStrip1.Visible = True
                panSplash.Visible = False
                TableLayoutPanel2.BringToFront()
                Splash = False
                ' The handler runs only when debugEn is set, so the tab that frmMain_Load removes
                ' when debugEn is off is still present here.
                tcMain.SelectedIndex = 6
            ElseIf e.Alt And e.KeyValue = Keys.L And e.Shift Then
                ' Alt+Shift+L takes the file-only path. ReadFileOnly and Reading are set before
                ' ReadEEFile_debug so the read knows no radio is attached.
                ReadFileOnly = True
                Reading = True
                If ReadEEFile_debug() Then
                    'move data to current structures

                    Dim i As Integer = 0
                    ' The copy runs from 0 through END_OF_DATA inclusive, because the loop stops
                    ' only when i passes it. For example, END_OF_DATA = 3 copies four entries.
                    Do Until i > END_OF_DATA
                        inBuf(i) = outBuf(i)
                        i += 1
                    Loop

                    ' The data is decoded into RadioData and then pushed into the controls. The
                    ' Radio menu is disabled because this session has no link to a unit.
                    InBuftoRadioData(RadioData, inBuf)

                    LoadMainFormData()
                    MenuStrip1.Visible = True
                    RadioToolStripMenuItem.Enabled = False
                    TableLayoutPanel2.Visible = False
                    panSplash.Visible = False
                    tcMain.Visible = True
                    TableLayoutPanel2.BringToFront()
                    Splash = False
                Else
                    MsgBox("Error Reading Data. Program ending.")
                    End
                End If
            End If
        End If

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tabs are removed from the highest index down (8, then 6, then 5). Removing 5 first would
        ' shift the later pages so that 6 and 8 point at the wrong pages.
        If UsageEn = False Then tcMain.Controls.Remove(tcMain.TabPages(8))
        If AudioModel = False Then TrimAudio()
        If debugEn = False Then tcMain.Controls.Remove(tcMain.TabPages(6))
        If AlignEn = False Then tcMain.Controls.Remove(tcMain.TabPages(5))
        gbterminal.Visible = False
        CompLocation = "Anytown, Example"
        If My.Application.Info.Version.MinorRevision > 0 Then
            Me.Text = Application.ProductName
        Else
            Me.Text = Application.ProductName & " ver: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        End If
        Me.lblWelcome.Text = "Welcome to the " & Application.CompanyName & " " & Application.ProductName & vbNewLine & "programmer. Please have the unit turned" & vbNewLine & "on to prepare for establishing a serial" & vbNewLine & "link when we goto the next screen."
        ' Only the company name Ralredor gets ", Inc. " between the name and the location.
        If Application.CompanyName = "Ralredor" Then
            Me.lblcpyrt.Text = My.Application.Info.Copyright & " " & Application.CompanyName & ", Inc. " & CompLocation
        Else
            Me.lblcpyrt.Text = My.Application.Info.Copyright & " " & Application.CompanyName & " " & CompLocation
        End If
        ' The structures are initialized before Load_Tool_Tips and before any later step fills the
        ' form from them.
        RadioData.Initialize()
        currAlignmentData.Initialize()
        DestRadio.Initialize()
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        Open_FW_FileDialog.InitialDirectory = Application.StartupPath

        Load_Tool_Tips()

        MenuStrip1.Visible = False
        panSplash.Visible = True
        panSplash.BringToFront()

        ' Showing the form during Load puts the splash panel on screen while the slower port scan
        ' and INI read run.
        Me.Show()

        ' Order matters here: FindPorts sets comavail and AvComPorts, and OpenINI relies on both
        ' to decide whether to read the file and which port to display.
        FindPorts(diaProgCfg.cbComPorts)
        FindPath()
        OpenINI(diaProgCfg.cbComPorts)


        ' If the port saved in the INI is not among the detected ports, programming is disabled
        ' and CurrComPort is reset to 0, so later code does not try to open a missing port.
        If AvComPorts(CurrComPort) = 0 Then
            cmdProgRadio.Enabled = False
            CurrComPort = 0
        End If

        ' startup is cleared only after every setup step above has run.
        startup = False
    End Sub


    ''' <summary>
    ''' sender is late-bound and used as a list control with Items, SelectedIndex and Text. It
    ''' returns True when at least one port was found by either method.
    ''' </summary>
    Public Function FindPorts(ByVal sender As Object) As Boolean
        Dim i As Short
        Dim tempS As String
        Dim returnval As Boolean = False
        Dim tempport() As String

        comavail = False
        ' With Resume Next, any error in the scan is skipped and the next statement runs, so a bad
        ' port name cannot stop the list from being built.
        On Error Resume Next
        ' AvComPorts is indexed by port number and holds that same number, with 0 meaning absent,
        ' so all 256 slots are cleared before each scan.
        Array.Clear(AvComPorts, 0, 256)
        sender.Items.Clear()
        tempport = IO.Ports.SerialPort.GetPortNames()

        For Each tempS In tempport
            ' Mid from the fourth character drops the "COM" prefix, so "COM7" gives "7" and sets
            ' slot 7. Names with no number after that prefix give Val 0 and are skipped.
            If Val(Mid(tempS, 4)) > 0 Then
                AvComPorts(Mid(tempS, 4)) = Mid(tempS, 4)
                comavail = True
                returnval = True
            End If
        Next

        If comavail Then
            ' Walking the slots from 1 to 255 lists the ports in numeric order, whatever order
            ' GetPortNames returned them in.
            For i = 1 To 255
                If AvComPorts(i) <> 0 Then
                    If AvComPorts(i) <> 0 Then
                        sender.Items.Add("COM " & AvComPorts(i))
                    End If
                End If
            Next
        Else
            ' When GetPortNames yields no usable COMn names, each number from 1 to 255 is probed
            ' one at a time through IsComPortAvailable.
            For i = 1 To 255
                If IsComPortAvailable(i) Then
                    AvComPorts(i) = CStr(i)
                    sender.Items.Add("COM " & AvComPorts(i))
                    comavail = True
                    returnval = True
                End If
            Next
        End If

        If returnval = False Then
            ' A placeholder item is added and selected so the list is never blank when nothing was
            ' found.
            sender.Items.Add("No Comport Available")
            sender.SelectedIndex = 0
        End If

        Return returnval
    End Function
    Private Sub FindPath()

        ' There is no Catch, so an exception from CreateDirectory still reaches the caller; the
        ' Try only wraps the call.
        Try
            If IO.Directory.Exists(MyPath) = False Then
                Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(MyPath)

            End If
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' OpenINI loads the saved port, model and speed from rcps.ini into globals. temp is never set
    ''' to False, so it returns True on every path it reaches.
    ''' </summary>
    Public Function OpenINI(ByVal sender As Object) As Boolean
        Dim filetooload As Integer
        Dim temp As Boolean = True

        If comavail Then
            ' Dir returns an empty string when the file is missing, so Len is 0 and the settings
            ' are rebuilt by FixRCPSfile. Hidden also finds the file when its name starts with a
            ' dot, as it does under Mono (a file named ".config\...\rcps.ini" in the home folder).
            If Len(Dir(MyPath & "\" & "rcps.ini", FileAttribute.Hidden)) Then

                ' From here any runtime error jumps to ErrHandler inside the If below, which
                ' disables programming, closes the file and rebuilds the settings with
                ' FixRCPSfile.
                On Error GoTo ErrHandler
                filetooload = FreeFile()
                FileOpen(filetooload, MyPath & "\" & "rcps.ini", OpenMode.Binary)
                ' The whole record is read in one binary FileGet, so the file layout must match
                ' the IniData structure field for field.
                FileGet(filetooload, IniData)
                CurrComPort = IniData.CurrComPort
                ' RTrim removes the trailing spaces that pad the fixed-length string fields in the
                ' record.
                CurrFingerCode = RTrim(IniData.CurrFingerCode)
                ModelName = RTrim(IniData.ModelName)
                ComSpeed = RTrim(IniData.ComSpeed)

                iniCfg1 = IniData.iniCfg1
                iniCfg2 = IniData.iniCfg2

                ' A saved port of 0 or above 256 cannot index AvComPorts correctly, so it takes
                ' the same recovery path as a read error.
                If CurrComPort = 0 Or CurrComPort > 256 Then
ErrHandler:

                    cmdProgRadio.Enabled = False
                    FileClose(filetooload)
                    FixRCPSfile(sender)
                End If

                ' The saved port is shown only if the scan found it; otherwise the first list
                ' entry is selected.
                If AvComPorts(CurrComPort) > 0 Then
                    sender.Text = "COM " & CurrComPort
                Else
                    sender.SelectedIndex = 0
                End If

            Else
                FixRCPSfile(sender)

                cmdProgRadio.Enabled = False
            End If

            FileClose(filetooload)
            ' TempIniData is set from IniData after loading or rebuilding, so both start out
            ' holding the same settings.
            TempIniData = IniData

            Me.Refresh()
            Return (temp)

        Else
            ' With no ports at all the INI file is not read, and only the placeholder entry is
            ' shown and selected.
            sender.Items.Add("No Comport Available")
            sender.SelectedIndex = 0
            Return (temp)
        End If

    End Function
End Class
