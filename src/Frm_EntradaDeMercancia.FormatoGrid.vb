' Lays out the goods-entry article grid and adds articles to it, either by barcode or through a
' search dialog. DarFormatoEntrada first hides every column. It then shows a subset chosen by
' FromOrden, the ConfigPOS flags and the currency in Cmb_Moneda, sets headers, order, formats and
' widths, and ends by calling PintarCeldasEspeciales. The barcode and search paths check
' warehouse, rate and currency first, then fill the shared ds_Articulo and pass its first row's
' CodArticulo and the warehouse code to AsignarArticulo. BuscarArticulo reads the dialog's result
' from Ds_GBusqueda after the dialog closes.
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Globalization

Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When FromOrden is True the entry comes with pending-order columns; when False the grid is
    ''' fully read-only.
    ''' </summary>
    Private Sub DarFormatoEntrada(ByVal FromOrden As Boolean)
        Dim i As Integer

        Grd_Articulos.ReadOnly = Not FromOrden 'Convertir en solo lectura si se tilda 

        'Desactivar todas las columnas
        For i = 0 To Grd_Articulos.Columns.Count - 1
            ' Every column is hidden and locked before any is shown, so a repeated call with a
            ' different FromOrden or currency leaves nothing visible from the previous layout. The
            ' columns the method never shows, including NumDoc and the Alicuota, FechaExpiracion
            ' and CostoUnitarioTotal columns, stay hidden even though they get headers, formats or
            ' widths below.
            Grd_Articulos.Columns.Item(i).ReadOnly = True
            Grd_Articulos.Columns.Item(i).Visible = False
        Next

        'Activar las columnas que se van a mostrar
        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True
        ' These three pending-order columns appear only for an entry made from an order, and are
        ' hidden again by the loop above otherwise.
        Grd_Articulos.Columns("CantPedido").Visible = FromOrden
        Grd_Articulos.Columns("CantPedidoXUndMed").Visible = FromOrden
        Grd_Articulos.Columns("UndMedPedido").Visible = FromOrden

        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        If ConfigPOS.ManejaLotes Then Grd_Articulos.Columns("Lote").Visible = True
        ' CantSeriales shows when either flag is on, while each flag column follows its own
        ' setting. For example, VentArticSerializado True and VentArticIMEI False shows
        ' Serializado and CantSeriales and leaves IMEI hidden.
        If ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI Then
            Grd_Articulos.Columns("Serializado").Visible = ConfigPOS.VentArticSerializado
            Grd_Articulos.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI
            Grd_Articulos.Columns("CantSeriales").Visible = True
        End If
        If ConfigPOS.ManejaUbicaciones Then Grd_Articulos.Columns("Ubicacion").Visible = True
        ' Exactly one cost/total pair is shown. Only the exact text "Bs" selects the Bs pair; any
        ' other text, including "USD", shows the OM pair.
        If Cmb_Moneda.Text = "Bs" Then
            Grd_Articulos.Columns("CostoBs").Visible = True
            Grd_Articulos.Columns("TotalBs").Visible = True
        Else
            Grd_Articulos.Columns("CostoOM").Visible = True
            Grd_Articulos.Columns("TotalOM").Visible = True
        End If

        'Cambiar encabezado de Columnas
        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("CantPedido").HeaderText = "Cant.Pendiente Pedido"
        Grd_Articulos.Columns("CantPedidoXUndMed").HeaderText = "Cant. x Und.Med. Pend. Pedido"
        Grd_Articulos.Columns("UndMedPedido").HeaderText = "Und.Med Pedido"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("AlicuotaTransporte").HeaderText = "Alícuota Transporte"
        Grd_Articulos.Columns("AlicuotaImpuesto").HeaderText = "Alícuota Impuesto"
        Grd_Articulos.Columns("AlicuotaOtros").HeaderText = "Alícuota Otros"
        Grd_Articulos.Columns("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Grd_Articulos.Columns("Lote").HeaderText = "Lote"
        Grd_Articulos.Columns("CostoBs").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalBs").HeaderText = "Total"
        Grd_Articulos.Columns("CostoUnitarioTotalBs").HeaderText = "Costo Unitario Total Bs"
        Grd_Articulos.Columns("CostoOM").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalOM").HeaderText = "Total"
        Grd_Articulos.Columns("CostoUnitarioTotalOM").HeaderText = "Costo Unitario Total OM"
        Grd_Articulos.Columns("Serializado").HeaderText = "Serializado"
        Grd_Articulos.Columns("IMEI").HeaderText = "IMEI"
        Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"

        'Ordenar columnas
        Grd_Articulos.Columns("NroLinea").DisplayIndex = 0
        Grd_Articulos.Columns("CodArticulo").DisplayIndex = 1
        Grd_Articulos.Columns("NombreArticulo").DisplayIndex = 2
        Grd_Articulos.Columns("CantPedido").DisplayIndex = 3
        Grd_Articulos.Columns("UndMedPedido").DisplayIndex = 4
        Grd_Articulos.Columns("CantPedidoXUndMed").DisplayIndex = 5
        Grd_Articulos.Columns("Cantidad").DisplayIndex = 6
        Grd_Articulos.Columns("UndMed").DisplayIndex = 7
        Grd_Articulos.Columns("CantidadXUndMed").DisplayIndex = 8
        Grd_Articulos.Columns("Serializado").DisplayIndex = 9
        Grd_Articulos.Columns("IMEI").DisplayIndex = 10
        Grd_Articulos.Columns("CantSeriales").DisplayIndex = 11
        Grd_Articulos.Columns("FechaExpiracion").DisplayIndex = 12
        Grd_Articulos.Columns("Lote").DisplayIndex = 13
        Grd_Articulos.Columns("AlicuotaTransporte").DisplayIndex = 14
        Grd_Articulos.Columns("AlicuotaImpuesto").DisplayIndex = 15
        Grd_Articulos.Columns("AlicuotaOtros").DisplayIndex = 16
        Grd_Articulos.Columns("CostoBs").DisplayIndex = 17
        Grd_Articulos.Columns("CostoUnitarioTotalBs").DisplayIndex = 18
        Grd_Articulos.Columns("TotalBs").DisplayIndex = 19
        Grd_Articulos.Columns("CostoOM").DisplayIndex = 20
        Grd_Articulos.Columns("CostoUnitarioTotalOM").DisplayIndex = 21
        Grd_Articulos.Columns("TotalOM").DisplayIndex = 22

        'Definir formatos y alineaciones
        Grd_Articulos.Columns("CostoBs").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("CostoOM").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalBs").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalOM").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("CostoUnitarioTotalBs").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("CostoUnitarioTotalOM").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' Quantity precision comes from configuration. With NumDecimalesCantidad = 3 the format is
        ' "N3" and 12.5 shows with three decimals, using the current culture's separators since no
        ' FormatProvider is set on these columns.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("CantPedido").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("CantPedidoXUndMed").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("CostoBs").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CostoOM").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalBs").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalOM").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"
        Grd_Articulos.Columns("CostoUnitarioTotalBs").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CostoUnitarioTotalOM").DefaultCellStyle.Format = "c"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPedido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPedidoXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoUnitarioTotalBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoUnitarioTotalOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'Dimensionar el tamaño de las columnas Columnas
        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("CantPedido").Width = 90
        Grd_Articulos.Columns("CantPedidoXUndMed").Width = 90
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns("CostoBs").Width = 60
        Grd_Articulos.Columns("CostoOM").Width = 60
        Grd_Articulos.Columns("CantSeriales").Width = 60

        'Dimensionar columnas para que automaticamente se acomode al tamaño del grid
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' When the visible columns' widths add up to more than the grid is wide, the name column
        ' stays fixed at 300 and the grid scrolls. Otherwise it switches to Fill and takes the
        ' leftover space. For example, 900 of visible widths in an 800-wide grid keeps it fixed.
        If (From Col In Grd_Articulos.Columns.OfType(Of DataGridViewColumn)()
            Where Col.Visible
            Select Col.Width).Sum > Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
        ' Highlighting runs last, after visibility and layout are final.
        PintarCeldasEspeciales()
    End Sub

    ''' <summary>
    ''' On Enter a lone "*" opens the search dialog through the button, so the button's validations
    ''' apply. Any other non-empty text is looked up as a barcode. The box is cleared in both cases,
    ''' and the key is marked as handled.
    ''' </summary>
    Private Sub Txt_Barra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Barra.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Dim CodBarra As String = Trim(Txt_Barra.Text)
            If CodBarra = "*" Then
                Btn_BusquedaArticulo.PerformClick()
                Txt_Barra.Text = ""
                Exit Sub
            End If
            If CodBarra.Length > 0 Then
                BuscarArtCodBarra(CodBarra)
                Txt_Barra.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' A code typed without pressing Enter is still looked up when focus leaves the box. After an
    ''' Enter lookup the box is already empty, so nothing is repeated here. A "*" left in the box
    ''' goes to the barcode lookup here, not to the dialog.
    ''' </summary>
    Private Sub Txt_Barra_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Barra.Leave
        Dim CodBarra As String = Trim(Txt_Barra.Text)
        If CodBarra.Length > 0 Then
            BuscarArtCodBarra(CodBarra)
            Txt_Barra.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order: warehouse, rate, currency. The first failure warns, focuses that
    ''' control and returns before any web-service call.
    ''' </summary>
    Private Sub BuscarArtCodBarra(ByVal Codigo As Object)
        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus() : Exit Sub
        End If
        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus() : Exit Sub
        ElseIf CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus() : Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus() : Exit Sub
        End If

        ' The barcode is first resolved through GetBarrasPOS. A non-empty result replaces the
        ' search key, and an empty one keeps the typed text as the key.
        Dim Result As String = Ws.GetBarrasPOS(Codigo)
        If Result <> "" Then Codigo = Result
        ' ds_Articulo is overwritten on each lookup. Only its first row is used, and when there is
        ' no table or no row nothing is assigned and no message is shown.
        ds_Articulo = Ws.GetArticuloAByCodBusqueda(Codigo)
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            AsignarArticulo(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"), Txt_CodAlmacen.Text)
        End If
    End Sub
    ''' <summary>
    ''' Runs the same three checks as the barcode path before opening the dialog.
    ''' </summary>
    Private Sub Btn_BusquedaArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BusquedaArticulo.Click
        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus() : Exit Sub
        End If
        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus() : Exit Sub
        ElseIf CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus() : Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus() : Exit Sub
        End If

        BuscarArticulo()
        ' ds_Articulo now holds either the dialog's selection or, when nothing was selected, the
        ' result of the "0x0x0" query in BuscarArticulo; an article is assigned only if it has a
        ' row.
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            AsignarArticulo(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"), Txt_CodAlmacen.Text)
        End If
    End Sub
    Private Sub BuscarArticulo()
        ' Replaces ds_Articulo before the dialog opens, so whatever an earlier lookup left there
        ' is no longer what the caller reads.
        ds_Articulo = Ws.GetArticuloAByCodBusqueda("0x0x0")

        Dim Formulario As New Frm_Busqueda

        Formulario.StartPosition = FormStartPosition.CenterScreen
        ' Passes the search case and the current warehouse and supplier codes to the dialog before
        ' showing it.
        Formulario.Caso = "ARTICULO_BYALMACEN"
        Formulario.AlmacenBusqueda = Txt_CodAlmacen.Text
        Formulario.ProveedorBusqueda = Txt_CodProveedor.Text
        Formulario.Text = "Buscar Articulo"
        Formulario.Lbl_Buscar.Text = "Código/Nombre"
        ' ShowDialog blocks until the search form closes. The form is then disposed, and its
        ' result is read only from Ds_GBusqueda.
        Formulario.ShowDialog()
        Formulario.Dispose()

        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ' Copy duplicates schema and rows, so ds_Articulo keeps the selection after the shared
            ' Ds_GBusqueda is reset on the next line. The reset leaves Ds_GBusqueda empty for the
            ' next search.
            ds_Articulo = Ds_GBusqueda.Copy()
        End If
        Ds_GBusqueda.Reset()
    End Sub

End Class
