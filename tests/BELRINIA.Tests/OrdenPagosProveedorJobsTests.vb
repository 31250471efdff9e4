Imports System.Windows.Forms
Imports BELRINIA

' The supplier invoices a supplier payment offers, and a payment annulled, through their forms against the stand-in.
<Collection("Globales.Ws")>
Public Class OrdenPagosProveedorJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        ' Besides the proxy URL and user, the settings are loaded before every test, since each
        ' test opens the payment form.
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' A supplier invoice saved for P001 is offered beside the seed's FP-1001 and FP-1002; after a payment of part of
    ' it, it is offered with the rest.
    <Fact>
    Public Sub FacturaGuardadaSeOfreceYTrasUnAbonoConElResto()
        ' GuardarFactura returns the new invoice's id, and its HDR row supplies the NumDoc and
        ' MontoPorPagarUsd checked below.
        Dim Factura = Globales.Ws.GetFacturaProveedorById(InventarioComprasJobsTests.GuardarFactura("5581", "A002", "10")).Tables("HDR").Rows(0)
        InventarioComprasJobsTests.EnCulturaDelLogin(
            Sub()
                Dim Resto As Decimal = 0
                ' There are two passes, each with a new form: the first pays 100 toward the new
                ' invoice and saves; the second reopens it and expects Resto, which the loop
                ' carries between passes.
                For Vez As Integer = 1 To 2
                    Using f As New Frm_PagoProveedores
                        f.Show()
                        InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
                        Dim Docs = f.DatosDocumentos.Tables("DOC").Rows.Cast(Of DataRow)().ToList()
                        ' The seed's two invoices are listed before the new one, so Docs(2) is the
                        ' invoice saved above.
                        Assert.Equal({"FP-1001", "FP-1002", CStr(Factura("NumDoc"))}, Docs.Select(Function(d) CStr(d("NroDoc"))).ToArray())
                        ' FP-1001 must owe 31.78 USD in both passes, untouched by the payment made
                        ' on the other invoice.
                        Assert.Equal(31.78D, CDec(Docs(0)("MontoDeudaUSD")))
                        Dim Documento = Docs(2)
                        If Vez = 2 Then
                            Assert.Equal(Resto, Math.Round(CDec(Documento("MontoDeudaUSD")), 2))
                            Exit For
                        End If
                        Assert.Equal(CDec(Factura("MontoPorPagarUsd")), Math.Round(CDec(Documento("MontoDeudaUSD")), 2))
                        InventarioComprasJobsTests.Abonar(f, Documento, 100D)
                        ' The rest is the invoice's debt minus what Abonar placed on it, rounded
                        ' to cents, matching how the second pass rounds the debt it reads.
                        Resto = Math.Round(CDec(Documento("MontoDeudaUSD")) - CDec(Documento("MontoAbonadoUSD")), 2)
                        ' The validation must return "0" before Guardar is called.
                        Assert.Equal("0", CStr(InventarioComprasJobsTests.Llamar(f, "ValidacionesGuardar")))
                        InventarioComprasJobsTests.Llamar(f, "Guardar")
                    End Using
                Next
            End Sub)
    End Sub

    ' A payment of 100 by credit card (method 31) is added to the payment as a credit card line, operation C.
    <Fact>
    Public Sub PagoConTarjetaDeCreditoSeAgregaComoCredito()
        Dim Metodos = Globales.Ws.GetFormaPagoSelect("")
        ' Method 31 is appended to the stored payment methods and saved, and the store must answer
        ' "0" before the form is opened.
        Metodos.Tables("HDR").Rows.Add("31", "TARJETA CREDITO PROVEEDORES", "Tarjeta crédito", "BANESCO CTA CTE", 0D, 0D, True, "1102-02")
        Assert.Equal("0", Globales.Ws.CreateUpdateCondicionPago(Metodos))
        ' The card dialog reads and writes the payment form's default instance, as the program opens them.
        Dim f = BELRINIA.My.MyProject.Forms.Frm_PagoProveedores
        InventarioComprasJobsTests.EnCulturaDelLogin(
            Sub()
                Dim Rellena As New Timer With {.Interval = 200}
                Dim Vueltas As Integer = 0
                AddHandler Rellena.Tick, Sub()
                                             Dim Tarjeta = Application.OpenForms.OfType(Of Frm_PagoTarjeta)().FirstOrDefault()
                                             If Tarjeta Is Nothing OrElse Not Tarjeta.Visible Then Return
                                             ' A dialog that offers no method is closed after two seconds.
                                             Vueltas += 1
                                             If Tarjeta.Cbo_FormaPago.Items.Count = 0 Then
                                                 If Vueltas >= 10 Then Rellena.Stop() : Tarjeta.Close()
                                                 Return
                                             End If
                                             Rellena.Stop()
                                             Tarjeta.Cbo_FormaPago.SelectedIndex = 0
                                             Tarjeta.Txt_monto.Text = "100" : Tarjeta.Txt_referencia.Text = "123456"
                                             Tarjeta.Btn_Aceptar.PerformClick()
                                         End Sub
                Try
                    f.Show()
                    InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
                    f.Cmb_FormaPago.SelectedValue = "Tarjeta crédito"
                    ' The timer is started before Btn_Agregar because the card dialog holds
                    ' PerformClick until it closes, so only the timer can fill it in.
                    Rellena.Start()
                    f.Btn_Agregar.PerformClick()
                    Dim Lineas = f.DatosPagoProveedor.Tables("LINE").Rows.Cast(Of DataRow)()
                    ' Each LINE row is flattened to payment type, method code, card type and
                    ' amount, and exactly one line is expected: 100 on method 31, card type C.
                    Assert.Equal({"Tarjeta crédito:31:C:100"}, Lineas.Select(Function(r) r("TipoPago") & ":" & r("CodFPago") & ":" & r("TipoTarjeta") & ":" & CDec(r("Monto"))).ToArray())
                Finally
                    Rellena.Stop()
                    ' The default instance outlives the test, so it is closed in the Finally even
                    ' when an assertion fails.
                    f.Close()
                End Try
            End Sub)
    End Sub

    ' A payment of part of FP-1002, annulled with a reason, shows Anulado with it, and FP-1002 is owed in full again.
    <Fact>
    Public Sub PagoAnuladoMuestraSuMotivoYSuDocumentoVuelveEntero()
        InventarioComprasJobsTests.EnCulturaDelLogin(
            Sub()
                Using f As New Frm_PagoProveedores
                    f.Show()
                    Dim P001 = Globales.Ws.GetProveedorByCodigo("P001")
                    InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", P001)
                    InventarioComprasJobsTests.Abonar(f, f.DatosDocumentos.Tables("DOC").Select("NroDoc = 'FP-1002'")(0), 100D)
                    ' Guardar returns the payment number, which is used to reload the payment
                    ' before and after the void.
                    Dim NroPago = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar"))
                    f.AsignarInfoPago(NroPago)
                    f.Txt_MotivoAnulacion.Text = "PAGO DUPLICADO"
                    InventarioComprasJobsTests.Llamar(f, "AnularPago")
                    ' Reloading after AnularPago shows the stored status and reason rather than
                    ' what was typed into the form.
                    f.AsignarInfoPago(NroPago)
                    Assert.Equal({"Anulado", "PAGO DUPLICADO"}, {f.Lbl_Estatus.Text, f.Txt_MotivoAnulacion.Text})
                    InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", P001)
                    ' After the void, FP-1002 must again owe its full 15.89 USD, with the 100
                    ' payment no longer counted.
                    Assert.Equal(15.89D, CDec(f.DatosDocumentos.Tables("DOC").Select("NroDoc = 'FP-1002'")(0)("MontoDeudaUSD")))
                End Using
            End Sub)
    End Sub

End Class
