Imports BELRINIA

' The screens that show stock read what the stock documents move: the article master's warehouses,
' Inventario financiero, Top de ventas and Artículos sin movimiento. Figures are read before and after, so the order
' of the tests does not matter.
<Collection("Globales.Ws")>
Public Class StockLecturasJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' A001's warehouses in the master (Datos de Inventario): 01 and 03 as stored, and 01 up by a receipt into it.
    <Fact>
    Public Sub MaestroDeArticulosMuestraElStockDeCadaAlmacen()
        Dim Almacenes = Function()
                            Using f As New Frm_MaestroArticulos
                                f.Show()
                                f.BuscarArticulo("A001")
                                Return f.Grd_Almacenes.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodigoAlmacen").Value & ":" & CDec(r.Cells("Existencia").Value)).ToArray()
                            End Using
                        End Function
        Dim Antes = StockDocumentosJobsTests.Existencia("A001", "01")
        Assert.Equal({"01:" & Antes, "03:" & StockDocumentosJobsTests.Existencia("A001", "03")}, Almacenes())
        InventarioComprasJobsTests.GuardarEntrada("01", "FAC-4201", "10")
        Assert.Equal("01:" & (Antes + 10), Almacenes()(0))
    End Sub

    ' A001's line in bolivares: its stock in 01 after a receipt, at its cost (29.20).
    <Fact>
    Public Sub InventarioFinancieroValoraElStockGuardado()
        InventarioComprasJobsTests.GuardarEntrada("01", "FAC-4202", "10")
        Dim Stock = StockDocumentosJobsTests.Existencia("A001", "01")
        Using f As New frm_ReporteInventarioFinanciero
            f.Show()
            Dim Linea = f.grd_Datos.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("CodArticulo").Value) = "A001")
            Assert.Equal(Stock, CDec(Linea.Cells("Existencia").Value))
            Assert.Equal(Stock * 29.2D, CDec(Linea.Cells("Total").Value))
        End Using
    End Sub

    ' A group with no stock, after the full query, keeps the rows on screen, and Imprimir prints those rows.
    <Fact>
    Public Sub InventarioFinancieroSinResultadoImprimeLoQueMuestra()
        Using f As New frm_ReporteInventarioFinanciero
            f.Show()
            f.Btn_Consultar.PerformClick()
            Dim Filas = f.grd_Datos.Rows.Count
            f.str_CodGrupo = "300"
            Assert.Single(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Consultar.PerformClick()))
            f.Btn_Imprimir.PerformClick()
            Application.OpenForms.OfType(Of ReportsLaunch)().Single().Close()
            Assert.Equal(Filas, f.grd_Datos.Rows.Count)
            Assert.Equal(Filas, Globales.Data_Reporte.Tables(0).Rows.Count)
        End Using
    End Sub

    ' A001, sold today, after a receipt today: its stock in 01 and 0 days since its last entry.
    <Fact>
    Public Sub TopDeVentasDaElStockYLosDiasDesdeLaUltimaEntrada()
        InventarioComprasJobsTests.GuardarEntrada("01", "FAC-4203", "10")
        Dim Linea = Globales.Ws.GetListadoReporteTopVentas(Date.Today, Date.Today, "TODOS", "MAS", "", "", "Bs").Tables(0).AsEnumerable().Single(Function(r) CStr(r("CodArticulo")) = "A001")
        Assert.Equal(StockDocumentosJobsTests.Existencia("A001", "01"), CDec(Linea("Existencia")))
        Assert.Equal(0D, CDec(Linea("Diastranscurridos")))
    End Sub

    ' A004, not sold today, after a supplier invoice of it today: its stock in 01 and its last entry today.
    <Fact>
    Public Sub ArticulosSinMovimientoDanElStockYLaUltimaEntrada()
        InventarioComprasJobsTests.GuardarFactura("4204", "A004", "2")
        Dim Linea = Globales.Ws.GetArticulosSinMovimiento(Date.Today, Date.Today, "", "").Tables(0).AsEnumerable().Single(Function(r) CStr(r("CodArticulo")) = "A004")
        Assert.Equal(StockDocumentosJobsTests.Existencia("A004", "01"), CDec(Linea("Existencia")))
        Assert.Equal(Date.Today, CDate(Linea("FechaUltimoEntrada")))
    End Sub
End Class
