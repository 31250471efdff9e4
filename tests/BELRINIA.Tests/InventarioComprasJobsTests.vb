Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BELRINIA

' The inventory and purchasing jobs: each document form saves its document to the stand-in, and the
' label job writes its ZPL to the raw printer's spool. The forms' own steps are called as the user's
' clicks call them (many are private); the message box a save shows is closed by a timer.
<Collection("Globales.Ws")>
Public Class InventarioComprasJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    Friend Shared Sub Fijar(Obj As Object, Nombre As String, Valor As Object)
        Obj.GetType().GetField(Nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(Obj, Valor)
    End Sub

    ' Gives a purchasing document form its supplier and warehouse, as its pickers do.
    Friend Shared Sub Asignar(f As Form, Proveedor As String, Almacen As String)
        Fijar(f, "ds_Proveedor", Globales.Ws.GetProveedorByCodigo(Proveedor))
        Llamar(f, "AsignarProveedor")
        Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo(Almacen))
        Llamar(f, "AsignarAlmacen")
    End Sub

    ' Saves a goods receipt of the article (A001 unless given) from supplier P001 into the warehouse through its form
    ' and gives its number.
    Friend Shared Function GuardarEntrada(Almacen As String, Referencia As String, Cantidad As String, Optional Articulo As String = "A001") As String
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            Asignar(f, "P001", Almacen)
            f.Txt_Referencia.Text = Referencia
            Llamar(f, "BuscarArtCodBarra", Articulo)
            f.Txt_Cantidad.Text = Cantidad
            f.AgregarArticulo()
            Return CStr(Llamar(f, "Guardar", False, False, False))
        End Using
    End Function

    ' Shows a supplier invoice form with supplier P001, warehouse 01 and the references.
    Friend Shared Sub PrepararFactura(f As Frm_FacturaDeProveedor, Referencia As String)
        f.Show()
        Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
        Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
        Llamar(f, "AsignarAlmacen")
        f.Txt_Referencia.Text = Referencia
        f.Txt_Referencia2.Text = "00-" & Referencia
    End Sub

    ' Saves a supplier invoice from P001 into warehouse 01 of one article through its form and gives its number.
    Friend Shared Function GuardarFactura(Referencia As String, Articulo As String, Cantidad As String) As String
        Using f As New Frm_FacturaDeProveedor
            PrepararFactura(f, Referencia)
            Llamar(f, "BuscarArtCodBarra", Articulo)
            f.Txt_Cantidad.Text = Cantidad
            f.AgregarArticulo()
            Assert.Equal("0", CStr(Llamar(f, "ValidacionesGuardar", False)))
            Return CStr(Llamar(f, "Guardar", False, False, False))
        End Using
    End Function

    ' Saves a supplier invoice from P001 into 01 of 6 x A006, a perishable article, in the lot given: it takes its
    ' lots in the lot dialog and its cost in the cost prompt (both of the invoice the dialog writes to, the form's
    ' default instance). Gives its number.
    Friend Shared Function GuardarFacturaConLote(Referencia As String, Lote As String) As String
        Dim f As Frm_FacturaDeProveedor = BELRINIA.My.MyProject.Forms.Frm_FacturaDeProveedor
        Try
            PrepararFactura(f, Referencia)
            Dim Lleno As Boolean = False
            Dim Rellena As New Timer With {.Interval = 200}
            AddHandler Rellena.Tick, Sub()
                                         Dim Monto = Application.OpenForms.OfType(Of Frm_Monto)().FirstOrDefault()
                                         If Monto IsNot Nothing Then Monto.Btn_Aceptar.PerformClick() : Return
                                         Dim Lotes = Application.OpenForms.OfType(Of Frm_FacturaDeProveedorLotes)().FirstOrDefault()
                                         If Lotes Is Nothing OrElse Lleno Then Return
                                         Lleno = True
                                         Lotes.Txt_NroLote.Text = Lote
                                         Lotes.Txt_Cantidad.Text = "6"
                                         Lotes.Btn_Agregar.PerformClick()
                                         Lotes.BeginInvoke(New Action(Sub() Lotes.Btn_Guardar.PerformClick()))
                                     End Sub
            Rellena.Start()
            f.GetType().GetMethod("BuscarArtCodBarra", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, {"A006"})
            Rellena.Stop()
            Assert.Equal("0", CStr(Llamar(f, "ValidacionesGuardar", False)))
            Return CStr(Llamar(f, "Guardar", False, False, False))
        Finally
            f.Dispose()
        End Try
    End Function

    ' Runs the steps under the settings' culture (the rates are shown as the login sets it), then puts it back.
    Friend Shared Sub EnCulturaDelLogin(Pasos As Action)
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Globales.SetCultureInfo()
            Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
            Pasos()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            CultureInfo.DefaultThreadCurrentCulture = Nothing
            CultureInfo.DefaultThreadCurrentUICulture = Nothing
        End Try
    End Sub

    ' Ticks an owed document in the payment form and pays Monto bolivares of it in cash (its dollars at its rate).
    Friend Shared Sub Abonar(f As Frm_PagoProveedores, Documento As DataRow, Monto As Decimal)
        Documento("Checked") = True
        Documento("MontoAbonado") = Monto
        Documento("MontoAbonadoUSD") = Monto / CDec(Documento("TasaUsd"))
        Dim Efectivo = Globales.Ws.GetFormaPagoByTipo("Efectivo").Tables(0).Rows(0)
        Assert.True(f.AgregarPago("Efectivo", Efectivo, "Bs", Monto, CDec(Documento("MontoAbonadoUSD")), CDec(Documento("MontoAbonadoUSD"))))
    End Sub

    ' Calls the form's method; a message box it opens is closed (the text it showed is not needed).
    Friend Shared Function Llamar(Obj As Form, Nombre As String, ParamArray Args As Object()) As Object
        Dim Cierra As New Timer With {.Interval = 100}
        AddHandler Cierra.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If F IsNot Obj Then F.Close()
                                    Next
                                End Sub
        Cierra.Start()
        Try
            Return Obj.GetType().GetMethod(Nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Obj, Args)
        Finally
            Cierra.Stop()
        End Try
    End Function

    <Fact>
    Public Sub AjusteDeEntradaGuardaSuLineaConElStockFinal()
        Dim Num As String
        ' the stock as the class's other documents left it (they move stock)
        Dim Antes = CDec(Globales.Ws.GetArticuloExistenciaPorAlmacen("A001", "01").Tables(0).Rows(0)("Existencia"))
        Using f As New Frm_AjusteInventario
            f.Show()
            f.Cbo_TipoDoc.SelectedValue = "EMI"
            f.Cbo_MotivosAj.SelectedValue = "01"
            Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            Llamar(f, "AsignarAlmacen")
            f.BuscarArticulo("A001", "01")
            f.Txt_Cantidad.Text = "5"
            f.AgregarArticulo()
            Num = CStr(Llamar(f, "Guardar", False))
        End Using
        Dim Linea = Globales.Ws.GetAjusteInventarioById(Num).Tables("LINE").Rows(0)
        Assert.Equal("A001", Linea("CodArticulo"))
        Assert.Equal(Antes + 5, CDec(Linea("StockFinal")))
    End Sub

    ' An exit adjustment imported from a stock-target file: a target of 0 takes the article's whole stock out.
    <Fact>
    Public Sub AjusteImportadoConStockFinalCeroSacaTodaLaExistencia()
        Using f As New Frm_AjusteInventario
            f.Show()
            f.Cbo_TipoDoc.SelectedValue = "SPI"
            Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            Llamar(f, "AsignarAlmacen")
            Dim Antes = CDec(Globales.Ws.GetArticuloExistenciaPorAlmacen("A003", "01").Tables(0).Rows(0)("Existencia"))
            Dim Archivo As New DataTable
            Archivo.Columns.Add("CodArticulo")
            Archivo.Columns.Add("StockFinal")
            Archivo.Rows.Add("A003", "0")
            Llamar(f, "ProcesarCargaMasivaAjuste", Archivo)
            Dim Linea = f.DatosAjuste.Tables("LINE").Rows.Cast(Of DataRow)().Single()
            Assert.Equal("A003", Linea("CodArticulo"))
            Assert.Equal(Antes, CDec(Linea("Cantidad")))
            Assert.Equal(0D, CDec(Linea("StockFinal")))
        End Using
    End Sub

    ' A quantity typed as text is refused with the form's message instead of stopping the add.
    <Fact>
    Public Sub AjusteRechazaCantidadNoNumerica()
        Using f As New Frm_AjusteInventario
            f.Show()
            f.Cbo_TipoDoc.SelectedValue = "EMI"
            Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            Llamar(f, "AsignarAlmacen")
            f.BuscarArticulo("A001", "01")
            f.Txt_Cantidad.Text = "cinco"
            Assert.Equal("1", f.ValidarArticuloAgregar())
            Assert.Equal("La cantidad a ingresar debe ser mayor a cero", f.Etiqueta.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OrdenDeCompraGuardaProveedorYTotal()
        Dim Num As String
        Using f As New Frm_OrdenCompra
            f.Show()
            Asignar(f, "P001", "01")
            Llamar(f, "BuscarArtCodBarra", "A002")
            f.Txt_Cantidad.Text = "10"
            Llamar(f, "AgregarArticulo")
            Num = CStr(Llamar(f, "Guardar"))
        End Using
        Dim Orden = Globales.Ws.GetOrdenById(Num).Tables("HDR").Rows(0)
        Assert.Equal("P001", Orden("Id_Proveedor"))
        Assert.Equal(12D, CDec(Orden("TotalOM")))
    End Sub

    <Fact>
    Public Sub SolicitudDeTrasladoGuardaOrigenYDestino()
        Dim Num As String
        Using f As New Frm_SolicitudTrasladoMercancia
            f.Show()
            f.AsignarAlmacenOrigen("01", "ALMACEN PRINCIPAL")
            f.AsignarSucursalDestino("02", "SUCURSAL ESTE")
            f.BuscarArticulo("A003", "01")
            f.Txt_Cantidad.Text = "4"
            f.AgregarArticulo()
            Num = CStr(Llamar(f, "Guardar", False))
        End Using
        Dim Solicitud = Globales.Ws.GetSolicitudTrasladoMercanciaById(Num)
        Assert.Equal("02", Solicitud.Tables("HDR").Rows(0)("CodAlmDestino"))
        Assert.Equal("A003", Solicitud.Tables("LINE").Rows(0)("CodArticulo"))
    End Sub

    ' A request branch 02 sent this branch is found by the received-requests search, and the transfer it
    ' becomes saves with the request as its base and a line added by hand beside the requested one.
    <Fact>
    Public Sub SolicitudRecibidaPasaATrasladoConLineaAgregada()
        Using Busqueda As New Frm_Busqueda
            Busqueda.Caso = "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR"
            Busqueda.Show()
            Assert.Equal("S-0005", Busqueda.DatosBusqueda.Tables(0).Rows(0)("NumDoc"))
        End Using
        Dim Num As String
        Using f As New Frm_TrasladoMercancia
            f.Show()
            f.BuscarTrasladoFromSolicitud("S-0005")
            f.BuscarArticulo("A002", "01")
            f.Txt_Cantidad.Text = "3"
            f.AgregarArticulo()
            Num = CStr(Llamar(f, "Guardar", False, False))
        End Using
        Dim Traslado = Globales.Ws.GetTrasladoMercanciaById(Num)
        Assert.Equal("S-0005", Traslado.Tables("HDR").Rows(0)("NumDocBase"))
        Assert.Equal({"A001", "A002"}, Traslado.Tables("LINE").AsEnumerable().Select(Function(r) CStr(r("CodArticulo"))).ToArray())
    End Sub

    <Fact>
    Public Sub TrasladoPorRecibirSeListaYSeConfirma()
        Using Busqueda As New Frm_Busqueda
            Busqueda.Caso = "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
            Busqueda.Show()
            Assert.Equal("7", Busqueda.DatosBusqueda.Tables(0).Rows(0)("NumDoc"))
        End Using
        Using f As New Frm_RecepcionTrasladosNORVALOR
            f.Show()
            f.BuscarTraslado("7")
            Assert.Equal("A004", f.Grd_Articulos.Rows(0).Cells("CodArticulo").Value)
            Assert.Equal("7", CStr(Llamar(f, "Guardar")))
        End Using
    End Sub

    ' A goods receipt saves with the supplier's reference; a second receipt with the same reference
    ' from that supplier is refused before saving.
    <Fact>
    Public Sub EntradaDeMercanciaGuardaYNoRepiteLaReferencia()
        Dim Num As String = ""
        For Vez As Integer = 1 To 2
            Using f As New Frm_EntradaDeMercancia
                f.Show()
                Asignar(f, "P001", "01")
                f.Txt_Referencia.Text = "FAC-778"
                Llamar(f, "BuscarArtCodBarra", "A001")
                f.Txt_Cantidad.Text = "12"
                f.AgregarArticulo()
                If Vez = 1 Then
                    Assert.Equal("0", CStr(Llamar(f, "ValidacionesGuardar", False)))
                    Num = CStr(Llamar(f, "Guardar", False, False, False))
                Else
                    Assert.Equal("1", CStr(Llamar(f, "ValidacionesGuardar", False)))
                End If
            End Using
        Next
        Dim Entrada = Globales.Ws.GetEntradaById(Num)
        Assert.Equal("FAC-778", Entrada.Tables("HDR").Rows(0)("Referencia"))
        Assert.Equal(12D, CDec(Entrada.Tables("LINE").Rows(0)("Cantidad")))
    End Sub

    ' A goods receipt refuses, with a message, a line whose quantity box holds text that is not a number.
    <Fact>
    Public Sub EntradaDeMercanciaRechazaUnaCantidadNoNumerica()
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            Asignar(f, "P001", "01")
            Llamar(f, "BuscarArtCodBarra", "A001")
            f.Txt_Cantidad.Text = "diez"
            Assert.Equal("1", f.ValidarArticuloAgregar())
            Assert.Equal(0, f.ds_Entrada.Tables("LINE").Rows.Count)
        End Using
    End Sub

    ' On a goods receipt, a search that found nothing (as the article search leaves it) while the code box still
    ' shows the previous article: Agregar adds no line and asks for an article.
    <Fact>
    Public Sub EntradaDeMercanciaAgregarTrasBusquedaVaciaPideArticulo()
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            Asignar(f, "P001", "01")
            Llamar(f, "BuscarArtCodBarra", "A001")
            f.Txt_Cantidad.Text = "3"
            Fijar(f, "ds_Articulo", Globales.Ws.GetArticuloAByCodBusqueda("0x0x0"))
            f.Btn_Agregar.PerformClick()
            Assert.Equal("Debe ingresar un artículo", f.Etiqueta.Text)
            Assert.Equal(0, f.ds_Entrada.Tables("LINE").Rows.Count)
        End Using
    End Sub

    ' A supplier invoice withholds the supplier's IVA percentage (75% of 16% on 10 x 1.20 = 1.44).
    <Fact>
    Public Sub FacturaDeProveedorCalculaIVAYRetencion()
        Dim Num = GuardarFactura("5501", "A002", "10")
        Dim Factura = Globales.Ws.GetFacturaProveedorById(Num).Tables("HDR").Rows(0)
        Assert.Equal(1.92D, CDec(Factura("MontoImpuestoUsd")))
        Assert.Equal(1.44D, Math.Round(CDec(Factura("MontoRetencionIVA_Usd")), 2))
    End Sub

    ' A perishable article (A006) on a supplier invoice: the invoice saves with its lot.
    <Fact>
    Public Sub FacturaDeProveedorGuardaLineaConLote()
        Dim Num = GuardarFacturaConLote("5507", "L-0799")
        Dim Lote = Globales.Ws.GetFacturaProveedorById(Num).Tables("LOTES").Rows(0)
        Assert.Equal("L-0799", Lote("Lote"))
        Assert.Equal(6D, CDec(Lote("Cantidad")))
    End Sub

    ' On a supplier invoice, a search that found nothing (as the article search leaves it) while the code box still
    ' shows the previous article: Agregar adds no line and asks for an article.
    <Fact>
    Public Sub FacturaDeProveedorAgregarTrasBusquedaVaciaPideArticulo()
        Using f As New Frm_FacturaDeProveedor
            PrepararFactura(f, "5512")
            Llamar(f, "BuscarArtCodBarra", "A002")
            f.Txt_Cantidad.Text = "3"
            Fijar(f, "ds_Articulo", Globales.Ws.GetArticuloAByCodBusqueda("0x0x0"))
            f.Btn_Agregar.PerformClick()
            Assert.Equal("Debe ingresar un artículo", f.Etiqueta.Text)
            Assert.Equal(0, f.Grd_Articulos.Rows.Count)
        End Using
    End Sub

    ' A supplier invoice loaded from a CSV with a perishable article (A006) whose expiry date is left blank: the
    ' line and its lot keep the default expiry date (30/01/2999), not the minimum date.
    <Fact>
    Public Sub FacturaDeProveedorCargaCSVSinVencimientoUsaLaFechaPorDefecto()
        Using f As New Frm_FacturaDeProveedor
            PrepararFactura(f, "5511")
            Dim Csv As New DataTable
            For Each Columna In {"CodArticulo", "Cantidad", "Lote", "FechaVencimiento"}
                Csv.Columns.Add(Columna)
            Next
            Csv.Rows.Add("A006", "4", "L-0811", "")
            Llamar(f, "ProcesarCargaMasivaFactura", Csv)
            Dim Datos = CType(f.GetType().GetField("DatosFactProveedor", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f), DataSet)
            Assert.Equal(New Date(2999, 1, 30), CDate(Datos.Tables("LINE").Rows(0)("FechaExpiracion")))
            Assert.Equal(New Date(2999, 1, 30), CDate(Datos.Tables("LOTES").Rows(0)("FechaExpiracion")))
        End Using
    End Sub

    ' Under the settings' culture (the rates are shown as the login sets it), a cash payment of one owed
    ' document saves the payment line and the document it settles.
    <Fact>
    Public Sub PagoAProveedorGuardaLineaYDocumentoPagado()
        Dim Num As String = Nothing
        EnCulturaDelLogin(Sub()
                              Using f As New Frm_PagoProveedores
                                  f.Show()
                                  Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
                                  Abonar(f, f.DatosDocumentos.Tables("DOC").Rows(0), 1159.97D)
                                  Assert.Equal("0", CStr(Llamar(f, "ValidacionesGuardar")))
                                  Num = CStr(Llamar(f, "Guardar"))
                              End Using
                          End Sub)
        Dim Pago = Globales.Ws.GetPagoProveedorById(Num)
        Assert.Equal("FP-1001", Pago.Tables("DOC").Rows(0)("NroDoc"))
        Assert.Equal(1159.97D, CDec(Pago.Tables("LINE").Rows(0)("Monto")))
    End Sub

    <Fact>
    Public Sub ComprobanteIVARetieneElPorcentajeDelProveedor()
        Dim Num As String
        Using f As New Frm_ComprobantesIVA
            f.Show()
            Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
            f.Grd_Documentos.Rows(0).Cells("Checked").Value = True
            Num = CStr(Llamar(f, "Guardar"))
        End Using
        Dim Comprobante = Globales.Ws.GetComprobanteRetencionIVA(Num)
        Assert.Equal("P001", Comprobante.Tables("HDR").Rows(0)("Id_Proveedor"))
        Assert.Equal(120D, CDec(Comprobante.Tables("LINE").Rows(0)("MontoRentecion")))
    End Sub

    ' Searching a voucher number that does not exist while a new voucher is built keeps its lines.
    <Fact>
    Public Sub ComprobanteIVABuscadoInexistenteConservaLasLineas()
        Dim Num As String
        Using f As New Frm_ComprobantesIVA
            f.Show()
            Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
            f.Grd_Documentos.Rows(0).Cells("Checked").Value = True
            f.AsignarInfoComprobante("NO-EXISTE")
            Num = CStr(Llamar(f, "Guardar"))
        End Using
        Assert.NotEqual(0, Globales.Ws.GetComprobanteRetencionIVA(Num).Tables("LINE").Rows.Count)
    End Sub

    <Fact>
    Public Sub ComprobanteISLRGuardaLaLineaDelDocumento()
        Dim Num As String
        Using f As New Frm_ComprobantesISLR
            f.Show()
            Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
            f.Grd_Documentos.Rows(1).Cells("Checked").Value = True
            Num = CStr(Llamar(f, "Guardar"))
        End Using
        Dim Linea = Globales.Ws.GetComprobanteRetencionISLR(Num).Tables("LINE").Rows(0)
        Assert.Equal("FP-1002", Linea("NumDoc"))
        Assert.Equal(10D, CDec(Linea("MontoRentecion")))
    End Sub

    ' Under the settings' es-VE culture (set at login) the label's prices convert; the ZPL goes to the
    ' label printer's spool file with the name, barcode, USD total with IVA and the copies.
    <Fact>
    Public Sub EtiquetaZPLLlegaAlSpoolDeLaImpresora()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Dim Spool = Path.Combine(Path.GetTempPath(), "walk2-spool-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("BELRINIA_SPOOL", Spool)
        Try
            Globales.SetCultureInfo()
            Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.DefaultThreadCurrentCulture
            Using f As New Frm_ImprimeEtiquetas
                f.Show()
                Llamar(f, "BuscarProducto", "A001")
                f.Txt_cantidad.Text = "2"
                f.Agregar()
                f.Btn_Guardar.PerformClick()
            End Using
            Dim Zpl = File.ReadAllText(Path.Combine(Spool, "ZEBRA.prn"))
            Assert.Contains("^FDHARINA DE MAIZ 1KG^FS", Zpl)
            Assert.Contains("^FD7591001000011^FS", Zpl)
            Assert.Contains("^FDUSD 1,16^FS^PQ2^XZ", Zpl)
            ' A format that shows the peso amounts prints the price, tax and total in COP (TasaCOP 3900), not 0,00,
            ' on the shelf label and on the weighed article's label.
            File.Delete(Path.Combine(Spool, "ZEBRA.prn"))
            Using f As New Frm_ImprimeEtiquetas
                f.Show()
                Llamar(f, "BuscarProducto", "A001")
                f.Cbo_TipoEtiqueta.SelectedValue = "03"
                f.Agregar()
                f.Btn_Guardar.PerformClick()
            End Using
            Assert.Contains("^FDCOP 3.900,00 DESC 0,00 IVA 624,00 TOTAL 4.524,00^FS", File.ReadAllText(Path.Combine(Spool, "ZEBRA.prn")))
            ' The weighed label's own copy of the amounts: 1 kg at USD 6,00 is COP 23.400,00.
            File.Delete(Path.Combine(Spool, "ZEBRA.prn"))
            Using f As New Frm_ImprimeEtiquetasPeso
                f.Show()
                Llamar(f, "BuscarProducto", "10050")
                f.Cbo_TipoEtiqueta.SelectedValue = "04"
                f.Txt_cantidad.Text = "1"
                f.Agregar()
                f.Btn_Guardar.PerformClick()
            End Using
            Assert.Contains("^FD1,000 KG  COP 23.400,00 IVA 0,00 TOTAL 23.400,00^FS", File.ReadAllText(Path.Combine(Spool, "ZEBRA.prn")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            CultureInfo.DefaultThreadCurrentCulture = Nothing
            CultureInfo.DefaultThreadCurrentUICulture = Nothing
            Environment.SetEnvironmentVariable("BELRINIA_SPOOL", Nothing)
        End Try
    End Sub

    ' The shelf-talker article search (Frm_ImprimeHablador's): ticking and unticking "Seleccionar por Lote"
    ' before any Consultar leaves the search open with its grid still empty.
    <Fact>
    Public Sub BusquedaDeHabladoresSeleccionPorLoteAntesDeConsultar()
        Using f As New Frm_BusquedaArtHabladores
            f.Show()
            f.Chk_SeleccionLote.Checked = True
            f.Chk_SeleccionLote.Checked = False
            Assert.Equal(0, f.Grd_Busqueda.Columns.Count)
        End Using
    End Sub

    ' The labels' article search (Frm_ImprimeEtiquetas'): it opens without an error, and Consultar with "1kg" lists
    ' the seed's articles whose name holds it.
    <Fact>
    Public Sub BusquedaDeEtiquetasConsultaLosArticulosDelFiltro()
        Using f As New Frm_BusquedaArtEtiquetas With {.Caso = "ARTICULOETIQUETA"}
            Dim Errores = AutorizacionCargasJobsTests.Mensajes(
                Sub()
                    f.Show()
                    f.Txt_Filtro.Text = "1kg"
                    f.Btn_Consultar.PerformClick()
                    Dim Limite = Date.Now.AddSeconds(20)
                    While f.Grd_Busqueda.Rows.Count = 0 AndAlso Date.Now < Limite
                        Application.DoEvents()
                    End While
                End Sub)
            Assert.Empty(Errores)
            Assert.Equal({"A001", "A002", "A004"}, f.Grd_Busqueda.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("CodArticulo").Value)).ToArray())
        End Using
    End Sub

    ' Two articles queued for labels, the list sorted by its description: removing the row shown first (ARROZ,
    ' A002) removes that article and leaves HARINA (A001).
    <Fact>
    Public Sub EtiquetaQuitadaDeLaListaOrdenadaEsLaSeleccionada()
        Using f As New Frm_ImprimeEtiquetas
            f.Show()
            For Each Articulo In {"A001", "A002"}
                Llamar(f, "BuscarProducto", Articulo)
                f.Txt_cantidad.Text = "1"
                f.Agregar()
            Next
            f.Data_Auditoria.Sort(f.Data_Auditoria.Columns("Nombre"), System.ComponentModel.ListSortDirection.Ascending)
            Assert.Equal("A002", f.Data_Auditoria.Rows(0).Cells("Articulo").Value)
            f.Data_Auditoria.CurrentCell = f.Data_Auditoria.Rows(0).Cells("Nombre")
            f.Btn_Del.PerformClick()
            Assert.Equal({"A001"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Articulo").Value)).ToArray())
        End Using
    End Sub

    ' The adjustment with SAP B1: its lines save under the header the save sends as plain arguments, and the
    ' saved adjustment reloads as an entry with both lines.
    <Fact>
    Public Sub AjusteConERPGuardaYSeRecargaComoEntrada()
        Dim Num As String
        Using f As New Frm_AjusteInventarioConERP
            f.Show()
            f.cmb_AlmOrigen.SelectedValue = "01"
            f.Cbo_tipo.SelectedItem = "Entrada"
            f.Cbo_MotivosAj.SelectedValue = "01"
            For Each Articulo In {"A001", "A002"}
                f.BuscarTodosArticulos(Articulo, "01")
                f.Txt_Cantidad.Text = "5"
                Llamar(f, "Btn_Agregar_Click", Nothing, EventArgs.Empty)
            Next
            Num = f.Txt_Codigo.Text
            Llamar(f, "Btn_Guardar_Click", Nothing, EventArgs.Empty)
            f.BuscarAjuste(Num)
            Assert.Equal("Entrada", f.Cbo_tipo.Text)
            Assert.Equal(2, f.Grd_Articulos.Rows.Count)
        End Using
    End Sub

    ' A saved purchase order is listed by the orders' reload list, and a goods receipt made from it takes
    ' its line with the ordered quantity beside the quantity to receive.
    <Fact>
    Public Sub OrdenGuardadaSeListaYPasaAEntrada()
        Dim Num As String
        Using f As New Frm_OrdenCompra
            f.Show()
            Asignar(f, "P002", "01")
            Llamar(f, "BuscarArtCodBarra", "A004")
            f.Txt_Cantidad.Text = "7"
            Llamar(f, "AgregarArticulo")
            Num = CStr(Llamar(f, "Guardar"))
        End Using
        Using Lista As New Frm_BusquedaTransacciones With {.Caso = "ORDEN"}
            Lista.Show()
            Assert.Contains(Num, Lista.Grd_Busqueda.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("NumDoc").Value)))
        End Using
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            Fijar(f, "ds_Orden", Globales.Ws.GetEntradaFromOrdenById(Num))
            Llamar(f, "AsignarOrden")
            Assert.Equal(Num, f.Txt_Orden.Text)
            Assert.Equal(7D, CDec(f.Grd_Articulos.Rows(0).Cells("CantPedido").Value))
            Assert.Equal(7D, CDec(f.Grd_Articulos.Rows(0).Cells("Cantidad").Value))
        End Using
    End Sub

    ' A supplier credit note made from an invoice of P001 (IVA withheld at 75 %) withholds its IVA too.
    <Fact>
    Public Sub NotaDeCreditoDesdeFacturaRetieneComoElProveedor()
        Dim Num = GuardarFactura("5602", "A001", "2")
        Using f As New Frm_NotaCreditoDeProveedor
            f.Show()
            Fijar(f, "DatosFactProveedor", Globales.Ws.GetNotaCreditoProveedorFromFacturaProveedorById(Num))
            ' Not through Llamar: its timer would close the "import all" question before Mensajes answers Yes.
            AutorizacionCargasJobsTests.Mensajes(Sub() f.GetType().GetMethod("AsignarFacturaProveedor", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing), Si:=True)
            Assert.NotEqual(0D, CDec(f.GetType().GetField("TotalRetencion", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
        End Using
    End Sub

    ' Clearing the final discount percentage of a supplier credit note (Enter on the blank box) takes it off the lines.
    <Fact>
    Public Sub NotaDeCreditoSinDescuentoFinalLoQuitaDeLasLineas()
        Using f As New Frm_NotaCreditoDeProveedor
            f.Show()
            Llamar(f, "AsignarProveedor", Globales.Ws.GetProveedorByCodigo("P001"))
            Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            Llamar(f, "AsignarAlmacen")
            Fijar(f, "ds_Articulo", Globales.Ws.GetArticuloAByCodBusqueda("A001"))
            f.Txt_Cantidad.Text = "2"
            f.Txt_Costo.Text = "100"
            f.AgregarArticulo(-1)
            f.Txt_PorcDescFin.Text = "10"
            Llamar(f, "Txt_PorcDescFin_KeyDown", f.Txt_PorcDescFin, New KeyEventArgs(Keys.Enter))
            Assert.Equal(10D, CDec(f.DatosNotaCreditoProveedor.Tables("LINE").Rows(0)("PorcDescuentoFin")))
            f.Txt_PorcDescFin.Text = ""
            Llamar(f, "Txt_PorcDescFin_KeyDown", f.Txt_PorcDescFin, New KeyEventArgs(Keys.Enter))
            Assert.Equal(0D, CDec(f.DatosNotaCreditoProveedor.Tables("LINE").Rows(0)("PorcDescuentoFin")))
        End Using
    End Sub

    ' One ticked serial (edit mode) as the serial pickers' grids hold them.
    Friend Shared Function SerialMarcado() As DataSet
        Dim Seriales As New DataSet
        Dim Tabla = Seriales.Tables.Add()
        Tabla.Columns.Add("Checked", GetType(Boolean))
        Tabla.Columns.Add("Serial", GetType(String))
        Tabla.Columns.Add("IMEI", GetType(String))
        Tabla.Rows.Add(True, "SN-1", "")
        Return Seriales
    End Function

    ' The serials ticked for an exit adjustment's line carry the adjustment's number (as a loaded draft shows it), not
    ' the goods receipt form's (empty when that form is not open).
    <Fact>
    Public Sub SerialDeAjusteDeSalidaLlevaElNumeroDelAjuste()
        Dim f = Global.BELRINIA.My.MyProject.Forms.Frm_AjusteInventario
        Try
            f.Show()
            f.Cbo_TipoDoc.SelectedValue = "SPI"
            f.Cbo_MotivosAj.SelectedValue = "02"
            Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            Llamar(f, "AsignarAlmacen")
            f.BuscarArticulo("A002", "01")
            f.Txt_Cantidad.Text = "1"
            f.AgregarArticulo()
            f.Txt_NumDocumento.Text = "77"
            Dim s As New Frm_AjusteSerialNegativo With {.ModoEdicion = True, .NroLineaDoc = 1}
            s.Lbl_CodArticulo.Text = "A002"
            s.Txt_Cantidad.Text = "1"
            Fijar(s, "DatosSerial", SerialMarcado())
            Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() s.GetType().GetMethod("Btn_Guardar_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s, {Nothing, EventArgs.Empty})))
            Assert.Equal("77", f.DatosAjuste.Tables("SERIAL").Rows(0)("NumDoc"))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

    ' The serials ticked for a line of a supplier credit note made from an invoice carry the credit note's number, not
    ' the goods receipt form's.
    <Fact>
    Public Sub SerialDeNotaDeCreditoLlevaElNumeroDeLaNota()
        Dim Num = GuardarFactura("5603", "A001", "1")
        Dim f = Global.BELRINIA.My.MyProject.Forms.Frm_NotaCreditoDeProveedor
        Try
            f.Show()
            Fijar(f, "DatosFactProveedor", Globales.Ws.GetNotaCreditoProveedorFromFacturaProveedorById(Num))
            AutorizacionCargasJobsTests.Mensajes(Sub() f.GetType().GetMethod("AsignarFacturaProveedor", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing), Si:=True)
            f.Txt_NumDocumento.Text = "88"
            Dim s As New Frm_NotaCreditoDeProveedorSerial With {.ModoEdicion = True, .NroLineaDoc = 1, .DatosSerial = SerialMarcado()}
            s.Lbl_CodArticulo.Text = "A001"
            s.Txt_Cantidad.Text = "1"
            Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() s.GetType().GetMethod("Btn_Guardar_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s, {Nothing, EventArgs.Empty})))
            Assert.Equal("88", f.DatosNotaCreditoProveedor.Tables("SERIAL").Rows(0)("NumDoc"))
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

End Class
