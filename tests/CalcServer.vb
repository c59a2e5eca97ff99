Imports System.Net
Imports System.Net.Sockets

''' <summary>Starts the calculation server's stand-in (stubs/calc-server) on a free local port.</summary>
Public Class CalcServer
    Implements IDisposable

    Public ReadOnly Address As String
    Private ReadOnly server As Process

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Address = "http://127.0.0.1:" & port
        Dim root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Dim exe = Path.Combine(root, "stubs", "calc-server", "bin", "Debug", "net48", "calc-server.exe")
        server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {Address}/ ""{Path.Combine(root, "src", "Resources")}""") With {.UseShellExecute = False})
        For tries = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub
End Class
