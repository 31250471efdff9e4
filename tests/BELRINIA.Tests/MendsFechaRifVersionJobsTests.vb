Imports BELRINIA

' Held sales listed on today's dates whatever time each picker holds, a new address after the fiscal one taking its
' RIF prefix, and the main window's title after saving the company showing the version.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class MendsFechaRifVersionJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub VentasEnEsperaDeHoySeListanConDesdeAUnaHoraPosterior()
        Using f As New Frm_EliminaVentaEnEspera
            f.Show()
            f.DateHasta.Value = Date.Today
            Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Aceptar.PerformClick()))
            Assert.Equal({"E0001", "E0002"}, f.Grd_Facturas.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NumFactura").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub NuevaDireccionTrasLaFiscalPermiteElegirSuPrefijo()
        Frm_ClienteDirecciones.DatosDireccionesCliente = Globales.Ws.GetDireccionesClienteByCodCliente("V-10000001")
        Frm_ClienteDirecciones.DatosDireccionesCliente.Tables(0).Rows.Add("V-10000001", "FISCAL", "V-10000001", "CLIENTE CONTADO", "CARACAS")
        Using f As New Frm_ClienteDirecciones
            f.Show()
            Assert.False(f.Cbo_Prefijo.Enabled)
            f.Btn_Resetear.PerformClick()
            Assert.True(f.Cbo_Prefijo.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TituloTrasGuardarLaEmpresaMuestraLaVersion()
        Using f As New Frm_Empresa
            f.Show()
            f.Btn_Modificar.PerformClick()
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Matches(" - Versión \d+(\.\d+)+$", Global.BELRINIA.My.MyProject.Forms.Principal.Text)
    End Sub

End Class
