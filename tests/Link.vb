' Test helper: starts the form as the program does, with its Com Port on one end of a socat pty
' pair and, when asked, the board stand-in (stubs/Board) on the other end.
Friend Class Link
    Implements IDisposable

    Friend ReadOnly Form As WindowsApplication1.DAEnetIP3_Demo = StartForm()
    Friend ReadOnly Port As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Friend ReadOnly BoardLines As New List(Of String)
    Private ReadOnly socat, board As Process
    Private device As FileStream

    ' Starts the main form the way My.MyApplication.Main does, and shows it.
    Friend Shared Function StartForm() As WindowsApplication1.DAEnetIP3_Demo
        Dim app As New WindowsApplication1.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim form As WindowsApplication1.DAEnetIP3_Demo = app.GetType().GetProperty("MainForm", flags).GetValue(app)
        form.Show()
        Return form
    End Function

    ' boardArgs Nothing: no board; the test plays the device through Send.
    Sub New(ByVal boardArgs As String)
        socat = Process.Start("socat", $"pty,raw,echo=0,link={Port} pty,raw,echo=0,link={Port}.board")
        Assert.True(WaitFor(Function() File.Exists(Port & ".board")))
        If boardArgs IsNot Nothing Then
            Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Board.exe")
            Dim info As New ProcessStartInfo("mono", $"""{exe}"" ""{Port}.board"" {boardArgs}") With {
                .UseShellExecute = False, .RedirectStandardOutput = True}
            board = Process.Start(info)
            AddHandler board.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then SyncLock BoardLines : BoardLines.Add(e.Data) : End SyncLock
            board.BeginOutputReadLine()
            Assert.True(WaitFor(Function() BoardGot("Board ready")))
        End If
        Form.tfComName.Text = Port
    End Sub

    Friend Sub Open()
        Form.bnOpen.PerformClick()
        Assert.Contains("Com Port opened", Form.rtLog.Text)
    End Sub

    ' Pumps the form's messages until the condition holds, for five seconds at most by default.
    Friend Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 5000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Friend Function BoardGot(ByVal line As String) As Boolean
        SyncLock BoardLines
            Return BoardLines.Exists(Function(l) l.StartsWith(line))
        End SyncLock
    End Function

    ' Writes bytes to the form as the device would.
    Friend Sub Send(ByVal text As String)
        If device Is Nothing Then device = New FileStream(Port & ".board", FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(text)
        device.Write(bytes, 0, bytes.Length)
        device.Flush()
    End Sub

    ' Clicks a button that should end in the form's message box, closes the box, and tells
    ' whether one came.
    Friend Function ClickToMessageBox(ByVal button As Button) As Boolean
        Dim shown As Boolean = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If box IsNot Form Then shown = True : box.Close()
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        If device IsNot Nothing Then device.Dispose()
        socat.Kill()
        If board IsNot Nothing AndAlso Not board.WaitForExit(2000) Then board.Kill()
    End Sub

End Class
