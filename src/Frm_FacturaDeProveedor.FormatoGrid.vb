' Lays out the supplier-invoice items grid and reads the barcode box that adds items to it. The
' two layout routines follow the same sequence: hide every column and mark it read-only, show the
' ones that fit the mode and the current configuration, then set headers, order, number formats,
' alignment and widths. They end by calling PintarCeldasEspeciales. The currency combo decides
' whether the Bs or the Usd amount columns are shown and which culture formats them. The barcode
' handlers pass the trimmed text of Txt_Barra to BuscarArtCodBarra on Enter or on leaving the box,
' and clear it afterwards.
Imports System.Globalization
Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Formatos DataGrid"

    ''' <summary>
    ''' Invoice layout that shows prices, discounts, taxes, margin and new sale price. Every column
    ''' name used here must exist in Grd_Articulos, because each is looked up by name and a missing
    ''' one makes the call fail partway through the layout.
    ''' </summary>
    Private Sub DarFormatoFacturaProveedor()
        ' The grid is made read-only here, so nothing in the invoice layout can be edited.
        Grd_Articulos.ReadOnly = True

        ' Resets every column first, so columns left visible by an earlier call, such as the other
        ' layout or the other currency, do not stay on screen.
        For i As Integer = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns(i).ReadOnly = True
            Grd_Articulos.Columns(i).Visible = False
        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True

        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("PorcDescuento").Visible = True
        Grd_Articulos.Columns("CodImpuesto").Visible = True
        Grd_Articulos.Columns("PorcImpuesto").Visible = True
        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        Grd_Articulos.Columns("Mganancia").Visible = True
        Grd_Articulos.Columns("PrecNuevo").Visible = True
        ' The retention code columns follow the current supplier's flags rather than the POS
        ' configuration.
        Grd_Articulos.Columns("CodRetISLR").Visible = InfoProveedor.RetencionISLR
        Grd_Articulos.Columns("CodRetRRMM").Visible = InfoProveedor.RetencionRRMM


        If ConfigPOS.ManejaLotes Then
            Grd_Articulos.Columns("Lote").Visible = True

        End If

        ' One serial-count column serves both serialized and IMEI articles, so either setting
        ' shows it.
        If ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI Then
            Grd_Articulos.Columns("CantSeriales").Visible = True
        End If

        If ConfigPOS.ManejaUbicaciones Then
            Grd_Articulos.Columns("Ubicacion").Visible = True
        End If

        ' Exactly one set of amount columns is shown: the Bs set when the combo reads "Bs", and
        ' the Usd set for any other text.
        If Cmb_Moneda.Text = "Bs" Then
            Grd_Articulos.Columns("Precio").Visible = True
            Grd_Articulos.Columns("MontoDescuento").Visible = True
            Grd_Articulos.Columns("MontoImpuesto").Visible = True
            Grd_Articulos.Columns("TotalLineaDespDesc").Visible = True

        Else
            Grd_Articulos.Columns("PrecioUsd").Visible = True
            Grd_Articulos.Columns("MontoDescuentoUsd").Visible = True
            Grd_Articulos.Columns("MontoImpuestoUsd").Visible = True
            Grd_Articulos.Columns("TotalLineaDespDescUsd").Visible = True
        End If

        ' Headers are set on every column, hidden or not, so the labels are right whichever
        ' currency set is visible. The Bs and Usd columns share the same captions.
        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("CantPedido").HeaderText = "Ordenado"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Grd_Articulos.Columns("Lote").HeaderText = "Lote"

        Grd_Articulos.Columns("PorcDescuento").HeaderText = "% Desc."
        Grd_Articulos.Columns("CodImpuesto").HeaderText = "Cod.Imp."
        Grd_Articulos.Columns("PorcImpuesto").HeaderText = "% Imp."

        Grd_Articulos.Columns("Precio").HeaderText = "Precio"
        Grd_Articulos.Columns("MontoDescuentoUsd").HeaderText = "Descuento"
        Grd_Articulos.Columns("MontoImpuestoUsd").HeaderText = "Impuesto"
        Grd_Articulos.Columns("TotalLineaDespDescUsd").HeaderText = "SubTotal"
        Grd_Articulos.Columns("Total").HeaderText = "Total"


        Grd_Articulos.Columns("PrecioUsd").HeaderText = "Precio"
        Grd_Articulos.Columns("MontoDescuento").HeaderText = "Descuento"
        Grd_Articulos.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Grd_Articulos.Columns("TotalLineaDespDesc").HeaderText = "SubTotal"
        Grd_Articulos.Columns("TotalUsd").HeaderText = "Total"

        Grd_Articulos.Columns("Serializado").HeaderText = "Serializado"
        Grd_Articulos.Columns("IMEI").HeaderText = "IMEI"
        Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"
        Grd_Articulos.Columns("Mganancia").HeaderText = "Margen de Ganancia (%)"
        Grd_Articulos.Columns("PrecNuevo").HeaderText = "N. Precio de Venta"
        Grd_Articulos.Columns("CodRetISLR").HeaderText = "Cod.ISLR"
        Grd_Articulos.Columns("CodRetRRMM").HeaderText = "Cod.RRMM"

        ' Display order for the whole layout. Setting DisplayIndex to 0, 1, 2 and so on moves each
        ' listed column into that slot without disturbing the ones already placed. The listed
        ' columns therefore take the first positions in this order, and unlisted ones such as
        ' Ubicacion come after them.
        Dim Orden = New List(Of String) From {"NroLinea", "CodArticulo", "NombreArticulo", "CantPedido", "Cantidad", "UndMed", "CantidadXUndMed", "Serializado", "IMEI",
                                              "CantSeriales", "FechaExpiracion", "Lote", "Precio", "PrecioUsd", "PorcDescuento", "MontoDescuento", "MontoDescuentoUsd", "CodImpuesto", "PorcImpuesto", "MontoImpuesto", "MontoImpuestoUsd",
                                              "TotalLineaDespDesc", "TotalLineaDespDescUsd", "Total", "TotalUsd", "Mganancia", "PrecNuevo", "CodRetISLR", "CodRetRRMM"}

        For i As Integer = 0 To Orden.Count - 1
            Grd_Articulos.Columns(Orden(i)).DisplayIndex = i
        Next

        ' The culture depends on the currency, not on the column. With "USD" selected, every
        ' amount column uses en-US, so the "c" format below shows 1234.5 as $1,234.50. For any
        ' other text they use VenezuelaFormat.
        Grd_Articulos.Columns("Precio").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("MontoDescuentoUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("MontoImpuestoUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalLineaDespDesc").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalLineaDespDescUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("Total").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        ' The new sale price always uses en-US, whichever currency is selected.
        Grd_Articulos.Columns("PrecNuevo").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' The number of decimals for quantities comes from configuration. A setting of 3 gives
        ' "N3", so 12.5 is shown with three decimals. No FormatProvider is set on these columns,
        ' so the current culture picks the separators.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantPedido").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("Precio").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("MontoDescuentoUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("MontoImpuestoUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalLineaDespDesc").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalLineaDespDescUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("Total").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Format = "c"
        ' Serial counts are whole numbers, and percentages and margin use two decimals.
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"
        Grd_Articulos.Columns("PorcDescuento").DefaultCellStyle.Format = "N2"
        Grd_Articulos.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"
        Grd_Articulos.Columns("Mganancia").DefaultCellStyle.Format = "N2"
        Grd_Articulos.Columns("PrecNuevo").DefaultCellStyle.Format = "c"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPedido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("MontoDescuentoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("MontoImpuestoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalLineaDespDesc").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalLineaDespDescUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Mganancia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("PrecNuevo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' NumDoc gets a width even though this layout never makes it visible, so the width only
        ' matters if other code shows it.
        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("CantPedido").Width = 70
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns("Precio").Width = 70
        Grd_Articulos.Columns("PrecioUsd").Width = 70
        Grd_Articulos.Columns("CantSeriales").Width = 60
        Grd_Articulos.Columns("PorcDescuento").Width = 60
        Grd_Articulos.Columns("PorcImpuesto").Width = 60
        Grd_Articulos.Columns("CodImpuesto").Width = 80
        Grd_Articulos.Columns("Mganancia").Width = 60
        Grd_Articulos.Columns("PrecNuevo").Width = 70
        Grd_Articulos.Columns("CodRetISLR").Width = 70
        Grd_Articulos.Columns("CodRetRRMM").Width = 70

        ' Auto-size is turned off and the width pinned to 300 before the sum below is taken.
        ' Otherwise a column still in Fill mode from an earlier call would be counted at its
        ' stretched width.
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None


        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' Sums the widths of the visible columns and compares the total with the grid's width. For
        ' example, with visible columns adding up to 1100 and a grid 1000 wide, the name column
        ' stays fixed at 300 and the grid scrolls sideways. With a grid 1400 wide, the name column
        ' fills the spare space.
        If Grd_Articulos.Columns.
                OfType(Of DataGridViewColumn).
                Where(Function(Col) Col.Visible = True).
                Select(Function(Col) Col.Width).Sum > Grd_Articulos.Width Then

            ' Keeps the name column fixed at 300 when the visible columns already overflow the
            ' grid.
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            ' Fill lets the article name take whatever width is left, so the grid has no empty
            ' area at its right edge.
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' Runs only after visibility, order and widths are final, so it sees the finished layout.
        PintarCeldasEspeciales()

    End Sub

    ''' <summary>
    ''' Layout for an invoice built from a purchase order. It shows the pending ordered quantity and
    ''' one cost and total pair, with no discount or tax columns. The grid itself is left editable,
    ''' unlike the invoice layout, but every column is still marked read-only below. A cell can
    ''' therefore be edited only if some other code clears ReadOnly on its column.
    ''' </summary>
    Private Sub DarFormatoFacturaProveedorOrden()
        Grd_Articulos.ReadOnly = False

        For i As Integer = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns(i).ReadOnly = True
            Grd_Articulos.Columns(i).Visible = False
        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        ' The ordered quantity is visible only in this layout; the invoice layout sets its header
        ' but never shows it.
        Grd_Articulos.Columns("CantPedido").Visible = True

        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        Grd_Articulos.Columns("Mganancia").Visible = True
        Grd_Articulos.Columns("PrecNuevo").Visible = True
        ' As in the invoice layout, the retention code columns follow the supplier's flags.
        Grd_Articulos.Columns("CodRetISLR").Visible = InfoProveedor.RetencionISLR
        Grd_Articulos.Columns("CodRetRRMM").Visible = InfoProveedor.RetencionRRMM


        If ConfigPOS.ManejaLotes Then
            Grd_Articulos.Columns("Lote").Visible = True

        End If

        If ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI Then
            Grd_Articulos.Columns("CantSeriales").Visible = True
        End If

        If ConfigPOS.ManejaUbicaciones Then
            Grd_Articulos.Columns("Ubicacion").Visible = True
        End If

        ' Only Price and Total from the chosen currency are shown; the discount and tax amount
        ' columns stay hidden.
        If Cmb_Moneda.Text = "Bs" Then
            Grd_Articulos.Columns("Precio").Visible = True
            Grd_Articulos.Columns("Total").Visible = True
        Else
            Grd_Articulos.Columns("PrecioUsd").Visible = True
            Grd_Articulos.Columns("TotalUsd").Visible = True
        End If


        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("CantPedido").HeaderText = "Cant.Pendiente Pedido"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Grd_Articulos.Columns("Lote").HeaderText = "Lote"

        ' In this layout the price columns are labelled as cost.
        Grd_Articulos.Columns("Precio").HeaderText = "Costo"
        Grd_Articulos.Columns("Total").HeaderText = "Total"
        Grd_Articulos.Columns("PrecioUsd").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalUsd").HeaderText = "Total"

        Grd_Articulos.Columns("Serializado").HeaderText = "Serializado"
        Grd_Articulos.Columns("IMEI").HeaderText = "IMEI"
        Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"

        ' This list has no margin, new price or retention columns. Those columns can still be
        ' visible, so they are placed after every listed column, in whatever order they already
        ' had.
        Dim Orden = New List(Of String) From {"NroLinea", "CodArticulo", "NombreArticulo", "CantPedido", "Cantidad", "UndMed", "CantidadXUndMed", "Serializado", "IMEI",
                                              "CantSeriales", "FechaExpiracion", "Lote", "Precio", "PrecioUsd", "PorcDescuento", "MontoDescuento", "MontoDescuentoUsd", "CodImpuesto", "PorcImpuesto",
                                              "MontoImpuesto", "MontoImpuestoUsd", "TotalLineaDespDesc", "TotalLineaDespDescUsd", "Total", "TotalUsd"}

        For i As Integer = 0 To Orden.Count - 1
            Grd_Articulos.Columns(Orden(i)).DisplayIndex = i
        Next

        ' Same culture rule as the invoice layout: en-US when "USD" is selected, VenezuelaFormat
        ' otherwise. It applies to both currency sets.
        Grd_Articulos.Columns("Precio").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("Total").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' Quantity decimals come from the same configuration setting as in the invoice layout.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantPedido").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("Precio").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("Total").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPedido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("PrecioUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("CantPedido").Width = 70
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        ' Price columns are 60 wide here, against 70 in the invoice layout.
        Grd_Articulos.Columns("Precio").Width = 60
        Grd_Articulos.Columns("PrecioUsd").Width = 60
        Grd_Articulos.Columns("CantSeriales").Width = 60
        ' Pinned to 300 before the overflow check for the same reason as in the invoice layout, so
        ' the sum counts this column at its fixed width.
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None

        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' Same overflow check: if the visible widths add up to more than the grid width, the name
        ' stays at 300; otherwise it fills the rest.
        If Grd_Articulos.Columns.
                OfType(Of DataGridViewColumn).
                Where(Function(Col) Col.Visible = True).
                Select(Function(Col) Col.Width).Sum > Grd_Articulos.Width Then

            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' As in the invoice layout, this is called only after the columns are fully arranged.
        PintarCeldasEspeciales()
    End Sub

#End Region

#Region "GRID"

    ''' <summary>
    ''' Enter submits the scanned or typed code. Marking the key as handled stops the Enter from
    ''' being processed any further by the form.
    ''' </summary>
    Private Sub Txt_Barra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Barra.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            ' Trim removes surrounding spaces, so input made only of spaces counts as empty and is
            ' ignored.
            Dim CodBarra As String = Trim(Txt_Barra.Text)

            ' A lone "*" opens the article search through its button instead of being looked up as
            ' a barcode. The box is cleared so the "*" is not searched for again.
            If CodBarra = "*" Then
                Btn_BusquedaArticulo.PerformClick()
                Txt_Barra.Text = ""
                Exit Sub
            End If

            ' Clearing the box after the lookup means the Leave handler finds it empty when focus
            ' moves on, so the same code is not searched twice.
            If CodBarra.Length > 0 Then
                BuscarArtCodBarra(CodBarra)
                Txt_Barra.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the lookup when focus leaves the box with text still in it, so a code typed without
    ''' pressing Enter is not lost. This handler has no "*" check, so a lone "*" is passed to
    ''' BuscarArtCodBarra like any other code.
    ''' </summary>
    Private Sub Txt_Barra_Leave(sender As Object, e As EventArgs) Handles Txt_Barra.Leave
        Dim CodBarra As String = Trim(Txt_Barra.Text)
        If CodBarra.Length > 0 Then
            BuscarArtCodBarra(CodBarra)
            Txt_Barra.Text = ""
        End If
    End Sub

#End Region

End Class
