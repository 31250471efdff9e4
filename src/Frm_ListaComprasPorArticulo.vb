''' <summary>
''' A Windows Forms screen that queries the web service for purchase lines of one article, or of an
''' article group and category, within a date range and currency, then shows them in the grid and
''' totals the quantities. Load and Btn_Salir bind the grid to a result fetched with 1900-01-01
''' dates and empty filters, so DarFormato can find its named columns before any real query.
''' Btn_Aceptar validates the filters, replaces the shared dataset datos, reformats the grid and
''' calls Totalizar. Btn_Imprimir copies datos into the global report data and opens ReportsLaunch.
''' Moneda is set by Load and Aceptar and read by DarFormato, including on every resize.
''' </summary>
Public Class Frm_ListaComprasPorArticulo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set during Load so that the Resize handler only reformats the grid once the form has started
    ''' initialising.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Holds the most recent service result; the grid binds to its first table and Btn_Imprimir
    ''' copies it for the report, so every query must replace it before rebinding.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Cleared whenever the selection mode switches or the screen is reset; nothing in this class
    ''' reads it.
    ''' </summary>
    Public CodArticulo As String = ""
    ''' <summary>
    ''' Currency code taken from cmb_Moneda at load and on each accepted query; DarFormato reads it
    ''' to choose the number formatting.
    ''' </summary>
    Public Moneda As String = ""
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Printing needs at least one row in the grid; an empty grid only shows the error box and
        ' leaves the report data untouched.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado Compras por Articulo"
        ' A non-empty textbox labels the report with the typed article code.
        ' Otherwise the group's display text is used.
        If Txt_CodArticulo.Text <> "" Then
            ReportsLaunch.Articulo = Trim(Txt_CodArticulo.Text)
        Else
            ReportsLaunch.Articulo = Cbo_GrupoArt.Text
        End If
        ' The copy is handed to the report so that renaming its table does not rename the table in
        ' datos; datos must contain a table named Table1 or this lookup fails.
        Data_Reporte = datos.Copy
        Data_Reporte.Tables("Table1").TableName = "Table"
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ' Closing the default instance disposes it and the next reference creates a new form,
            ' so the article label is saved first and written back to the new instance before
            ' showing it.
            Dim ArticuloReporte = ReportsLaunch.Articulo
            ReportsLaunch.Close()
            ReportsLaunch.Articulo = ArticuloReporte
            ReportsLaunch.Show()
        End If
        ' Any error while closing the splash screen is ignored so that printing still finishes.
        Try
            CerrarSplashRobusto()
        Catch

        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        ' Both pickers start on today, and MaxDate keeps the end date from going past today.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today
        ' With the fiscal filter on, neither picker can go earlier than the configured date;
        ' Convert.ToDateTime throws if that setting cannot be parsed as a date.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        Loaded = True
        ' The combos must be filled before Moneda is read, because Moneda comes from the currency
        ' combo's selection.
        LlenarComboMoneda()
        LlenarComboGrupos()
        LlenarComboCategoria()
        Moneda = cmb_Moneda.Text
        ' DarFormato looks up columns by name, so the grid has to be bound to a table with the
        ' service's column layout before it runs.
        datos = Ws.GetListadoComprasPorArticulo("1900-01-01", "1900-01-01", "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    ''' <summary>
    ''' Bs is index 0, so a fresh screen formats amounts with VenezuelaFormat until USD is chosen
    ''' and a query is accepted.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboGrupos()
        Dim ds_Grupos As New DataSet
        ds_Grupos = Ws.GetGrupoArticuloSAPB1All()
        Dim ds_GruposXTodos As New DataSet
        ds_GruposXTodos = ds_Grupos.Clone
        ' Rows.Add fills columns by position, so the group table is expected to have exactly two
        ' leading columns, id and Descripcion, in that order.
        ds_GruposXTodos.Tables(0).Rows.Add("TODOS", "TODOS")
        For Each fila In ds_Grupos.Tables(0).Rows
            ds_GruposXTodos.Tables(0).ImportRow(fila)
        Next
        Cbo_GrupoArt.DataSource = ds_GruposXTodos.Tables(0)
        Cbo_GrupoArt.DisplayMember = Trim(ds_GruposXTodos.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(ds_GruposXTodos.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboCategoria()
        Dim ds_Categorias As New DataSet
        ds_Categorias = Ws.GetCategoriasAll()
        Dim ds_CategoriasXTodos As New DataSet
        ds_CategoriasXTodos = ds_Categorias.Clone
        ' Same pattern as the groups combo: TODAS goes first at index 0, and its value is the text
        ' TODAS, so choosing it sends TODAS as the category id.
        ds_CategoriasXTodos.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each fila In ds_Categorias.Tables(0).Rows
            ds_CategoriasXTodos.Tables(0).ImportRow(fila)
        Next
        Cbo_Categoria.DataSource = ds_CategoriasXTodos.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(ds_CategoriasXTodos.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(ds_CategoriasXTodos.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Resets the screen rather than closing it: filters, radio buttons and totals are cleared and
    ''' the grid is rebound to the 1900-01-01 query, so DarFormato again finds its columns.
    ''' </summary>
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
        Cbo_GrupoArt.Text = ""
        txt_tventas.Text = 0
        Txt_tdev.Text = 0
        Txt_ttrans.Text = 0
        datos = Ws.GetListadoComprasPorArticulo("1900-01-01", "1900-01-01", "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        ' DateTimePicker values can carry a time part, so this compares full date-times, not only
        ' the calendar day.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' One of the two radio buttons must be chosen; nothing is selected on a fresh screen, so
        ' the first accept always asks for this choice.
        If Rd_grupo.Checked = False And Rd_articulo.Checked = False Then
            MensajeLocal("Debe seleccionar un articulo o grupo de articulos", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If

        ' Rd_articulo resets the group combo to index -1, leaving its text empty, so after
        ' switching back to group mode a group has to be picked again before a query is allowed.
        If Rd_grupo.Checked = True AndAlso Cbo_GrupoArt.Text = "" Then

            MensajeLocal("Debe seleccionar un grupo de articulos", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If
        If Rd_articulo.Checked = True AndAlso Txt_CodArticulo.Text = "" Then

            MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If
        ' Moneda is refreshed here, before DarFormato runs, so amount columns follow the currency
        ' of this query; a later combo change without accepting affects nothing until the next
        ' accept.
        Moneda = cmb_Moneda.Text
        Dim vCodArticulo As String = ""
        Dim vIdGrupo As String = ""
        Dim vIdCategoria As String = ""
        ' Filters are mutually exclusive: group mode sends group and category ids with an empty
        ' article code, and article mode sends only the trimmed code with empty ids.
        If Rd_grupo.Checked = True Then
            ' SelectedValue is Nothing when no item is selected, which becomes an empty id instead
            ' of a null argument.
            vIdGrupo = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
            vIdCategoria = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
        Else
            vCodArticulo = Trim(Txt_CodArticulo.Text)
        End If
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        ' The picker values go to the service as DateTime, while the Load and reset calls pass
        ' date strings.
        datos = Ws.GetListadoComprasPorArticulo(fechadesde, fechahasta, Moneda, vCodArticulo, vIdGrupo, vIdCategoria)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Data_Auditoria.Focus()
        Data_Auditoria.Select()
        ' Totalizar reads the grid's DataSource, so it must run after the new table is bound.
        Totalizar()
    End Sub
    Private Sub DarFormato()
        ' Every column is hidden first so that columns the service returns but this list does not
        ' name stay out of view.
        For Col As Integer = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(Col).Visible = False
        Next
        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("NumDoc").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("NomArticulo").Visible = True
        Data_Auditoria.Columns("Id_Proveedor").Visible = True
        Data_Auditoria.Columns("NombreProvedor").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("Precio").Visible = True
        Data_Auditoria.Columns("PrecioDespDesc").Visible = True
        Data_Auditoria.Columns("PrecioConIva").Visible = True
        Data_Auditoria.Columns("SubTotalLinea").Visible = True
        Data_Auditoria.Columns("TotalDescuento").Visible = True
        Data_Auditoria.Columns("BaseImponible").Visible = True
        Data_Auditoria.Columns("MontoImpuesto").Visible = True
        Data_Auditoria.Columns("TotalLinea").Visible = True
        Data_Auditoria.Columns("Costo").Visible = True
        Data_Auditoria.Columns("TipoDoc").Visible = True
        Data_Auditoria.Columns("NomMarca").Visible = True
        Data_Auditoria.Columns("NomDepartamento").Visible = True
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True
        Data_Auditoria.Columns("NomSubgrupo").Visible = True
        Data_Auditoria.Columns("Molecula").Visible = True
        Data_Auditoria.Columns("Fabricante").Visible = True
        Data_Auditoria.Columns("Procedencia").Visible = True
        Data_Auditoria.Columns("Ubicacion").Visible = True
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("NumDoc").HeaderText = "Nro. Factura"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Producto"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
        Data_Auditoria.Columns("Id_Proveedor").HeaderText = "Cod. Proveedor"
        Data_Auditoria.Columns("NombreProvedor").HeaderText = "Nombre Proveedor"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("Precio").HeaderText = "Precio"
        Data_Auditoria.Columns("PrecioDespDesc").HeaderText = "Precio Con Desc."
        Data_Auditoria.Columns("PrecioConIva").HeaderText = "Precio Con Iva"
        Data_Auditoria.Columns("SubTotalLinea").HeaderText = "SubTotal"
        Data_Auditoria.Columns("TotalDescuento").HeaderText = "Descuento"
        Data_Auditoria.Columns("BaseImponible").HeaderText = "Base Imponible"
        Data_Auditoria.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "Total"
        Data_Auditoria.Columns("Costo").HeaderText = "Costo"
        Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"
        Data_Auditoria.Columns("NomDepartamento").HeaderText = "Departamento"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo"
        Data_Auditoria.Columns("NomSubgrupo").HeaderText = "Sub-Grupo"
        Data_Auditoria.Columns("Molecula").HeaderText = "Molecula"
        Data_Auditoria.Columns("Fabricante").HeaderText = "Fabricante"
        Data_Auditoria.Columns("Procedencia").HeaderText = "Procedencia"
        Data_Auditoria.Columns("Ubicacion").HeaderText = "Ubicacion"
        ' DisplayIndex values set one by one rearrange the other columns as each is applied, so
        ' the listed sequence determines the final left-to-right order.
        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("NumDoc").DisplayIndex = 2
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 3
        Data_Auditoria.Columns("NomArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("NomDepartamento").DisplayIndex = 5
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 6
        Data_Auditoria.Columns("NomSubgrupo").DisplayIndex = 7
        Data_Auditoria.Columns("NomMarca").DisplayIndex = 8
        Data_Auditoria.Columns("Molecula").DisplayIndex = 9
        Data_Auditoria.Columns("Fabricante").DisplayIndex = 10
        Data_Auditoria.Columns("Procedencia").DisplayIndex = 11
        Data_Auditoria.Columns("Ubicacion").DisplayIndex = 12
        Data_Auditoria.Columns("Id_Proveedor").DisplayIndex = 13
        Data_Auditoria.Columns("NombreProvedor").DisplayIndex = 14
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 15
        Data_Auditoria.Columns("CantidadXUndMed").DisplayIndex = 17
        Data_Auditoria.Columns("Costo").DisplayIndex = 18
        Data_Auditoria.Columns("Precio").DisplayIndex = 19
        Data_Auditoria.Columns("PrecioDespDesc").DisplayIndex = 20
        Data_Auditoria.Columns("PrecioConIva").DisplayIndex = 21
        Data_Auditoria.Columns("SubTotalLinea").DisplayIndex = 22
        Data_Auditoria.Columns("TotalDescuento").DisplayIndex = 23
        Data_Auditoria.Columns("BaseImponible").DisplayIndex = 24
        Data_Auditoria.Columns("MontoImpuesto").DisplayIndex = 25
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 26
        Data_Auditoria.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Costo").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("CantidadXUndMed").DefaultCellStyle.Format = "N2"
        ' With the C2 format below, the provider decides the currency symbol and separators: en-US
        ' for USD, and VenezuelaFormat for any other value of Moneda, including Bs.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Costo").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Costo").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("NombreProvedor").Width = 150
        Data_Auditoria.Columns("NomArticulo").Width = 200
        ' Adds up the widths of the visible columns; if they exceed the grid width, the
        ' description column keeps a fixed 200 pixels so the grid scrolls horizontally, otherwise
        ' it is set to Fill to take the leftover space.
        If (From Col As DataGridViewColumn In Data_Auditoria.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible).Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 200
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' Totals the CantidadXUndMed column separately for rows of type FA and rows of type NC, then
    ''' shows both and their difference.
    ''' </summary>
    Private Sub Totalizar()

        Dim CantCompras As Decimal = 0
        Dim CantDevoluciones As Decimal = 0
        Dim dt As New DataTable
        ' Assumes the grid is bound directly to a DataTable, as Btn_Aceptar does; a DBNull in
        ' TipoDoc compares as Nothing and is skipped, but a DBNull in CantidadXUndMed on a
        ' matching row makes Field(Of Decimal) throw.
        dt = Data_Auditoria.DataSource
        CantCompras = dt.AsEnumerable().
                   Where(Function(t) t.Field(Of String)("TipoDoc") = "FA").
                   Sum(Function(t) t.Field(Of Decimal)("CantidadXUndMed"))


        CantDevoluciones = dt.AsEnumerable().
                   Where(Function(t) t.Field(Of String)("TipoDoc") = "NC").
                   Sum(Function(t) t.Field(Of Decimal)("CantidadXUndMed"))
        txt_tventas.Text = FormatNumber(CantCompras, 2)
        Txt_tdev.Text = FormatNumber(CantDevoluciones, 2)
        ' Net quantity is purchases minus returns: with 10 units on FA rows and 3 on NC rows, 10 +
        ' 3 * -1 gives 7.00.
        Txt_ttrans.Text = FormatNumber(CantCompras + CantDevoluciones * -1, 2)


    End Sub
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter in the start date moves focus to the end date; Handled marks the key as
    ''' consumed.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If

    End Sub
    ''' <summary>
    ''' The parameter Mensaje shadows the panel of the same name, so the panel is reached through
    ''' Me. Only Advertencia and Exito are handled; any other Tipo value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo

            ' A warning shows red on the panel for 10 seconds; success shows green for 5 seconds.
            ' In both cases Timer1 hides the panel when it first fires.
            Case Globales.TipoMensaje.Advertencia 'con autocierre
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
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
    ''' <summary>
    ''' Stopping the timer on its first tick makes each message disappear exactly once after its
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        ' The search form is opened non-modally, so this handler returns right away; the Caso
        ' string selects the search behaviour of Frm_Busqueda.
        Dim frm As New Frm_Busqueda
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Caso = "BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO"
        frm.Text = "Buscar producto"
        frm.Lbl_Buscar.Text = "Código/Nombre"
        frm.Show()
        frm.Txt_Filtro.Focus()
    End Sub

    Private Sub Rd_articulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd_articulo.CheckedChanged
        ' Only the newly checked button acts, because CheckedChanged also fires on the button
        ' being unchecked. Article mode enables the code box and search button, disables both
        ' combos and clears the group selection.
        If Rd_articulo.Checked Then
            CodArticulo = ""

            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_Categoria.Enabled = False
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub

    Private Sub Rd_grupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd_grupo.CheckedChanged
        ' Group mode clears any typed article code, so Btn_Aceptar sends only the group and
        ' category ids.
        If Rd_grupo.Checked Then
            Txt_CodArticulo.Enabled = False
            Cbo_GrupoArt.Enabled = True
            Cbo_Categoria.Enabled = True
            Txt_CodArticulo.Text = ""
            CodArticulo = ""
            Btn_Busqueda.Enabled = False
        End If
    End Sub

    Private Sub Frm_ListaVentasProducto_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize once Loaded is set; exceptions from DarFormato, such as a named
        ' column not being present in the grid, are ignored so resizing never fails.
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
