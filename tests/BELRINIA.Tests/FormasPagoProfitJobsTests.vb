Imports BELRINIA

' A payment method of a PROFIT 2K8 back end, saved through its form with the cash box its search lists, and a merchant
' account reopened through its search and saved again, keeping its bank, against the stand-in.
<Collection("Globales.Ws")>
Public Class FormasPagoProfitJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    ' The back end's settings name the PROFIT 2K8 ERP, as the stand-in's BELRINIA_ERP=PROFIT/2K8 does.
    Private Shared Sub UsarProfit2K8()
        Dim Ajustes = Globales.Ws.GetParametrizacionSelectAll()
        Ajustes.Tables("Principal").Rows(0)("TipoERP") = "PROFIT" : Ajustes.Tables("Principal").Rows(0)("SubTipoERP") = "2K8"
        Globales.Ws.CreateUpdateParametrizaciones("1", Ajustes)
    End Sub

    <Fact>
    Public Sub EfectivoConLaCajaDelErpSeGuarda()
        UsarProfit2K8()
        ' The cash-box search writes into the form's default instance, as the program opens it.
        Dim f = BELRINIA.My.MyProject.Forms.Frm_FormasPagoProfit2K8
        Dim Codigo As String
        Try
            f.Show()
            Codigo = f.Txt_codfpago.Text
            f.Txt_descripcion.Text = "EFECTIVO PROFIT" : f.Cbo_formapago.Text = "EFECTIVO" : f.Cbo_FormaPagoERP.Text = "Efectivo"
            f.Txt_CodCtaSAP.Text = "1101-01"
            f.btn_caja.PerformClick()
            Application.OpenForms.OfType(Of Frm_Busqueda)().Single().Btn_Aceptar.PerformClick()
            f.Btn_Guardar.PerformClick()
        Finally
            f.Close()
            For Each b In Application.OpenForms.OfType(Of Frm_Busqueda)().ToList() : b.Close() : Next
        End Try
        Assert.Equal("01", Globales.Ws.GetFormaPagoSelect(Codigo).Tables("HDR").Rows(0)("CodigoCajaERP"))
    End Sub

    <Fact>
    Public Sub CuentaReabiertaYGuardadaConservaSuBanco()
        UsarProfit2K8()
        Dim Antes = {Globales.ConfigPOS.TipoERP, Globales.ConfigPOS.SubTipoERP}
        Globales.ConfigPOS.TipoERP = "PROFIT" : Globales.ConfigPOS.SubTipoERP = "2K8"
        ' The searches write into the form's default instance, as the program opens it.
        Dim f = BELRINIA.My.MyProject.Forms.Frm_CtaMerchant
        Dim Codigo As String
        Try
            f.Show()
            Codigo = f.Txt_codigo.Text
            f.Txt_nombre.Text = "MERCHANT PROFIT VISA" : f.Txt_CodAfiliacion.Text = "55501" : f.Txt_CodCtaSAP.Text = "1102-02"
            f.Cbo_Banco.SelectedValue = "0134" : f.Cbo_Moneda.SelectedValue = "VES" : f.Cbo_FormaPagoERP.SelectedValue = "Tarjeta"
            f.Cbo_TipoFormaPagoMerchant.SelectedValue = "TNAC" : f.Cbo_TipoTarjeta.SelectedValue = "C"
            f.btn_cuentaBancaria.PerformClick()
            Application.OpenForms.OfType(Of Frm_Busqueda)().Single().Btn_Aceptar.PerformClick()
            Assert.Equal("CUENTA CORRIENTE", f.Lbl_CuentaBanco.Text)
            f.Txt_tarjeta.Text = "01" : f.txt_caja.Text = "01" : f.txt_banco.Text = "0134"
            f.Btn_Guardar.PerformClick()
            f.BuscarCuenta(Codigo)
            Assert.Equal("BANESCO", f.lbl_banco.Text)
            f.Btn_Guardar.PerformClick()
        Finally
            f.Close()
            For Each b In Application.OpenForms.OfType(Of Frm_Busqueda)().ToList() : b.Close() : Next
            Globales.ConfigPOS.TipoERP = Antes(0) : Globales.ConfigPOS.SubTipoERP = Antes(1)
        End Try
        Dim Fila = Globales.Ws.GetBuscarCtaMerchant(Codigo).Tables(0).Rows(0)
        Assert.Equal("0134", Fila("CodigoBancoFPagoProfit"))
        Assert.Equal("01", Fila("CodigoBancoProfit"))
    End Sub

End Class
