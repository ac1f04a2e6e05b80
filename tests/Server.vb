''' <summary>
''' Runs the update server stand-in (stubs/UpdateServer) over a folder of its own, and points the
''' program at it through http_proxy, as the README's start command does.
''' </summary>
Module Server
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "bac-updates")
    Private listener As TcpListener
    Private port As Integer

    Public Sub Start(version As String)
        Directory.CreateDirectory(Path.Combine(Root, "Downloads", "BootAnimationCreator"))
        File.WriteAllText(Path.Combine(Root, "Downloads", "BootAnimationCreator", "version.txt"), version)
        File.WriteAllText(Path.Combine(Root, "Downloads", "install_bootanimationpreviewer.msi"), "")
        If listener IsNot Nothing Then Return
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        Dim l = listener
        Call New Thread(Sub()
                            Try
                                UpdateServer.Serve(Root, l)
                            Catch ex As Exception
                            End Try
                        End Sub) With {.IsBackground = True}.Start()
    End Sub

    ''' <summary>The program's own version, as it reads it.</summary>
    Public Function CurrentVersion() As String
        Return Boot_Animation_Creator.My.Application.Info.Version.ToString
    End Function

    Public Sub [Stop]()
        listener.Stop()
        listener = Nothing
    End Sub
End Module
