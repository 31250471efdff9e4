Imports System.Reflection
Imports BELRINIA

' The settings screen saves through the stand-in, and the login's own load reads the saved value.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ParametrizacionTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        GetType(Frm_Parametrizacion).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing).Url = standIn.Url
    End Sub

    <Fact>
    Public Sub TiempoDeBloqueoGuardadoLoLeeElSiguienteLogin()
        Using Frm As New Frm_Parametrizacion
            Frm.Show()
            Frm.Controls.Find("Cbo_TiempoBloqueo", True)(0).Text = "15"
            DirectCast(Frm.Controls("ToolStrip1"), ToolStrip).Items("Btn_Guardar").PerformClick()
        End Using
        Dim Config As New ConfiguracionPOS
        Config.CargarParametrizacion()
        Assert.Equal("15", Config.Interfaces.TimeLocked)
    End Sub

    ' A settings row the load can't read (GrupoArtFiltroAjuste null) stops the load and the reload part way: each
    ' says so in a message instead of leaving the old values in place unseen.
    <Fact>
    Public Sub ParametrizacionIlegibleSeAvisa()
        Dim Ds = Globales.Ws.GetParametrizacionSelectAll()
        Ds.Tables("Principal").Rows(0)("GrupoArtFiltroAjuste") = DBNull.Value
        Globales.Ws.CreateUpdateParametrizaciones("1", Ds)
        Try
            Dim Config As New ConfiguracionPOS
            Assert.Equal({Globales.msg_app_error}, AutorizacionCargasJobsTests.Mensajes(Sub() Config.CargarParametrizacion()).ToArray())
            Assert.Equal({Globales.msg_app_error}, AutorizacionCargasJobsTests.Mensajes(Sub() Config.RecargarParametrizacion()).ToArray())
        Finally
            Ds.Tables("Principal").Rows(0)("GrupoArtFiltroAjuste") = ""
            Globales.Ws.CreateUpdateParametrizaciones("1", Ds)
        End Try
    End Sub

End Class
