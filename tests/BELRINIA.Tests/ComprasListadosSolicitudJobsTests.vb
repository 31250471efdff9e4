Imports System.Windows.Forms
Imports BELRINIA
Imports BELRINIA.Tests.InventarioComprasJobsTests

' The transfer a request becomes shows the origin's stock as the documents left it, and the purchase
' listings list the supplier invoices saved in Factura de proveedor beside the seed's (FP-1001, FP-2001), until
' their void. Figures are read before and after, so the order of the tests does not matter.
<Collection("Globales.Ws")>
Public Class ComprasListadosSolicitudJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Compras por artículo, every group and category, today: each line as type:document:article:supplier:quantity.
    Private Shared Function ComprasPorArticulo() As String()
        Using f As New Frm_ListaComprasPorArticulo
            f.Show()
            f.Rd_grupo.Checked = True
            f.Btn_Aceptar.PerformClick()
            Return f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(":", r.Cells("TipoDoc").Value, r.Cells("NumDoc").Value, r.Cells("CodArticulo").Value, r.Cells("Id_Proveedor").Value, CDec(r.Cells("Cantidad").Value))).ToArray()
        End Using
    End Function

    ' Compras por proveedor, today: each invoice as reference:supplier:total (to the cent, as the grid shows it).
    Private Shared Function ComprasPorProveedor() As String()
        Using f As New frm_Listado_Compras_Proveedores
            f.Show()
            f.Btn_Aceptar.PerformClick()
            Return f.grd_Datos.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(":", r.Cells("Referencia").Value, r.Cells("Id_Proveedor").Value, Math.Round(CDec(r.Cells("total").Value), 2))).ToArray()
        End Using
    End Function

    ' Voids a saved supplier invoice through its form, as its Anular does.
    Friend Shared Sub AnularFactura(Num As String)
        Using f As New Frm_FacturaDeProveedor
            f.Show()
            Fijar(f, "DatosFactProveedor", Globales.Ws.GetFacturaProveedorById(Num))
            Llamar(f, "AsignarFacturaProveedor")
            Assert.Equal("0", CStr(Llamar(f, "ValidacionesAnularFacturaProveedor")))
            Llamar(f, "AnularFacturaProveedor")
        End Using
    End Sub

    ' A receipt of 10 x A001 into 01 raises the Stock Actual of the request's line (A001 from 01), in the received
    ' request and in the transfer made from it.
    <Fact>
    Public Sub TrasladoDesdeSolicitudDaLaExistenciaDelOrigen()
        Dim Antes = StockDocumentosJobsTests.Existencia("A001", "01")
        GuardarEntrada("01", "SOL-42", "10")
        Using f As New Frm_SolicitudTrasladoMercanciaRecibidas
            f.Show()
            f.BuscarSolicitudTraslado("S-0005")
            Assert.Equal(Antes + 10, CDec(f.Grd_Articulos.Rows(0).Cells("Existencia").Value))
        End Using
        Using f As New Frm_TrasladoMercancia
            f.Show()
            f.BuscarTrasladoFromSolicitud("S-0005")
            Assert.Equal(Antes + 10, CDec(f.Grd_Articulos.Rows(0).Cells("Existencia").Value))
        End Using
    End Sub

    ' An invoice of 7 x A002 from P001 is listed as a purchase (FA, which the form totals) by its reference, article,
    ' supplier and quantity beside FP-1001.
    <Fact>
    Public Sub FacturaGuardadaSeListaEnComprasPorArticulo()
        GuardarFactura("4201", "A002", "7")
        Dim Lineas = ComprasPorArticulo()
        Assert.Contains("FA:FP-1001:S001:P001:3", Lineas)
        Assert.Contains("FA:4201:A002:P001:7", Lineas)
    End Sub

    ' The same invoice (7 x 43.80 plus 16% IVA: 355.656) is listed by its reference and total beside FP-1001.
    <Fact>
    Public Sub FacturaGuardadaSeListaEnComprasPorProveedor()
        GuardarFactura("4202", "A002", "7")
        Dim Facturas = ComprasPorProveedor()
        Assert.Contains("FP-1001:P001:1095.00", Facturas)
        Assert.Contains("4202:P001:355.66", Facturas)
    End Sub

    ' Once voided, an invoice of 2 x A003 leaves Compras por artículo; Compras por proveedor (TODOS) lists it
    ' once (not its void).
    <Fact>
    Public Sub FacturaAnuladaSaleDeAmbosListados()
        Dim Num = GuardarFactura("4203", "A003", "2")
        Assert.Contains("FA:4203:A003:P001:2", ComprasPorArticulo())
        Assert.Contains(ComprasPorProveedor(), Function(l) l.StartsWith("4203:"))
        AnularFactura(Num)
        Assert.DoesNotContain(ComprasPorArticulo(), Function(l) l.Contains(":A003:"))
        Assert.Single(ComprasPorProveedor(), Function(l) l.StartsWith("4203:"))
    End Sub
End Class
