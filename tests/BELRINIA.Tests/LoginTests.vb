Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports BELRINIA

' The back-end stand-in (stubs/Server) on a free loopback port, with a fresh store made from its seed.
Public Class StandInFixture
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly Url As String
    Private ReadOnly server As Global.Server.SoapServer
    Private ReadOnly storePath As String = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N") & ".xml")

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        server = New Global.Server.SoapServer(GetType(Servicio.BACKOFFICEWS).Assembly.Location, Path.Combine(dir, "seed.txt"), Path.Combine(dir, "routes.txt"), storePath, True)
        server.Start(Port)
        Url = "http://localhost:" & Port & "/KLKPOS/BACKOFFICEWS.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Stop()
        File.Delete(storePath)
    End Sub
End Class

' The login job: the back office's Login answer and its settings come from the stand-in.
Public Class LoginTests
    Implements IClassFixture(Of StandInFixture)

    Private ReadOnly Ws As New Servicio.BACKOFFICEWS()

    Public Sub New(standIn As StandInFixture)
        Ws.Url = standIn.Url
    End Sub

    <Fact>
    Public Sub LoginDevuelveElUsuarioYLaVersionDelPrograma()
        Dim Usuario = Ws.Login("6C5E3D3333393A397772").Tables(0)
        Assert.Equal("1", Usuario.Rows(0)("Id_Usuario"))
        Dim Param = Ws.GetParametrizacionSelectAll()
        Assert.Equal(GetType(Servicio.BACKOFFICEWS).Assembly.GetName().Version.ToString(), Param.Tables("Principal").Rows(0)("VersionBO"))
    End Sub

    <Fact>
    Public Sub ClaveErradaNoDevuelveUsuario()
        Assert.Equal(0, Ws.Login("59493E2F3D").Tables(0).Rows.Count)
    End Sub

End Class
