' Sets up the article grid of the supplier credit note form and runs the article search that fills
' it. DarFormatoNotaCreditoProveedor hides every column, then shows, captions, orders, formats and
' sizes a fixed set chosen from the document type, the invoice box, the currency and the global
' POS settings. The search button checks warehouse, rate and currency before calling
' BuscarArticulo. BuscarArticulo opens the Frm_Busqueda dialog and copies its result from the
' shared Ds_GBusqueda into ds_Articulo. The click handler then passes either -1 or the first found
' line number to AsignarArticulo.
Imports System.Data.SqlTypes
Imports DevComponents.DotNetBar
Imports System.Globalization

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole column layout on every call, so it can be rerun whenever the document
    ''' type, invoice, currency or supplier changes, and ends by handing the grid to
    ''' PintarCeldasEspeciales.
    ''' </summary>
    Private Sub DarFormatoNotaCreditoProveedor()
        ' With no document type selected the grid is formatted as for type "A".
        Dim EsNotaAbierta As String = "A"

        If Cbo_TipoDoc.SelectedValue IsNot Nothing Then EsNotaAbierta = CStr(Cbo_TipoDoc.SelectedValue)

        ' Hiding and locking every column first means only the columns switched on below appear,
        ' and nothing in the grid is editable.
        Me.Grd_Articulos.ReadOnly = True
        For i As Integer = 0 To Me.Grd_Articulos.Columns.Count - 1
            Me.Grd_Articulos.Columns(i).ReadOnly = True
            Me.Grd_Articulos.Columns(i).Visible = False
        Next

        Me.Grd_Articulos.Columns("NroLinea").Visible = True
        Me.Grd_Articulos.Columns("CodArticulo").Visible = True
        Me.Grd_Articulos.Columns("NombreArticulo").Visible = True
        ' The invoice quantity column only shows when an invoice number is typed and the type is
        ' "A"; with type "F", or an empty invoice box, it stays hidden.
        Me.Grd_Articulos.Columns("CantPendiente").Visible = ((Not String.IsNullOrWhiteSpace(Txt_Factura.Text)) AndAlso (EsNotaAbierta = "A"))
        Me.Grd_Articulos.Columns("Cantidad").Visible = True
        Me.Grd_Articulos.Columns("PorcDescuento").Visible = True
        Me.Grd_Articulos.Columns("CodImpuesto").Visible = True
        Me.Grd_Articulos.Columns("PorcImpuesto").Visible = True
        Me.Grd_Articulos.Columns("UndMed").Visible = True
        Me.Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        ' The withholding code columns follow the current supplier's ISLR and RRMM withholding
        ' flags.
        Me.Grd_Articulos.Columns("CodRetISLR").Visible = InfoProveedor.RetencionISLR
        Me.Grd_Articulos.Columns("CodRetRRMM").Visible = InfoProveedor.RetencionRRMM
        If Globales.ConfigPOS.ManejaLotes Then Me.Grd_Articulos.Columns("Lote").Visible = True

        ' Either serial-number or IMEI handling is enough to show the serial count column.
        If Globales.ConfigPOS.VentArticSerializado Or Globales.ConfigPOS.VentArticIMEI Then
            Me.Grd_Articulos.Columns("CantSeriales").Visible = True
        End If

        If Globales.ConfigPOS.ManejaUbicaciones Then Me.Grd_Articulos.Columns("Ubicacion").Visible = True

        ' Only the exact text "Bs" shows the bolivar amount columns; any other text, including an
        ' empty box, shows the USD set instead.
        If Cmb_Moneda.Text = "Bs" Then
            Me.Grd_Articulos.Columns("Precio").Visible = True
            Me.Grd_Articulos.Columns("MontoDescuento").Visible = True
            Me.Grd_Articulos.Columns("MontoImpuesto").Visible = True
            Me.Grd_Articulos.Columns("TotalLineaDespDesc").Visible = True
        Else
            Me.Grd_Articulos.Columns("PrecioUsd").Visible = True
            Me.Grd_Articulos.Columns("MontoDescuentoUsd").Visible = True
            Me.Grd_Articulos.Columns("MontoImpuestoUsd").Visible = True
            Me.Grd_Articulos.Columns("TotalLineaDespDescUsd").Visible = True
        End If

        ' Both currency sets get the same captions, so the grid reads the same whichever set is
        ' visible; every column named here must exist in the grid, or the lookup returns nothing
        ' and the property access fails.
        Me.Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Me.Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Me.Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Me.Grd_Articulos.Columns("CantPendiente").HeaderText = "Cant.Factura"
        Me.Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Me.Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Me.Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Me.Grd_Articulos.Columns("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Me.Grd_Articulos.Columns("Lote").HeaderText = "Lote"
        Me.Grd_Articulos.Columns("PorcDescuento").HeaderText = "% Desc."
        Me.Grd_Articulos.Columns("CodImpuesto").HeaderText = "Cod.Imp."
        Me.Grd_Articulos.Columns("PorcImpuesto").HeaderText = "% Imp."
        Me.Grd_Articulos.Columns("Precio").HeaderText = "Precio"
        Me.Grd_Articulos.Columns("MontoDescuentoUsd").HeaderText = "Descuento"
        Me.Grd_Articulos.Columns("MontoImpuestoUsd").HeaderText = "Impuesto"
        Me.Grd_Articulos.Columns("TotalLineaDespDescUsd").HeaderText = "SubTotal"
        Me.Grd_Articulos.Columns("Total").HeaderText = "Total"
        Me.Grd_Articulos.Columns("PrecioUsd").HeaderText = "Precio"
        Me.Grd_Articulos.Columns("MontoDescuento").HeaderText = "Descuento"
        Me.Grd_Articulos.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Me.Grd_Articulos.Columns("TotalLineaDespDesc").HeaderText = "SubTotal"
        Me.Grd_Articulos.Columns("TotalUsd").HeaderText = "Total"
        Me.Grd_Articulos.Columns("Serializado").HeaderText = "Serializado"
        Me.Grd_Articulos.Columns("IMEI").HeaderText = "IMEI"
        Me.Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"
        Me.Grd_Articulos.Columns("CodRetISLR").HeaderText = "Cod.ISLR"
        Me.Grd_Articulos.Columns("CodRetRRMM").HeaderText = "Cod.RRMM"

        ' Each listed column gets its position in this list as its display index, so NroLinea
        ' shows first and CodRetRRMM last among these; Ubicacion and NumDoc are not listed and get
        ' no display index here.
        Dim lista As New List(Of String) From
            {
                "NroLinea", "CodArticulo", "NombreArticulo", "CantPendiente", "Cantidad", "UndMed", "CantidadXUndMed",
                "Serializado", "IMEI", "CantSeriales", "FechaExpiracion", "Lote", "Precio", "PrecioUsd", "PorcDescuento",
                "MontoDescuento", "MontoDescuentoUsd", "CodImpuesto", "PorcImpuesto", "MontoImpuesto",
                "MontoImpuestoUsd", "TotalLineaDespDesc", "TotalLineaDespDescUsd", "Total", "TotalUsd",
                "CodRetISLR", "CodRetRRMM"
            }

        For v As Integer = 0 To lista.Count - 1
            Me.Grd_Articulos.Columns(lista(v)).DisplayIndex = v
        Next

        ' The culture choice tests for "USD", not "Bs": with "USD" every amount column uses en-US,
        ' and any other currency text uses VenezuelaFormat.
        Me.Grd_Articulos.Columns("Precio").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("MontoDescuento").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("MontoDescuentoUsd").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("MontoImpuestoUsd").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("TotalLineaDespDesc").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("TotalLineaDespDescUsd").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("Total").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Me.Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.FormatProvider =
            If(Me.Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        ' Quantity decimals come from the POS configuration; with NumDecimalesCantidad = 3 the
        ' format is "N3", and 12.5 shows with three decimal places.
        Me.Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        Me.Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Me.Grd_Articulos.Columns("CantPendiente").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Me.Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        ' The "c" currency format takes its symbol and separators from the FormatProvider chosen
        ' above; under en-US, 1234.5 shows as "$1,234.50".
        Me.Grd_Articulos.Columns("Precio").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("MontoDescuentoUsd").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("MontoImpuestoUsd").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("TotalLineaDespDesc").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("TotalLineaDespDescUsd").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("Total").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Format = "c"
        Me.Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"
        Me.Grd_Articulos.Columns("PorcDescuento").DefaultCellStyle.Format = "N2"
        Me.Grd_Articulos.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"
        Me.Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("CantPendiente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("MontoDescuentoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("MontoImpuestoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("TotalLineaDespDesc").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("TotalLineaDespDescUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Widths are in pixels and are set whether or not the column is visible; only visible ones
        ' count in the total below.
        Me.Grd_Articulos.Columns("NroLinea").Width = 60
        Me.Grd_Articulos.Columns("NumDoc").Width = 60
        Me.Grd_Articulos.Columns("Cantidad").Width = 70
        Me.Grd_Articulos.Columns("CantPendiente").Width = 70
        Me.Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Me.Grd_Articulos.Columns("Precio").Width = 70
        Me.Grd_Articulos.Columns("PrecioUsd").Width = 70
        Me.Grd_Articulos.Columns("CantSeriales").Width = 60
        Me.Grd_Articulos.Columns("PorcDescuento").Width = 60
        Me.Grd_Articulos.Columns("PorcImpuesto").Width = 60
        Me.Grd_Articulos.Columns("CodImpuesto").Width = 80
        Me.Grd_Articulos.Columns("CodRetISLR").Width = 70
        Me.Grd_Articulos.Columns("CodRetRRMM").Width = 70

        ' Evalua que todas las columnas que sean visibles sumen un tamaño menor a el tamaño del Datagrid
        Me.Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        ' Fixing the name column at 300 before the sum makes the total use a known width, not
        ' whatever the Fill mode gave it on an earlier call.
        Me.Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' If the visible columns add up to more than the grid, the name column stays at 300 and
        ' the grid scrolls sideways; otherwise Fill lets it take the spare width. For example, a
        ' total of 1000 on a 900-wide grid keeps 300, and a total of 800 switches to Fill.
        If Me.Grd_Articulos.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Me.Grd_Articulos.Width Then
            Me.Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Me.Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' Runs after the columns are shown and formatted.
        PintarCeldasEspeciales()
    End Sub

    ''' <summary>
    ''' Checks that a warehouse, a rate and a currency are set, in that order, focusing the first
    ''' missing field; only then does it search and assign an article.
    ''' </summary>
    Private Sub Btn_BusquedaArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BusquedaArticulo.Click
        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            Me.MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            Me.MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        ' Rejects any rate below 0.000001, so zero, negative and tiny rates all give the zero-rate
        ' message; for example, 0.0000005 is refused.
        If CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            Me.MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            Me.MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If

        ' On return, ds_Articulo holds either the dialog's copied result or the set loaded at the
        ' start of BuscarArticulo.
        BuscarArticulo()

        ' Nothing is assigned when the search produced no tables or no rows.
        If ds_Articulo.Tables.Count > 0 Then
            If ds_Articulo.Tables(0).Rows.Count > 0 Then
                Dim EsNotaAbierta As String = "A"

                If Cbo_TipoDoc.SelectedValue IsNot Nothing Then EsNotaAbierta = CStr(Cbo_TipoDoc.SelectedValue)

                ' With an invoice and type "F", AsignarArticulo gets -1 instead of a line number.
                ' In every other case it gets the NroLinea of the first found row, read as an
                ' integer.
                If (Not String.IsNullOrWhiteSpace(Txt_Factura.Text)) AndAlso (EsNotaAbierta = "F") Then
                    AsignarArticulo(-1)
                Else
                    AsignarArticulo(CInt(ds_Articulo.Tables(0).Rows(0)("NroLinea")))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the article search dialog and copies its result into ds_Articulo; the dialog returns
    ''' rows through the shared Ds_GBusqueda, not through a return value.
    ''' </summary>
    Private Sub BuscarArticulo()
        ' Reloading ds_Articulo before the dialog opens keeps a previous selection from surviving
        ' a search that returns no rows.
        ds_Articulo = Ws.GetArticuloAByCodBusqueda("0x0x0")
        Dim Frm_M As New Frm_Busqueda
        Frm_M.StartPosition = FormStartPosition.CenterScreen
        Dim EsNotaAbierta As String = "A"

        If Cbo_TipoDoc.SelectedValue IsNot Nothing Then EsNotaAbierta = CStr(Cbo_TipoDoc.SelectedValue)

        ' Uses the same invoice and type test as the CantPendiente column: with an invoice and
        ' type "A" the dialog searches that invoice's articles, and otherwise it searches articles
        ' and services.
        If (Not String.IsNullOrWhiteSpace(Txt_Factura.Text)) AndAlso (EsNotaAbierta = "A") Then
            Frm_M.Caso = "ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA"
        Else
            Frm_M.Caso = "ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR"
        End If

        Frm_M.Text = "Buscar Articulo"
        Frm_M.Lbl_Buscar.Text = "Código/Nombre"
        ' Shown modally, so the lines below run only after the dialog closes.
        Frm_M.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' Copy takes the tables with their data, so ds_Articulo keeps the rows after the
                ' shared set is reset below.
                ds_Articulo = Ds_GBusqueda.Copy
            End If
        End If
        ' Clearing the shared result means the next search starts empty and cannot reuse these
        ' rows.
        Ds_GBusqueda.Reset()
    End Sub

End Class
