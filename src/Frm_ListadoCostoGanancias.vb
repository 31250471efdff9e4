''' <summary>
''' A Windows Forms screen that queries a cost-and-profit report from the `Ws` service and shows it
''' in a grid. The user filters by date range, currency, and either article group plus category or a
''' single article code. The form also totals units and gross profit, and hands a copy of the result
''' to the report viewer for printing. Load fills the combos and binds a placeholder result so the
''' grid gets its columns. Aceptar validates the input, queries, rebinds, formats through
''' `DarFormato` and totals. `datos` holds the current result that printing copies, and `Moneda` is
''' captured at query time so the grid and totals know which culture to format with. `DarFormato`
''' only works once the grid is bound to a table that has every column it names.
''' </summary>
Public Class Frm_ListadoCostoGanancias
    ''' <summary>
    ''' Current report result; replaced on every query and on every reset, and copied when printing.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' Only assigned when the specific-dates option is checked, so they keep stale values while
    ''' "all dates" is selected.
    ''' </summary>
    Dim fecha1, fecha2 As Date
    ''' <summary>
    ''' Lets the Resize handler call `DarFormato` only after Load has started; it is set before the
    ''' grid is bound, so early resizes depend on that handler's empty Catch.
    ''' </summary>
    Dim loaded As Boolean = False
    ''' <summary>
    ''' Currency captured from the combo on Load and on each query; changing the combo alone does
    ''' not reformat anything until Aceptar runs again.
    ''' </summary>
    Public Moneda As String

    ''' <summary>
    ''' Refuses to print an empty grid, then publishes the report name and a detached copy of
    ''' `datos` through the shared `Reporte`/`Data_Reporte` values read by the viewer.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical + vbOKOnly)
            Exit Sub
        End If

        Call Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "ListadoCostoGanancias"
        ' A copy, so clearing or replacing `datos` on a later query does not alter what the viewer
        ' holds.
        Data_Reporte = datos.Copy
        ' An already created viewer is closed before being shown again, so it is opened anew
        ' rather than just brought forward with its earlier data.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If

        ' Cerrar splash si existe
        Try
            ' Any error while closing the splash is ignored so it cannot interrupt the print flow
            ' after the viewer is already shown.
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: the combos must be filled before `LimpiarControles`, which selects index
    ''' 0 in both, and the grid must be bound before `DarFormato` looks up columns by name.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DateDesde.Value = Date.Today
        Me.DateHasta.Value = Date.Today
        ' Capping both pickers' values at today prevents future dates in the range; only the end
        ' picker gets the cap because the start must not exceed the end anyway.
        Me.DateHasta.MaxDate = Date.Today
        loaded = True

        ' When the filter flag is on, neither picker can go earlier than the configured date;
        ' `Convert.ToDateTime` throws if that setting cannot be parsed as a date.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        LlenarComboMoneda()
        llenarcombo()
        ' `LlenarComboMoneda` selected index 0, so the starting currency is "Bs" and the grid
        ' formats with `VenezuelaFormat` until a query runs with USD.
        Me.Moneda = cmb_Moneda.Text
        Call LimpiarControles()
        Call FormatearGrid(Me.Data_Auditoria)
        ' A query for the single day 1900-01-01 with empty filters loads the result's column
        ' layout, so the grid has the named columns `DarFormato` needs.
        datos = Ws.GetReporteCostoGananciaByFecha(CDate("1900-01-01"), CDate("1900-01-01"), "USD", "", "", "")
        Me.Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        LimpiarControles()
    End Sub
    Private Sub llenarcombo()
        Try
            Dim DatosGrupos As New DataSet
            DatosGrupos = Ws.GetGrupoArticuloSAPB1All()
            ' The row is built from the table's own schema, so the "id" and "IdCategoria" columns
            ' must accept the text value assigned below.
            Dim _fila1 As DataRow = DatosGrupos.Tables(0).NewRow
            _fila1("Descripcion") = "TODOS"
            _fila1("id") = "TODOS"
            DatosGrupos.Tables(0).Rows.InsertAt(_fila1, 0)
            Me.Cbo_GrupoArt.DataSource = DatosGrupos.Tables(0)
            Me.Cbo_GrupoArt.DisplayMember = Trim(DatosGrupos.Tables(0).Columns("Descripcion").ColumnName)
            Me.Cbo_GrupoArt.ValueMember = Trim(DatosGrupos.Tables(0).Columns("id").ColumnName)
            Me.Cbo_GrupoArt.SelectedIndex = 0

            Dim DatosCategorias As New DataSet
            DatosCategorias = Ws.GetCategoriasAll()
            Dim _fila3 As DataRow = DatosCategorias.Tables(0).NewRow
            _fila3("NombreCategoria") = "TODAS"
            _fila3("IdCategoria") = "TODAS"
            DatosCategorias.Tables(0).Rows.InsertAt(_fila3, 0)
            Me.Cbo_Categoria.DataSource = DatosCategorias.Tables(0)
            Me.Cbo_Categoria.DisplayMember = Trim(DatosCategorias.Tables(0).Columns("NombreCategoria").ColumnName)
            Me.Cbo_Categoria.ValueMember = Trim(DatosCategorias.Tables(0).Columns("IdCategoria").ColumnName)
            Me.Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds "Bs" then "USD" and selects "Bs"; it is called once from Load, and a second call would
    ''' duplicate the items.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub LimpiarControles()
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Data_Auditoria.DataSource = Nothing
        Rb_FechaEspec.Checked = True
        Rb_FechaTodas.Checked = False
        Rd_GrupoArt.Checked = True
        Rd_Articulo.Checked = False
        ' Group search is the default mode, so the article search button starts disabled.
        Btn_Busqueda.Enabled = False
        Cbo_GrupoArt.SelectedIndex = 0
        Cbo_Categoria.SelectedIndex = 0
        Txt_CodArticulo.Text = ""
        ' Same decimals as `Totalizar` uses: three for units, two for profit.
        Txt_TotalUnds.Text = FormatNumber(0, 3)
        Txt_Ganancias.Text = FormatNumber(0, 2)
        Call FormatearGrid(Me.Data_Auditoria)
        datos = Ws.GetReporteCostoGananciaByFecha(CDate("1900-01-01"), CDate("1900-01-01"), "USD", "", "", "")
        Me.Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Only resets the filters and grid; the form stays open.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Validates in order: a date mode is chosen, then the start date is not after the end date,
    ''' then a search mode with its required input. Next it picks the service call by date mode,
    ''' replaces `datos`, formats the grid and recomputes totals. Any exception, including one from
    ''' the service, is shown in a message box.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Try
            If Me.Rb_FechaEspec.Checked = False And Me.Rb_FechaTodas.Checked = False Then
                MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Rb_FechaEspec.Checked Then
                fecha1 = DateDesde.Value
                fecha2 = DateHasta.Value
                If fecha1 > fecha2 Then
                    MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            If Me.Rd_GrupoArt.Checked = False And Me.Rd_Articulo.Checked = False Then
                MensajeLocal("Debe seleccionar un método de busqueda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf Me.Rd_GrupoArt.Checked = True And (Me.Cbo_GrupoArt.Text = "" Or Me.Cbo_Categoria.Text = "") Then
                MensajeLocal("Debe seleccionar una grupo de artículo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf Me.Rd_Articulo.Checked = True And Me.Txt_CodArticulo.Text = "" Then
                MensajeLocal("Debe seleccionar un artículo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' `Moneda` is captured here, before formatting, so grid and totals match the currency
            ' actually requested.
            Moneda = cmb_Moneda.Text

            Dim CodArticulo As String = ""
            Dim GrupoArticulo As String = ""
            Dim Categoria As String = ""
            If Rd_GrupoArt.Checked Then
                GrupoArticulo = If(IsNothing(Me.Cbo_GrupoArt.SelectedValue), "", Me.Cbo_GrupoArt.SelectedValue)
                Categoria = If(IsNothing(Me.Cbo_Categoria.SelectedValue), "", Me.Cbo_Categoria.SelectedValue)
            Else
                CodArticulo = Trim(Me.Txt_CodArticulo.Text)
            End If

            Dim resultado As DataSet = Nothing
            ' `Select Case True` runs the first case whose option is checked; validation above
            ' guarantees at least one is checked, so `resultado` is set.
            Select Case True
                Case Me.Rb_FechaTodas.Checked
                    resultado = Ws.GetReporteCostoGanancia(Moneda, CodArticulo, GrupoArticulo, Categoria)
                Case Me.Rb_FechaEspec.Checked
                    resultado = Ws.GetReporteCostoGananciaByFecha(fecha1, fecha2, Moneda, CodArticulo, GrupoArticulo, Categoria)
            End Select
            ' The old tables are cleared before `datos` points to the new result; the printed copy
            ' is unaffected because it was taken with `Copy`.
            If datos.Tables.Count > 0 Then datos.Tables.Clear()
            datos = resultado
            Me.Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()

            ' Must follow the rebinding, because `Totalizar` reads the grid's `DataSource`, not
            ' `datos`.
            Totalizar()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column, then shows and styles 14 by name. `Columns("name")` returns Nothing for
    ''' a missing column, which throws here, so any table bound to the grid must contain them all.
    ''' Quantities use N3, money uses C2 in the culture chosen by `Moneda`, the margin uses P2 and
    ''' the date uses short-date "d".
    ''' </summary>
    Private Sub DarFormato()
        For i = 0 To Data_Auditoria.Columns.Count - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("NomArticulo").Visible = True
        Data_Auditoria.Columns("Costo").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("ArtUMVenta").Visible = True
        Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Data_Auditoria.Columns("Precio").Visible = True
        Data_Auditoria.Columns("Precio_UM").Visible = True
        Data_Auditoria.Columns("MontoDescuento").Visible = True
        Data_Auditoria.Columns("TotalLinea").Visible = True
        Data_Auditoria.Columns("MargendeGanancia").Visible = True
        Data_Auditoria.Columns("GananciaBrutaPorUnd").Visible = True
        Data_Auditoria.Columns("GananciaBruta").Visible = True

        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Artículo"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
        Data_Auditoria.Columns("Costo").HeaderText = "Costo"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        Data_Auditoria.Columns("Precio").HeaderText = "Precio"
        Data_Auditoria.Columns("Precio_UM").HeaderText = "Precio UM"
        Data_Auditoria.Columns("MontoDescuento").HeaderText = "Descuento"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "Total Linea"
        Data_Auditoria.Columns("MargendeGanancia").HeaderText = "Margen de G."
        Data_Auditoria.Columns("GananciaBrutaPorUnd").HeaderText = "Ganancia Bruta x UM"
        Data_Auditoria.Columns("GananciaBruta").HeaderText = "Ganancia Bruta"

        Data_Auditoria.Columns("NomArticulo").Width = 300

        Data_Auditoria.Columns("CodArticulo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("NomArticulo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("Costo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("Cantidad").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("ArtUMVenta").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("Precio").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("Precio_UM").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("MontoDescuento").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("TotalLinea").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("MargendeGanancia").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("GananciaBrutaPorUnd").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Data_Auditoria.Columns("GananciaBruta").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft

        Data_Auditoria.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Precio_UM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MargendeGanancia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("GananciaBrutaPorUnd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("GananciaBruta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' "C2" takes its symbol and separators from this provider, e.g. 1234.5 shows as $1,234.50
        ' under en-US when `Moneda` is "USD", and follows `VenezuelaFormat` otherwise.
        Data_Auditoria.Columns("Costo").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Precio_UM").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("GananciaBrutaPorUnd").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("GananciaBruta").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N3"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N3"
        Data_Auditoria.Columns("Costo").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Precio_UM").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("GananciaBrutaPorUnd").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("GananciaBruta").DefaultCellStyle.Format = "C2"
        ' P2 multiplies by 100, so 0.125 shows as 12.50 %; no provider is set on this column, so
        ' it uses the current culture.
        Data_Auditoria.Columns("MargendeGanancia").DefaultCellStyle.Format = "P2"

        ' Sums the widths of visible columns. If the grid is wider, e.g. 1200 against 1000, the
        ' description column fills the spare space. Otherwise it returns to a fixed 300 and the
        ' grid scrolls horizontally. An expanded fill width counts in the sum, so shrinking the
        ' form switches back.
        Dim col = Data_Auditoria.Columns.OfType(Of DataGridViewColumn)().Where(Function(Column) Column.Visible).Select(Function(Column) Column).Sum(Function(c) c.Width)
        If Data_Auditoria.Width > col Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 300
        End If
    End Sub

    ''' <summary>
    ''' Sums units and gross profit over every row of the bound table, giving 0 for an empty table.
    ''' `Field(Of Decimal)` throws on DBNull or a non-Decimal column, and the empty Catch then
    ''' leaves the zeros written by the first two lines.
    ''' </summary>
    Private Sub Totalizar()
        Try
            Txt_TotalUnds.Text = FormatNumber(0, 3)
            Txt_Ganancias.Text = FormatNumber(0, 2)
            Dim TotalUnd As Decimal = 0
            Dim TotalGanancia As Decimal = 0

            Dim tab As New DataTable
            ' The new DataTable is discarded immediately; the cast throws if the grid is bound to
            ' anything other than a DataTable.
            tab = CType(Data_Auditoria.DataSource, DataTable)
            TotalUnd = tab.AsEnumerable.Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed"))
            TotalGanancia = tab.AsEnumerable.Sum(Function(t) t.Field(Of Decimal)("GananciaBruta"))

            Txt_TotalUnds.Text = FormatNumber(TotalUnd, 3)
            If Moneda = "USD" Then
                ' Formats the profit with the same culture rule as the grid's money columns, so
                ' the total matches the rows.
                Txt_Ganancias.Text = String.Format(New Globalization.CultureInfo("en-US"), "{0:C2}", TotalGanancia)
            Else
                Txt_Ganancias.Text = String.Format(VenezuelaFormat, "{0:C2}", TotalGanancia)
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from the start date to the end date instead of being passed to the picker.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter on the end date submits the query as if Aceptar were clicked.
    ''' </summary>
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the message banner: warnings in red for 10 seconds, successes in green for 5. Any
    ''' other `Tipo` value does nothing. Starting the timer again replaces the countdown of a
    ''' previous message.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub
    ''' <summary>
    ''' Stopping the timer makes each message hide once rather than repeatedly.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub
    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the article search non-modally, so this method returns at once and does not itself
    ''' fill the article code. The "Caso" value is the key the search form receives for this lookup.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim f As New Frm_Busqueda
        f.StartPosition = FormStartPosition.CenterScreen
        f.Caso = "BUSCAR_ARTICULO_LISTA_COSTOGANANCIA"
        f.Text = "Buscar artículo"
        f.Lbl_Buscar.Text = "Código/Descripción"
        f.Show()
        ' Focus is set after `Show` because the filter box can only take focus once its form is
        ' displayed.
        f.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Re-enables both pickers and resets them to today whenever specific dates are chosen.
    ''' </summary>
    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Rb_FechaEspec.Checked Then
            DateDesde.Enabled = True
            DateHasta.Enabled = True
            Me.DateDesde.Value = Date.Today()
            Me.DateHasta.Value = Date.Today()
        End If
    End Sub

    ''' <summary>
    ''' The pickers are disabled and reset; Aceptar ignores their values in this mode.
    ''' </summary>
    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Rb_FechaTodas.Checked Then
            DateDesde.Enabled = False
            DateHasta.Enabled = False
            Me.DateDesde.Value = Date.Today()
            Me.DateHasta.Value = Date.Today()
        End If
    End Sub

    ''' <summary>
    ''' Article mode: blanks and disables both combos, enables the code box and search button, and
    ''' clears the code so an earlier article is not reused.
    ''' </summary>
    Private Sub Rd_cliente_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_Articulo.CheckedChanged
        If Rd_Articulo.Checked Then
            Cbo_GrupoArt.Enabled = False
            Cbo_GrupoArt.SelectedIndex = -1
            Cbo_Categoria.Enabled = False
            Cbo_Categoria.SelectedIndex = -1
            Txt_CodArticulo.Enabled = True
            Btn_Busqueda.Enabled = True
            Txt_CodArticulo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Group mode: the reverse of article mode; the combos are left at -1, so Aceptar rejects the
    ''' query until both are chosen, unless `LimpiarControles` sets them to index 0 afterwards.
    ''' </summary>
    Private Sub Rd_Caja_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_GrupoArt.CheckedChanged
        If Rd_GrupoArt.Checked Then
            Cbo_GrupoArt.Enabled = True
            Cbo_GrupoArt.SelectedIndex = -1
            Cbo_Categoria.Enabled = True
            Cbo_Categoria.SelectedIndex = -1
            Txt_CodArticulo.Enabled = False
            Btn_Busqueda.Enabled = False
            Txt_CodArticulo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Reformats on resize so the description column's fill-or-fixed choice follows the new width;
    ''' errors, such as columns not existing yet, are swallowed.
    ''' </summary>
    Private Sub Frm_ListadoCostoGanancias_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If loaded Then DarFormato()
        Catch ex As Exception

        End Try
    End Sub
End Class
