''' <summary>
''' Lists inventory movements per product in summary form. The user picks a cash register, a date
''' range, and either one article code or an article group with a category; Btn_Aceptar sends these
''' filters to the Ws service, binds the returned table to Data_Auditoria, lays it out with
''' DarFormato and sums sold, returned and net quantities with Totalizar. The form-level DataSet
''' datos holds the latest result, and printing hands a copy of it to ReportsLaunch through
''' Data_Reporte. The two radio buttons decide which filter controls are enabled, and the Loaded
''' flag lets Resize rerun DarFormato only once the load handler has reached the combo filling.
''' </summary>
Public Class Frm_ListaMovimientoProductoInventarioResumido
    ''' <summary>
    ''' Gates the Resize handler, which calls DarFormato. That call needs the grid's named columns,
    ''' so it must not run before the form is set up.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Holds the most recent service result bound to the grid. Printing copies it, and Btn_Aceptar
    ''' and Btn_Salir replace it.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde, fechahasta As Date
    Dim fecha1, fecha2 As Date
    ''' <summary>
    ''' Cleared whenever either radio button is checked and when the form is reset.
    ''' </summary>
    Public CodArticulo As String = ""
    ''' <summary>
    ''' Every path in this form sets this to "Bs", so DarFormato always picks VenezuelaFormat rather
    ''' than the en-US culture.
    ''' </summary>
    Public Moneda As String = ""
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            ' The progress display opened here is closed by CerrarSplashRobusto once the report
            ' form has been shown.
            Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            Reporte = "Listado Movimiento Por Producto Resumido"

            ' A non-empty code box passes the typed article code. Otherwise the group
            ' combo's display text is passed.
            If Txt_CodArticulo.Text <> "" Then
                ReportsLaunch.Articulo = Trim(Txt_CodArticulo.Text)
            Else
                ReportsLaunch.Articulo = Cbo_GrupoArt.Text
            End If


            ' The report receives a copy, so later queries that clear or replace datos do not
            ' alter the data the report was given.
            Data_Reporte = datos.Copy
            If ReportsLaunch.Created = False Then
                ReportsLaunch.Show()
            Else
                ' An already created report form is closed and shown again. The Articulo value
                ' chosen above is held across Close and set again, so the reopened form gets the
                ' current selection.
                Dim ArticuloReporte = ReportsLaunch.Articulo
                ReportsLaunch.Close()
                ReportsLaunch.Articulo = ArticuloReporte
                ReportsLaunch.Show()
            End If
            Try
                ' Any failure while closing the progress display is swallowed, so printing never
                ' stops here.
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub Frm_ListaMovimientoProductoInventarioResumido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The grid is prepared before any data source is bound to it.
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Only the end date is capped at today. The start date has no upper bound, and Btn_Aceptar
        ' rejects a start later than the end.
        DateHasta.MaxDate = Date.Today

        ' When the filter flag is on, both pickers refuse dates before the configured filter date.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If


        ' Loaded is set before the combos and grid are filled. A Resize that arrives before the
        ' columns exist makes DarFormato throw, and the Resize handler swallows that exception.
        Loaded = True
        LlenarCombo()
        LlenarComboGrupos()
        LlenarComboCategoria()

        Moneda = "Bs"
        ' Placeholder arguments (empty filters, both dates 1900-01-01) bind the grid to a table
        ' that carries the columns DarFormato looks up by name.
        datos = Ws.GetListadoMovimientoPorProductoResumido("", CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub LlenarCombo()
        Dim DT As New DataSet
        DT = Ws.GetCajaSelectAll
        Dim DT_ As New DataSet
        ' Clone copies only the schema, so the first row added is the "TODAS" entry and the
        ' service rows follow it. Index 0 is therefore always the all-registers choice.
        DT_ = DT.Clone
        ' Rows.Add fills the first two columns in order, so the returned table's first two columns
        ' must accept these strings.
        DT_.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each NewProv As DataRow In DT.Tables(0).Rows
            DT_.Tables(0).ImportRow(NewProv)
        Next
        Cbo_Caja.DataSource = DT_.Tables(0)
        Cbo_Caja.DisplayMember = Trim(DT_.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(DT_.Tables(0).Columns("CodCaja").ColumnName)
        ' With "TODAS" selected, its value "TODAS" is what Btn_Aceptar sends as the register
        ' filter unless the user changes it.
        Cbo_Caja.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboGrupos()
        Dim DT As New DataSet
        DT = Ws.GetGrupoArticuloSAPB1All
        Dim DT_ As New DataSet
        DT_ = DT.Clone
        DT_.Tables(0).Rows.Add("TODOS", "TODOS")
        For Each NewProv As DataRow In DT.Tables(0).Rows
            DT_.Tables(0).ImportRow(NewProv)
        Next
        Cbo_GrupoArt.DataSource = DT_.Tables(0)
        Cbo_GrupoArt.DisplayMember = Trim(DT_.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(DT_.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboCategoria()
        Dim DT As New DataSet
        DT = Ws.GetCategoriasAll
        Dim DT_ As New DataSet
        DT_ = DT.Clone
        ' Same pattern again, with the category list headed by "TODAS".
        DT_.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each NewProv As DataRow In DT.Tables(0).Rows
            DT_.Tables(0).ImportRow(NewProv)
        Next
        Cbo_Categoria.DataSource = DT_.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(DT_.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(DT_.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0
    End Sub


    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        Rd_grupo.Checked = False
        Rd_articulo.Checked = False
        Txt_CodArticulo.Text = ""
        txt_tventas.Text = ""
        CodArticulo = ""
        ' With the register text blanked, Btn_Aceptar stops at its first check until a register is
        ' chosen again.
        Cbo_Caja.Text = ""
        Cbo_GrupoArt.Text = ""
        txt_tventas.Text = 0
        Txt_tdev.Text = 0
        Txt_ttrans.Text = 0
        ' The grid is rebound with the same placeholder query as at load, so DarFormato finds its
        ' columns again after the reset.
        datos = Ws.GetListadoMovimientoPorProductoResumido("", CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        ' The previous result is cleared before validation. A query rejected below therefore
        ' leaves the grid empty rather than showing stale rows.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
            Data_Auditoria.DataSource = Nothing
        End If

        If Cbo_Caja.Text = "" Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Return
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        ' Both pickers carry time-of-day values. The comparison uses the full values, not just the
        ' dates.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return
        End If

        ' Validation order is register, dates, mode, then the chosen group or article. The first
        ' failure shows a red message and ends the handler.
        If Rd_grupo.Checked = False And Rd_articulo.Checked = False Then
            MensajeLocal("Debe seleccionar un articulo o grupo de articulos", Globales.TipoMensaje.Advertencia)
            Return
        End If

        If Rd_grupo.Checked = True Then
            If Cbo_GrupoArt.Text = "" Then
                MensajeLocal("Debe seleccionar un grupo de articulos", Globales.TipoMensaje.Advertencia)
                Return
            End If
        End If

        If Rd_articulo.Checked = True Then
            If Txt_CodArticulo.Text = "" Then
                MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
                Return
            End If
        End If

        Moneda = "Bs"
        ' SelectedValue is Nothing when no item is selected, and that is sent as an empty string.
        Dim caja As String = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
        Dim articulo As String = ""
        Dim grupo As String = ""
        Dim categoria As String = ""

        If Rd_grupo.Checked Then
            grupo = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
            categoria = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)

        Else
            articulo = Trim(Txt_CodArticulo.Text)

        End If

        datos = Ws.GetListadoMovimientoPorProductoResumido(caja, fechadesde, fechahasta, Moneda, articulo, grupo, categoria)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Data_Auditoria.Focus()
        Data_Auditoria.Select()
        ' Totalizar reads the table just bound as the grid's DataSource, so it must run after the
        ' rebinding.
        Totalizar()
    End Sub

    Private Sub DarFormato()


        ' Every column is hidden first, and then only the listed ones are shown. Any column the
        ' service adds stays hidden.
        For C As Integer = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(C).Visible = False
        Next

        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("NomArticulo").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("TipoDoc").Visible = True
        Data_Auditoria.Columns("NomMarca").Visible = True
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True

        If ConfigPOS.Interfaces.ReporteInvPorMarca = True Then
            Data_Auditoria.Columns("NomMarca").Visible = True
        End If

        ' The unit-of-measure columns are shown only when the configuration sells by unit of
        ' measure.
        If ConfigPOS.VentaPorUndMed Then
            Data_Auditoria.Columns("ArtUMVenta").Visible = True
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Data_Auditoria.Columns("ArtUMVenta").Visible = False
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = False
        End If


        ' Headers, order and formats are also set on the price and amount columns, which stay
        ' hidden above.
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Producto"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("Precio").HeaderText = "Precio"
        Data_Auditoria.Columns("PrecioDespDesc").HeaderText = "Precio Con Desc."
        Data_Auditoria.Columns("PrecioConIva").HeaderText = "Precio Con Iva"
        Data_Auditoria.Columns("SubTotalLinea").HeaderText = "SubTotal"
        Data_Auditoria.Columns("TotalDescuento").HeaderText = "Descuento"
        Data_Auditoria.Columns("BaseImponible").HeaderText = "Base Imponible"
        Data_Auditoria.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "Total"
        Data_Auditoria.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo"
        Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"


        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 2
        Data_Auditoria.Columns("NomArticulo").DisplayIndex = 3
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("NomMarca").DisplayIndex = 5
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 6
        Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 7
        Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 8

        Data_Auditoria.Columns("Precio").DisplayIndex = 9
        Data_Auditoria.Columns("PrecioDespDesc").DisplayIndex = 10
        Data_Auditoria.Columns("PrecioConIva").DisplayIndex = 11
        Data_Auditoria.Columns("SubTotalLinea").DisplayIndex = 12
        Data_Auditoria.Columns("TotalDescuento").DisplayIndex = 13
        Data_Auditoria.Columns("BaseImponible").DisplayIndex = 14
        Data_Auditoria.Columns("MontoImpuesto").DisplayIndex = 15
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 16

        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' "d" is the short date pattern of the grid's current culture.
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d" ' Fecha corta EJ: dd/mm/yyyy
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"

        ' "C2" formats with the currency symbol and group separators of this provider: en-US for
        ' USD, VenezuelaFormat otherwise.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)


        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "C2"


        Data_Auditoria.Columns("NomArticulo").Width = 200

        ' When the visible columns together are wider than the grid, the description keeps a fixed
        ' 200 width and the grid scrolls horizontally. Otherwise it fills the spare space. For
        ' example, visible widths summing to 900 on an 800-wide grid give the fixed width.
        If Data_Auditoria.Columns.OfType(Of DataGridViewColumn)().
             Where(Function(Col) Col.Visible).
             Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 200
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub

    Private Sub Totalizar()
        Dim CantidadVen As Decimal = 0 : Dim CantidadDev As Decimal = 0
        Dim Dt As DataTable : Dt = New DataTable
        ' This requires the grid to be bound to a DataTable. Btn_Aceptar always binds
        ' datos.Tables(0) before calling here.
        Dt = Data_Auditoria.DataSource


        ' Only rows with TipoDoc "FA" count as sales and only "NC" rows as returns. Other document
        ' types add to neither total.
        Dim ListVen = From t In Dt Where t.Field(Of String)("TipoDoc") = "FA"
        CantidadVen = ListVen.Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed"))


        Dim ListDev = From t In Dt Where t.Field(Of String)("TipoDoc") = "NC"
        ' The returns sum is negated so it shows as a positive amount. For example, FA quantities
        ' 5 and 3 with one NC of -2 give sales 8, returns 2 and net 6.
        CantidadDev = ListDev.Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed")) * (-1)

        txt_tventas.Text = FormatNumber(CantidadVen, 2)
        Txt_tdev.Text = FormatNumber(CantidadDev, 2)
        Txt_ttrans.Text = FormatNumber(CantidadVen - CantidadDev, 2)

    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : DateDesde.Focus()
        End If
    End Sub
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        ' Enter moves focus to the end date, and Handled keeps the key from being processed
        ' further.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : DateHasta.Focus()
        End If
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Only Tipo 1 (red, 10 s) and Tipo 2 (green, 5 s) show anything. Any other value leaves
        ' the status strip unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Restarting the timer gives each new message its full display time, even if an
                ' earlier one is still showing.
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping in the first tick makes the timer hide each message only once.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub


    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim M_Busqueda As New Frm_Busqueda
        M_Busqueda.StartPosition = FormStartPosition.CenterScreen
        M_Busqueda.Caso = "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO"
        M_Busqueda.Text = "Buscar producto"
        M_Busqueda.Lbl_Buscar.Text = "Código/Nombre"
        ' Show is non-modal, so this handler returns immediately and the search form stays open
        ' beside this one.
        M_Busqueda.Show()
        M_Busqueda.Txt_Filtro.Focus()
    End Sub


    Private Sub Rd_articulo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_articulo.CheckedChanged
        If Rd_articulo.Checked Then
            CodArticulo = ""
            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_Categoria.Enabled = False
            ' Clearing the group selection leaves Cbo_GrupoArt.Text empty in article mode.
            ' Printing then passes the code box text, or that empty text if the box is blank.
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub

    Private Sub Rd_grupo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_grupo.CheckedChanged
        If Rd_grupo.Checked Then
            Txt_CodArticulo.Enabled = False
            Cbo_GrupoArt.Enabled = True
            Cbo_Categoria.Enabled = True
            ' Switching to group mode discards any typed article code, so Btn_Aceptar and printing
            ' cannot pick up a stale code.
            Txt_CodArticulo.Text = ""
            CodArticulo = ""
            Btn_Busqueda.Enabled = False
        End If
    End Sub

    Private Sub Frm_ListaMovimientoProductoInventarioResumido_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Errors from DarFormato during resizing are swallowed, so a resize before the columns
        ' exist does not stop the form.
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
