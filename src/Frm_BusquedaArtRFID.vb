''' <summary>
''' Searches articles for RFID label printing and sends the chosen article's code, barcode and
''' description into the text boxes of Frm_ImprimeRFID. On load it formats the grid and fills eight
''' filter combos, most of them from web service lists with a leading catch-all row, and only then
''' sets the loaded flag. Consultar starts an asynchronous fetch using Filtro, which is taken from
''' Txt_Filtro, and the completion handler caches the result in DatosBusqueda. Buscar then filters
''' that cached table locally, again on every combo change and after a timer-debounced edit of
''' Txt_FiltroDataset, so refining never calls the service again. Pasar, reached by Aceptar, F2 or a
''' double click, copies the current row out and closes the form.
''' </summary>
Public Class Frm_BusquedaArtRFID
    Inherits System.Windows.Forms.Form

    'OBJETO CON DATOS DE CARGAR ARTICULOS
    Private DatosBusqueda As New DataSet
    Public Form As String = ""

#Region "Propriedades Manuales"
    Public Shared CantidadEtiquetasLote As Decimal = 0
    Public Shared ModeloEtiquetaLote As Integer = -1
#End Region


#Region "Formulario"

    ''' <summary>
    ''' F2 goes through the Aceptar button so it follows the same path as a click, F3 clears the
    ''' server-side filter text and refocuses it, and Escape closes without passing anything back.
    ''' </summary>
    Private Sub Frm_Busqueda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            Case Keys.F2
                Btn_Aceptar.PerformClick()
            Case Keys.F3
                Txt_Filtro.Text = ""
                Txt_Filtro.Focus()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Guards the combo and panel handlers: filling the combos during Load changes their
    ''' SelectedIndex, and without this flag each change would run Buscar before any data exists.
    ''' </summary>
    Private loaded As Boolean = False
    Private Sub Frm_Busqueda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The local text filter stays disabled until a first query has been started from
            ' Btn_Consultar, since before that there is no data to filter.
            Txt_FiltroDataset.Enabled = False
            Txt_Filtro.Focus()
            FormatearGrid(Grd_Busqueda)
            LlenarCombosFiltrosAdicionales()
            ' Set only after all combos are filled, so their initial selections do not trigger
            ' searches.
            Me.loaded = True
            ' Replaces the field's initial value, so a query started right after load sends an
            ' empty filter unless Txt_Filtro is edited.
            Filtro = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LlenarCombosFiltrosAdicionales()
        LlenarComboExistencia()
        LlenarComboMarca()
        LlenarComboDepartamento()
        LlenarComboGrupoArticulo()
        LlenarComboSubGrupo()
        LlenarComboCategoria()
        LlenarComboComposicion()
        LlenarComboColores()
    End Sub

    ''' <summary>
    ''' Builds the stock options locally; Buscar selects the stock condition by SelectedIndex rather
    ''' than by value, so the row order here (all, positive, zero, negative) must match the cases
    ''' there.
    ''' </summary>
    Private Sub LlenarComboExistencia()
        Try
            Dim ds As New DataSet
            ds.Tables.Add()
            ds.Tables(0).Columns.Add("Value", GetType(String))
            ds.Tables(0).Columns.Add("Display", GetType(String))
            ds.Tables(0).Rows.Add("T", "Todos")
            ds.Tables(0).Rows.Add("C", "Con Stock")
            ds.Tables(0).Rows.Add("S", "Sin Stock")
            ds.Tables(0).Rows.Add("N", "Stock negativo")
            Cbo_Existencia.DataSource = ds.Tables(0)
            Cbo_Existencia.DisplayMember = Trim(ds.Tables(0).Columns("Display").ColumnName)
            Cbo_Existencia.ValueMember = Trim(ds.Tables(0).Columns("Value").ColumnName)
            ' Defaults to index 1, so the first results show only rows with Existencia greater
            ' than 0.
            Cbo_Existencia.SelectedIndex = 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each combo filler follows the same pattern: load a table from the service, insert a
    ''' catch-all row at index 0, bind it, and select that row. Buscar skips any combo whose
    ''' SelectedIndex is 0, so the inserted row means no filter on that field.
    ''' </summary>
    Private Sub LlenarComboMarca()
        Try
            Dim DtsMarca As DataSet = New DataSet
            DtsMarca = Ws.GetMarcaAll()
            Dim Fila As DataRow = DtsMarca.Tables(0).NewRow
            Fila.Item("Codigo") = "TODOS"
            Fila.Item("Nombre") = "TODOS"
            ' InsertAt places the row first even though the service rows are already in the table;
            ' the catch-all has to sit at index 0 for Buscar's index test to work.
            DtsMarca.Tables(0).Rows.InsertAt(Fila, 0)
            Cbo_Marca.DataSource = DtsMarca.Tables(0)
            Cbo_Marca.DisplayMember = Trim(DtsMarca.Tables(0).Columns("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(DtsMarca.Tables(0).Columns("Codigo").ColumnName)
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboDepartamento()
        Try
            Dim dtsDepartamento As DataSet = New DataSet
            dtsDepartamento = Ws.GetDepartamentoSelectAll()
            Dim Fila As DataRow = dtsDepartamento.Tables(0).NewRow
            Fila.Item("CodDepartamento") = "TODOS"
            Fila.Item("Descripcion") = "TODOS"
            dtsDepartamento.Tables(0).Rows.InsertAt(Fila, 0)
            Cbo_Departamento.DataSource = dtsDepartamento.Tables(0)
            Cbo_Departamento.DisplayMember = Trim(dtsDepartamento.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(dtsDepartamento.Tables(0).Columns("CodDepartamento").ColumnName)
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboGrupoArticulo()

        Try
            Dim dtsGrupoArtiulo As DataSet = New DataSet
            dtsGrupoArtiulo = Ws.GetGrupoArticuloSAPB1All()
            Dim Fila As DataRow = dtsGrupoArtiulo.Tables(0).NewRow
            Fila.Item("id") = "TODOS"
            Fila.Item("Descripcion") = "TODOS"
            dtsGrupoArtiulo.Tables(0).Rows.InsertAt(Fila, 0)
            Cbo_GrpArtc.DataSource = dtsGrupoArtiulo.Tables(0)
            Cbo_GrpArtc.DisplayMember = Trim(dtsGrupoArtiulo.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_GrpArtc.ValueMember = Trim(dtsGrupoArtiulo.Tables(0).Columns("id").ColumnName)
            Cbo_GrpArtc.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboSubGrupo()
        Try
            Dim ds As DataSet = New DataSet
            ds = Ws.GetSubgrupo_SelectAll
            Dim Fila As DataRow = ds.Tables(0).NewRow
            Fila.Item("Codigo") = "TODOS"
            Fila.Item("Descripcion") = "TODOS"
            ds.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_SubGrupo.DataSource = ds.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(ds.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(ds.Tables(0).Columns("Codigo").ColumnName)
            Cbo_SubGrupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboCategoria()
        Try
            Dim Dts As DataSet = New DataSet
            Dts = Ws.GetCategoriasAll
            Dim Fila As DataRow = Dts.Tables(0).NewRow
            Fila.Item("IdCategoria") = "TODAS"
            Fila.Item("NombreCategoria") = "TODAS"
            Dts.Tables(0).Rows.InsertAt(Fila, 0)
            Cbo_Categoria.DataSource = Dts.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(Dts.Tables(0).Columns("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(Dts.Tables(0).Columns("IdCategoria").ColumnName)
            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboComposicion()
        Try
            Dim Dts As DataSet = New DataSet
            Dts = Ws.GetComposicionAll
            Dim Fila As DataRow = Dts.Tables(0).NewRow
            Fila.Item("IdComposicion") = "TODAS"
            Fila.Item("NombreComposicion") = "TODAS"
            Dts.Tables(0).Rows.InsertAt(Fila, 0)
            Cbo_Composicion.DataSource = Dts.Tables(0)
            Cbo_Composicion.DisplayMember = Trim(Dts.Tables(0).Columns("NombreComposicion").ColumnName)
            Cbo_Composicion.ValueMember = Trim(Dts.Tables(0).Columns("IdComposicion").ColumnName)
            Cbo_Composicion.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboColores()
        Try
            Dim Dts As DataSet = New DataSet
            Dts = Ws.GetColoresAll
            Dim Fila As DataRow = Dts.Tables(0).NewRow
            Fila.Item("IdColor") = "TODOS"
            Fila.Item("NombreColor") = "TODOS"
            Dts.Tables(0).Rows.InsertAt(Fila, 0)
            Cbo_Color.DataSource = Dts.Tables(0)
            Cbo_Color.DisplayMember = Trim(Dts.Tables(0).Columns("NombreColor").ColumnName)
            Cbo_Color.ValueMember = Trim(Dts.Tables(0).Columns("IdColor").ColumnName)
            Cbo_Color.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The progress display is shown before the asynchronous call starts and is closed again in
    ''' CargarListado, whether the result succeeds or fails.
    ''' </summary>
    Private Sub Btn_Consultar_Click(sender As Object, e As EventArgs) Handles Btn_Consultar.Click
        Show_Progress(msg_loading, 30)
        CargarListadoAsincrono()
        Txt_FiltroDataset.Enabled = True
    End Sub

    ''' <summary>
    ''' Each query passes a new Guid as the user state, so no two pending calls share a token. The
    ''' completion handler is attached here and detached at the end of CargarListado, so every click
    ''' attaches exactly one handler for its own result.
    ''' </summary>
    Private Sub CargarListadoAsincrono()
        Ws.GetArticuloTodosBusquedaEtiquetaAsync(Filtro, "2", Guid.NewGuid())
        AddHandler Ws.GetArticuloTodosBusquedaEtiquetaCompleted, AddressOf CargarListado
    End Sub
    ''' <summary>
    ''' Field passed to the service query; Txt_Filtro_TextChanged overwrites it on every edit, Load
    ''' sets it to an empty string, and Cancelar restores this initial value.
    ''' </summary>
    Dim Filtro As String = "UF93N72N92389813JSDNJKDJKFJKKNCJNRE"
    ''' <summary>
    ''' Runs when the service call completes. It stores the result, binds the raw first table,
    ''' formats it, then runs Buscar so the current combo and text filters apply at once; Buscar
    ''' rebinds a new table, so it is formatted again. Any failure, including reading E.Result, ends
    ''' in the critical message box, and the handler is removed in both cases.
    ''' </summary>
    Private Sub CargarListado(ByVal sender As Object,
                               ByVal E As BELRINIA.Servicio.GetArticuloTodosBusquedaEtiquetaCompletedEventArgs)
        Try
            DatosBusqueda = E.Result
            Try
                ' Closing the progress display is wrapped separately so a failure there cannot
                ' stop the grid from binding or hide the real error.
                CerrarSplashRobusto()
            Catch : End Try
            Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
            DarFormato()
            Buscar()
            DarFormato()
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch : End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
        Txt_FiltroDataset.Focus()
        RemoveHandler Ws.GetArticuloTodosBusquedaEtiquetaCompleted, AddressOf CargarListado
    End Sub

    ''' <summary>
    ''' Runs after every rebind, because a new DataSource regenerates the columns with default
    ''' settings. All columns become hidden and read-only, then a fixed set is shown and labelled.
    ''' Every named column must exist in the bound table, or the call throws; Buscar binds an empty
    ''' clone for this reason.
    ''' </summary>
    Private Sub DarFormato()
        For Each col As DataGridViewColumn In Grd_Busqueda.Columns
            col.Visible() = False
            col.ReadOnly = True
        Next
        ' Only the Checked column stays editable, which is why the dirty-state handler below
        ' commits its edits at once.
        Grd_Busqueda.Columns("Checked").ReadOnly = False
        Grd_Busqueda.Columns("CodBarra").Visible = True
        Grd_Busqueda.Columns("NomArticulo").Visible = True
        Grd_Busqueda.Columns("CodArticulo").Visible = True
        Grd_Busqueda.Columns("Existencia").Visible = True
        Grd_Busqueda.Columns("CodBarra").HeaderText = "Código Barra"
        Grd_Busqueda.Columns("NomArticulo").HeaderText = "Descripción"
        Grd_Busqueda.Columns("Precio").HeaderText = "Precio"
        Grd_Busqueda.Columns("Existencia").HeaderText = "Existencia"
        Grd_Busqueda.Columns("CodArticulo").HeaderText = "Articulo"
        Grd_Busqueda.Columns("NomGrpArticulo").HeaderText = "Grp. Artículo"
        Grd_Busqueda.Columns("Precio").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_Busqueda.Columns("Existencia").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_Busqueda.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Busqueda.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Busqueda.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Moves the fourth column by position, whatever its name, to the first display slot.
        Grd_Busqueda.Columns(3).DisplayIndex() = 0
    End Sub

    ''' <summary>
    ''' Resets each catch-all combo to index 0 and stock to index 1, matching the defaults from
    ''' Load. Because loaded is true, each SelectedIndex change can run Buscar on the cached data.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        Cbo_GrpArtc.SelectedIndex = 0
        Cbo_SubGrupo.SelectedIndex = 0
        Cbo_Marca.SelectedIndex = 0
        Cbo_Departamento.SelectedIndex = 0
        Cbo_Categoria.SelectedIndex = 0
        Cbo_Composicion.SelectedIndex = 0
        Cbo_Color.SelectedIndex = 0
        Cbo_Existencia.SelectedIndex = 1
        Txt_FiltroDataset.Text = ""

        'LIMPIA EL FILTRO
        Txt_Filtro.Text = ""
        Txt_Filtro.Focus()
        ' Restores the field's initial value; setting Txt_Filtro.Text above already ran its
        ' TextChanged handler, which had set Filtro to an empty string.
        Filtro = "UF93N72N92389813JSDNJKDJKFJKKNCJNRE"
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Pasar()
    End Sub

    ''' <summary>
    ''' Uses the row of the current cell, not a checked row. Trim drops padding around the code,
    ''' barcode and description before they are written into Frm_ImprimeRFID.
    ''' </summary>
    Private Sub Pasar()
        ' With no rows there is nothing to pass, so the form stays open.
        If Grd_Busqueda.RowCount = 0 Then Exit Sub
        Dim Row As Double = Grd_Busqueda.CurrentCell.RowIndex
        'CARGA LOS DATOS DE ARTICULOS EN LA OTRA PARTE
        Frm_ImprimeRFID.Txt_CodArticulo.Text = Trim(Grd_Busqueda.Rows(Row).Cells("CodArticulo").Value)
        Frm_ImprimeRFID.Txt_CodBarra.Text = Trim(Grd_Busqueda.Rows(Row).Cells("CodBarra").Value)
        Frm_ImprimeRFID.Txt_descripcion.Text = Trim(Grd_Busqueda.Rows(Row).Cells("NomArticulo").Value)
        Form = ""
        Me.Close()
    End Sub
#End Region

#Region "Grid"
    Private Sub Grd_Busqueda_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Busqueda.CellDoubleClick
        Pasar()
    End Sub

    ''' <summary>
    ''' A checkbox edit normally stays pending until the cell loses focus; committing on the
    ''' dirty-state change writes the Checked value to the bound table right away.
    ''' </summary>
    Private Sub Grd_Busqueda_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Busqueda.CurrentCellDirtyStateChanged
        If Grd_Busqueda.IsCurrentCellDirty Then
            'Commit 
            Grd_Busqueda.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

#End Region

#Region "Buscar"

    ''' <summary>
    ''' Both branches apply the same layout: the grid is placed 2 pixels right of the panel and
    ''' sized as form width minus panel width minus 20. With a form 1000 wide and a panel 250 wide
    ''' the grid becomes 730 wide.
    ''' </summary>
    Private Sub ExpandablePanel1_ExpandedChanged(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanel1.ExpandedChanged
        If Me.loaded Then
            'Collapsed (Chiquito) -> Expanded (Grande)
            If Me.ExpandablePanel1.Expanded = True Then
                'ACOMODA GRILLA
                Grd_Busqueda.Location = New Point(ExpandablePanel1.Right + 2, Grd_Busqueda.Top)
                Grd_Busqueda.Size = New System.Drawing.Size(Me.Width - ExpandablePanel1.Width - 20, Grd_Busqueda.Height)
            Else 'De Grande a chiquito
                'ACOMODA GRILLA
                Grd_Busqueda.Location = New Point(ExpandablePanel1.Right + 2, Grd_Busqueda.Top)
                Grd_Busqueda.Size = New System.Drawing.Size(Me.Width - ExpandablePanel1.Width - 20, Grd_Busqueda.Height)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all eight filter combos; any selection change after loading reruns the
    ''' full local filter, and errors here are ignored.
    ''' </summary>
    Private Sub Cbo_Existencia_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles Cbo_Existencia.SelectedIndexChanged, Cbo_Departamento.SelectedIndexChanged, Cbo_Categoria.SelectedIndexChanged,
            Cbo_Composicion.SelectedIndexChanged, Cbo_Color.SelectedIndexChanged, Cbo_GrpArtc.SelectedIndexChanged, Cbo_Marca.SelectedIndexChanged,
            Cbo_SubGrupo.SelectedIndexChanged
        Try
            If Me.loaded Then
                Buscar()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stopping first makes each debounce fire only once, so Buscar runs a single time per pause in
    ''' typing.
    ''' </summary>
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub

    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) _
        Handles Txt_Filtro.TextChanged
        Filtro = Txt_Filtro.Text
    End Sub

    ''' <summary>
    ''' Restarting on every keystroke delays the search until typing pauses for the timer interval.
    ''' </summary>
    Private Sub Txt_FiltroDataset_TextChanged(sender As Object, e As EventArgs) _
        Handles Txt_FiltroDataset.TextChanged
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub
    ''' <summary>
    ''' Chains LINQ Where clauses over the cached first table: each combo past index 0 adds an
    ''' equality test on its column, then the stock condition, then the text terms. The clauses run
    ''' only when Any or CopyToDataTable enumerates them, so all filters combine with AND. It exits
    ''' silently if no query has returned yet.
    ''' </summary>
    Private Sub Buscar()
        Try
            If DatosBusqueda.Tables.Count = 0 Then Exit Sub
            Dim Linq As IEnumerable(Of DataRow) = DatosBusqueda.Tables(0).AsEnumerable

            'MARCAS
            If Cbo_Marca.SelectedIndex > 0 Then
                Dim filtroMarca As String = ""
                filtroMarca = Cbo_Marca.SelectedValue
                If Not String.IsNullOrEmpty(filtroMarca) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("CodMarca") = filtroMarca
                End If
            End If

            'DEPARTAMENTO
            If Cbo_Departamento.SelectedIndex > 0 Then
                Dim filtroDepto As String = ""
                filtroDepto = Cbo_Departamento.SelectedValue
                If Not String.IsNullOrEmpty(filtroDepto) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("CodDepartamento") = filtroDepto
                End If
            End If

            'GRUPO ARTICULO
            If Cbo_GrpArtc.SelectedIndex > 0 Then
                Dim filtroGrpArt As String = ""
                filtroGrpArt = Cbo_GrpArtc.SelectedValue
                If Not String.IsNullOrEmpty(filtroGrpArt) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("GrpArticulo") = filtroGrpArt
                End If
            End If

            'SUBGRUPO ARTICULO
            If Cbo_SubGrupo.SelectedIndex > 0 Then
                Dim filtroSubGrpArt As String = ""
                filtroSubGrpArt = Cbo_SubGrupo.SelectedValue
                If Not String.IsNullOrEmpty(filtroSubGrpArt) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("CodSubgrupo") = filtroSubGrpArt
                End If
            End If

            'CATEGORIA
            If Cbo_Categoria.SelectedIndex > 0 Then
                Dim filtroCategoria As String = ""
                filtroCategoria = Cbo_Categoria.SelectedValue
                If Not String.IsNullOrEmpty(filtroCategoria) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("Cod_Categoria") = filtroCategoria
                End If
            End If

            'COMPOSICION
            If Cbo_Composicion.SelectedIndex > 0 Then
                Dim filtroComposicion As String = ""
                filtroComposicion = Cbo_Composicion.SelectedValue
                If Not String.IsNullOrEmpty(filtroComposicion) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("Composicion") = filtroComposicion
                End If
            End If

            'COLORES
            If Cbo_Color.SelectedIndex > 0 Then
                Dim filtroColor As String = ""
                filtroColor = Cbo_Color.SelectedValue
                If Not String.IsNullOrEmpty(filtroColor) Then
                    Linq = From row In Linq
                           Where row.Field(Of String)("Color") = filtroColor
                End If
            End If

            'EXISTENCIA
            If Cbo_Existencia.SelectedIndex > -1 Then
                Select Case Cbo_Existencia.SelectedIndex
                    Case 0 'TODOS
                    Case 1 'CON STOCK
                        Linq = From row In Linq
                               Where row.Field(Of Decimal)("Existencia") > 0
                    Case 2 'SIN STOCK
                        Linq = From row In Linq
                               Where row.Field(Of Decimal)("Existencia") = 0
                    Case 3 'STOCK NEGATIVO
                        Linq = From row In Linq
                               Where row.Field(Of Decimal)("Existencia") < 0
                End Select
            End If

            ' Terms are split on semicolons, trimmed, lowercased, and empties dropped. For example
            ' "abc; 123 ;" yields {"abc","123"}, and a row matches if any term occurs in its
            ' article code, barcode or name. So semicolons widen the match (OR), while combos
            ' narrow it (AND).
            Dim txt As String = Txt_FiltroDataset.Text.Trim()
            Dim terms As String() = New String() {}

            If Not String.IsNullOrWhiteSpace(txt) Then
                terms = txt.Split(";"c).Select(Function(s) s.Trim().ToLower()) _
                    .Where(Function(s) Not String.IsNullOrEmpty(s)) _
                    .ToArray()
            End If

            If terms.Length > 0 Then
                Linq = Linq.Where(Function(row)
                                      ' Null fields become an empty string so the lowercase and
                                      ' Contains calls work on rows with missing values.
                                      Dim codArt = If(row.Field(Of String)("CodArticulo"), "").ToLower()
                                      Dim codBarra = If(row.Field(Of String)("CodBarra"), "").ToLower()
                                      Dim nomArt = If(row.Field(Of String)("NomArticulo"), "").ToLower()
                                      Return terms.Any(Function(term) codArt.Contains(term) Or
                                                                      codBarra.Contains(term) Or
                                                                      nomArt.Contains(term))
                                  End Function)
            End If

            'RESULTADO
            If Linq.Any Then
                Grd_Busqueda.DataSource = Linq.CopyToDataTable
            Else
                Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone()
            End If
            Grd_Busqueda.Update()
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

    End Sub
#End Region

End Class
