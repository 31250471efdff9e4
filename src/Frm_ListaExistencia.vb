''' <summary>
''' Shows a stock listing in a grid, lets the user narrow it with combo filters and a text search,
''' and sends the visible rows to a report. Load fetches a first listing synchronously and fills the
''' warehouse and filter combos. Btn_Aceptar then reloads through the service's asynchronous call,
''' which is tagged with a fresh Guid so that only the latest reply is used. Every filter pass in
''' Buscar starts again from the full table in datos, never from what the grid currently shows.
''' DarFormato must run after each new DataSource, because rebinding brings back all the columns
''' with their default headers.
''' </summary>
Public Class Frm_ListaExistencia
    ''' <summary>
    ''' Stays False until Load has filled every combo, so the SelectedIndexChanged and Resize events
    ''' raised while binding do not run Buscar or DarFormato early.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Holds the last complete result from the service; Buscar reads Tables(0) from here, and
    ''' Btn_Imprimir reuses its table name.
    ''' </summary>
    Dim datos As New DataSet
    Dim TipoInv As String
    Dim CodigoAlmacen As String
    ''' <summary>
    ''' Token of the most recent async request; CargarListadoExistencia compares each reply's
    ''' UserState with it and drops older replies.
    ''' </summary>
    Dim SolicitudActual As Guid
    ''' <summary>
    ''' Sends whatever the grid shows now, so the report follows the active filters, not the full
    ''' table in datos.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click

        ' Counts the filtered grid rows, so a filter that matches nothing also blocks printing.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Listado Existencias"

        ' Para realizar los totales en el reporte
        Dim tablaReporte = New DataSet
        Dim tabla = New DataTable
        ' After Buscar the grid is bound to an unnamed table from CopyToDataTable or Clone; the
        ' copy keeps the grid's table from being shared with the report.
        tabla = TryCast(Data_Auditoria.DataSource, DataTable).Copy
        ' Gives the report the service's table name whatever filter produced the rows, so the
        ' report always finds its table under the same name.
        tabla.TableName = datos.Tables(0).TableName
        tablaReporte.Tables.Add(tabla)

        Data_Reporte = tablaReporte.Copy

        ' An existing report window is closed and shown again so that it reads the new
        ' Data_Reporte rather than keeping the earlier data.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If

        ' Closing the splash is best effort; a failure here is swallowed so it cannot hide the
        ' report that was just opened.
        Try
            'Cerrar Splash 
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Runs the first listing synchronously with code "C", the same value that
    ''' LlenarComboExistencia selects by default, before the combos exist.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Grid formatting is applied before the first DataSource; DarFormato is called later for
        ' the column settings that need bound columns.
        FormatearGrid(Data_Auditoria)
        datos = Ws.GetListadoExistencia("C", "-1")
        Data_Auditoria.DataSource = datos.Tables(0)
        ' Combos are filled before Loaded is set, so the SelectedIndex assignments inside them do
        ' not trigger Buscar.
        LlenarAlmacenes()
        LlenarCombosFiltrosAdicionales()
        Loaded = True

        ' Text search stays off until Btn_Aceptar has run one asynchronous load.
        Txt_Filtro.Enabled = False

        DarFormato()

        Txt_Filtro.Focus()
        ' Timer1 fires once and moves focus to the search box after the form has finished showing.
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Reloads from the service for the chosen stock type and warehouse, then lets Buscar apply the
    ''' other filters to the new rows.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        ' When Cbo_Existencia has no selected value the request uses "T".
        TipoInv = IIf(IsNothing(Cbo_Existencia.SelectedValue), "T", Cbo_Existencia.SelectedValue)
        Show_Progress(msg_loading, 30)
        CargarListadoExistenciaAsincrono()

        Txt_Filtro.Enabled = True
    End Sub

    ''' <summary>
    ''' Takes the warehouse code from the combo at call time, which overwrites any value
    ''' Cmb_Alm_selectedindexchange stored.
    ''' </summary>
    Private Sub CargarListadoExistenciaAsincrono()
        CodigoAlmacen = Cmb_Alm.SelectedValue
        ' Removing first keeps a single subscription, so two quick clicks do not make the handler
        ' run twice for one reply.
        RemoveHandler Ws.GetListadoExistenciaCompleted, AddressOf CargarListadoExistencia
        ' A new Guid per call makes any reply still pending from an earlier click stale.
        SolicitudActual = Guid.NewGuid()
        Ws.GetListadoExistenciaAsync(TipoInv, CodigoAlmacen, SolicitudActual)
        ' The handler is attached after the call starts; it runs on completion and detaches itself
        ' at the end.
        AddHandler Ws.GetListadoExistenciaCompleted, AddressOf CargarListadoExistencia
    End Sub

    ''' <summary>
    ''' Handles the async reply: it binds the new rows, formats the grid, applies the current
    ''' filters, then formats again because Buscar rebinds the grid to a new table.
    ''' </summary>
    Private Sub CargarListadoExistencia(sender As Object, E As Servicio.GetListadoExistenciaCompletedEventArgs)
        ' Replies whose UserState is not the latest Guid are ignored and leave the handler
        ' attached for the reply that is awaited.
        If Not SolicitudActual.Equals(E.UserState) Then Exit Sub
        Try
            ' Result throws when the call failed, and the Catch then leaves the previous
            ' rows in the grid and shows the error.
            datos = E.Result

            'Cerrar Splash  
            Try
                CerrarSplashRobusto()
            Catch
            End Try

            ' Binding the full table first means the grid shows data even if Buscar later fails
            ' and shows its own error.
            Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()
            Buscar()
            DarFormato()
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

        Txt_Filtro.Focus()
        ' Detaches after the current reply, whether it succeeded or failed, so the next load
        ' starts with no subscription.
        RemoveHandler Ws.GetListadoExistenciaCompleted, AddressOf CargarListadoExistencia
    End Sub

    ''' <summary>
    ''' Hides every column and then shows only the listing columns with readable headers. Any named
    ''' column missing from the bound table throws and is reported in a message box; UMVenta gets
    ''' its header even when it stays hidden, so that column must exist.
    ''' </summary>
    Private Sub DarFormato()
        Try
            ' Rebinding restores all source columns as visible, so everything is hidden first and
            ' only the listed columns are shown again.
            For I = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(I).Visible = False
            Next
            Data_Auditoria.Columns("CodArticulo").Visible = True
            Data_Auditoria.Columns("CodBarra").Visible = True
            Data_Auditoria.Columns("NomArticulo").Visible = True
            Data_Auditoria.Columns("Existencia").Visible = True
            Data_Auditoria.Columns("NombreAlmacen").Visible = True
            ' UMVenta is shown only when sales by unit of measure are configured.
            If ConfigPOS.VentaPorUndMed Then Data_Auditoria.Columns("UMVenta").Visible = True
            Data_Auditoria.Columns("CodArticulo").HeaderText = "Código"
            Data_Auditoria.Columns("CodBarra").HeaderText = "Cód. Barra"
            Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
            Data_Auditoria.Columns("Existencia").HeaderText = "Existencia"
            Data_Auditoria.Columns("UMVenta").HeaderText = "Unidad de Medida"
            Data_Auditoria.Columns("NombreAlmacen").HeaderText = "Almacen"

            'Formatear columnas numericas
            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            ' The Existencia format uses the configured quantity decimals, e.g. 2 gives "N2" and
            ' 1234.5 shows as 1,234.50.
            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' With the brand option on, NomMarca is shown and placed between description and
            ' stock, and the column order is set explicitly.
            If ConfigPOS.Interfaces.ReporteInvPorMarca Then
                Data_Auditoria.Columns("NomMarca").Visible = True
                Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"
                Data_Auditoria.Columns("CodArticulo").DisplayIndex = 1
                Data_Auditoria.Columns("CodBarra").DisplayIndex = 2
                Data_Auditoria.Columns("NomArticulo").DisplayIndex = 3
                Data_Auditoria.Columns("NomMarca").DisplayIndex = 4
                Data_Auditoria.Columns("Existencia").DisplayIndex = 5
                Data_Auditoria.Columns("UMVenta").DisplayIndex = 6
                Data_Auditoria.Columns("NombreAlmacen").DisplayIndex = 7
            End If

            Data_Auditoria.Columns("NomArticulo").Width = 200

            ' Adds the widths of the visible columns after NomArticulo is set to 200. If they
            ' exceed the grid width, the description keeps a fixed 200 and the grid scrolls;
            ' otherwise it fills the spare width. Resize calls this again with the new width.
            If Data_Auditoria.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Data_Auditoria.Width Then
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Data_Auditoria.Columns("NomArticulo").Width = 200
            Else
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

        Catch ex As Exception
            ' Any formatting error, such as a missing column, is shown here and the remaining
            ' settings after it are skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chains LINQ Where clauses over the full table in datos for each active filter; every clause
    ''' must match (AND), and the result is bound to the grid.
    ''' </summary>
    Private Sub Buscar()
        Try

            ' The query is deferred; the row tests run only when Any and CopyToDataTable enumerate
            ' it below.
            Dim query = datos.Tables(0).AsEnumerable()
            'Filtro por marca
            If Cbo_Marca.SelectedIndex > 0 Then
                Dim CodMarca = ""
                CodMarca = Cbo_Marca.SelectedValue
                If Not String.IsNullOrEmpty(CodMarca) Then
                    query = query.Where(Function(row) row.Field(Of String)("CodMarca") = CodMarca)
                End If
            End If
            'Termina filtro por marca

            'Filtro por departamento
            If Cbo_Departamento.SelectedIndex > 0 Then
                Dim Departamento = ""
                Departamento = Cbo_Departamento.SelectedValue
                If Not String.IsNullOrEmpty(Departamento) Then
                    query = query.Where(Function(row) row.Field(Of String)("CodDepartamento") = Departamento)
                End If
            End If
            'Termina filtro por departamento

            'Filtro por grupo de articulo
            If Cbo_GrpArtc.SelectedIndex > 0 Then
                Dim GrpArt = ""
                GrpArt = Cbo_GrpArtc.SelectedValue
                If Not String.IsNullOrEmpty(GrpArt) Then
                    query = query.Where(Function(row) row.Field(Of String)("GrpArticulo") = GrpArt)
                End If
            End If
            'Termina filtro por grupo articulo

            'Filtro por subgrupo
            If Cbo_SubGrupo.SelectedIndex > 0 Then
                Dim SubGrup = ""
                SubGrup = Cbo_SubGrupo.SelectedValue
                If Not String.IsNullOrEmpty(SubGrup) Then
                    query = query.Where(Function(row) row.Field(Of String)("CodSubgrupo") = SubGrup)
                End If
            End If
            'Termina filtro por subgrupo

            'Filtro por categoria
            If Cbo_Categoria.SelectedIndex > 0 Then
                Dim Categoria = ""
                Categoria = Cbo_Categoria.SelectedValue
                If Not String.IsNullOrEmpty(Categoria) Then
                    query = query.Where(Function(row) row.Field(Of String)("Cod_Categoria") = Categoria)
                End If
            End If
            'Termina filtro por categoria

            'Filtro por composicion
            If Cbo_Composicion.SelectedIndex > 0 Then
                Dim Composicion = ""
                Composicion = Cbo_Composicion.SelectedValue
                If Not String.IsNullOrEmpty(Composicion) Then
                    query = query.Where(Function(row) row.Field(Of String)("Composicion") = Composicion)
                End If
            End If
            'Termina filtro por composicion

            'Filtro por color
            If Cbo_Color.SelectedIndex > 0 Then
                Dim Color = ""
                Color = Cbo_Color.SelectedValue
                If Not String.IsNullOrEmpty(Color) Then
                    query = query.Where(Function(row) row.Field(Of String)("Color") = Color)
                End If
            End If
            'Termina filtro por color

            'Filtro por tipo de articulo
            If Cbo_TipoArticulo.SelectedIndex > 0 Then
                ' "T" leaves the rows unfiltered; "A" keeps rows whose ArtInv flag is True, and
                ' "S" keeps the others.
                Select Case Cbo_TipoArticulo.SelectedValue
                    Case "T"

                    Case "A"
                        query = query.Where(Function(row) row.Field(Of Boolean)("ArtInv"))
                    Case "S"
                        query = query.Where(Function(row) Not (row.Field(Of Boolean)("ArtInv")))
                End Select
            End If
            'Termina filtro por tipo de articulo

            If Cbo_Existencia.SelectedIndex > -1 Then
                ' Index 0 here is the real "T" option, so the test is > -1; C, S and N compare
                ' Existencia with zero (greater, equal, less).
                Select Case Cbo_Existencia.SelectedValue

                    Case "T"

                    Case "C"
                        query = query.Where(Function(row) row.Field(Of Decimal)("Existencia") > 0)
                    Case "S"
                        query = query.Where(Function(row) row.Field(Of Decimal)("Existencia") = 0)

                    Case "N"
                        query = query.Where(Function(row) row.Field(Of Decimal)("Existencia") < 0)
                End Select
            End If

            'Termina filtro por tipo de Existencia

            Dim TextoBuscar = Txt_Filtro.Text.Trim()
            ' Starts empty so that a blank search box adds no text filter.
            Dim filtros = New String() {}
            If Not String.IsNullOrWhiteSpace(TextoBuscar) Then
                ' Splits on semicolons, trims and lowercases each term, and drops empty ones; e.g.
                ' " Tornillo; 77 ;" becomes {"tornillo", "77"}.
                filtros = TextoBuscar.Split(";"c).Select(Function(s) s.Trim().ToLower()).Where(Function(s) (Not String.IsNullOrEmpty(s))).ToArray()
            End If

            If filtros.Length > 0 Then
                ' A row passes if any term appears in its code, barcode or name, ignoring case, so
                ' terms widen the match (OR) while the combos narrow it. Null fields count as
                ' empty text.
                query = query.Where(Function(row)
                                        Dim articulo As String = If(row.Field(Of String)("CodArticulo"), "").ToLower()
                                        Dim barra As String = If(row.Field(Of String)("CodBarra"), "").ToLower()
                                        Dim nombre As String = If(row.Field(Of String)("NomArticulo"), "").ToLower()

                                        Return filtros.Any(Function(term) (articulo.Contains(term) Or barra.Contains(term) Or nombre.Contains(term)))
                                    End Function)
            End If

            ' CopyToDataTable throws on an empty sequence, so an empty result binds a Clone of the
            ' schema instead, keeping the columns for DarFormato.
            If query.Any() Then
                Data_Auditoria.DataSource = query.CopyToDataTable
            Else
                Data_Auditoria.DataSource = datos.Tables(0).Clone
            End If

            Data_Auditoria.Update()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Txt_Filtro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Filtro.TextChanged
        ' Restarting the timer on each keystroke delays the search until typing pauses for the
        ' timer's interval.
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub

    ''' <summary>
    ''' One-shot: stops after the first tick so focus is forced only once after load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Txt_Filtro.Focus()
        Timer1.Stop()
    End Sub

    Dim Almacenes As New DataSet
    Private Sub LlenarAlmacenes()
        Almacenes = Ws.GetAlmacenesAll()

        Dim newrowAl As DataRow = Almacenes.Tables(0).NewRow()
        newrowAl("CodigoAlmacen") = "TODOS"
        newrowAl("NombreAlmacen") = "TODOS"
        Almacenes.Tables(0).Rows.InsertAt(newrowAl, 0)

        Cmb_Alm.DataSource = Almacenes.Tables(0)
        Cmb_Alm.DisplayMember = Trim(Almacenes.Tables(0).Columns("NombreAlmacen").ColumnName)
        Cmb_Alm.ValueMember = Trim(Almacenes.Tables(0).Columns("CodigoAlmacen").ColumnName)
    End Sub

    ''' <summary>
    ''' The order does not matter between combos; none of them depends on another, and all run
    ''' before Loaded is set.
    ''' </summary>
    Private Sub LlenarCombosFiltrosAdicionales()
        LlenarComboExistencia()
        LlenarComboTipoArticulo()
        LlenarComboMarca()
        LlenarComboDepartamento()
        LlenarComboGrupoArticulo()
        LlenarComboSubGrupo()
        LlenarComboCategoria()
        LlenarComboComposicion()
        LlenarComboColores()
    End Sub

    ''' <summary>
    ''' Builds a local value/display table for the stock filter, whose codes Buscar and Btn_Aceptar
    ''' read.
    ''' </summary>
    Private Sub LlenarComboExistencia()
        Try
            Dim data As New DataSet
            data.Tables.Add()
            data.Tables(0).Columns.Add("Value", GetType(String))
            data.Tables(0).Columns.Add("Display", GetType(String))

            data.Tables(0).Rows.Add("T", "Todos")
            data.Tables(0).Rows.Add("C", "Con Stock")
            data.Tables(0).Rows.Add("S", "Sin Stock")
            data.Tables(0).Rows.Add("N", "Stock negativo")

            Cbo_Existencia.DataSource = data.Tables(0)
            Cbo_Existencia.DisplayMember = Trim(data.Tables(0).Columns("Display").ColumnName)
            Cbo_Existencia.ValueMember = Trim(data.Tables(0).Columns("Value").ColumnName)
            ' Index 1 selects "C" (in stock), which matches the code used by the first load.
            Cbo_Existencia.SelectedIndex = 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the item type options; "T" at index 0 means no filter.
    ''' </summary>
    Private Sub LlenarComboTipoArticulo()
        Try
            Dim data As New DataSet
            data.Tables.Add()
            data.Tables(0).Columns.Add("Value", GetType(String))
            data.Tables(0).Columns.Add("Display", GetType(String))

            data.Tables(0).Rows.Add("T", "Todos")
            data.Tables(0).Rows.Add("A", "Articulos")
            data.Tables(0).Rows.Add("S", "Servicios")

            Cbo_TipoArticulo.DataSource = data.Tables(0)
            Cbo_TipoArticulo.DisplayMember = Trim(data.Tables(0).Columns("Display").ColumnName)
            Cbo_TipoArticulo.ValueMember = Trim(data.Tables(0).Columns("Value").ColumnName)
            Cbo_TipoArticulo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboMarca()
        Try
            Dim MarcaData As New DataSet
            MarcaData = Ws.GetMarcaAll()
            Dim newrow As DataRow = MarcaData.Tables(0).NewRow()
            newrow("Codigo") = "TODOS"
            newrow("Nombre") = "TODOS"
            MarcaData.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_Marca.DataSource = MarcaData.Tables(0)
            Cbo_Marca.DisplayMember = Trim(MarcaData.Tables(0).Columns("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(MarcaData.Tables(0).Columns("Codigo").ColumnName)
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for departments, keyed by CodDepartamento, which Buscar compares with the row's
    ''' CodDepartamento.
    ''' </summary>
    Private Sub LlenarComboDepartamento()
        Try
            Dim DepaData As New DataSet
            DepaData = Ws.GetDepartamentoSelectAll()
            Dim newrow As DataRow = DepaData.Tables(0).NewRow()
            newrow("CodDepartamento") = "TODOS"
            newrow("Descripcion") = "TODOS"
            DepaData.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_Departamento.DataSource = DepaData.Tables(0)
            Cbo_Departamento.DisplayMember = Trim(DepaData.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(DepaData.Tables(0).Columns("CodDepartamento").ColumnName)
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for item groups, keyed by id, compared with the row's GrpArticulo.
    ''' </summary>
    Private Sub LlenarComboGrupoArticulo()
        Try
            Dim GrpArtData As New DataSet
            GrpArtData = Ws.GetGrupoArticuloSAPB1All()
            Dim newrow As DataRow = GrpArtData.Tables(0).NewRow()
            newrow("id") = "TODOS"
            newrow("Descripcion") = "TODOS"
            GrpArtData.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_GrpArtc.DataSource = GrpArtData.Tables(0)
            Cbo_GrpArtc.DisplayMember = Trim(GrpArtData.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_GrpArtc.ValueMember = Trim(GrpArtData.Tables(0).Columns("id").ColumnName)
            Cbo_GrpArtc.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboSubGrupo()
        Try
            Dim SubGrupoData As New DataSet
            SubGrupoData = Ws.GetSubgrupo_SelectAll()
            Dim newrow As DataRow = SubGrupoData.Tables(0).NewRow()
            newrow("Codigo") = "TODOS"
            newrow("Descripcion") = "TODOS"
            SubGrupoData.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_SubGrupo.DataSource = SubGrupoData.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(SubGrupoData.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(SubGrupoData.Tables(0).Columns("Codigo").ColumnName)
            Cbo_SubGrupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern with TODAS; IdCategoria is compared with the row's Cod_Categoria.
    ''' </summary>
    Private Sub LlenarComboCategoria()
        Try
            Dim CategoriasData As New DataSet
            CategoriasData = Ws.GetCategoriasAll()
            Dim newrow As DataRow = CategoriasData.Tables(0).NewRow()
            newrow("IdCategoria") = "TODAS"
            newrow("NombreCategoria") = "TODAS"
            CategoriasData.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_Categoria.DataSource = CategoriasData.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(CategoriasData.Tables(0).Columns("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(CategoriasData.Tables(0).Columns("IdCategoria").ColumnName)
            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboComposicion()
        Try
            Dim ComposicionData As New DataSet
            ComposicionData = Ws.GetComposicionAll()
            Dim newrow As DataRow = ComposicionData.Tables(0).NewRow()
            newrow("IdComposicion") = "TODAS"
            newrow("NombreComposicion") = "TODAS"
            ComposicionData.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_Composicion.DataSource = ComposicionData.Tables(0)
            Cbo_Composicion.DisplayMember = Trim(ComposicionData.Tables(0).Columns("NombreComposicion").ColumnName)
            Cbo_Composicion.ValueMember = Trim(ComposicionData.Tables(0).Columns("IdComposicion").ColumnName)
            Cbo_Composicion.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboColores()
        Try
            Dim Data As New DataSet
            Data = Ws.GetColoresAll()
            Dim newrow As DataRow = Data.Tables(0).NewRow()
            newrow("IdColor") = "TODOS"
            newrow("NombreColor") = "TODOS"
            Data.Tables(0).Rows.InsertAt(newrow, 0)

            Cbo_Color.DataSource = Data.Tables(0)
            Cbo_Color.DisplayMember = Trim(Data.Tables(0).Columns("NombreColor").ColumnName)
            Cbo_Color.ValueMember = Trim(Data.Tables(0).Columns("IdColor").ColumnName)
            Cbo_Color.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the selected warehouse code by row index; the bounds check skips -1 and any index
    ''' beyond the table.
    ''' </summary>
    Private Sub Cmb_Alm_selectedindexchange(sender As Object, e As EventArgs) Handles Cmb_Alm.SelectedIndexChanged
        Dim i As Integer
        i = Cmb_Alm.SelectedIndex
        If i >= 0 AndAlso i < Almacenes.Tables(0).Rows.Count Then CodigoAlmacen = Almacenes.Tables(0).Rows(i).Item("CodigoAlmacen")
    End Sub

    ''' <summary>
    ''' One handler serves the eight lookup combos and reruns the local filter without calling the
    ''' service. Cbo_Existencia is not among them, so a change of stock type waits for Btn_Aceptar
    ''' or a text search.
    ''' </summary>
    Private Sub Cbo_TipoArticulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_GrpArtc.SelectedIndexChanged, Cbo_Marca.SelectedIndexChanged, Cbo_TipoArticulo.SelectedIndexChanged, Cbo_Departamento.SelectedIndexChanged, Cbo_SubGrupo.SelectedIndexChanged,
        Cbo_Color.SelectedIndexChanged, Cbo_Categoria.SelectedIndexChanged, Cbo_Composicion.SelectedIndexChanged
        Try
            ' Errors from Buscar are already shown inside it; anything else here is ignored.
            If Loaded Then
                Buscar()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reformats so the fill or fixed-width choice for NomArticulo follows the new grid width.
    ''' </summary>
    Private Sub Frm_ListaExistencia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stops first so that a single pause in typing produces a single search.
    ''' </summary>
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub
End Class
