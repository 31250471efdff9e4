Imports BELRINIA

' Configuration jobs (company data, exchange rates, merchant accounts, payment and refund methods) done
' through their forms against the stand-in.
<Collection("Globales.Ws")>
Public Class ConfiguracionJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Each test starts from the same shared setup: the web service points at the fixture's URL,
    ''' user "1" is set and the configuration is reloaded, so the class shares global state with the
    ''' other "Globales.Ws" classes.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub TasaDeCambioGuardadaQuedaEnLosParametrosYEnSuHistorico()
        ' The form is closed before the checks, so every assertion reads back what the service
        ' stored, not what the form still shows.
        Using f As New Frm_TasadeCambio
            f.Show()
            f.Txt_TasaUSD.Text = "41"
            f.Btn_Guardar.PerformClick()
        End Using
        ' A rate of 41 is expected in three places: the parameters' Principal row, today's DOLARES
        ' entry in the rate history, and the first ART_PRECIOS price of A001 on list 1.
        Assert.Equal(41D, CDec(Globales.Ws.GetParametrizacionSelectAll().Tables("Principal").Rows(0)("TasaDolar")))
        Dim Historico = Globales.Ws.Get_Auditoria_TasaCambio(Date.Today, Date.Today, "DOLARES").Tables(0)
        Assert.Equal(41D, CDec(Historico.Rows(0)("Tasa")))
        Assert.Equal(41D, CDec(Globales.Ws.GetMaestroArticuloByCodigo("A001", "1").Tables("ART_PRECIOS").Rows(0)("Precio")))
    End Sub

    <Fact>
    Public Sub CuentaMerchantGuardadaSeRecarga()
        Using f As New Frm_CtaMerchant
            f.Show()
            f.Txt_nombre.Text = "MERCHANT PRUEBA" : f.Txt_CodAfiliacion.Text = "AF9"
            ' Each combo takes its first item, so the test depends only on the lists being
            ' non-empty, not on their contents.
            f.Cbo_Banco.SelectedIndex = 0 : f.Cbo_Moneda.SelectedIndex = 0 : f.Cbo_TipoFormaPagoMerchant.SelectedIndex = 0 : f.Cbo_TipoTarjeta.SelectedIndex = 0
            f.Txt_CodCtaSAP.Text = "1102-01"
            f.Txt_codigo.Text = "7"
            f.Btn_Guardar.PerformClick()
        End Using
        ' The account is found again by its code "7" through the service's merchant search.
        Assert.Equal("MERCHANT PRUEBA", Globales.Ws.GetBuscarCtaMerchant("7").Tables(0).Rows(0)("Nombre"))
    End Sub

    <Fact>
    Public Sub FormaDePagoGuardadaSeRecarga()
        Using f As New Frm_FormasPago
            f.Show()
            f.Txt_codfpago.Text = "8" : f.Txt_descripcion.Text = "PAGO MOVIL BS" : f.Cbo_formapago.Text = "PAGO MOVIL"
            f.Txt_CodCtaSAP.Text = "1102-02"
            f.Btn_Guardar.PerformClick()
        End Using
        ' A second, fresh form loads code "8" through BuscarFormaPago, so the description shown
        ' must come from the saved record.
        Using f As New Frm_FormasPago
            f.Show()
            f.BuscarFormaPago("8")
            Assert.Equal("PAGO MOVIL BS", f.Txt_descripcion.Text)
        End Using
    End Sub

    ' Bloqueado is the inverse of Activo: a blocked refund method is stored inactive and shows blocked again.
    <Fact>
    Public Sub FormaDeReintegroBloqueadaSeGuardaInactiva()
        Using f As New Frm_FormasReintegro
            f.Show()
            f.Txt_codfpago.Text = "9" : f.Txt_descripcion.Text = "REINTEGRO BLOQUEADO" : f.Cbo_formapago.Text = "EFECTIVO"
            f.Txt_CodCtaSAP.Text = "1101-01" : f.Chk_activo.Checked = True
            f.Btn_Guardar.PerformClick()
        End Using
        ' The stored HDR row is checked directly, before the form shows it again.
        Assert.False(CBool(Globales.Ws.GetFormaReintegroSelect("9").Tables("HDR").Rows(0)("Activo")))
        Using f As New Frm_FormasReintegro
            f.Show()
            f.BuscarFormaPago("9")
            Assert.True(f.Chk_activo.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub RetencionAgregadaSeGuardaConSuTipoDeContribuyente()
        Using f As New Frm_MaestroRetenciones
            f.Show()
            f.Cbo_TipoRetencion.SelectedValue = "ISLR" : f.Txt_Codigo.Text = "02" : f.Txt_Descripcion.Text = "RETENCION ISLR 2"
            f.Txt_PorcRetencion.Text = "2" : f.Cbo_TipoContribuyente.SelectedValue = "ORDINARIO"
            ' Agregar adds the retention line and Guardar then saves it.
            f.Btn_Agregar.PerformClick()
            f.Btn_Guardar.PerformClick()
        End Using
        ' The saved retention is found by code "02" among all retentions; indexing (0) throws if
        ' none matches, which fails the test.
        Dim Retencion = Globales.Ws.GetConfiguracionRetencionesAll().Tables(0).Select("CodRetencion = '02'")(0)
        Assert.Equal("ORDINARIO", Retencion("TipoContribuyente"))
        Assert.Equal(2D, CDec(Retencion("Porcentaje")))
    End Sub

End Class
