Imports BELRINIA
Imports BELRINIA.Tests.InventarioComprasJobsTests

' A document bringing in a lot or a bin line with no row yet makes its row in the stand-in (the lot with
' its article, warehouse and expiry, the bin with its article, warehouse and name), which the lot and bin searches
' of later documents and the document's void then find. Figures are read before and after.
<Collection("Globales.Ws")>
Public Class LotesUbicacionesNuevasJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' A002's stock in bin 03-A1 (the seed has none there: 0 while no row is stored).
    Private Shared Function EnUbicacion() As Decimal
        Return Globales.Ws.GetExistenciaUbicacionArticuloByCodigo("03-A1", "A002", "03", "").Tables(0).AsEnumerable().Sum(Function(r) CDec(r("Exist_Disponible")))
    End Function

    ' 6 x A006 in the new lot L-100 into 01: the lot search of 01 offers it with 6 and its expiry.
    <Fact>
    Public Sub LoteNuevoSeOfreceConSuCantidadYVencimiento()
        GuardarFacturaConLote("4206", "L-100")
        Dim Lote = Globales.Ws.GetLotesByCodArticulo("A006", "01", "").Tables(0).AsEnumerable().Single(Function(r) CStr(r("Lote")) = "L-100")
        Assert.Equal(6D, CDec(Lote("Exist_Disponible")))
        Assert.IsType(Of Date)(Lote("FechaExpiracion"))
    End Sub

    ' A002 received into 03 goes to its default bin 03-A1, which held no A002: the bin search of 03 offers it by name.
    <Fact>
    Public Sub UbicacionNuevaSeOfreceConSuNombre()
        Dim Antes = EnUbicacion()
        GuardarEntrada("03", "UB-4206", "7", "A002")
        Dim Ubicacion = Globales.Ws.GetUbicacionesArticuloByAlmacen("A002", "03", "").Tables(0).AsEnumerable().Single(Function(r) CStr(r("CodUbicacion")) = "03-A1")
        Assert.Equal("RACK 1 NIVEL 1", CStr(Ubicacion("NomUbicacion")))
        Assert.Equal(Antes + 7, CDec(Ubicacion("Exist_Disponible")))
    End Sub

    ' The void of a receipt of A002 into 03 finds the bin's new row and takes the 5 back out of it.
    <Fact>
    Public Sub AnulacionEncuentraLaUbicacionNueva()
        Dim Antes = EnUbicacion()
        Dim Num = GuardarEntrada("03", "UB-4207", "5", "A002")
        Assert.Equal(Antes + 5, EnUbicacion())
        AnulacionDocumentosJobsTests.AnularEntrada(Num)
        Assert.Equal(Antes, EnUbicacion())
    End Sub
End Class
