Imports BELRINIA

' A payment method of a PROFIT 2K8 back end, saved through its form with the cash box its search lists, against the
' stand-in.
<Collection("Globales.Ws")>
Public Class FormasPagoProfitJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub EfectivoConLaCajaDelErpSeGuarda()
        ' The back end's settings name the PROFIT 2K8 ERP, as the stand-in's BELRINIA_ERP=PROFIT/2K8 does.
        Dim Ajustes = Globales.Ws.GetParametrizacionSelectAll()
        Ajustes.Tables("Principal").Rows(0)("TipoERP") = "PROFIT" : Ajustes.Tables("Principal").Rows(0)("SubTipoERP") = "2K8"
        Globales.Ws.CreateUpdateParametrizaciones("1", Ajustes)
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

End Class
