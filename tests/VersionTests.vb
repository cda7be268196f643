Imports System.Diagnostics
Imports System.Net

''' <summary>CheckVersion against the version text stand-in (stubs/VersionServer, version 25.3.0), served on this
''' machine as the README says, with the VersionTextUrl setting pointed at it.</summary>
Public Class VersionTests
    <Fact>
    Sub CheckVersion_ShowsOnlyANewerVersion()
        Dim Folder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "VersionServer"))
        ' Binding to port 0 lets the system pick a free loopback port, which is then released for
        ' the Python server to use.
        Dim Free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Free.Start()
        Dim Port As Integer = CType(Free.LocalEndpoint, IPEndPoint).Port
        Free.Stop()
        Dim Url As String = "http://127.0.0.1:" & Port & "/ao/txt.txt"
        ' Process.Start without the shell looks up python3 on PATH, and its http.server serves the
        ' folder on that port.
        Dim Server As Process = Process.Start(New ProcessStartInfo("python3", "-m http.server " & Port & " --bind 127.0.0.1 --directory """ & Folder & """") With {.UseShellExecute = False})
        Try
            ' Polls up to 50 times, 100 ms apart, until the server answers; a WebException means
            ' it is not listening yet.
            For i As Integer = 1 To 50
                Try
                    Using Client As New WebClient
                        Client.DownloadString(Url)
                    End Using
                    Exit For
                Catch ex As WebException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            TELRONIA.My.MySettings.Default("VersionTextUrl") = Url
            Dim Text As String = ""
            ' Version 25.2.1 is older than the served version, so CheckVersion returns True and
            ' fills Text.
            Assert.True(CheckVersion("25", "2", "1", Text))
            Assert.StartsWith("De finns versionen 25 3.0", Text)
            ' An equal version gives False.
            Assert.False(CheckVersion("25", "3", "0", Text))
        Finally
            ' Killing the server in Finally stops it even when an assertion fails.
            Server.Kill()
        End Try
    End Sub
End Class
