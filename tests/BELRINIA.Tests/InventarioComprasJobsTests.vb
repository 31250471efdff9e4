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

    Private Shared Sub Fijar(Obj As Object, Nombre As String, Valor As Object)
        Obj.GetType().GetField(Nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(Obj, Valor)
    End Sub

    ' Calls the form's method; a message box it opens is closed (the text it showed is not needed).
    Private Shared Function Llamar(Obj As Form, Nombre As String, ParamArray Args As Object()) As Object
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
        Assert.Equal(125D, CDec(Linea("StockFinal")))
    End Sub

    <Fact>
    Public Sub OrdenDeCompraGuardaProveedorYTotal()
        Dim Num As String
        Using f As New Frm_OrdenCompra
            f.Show()
            Fijar(f, "ds_Proveedor", Globales.Ws.GetProveedorByCodigo("P001"))
            Llamar(f, "AsignarProveedor")
            Fijar(f, "ds_Almacen", Globales.Ws.GetAlmacenByCodigo("01"))
            Llamar(f, "AsignarAlmacen")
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
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            CultureInfo.DefaultThreadCurrentCulture = Nothing
            CultureInfo.DefaultThreadCurrentUICulture = Nothing
            Environment.SetEnvironmentVariable("BELRINIA_SPOOL", Nothing)
        End Try
    End Sub

End Class
