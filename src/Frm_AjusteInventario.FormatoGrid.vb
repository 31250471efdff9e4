' Lays out the inventory-adjustment article grid and handles the two ways of adding an article to
' it: typing a code and opening a search dialog. DarFormato first hides every column. It then
' shows only those allowed by the document status, the POS configuration flags and the selected
' currency, and sets headers, order, number formats, alignment and widths. Last, it decides
' whether the article-name column stretches. Codes typed in Txt_Barra reach BuscarArtCodBarra on
' Enter or when the box loses focus. That method, like the search button, checks adjustment type,
' warehouse, rate and currency in the same order before doing anything else.
Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    Private Sub DarFormato()

        ' Every column is made read-only and hidden first, so only the columns named below ever
        ' appear. Any other column the data source brings stays invisible.
        Grd_Articulos.ReadOnly = True
        For i As Integer = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns.Item(i).ReadOnly = True
            Grd_Articulos.Columns.Item(i).Visible = False
        Next

        Grd_Articulos.Columns.Item("NroLinea").Visible = True
        Grd_Articulos.Columns.Item("CodArticulo").Visible = True
        Grd_Articulos.Columns.Item("NombreArticulo").Visible = True
        ' Stock columns are shown only while the status label text is not exactly "Guardado". Once
        ' the document reads as saved, the current and final stock disappear.
        Grd_Articulos.Columns.Item("Existencia").Visible = If(Lbl_Estatus.Text <> "Guardado", True, False)
        Grd_Articulos.Columns.Item("StockFinal").Visible = If(Lbl_Estatus.Text <> "Guardado", True, False)

        Grd_Articulos.Columns.Item("Cantidad").Visible = True
        Grd_Articulos.Columns.Item("UndMed").Visible = True
        Grd_Articulos.Columns.Item("CantidadXUndMed").Visible = True

        If Globales.ConfigPOS.ManejaLotes Then Grd_Articulos.Columns.Item("Lote").Visible = True
        ' CantSeriales appears when either flag is on, while each of Serializado and IMEI follows
        ' its own flag. For example, with serialized on and IMEI off, Serializado and CantSeriales
        ' show and IMEI stays hidden.
        If Globales.ConfigPOS.VentArticSerializado Or Globales.ConfigPOS.VentArticIMEI Then
            Grd_Articulos.Columns.Item("Serializado").Visible = Globales.ConfigPOS.VentArticSerializado
            Grd_Articulos.Columns.Item("IMEI").Visible = Globales.ConfigPOS.VentArticIMEI
            Grd_Articulos.Columns.Item("CantSeriales").Visible = True
        End If
        If Globales.ConfigPOS.ManejaUbicaciones Then Grd_Articulos.Columns.Item("Ubicacion").Visible = True
        ' Only the exact text "Bs" shows the local Costo/Total pair. Any other currency text,
        ' including "USD", shows the CostoUsd/TotalUsd pair instead.
        If Cmb_Moneda.Text = "Bs" Then
            Grd_Articulos.Columns.Item("Costo").Visible = True
            Grd_Articulos.Columns.Item("Total").Visible = True
        Else
            Grd_Articulos.Columns.Item("CostoUsd").Visible = True
            Grd_Articulos.Columns.Item("TotalUsd").Visible = True
        End If


        'Colocar nombre de cabeceras
        Grd_Articulos.Columns.Item("NroLinea").HeaderText = "Nro.Linea"
        ' Headers, order and styles are applied to hidden columns too, so each name used from here
        ' on must be a column of the grid.
        Grd_Articulos.Columns.Item("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns.Item("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns.Item("Existencia").HeaderText = "Stock Actual"
        Grd_Articulos.Columns.Item("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns.Item("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns.Item("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns.Item("StockFinal").HeaderText = "Stock Final"
        Grd_Articulos.Columns.Item("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Grd_Articulos.Columns.Item("Lote").HeaderText = "Lote"
        Grd_Articulos.Columns.Item("Costo").HeaderText = "Costo"
        Grd_Articulos.Columns.Item("Total").HeaderText = "Total"
        Grd_Articulos.Columns.Item("CostoUsd").HeaderText = "Costo"
        Grd_Articulos.Columns.Item("TotalUsd").HeaderText = "Total"
        Grd_Articulos.Columns.Item("Serializado").HeaderText = "Serializado"
        Grd_Articulos.Columns.Item("IMEI").HeaderText = "IMEI"
        Grd_Articulos.Columns.Item("CantSeriales").HeaderText = "Seriales/IMEIs"

        ' The display order is fixed whatever is visible. Hidden columns keep their slot, so the
        ' visible ones still read left to right in this sequence.
        Grd_Articulos.Columns.Item("NroLinea").DisplayIndex = 0
        Grd_Articulos.Columns.Item("CodArticulo").DisplayIndex = 1
        Grd_Articulos.Columns.Item("NombreArticulo").DisplayIndex = 2
        Grd_Articulos.Columns.Item("Existencia").DisplayIndex = 3
        Grd_Articulos.Columns.Item("Cantidad").DisplayIndex = 4
        Grd_Articulos.Columns.Item("UndMed").DisplayIndex = 5
        Grd_Articulos.Columns.Item("CantidadXUndMed").DisplayIndex = 6
        Grd_Articulos.Columns.Item("StockFinal").DisplayIndex = 7
        Grd_Articulos.Columns.Item("Serializado").DisplayIndex = 8
        Grd_Articulos.Columns.Item("IMEI").DisplayIndex = 9
        Grd_Articulos.Columns.Item("CantSeriales").DisplayIndex = 10
        Grd_Articulos.Columns.Item("FechaExpiracion").DisplayIndex = 11
        Grd_Articulos.Columns.Item("Lote").DisplayIndex = 12
        Grd_Articulos.Columns.Item("Costo").DisplayIndex = 13
        Grd_Articulos.Columns.Item("Total").DisplayIndex = 14
        Grd_Articulos.Columns.Item("CostoUsd").DisplayIndex = 15
        Grd_Articulos.Columns.Item("TotalUsd").DisplayIndex = 16

        ' The provider chosen here decides the symbol and separators of the "c" format set below.
        ' The same provider goes to all four money columns: en-US when the currency text is "USD",
        ' VenezuelaFormat for anything else.
        Grd_Articulos.Columns.Item("Costo").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns.Item("CostoUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns.Item("Total").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns.Item("TotalUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Grd_Articulos.Columns.Item("NroLinea").DefaultCellStyle.Format = "N0"
        ' The quantity decimals come from configuration. For example, NumDecimalesCantidad = 3
        ' gives "N3", so a quantity of 12.5 shows as 12.500 with group separators.
        Grd_Articulos.Columns.Item("Cantidad").DefaultCellStyle.Format = $"N{Globales.ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns.Item("Existencia").DefaultCellStyle.Format = $"N{Globales.ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns.Item("StockFinal").DefaultCellStyle.Format = $"N{Globales.ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns.Item("CantidadXUndMed").DefaultCellStyle.Format = $"N{Globales.ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns.Item("Costo").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns.Item("CostoUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns.Item("Total").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns.Item("TotalUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns.Item("CantSeriales").DefaultCellStyle.Format = "N0"

        Grd_Articulos.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("StockFinal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("CostoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' These pixel widths, together with the 300 given to the name column, are what the
        ' visible-width sum below adds up.
        Grd_Articulos.Columns.Item("NroLinea").Width = 60
        Grd_Articulos.Columns.Item("NumDoc").Width = 60
        Grd_Articulos.Columns.Item("Cantidad").Width = 70
        Grd_Articulos.Columns.Item("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns.Item("Existencia").Width = 70
        Grd_Articulos.Columns.Item("StockFinal").Width = 70
        Grd_Articulos.Columns.Item("Costo").Width = 60
        Grd_Articulos.Columns.Item("CostoUsd").Width = 60
        Grd_Articulos.Columns.Item("CantSeriales").Width = 60

        'Ajustar texto de la descripción del producto
        Grd_Articulos.Columns.Item("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        ' The name column starts at a fixed 300 so that the sum below counts a definite width for
        ' it.
        Grd_Articulos.Columns.Item("NombreArticulo").Width = 300

        ' The widths of the visible columns are compared with the grid width. If they add up to
        ' more, the name column keeps its fixed 300 and the grid scrolls sideways. Otherwise Fill
        ' lets it take the leftover space; for example, a sum of 900 in a 1000-wide grid gives the
        ' name column the extra room.
        If (From Col As DataGridViewColumn In Grd_Articulos.Columns
            Where Col.Visible Select Col.Width).Sum > Grd_Articulos.Width Then

            Grd_Articulos.Columns.Item("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns.Item("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns.Item("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' Runs only after every column setting above is in place.
        PintarCeldasEspeciales()

    End Sub

    Private Sub Txt_Barra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Barra.KeyDown

        ' Only Enter submits the code, and marking the key handled stops further processing of
        ' that Enter by the text box.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.Handled = True

        Dim Codigo As String = Trim(Txt_Barra.Text)
        ' A lone "*" opens the article search through the button, so the button's own checks
        ' apply. Any other non-empty code goes to the barcode lookup, and blank input does
        ' nothing.
        If Codigo = "*" Then
            Btn_BusquedaArticulo.PerformClick()
            Txt_Barra.Text = ""
        Else
            If Codigo.Length > 0 Then
                BuscarArtCodBarra(Codigo)
                Txt_Barra.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Leaving the box also submits pending text, so a code typed without Enter is still looked up.
    ''' After an Enter the box is already cleared, so leaving it does not repeat the lookup. Here
    ''' "*" is not special and is passed on as a code.
    ''' </summary>
    Private Sub Txt_Barra_Leave(sender As Object, e As EventArgs) Handles Txt_Barra.Leave

        Dim Codigo As String = Trim(Txt_Barra.Text)
        If Codigo.Length > 0 Then
            BuscarArtCodBarra(Codigo)
            Txt_Barra.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Codigo is untyped, so it arrives as Object. Each failed check shows a warning, focuses the
    ''' offending control and returns. The callers clear the text box even when a check fails.
    ''' </summary>
    Private Sub BuscarArtCodBarra(Codigo)
        If Trim(Cbo_TipoDoc.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Tipo de Ajuste", Globales.TipoMensaje.Advertencia)
            Cbo_TipoDoc.Focus()
            Exit Sub
        End If

        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If

        ' A blank rate is refused first. The check below then refuses any rate under 0.000001,
        ' which covers zero and negative values. CDec on non-numeric text raises an error, and
        ' this method has no handler for it.
        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        'dudoso
        If CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If


        ' The currency must be chosen here because DarFormato's column and format choices depend
        ' on its text.
        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If

        ' The typed code is first mapped through GetBarrasPOS; an empty result keeps the code as
        ' typed. The article lookup then fills the form-level ds_Articulo.
        Dim CodigoA As String = Ws.GetBarrasPOS(Codigo)
        If CodigoA <> "" Then Codigo = CodigoA

        ds_Articulo = Ws.GetArticuloAByCodBusqueda(Codigo)

        ' BuscarArticulo runs only when the first table has at least one row. An unknown code ends
        ' silently, without a message, and the warehouse code is passed untrimmed.
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            BuscarArticulo(Codigo, Txt_CodAlmacen.Text)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the same five checks, in the same order, as BuscarArtCodBarra, so a change to one
    ''' set should be matched in the other.
    ''' </summary>
    Private Sub Btn_BusquedaArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BusquedaArticulo.Click

        If Trim(Cbo_TipoDoc.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Tipo de Ajuste", Globales.TipoMensaje.Advertencia)
            Cbo_TipoDoc.Focus()
            Exit Sub
        End If

        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        'dudoso
        If CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If


        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If

        ' Caso is set to "BUSCARARTICULOAJUSTE" before the dialog opens. The focus call happens
        ' before the form is shown. Nothing is read back from the dialog after ShowDialog returns,
        ' and Using disposes it right after.
        Using Frm As New Frm_Busqueda
        With Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARARTICULOAJUSTE"
            .Text = "Buscar producto"
            .Lbl_Buscar.Text = "Código/Nombre"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
        End Using

    End Sub

End Class
