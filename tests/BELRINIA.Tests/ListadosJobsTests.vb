Imports BELRINIA

' The report listings: a query fills the grid with the stand-in's rows for its filters, and Imprimir hands
' them to the report viewer (ReportsLaunch).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ListadosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    ' Clicks Imprimir and closes the viewer it opens; True when the viewer was given the report.
    Private Shared Function Imprimir(Boton As ToolStripButton) As Boolean
        Boton.PerformClick()
        Dim Visor = Application.OpenForms.OfType(Of ReportsLaunch)().Single()
        Dim Cargado = Visor.CRTar.ReportSource IsNot Nothing
        Visor.Close()
        Return Cargado
    End Function

    <Fact>
    Public Sub VentasPorProductoDeUnArticuloSeImprimen()
        Using f As New Frm_ListaVentasProducto
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Rd_articulo.Checked = True
            f.Txt_CodArticulo.Text = "A001"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"A001", "A001"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodArticulo").Value)).ToArray())
            Assert.True(Imprimir(f.Btn_Imprimir))
            Assert.Equal("Listado Ventas Por Producto", Globales.Reporte)
            Assert.Equal(2, Globales.Data_Reporte.Tables(0).Rows.Count)
        End Using
    End Sub

    ' The report is labelled with the typed article, also when the open viewer is reopened, and a rejected search
    ' (start after end) still prints the rows on screen.
    <Fact>
    Public Sub VentasPorProductoSeImprimenConSuArticuloTrasUnaBusquedaRechazada()
        Using f As New Frm_ListaVentasProducto
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Rd_articulo.Checked = True
            f.Txt_CodArticulo.Text = "A001"
            f.Btn_Aceptar.PerformClick()
            f.DateDesde.Value = Date.Today
            f.DateHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            f.Btn_Imprimir.PerformClick()
            f.Btn_Imprimir.PerformClick()
            Dim Visor = Application.OpenForms.OfType(Of ReportsLaunch)().Single()
            Dim Articulo = Visor.Articulo
            Visor.Close()
            Assert.Equal("A001", Articulo)
            Assert.Equal(2, Globales.Data_Reporte.Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub VentasDeUnClienteMuestranSusLineas()
        Using f As New Frm_ListaFacturasClientes
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.txt_cedula.Text = "J-30000002"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(1, f.grdDatos.Rows.Count)
            Assert.Equal(6D, f.Grd_linea.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(r.Cells("Cantidad").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub IGTFDeTodasLasCajasSeImprime()
        Using f As New Frm_ListadoIGTF
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(2, f.Data_Auditoria.Rows.Count)
            Assert.True(Imprimir(f.Btn_Imprimir))
            Assert.Equal("IGTF", Globales.Reporte)
        End Using
    End Sub

    <Fact>
    Public Sub CotizacionesSeConsultanDosVecesConSusLineas()
        Using f As New Frm_ListadoCotizaciones
            f.Show()
            f.Cbo_Caja.SelectedIndex = 0
            f.Btn_Aceptar.PerformClick()
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(1, f.GridCotizaciones.Rows.Count)
            Assert.Equal("A001", f.GridDetallesCotizacion.Rows(0).Cells("CodArticulo").Value)
        End Using
    End Sub

    ' A rejected range (start after end) leaves the last query's lines on screen, and Imprimir prints them.
    <Fact>
    Public Sub VentasDetalladasSeImprimenTrasUnRangoRechazado()
        Using f As New Frm_ListaVentasDetalle
            f.Show()
            f.Btn_Aceptar.PerformClick()
            f.DateHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.True(Imprimir(f.Btn_Imprimir))
            Assert.Equal(f.Grd_Reporte.Rows.Count, Globales.Data_Reporte.Tables(0).Rows.Count)
        End Using
    End Sub

    ' A search refused for want of a client keeps the last client's advances on screen, and Imprimir prints them.
    <Fact>
    Public Sub EstadoDeCuentaDeAnticiposSeImprimeTrasUnaBusquedaRechazada()
        Using f As New Frm_ListadoEstadoCuentaAnticipoCliente
            f.Show()
            f.Cmb_Prefijo.Text = "J" : f.Txt_RifCliente.Text = "30000002"
            f.Btn_Aceptar.PerformClick()
            f.Txt_RifCliente.Text = ""
            f.Btn_Aceptar.PerformClick()
            Assert.True(Imprimir(f.Btn_Imprimir))
            Assert.Equal(2, f.Data_Auditoria.Rows.Count)
            Assert.Equal(2, Globales.Data_Reporte.Tables(0).Rows.Count)
        End Using
    End Sub

    ' The printout lists the till of the last query, not a till picked afterwards without querying.
    <Fact>
    Public Sub CotizacionesSeImprimenDeLaCajaConsultada()
        Using f As New Frm_ListadoCotizaciones
            f.Show()
            f.Cbo_Caja.SelectedIndex = 0
            f.Btn_Aceptar.PerformClick()
            f.Cbo_Caja.SelectedValue = "02"
            Assert.True(Imprimir(f.Btn_Imprimir))
            Assert.Equal(1, Globales.Data_Reporte.Tables("Cotizaciones").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MovimientosDeUnaCajaSeTotalizan()
        Using f As New Frm_ListaMovimientoCaja
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Cbo_Caja.SelectedValue = "01"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"CAJA 1", "CAJA 1", "CAJA 1"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NomCaja").Value)).ToArray())
            Assert.True(Imprimir(f.Btn_Imprimir))
            Assert.Equal(3, Globales.Data_Reporte.Tables(0).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub VentasPorFormaDePagoSumanSusMontosEnLaCulturaDelPrograma()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-VE")
        Try
            Using f As New Frm_ListadoVentasFormaPago
                f.Show()
                f.DateDesde.Value = Date.Today.AddDays(-1)
                f.Btn_Aceptar.PerformClick()
                Assert.Equal("478,15", f.txt_bi.Text)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
        End Try
    End Sub

End Class
