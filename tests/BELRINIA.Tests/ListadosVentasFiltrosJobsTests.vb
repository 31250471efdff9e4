Imports BELRINIA

' The sales listings answer with the seed's own POS sales, filtered by every argument the program sends.
<Collection("Globales.Ws")>
Public Class ListadosVentasFiltrosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    ' Movimientos por vendedor sends its range as FechaI/FechaF: today's range lists today's three sales, a
    ' range a month back none.
    <Fact>
    Public Sub VentasPorVendedorSeFiltranPorSuRangoDeFechas()
        Using f As New Frm_ListaVentasVendedores
            f.Show()
            f.DateDesde.Value = Date.Today
            f.DateHasta.Value = Date.Today
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"2", "3", "4"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NDoc").Value)).ToArray())
            Assert.Equal(368.65D, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(r.Cells("Total").Value)))
            f.DateDesde.Value = Date.Today.AddMonths(-1)
            f.DateHasta.Value = Date.Today.AddMonths(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.Data_Auditoria.Rows.Count)
        End Using
    End Sub

    ' V-10000001's two sales of today; a month back none, and then no lines either (the program asks for the
    ' lines of no invoice, sending Nothing).
    <Fact>
    Public Sub VentasDeUnClienteSeFiltranPorFechaYSinFacturaNoHayLineas()
        Using f As New Frm_ListaFacturasClientes
            f.Show()
            f.txt_cedula.Text = "V-10000001"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"00000102", "00000201"}, f.grdDatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NumTicketFiscal").Value)).ToArray())
            f.DateDesde.Value = Date.Today.AddMonths(-1)
            f.DateHasta.Value = Date.Today.AddMonths(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.grdDatos.Rows.Count)
            Assert.Equal(0, f.Grd_linea.Rows.Count)
        End Using
    End Sub

    ' CRÉDITO lists only the credit customer.
    <Fact>
    Public Sub ClientesDeCreditoSeFiltranPorTipo()
        Using f As New Frm_ListaCliente
            f.Show()
            f.cbo_tipo.SelectedIndex = 1
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"J-30000002"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
        End Using
    End Sub

    ' Invoice 00000104 (219,00, commission 6,57) was collected in two receipts, 100 + 119: the document and
    ' commission totals count the invoice once, the collected amount and earned commission add both receipts.
    <Fact>
    Public Sub ComisionPorCobroCuentaUnaVezLaFacturaCobradaEnDosRecibos()
        Using f As New Frm_ListadoVentasComisionPorCobro
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(2, f.Grd_VentasHDR.Rows.Count)
            Assert.Equal(219D.ToString("C2", Globales.VenezuelaFormat), f.txt_TotalDocumento.Text)
            Assert.Equal(6.57D.ToString("C2", Globales.VenezuelaFormat), f.txt_TotalComisiones.Text)
            Assert.Equal(219D.ToString("C2", Globales.VenezuelaFormat), f.txt_TotalMontoCobro.Text)
            Assert.Equal(6.57D.ToString("C2", Globales.VenezuelaFormat), f.txt_TotalComisionGenerada.Text)
        End Using
    End Sub
End Class
