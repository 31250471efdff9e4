''' <summary>
''' A search form for inventory movements by product. The user filters by cash register, date range,
''' and either a single article code or an article group plus category. The form calls the web
''' service Ws.GetListadoMovimientoPorProducto, binds the first table of the result to the grid, and
''' formats it with DarFormato. Totalizar then sums quantities by document type. The shared field
''' datos holds the last result and is copied into Data_Reporte for printing. The Loaded flag keeps
''' Resize from formatting the grid before Load has bound its columns.
''' </summary>
Public Class Frm_ListaMovimientoProductoInventario
    ''' <summary>
    ''' Set to True in Load; until then the Resize handler skips DarFormato.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim datos As New DataSet
    ''' <summary>
    ''' fecha1/fecha2 and fechadesde/fechahasta receive the same picker values in Btn_Aceptar_Click;
    ''' only the fechadesde/fechahasta pair is sent to the service.
    ''' </summary>
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Public and cleared to "" whenever either radio button becomes checked.
    ''' </summary>
    Public CodArticulo As String = ""
    Public Moneda As String = ""

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Checks the grid, not datos, so an empty result or a cleared grid both stop printing
        ' here.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado Movimiento Por Producto"

        ' The report label is the typed article code if there is one, otherwise the group combo's
        ' visible text.
        If Txt_CodArticulo.Text <> "" Then
            ReportsLaunch.Articulo = Trim(Txt_CodArticulo.Text)
        Else
            ReportsLaunch.Articulo = Cbo_GrupoArt.Text
        End If
        ' A copy, so later searches that replace or clear datos do not change the data the report
        ' was given.
        Data_Reporte = datos.Copy()

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ' Articulo is read before Close and written back after it, so the value chosen above
            ' reaches the reopened report form.
            Dim ArticuloReporte = ReportsLaunch.Articulo
            ReportsLaunch.Close()
            ReportsLaunch.Articulo = ArticuloReporte
            ReportsLaunch.Show()
        End If
        ' Any failure while closing the splash is swallowed so printing still completes.
        Try : CerrarSplashRobusto() : Catch : End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        ' Both pickers start at today and the end date cannot go past today. With FiltroSENIAT on,
        ' both are also floored at the configured date.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        Loaded = True

        LlenarCombo()
        LlenarComboGrupos()
        LlenarComboCategoria()
        Moneda = "Bs"

        ' Blank filters and 1900-01-01 dates give the grid the columns that DarFormato looks up by
        ' name before any real search is run.
        datos = Ws.GetListadoMovimientoPorProducto("", CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub LlenarCombo()
        Dim Ds As New DataSet
        Ds = Ws.GetCajaSelectAll
        Dim NewDs As New DataSet
        NewDs = Ds.Clone
        ' Rows.Add fills columns in schema order, so both values land in the first two columns of
        ' the cloned table.
        NewDs.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each Fila In Ds.Tables(0).Rows
            NewDs.Tables(0).ImportRow(Fila)
        Next

        Cbo_Caja.DataSource = NewDs.Tables(0)
        Cbo_Caja.DisplayMember = Trim(NewDs.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(NewDs.Tables(0).Columns("CodCaja").ColumnName)
        Cbo_Caja.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboGrupos()
        Dim Ds As New DataSet
        Ds = Ws.GetGrupoArticuloSAPB1All
        Dim NewDs As New DataSet
        NewDs = Ds.Clone
        NewDs.Tables(0).Rows.Add("TODOS", "TODOS")
        For Each Fila In Ds.Tables(0).Rows
            NewDs.Tables(0).ImportRow(Fila)
        Next

        Cbo_GrupoArt.DataSource = NewDs.Tables(0)
        Cbo_GrupoArt.DisplayMember = Trim(NewDs.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(NewDs.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboCategoria()
        Dim Ds As New DataSet
        Ds = Ws.GetCategoriasAll
        Dim NewDs As New DataSet
        NewDs = Ds.Clone
        NewDs.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each Fila In Ds.Tables(0).Rows
            NewDs.Tables(0).ImportRow(Fila)
        Next

        Cbo_Categoria.DataSource = NewDs.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(NewDs.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(NewDs.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resets filters, radio buttons and totals, then reloads the grid with the same blank query
    ''' used in Load. It does not close the form.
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
        Cbo_Caja.Text = ""
        Cbo_GrupoArt.Text = ""
        txt_tventas.Text = 0
        Txt_tdev.Text = 0
        Txt_ttrans.Text = 0

        datos = Ws.GetListadoMovimientoPorProducto("", CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        ' The old result is dropped before validation, so a search that fails a check below leaves
        ' the grid empty.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
            Data_Auditoria.DataSource = Nothing
        End If

        If Cbo_Caja.Text = "" Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia) : Exit Sub
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        ' Same-day ranges pass because only a strictly later start date is rejected.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia) : Exit Sub
        End If
        If Rd_grupo.Checked = False And Rd_articulo.Checked = False Then
            MensajeLocal("Debe seleccionar un articulo o grupo de articulos", Globales.TipoMensaje.Advertencia) : Exit Sub
        End If
        If Rd_grupo.Checked Then
            If Cbo_GrupoArt.Text = "" Then
                MensajeLocal("Debe seleccionar un grupo de articulos", Globales.TipoMensaje.Advertencia) : Exit Sub
            End If
        End If

        If Rd_articulo.Checked Then
            If Txt_CodArticulo.Text = "" Then
                MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia) : Exit Sub
            End If
        End If

        Moneda = "Bs"
        Dim Caja As String = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
        Dim CodArticulo2 As String = ""
        Dim GrupoArt As String = ""
        Dim Categoria As String = ""
        ' Only one filter set is sent. Group mode sends group and category with an empty article
        ' code, and article mode sends the trimmed code with an empty group and category.
        If Rd_grupo.Checked = True Then
            GrupoArt = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
            Categoria = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
        Else
            CodArticulo2 = Trim(Txt_CodArticulo.Text)
        End If
        datos = Ws.GetListadoMovimientoPorProducto(Caja, fechadesde, fechahasta, Moneda, CodArticulo2, GrupoArt, Categoria)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Data_Auditoria.Focus()
        Data_Auditoria.Select()

        ' Must come after binding, because Totalizar reads the grid's DataSource rather than
        ' datos.
        Totalizar()

    End Sub

    ''' <summary>
    ''' Hides every column, then shows a fixed set plus the columns enabled by configuration. It
    ''' then sets headers, display order, alignment and formats. Every name used must exist in the
    ''' bound table, or the Columns(name) lookup fails.
    ''' </summary>
    Private Sub DarFormato()
        'Encabezados
        For i = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("Hora").Visible = True
        Data_Auditoria.Columns("NumDoc").Visible = True
        Data_Auditoria.Columns("NumDocInterno").Visible = True
        Data_Auditoria.Columns("Almacen").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("NomArticulo").Visible = True
        Data_Auditoria.Columns("CodCliente").Visible = True
        Data_Auditoria.Columns("NomCliente").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("Almacen").Visible = True
        Data_Auditoria.Columns("Ubicacion").Visible = True
        Data_Auditoria.Columns("TipoDoc").Visible = True
        Data_Auditoria.Columns("NomMarca").Visible = True
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True

        If ConfigPOS.Interfaces.ReporteInvPorMarca = True Then
            Data_Auditoria.Columns("NomMarca").Visible = True
        End If

        If ConfigPOS.VentaPorUndMed Then
            Data_Auditoria.Columns("ArtUMVenta").Visible = True
            Data_Auditoria.Columns("UndMedAlmacen").Visible = True
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Data_Auditoria.Columns("ArtUMVenta").Visible = False
            Data_Auditoria.Columns("UndMedAlmacen").Visible = False
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = False
        End If

        If ConfigPOS.ManejaComision Then
            Data_Auditoria.Columns("Vendedor").Visible = True
        Else
            Data_Auditoria.Columns("Vendedor").Visible = False
        End If

        'Titulos
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("Hora").HeaderText = "Hora"
        Data_Auditoria.Columns("NumDoc").HeaderText = "Nro. Documento"
        Data_Auditoria.Columns("NumDocInterno").HeaderText = "Doc. POS"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Producto"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
        Data_Auditoria.Columns("CodCliente").HeaderText = "Cod. Cliente"
        Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre Cliente"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Data_Auditoria.Columns("UndMedAlmacen").HeaderText = "UM Almacen"
        Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo"
        Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"
        Data_Auditoria.Columns("Vendedor").HeaderText = "Vendedor"
        Data_Auditoria.Columns("Almacen").HeaderText = "Almacen"

        ' TipoDoc is placed first, and the rest follow in the order of the indexes set here.
        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("Hora").DisplayIndex = 2
        Data_Auditoria.Columns("NumDoc").DisplayIndex = 3
        Data_Auditoria.Columns("NumDocInterno").DisplayIndex = 4
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 5
        Data_Auditoria.Columns("NomArticulo").DisplayIndex = 6
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 7
        Data_Auditoria.Columns("NomMarca").DisplayIndex = 8
        Data_Auditoria.Columns("CodCliente").DisplayIndex = 9
        Data_Auditoria.Columns("NomCliente").DisplayIndex = 10
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 11
        Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 12
        Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 13
        Data_Auditoria.Columns("UndMedAlmacen").DisplayIndex = 14

        Data_Auditoria.Columns("Almacen").DisplayIndex = 15
        Data_Auditoria.Columns("Ubicacion").DisplayIndex = 16
        Data_Auditoria.Columns("Vendedor").DisplayIndex = 17

        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' "d" and "t" are the standard short date and short time patterns of the current culture.
        ' "N2" shows quantities with two decimals.
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Hora").DefaultCellStyle.Format = "t"

        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns("NomCliente").Width = 150
        Data_Auditoria.Columns("NomArticulo").Width = 200

        ' If the visible widths add up past the grid width, the description column stays fixed at
        ' 200 and the grid scrolls sideways. For example, visible columns totalling 1400 in a
        ' 1200-wide grid give a fixed width. Otherwise the column fills the leftover space.
        If Data_Auditoria.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 200
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    ''' <summary>
    ''' Sums TotalCantidadXUndMed for rows of type FA as sales and for rows of type NC as returns.
    ''' The return sum is negated, then net = sales − returns. For example, FA rows 5 and 3 and an
    ''' NC row of −2 give sales 8.00, returns 2.00 and net 6.00. Field(Of Decimal) needs a non-null
    ''' value in every matched row.
    ''' </summary>
    Private Sub Totalizar()
        Dim TVentas = 0.0@
        Dim TDev = 0.0@
        Dim Dt As New DataTable
        ' The cast assumes the grid is bound directly to a DataTable, as Btn_Aceptar_Click does.
        Dt = Data_Auditoria.DataSource

        TVentas = Dt.AsEnumerable().Where(Function(t) t.Field(Of String)("TipoDoc") = "FA").Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed"))
        TDev = Dt.AsEnumerable().Where(Function(t) t.Field(Of String)("TipoDoc") = "NC").Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed")) * -1
        txt_tventas.Text = FormatNumber(TVentas, 2)
        Txt_tdev.Text = FormatNumber(TDev, 2)
        Txt_ttrans.Text = FormatNumber(TVentas - TDev, 2)
    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows the message on the banner: red for 10 seconds for Advertencia, green for 5 seconds for
    ''' Exito. Any other Tipo value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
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
    ''' The timer is stopped on its first tick, so each message is hidden once, after its set
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        ' Show is non-modal, so this method returns at once and reads no result from the search
        ' form. The Caso string selects the search the search form runs.
        Dim Frm_Busca As New Frm_Busqueda

        Frm_Busca.StartPosition = FormStartPosition.CenterScreen
        Frm_Busca.Caso = "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO"
        Frm_Busca.Text = "Buscar producto"
        Frm_Busca.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Busca.Show()
        Frm_Busca.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Switching to article mode enables the code box and search button. It also clears the group
    ''' selection with SelectedIndex −1, so no stale group label reaches the report.
    ''' </summary>
    Private Sub Rd_articulo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_articulo.CheckedChanged
        If Rd_articulo.Checked = True Then
            CodArticulo = ""
            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_Categoria.Enabled = False
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switching to group mode clears the typed code. Otherwise Btn_Imprimir_Click would still
    ''' prefer it over the group name.
    ''' </summary>
    Private Sub Rd_grupo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_grupo.CheckedChanged
        If Rd_grupo.Checked = True Then
            Txt_CodArticulo.Enabled = False
            Cbo_GrupoArt.Enabled = True
            Cbo_Categoria.Enabled = True
            Txt_CodArticulo.Text = ""
            CodArticulo = ""
            Btn_Busqueda.Enabled = False
        End If
    End Sub

    Private Sub Frm_ListaMovimientoProductoInventario_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Resize can fire before the grid has its columns. The Loaded check and the empty catch
        ' keep any DarFormato failure here from reaching the user.
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
