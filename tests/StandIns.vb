Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The stand-ins that stubs/start hands the program: the registry files through MONO_REGISTRY_PATH
''' and the ad server on loopback through http_proxy.
''' </summary>
Public Class StandIns
    Implements IDisposable

    Public Const Link As String = "https://vendor.example/offer"

    ''' <summary>
    ''' Climbs four folders up from the test output folder to reach stubs, so this depends on the
    ''' build layout.
    ''' </summary>
    Private ReadOnly stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "stubs"))
    Private ReadOnly port As Integer
    Private adServer As Process

    Public Sub New()
        ' Port 0 lets the system pick a free port. It is released at once so the ad server can
        ' bind to it.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(stubs, "registry"))
        ' Sends the program's HTTP requests to the loopback server. That server reduces absolute
        ' request targets to their path.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        StartAdServer()
    End Sub

    Public Sub StartAdServer()
        adServer = Process.Start(New ProcessStartInfo(IO.Path.Combine(stubs, "ads", "bin", "ads.exe"), port & " " & Link) With {.UseShellExecute = False})
        ' The empty Using only opens and closes a probe connection. Failed connects are retried
        ' every 100 ms, and after 30 seconds the filter lets the SocketException through.
        Dim deadline As Date = Now.AddSeconds(30)
        Do
            Try
                Using New TcpClient("127.0.0.1", port)
                End Using
                Return
            Catch ex As SocketException When Now < deadline
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub StopAdServer()
        adServer.Kill()
        adServer.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StopAdServer()
    End Sub
End Class
