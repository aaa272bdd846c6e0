Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main window on one UI thread, as the program does, answers its dialogs
''' from a queue, and runs the radio stand-in on COM12 in a work folder.
''' </summary>
Public Module Ui
    Public ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    Public ReadOnly Work As String
    ''' <summary>Two digits, as a port of the program's list may have.</summary>
    Public Const Port As Integer = 12
    Public ReadOnly Answers As New Queue(Of Func(Of Form, Boolean))
    ''' <summary>Text of each message box and caption of each dialog that came up.</summary>
    Public ReadOnly Seen As New List(Of String)
    Private Pump As Control
    Private Radio As Process
    Private ReadOnly Handled As New List(Of Form)

    Private Function FindRoot(ByVal dir As String) As String
        Do Until File.Exists(IO.Path.Combine(dir, "stubs", "radio.py"))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return dir
    End Function

    ''' <summary>
    ''' The folder the program runs in. MyPath is the program's own, under the XDG_CONFIG_HOME that
    ''' test.runsettings gives the test run.
    ''' </summary>
    Sub New()
        Work = IO.Path.Combine(IO.Path.GetTempPath(), "obvobex-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Work)
        Environment.CurrentDirectory = Work
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf CleanUp
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf CleanUp
    End Sub

    Private Sub CleanUp(ByVal sender As Object, ByVal e As EventArgs)
        StopRadio()
        If Directory.Exists(Work) Then Directory.Delete(Work, True)
        Dim home = IO.Path.GetDirectoryName(Environment.GetEnvironmentVariable("XDG_CONFIG_HOME"))
        If Directory.Exists(home) Then Directory.Delete(home, True)
    End Sub

    Private Sub StartUiThread()
        If Pump IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Pump = New Control()
                                Pump.CreateControl()
                                Dim watch As New System.Windows.Forms.Timer With {.Interval = 100}
                                AddHandler watch.Tick, AddressOf AnswerDialogs
                                watch.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs code on the UI thread and waits for it, dialogs included.</summary>
    Public Sub Run(ByVal action As Action)
        StartUiThread()
        Pump.Invoke(action)
    End Sub

    Public Function [Get](Of T)(ByVal f As Func(Of T)) As T
        StartUiThread()
        Return CType(Pump.Invoke(f), T)
    End Function

    ''' <summary>The program's own main window, the default instance its code uses.</summary>
    Public ReadOnly Property Main As frmMain
        Get
            Return [Get](Function() OBVOBEX.My.MyProject.Forms.frmMain)
        End Get
    End Property

    ''' <summary>Closes the program's windows and starts it again, as a user restarts it.</summary>
    Public Sub Restart()
        Answers.Clear()
        Run(Sub()
                OBVOBEX.My.MyProject.Forms.frmMain = Nothing
                OBVOBEX.My.MyProject.Forms.diaProgCfg = Nothing
                Splash = True
                ChangesMade = 0
                TempRamChan = 0
                OBVOBEX.My.MyProject.Forms.frmMain.Show()
            End Sub)
    End Sub

    ''' <summary>
    ''' Types into a box as a user does: the box is entered, its text replaced, and Enter pressed
    ''' as the messages a keyboard sends (key down, then the character), so the box itself gets
    ''' whatever Enter its handlers leave. Run it on the UI thread.
    ''' </summary>
    Public Sub Type(ByVal box As Control, ByVal text As String)
        Raise(box, "OnEnter", EventArgs.Empty)
        box.Text = text
        For Each m In {Message.Create(box.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero), Message.Create(box.Handle, &H102, New IntPtr(13), IntPtr.Zero)}
            box.GetType().GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {m})
        Next
    End Sub

    ''' <summary>Raises one of a control's events through its protected On... method.</summary>
    Public Sub Raise(ByVal c As Object, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Queues an answer: the button with this caption in the next dialog.</summary>
    Public Sub Answer(ByVal button As String)
        Answers.Enqueue(Function(f) Click(f, button))
    End Sub

    Public Sub Answer(ByVal action As Func(Of Form, Boolean))
        Answers.Enqueue(action)
    End Sub

    ''' <summary>
    ''' Queues a file name for the next dialog, which must be this file dialog of the program's: a
    ''' message box coming first is taken as unexpected, and the file dialog is then cancelled.
    ''' </summary>
    Public Sub AnswerFile(ByVal dialog As FileDialog, ByVal name As String)
        Answers.Enqueue(Function(f)
                            Dim box = Field(Of ComboBox)(dialog, "fileNameComboBox")
                            If box.FindForm() IsNot f Then Return False
                            box.Text = name
                            Field(Of Button)(dialog, "openSaveButton").PerformClick()
                            Return True
                        End Function)
    End Sub

    Private Function Field(Of T)(ByVal o As Object, ByVal name As String) As T
        Return CType(GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o), T)
    End Function

    Public Function Click(ByVal f As Control, ByVal caption As String) As Boolean
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then
                CType(c, Button).PerformClick()
                Return True
            End If
            If Click(c, caption) Then Return True
        Next
        Return False
    End Function

    ''' <summary>In Programmer Configuration: picks COM12, presses Test and gives what it shows.</summary>
    Public Function Configure(ByVal f As Form) As String
        CType(f.Controls("cbComPorts"), ComboBox).SelectedItem = "COM " & Port
        Click(f, "Test")
        Return f.Controls("lblResult").Text
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            AddHandler f.VisibleChanged, AddressOf Forget
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Seen.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
            If Answers.Count = 0 OrElse Not Answers.Dequeue()(f) Then
                If Not Click(f, "Cancel") AndAlso Not Click(f, "No") AndAlso Not Click(f, "OK") Then f.Close()
            End If
        Next
    End Sub

    ''' <summary>A dialog that is hidden may come up again, and is then answered again.</summary>
    Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        Handled.Remove(CType(sender, Form))
        RemoveHandler CType(sender, Form).VisibleChanged, AddressOf Forget
    End Sub

    ''' <summary>Starts the radio stand-in on COM12 in the work folder, from its own image or a file.</summary>
    Public Sub StartRadio(Optional ByVal args As String = "")
        StopRadio()
        Directory.CreateDirectory(Work)
        Dim p As New ProcessStartInfo("python3", """" & IO.Path.Combine(Root, "stubs", "radio.py") & """ " & Port & " --dir . --state radio.state --log radio.log " & args) With {
            .WorkingDirectory = Work, .UseShellExecute = False, .RedirectStandardOutput = True}
        Radio = Process.Start(p)
        Radio.StandardOutput.ReadLine()
    End Sub

    Public Sub StopRadio()
        If Radio Is Nothing Then Exit Sub
        If Not Radio.HasExited Then Radio.Kill()
        Radio.WaitForExit()
        Radio = Nothing
        File.Delete(IO.Path.Combine(Work, "COM" & Port))
    End Sub

    ''' <summary>Pauses or resumes the stand-in: a paused radio hears nothing and answers nothing.</summary>
    Public Sub Silence(ByVal paused As Boolean)
        Process.Start("kill", If(paused, "-STOP ", "-CONT ") & Radio.Id).WaitForExit()
    End Sub

    ''' <summary>The stand-in's RAM ("RAM") or EEPROM ("EE") image.</summary>
    Public Function Memory(ByVal which As String) As Byte()
        Dim line = File.ReadAllLines(IO.Path.Combine(Work, "radio.state")).First(Function(l) l.StartsWith(which & " "))
        Return Bytes(line.Substring(which.Length + 1))
    End Function

    Public Function Bytes(ByVal hex As String) As Byte()
        Return Enumerable.Range(0, hex.Length \ 2).Select(Function(i) Convert.ToByte(hex.Substring(2 * i, 2), 16)).ToArray()
    End Function

    Public Function RadioLog() As String()
        Return File.ReadAllLines(IO.Path.Combine(Work, "radio.log"))
    End Function

    Public Function IniFile() As String
        Return MyPath & "\rcps.ini"
    End Function

    ''' <summary>The settings the program keeps in rcps.ini.</summary>
    Friend Function Ini() As IniDataStructure
        Ini = New IniDataStructure
        FileOpen(1, IniFile(), OpenMode.Binary)
        FileGet(1, Ini)
        FileClose(1)
    End Function

    ''' <summary>
    ''' The stand-in's arguments for its own image with these lines (OFFSET: bytes) added, kept as
    ''' a file of this name in the work folder.
    ''' </summary>
    Public Function ImageWith(ByVal name As String, ByVal ParamArray lines As String()) As String
        Dim path = IO.Path.Combine(Work, name)
        File.WriteAllLines(path, File.ReadAllLines(IO.Path.Combine(Root, "stubs", "radio-image.txt")).Concat(lines))
        Return "--image " & path
    End Function

    ''' <summary>
    ''' The program started for the first time against a fresh stand-in, configured through
    ''' Programmer Configuration, and the radio read from the splash's Read Radio button.
    ''' </summary>
    Public Sub StartAndRead(Optional ByVal radioArgs As String = "")
        StartRadio(radioArgs)
        File.Delete(IniFile())
        Restart()
        Answer(Function(f) Configure(f) <> "" AndAlso Click(f, "OK"))
        Run(Sub() Main.cmdProgCfg.PerformClick())
        Run(Sub() Main.cmdProgRadio.PerformClick())
        Seen.Clear()
    End Sub
End Module
