' Lets the user find articles and pass them to a label-printing form, either one at a time or as a
' checked batch. On load it fills eight filter combos, fetches an initial article set into
' DatosBusqueda and binds it to the grid. Consultar fetches again asynchronously with the typed
' filter and the weighed/all flag, and CargarListado stores the new set. Buscar then narrows
' DatosBusqueda in memory by combo values, stock state and semicolon-separated terms, binding the
' result to the grid. DarFormato must run after every rebind to hide, lock and label columns, and
' Pasar copies the chosen row or the checked rows into the label form.
Imports DevComponents.DotNetBar
Imports System.Linq
Imports DevComponents.Schedule.Model


Public Class Frm_BusquedaArtEtiquetas
    ''' <summary>
    ''' Full result of the last fetch. Buscar always filters from this set, not from what the grid
    ''' shows, so loosening a combo brings rows back without a new call.
    ''' </summary>
    Dim DatosBusqueda As DataSet = New DataSet
    ''' <summary>
    ''' Set by the caller before the form opens. "ARTICULOETIQUETA" sends a single row to
    ''' Frm_ImprimeEtiquetas and "ARTICULOETIQUETA_PESO" sends it to Frm_ImprimeEtiquetasPeso. With
    ''' any other value, single mode closes the form without passing anything.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Stays False while the combos are filled, so their SelectedIndexChanged events skip Buscar
    ''' and the panel handler skips resizing until Load has built everything.
    ''' </summary>
    Private loaded As Boolean = False
    ''' <summary>
    ''' Text sent as the filter when Consultar is clicked. It starts as this fixed string, becomes
    ''' empty on Load, then follows Txt_Filtro, and Cancelar puts the fixed string back.
    ''' </summary>
    Private Filtro As String = "UF93N72N92389813JSDNJKDJKFJKKNCJNRE"
    Public FiltrarPesables As String = "2" 'Todos

    ''' <summary>
    ''' Shared batch values that Pasar applies to every checked row. They are reset to 0 and -1 when
    ''' the quantity dialog is not confirmed, and -1 as a SelectedIndex leaves the combo with no
    ''' selection.
    ''' </summary>
    Public Shared CantidadEtiquetasLote As Decimal = 0
    Public Shared ModeloEtiquetaLote As Integer = -1

#Region "KeyDowns Especiales Formulario"
    ''' <summary>
    ''' F2 goes through the button so the same Pasar path runs, F3 clears the filter for the next
    ''' Consultar, and Escape closes without passing any article.
    ''' </summary>
    Private Sub Frm_Busqueda_KeyDown(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Aceptar.PerformClick()
            Case Keys.F3
                Txt_Filtro.Text = ""
                Txt_Filtro.Focus()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
#End Region

#Region "Formulario"
    Private Sub Frm_Busqueda_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Any failure here is reported, and the form opens with whatever was loaded so far.
        Try
            ' FiltrarPesables is set before the initial load. That load always asks with "2",
            ' and the "1" for weighed items applies from the first Consultar on.
            Select Case Caso
                Case "ARTICULOETIQUETA_PESO" 'Peso
                    Chk_SeleccionLote.Visible = False
                    FiltrarPesables = "1"
                Case Else
                    FiltrarPesables = "2" 'Todos
            End Select

            ' The local filter box is only enabled once Consultar has been clicked.
            Txt_FiltroDataset.Enabled = False
            Txt_Filtro.Focus()

            FormatearGrid(Grd_Busqueda)
            LlenarCombosFiltrosAdicionales()
            ' Set only after all combos are filled, so the SelectedIndex assignments made while
            ' filling do not trigger Buscar.
            loaded = True
            Filtro = ""
            ' The initial fetch uses its own fixed arguments and does not read Filtro or
            ' FiltrarPesables.
            DatosBusqueda = Ws.GetArticuloTodosBusquedaEtiqueta("XNWIONIWNOIEFNIONASDINWE", "2")
            ' The raw table is bound without calling Buscar, so the default "Con Stock" selection
            ' is not applied to these rows until a combo changes or a search runs.
            Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Globales.msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' Each filler catches its own errors, so one failing lookup leaves only its own combo unbound
    ''' while the others still fill.
    ''' </summary>
    Private Sub LlenarCombosFiltrosAdicionales()
        'Aqui se llenan los filtros adicionales (ComboBox-Dataset)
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
    ''' Buscar switches on SelectedIndex 0 to 3 and never reads the Value codes, so the order of
    ''' these rows must match the Case order in Buscar.
    ''' </summary>
    Private Sub LlenarComboExistencia()
        'Aqui se llena el combo de Existencia
        Try
            Dim Ds As New DataSet
            Ds.Tables.Add()
            Ds.Tables(0).Columns.Add("Value", GetType(String))
            Ds.Tables(0).Columns.Add("Display", GetType(String))
            Ds.Tables(0).Rows.Add("T", "Todos")
            Ds.Tables(0).Rows.Add("C", "Con Stock")
            Ds.Tables(0).Rows.Add("S", "Sin Stock")
            Ds.Tables(0).Rows.Add("N", "Stock negativo")


            Cbo_Existencia.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_Existencia.DisplayMember = Trim(Ds.Tables(0).Columns("Display").ColumnName)
            Cbo_Existencia.ValueMember = Trim(Ds.Tables(0).Columns("Value").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_Existencia.SelectedIndex = 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboMarca()
        'Aqui se llena el combo de Marca
        Try

            Dim Ds_Productos As New DataSet
            Ds_Productos = Ws.GetMarcaAll

            Dim newrow As DataRow = Ds_Productos.Tables(0).NewRow()
            newrow("Codigo") = "TODOS"
            newrow("Nombre") = "TODOS"
            Ds_Productos.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_Marca.DataSource = Ds_Productos.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_Marca.DisplayMember = Trim(Ds_Productos.Tables(0).Columns("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(Ds_Productos.Tables(0).Columns("Codigo").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_Marca.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboDepartamento()
        'Aqui se llena el combo de Departamento
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetDepartamentoSelectAll

            ' Same pattern as the other lookup combos, with the catch-all row at index 0.
            Dim newrow As DataRow = Ds.Tables(0).NewRow()
            newrow("CodDepartamento") = "TODOS"
            newrow("Descripcion") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_Departamento.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_Departamento.DisplayMember = Trim(Ds.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(Ds.Tables(0).Columns("CodDepartamento").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_Departamento.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboGrupoArticulo()
        'Aqui se llena el combo de GrupoArticulo
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetGrupoArticuloSAPB1All()

            Dim newrow As DataRow = Ds.Tables(0).NewRow()
            newrow("id") = "TODOS"
            newrow("Descripcion") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_GrpArtc.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_GrpArtc.DisplayMember = Trim(Ds.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_GrpArtc.ValueMember = Trim(Ds.Tables(0).Columns("id").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_GrpArtc.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboSubGrupo()
        'Aqui se llena el combo de SubGrupo
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetSubgrupo_SelectAll()

            Dim newrow As DataRow = Ds.Tables(0).NewRow()
            newrow("Codigo") = "TODOS"
            newrow("Descripcion") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_SubGrupo.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_SubGrupo.DisplayMember = Trim(Ds.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(Ds.Tables(0).Columns("Codigo").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_SubGrupo.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboCategoria()
        'Aqui se llena el combo de Categoria
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetCategoriasAll()

            Dim newrow As DataRow = Ds.Tables(0).NewRow()
            ' Category and composition use "TODAS" as the catch-all text; it sits at index 0 and
            ' is likewise never used as a filter value.
            newrow("IdCategoria") = "TODAS"
            newrow("NombreCategoria") = "TODAS"
            Ds.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_Categoria.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_Categoria.DisplayMember = Trim(Ds.Tables(0).Columns("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(Ds.Tables(0).Columns("IdCategoria").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_Categoria.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboComposicion()
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetComposicionAll()

            Dim newrow As DataRow = Ds.Tables(0).NewRow()
            newrow("IdComposicion") = "TODAS"
            newrow("NombreComposicion") = "TODAS"
            Ds.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_Composicion.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_Composicion.DisplayMember = Trim(Ds.Tables(0).Columns("NombreComposicion").ColumnName)
            Cbo_Composicion.ValueMember = Trim(Ds.Tables(0).Columns("IdComposicion").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_Composicion.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboColores()
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetColoresAll()

            Dim newrow As DataRow = Ds.Tables(0).NewRow()
            newrow("IdColor") = "TODOS"
            newrow("NombreColor") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(newrow, 0)


            Cbo_Color.DataSource = Ds.Tables(0)
            ''----------AQUI CARGAMOS EL DATAVIEW CON LOS DATOS NECESARIOS-----------
            Cbo_Color.DisplayMember = Trim(Ds.Tables(0).Columns("NombreColor").ColumnName)
            Cbo_Color.ValueMember = Trim(Ds.Tables(0).Columns("IdColor").ColumnName)
            '-----------------------------------------------------------------------
            Cbo_Color.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Consultar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Consultar.Click
        ' The progress display opened here is closed in CargarListado on both the success and the
        ' failure path.
        Show_Progress(msg_loading, 30)
        'Consulta Asincronica es decir multihilos
        CargarListadoAsincrono()
        ' The local filter box is enabled right away, before the asynchronous results arrive.
        Txt_FiltroDataset.Enabled = True
    End Sub

    ''' <summary>
    ''' The call starts with the current Filtro and FiltrarPesables and a new Guid as its state. The
    ''' completion handler is attached here and detached at the end of CargarListado, so each
    ''' Consultar has one subscription for its own completion.
    ''' </summary>
    Private Sub CargarListadoAsincrono()
        'Realiza la consulta al Webservice
        Ws.GetArticuloTodosBusquedaEtiquetaAsync(Filtro, FiltrarPesables, Guid.NewGuid)
        AddHandler Ws.GetArticuloTodosBusquedaEtiquetaCompleted, AddressOf CargarListado
    End Sub

    ''' <summary>
    ''' Completion handler for Consultar. It replaces DatosBusqueda and binds the raw table, then
    ''' Buscar applies the current combos and search terms to the new set.
    ''' </summary>
    Private Sub CargarListado(ByVal sender As System.Object, ByVal E As Servicio.GetArticuloTodosBusquedaEtiquetaCompletedEventArgs)
        Try
            ' E.Result throws if the asynchronous call failed. The Catch then closes the splash,
            ' shows the error and leaves the grid as it was.
            DatosBusqueda = E.Result

            Try
                ' Kept in its own Try so that a failure closing the splash does not stop the new
                ' data from being bound.
                CerrarSplashRobusto()
            Catch
            End Try


            Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
            ' Formats the raw binding; Buscar rebinds to a filtered copy and formats again.
            DarFormato()

            Buscar()

            DarFormato()
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, Globales.msg_app_error)
        End Try
        ' Focus moves to the local filter box and the handler is removed on both the success and
        ' the failure path.
        Txt_FiltroDataset.Focus()
        RemoveHandler Ws.GetArticuloTodosBusquedaEtiquetaCompleted, AddressOf CargarListado
    End Sub

    ''' <summary>
    ''' Every DataSource change creates new grid columns, so this hides and locks all of them and
    ''' then shows only the wanted ones. It needs Checked, CodBarra, NomArticulo, CodArticulo,
    ''' Existencia, Precio and NomGrpArticulo to exist. Buscar binds a schema Clone when nothing
    ''' matches, so these columns are present even when the grid is empty.
    ''' </summary>
    Private Sub DarFormato()
        For i As Integer = 0 To Grd_Busqueda.Columns.Count - 1
            Grd_Busqueda.Columns(i).Visible = False
            Grd_Busqueda.Columns(i).ReadOnly = True
        Next

        ' Checked is the only editable column, and it is only visible in batch mode.
        Grd_Busqueda.Columns("Checked").ReadOnly = False

        If Me.Chk_SeleccionLote.Checked = True Then
            Grd_Busqueda.Columns("Checked").Visible = True
        Else
            Grd_Busqueda.Columns("Checked").Visible = False
        End If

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


        Grd_Busqueda.Columns("Precio").DefaultCellStyle.Format = "N2"
        ' The number of decimals comes from configuration. For example, 3 gives "N3", so 12.5
        ' shows as 12.500.
        Grd_Busqueda.Columns("Existencia").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

        Grd_Busqueda.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Grd_Busqueda.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Busqueda.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' CodArticulo is shown first, whatever its position in the returned table.
        Grd_Busqueda.Columns("CodArticulo").DisplayIndex = 0
    End Sub

    ''' <summary>
    ''' Resets every filter combo to its catch-all row and Existencia to "Con Stock". Once loaded,
    ''' each combo whose index actually changes runs Buscar.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancelar.Click

        Cbo_GrpArtc.SelectedIndex = 0
        Cbo_SubGrupo.SelectedIndex = 0
        Cbo_Marca.SelectedIndex = 0
        Cbo_Departamento.SelectedIndex = 0
        Cbo_Categoria.SelectedIndex = 0
        Cbo_Composicion.SelectedIndex = 0
        Cbo_Color.SelectedIndex = 0
        Cbo_Existencia.SelectedIndex = 1

        ' Clearing the local text restarts TimerSearch, so one more Buscar runs after the
        ' interval.
        Txt_FiltroDataset.Text = ""

        Txt_Filtro.Text = ""
        Txt_Filtro.Focus()
        ' Must come after clearing Txt_Filtro, because that clear fires TextChanged, which sets
        ' Filtro to an empty string; this line then puts the fixed string back.
        Filtro = "UF93N72N92389813JSDNJKDJKFJKKNCJNRE"
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Pasar()
    End Sub

    ''' <summary>
    ''' Does nothing when the grid has no rows. In batch mode it asks for a shared quantity and
    ''' label model and adds one label entry per checked row. In single mode it copies the current
    ''' row into the form chosen by Caso. Both modes end by clearing Caso and closing, except when
    ''' the quantity dialog is not confirmed.
    ''' </summary>
    Private Sub Pasar()
        If Grd_Busqueda.RowCount <> 0 Then

            If Me.Chk_SeleccionLote.Checked = True Then
                ' The returned value is compared against DialogResult.OK; any other value leaves
                ' the form open.
                Dim result As Integer = Frm_CantidadEtiquetasLote.Show()
                If result = DialogResult.OK Then
                    'Carga un lote de articulos con la cantidad
                    For Each Row As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow).Where(Function(r) r.Cells("Checked").Value = True).Select(Function(r) r).ToArray
                        'Muestra un add de producto
                        Frm_ImprimeEtiquetas._CodigoArticulo = Trim(Row.Cells("CodArticulo").Value)
                        ' Each checked row is written into the label form's fields, then Agregar
                        ' adds it, so every row gets the same quantity and model.
                        Frm_ImprimeEtiquetas.Txt_CodArticulo.Text = Trim(Row.Cells("CodArticulo").Value)
                        Frm_ImprimeEtiquetas.Txt_descripcion.Text = Trim(Row.Cells("NomArticulo").Value)
                        ' The Decimal is converted to text implicitly, so a quantity of 5 becomes
                        ' "5".
                        Frm_ImprimeEtiquetas.Txt_cantidad.Text = CantidadEtiquetasLote
                        Frm_ImprimeEtiquetas.Cbo_TipoEtiqueta.SelectedIndex = ModeloEtiquetaLote
                        Frm_ImprimeEtiquetas.Agregar()
                    Next
                Else
                    ' Cancelling the dialog resets the shared values and exits before Caso is
                    ' cleared, so the form stays open with its checks intact.
                    CantidadEtiquetasLote = 0
                    ModeloEtiquetaLote = -1
                    Exit Sub
                End If

            Else
                'Se envia cada articulo
                Dim fila_seleccionada As Integer = 0
                ' If there is no current cell, the RowIndex access fails and row 0 is used.
                Try
                    fila_seleccionada = Grd_Busqueda.CurrentCell.RowIndex
                Catch ex As Exception

                End Try

                Select Case Caso
                    Case "ARTICULOETIQUETA"
                        ' Cell values are trimmed before they are copied, and focus then moves to
                        ' the quantity box of the target form.
                        Frm_ImprimeEtiquetas._CodigoArticulo = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("CodArticulo").Value)
                        Frm_ImprimeEtiquetas.Txt_CodArticulo.Text = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("CodArticulo").Value)
                        Frm_ImprimeEtiquetas.Txt_CodBarra.Text = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("CodBarra").Value)
                        Frm_ImprimeEtiquetas.Txt_descripcion.Text = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("NomArticulo").Value)
                        Frm_ImprimeEtiquetas.Txt_cantidad.Focus()
                    Case "ARTICULOETIQUETA_PESO"
                        Frm_ImprimeEtiquetasPeso._CodigoArticulo = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("CodArticulo").Value)
                        Frm_ImprimeEtiquetasPeso.Txt_CodArticulo.Text = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("CodArticulo").Value)
                        Frm_ImprimeEtiquetasPeso.Txt_CodBarra.Text = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("CodBarra").Value)
                        Frm_ImprimeEtiquetasPeso.Txt_descripcion.Text = Trim(Grd_Busqueda.Rows(fila_seleccionada).Cells("NomArticulo").Value)
                        Frm_ImprimeEtiquetasPeso.Txt_cantidad.Focus()


                End Select
            End If
            ' Caso is cleared before closing, so whoever opens the form again must set it.
            Caso = ""
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' In batch mode a double-click does not accept, because clicks there toggle checkboxes;
    ''' accepting then needs F2 or the button.
    ''' </summary>
    Private Sub Grd_Busqueda_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Busqueda.CellDoubleClick
        If Me.Chk_SeleccionLote.Checked = True Then
            'No hace nada si esta chekeado el chk
        Else
            Pasar()
        End If
    End Sub

    ''' <summary>
    ''' Commits a checkbox edit immediately so its new value is in the cell when Pasar or the header
    ''' toggle reads Checked. Otherwise the last box clicked would still be pending.
    ''' </summary>
    Private Sub Grd_Busqueda_CurrentCellDirtyStateChanged(sender As System.Object, e As System.EventArgs) Handles Grd_Busqueda.CurrentCellDirtyStateChanged

        If Grd_Busqueda.IsCurrentCellDirty Then
            Grd_Busqueda.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub

    ''' <summary>
    ''' Places the grid to the right of the panel, with a width of the form width minus the panel
    ''' width minus 20. For example, a 1000-wide form and a 250-wide panel give 730.
    ''' </summary>
    Private Sub ExpandablePanel1_ExpandedChanged(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanel1.ExpandedChanged
        If loaded Then
            If Me.ExpandablePanel1.Expanded Then
                Grd_Busqueda.Location = New Point(Me.ExpandablePanel1.Right + 2, Grd_Busqueda.Top)
                Grd_Busqueda.Size = New Size(Me.Width - Me.ExpandablePanel1.Width - 20, Grd_Busqueda.Height)
            Else
                Grd_Busqueda.Location = New Point(Me.ExpandablePanel1.Right + 2, Grd_Busqueda.Top)
                Grd_Busqueda.Size = New Size(Me.Width - Me.ExpandablePanel1.Width - 20, Grd_Busqueda.Height)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Unchecking batch mode clears every ticked row, so hidden selections are not carried into a
    ''' later batch; checking it only shows the column.
    ''' </summary>
    Private Sub Chk_SeleccionLote_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_SeleccionLote.CheckedChanged
        If Chk_SeleccionLote.Checked = True Then
            DarFormato()
            Exit Sub
        Else
            If DatosBusqueda.Tables.Count > 0 Then
                If DatosBusqueda.Tables(0).Rows.Count > 0 Then
                    For Each row As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow).Where(Function(r) r.Cells("Checked").Value = True).Select(Function(r) r).ToArray
                        row.Cells("Checked").Value = False
                    Next
                End If
            End If
            DarFormato()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the Checked header unchecks every row if all are checked, and otherwise
    ''' checks them all. For example, 3 of 5 checked becomes 5 of 5. On an empty grid, All returns
    ''' True and both loops do nothing.
    ''' </summary>
    Private Sub Grd_Busqueda_ColumnHeaderMouseDoubleClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
    Handles Grd_Busqueda.ColumnHeaderMouseDoubleClick
        If Grd_Busqueda.Columns.Item(e.ColumnIndex).Name = "Checked" Then

            Dim FilasDeCheckbox As DataGridViewRow() = Grd_Busqueda.Rows.OfType(Of DataGridViewRow).Select(Function(Row) Row).ToArray

            If FilasDeCheckbox.All(Function(c) c.Cells("Checked").Value = True) Then
                'Todos check
                For Each row As DataGridViewRow In FilasDeCheckbox
                    row.Cells("Checked").Value = False
                Next
            Else
                'Falta check
                For Each row As DataGridViewRow In FilasDeCheckbox
                    row.Cells("Checked").Value = True
                Next
            End If

            ' Redraws the current row; if there is no current row, the failure is ignored.
            Try
                Grd_Busqueda.UpdateCellValue(e.ColumnIndex, Grd_Busqueda.CurrentRow.Index)
                Grd_Busqueda.InvalidateRow(Grd_Busqueda.CurrentRow.Index)
            Catch ex As Exception

            End Try

            Grd_Busqueda.Refresh()
            Grd_Busqueda.Update()

            Txt_Filtro.Select()
            Grd_Busqueda.Select()
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all eight combos. It runs Buscar only after load and once data exists,
    ''' and errors raised here are ignored, while Buscar reports its own.
    ''' </summary>
    Private Sub Cbo_Existencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Existencia.SelectedIndexChanged, Cbo_Marca.SelectedIndexChanged, Cbo_Departamento.SelectedIndexChanged,
        Cbo_GrpArtc.SelectedIndexChanged, Cbo_SubGrupo.SelectedIndexChanged, Cbo_Categoria.SelectedIndexChanged, Cbo_Composicion.SelectedIndexChanged, Cbo_Color.SelectedIndexChanged
        Try
            If loaded Then
                If DatosBusqueda IsNot Nothing Then
                    If DatosBusqueda.Tables.Count > 0 Then
                        Buscar()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One-shot debounce: every keystroke in Txt_FiltroDataset restarts the timer, so Buscar runs
    ''' once after typing pauses for the interval.
    ''' </summary>
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub

    ''' <summary>
    ''' Filtro is only read when Consultar is clicked, so typing here does not filter the grid
    ''' locally.
    ''' </summary>
    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        Filtro = Txt_Filtro.Text

    End Sub

    Private Sub Txt_FiltroDataset_TextChanged(sender As Object, e As EventArgs) Handles Txt_FiltroDataset.TextChanged
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub

    ''' <summary>
    ''' Builds a lazy LINQ chain over DatosBusqueda, adding one Where for each active combo, so all
    ''' combo filters must hold together. The text terms are then matched with any-of logic. The
    ''' result is bound as a copied table and formatted.
    ''' </summary>
    Private Sub Buscar()
        Try
            'Filtros con delegados
            If Not (DatosBusqueda IsNot Nothing AndAlso
                DatosBusqueda.Tables.Count > 0) Then
                Return
            End If

            Dim query As IEnumerable(Of DataRow) = DatosBusqueda.Tables(0).AsEnumerable()

            ' Index 0 is the catch-all row, so only a real selection adds a filter.
            If (Cbo_Marca.SelectedIndex > 0) Then
                Dim marca As String = ""
                marca = CType(Cbo_Marca.SelectedValue, String)
                If Not String.IsNullOrEmpty(marca) Then
                    ' This is an exact, case-sensitive string match, and rows whose CodMarca is
                    ' Nothing never match.
                    query = query.Where(Function(row) row.Field(Of String)("CodMarca") = marca)
                End If
            End If

            If (Cbo_Departamento.SelectedIndex > 0) Then
                Dim depto As String = ""
                depto = CType(Cbo_Departamento.SelectedValue, String)
                If Not String.IsNullOrEmpty(depto) Then
                    query = query.Where(Function(row) row.Field(Of String)("CodDepartamento") = depto)
                End If
            End If

            If (Cbo_GrpArtc.SelectedIndex > 0) Then
                Dim grpArt As String = ""
                grpArt = CType(Cbo_GrpArtc.SelectedValue, String)
                If Not String.IsNullOrEmpty(grpArt) Then
                    query = query.Where(Function(row) row.Field(Of String)("GrpArticulo") = grpArt)
                End If
            End If

            If (Cbo_SubGrupo.SelectedIndex > 0) Then
                Dim subGrp As String = ""
                subGrp = CType(Cbo_SubGrupo.SelectedValue, String)
                If Not String.IsNullOrEmpty(subGrp) Then
                    query = query.Where(Function(row) row.Field(Of String)("CodSubgrupo") = subGrp)
                End If
            End If

            If (Cbo_Categoria.SelectedIndex > 0) Then
                Dim categoria As String = ""
                categoria = CType(Cbo_Categoria.SelectedValue, String)
                If Not String.IsNullOrEmpty(categoria) Then
                    query = query.Where(Function(row) row.Field(Of String)("Cod_Categoria") = categoria)
                End If
            End If

            If (Cbo_Composicion.SelectedIndex > 0) Then
                Dim composicion As String = ""
                composicion = CType(Cbo_Composicion.SelectedValue, String)
                If Not String.IsNullOrEmpty(composicion) Then
                    query = query.Where(Function(row) row.Field(Of String)("Composicion") = composicion)
                End If
            End If

            If (Cbo_Color.SelectedIndex > 0) Then
                Dim Color As String = ""
                Color = CType(Cbo_Color.SelectedValue, String)
                If Not String.IsNullOrEmpty(Color) Then
                    query = query.Where(Function(row) row.Field(Of String)("Color") = Color)
                End If
            End If

            'existencia - con stock - sin stock - negativos
            If (Cbo_Existencia.SelectedIndex > -1) Then
                ' Works by index, matching the row order in LlenarComboExistencia. Existencia must
                ' read as Decimal, or Field fails and the Catch reports it.
                Select Case Cbo_Existencia.SelectedIndex
                    Case 0 'Todos
                    Case 1 'Con Stock
                        query = query.Where(Function(row) row.Field(Of Decimal)("Existencia") > 0)
                    Case 2 'Sin Stock
                        query = query.Where(Function(row) row.Field(Of Decimal)("Existencia") = 0)
                    Case 3 'Stock negativo
                        query = query.Where(Function(row) row.Field(Of Decimal)("Existencia") < 0)
                    Case Else

                End Select
            End If

            'Buscador inteligente (joker)
            Dim searchstring As String = Txt_FiltroDataset.Text.Trim()
            ' An empty array means no text filter is applied.
            Dim terms As String() = New String() {}

            ' For example, " ABC ; 77;;" becomes {"abc", "77"}: pieces are trimmed and lowercased,
            ' and empty ones are dropped.
            If Not String.IsNullOrWhiteSpace(searchstring) Then
                terms = searchstring.Split(New Char() {";"c}). _
                    Select(Function(s) s.Trim().ToLower()). _
                    Where(Function(s) Not (String.IsNullOrEmpty(s))).ToArray()
            End If


            If terms.Length > 0 Then
                query = query.Where(
                        Function(row)
                            ' Null columns become an empty string so Contains and ToLower do not
                            ' fail; both sides are lowercased, so matching ignores case.
                            Dim colVal1 As String = If(row.Field(Of String)("CodArticulo"), "").ToLower()

                            Dim colVal2 As String = If(row.Field(Of String)("CodBarra"), "").ToLower()

                            Dim colVal3 As String = If(row.Field(Of String)("NomArticulo"), "").ToLower()

                            'Que insensitivo asi minimalista
                            Return terms.Any(
                                Function(term)
                                    ' A row is kept when any term appears in any of the three
                                    ' columns. For example, the term "77" matches a CodBarra of
                                    ' "7790001".
                                    Return ((colVal1.Contains(term)) Or
                                            (colVal2.Contains(term)) Or
                                            (colVal3.Contains(term)))
                                End Function)
                        End Function)
            End If

            '------ Asignar al Gridview :)
            If query.Any() Then
                ' CopyToDataTable fails on an empty sequence, which is why the no-match branch
                ' binds a schema-only Clone. Checks ticked on this copy are not written back to
                ' DatosBusqueda, so the next Buscar starts from DatosBusqueda's values.
                Grd_Busqueda.DataSource = query.CopyToDataTable()
            Else
                'Reseteando busqueda
                Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone()

            End If

            DarFormato()
            Grd_Busqueda.Update()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Globales.msg_app_error)
        End Try
    End Sub

End Class
