Imports BELRINIA

' The stock, document and closing listings: each one's rows are the seed's documents (sales, transfers, the shift
' closing), narrowed by the filters the form sends.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ListadosStockFiltrosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub DocumentosDeStockDeHoySonLasVentasYElTrasladoRecibidoDeHoy()
        Using f As New Frm_ListadoAuditoriaPorDocumentoStock
            f.Show()
            f.Btn_Aceptar.PerformClick()
            ' The listing answers asynchronously. DoEvents pumps the UI thread so the answer can
            ' fill the grid, and the 20-second limit makes a missing answer fail the asserts below
            ' instead of hanging the run.
            Dim limite = Date.Now.AddSeconds(20)
            While f.Data_Auditoria.Rows.Count = 0 AndAlso Date.Now < limite
                Application.DoEvents()
            End While
            Dim Filas = f.Data_Auditoria.Rows.Cast(Of DataGridViewRow)
            ' The order is asserted, so a change in the listing's sort fails here. Document
            ' 00000102 appears twice, and the received transfer shows as "3".
            Assert.Equal({"00000102", "00000102", "00000103", "00000201", "3"}, Filas.Select(Function(r) CStr(r.Cells("docnum").Value)).ToArray())
            ' Today's units sold add to 10: A001's 7, A002's 1 and A003's 2. The received transfer
            ' adds nothing to Salida.
            Assert.Equal(10D, Filas.Sum(Function(r) CDec(r.Cells("Salida").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub MovimientosDeUnArticuloTotalizanSusUnidadesVendidas()
        Using f As New Frm_ListaMovimientoProductoInventario
            f.Show()
            ' Choosing the article option makes the query filter by Txt_CodArticulo rather than by
            ' a group. The dates keep the form's defaults.
            f.Rd_articulo.Checked = True
            f.Txt_CodArticulo.Text = "A001"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"00000102", "00000103"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NumDoc").Value)).ToArray())
            ' FormatNumber is used so the expected text follows the current culture's separators.
            ' The 7 is A001's 1 + 6 units from the two listed sales.
            Assert.Equal(FormatNumber(7, 2), f.txt_tventas.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MovimientosResumidosSumanElDiaDeCadaArticuloDelGrupo()
        Using f As New Frm_ListaMovimientoProductoInventarioResumido
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Rd_grupo.Checked = True
            ' Group "100" is the same group value the other listings filter on. A003 and A004 fall
            ' outside it, so they do not appear.
            f.Cbo_GrupoArt.SelectedValue = "100"
            f.Btn_Aceptar.PerformClick()
            ' One row per article, with that article's units for the day summed.
            Assert.Equal({"A001:7", "A002:1"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodArticulo").Value & ":" & CDec(r.Cells("Cantidad").Value)).ToArray())
            Assert.Equal(310.25D, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(r.Cells("TotalLinea").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub RecuentosDeUnOperadorCoincidenConLaExistencia()
        Using f As New Frm_ListadoRecuentoDeInventario
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Cbo_Vendedores.SelectedValue = "1"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"A001", "A004"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodArticulo").Value)).ToArray())
            ' Assert.All checks every row and reports each one whose counted quantity differs from
            ' its recorded stock.
            Assert.All(f.Data_Auditoria.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(CDec(r.Cells("Existencia").Value), CDec(r.Cells("Cantidad").Value)))
        End Using
    End Sub

    ' A range refused (start after end) after a query leaves no rows shown, as it empties their data, so Imprimir
    ' says there is nothing to print instead of opening an empty report.
    <Fact>
    Public Sub MovimientosResumidosRechazadosNoImprimenUnReporteVacio()
        Using f As New Frm_ListaMovimientoProductoInventarioResumido
            f.Show()
            f.Rd_articulo.Checked = True
            f.Txt_CodArticulo.Text = "A001"
            f.Btn_Aceptar.PerformClick()
            f.DateHasta.Value = Date.Today.AddDays(-1)
            ' The second, refused query replaces the rows from the first one, which leaves the
            ' grid empty.
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.Data_Auditoria.Rows.Count)
            ' Exactly one message is expected from the click, and no viewer opens.
            Assert.Single(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Imprimir.PerformClick()))
        End Using
    End Sub

    ' A range that is refused (start after end) keeps the rows shown, and Imprimir hands those rows to the report.
    <Fact>
    Public Sub RecuentoRechazadoImprimeLoQueLaGrillaMuestra()
        Using f As New Frm_ListadoRecuentoDeInventario
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Cbo_Vendedores.SelectedValue = "1"
            f.Btn_Aceptar.PerformClick()
            f.DateDesde.Value = Date.Today
            f.DateHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            f.Btn_Imprimir.PerformClick()
            ' Single() fails if no viewer or more than one is open. Closing it keeps later tests'
            ' lookup of the single viewer unambiguous.
            Application.OpenForms.OfType(Of ReportsLaunch)().Single().Close()
            Assert.Equal(2, f.Data_Auditoria.Rows.Count)
            ' The report's first table holds the same two articles as the grid, in the same order.
            Assert.Equal({"A001", "A004"}, Globales.Data_Reporte.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("CodArticulo"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub RecepcionesSeReducenAlTrasladoElegido()
        Using f As New frm_Listado_Recepciones_Mercancia
            f.Show()
            ' Dropping the date filter leaves the document number as the only narrowing.
            f.Rb_FechaTodas.Checked = True
            f.Txt_NDocumento.Text = "3"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"A003"}, f.grd_Datos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodArticulo").Value)).ToArray())
            ' The total is read as text: A003's 61 units received by transfer 3.
            Assert.Equal("61", f.Txt_TotalArticulos.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CierresDeTurnoAgrupadosSumanElCierreDeAyer()
        Using f As New Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(1, f.Grd_Cierres.Rows.Count)
            ' A single grouped row for yesterday's closing, holding its theoretical amount and its
            ' ArqueoOM count.
            Assert.Equal(109.5D, CDec(f.Grd_Cierres.Rows(0).Cells("Teorico").Value))
            Assert.Equal(3D, CDec(f.Grd_Cierres.Rows(0).Cells("ArqueoOM").Value))
        End Using
    End Sub

End Class
