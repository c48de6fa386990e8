Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Serves a copy of the update server's stand-in (stubs/update-server, with its installer built)
''' through Python's http.server on a free port of this machine.
''' </summary>
Public Class UpdateServer
    Implements IDisposable

    Public Shared ReadOnly Stub As String = Path.GetFullPath(Folder & "../../../../stubs/update-server") & "/"
    Public ReadOnly Root As String = NewFolder()
    Public ReadOnly Address As String
    Private ReadOnly Server As Process

    ''' <param name="Version">The version update.ini announces.</param>
    Public Sub New(Version As String)
        Directory.CreateDirectory(Root & "update")
        File.Copy(Stub & "update/changelog.txt", Root & "update/changelog.txt")
        Run("mcs", "-out:" & Root & "update/vhsconvert-setup.exe " & Stub & "vhsconvert-setup.cs")
        Dim Free As New TcpListener(IPAddress.Loopback, 0)
        Free.Start()
        Dim Port = DirectCast(Free.LocalEndpoint, IPEndPoint).Port
        Free.Stop()
        Address = "http://127.0.0.1:" & Port & "/"
        Announce(Version)
        Server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & Port & " --bind 127.0.0.1 --directory " & Root) With {.UseShellExecute = False, .RedirectStandardError = True})
        WaitFor(Function() Listening(Port), 20)
    End Sub

    ''' <summary>
    ''' Rewrites the served update.ini from the stand-in's, with this server's address.
    ''' </summary>
    Public Sub Announce(Version As String)
        File.WriteAllText(Root & "update/update.ini", File.ReadAllText(Stub & "update/update.ini").Replace("Version=1.0.1-stable", "Version=" & Version).Replace("http://127.0.0.1:8000/", Address))
    End Sub

    Private Shared Function Listening(Port As Integer) As Boolean
        Try
            Using Client As New TcpClient("127.0.0.1", Port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
    End Sub

End Class
