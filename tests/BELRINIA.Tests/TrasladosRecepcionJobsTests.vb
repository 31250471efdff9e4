Imports BELRINIA

' Recepción de Mercancía offers a transfer saved here to this branch beside the seed's transfer 7; receiving it
' brings its goods into the destination warehouse (A003, which 03 held none of, too) and takes it off the list.
<Collection("Globales.Ws")>
Public Class TrasladosRecepcionJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' The transfers the reception's search offers this branch.
    Private Shared Function PorRecibir() As String()
        Using Busqueda As New Frm_Busqueda
            Busqueda.Caso = "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
            Busqueda.Show()
            Return Busqueda.DatosBusqueda.Tables(0).AsEnumerable().Select(Function(r) CStr(r("NumDoc"))).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TrasladoAEstaSucursalSeOfreceYSeRecibe()
        Dim Num As String
        Using f As New Frm_TrasladoMercancia
            f.Show()
            f.AsignarAlmacenOrigen("01", "ALMACEN PRINCIPAL")
            f.AsignarSucursalDestino("01", "SUCURSAL CENTRO")
            f.AsignarAlmacenDestino("03", "ALMACEN DE UBICACIONES")
            f.BuscarArticulo("A001", "01")
            f.Txt_Cantidad.Text = "4"
            f.AgregarArticulo()
            f.BuscarArticulo("A003", "01")
            f.Txt_Cantidad.Text = "2"
            f.AgregarArticulo()
            Num = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar", False, False))
        End Using
        Assert.Equal({"7", Num}, PorRecibir())
        Dim Antes = StockDocumentosJobsTests.Existencia("A001", "03")
        Using f As New Frm_RecepcionTrasladosNORVALOR
            f.Show()
            f.BuscarTraslado(Num)
            Assert.Equal("A001", f.Grd_Articulos.Rows(0).Cells("CodArticulo").Value)
            Assert.Equal(Num, CStr(InventarioComprasJobsTests.Llamar(f, "Guardar")))
        End Using
        Assert.Equal(Antes + 4, StockDocumentosJobsTests.Existencia("A001", "03"))
        Assert.Equal(2D, StockDocumentosJobsTests.Existencia("A003", "03"))
        Assert.Equal({"7"}, PorRecibir())
    End Sub
End Class
