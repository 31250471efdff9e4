' Shapes the article grid of the merchandise transfer request form and drives the path from a
' typed code or the search dialog to a validated line ready to add. A scanned or typed code goes
' through BuscarArtCodBarra, which checks the origin warehouse, exchange rate and currency,
' resolves barcodes, and hands off to BuscarArticulo. BuscarArticulo loads the article's stock for
' the origin warehouse into the shared ds_Articulo field, rejects blocked, non-purchase or
' non-inventory articles, and fills the entry fields. Btn_Agregar then runs
' ValidarArticuloAgregar, and AgregarArticulo is called only when it returns "0". DarFormato is
' separate: it hides, orders, formats and sizes the grid's columns from the current status and
' currency.
Partial Public Class Frm_SolicitudTrasladoMercancia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides every column, then shows only a fixed set, so any column the data source adds later
    ''' stays hidden unless it is named here.
    ''' </summary>
    Private Sub DarFormato()

        Grd_Articulos.ReadOnly = True
        Dim i As Integer
        For i = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns.Item(i).ReadOnly = True
            Grd_Articulos.Columns.Item(i).Visible = False
        Next
        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Existencia").Visible = True
        Grd_Articulos.Columns("StockMin").Visible = True
        Grd_Articulos.Columns("StockMax").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        ' The pending-quantity columns appear only while the status label reads exactly
        ' "Guardado"; any other status text hides them.
        Grd_Articulos.Columns("CantPendiente").Visible = Lbl_Estatus.Text = "Guardado"
        Grd_Articulos.Columns("CantPendienteXUndMed").Visible = Lbl_Estatus.Text = "Guardado"

        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Existencia").HeaderText = "Stock Actual"
        Grd_Articulos.Columns("StockMin").HeaderText = "Stock Min."
        Grd_Articulos.Columns("StockMax").HeaderText = "Stock Max."
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("CantPendiente").HeaderText = "Cant. Pendiente"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("CantPendienteXUndMed").HeaderText = "Cant. Pendiente x Und.Med"
        Grd_Articulos.Columns("Total").HeaderText = "Total"
        Grd_Articulos.Columns("TotalUsd").HeaderText = "Total"

        ' Gives the display order: DisplayIndex follows each name's position in this list, so
        ' NroLinea shows first whatever the data source order is.
        Dim List As List(Of String) = New List(Of String) From {
            "NroLinea",
            "CodArticulo",
            "NombreArticulo",
            "Existencia",
            "StockMin",
            "StockMax",
            "Cantidad",
            "CantPendiente",
            "UndMed",
            "CantidadXUndMed",
            "CantPendienteXUndMed",
            "Total",
            "TotalUsd"
        }
        For i = 0 To List.Count - 1
            Grd_Articulos.Columns(List(i)).DisplayIndex = i
        Next
        ' Total and TotalUsd use en-US formatting when the currency combo reads "USD" and
        ' Globales.VenezuelaFormat otherwise; with the "c" format set below, the currency symbol
        ' and separators come from this provider.
        Grd_Articulos.Columns.Item("Total").DefaultCellStyle.FormatProvider = If(Me.Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_Articulos.Columns.Item("TotalUsd").DefaultCellStyle.FormatProvider = If(Me.Cmb_Moneda.Text = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_Articulos.Columns.Item("NroLinea").DefaultCellStyle.Format = "N0"
        ' Quantity columns share one decimal count from the POS configuration; for example, a
        ' setting of 3 builds "N3", so 1234.5 shows with three decimals and group separators.
        Grd_Articulos.Columns.Item("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("CantPendiente").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("Existencia").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("StockMin").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("StockMax").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("CantidadXUndMed").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("CantPendienteXUndMed").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns.Item("Total").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns.Item("TotalUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("CantPendiente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("CantPendienteXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("StockMin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("StockMax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns.Item("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        Grd_Articulos.Columns.Item("NroLinea").Width = 60
        ' NumDoc gets a width but stays hidden, since the loop above hid it and it is not in the
        ' visible set.
        Grd_Articulos.Columns.Item("NumDoc").Width = 60
        Grd_Articulos.Columns.Item("Cantidad").Width = 70
        Grd_Articulos.Columns.Item("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns.Item("CantPendiente").Width = 70
        Grd_Articulos.Columns.Item("CantPendienteXUndMed").Width = 70
        Grd_Articulos.Columns.Item("Existencia").Width = 70
        Grd_Articulos.Columns.Item("StockMin").Width = 70
        Grd_Articulos.Columns.Item("StockMax").Width = 70
        ' The name column is fixed at 300 before the sum so that it counts as 300, not as a width
        ' left over from an earlier Fill.
        Grd_Articulos.Columns.Item("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns.Item("NombreArticulo").Width = 300
        ' Adds up the widths of visible columns only; for example, visible widths of 1000 in an
        ' 900-wide grid keep the name column fixed at 300 with scrolling, while a 1200-wide grid
        ' lets it fill the extra 200.
        Dim columnSum As Integer = Grd_Articulos.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum()
        If columnSum > Grd_Articulos.Width Then
            Grd_Articulos.Columns.Item("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns.Item("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns.Item("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' Enter submits the typed text: a single "*" opens the search dialog, any other non-blank text
    ''' is looked up as a code, and blank text is ignored.
    ''' </summary>
    Private Sub Txt_Barra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Barra.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marks Enter as handled so the text box does no further processing of the key.
            e.Handled = True
            Dim Articulo As String = Trim(Txt_Barra.Text)
            If Articulo = "*" Then
                ' PerformClick runs the search handler at once, and that handler shows a modal
                ' dialog, so the field is cleared only after the dialog closes.
                Btn_BusquedaArticulo.PerformClick()
                Txt_Barra.Text = ""
            ElseIf Articulo.Length > 0 Then
                ' Clearing before the lookup means that when BuscarArticulo moves focus to
                ' Txt_Cantidad, the Leave handler finds an empty box and does not search a second
                ' time.
                Txt_Barra.Text = ""
                Me.BuscarArtCodBarra(Articulo)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving the box with text still in it runs the same lookup, so a code typed without pressing
    ''' Enter is still searched.
    ''' </summary>
    Private Sub Txt_Barra_Leave(sender As Object, e As EventArgs) Handles Txt_Barra.Leave
        Dim Articulo As String = Trim(Txt_Barra.Text)
        If Articulo.Length > 0 Then
            Me.BuscarArtCodBarra(Articulo)
            Txt_Barra.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The parameter is untyped; it arrives as the raw code and is overwritten with the article
    ''' code when the barcode lookup finds one.
    ''' </summary>
    Private Sub BuscarArtCodBarra(Codigo)
        If Trim(Txt_CodAlmOrigen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmOrigen.Focus()
            Return
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If
        ' Any rate below 0.000001 fails here, negatives included; for example, 0.0000005 is
        ' rejected and 0.5 passes.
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

        ' A non-empty result from the barcode lookup replaces the scanned code, so later lookups
        ' use that result instead.
        Dim ArtReturn As String = Globales.Ws.GetBarrasPOS(CStr(Codigo))
        If ArtReturn <> "" Then Codigo = ArtReturn

        ' The code is used only if this lookup returns at least one row; if not, the method ends
        ' quietly with no message.
        ds_Articulo = Globales.Ws.GetArticuloAByCodBusqueda(CStr(Codigo))
        If ds_Articulo.Tables.Count > 0 Then
            If ds_Articulo.Tables(0).Rows.Count > 0 Then
                ' The search result only confirms the article exists; BuscarArticulo loads it
                ' again with stock for the origin warehouse.
                Me.BuscarArticulo(CStr(Codigo), Txt_CodAlmOrigen.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the same warehouse, rate and currency checks as BuscarArtCodBarra before opening the
    ''' search dialog, so a search cannot start without them.
    ''' </summary>
    Private Sub Btn_BusquedaArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BusquedaArticulo.Click
        If Trim(Txt_CodAlmOrigen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmOrigen.Focus()
            Return
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If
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

        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        ' The Caso value selects which search the shared dialog performs; this handler does
        ' nothing with what the dialog returns.
        F.Caso = "BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA"
        F.Text = "Buscar Articulo"
        F.Lbl_Buscar.Text = "Código/Nombre"
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads the article together with its stock in the given warehouse and prepares the entry
    ''' fields; if no row comes back, the fields are left untouched.
    ''' </summary>
    Sub BuscarArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String)
        ' Clears the dataset the field currently holds before the field is pointed at the new
        ' result.
        Me.ds_Articulo.Reset()
        ds_Articulo = Globales.Ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)
        If ds_Articulo.Tables.Count > 0 Then
            If ds_Articulo.Tables(0).Rows.Count > 0 Then
                ' Checks run in order blocked, purchase, inventoriable; the first failure shows
                ' its message, clears the entry fields and stops.
                If ds_Articulo.Tables(0).Rows(0)("Bloqueado") Then
                    MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.LimpiarAgregar()
                    Exit Sub
                End If
                If Not ds_Articulo.Tables(0).Rows(0)("ArtCompra") Then
                    MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.LimpiarAgregar()
                    Exit Sub
                End If
                If Not ds_Articulo.Tables(0).Rows(0)("ArtInv") Then
                    MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo inventariable, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.LimpiarAgregar()
                    Exit Sub
                End If

                ' A null code or name becomes an empty field, so a null code later fails the "Debe
                ' ingresar un Artículo" check.
                If IsDBNull(ds_Articulo.Tables(0).Rows(0)("CodArticulo")) Then
                    Txt_CodArticulo.Text = ""
                Else
                    Txt_CodArticulo.Text = CStr(ds_Articulo.Tables(0).Rows(0)("CodArticulo"))
                End If

                If IsDBNull(ds_Articulo.Tables(0).Rows(0)("NomArticulo")) Then
                    Txt_Descripcion.Text = ""
                Else
                    Txt_Descripcion.Text = CStr(ds_Articulo.Tables(0).Rows(0)("NomArticulo"))
                End If


                ' Only a "Pesable" value equal to "SI" after UCase allows decimals; any other
                ' value means whole units only.
                PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)
                If PermiteDecimales Then
                    ' The quantity starts at zero with 2 or 0 decimals to match, and is selected
                    ' so that typing replaces it.
                    Txt_Cantidad.Text = FormatNumber(0, 2)
                Else
                    Txt_Cantidad.Text = FormatNumber(0, 0)
                End If
                Txt_Cantidad.Focus()
                Txt_Cantidad.SelectAll()
            End If
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        ' The validator returns "0" when every check passes and "1" after it has shown the first
        ' failing message.
        If ValidarArticuloAgregar() = "0" Then
            Me.AgregarArticulo()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, usually moving focus to the field
    ''' at fault.
    ''' </summary>
    Public Function ValidarArticuloAgregar() As String
        If Len(Trim(Txt_CodArticulo.Text)) = 0 Then
            MensajeLocal("Debe ingresar un Artículo", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If


        If Len(Trim(Txt_Cantidad.Text)) = 0 Then
            MensajeLocal("Debe ingresar una Cantidad", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"
        End If
        ' As with the rate, any quantity below 0.000001 fails, so zero and negatives are both
        ' rejected.
        If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
            MensajeLocal("La cantidad a ingresar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"
        End If

        If Len(Trim(Txt_CodAlmOrigen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmOrigen.Focus()
            Return "1"
        End If


        If Len(Trim(Txt_CodSucDestino.Text)) = 0 Then
            MensajeLocal("Debe seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
            Txt_CodSucDestino.Focus()
            Return "1"
        End If

        ' Compares the raw texts without trimming; the origin is known to be non-blank here, so a
        ' match means the same warehouse code.
        If Txt_CodAlmOrigen.Text = Txt_CodAlmDestino.Text Then
            MensajeLocal("El almacen Origen tiene que ser distinto al Almacen Destino", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmDestino.Focus()
            Return "1"
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"
        End If
        If CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Return "1"
        End If
        ' A code already in the document is rejected and the entry fields are cleared, so an
        ' article can appear only once.
        If Me.ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
            MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
            Me.LimpiarAgregar()
            Return "1"
        End If

        Return "0"
    End Function
End Class
