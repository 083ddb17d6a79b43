Imports System.Net
Imports System.Net.Sockets
Imports DpdCloud
Imports Xunit

''' <summary>
''' Starts the DPD Cloud stand-in in the test process on a free loopback port and points the
''' program at it through DPD_CLOUD_URL.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly server As CloudServer

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        server = New CloudServer(New CloudService(AppContext.BaseDirectory), Url)
        Environment.SetEnvironmentVariable("DPD_CLOUD_URL", Url)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Dispose()
    End Sub
End Class

<CollectionDefinition("StandIn")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandIn)
End Class
