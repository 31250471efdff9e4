''' <summary>
''' Lets the user query articles, narrow the result locally and hand one article or a checked batch
''' to Frm_ImprimeHablador. Load fills eight filter combos; the seven loaded from the service each
''' get a leading all-items row. Consultar sends the Txt_Filtro text to an asynchronous service
''' call, and its completion handler stores the full result in DatosBusqueda and binds it. From then
''' on, Buscar rebuilds the grid from that unchanged result each time a combo changes or the local
''' text filter settles, and reapplies column formatting through DarFormato. Pasar copies the
''' current row, or every checked row in lot mode, into Frm_ImprimeHablador and closes the form.
''' </summary>
Public Class Frm_BusquedaArtHabladores
    ''' <summary>
    ''' Full result of the last successful query; Buscar always filters from this table, so
    ''' narrowing a filter and widening it again never loses rows.
    ''' </summary>
    Dim DatosBusqueda As DataSet = New DataSet
    Public Form As String = ""
    ''' <summary>
    ''' Quantity used for every article in lot mode; Pasar reads it after the quantity dialog
    ''' returns OK and resets it to 0 when it does not.
    ''' </summary>
    Public Shared CantidadEtiquetasLote As Decimal = 0
    ''' <summary>
    ''' Index applied to the label-type combo of Frm_ImprimeHablador for each lot article; -1,
    ''' restored on cancel, is the ComboBox value for no selection.
    ''' </summary>
    Public Shared ModeloEtiquetaLote As Integer = -1

    ''' <summary>
    ''' F2 behaves as Accept, F3 empties the server-side search text and puts the cursor back in it,
    ''' and Escape closes without passing anything.
    ''' </summary>
    Private Sub Frm_Busqueda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
#Region "CargarDatos"
    ''' <summary>
    ''' Gates the combo and panel handlers so that layout and searches run only after Load has
    ''' started.
    ''' </summary>
    Dim loaded As Boolean = False

    ''' <summary>
    ''' Errors here are swallowed by the empty Catch; each combo fill reports its own failure with a
    ''' message box instead.
    ''' </summary>
    Private Sub Frm_Busqueda_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            loaded = True

            Txt_Filtro.Focus()
            FormatearGrid(Grd_Busqueda)
            LlenarCombosFiltrosAdicionales()


            loaded = True

            ' Replaces the fixed initial string with an empty filter, so a query run right after
            ' opening sends "" to the service until Txt_Filtro is edited.
            Filtro = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each combo is filled independently, so a failing service call leaves only that combo unbound
    ''' while the others still load.
    ''' </summary>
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
    Private Sub LlenarComboExistencia()

        Try

            Dim Ds As New DataSet

            ' Builds a local table instead of calling the service; the row order matters because
            ' Buscar selects the stock filter by SelectedIndex (0 to 3), not by the T/C/S/N value.
            Ds.Tables.Add()

            Ds.Tables(0).Columns.Add("Value", GetType(String))
            Ds.Tables(0).Columns.Add("Display", GetType(String))

            Ds.Tables(0).Rows.Add("T", "Todos")
            Ds.Tables(0).Rows.Add("C", "Con Stock")
            Ds.Tables(0).Rows.Add("S", "Sin Stock")
            Ds.Tables(0).Rows.Add("N", "Stock negativo")


            Cbo_Existencia.DataSource = Ds.Tables(0)
            Cbo_Existencia.DisplayMember = Trim(Ds.Tables(0).Columns.Item("Display").ColumnName)
            Cbo_Existencia.ValueMember = Trim(Ds.Tables(0).Columns.Item("Value").ColumnName)

            ' Defaults to "Con Stock", so the first listing shows only rows whose Existencia is
            ' greater than 0 unless the user changes it.
            Cbo_Existencia.SelectedIndex = 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboMarca()

        Try

            Dim Ds As New DataSet

            ' The returned data set replaces the empty one just created; its first table must have
            ' Codigo and Nombre columns, otherwise assigning the new row throws and the combo
            ' stays unbound after the message.
            Ds = Ws.GetMarcaAll

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("Codigo") = "TODOS"
            Dr("Nombre") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_Marca.DataSource = Ds.Tables(0)
            Cbo_Marca.DisplayMember = Trim(Ds.Tables(0).Columns.Item("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(Ds.Tables(0).Columns.Item("Codigo").ColumnName)
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboDepartamento()

        Try

            Dim Ds As New DataSet

            ' Same pattern as marca: the table must have CodDepartamento and Descripcion, and
            ' index 0 is the no-filter row.
            Ds = Ws.GetDepartamentoSelectAll

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("CodDepartamento") = "TODOS"
            Dr("Descripcion") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_Departamento.DataSource = Ds.Tables(0)
            Cbo_Departamento.DisplayMember = Trim(Ds.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(Ds.Tables(0).Columns.Item("CodDepartamento").ColumnName)
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboGrupoArticulo()

        Try

            Dim Ds As New DataSet

            ' Requires id and Descripcion columns; index 0 is the no-filter row that Buscar skips.
            Ds = Ws.GetGrupoArticuloSAPB1All

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("id") = "TODOS"
            Dr("Descripcion") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_GrpArtc.DataSource = Ds.Tables(0)
            Cbo_GrpArtc.DisplayMember = Trim(Ds.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_GrpArtc.ValueMember = Trim(Ds.Tables(0).Columns.Item("id").ColumnName)
            Cbo_GrpArtc.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboSubGrupo()

        Try

            Dim Ds As New DataSet

            ' Requires Codigo and Descripcion columns; index 0 is the no-filter row.
            Ds = Ws.GetSubgrupo_SelectAll

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("Codigo") = "TODOS"
            Dr("Descripcion") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_SubGrupo.DataSource = Ds.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(Ds.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(Ds.Tables(0).Columns.Item("Codigo").ColumnName)
            Cbo_SubGrupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboCategoria()

        Try

            Dim Ds As New DataSet

            ' Requires IdCategoria and NombreCategoria columns; the leading row reads TODAS and is
            ' skipped by Buscar at index 0.
            Ds = Ws.GetCategoriasAll

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("IdCategoria") = "TODAS"
            Dr("NombreCategoria") = "TODAS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_Categoria.DataSource = Ds.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(Ds.Tables(0).Columns.Item("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(Ds.Tables(0).Columns.Item("IdCategoria").ColumnName)
            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboComposicion()

        Try

            Dim Ds As New DataSet

            ' Requires IdComposicion and NombreComposicion columns; index 0 is the TODAS row
            ' meaning no filter.
            Ds = Ws.GetComposicionAll

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("IdComposicion") = "TODAS"
            Dr("NombreComposicion") = "TODAS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_Composicion.DataSource = Ds.Tables(0)
            Cbo_Composicion.DisplayMember = Trim(Ds.Tables(0).Columns.Item("NombreComposicion").ColumnName)
            Cbo_Composicion.ValueMember = Trim(Ds.Tables(0).Columns.Item("IdComposicion").ColumnName)
            Cbo_Composicion.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboColores()

        Try

            Dim Ds As New DataSet

            Ds = Ws.GetColoresAll

            Dim Dr As DataRow = Ds.Tables(0).NewRow
            Dr("IdColor") = "TODOS"
            Dr("NombreColor") = "TODOS"
            Ds.Tables(0).Rows.InsertAt(Dr, 0)

            Cbo_Color.DataSource = Ds.Tables(0)
            Cbo_Color.DisplayMember = Trim(Ds.Tables(0).Columns.Item("NombreColor").ColumnName)
            Cbo_Color.ValueMember = Trim(Ds.Tables(0).Columns.Item("IdColor").ColumnName)
            Cbo_Color.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Listado"
    ''' <summary>
    ''' The local text filter is only enabled once a query has been started, because Buscar does
    ''' nothing until DatosBusqueda holds a table.
    ''' </summary>
    Private Sub Btn_Consultar_Click(sender As Object, e As EventArgs) Handles Btn_Consultar.Click
        Show_Progress(msg_loading, 30)
        CargarListadoAsincrono()
        Txt_FiltroDataset.Enabled = True
    End Sub
    Private Sub CargarListadoAsincrono()
        ' Passes the server-side text, the fixed argument "2" and a fresh Guid as the call's
        ' state; the result arrives through the Completed event rather than as a return value.
        Ws.GetArticuloTodosBusquedaEtiquetaAsync(Filtro, "2", Guid.NewGuid())
        ' CargarListado removes this handler when it finishes, so each query leaves only one
        ' subscription attached at a time.
        AddHandler Ws.GetArticuloTodosBusquedaEtiquetaCompleted, AddressOf CargarListado

    End Sub
    Private Sub CargarListado(sender As Object, E As Servicio.GetArticuloTodosBusquedaEtiquetaCompletedEventArgs)
        Try
            ' If the call failed, reading Result throws into the catch, which closes the splash and
            ' shows the error, and the grid keeps its previous data.
            DatosBusqueda = E.Result

            Try
                CerrarSplashRobusto()
            Catch
            End Try
            ' Binds the unfiltered result first; Buscar then replaces it with the filtered copy
            ' under the current combo and text selections.
            Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)


            ' Column settings must be reapplied whenever the bound table changes, because a new
            ' DataSource brings a new set of grid columns.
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

        Txt_FiltroDataset.Focus()
        ' Runs after both the success and the error path, so the subscription is dropped even when
        ' the result could not be read.
        RemoveHandler Ws.GetArticuloTodosBusquedaEtiquetaCompleted, AddressOf CargarListado
    End Sub
    ''' <summary>
    ''' Hides and locks every column, then reopens only the ones listed below; each named column
    ''' must exist in the bound table or an exception is raised.
    ''' </summary>
    Private Sub DarFormato()
        For i = 0 To Grd_Busqueda.Columns.Count - 1
            Grd_Busqueda.Columns(i).Visible = False
            Grd_Busqueda.Columns(i).ReadOnly = True
        Next

        ' Checked is the only editable column; it is shown only in lot mode, where it marks the
        ' rows Pasar will send.
        Grd_Busqueda.Columns("Checked").ReadOnly = False

        If Chk_SeleccionLote.Checked = True Then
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
        ' Precio and NomGrpArticulo get headers and formats here but remain hidden, since only
        ' Checked, CodBarra, NomArticulo, CodArticulo and Existencia are made visible.
        Grd_Busqueda.Columns("Precio").HeaderText = "Precio"
        Grd_Busqueda.Columns("Existencia").HeaderText = "Existencia"
        Grd_Busqueda.Columns("CodArticulo").HeaderText = "Articulo"
        Grd_Busqueda.Columns("NomGrpArticulo").HeaderText = "Grp. Artículo"


        ' Two fixed decimals with group separators, for example 1234.5 shows as 1,234.50 and -3 as
        ' -3.00.
        Grd_Busqueda.Columns("Precio").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_Busqueda.Columns("Existencia").DefaultCellStyle.Format = "##,###,###,##0.00"

        Grd_Busqueda.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Grd_Busqueda.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Busqueda.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Moves a column by position, not by name, so which column becomes first depends on the
        ' column order of the table the service returns.
        Grd_Busqueda.Columns(3).DisplayIndex = 0
    End Sub
    ''' <summary>
    ''' Resets every combo to its no-filter row and the stock combo to "Con Stock", which makes
    ''' Buscar run for each changed combo once data is loaded.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Cbo_GrpArtc.SelectedIndex = 0
        Cbo_SubGrupo.SelectedIndex = 0
        Cbo_Marca.SelectedIndex = 0
        Cbo_Departamento.SelectedIndex = 0
        Cbo_Categoria.SelectedIndex = 0
        Cbo_Composicion.SelectedIndex = 0
        Cbo_Color.SelectedIndex = 0
        Cbo_Existencia.SelectedIndex = 1

        Txt_FiltroDataset.Text = ""
        Txt_Filtro.Text = ""

        Txt_Filtro.Focus()

        ' Restores the same fixed string the field starts with, so the next query does not send
        ' the cleared text box value as its filter.
        Filtro = "UF93N72N92389813JSDNJKDJKFJKKNCJNRE"
    End Sub
#End Region

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Pasar()
    End Sub
    ''' <summary>
    ''' Returns silently when there are no rows; otherwise it either queues a batch or fills a
    ''' single article, and then closes this form.
    ''' </summary>
    Private Sub Pasar()
        If Grd_Busqueda.RowCount = 0 Then
            Return
        End If

        If Chk_SeleccionLote.Checked = True Then
            ' Lot mode first asks for the shared quantity and label model; declining resets both
            ' and keeps this form open.
            If Frm_CantidadEtiquetasLote.Show() = DialogResult.OK Then

                ' Relies on the dirty-state handler having committed each checkbox click, so rows
                ' clicked just before accepting are included.
                Dim Checked As DataGridViewRow() = (From Row As DataGridViewRow In Grd_Busqueda.Rows Where Row.Cells("Checked").Value = True Select Row).ToArray

                For Each row In Checked
                    Frm_ImprimeHablador._CodigoArticulo = Trim(row.Cells("CodArticulo").Value)
                    Frm_ImprimeHablador.Txt_CodArticulo.Text = Trim(row.Cells("CodArticulo").Value)
                    Frm_ImprimeHablador.Txt_descripcion.Text = Trim(row.Cells("NomArticulo").Value)
                    ' Every checked row gets the same quantity and label model, and Agregar is
                    ' called once per row, so three checked rows add three entries.
                    Frm_ImprimeHablador.Txt_cantidad.Text = CantidadEtiquetasLote
                    Frm_ImprimeHablador.Cbo_TipoEtiqueta.SelectedIndex = ModeloEtiquetaLote
                    Frm_ImprimeHablador.Agregar()
                Next
            Else
                CantidadEtiquetasLote = 0
                ModeloEtiquetaLote = -1
                Return
            End If
        Else

            ' Single mode uses the row of the current cell and fills code, barcode and
            ' description, leaving the quantity for the user to type.
            Dim CurrentRow As Double = Grd_Busqueda.CurrentCell.RowIndex
            Frm_ImprimeHablador._CodigoArticulo = Trim(Grd_Busqueda.Rows(CurrentRow).Cells("CodArticulo").Value)
            Frm_ImprimeHablador.Txt_CodArticulo.Text = Trim(Grd_Busqueda.Rows(CurrentRow).Cells("CodArticulo").Value)
            Frm_ImprimeHablador.Txt_CodBarra.Text = Trim(Grd_Busqueda.Rows(CurrentRow).Cells("CodBarra").Value)
            Frm_ImprimeHablador.Txt_descripcion.Text = Trim(Grd_Busqueda.Rows(CurrentRow).Cells("NomArticulo").Value)
            Frm_ImprimeHablador.Txt_cantidad.Focus()

        End If

        ' Form is cleared for every path that reaches here, that is, after a single pass or an
        ' accepted lot.
        Form = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Double-clicking is ignored in lot mode so that clicking the checkbox cells quickly does not
    ''' send the row and close the form.
    ''' </summary>
    Private Sub Grd_Busqueda_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Busqueda.CellDoubleClick
        If Chk_SeleccionLote.Checked = True Then
            Return
        End If
        Pasar()
    End Sub

    ''' <summary>
    ''' A checkbox edit normally stays pending until the cell loses focus; committing at once makes
    ''' the Checked value visible to Pasar and to the header toggle straight away.
    ''' </summary>
    Private Sub Grd_Busqueda_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Busqueda.CurrentCellDirtyStateChanged
        If Grd_Busqueda.IsCurrentCellDirty Then
            Grd_Busqueda.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Places the grid at the panel's right edge plus 2 and sizes it to the form width minus the
    ''' panel width minus 20, for example 1000 - 250 - 20 = 730; both states use this formula with
    ''' the panel's current width.
    ''' </summary>
    Private Sub ExpandablePanel1_ExpandedChanged(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanel1.ExpandedChanged
        If loaded = True Then

            If ExpandablePanel1.Expanded Then
                'Se expande el panel 
                'me contraigo
                Grd_Busqueda.Location = New Point(ExpandablePanel1.Right + 2, Grd_Busqueda.Top)
                Grd_Busqueda.Size = New Size(Me.Width - ExpandablePanel1.Width - 20, Grd_Busqueda.Height)
            Else
                'se contrae el panel
                'me expando
                Grd_Busqueda.Location = New Point(ExpandablePanel1.Right + 2, Grd_Busqueda.Top)
                Grd_Busqueda.Size = New Size(Me.Width - ExpandablePanel1.Width - 20, Grd_Busqueda.Height)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checking only reformats so the Checked column appears; unchecking also clears every mark so
    ''' a later lot does not include rows chosen earlier.
    ''' </summary>
    Private Sub Chk_SeleccionLote_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_SeleccionLote.CheckedChanged

        If Chk_SeleccionLote.Checked = True Then
            If (DatosBusqueda IsNot Nothing) AndAlso DatosBusqueda.Tables.Count > 0 Then
                DarFormato()
            End If
            Return
        End If

        ' Before any query DatosBusqueda has no tables, so unchecking then skips the clearing and
        ' the reformat.
        If DatosBusqueda.Tables.Count > 0 Then
            If DatosBusqueda.Tables(0).Rows.Count > 0 Then
                Dim Checked As DataGridViewRow() = (From Row As DataGridViewRow In Grd_Busqueda.Rows Where Row.Cells("Checked").Value = True Select Row).ToArray

                For Each row In Checked
                    row.Cells("Checked").Value = False
                Next

            End If
        End If

        If (DatosBusqueda IsNot Nothing) AndAlso DatosBusqueda.Tables.Count > 0 Then
            DarFormato()
        End If

    End Sub


    ''' <summary>
    ''' Only a double-click on the Checked header acts: it toggles all rows together.
    ''' </summary>
    Private Sub Grd_Busqueda_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Busqueda.ColumnHeaderMouseDoubleClick

        If Grd_Busqueda.Columns(e.ColumnIndex).Name <> "Checked" Then
            Return
        End If
        Dim rows As DataGridViewRow() = (From Row As DataGridViewRow In Grd_Busqueda.Rows Select Row).ToArray
        ' If every row is checked all are unchecked, otherwise all are checked; for example with
        ' two of three checked, all three end up checked.
        If rows.All(Function(c) c.Cells("Checked").Value = True) Then
            'Si todos están seleccionados
            For Each row In rows
                row.Cells("Checked").Value = False
            Next
        Else
            'Si hay alguno no chequeado
            For Each row In rows
                row.Cells("Checked").Value = True
            Next
        End If
        ' Errors from refreshing the current row, such as when no row is current, are ignored so
        ' the grid still refreshes below.
        Try
            Grd_Busqueda.UpdateCellValue(e.ColumnIndex, Grd_Busqueda.CurrentRow.Index)
            Grd_Busqueda.InvalidateRow(Grd_Busqueda.CurrentRow.Index)

        Catch ex As Exception

        End Try
        Grd_Busqueda.Refresh()
        Grd_Busqueda.Update()

        ' Moving focus away and back makes the grid redraw the checkbox values just set.
        Txt_Filtro.Select()
        Grd_Busqueda.Select()
    End Sub

    ''' <summary>
    ''' Shared by all eight filter combos; any change re-filters the already loaded data without
    ''' calling the service again.
    ''' </summary>
    Private Sub Cbo_Existencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
        Cbo_GrpArtc.SelectedIndexChanged,
        Cbo_SubGrupo.SelectedIndexChanged,
        Cbo_Categoria.SelectedIndexChanged,
        Cbo_Composicion.SelectedIndexChanged,
        Cbo_Color.SelectedIndexChanged,
        Cbo_Departamento.SelectedIndexChanged,
        Cbo_Marca.SelectedIndexChanged,
        Cbo_Existencia.SelectedIndexChanged
        Try
            ' The combo fills during Load fire this event too, but DatosBusqueda has no table
            ' until a query completes, so no search runs then.
            If loaded = True AndAlso (DatosBusqueda IsNot Nothing) AndAlso DatosBusqueda.Tables.Count > 0 Then
                Buscar()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stopping first makes each start of the timer produce a single search.
    ''' </summary>
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub
    ''' <summary>
    ''' Server-side search text sent by CargarListadoAsincrono; it follows Txt_Filtro as typed,
    ''' while Txt_FiltroDataset only filters the loaded rows.
    ''' </summary>
    Dim Filtro As String = "UF93N72N92389813JSDNJKDJKFJKKNCJNRE"
    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        Filtro = Txt_Filtro.Text
    End Sub
    ''' <summary>
    ''' Restarting the timer on each keystroke delays Buscar until typing pauses for the timer's
    ''' interval.
    ''' </summary>
    Private Sub Txt_FiltroDataset_TextChanged(sender As Object, e As EventArgs) Handles Txt_FiltroDataset.TextChanged
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub
    ''' <summary>
    ''' Chains LINQ filters over the stored result, one per combo above index 0, then the stock
    ''' filter and the text terms, and binds a copy of the surviving rows.
    ''' </summary>
    Private Sub Buscar()

        Try
            If (DatosBusqueda IsNot Nothing) AndAlso DatosBusqueda.Tables.Count > 0 Then
                Dim filteredRows = DatosBusqueda.Tables(0).AsEnumerable()

                ''Aplicar Filtro Marca 
                If Cbo_Marca.SelectedIndex > 0 Then
                    Dim marcaSeleccionada As String = Cbo_Marca.SelectedValue
                    If Not String.IsNullOrEmpty(marcaSeleccionada) Then
                        ' Compares the combo's ValueMember against the row's own code column; each
                        ' later combo filter follows the same rule with its own column.
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("CodMarca") = marcaSeleccionada)
                    End If
                End If
                'FILTRO DEPARTAMENTO
                If Cbo_Departamento.SelectedIndex > 0 Then
                    Dim departamentoSeleccionado As String = Cbo_Departamento.SelectedValue
                    If Not String.IsNullOrEmpty(departamentoSeleccionado) Then
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("CodDepartamento") = departamentoSeleccionado)
                    End If
                End If

                'FILTRO GRUPO ARTICULO
                If Cbo_GrpArtc.SelectedIndex > 0 Then
                    Dim grupoArticuloSeleccionado As String = Cbo_GrpArtc.SelectedValue
                    If Not String.IsNullOrEmpty(grupoArticuloSeleccionado) Then
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("GrpArticulo") = grupoArticuloSeleccionado)
                    End If
                End If
                'FILTRO SUBGRUPO
                If Cbo_SubGrupo.SelectedIndex > 0 Then
                    Dim subGrupoSeleccionado As String = Cbo_SubGrupo.SelectedValue
                    If Not String.IsNullOrEmpty(subGrupoSeleccionado) Then
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("CodSubgrupo") = subGrupoSeleccionado)
                    End If
                End If
                'FILTRO CATEGORIA 
                If Cbo_Categoria.SelectedIndex > 0 Then
                    Dim categoriaSeleccionada As String = Cbo_Categoria.SelectedValue
                    If Not String.IsNullOrEmpty(categoriaSeleccionada) Then
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("Cod_Categoria") = categoriaSeleccionada)
                    End If
                End If
                'FILTRO COMPOSICION
                If Cbo_Composicion.SelectedIndex > 0 Then
                    Dim composicionSeleccionada As String = Cbo_Composicion.SelectedValue
                    If Not String.IsNullOrEmpty(composicionSeleccionada) Then
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("Composicion") = composicionSeleccionada)
                    End If
                End If
                'FILTRO COLOR
                If Cbo_Color.SelectedIndex > 0 Then
                    Dim colorSeleccionado As String = Cbo_Color.SelectedValue
                    If Not String.IsNullOrEmpty(colorSeleccionado) Then
                        filteredRows = filteredRows.Where(Function(row) row.Field(Of String)("Color") = colorSeleccionado)
                    End If
                End If
                ''Aplicar Filtro Existencia
                If Cbo_Existencia.SelectedIndex > -1 Then
                    Select Case Cbo_Existencia.SelectedIndex
                        Case 0
                        Case 1 ' Con Existencia
                            filteredRows = filteredRows.Where(Function(row) row.Field(Of Decimal)("Existencia") > 0)

                        Case 2 ' Sin Existencia
                            filteredRows = filteredRows.Where(Function(row) row.Field(Of Decimal)("Existencia") = 0)
                        Case 3 ' Existencia negativa
                            filteredRows = filteredRows.Where(Function(row) row.Field(Of Decimal)("Existencia") < 0)
                    End Select
                End If


                ''Texto a Buscar 
                Dim Filtrar As String = Txt_FiltroDataset.Text.Trim
                ' Starts empty so that a blank filter adds no text condition.
                Dim terms() As String = {}
                If Not String.IsNullOrWhiteSpace(Filtrar) Then


                    ' Splits on semicolons, trims, lowercases and drops empty pieces; for example
                    ' "Abc; 123 ;" gives the terms abc and 123.
                    terms = Filtrar.Split(";"c).Select(Function(s) s.Trim.ToLower).Where(Function(s) Not String.IsNullOrEmpty(s)).ToArray()
                End If

                If terms.Length > 0 Then
                    ' A row passes if any term appears in its lowercased code, barcode or name;
                    ' null fields count as empty text, so they never match a term.
                    filteredRows = filteredRows.Where(Function(row)
                                                          Dim codArticulo As String = If(row.Field(Of String)("CodArticulo"), "").ToLower
                                                          Dim codBarra As String = If(row.Field(Of String)("CodBarra"), "").ToLower
                                                          Dim nomArticulo As String = If(row.Field(Of String)("NomArticulo"), "").ToLower
                                                          Return terms.Any(Function(term) codArticulo.Contains(term) Or codBarra.Contains(term) Or nomArticulo.Contains(term))
                                                      End Function)
                End If

                ' CopyToDataTable throws on an empty sequence, so an empty result binds a clone of
                ' the table, which has the same columns but no rows.
                If filteredRows.Any Then
                    Grd_Busqueda.DataSource = filteredRows.CopyToDataTable
                Else
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone()
                End If

                Grd_Busqueda.Update()
                ' The new DataSource replaces the grid's columns, so visibility, headers and
                ' formats are applied again here.
                DarFormato()
            End If


        Catch ex As Exception
            ' Any failure while filtering leaves the previous grid contents in place and shows the
            ' error.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

End Class
