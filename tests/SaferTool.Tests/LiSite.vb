Imports System.Net

''' <summary>Points the program's web requests at the L&amp;I stand-in, or at the real site.</summary>
Friend Module LiSite
    Private _Site As HttpListener

    ''' <summary>Starts the stand-in on a free port the first time; every request goes to it.</summary>
    Sub UseLiSite()
        If _Site Is Nothing Then _Site = LiServer.Site.Start(FreePort())
        WebRequest.DefaultWebProxy = New WebProxy(_Site.Prefixes.Single().Replace("*", "127.0.0.1"))
    End Sub

    ''' <summary>No proxy: requests go to the program's own addresses, which cannot be reached here.</summary>
    Sub UseNoSite()
        WebRequest.DefaultWebProxy = Nothing
    End Sub

    Private Function FreePort() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function
End Module
