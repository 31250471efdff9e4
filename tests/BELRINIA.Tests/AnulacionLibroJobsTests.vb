Imports BELRINIA
Imports BELRINIA.Tests.InventarioComprasJobsTests

' A void moves stock the other way from its document, and the stock ledger logs it so (a receipt's void as
' an exit, a transfer's as an entry); a supplier invoice's void checks the stock of the articles kept in stock only.
<Collection("Globales.Ws")>
Public Class AnulacionLibroJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub AnulacionDeEntradaSeAsientaComoSalida()
        Dim Num = GuardarEntrada("03", "ANU-4301", "10")
        AnulacionDocumentosJobsTests.AnularEntrada(Num)
        Dim Mov = StockDocumentosJobsTests.Movimiento("A001", "03", CStr(Globales.Ws.GetEntradaById(Num).Tables("HDR").Rows(0)("NumDocTargetAnulacion")))
        Assert.Equal({0D, 10D, -10D}, {CDec(Mov("Entrada")), CDec(Mov("Salida")), CDec(Mov("Cantidad"))})
    End Sub

    <Fact>
    Public Sub AnulacionDeTrasladoSeAsientaComoEntrada()
        Dim Anulacion As String
        Using f As New Frm_TrasladoMercancia
            StockDocumentosJobsTests.PrepararTraslado(f, "A002", "3")
            Dim Num = CStr(Llamar(f, "Guardar", False, False))
            f.BuscarTraslado(Num)
            Llamar(f, "AnularTraslado")
            Anulacion = CStr(Globales.Ws.GetTrasladoMercanciaById(Num).Tables("HDR").Rows(0)("NumDocTargetAnulacion"))
        End Using
        Dim Mov = StockDocumentosJobsTests.Movimiento("A002", "01", Anulacion)
        Assert.Equal({3D, 0D, 3D}, {CDec(Mov("Entrada")), CDec(Mov("Salida")), CDec(Mov("Cantidad"))})
    End Sub

    ' An invoice of A001 x 10 and the service S001 x 1 (not kept in stock, never posted) voids, and A001's stock comes back.
    <Fact>
    Public Sub FacturaConServicioSeAnula()
        Dim Antes = StockDocumentosJobsTests.Existencia("A001", "01")
        Using f As New Frm_FacturaDeProveedor
            PrepararFactura(f, "4302")
            Llamar(f, "BuscarArtCodBarra", "A001")
            f.Txt_Cantidad.Text = "10"
            f.AgregarArticulo()
            Llamar(f, "BuscarArtCodBarra", "S001")
            f.Txt_Cantidad.Text = "1"
            f.AgregarArticulo()
            Fijar(f, "DatosFactProveedor", Globales.Ws.GetFacturaProveedorById(CStr(Llamar(f, "Guardar", False, False, False))))
            Llamar(f, "AsignarFacturaProveedor")
            Assert.Equal(Antes + 10, StockDocumentosJobsTests.Existencia("A001", "01"))
            Assert.Equal("0", CStr(Llamar(f, "ValidacionesAnularFacturaProveedor")))
            Llamar(f, "AnularFacturaProveedor")
        End Using
        Assert.Equal(Antes, StockDocumentosJobsTests.Existencia("A001", "01"))
    End Sub
End Class
