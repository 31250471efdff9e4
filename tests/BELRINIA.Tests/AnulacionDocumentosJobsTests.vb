Imports System.Windows.Forms
Imports BELRINIA
Imports BELRINIA.Tests.InventarioComprasJobsTests

' A void is saved as a new document under the next number, and the document it voids stays, marked
' annulled; each run through the document's own form against the stand-in.
<Collection("Globales.Ws")>
Public Class AnulacionDocumentosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Voids receipt Num through its form, its stock, lot and bin checks passing first.
    Friend Shared Sub AnularEntrada(Num As String)
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            Fijar(f, "ds_Entrada", Globales.Ws.GetEntradaById(Num))
            Llamar(f, "AsignarEntrada")
            Assert.Equal("0", CStr(Llamar(f, "ValidacionesAnularEntrada")))
            Llamar(f, "AnularEntrada")
        End Using
    End Sub

    ' Voiding a receipt into 03 (its stock and bins checked first) saves the void under the next number with its lines
    ' negated, which takes the stock back; the receipt stays, annulled, closed and pointing at its void.
    <Fact>
    Public Sub AnularEntradaGuardaLaAnulacionConOtroNumeroYMarcaLaOriginal()
        Dim Antes = StockDocumentosJobsTests.Existencia("A001", "03")
        Dim Num = GuardarEntrada("03", "ANU-38", "10")
        AnularEntrada(Num)
        Dim Original = Globales.Ws.GetEntradaById(Num).Tables("HDR").Rows(0)
        Dim Anulacion = CStr(Original("NumDocTargetAnulacion"))
        Assert.Equal({"Y", "C"}, {CStr(Original("Anulado")), CStr(Original("DocStatus"))})
        Assert.NotEqual(Num, Anulacion)
        Dim Nueva = Globales.Ws.GetEntradaById(Anulacion)
        Assert.Equal({"C", Num}, {CStr(Nueva.Tables("HDR").Rows(0)("Anulado")), CStr(Nueva.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion"))})
        Assert.Equal(-10D, CDec(Nueva.Tables("LINE").Rows(0)("Cantidad")))
        Assert.Equal(10D, CDec(Globales.Ws.GetEntradaById(Num).Tables("LINE").Rows(0)("Cantidad")))
        Assert.Equal(Antes, StockDocumentosJobsTests.Existencia("A001", "03"))
    End Sub

    ' Voiding a vault outflow (sent without a number, pointing back through NReferencia) marks the outflow
    ' voided: loaded again, it is no longer offered for printing or voiding.
    <Fact>
    Public Sub AnularEgresoDeBovedaDejaDeOfrecerLaOriginal()
        Using f As New Frm_MovimientosBoveda
            BovedaWalletSaldosJobsTests.GuardarEgreso(f, "150")
            Dim Num = CStr(Globales.Ws.GetbuscarMovimientosBovedaHDR().Tables(0).Rows(0)("NroTransaccion"))
            f.BuscarMovimiento(Num, Date.Today)
            Assert.True(f.Btn_Anular.Enabled)
            ' The supervisor prompt the void opens is answered with the seed's password.
            Dim Reloj As New Timer With {.Interval = 50}
            AddHandler Reloj.Tick, Sub()
                                       Dim Prompt = Application.OpenForms.OfType(Of Frm_Autorizacion)().FirstOrDefault(Function(x) x.Visible)
                                       If Prompt Is Nothing Then Return
                                       Reloj.Stop()
                                       Prompt.Txt_con.Text = "Belrinia26"
                                       Prompt.Btn_Aceptar.PerformClick()
                                   End Sub
            Reloj.Start()
            f.Btn_Anular.PerformClick()
            Reloj.Stop()
            f.BuscarMovimiento(Num, Date.Today)
            Assert.False(f.Btn_Anular.Enabled OrElse f.Btn_Imprimir.Enabled)
        End Using
        Dim Egresos = Globales.Ws.GetbuscarMovimientosBovedaHDR().Tables(0)
        Assert.Equal(2, Egresos.Rows.Count)
    End Sub

    ' Voiding a transfer: its stock check is served from the origin warehouse the void puts the goods back into,
    ' so the form lets the void through and the origin's stock comes back.
    <Fact>
    Public Sub AnularTrasladoDevuelveElAlmacenDeOrigen()
        Dim Existencia = Function() StockDocumentosJobsTests.Existencia("A001", "01")
        Dim Antes = Existencia()
        Using f As New Frm_TrasladoMercancia
            StockDocumentosJobsTests.PrepararTraslado(f, "A001", "3")
            f.BuscarTraslado(CStr(Llamar(f, "Guardar", False, False)))
            Assert.Equal(Antes - 3, Existencia())
            Assert.Equal("0", CStr(Llamar(f, "ValidacionesAnularTraslado")))
            Llamar(f, "AnularTraslado")
        End Using
        Assert.Equal(Antes, Existencia())
    End Sub
End Class
