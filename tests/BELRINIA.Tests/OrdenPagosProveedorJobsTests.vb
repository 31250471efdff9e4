Imports System.Globalization
Imports BELRINIA

' A goods receipt made from a purchase order, and the supplier invoices a supplier payment offers, through their
' forms against the stand-in.
<Collection("Globales.Ws")>
Public Class OrdenPagosProveedorJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Order 1 (A001 into 01) and receipt 1 (into 03, with its bin): receipt 2, made from the order, saves without
    ' receipt 1's bin.
    <Fact>
    Public Sub EntradaDesdeOrdenNoTraeUbicacionesDeOtraEntrada()
        Dim Orden As String
        Using f As New Frm_OrdenCompra
            f.Show()
            InventarioComprasJobsTests.Asignar(f, "P001", "01")
            InventarioComprasJobsTests.Llamar(f, "BuscarArtCodBarra", "A001")
            f.Txt_Cantidad.Text = "4"
            InventarioComprasJobsTests.Llamar(f, "AgregarArticulo")
            Orden = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar"))
        End Using
        Assert.Equal(Orden, InventarioComprasJobsTests.GuardarEntrada("03", "FAC-381", "5"))
        Dim Num As String
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            InventarioComprasJobsTests.Fijar(f, "ds_Orden", Globales.Ws.GetEntradaFromOrdenById(Orden))
            InventarioComprasJobsTests.Llamar(f, "AsignarOrden")
            f.Txt_Referencia.Text = "FAC-382"
            Num = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar", False, True, False))
        End Using
        Dim Entrada = Globales.Ws.GetEntradaById(Num)
        Assert.Equal(4D, CDec(Entrada.Tables("LINE").Rows(0)("Cantidad")))
        Assert.Equal(0, Entrada.Tables("UBICACIONES").Rows.Count)
    End Sub

    ' A supplier invoice saved for P001 is offered beside the seed's FP-1001 and FP-1002; after a payment of part of
    ' it, it is offered with the rest.
    <Fact>
    Public Sub FacturaGuardadaSeOfreceYTrasUnAbonoConElResto()
        Dim Factura As DataRow
        Using f As New Frm_FacturaDeProveedor
            f.Show()
            InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
            InventarioComprasJobsTests.Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            InventarioComprasJobsTests.Llamar(f, "AsignarAlmacen")
            f.Txt_Referencia.Text = "5581"
            f.Txt_Referencia2.Text = "00-5581"
            InventarioComprasJobsTests.Llamar(f, "BuscarArtCodBarra", "A002")
            f.Txt_Cantidad.Text = "10"
            f.AgregarArticulo()
            Factura = Globales.Ws.GetFacturaProveedorById(CStr(InventarioComprasJobsTests.Llamar(f, "Guardar", False, False, False))).Tables("HDR").Rows(0)
        End Using
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Globales.SetCultureInfo()
            Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
            Dim Resto As Decimal = 0
            For Vez As Integer = 1 To 2
                Using f As New Frm_PagoProveedores
                    f.Show()
                    InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
                    Dim Docs = f.DatosDocumentos.Tables("DOC").Rows.Cast(Of DataRow)().ToList()
                    Assert.Equal({"FP-1001", "FP-1002", CStr(Factura("NumDoc"))}, Docs.Select(Function(d) CStr(d("NroDoc"))).ToArray())
                    Assert.Equal(31.78D, CDec(Docs(0)("MontoDeudaUSD")))
                    Dim Documento = Docs(2)
                    If Vez = 2 Then
                        Assert.Equal(Resto, Math.Round(CDec(Documento("MontoDeudaUSD")), 2))
                        Exit For
                    End If
                    Assert.Equal(CDec(Factura("MontoPorPagarUsd")), Math.Round(CDec(Documento("MontoDeudaUSD")), 2))
                    Documento("Checked") = True
                    Documento("MontoAbonado") = 100D
                    Documento("MontoAbonadoUSD") = 100D / CDec(Documento("TasaUsd"))
                    Resto = Math.Round(CDec(Documento("MontoDeudaUSD")) - CDec(Documento("MontoAbonadoUSD")), 2)
                    Dim Efectivo = Globales.Ws.GetFormaPagoByTipo("Efectivo").Tables(0).Rows(0)
                    Assert.True(f.AgregarPago("Efectivo", Efectivo, "Bs", 100D, CDec(Documento("MontoAbonadoUSD")), CDec(Documento("MontoAbonadoUSD"))))
                    Assert.Equal("0", CStr(InventarioComprasJobsTests.Llamar(f, "ValidacionesGuardar")))
                    InventarioComprasJobsTests.Llamar(f, "Guardar")
                End Using
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            CultureInfo.DefaultThreadCurrentCulture = Nothing
            CultureInfo.DefaultThreadCurrentUICulture = Nothing
        End Try
    End Sub

    ' A payment of part of FP-1002, annulled with a reason, shows Anulado with it, and FP-1002 is owed in full again.
    <Fact>
    Public Sub PagoAnuladoMuestraSuMotivoYSuDocumentoVuelveEntero()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Globales.SetCultureInfo()
            Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
            Using f As New Frm_PagoProveedores
                f.Show()
                Dim P001 = Globales.Ws.GetProveedorByCodigo("P001")
                InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", P001)
                Dim Documento = f.DatosDocumentos.Tables("DOC").Select("NroDoc = 'FP-1002'")(0)
                Documento("Checked") = True
                Documento("MontoAbonado") = 100D
                Documento("MontoAbonadoUSD") = 100D / CDec(Documento("TasaUsd"))
                f.AgregarPago("Efectivo", Globales.Ws.GetFormaPagoByTipo("Efectivo").Tables(0).Rows(0), "Bs", 100D, CDec(Documento("MontoAbonadoUSD")), CDec(Documento("MontoAbonadoUSD")))
                Dim NroPago = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar"))
                f.AsignarInfoPago(NroPago)
                f.Txt_MotivoAnulacion.Text = "PAGO DUPLICADO"
                InventarioComprasJobsTests.Llamar(f, "AnularPago")
                f.AsignarInfoPago(NroPago)
                Assert.Equal({"Anulado", "PAGO DUPLICADO"}, {f.Lbl_Estatus.Text, f.Txt_MotivoAnulacion.Text})
                InventarioComprasJobsTests.Llamar(f, "AsignarProveedor", P001)
                Assert.Equal(15.89D, CDec(f.DatosDocumentos.Tables("DOC").Select("NroDoc = 'FP-1002'")(0)("MontoDeudaUSD")))
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            CultureInfo.DefaultThreadCurrentCulture = Nothing
            CultureInfo.DefaultThreadCurrentUICulture = Nothing
        End Try
    End Sub

End Class
