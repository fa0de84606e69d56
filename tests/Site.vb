Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the site with start.sh on a free port (and the next one, for its FastCGI server) and stops
''' it when the tests are done.
''' </summary>
Public Class Site
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly server As Process

    Public Sub New()
        Dim repoRoot As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binaries' directory to the first directory that holds start.sh.
        Do Until File.Exists(Path.Combine(repoRoot, "start.sh"))
            repoRoot = Path.GetDirectoryName(repoRoot.TrimEnd("/"c))
        Loop
        ' start.sh receives this port through PORT; the port after it must also be free.
        Dim port As Integer = FreePortPair()
        Url = "http://127.0.0.1:" & port & "/AmortizationChart_JALROTOR.aspx"
        Dim start As New ProcessStartInfo("bash", "start.sh") With {.WorkingDirectory = repoRoot, .UseShellExecute = False}
        start.EnvironmentVariables("PORT") = port.ToString()
        server = Process.Start(start)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(90)
        Do
            Try
                Using client As New WebClient()
                    client.DownloadString(Url)
                End Using
                Exit Do
            Catch ex As WebException When DateTime.Now < deadline
                Threading.Thread.Sleep(500)
            End Try
        Loop
    End Sub

    Private Shared Function FreePortPair() As Integer
        Do
            ' Port 0 lets the system pick a free port, and binding port + 1 for a moment shows
            ' whether the next one is free too; if it is taken, the SocketException is swallowed
            ' and the loop tries a new pair.
            Dim first As New TcpListener(IPAddress.Loopback, 0)
            first.Start()
            Dim port As Integer = CType(first.LocalEndpoint, IPEndPoint).Port
            Try
                Dim second As New TcpListener(IPAddress.Loopback, port + 1)
                second.Start()
                second.Stop()
                Return port
            Catch ex As SocketException
            Finally
                first.Stop()
            End Try
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' TERM, not Kill: start.sh stops its servers on TERM.
        Process.Start("kill", "-TERM " & server.Id).WaitForExit()
        ' Waits up to 20 seconds for bash to end after the signal.
        server.WaitForExit(20000)
    End Sub
End Class
