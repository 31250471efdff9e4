Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports BELRINIA

' The back-end stand-in (stubs/Server) on a free loopback port, with a fresh store made from its seed.
Public Class StandInFixture
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly Server As Global.Server.SoapServer
    Private ReadOnly Almacen As String = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N") & ".xml")

    Public Sub New()
        ' Principal's price-change notice plays a sound; with no sound device, Mono's player loops on it forever on a
        ' pool thread, and a few such loops starve the host's requests to the stand-in. ALSA's null device takes it.
        Dim Sonido = Path.Combine(Path.GetTempPath(), "alsa-null.conf")
        File.WriteAllText(Sonido, "pcm.!default { type null }")
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Sonido)
        ' Principal's dashboard sends eight async calls from the UI thread, then the login's audit call waits there.
        ' Mono's request code resumes some async steps on the UI thread, so a call waiting for one of the two
        ' connections a host gets by default can wait forever: each fixture's server gets as many as those calls.
        ServicePointManager.DefaultConnectionLimit = 10
        Dim Sonda As New TcpListener(IPAddress.Loopback, 0)
        Sonda.Start()
        Dim Puerto = CType(Sonda.LocalEndpoint, IPEndPoint).Port
        Sonda.Stop()
        Dim Dir = AppDomain.CurrentDomain.BaseDirectory
        Server = New Global.Server.SoapServer(GetType(Servicio.BACKOFFICEWS).Assembly.Location, Path.Combine(Dir, "seed.txt"), Path.Combine(Dir, "routes.txt"), Almacen, True)
        ' My.Application.Info is the entry assembly's: in the test host the settings row carries the host's
        ' version, as the seed's carries BELRINIA.exe's, so the login's version check passes here too.
        Dim Entrada = Reflection.Assembly.GetEntryAssembly()
        If Entrada IsNot Nothing Then Server.Engine.Store.Tables("Parametrizacion").Rows(0)("VersionBO") = Entrada.GetName().Version.ToString()
        Server.Start(Puerto)
        Url = "http://localhost:" & Puerto & "/KLKPOS/BACKOFFICEWS.asmx"
    End Sub

    ' Principal, once a test has opened it (it stays, hidden: its Disposed handler ends the process), refreshes its
    ' dashboard through Globales.Ws every 15 s, also in later classes that have no stand-in or log in first: the
    ' server that Globales.Ws names stays up after its class, until another one is named.
    Private Shared ReadOnly Abiertos As New List(Of StandInFixture)

    Public Sub Dispose() Implements IDisposable.Dispose
        Abiertos.Add(Me)
        For Each Fixture In Abiertos.Where(Function(f) f.Url <> Globales.Ws.Url).ToList()
            Fixture.Server.Stop()
            File.Delete(Fixture.Almacen)
            Abiertos.Remove(Fixture)
        Next
    End Sub
End Class
