Imports BELRINIA

' Stock documents post their lines in the stand-in: the warehouse's stock, the bins and the stock ledger move
' as each document the forms save says. Figures are read before and after, so the order of the
' tests does not matter.
<Collection("Globales.Ws")>
Public Class StockDocumentosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    Friend Shared Function Existencia(Articulo As String, Almacen As String) As Decimal
        Return CDec(Globales.Ws.GetArticuloExistenciaPorAlmacen(Articulo, Almacen).Tables(0).Rows(0)("Existencia"))
    End Function

    ' The stock ledger's row of a document for an article (today's, in the warehouse).
    Friend Shared Function Movimiento(Articulo As String, Almacen As String, Num As String) As DataRow
        Return Globales.Ws.GetAuditoriaStockNew(Articulo, Date.Today, Date.Today, Almacen).Tables(0).AsEnumerable().Single(Function(r) CStr(r("DocNum")) = Num)
    End Function

    <Fact>
    Public Sub EntradaSubeExistenciaUbicacionYLibro()
        Dim Antes = Existencia("A001", "03")
        Dim Ubicacion = Function() CDec(Globales.Ws.GetExistenciaUbicacionArticuloByCodigo("03-A1", "A001", "03", "").Tables(0).Rows(0)("Exist_Disponible"))
        Dim EnUbicacion = Ubicacion()
        Dim Num = InventarioComprasJobsTests.GuardarEntrada("03", "FAC-3801", "10")
        Assert.Equal(Antes + 10, Existencia("A001", "03"))
        Assert.Equal(EnUbicacion + 10, Ubicacion())
        Assert.Equal(10D, CDec(Movimiento("A001", "03", Num)("Entrada")))
    End Sub

    <Fact>
    Public Sub AjusteDeSalidaBajaExistencia()
        Dim Antes = Existencia("A002", "01")
        Dim Num As String
        Using f As New Frm_AjusteInventario
            f.Show()
            f.Cbo_TipoDoc.SelectedValue = "SPI"
            f.Cbo_MotivosAj.SelectedValue = "02"
            InventarioComprasJobsTests.Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            InventarioComprasJobsTests.Llamar(f, "AsignarAlmacen")
            f.BuscarArticulo("A002", "01")
            f.Txt_Cantidad.Text = "4"
            f.AgregarArticulo()
            Num = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar", False))
        End Using
        Assert.Equal(Antes - 4, Existencia("A002", "01"))
        Assert.Equal(4D, CDec(Movimiento("A002", "01", Num)("Salida")))
    End Sub

    ' Gives a transfer form its origin 01 and its destination 02 (branch and warehouse) and a line of the article.
    Friend Shared Sub PrepararTraslado(f As Frm_TrasladoMercancia, Articulo As String, Cantidad As String)
        f.Show()
        f.AsignarAlmacenOrigen("01", "ALMACEN PRINCIPAL")
        f.AsignarSucursalDestino("02", "SUCURSAL ESTE")
        f.AsignarAlmacenDestino("02", "ALMACEN SUCURSAL ESTE")
        f.BuscarArticulo(Articulo, "01")
        f.Txt_Cantidad.Text = Cantidad
        f.AgregarArticulo()
    End Sub

    <Fact>
    Public Sub TrasladoBajaElAlmacenDeOrigen()
        Dim Antes = Existencia("A003", "01")
        Using f As New Frm_TrasladoMercancia
            PrepararTraslado(f, "A003", "5")
            InventarioComprasJobsTests.Llamar(f, "Guardar", False, False)
        End Using
        Assert.Equal(Antes - 5, Existencia("A003", "01"))
    End Sub

    ' A transfer received from branch 02 (transfer 7, 5 x A004) comes into its destination warehouse, 01.
    <Fact>
    Public Sub TrasladoRecibidoSubeElAlmacenDeDestino()
        Dim Antes = Existencia("A004", "01")
        Using f As New Frm_RecepcionTrasladosNORVALOR
            f.Show()
            f.BuscarTraslado("7")
            Assert.Equal("7", CStr(InventarioComprasJobsTests.Llamar(f, "Guardar")))
        End Using
        Assert.Equal(Antes + 5, Existencia("A004", "01"))
    End Sub

    ' A lot received on a supplier invoice (6 x A006, lot L-0601) adds to that lot's balance once, from the
    ' document's LOTES row (its line names the lot too).
    <Fact>
    Public Sub LoteRecibidoSubeSuSaldo()
        Dim Lote = Function() CDec(Globales.Ws.GetLoteByCodigo("L-0601", "A006", "01", "").Tables(0).Rows(0)("Exist_Disponible"))
        Dim Antes = Lote()
        InventarioComprasJobsTests.GuardarFacturaConLote("3806", "L-0601")
        Assert.Equal(Antes + 6, Lote())
    End Sub

    ' A service (S001, ArtInv False) on a supplier invoice leaves its stock and the ledger alone.
    <Fact>
    Public Sub ServicioNoMueveStock()
        Dim Num = InventarioComprasJobsTests.GuardarFactura("3804", "S001", "2")
        Assert.Equal("S001", Globales.Ws.GetFacturaProveedorById(Num).Tables("LINE").Rows(0)("CodArticulo"))
        Assert.Equal(0D, Existencia("S001", "01"))
        Assert.Empty(Globales.Ws.GetAuditoriaStockNew("S001", Date.Today, Date.Today, "01").Tables(0).Rows)
    End Sub
End Class
