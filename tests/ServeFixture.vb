''' <summary>
''' Starts the root's serve script on a free port of its own and waits until MultiRate answers;
''' afterwards ends the script, whose trap ends both servers, and if it lingers its whole process tree.
''' </summary>
Public Class ServeFixture
    Implements IDisposable

    Public ReadOnly Client As New HttpClient
    Private ReadOnly serve As Process

    Public Sub New()
        Dim root = AppContext.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(root, "serve"))
            root = IO.Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()

        Dim start As New ProcessStartInfo("bash", IO.Path.Combine(root, "serve"))
        start.Environment("PORT") = port.ToString()
        serve = Process.Start(start)
        Client.BaseAddress = New Uri("http://127.0.0.1:" & port & "/")
        For i = 1 To 120
            Try
                If Client.GetAsync("MultiRate/MultiRateChange.asmx").Result.IsSuccessStatusCode Then Return
            Catch ex As AggregateException
            End Try
            Threading.Thread.Sleep(500)
        Next
        Dispose()
        Throw New TimeoutException("serve did not answer")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", serve.Id.ToString()).WaitForExit()
        If Not serve.WaitForExit(10000) Then serve.Kill(True)
    End Sub
End Class
