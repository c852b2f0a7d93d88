Imports System.IO

' Runs the TalneDexNet2Service stand-in on a port of its own and keeps the lines it prints.
Public Class StubService
    Implements IDisposable

    Private Service As Process
    ''' <summary>
    ''' The output thread fills this list while WaitFor reads it on the test thread, so every access
    ''' takes the lock.
    ''' </summary>
    Private ReadOnly Printed As New List(Of String)

    Public Sub Start(ByVal ParamArray Args As String())
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TalneDexNet2Service.exe") & """ " & String.Join(" ", Args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        ' The list is cleared before each start, so after a restart WaitFor sees only the new
        ' process's lines.
        SyncLock Printed : Printed.Clear() : End SyncLock
        Service = Process.Start(Info)
        AddHandler Service.OutputDataReceived, Sub(s, e)
                                                   If e.Data IsNot Nothing Then SyncLock Printed : Printed.Add(e.Data) : End SyncLock
                                               End Sub
        Service.BeginOutputReadLine()
        ' Blocks until the service prints its listening line, so requests sent next find it ready.
        WaitFor("listening")
    End Sub

    Public ReadOnly Property Lines As String()
        Get
            SyncLock Printed
                Return Printed.ToArray()
            End SyncLock
        End Get
    End Property

    Public Function WaitFor(ByVal Text As String) As String
        ' Polls every 50 ms for up to 20 seconds and returns the newest matching line; the timeout
        ' message lists every line printed.
        Dim Until As Date = Now.AddSeconds(20)
        Do While Now < Until
            Dim Found As String = Lines.LastOrDefault(Function(l) l.Contains(Text))
            If Found IsNot Nothing Then Return Found
            Threading.Thread.Sleep(50)
        Loop
        Throw New TimeoutException("The stand-in printed no line with " & Text & ": " & String.Join(" | ", Lines))
    End Function

    Public Sub [Stop]() Implements IDisposable.Dispose
        ' Does nothing when the service was never started or has already ended, so Stop and
        ' Dispose can both run safely.
        If Service IsNot Nothing AndAlso Not Service.HasExited Then Service.Kill() : Service.WaitForExit()
    End Sub
End Class
