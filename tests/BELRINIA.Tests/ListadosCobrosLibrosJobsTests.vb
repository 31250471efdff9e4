Imports BELRINIA

' The delivery commissions, discounted invoices and sales books answer with the seed's own POS sales, narrowed by
' what the forms send.
<Collection("Globales.Ws")>
Public Class ListadosCobrosLibrosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    Friend Shared Function Columna(Grilla As DataGridView, Nombre As String) As String()
        Return Grilla.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(Nombre).Value)).ToArray()
    End Function

    ' LUIS PEREZ delivered today's sale of CAJA 2: its customer, base and his commission; a month back nothing.
    <Fact>
    Public Sub ComisionDeUnRepartidorSonLasVentasQueEntrego()
        Using f As New Frm_ListaVentasComicionRepartidores
            f.Show()
            f.cmb_vendedor.SelectedValue = "2"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"4"}, Columna(f.Data_Auditoria, "NDoc"))
            Assert.Equal({"V-10000001"}, Columna(f.Data_Auditoria, "CodCliente"))
            Assert.Equal(50.34D, CDec(f.Data_Auditoria.Rows(0).Cells("BI").Value))
            Assert.Equal(1.01D, CDec(f.Data_Auditoria.Rows(0).Cells("Comision").Value))
            f.DateDesde.Value = Date.Today.AddMonths(-1)
            f.DateHasta.Value = Date.Today.AddMonths(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.Data_Auditoria.Rows.Count)
        End Using
    End Sub

    ' No seed sale carries a discount: no discounted lines on opening, no invoice today.
    <Fact>
    Public Sub FacturasConDescuentoSoloLasQueLoLlevan()
        Using f As New Frm_ListaFactDescuento
            f.Show()
            Assert.Equal(0, f.Grd_linea.Rows.Count)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.GrdDescuento.Rows.Count)
        End Using
    End Sub

    ' The discounted-invoice listing shows the discount percentage column it formats.
    <Fact>
    Public Sub FacturasConDescuentoMuestranElPorcentaje()
        Using f As New Frm_ListaFactDescuento
            f.Show()
            f.Btn_Aceptar.PerformClick()
            Assert.True(f.GrdDescuento.Columns("PorcentajeDescuento").Visible)
        End Using
    End Sub

    ' Under free-format billing (format "2") the sales book prints with the free-format report.
    <Fact>
    Public Sub LibroDeVentasEnFormaLibreSeImprimeConSuReporte()
        Dim Antes = Globales.ConfigPOS.FormatoFacturacion
        Globales.ConfigPOS.FormatoFacturacion = "2"
        Try
            Using f As New Frm_LibroVentas
                f.Show()
                f.DateDesde.Value = Date.Today.AddDays(-1)
                f.Btn_Aceptar.PerformClick()
                f.Btn_Imprimir.PerformClick()
                Application.OpenForms.OfType(Of ReportsLaunch)().Single().Close()
                Assert.Equal("Libro ventas FormaLibre", Globales.Reporte)
            End Using
        Finally
            Globales.ConfigPOS.FormatoFacturacion = Antes
        End Try
    End Sub

    ' Yesterday and today: the four sales with their register's fiscal printer.
    <Fact>
    Public Sub LibroDeVentasSonLasVentasDelRango()
        Using f As New Frm_LibroVentas
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"00000101", "00000102", "00000103", "00000201"}, Columna(f.Data_Auditoria, "NumDoc"))
            Assert.Equal({"ZPA0000001", "ZPA0000001", "ZPA0000001", "ZPA0000002"}, Columna(f.Data_Auditoria, "Impresora"))
        End Using
    End Sub

    ' Yesterday's sale with its tax rate, base and tax and the Z closing that took it.
    <Fact>
    Public Sub LibroDetalladoTraeTasaMontosYCorteZ()
        Using f As New Frm_LibroVentasDetallado
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.DateHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Dim Fila = CType(f.Data_Auditoria.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
            Assert.Equal({"00000101", "IVA", "0001"}, {Fila("NumDocFiscal"), Fila("CodigoImpuesto"), Fila("NCorteZ")})
            Assert.Equal({16D, 94.4D, 15.1D, 109.5D}, {Fila("PorcImpuesto"), Fila("BaseImponible"), Fila("MontoImpuesto"), Fila("Total")})
        End Using
    End Sub

    ' Unticking CAJA 2 for today in the calendar takes its sale out of the calendar book.
    <Fact>
    Public Sub LibroPorCalendarioSoloLasCajasMarcadas()
        Using f As New Frm_ParametrizacionLibroVenta
            f.Show()
            f.DateDesde.Value = Date.Today : f.DateHasta.Value = Date.Today
            f.Btn_Consultar.PerformClick()
            f.Grd_Parametros.Rows(0).Cells("02").Value = False
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_LibroVentasCalendario
            f.Show()
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"00000102", "00000103"}, Columna(f.Data_Auditoria, "NUMDOC"))
        End Using
    End Sub
End Class
