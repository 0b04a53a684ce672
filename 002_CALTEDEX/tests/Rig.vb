' Test rig: a socat pty pair, the controller stand-in (stubs/Controller) on one end with the given
' registers, Init.ini and fonts.h in the program's folder; Dispose closes the forms and cleans up.
Friend Class Rig
    Implements IDisposable

    Public ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "caltedex-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly AppEnd As String = Dir & "/app"
    Public ReadOnly DevEnd As String = Dir & "/dev"
    Private ReadOnly Procs As New Collections.Generic.List(Of Diagnostics.Process)

    ' registers: "address value" lines for the controller stand-in, which says when it serves the line;
    ' Nothing leaves the line to the test
    Public Sub New(Optional ByVal registers As String = Nothing)
        IO.Directory.CreateDirectory(Dir)
        Start("socat", "pty,raw,echo=0,link=" & DevEnd & " pty,raw,echo=0,link=" & AppEnd)
        Pump(Function() IO.File.Exists(AppEnd) AndAlso IO.File.Exists(DevEnd), 5000)
        If registers IsNot Nothing Then
            IO.File.WriteAllText(Dir & "/regs.txt", registers)
            Start("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Controller.exe") & " " & DevEnd & " " & Dir & "/regs.txt", True)
            Procs(1).StandardOutput.ReadLine()
        End If
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fonts.h"), Startup("fonts.h"), True)
        IO.File.WriteAllText(Startup("Init.ini"), "模块=CALTEDEX" & vbCrLf & "语言=1" & vbCrLf & "端口=" & AppEnd & vbCrLf & "波特率=9600" & vbCrLf)
    End Sub

    Public Shared Function Startup(ByVal name As String) As String
        Return IO.Path.Combine(Application.StartupPath, name)
    End Function

    Private Sub Start(ByVal file As String, ByVal args As String, Optional ByVal ready As Boolean = False)
        Dim p As New Diagnostics.ProcessStartInfo(file, args)
        p.UseShellExecute = False
        p.RedirectStandardOutput = ready
        Procs.Add(Diagnostics.Process.Start(p))
    End Sub

    ' Answers on the line itself in place of the controller stand-in (a Rig made without registers):
    ' reply gives the answer to each 8-byte request, Nothing for none. Requests counts them.
    Public Requests As Integer
    Private Line As IO.FileStream
    Public Sub Serve(ByVal reply As Func(Of Byte(), Byte()))
        Line = New IO.FileStream(DevEnd, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite, 1)
        Dim t As New Threading.Thread(Sub()
                                          Dim req(7) As Byte
                                          Try
                                              Do
                                                  Dim n As Integer = 0
                                                  While n < 8
                                                      n += Line.Read(req, n, 8 - n)
                                                  End While
                                                  Threading.Interlocked.Increment(Requests)
                                                  Dim rep() As Byte = reply(req)
                                                  If rep IsNot Nothing Then Line.Write(rep, 0, rep.Length)
                                              Loop
                                          Catch
                                          End Try
                                      End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ' A good function 3 reply from address 1 with the given words, its CRC made by Common.Calc_CRC.
    Public Shared Function Reply(ByVal words() As UInt16) As Byte()
        Dim rep(words.Length * 2 + 4) As Byte
        rep(0) = 1
        rep(1) = 3
        rep(2) = words.Length * 2
        For i As Integer = 0 To words.Length - 1
            rep(3 + i * 2) = words(i) >> 8
            rep(4 + i * 2) = words(i) And 255
        Next
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To rep.Length - 3
            Calc_CRC(rep(i))
        Next
        rep(rep.Length - 2) = CRCL
        rep(rep.Length - 1) = CRCH
        Return rep
    End Function

    ' Stops the controller stand-in (the link goes silent).
    Public Sub StopController()
        Procs(1).Kill()
        Procs(1).WaitForExit()
    End Sub

    Public Shared Function Pump(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 15000) As Boolean
        Dim sw = Diagnostics.Stopwatch.StartNew()
        While Not done() AndAlso sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return done()
    End Function

    ' The program's main window as the program starts it.
    Public Shared Function Main() As FrmMain
        My.Forms.FrmMain.Show()
        Return My.Forms.FrmMain
    End Function

    ' Sizes the buffers as FrmMain does, for the pages opened without it.
    Public Shared Sub Buffers()
        ReDim InitConfig(TALDAVEX6000_PYMAX - 1)
        ReDim IndataConfig(TALDAVEX6000_PYMAX - 1)
        ReDim ModConfig(TALDAVEX6000_PYMAX - 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim forms As New Collections.Generic.List(Of Form)
        For Each f As Form In Application.OpenForms
            forms.Add(f)
        Next
        For Each f In forms
            f.Close()
            f.Dispose()
        Next
        Application.DoEvents()
        If Line IsNot Nothing Then Line.Close()
        For Each p In Procs
            If Not p.HasExited Then p.Kill()
        Next
        IO.File.Delete(Startup("Init.ini"))
        IO.File.Delete(Startup("fonts.h"))
        IO.Directory.Delete(Dir, True)
    End Sub
End Class
