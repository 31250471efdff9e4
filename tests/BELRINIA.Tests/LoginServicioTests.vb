Imports BELRINIA

' The login job's back-end answers through the program's own proxy (Servicio.BACKOFFICEWS), while
' Login_Login1 waits in src's Compile Remove list; drop this file once LoginTests.vb is in the build.
Public Class LoginServicioTests
    Implements IClassFixture(Of StandInFixture)

    Private ReadOnly Ws As New Servicio.BACKOFFICEWS()

    Public Sub New(standIn As StandInFixture)
        Ws.Url = standIn.Url
    End Sub

    <Fact>
    Public Sub LoginDevuelveElUsuarioYLaParametrizacionSuVersion()
        Dim Usuario = Ws.Login("6C5E3D3333393A397772").Tables(0)
        Assert.Equal("1", Usuario.Rows(0)("Id_Usuario"))
        Assert.Equal(0, Ws.Login("614F2320").Tables(0).Rows.Count)
        Assert.True(Ws.HasAccess("1", "BELRINIA_Panel_Ventas"))
        Assert.Equal("COMERCIAL BELRINIA C.A.", Ws.CargarEmpresa().Tables(0).Rows(0)("RazonSocial"))
        Assert.NotNull(Ws.GetParametrizacionSelectAll().Tables("Principal").Rows(0)("VersionBO"))
    End Sub

End Class
