' A port for Form1: a socat pseudo-terminal whose far end keeps what reaches it in a file and,
' when it answers, sends the same bytes back, as the board does.
Friend Class FarEnd
    Implements IDisposable

    Friend ReadOnly Port As String = IO.Path.Combine(IO.Path.GetTempPath(), "multiplex16-port")
    Private ReadOnly log As String = IO.Path.GetTempFileName()
    Private ReadOnly socat As Process

    Friend Sub New(answers As Boolean)
        IO.File.Delete(Port)
        socat = Process.Start("socat", $"PTY,link={Port},raw,echo=0 ""SYSTEM:{If(answers, "tee", "cat >")} {log}""")
        Do Until IO.File.Exists(Port)
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ' What reached the far end; tee answers before it writes the file, hence the wait.
    Friend Function Received() As String
        Threading.Thread.Sleep(200)
        Return IO.File.ReadAllText(log)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        socat.WaitForExit()
        IO.File.Delete(Port)
        IO.File.Delete(log)
    End Sub
End Class
