' Puts a serial line on the machine as stubs/clock-line.sh does: socat links one end of a pair of
' pseudo-terminals as the port, and the stand-in clock, when asked for, answers on the other end.
' What the stand-in prints is kept, to be read with WaitFor.
Public Class ClockLine
    Implements IDisposable

    Private ReadOnly Links() As String
    Private ReadOnly Socat As Process
    Private ReadOnly Clock As Process
    Private ReadOnly Output As New List(Of String)

    Public Sub New(ByVal port As String, ByVal answering As Boolean)
        Links = {port, "/tmp/clockpic-" & IO.Path.GetFileName(port)}
        Socat = Process.Start("socat", String.Format("PTY,link={0},raw,echo=0 PTY,link={1},raw,echo=0", Links(0), Links(1)))
        Dim until As Date = Now.AddSeconds(5)
        Do Until Links.All(AddressOf IO.File.Exists) OrElse Now > until
            Threading.Thread.Sleep(50)
        Loop
        If answering Then
            Clock = New Process()
            Clock.StartInfo = New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Clock.exe") & " " & Links(1))
            Clock.StartInfo.UseShellExecute = False
            Clock.StartInfo.RedirectStandardOutput = True
            AddHandler Clock.OutputDataReceived, Sub(sender, e)
                                                     SyncLock Output
                                                         If e.Data IsNot Nothing Then Output.Add(e.Data)
                                                     End SyncLock
                                                 End Sub
            Clock.Start()
            Clock.BeginOutputReadLine()
            WaitFor("Orologio in linea")
        End If
    End Sub

    ' Returns the first line the stand-in printed that starts with the given text, waiting up to five
    ' seconds for it, or Nothing.
    Public Function WaitFor(ByVal start As String) As String
        Dim until As Date = Now.AddSeconds(5)
        Do
            SyncLock Output
                Dim found As String = Output.FirstOrDefault(Function(l) l.StartsWith(start))
                If found IsNot Nothing OrElse Now > until Then Return found
            End SyncLock
            Threading.Thread.Sleep(50)
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Clock IsNot Nothing Then Clock.Kill()
        Socat.Kill()
        Socat.WaitForExit()
        For Each link As String In Links
            IO.File.Delete(link)
        Next
    End Sub
End Class
