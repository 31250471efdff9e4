''' <summary>
''' Edits a promotion group: a header with six article criteria chosen in combo boxes and an "only
''' selected articles" flag, plus two line lists of articles to include and to exclude. The lists
''' live in the DatosArtIncluir and DatosArtExcluir DataSets, which are bound to their grids. Typed
''' codes, the search dialogs and the remove buttons all change those tables. Saving merges both
''' tables into one DataSet and sends it to the web service with the header. Group numbers come from
''' the service into Txt_Codigo, which every new line row and the save call read. Loading a stored
''' group fills the header and both lists, and it is the only step that enables duplication.
''' </summary>
Public Class Frm_GrupoPromocion

    ''' <summary>
    ''' Last group number returned by the service. Only Txt_Codigo, which gets the same value, is
    ''' read when saving or adding lines.
    ''' </summary>
    Dim Correlativo As String
    ''' <summary>
    ''' Exclude lines, with TipoAccion "E". Its first table is the grid's data source, so rows added
    ''' or removed here show up in Grd_ArticuloExcluir.
    ''' </summary>
    Public DatosArtExcluir As New DataSet
    ''' <summary>
    ''' Include lines, with TipoAccion "I". Its first table is bound to Grd_ArticuloIncluir, so
    ''' table edits are the grid's edits.
    ''' </summary>
    Public DatosArtIncluir As New DataSet
    ''' <summary>
    ''' Result of the last group lookup. Only the first row of its first table is read.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    ''' <summary>
    ''' If this holds a non-blank code before the form loads, that group is looked up and shown
    ''' instead of a blank new group.
    ''' </summary>
    Public CodigoPromoFrm As String
    ''' <summary>
    ''' When True, a successful save copies the code into Frm_Promociones.Txt_GrupoPromo and then
    ''' closes and disposes this form.
    ''' </summary>
    Public From As Boolean = False


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA DEL FORMULARIO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Frm_GrupoPromocion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Grd_ArticuloIncluir)
        ' An empty group code and type are passed to get the line-table layout. The columns
        ' CodGrupoPromo, CodArticulo, NomArticulo and TipoAccion, which the formatting and
        ' Rows.Add calls rely on, come from this result.
        DatosArtIncluir = Globales.Ws.GetPromocionGrupoLineSelect("", "")
        Grd_ArticuloIncluir.DataSource = DatosArtIncluir.Tables(0)


        Globales.FormatearGrid(Grd_ArticuloExcluir)
        ' Both lists come from the same call and so share one schema, which the merge on save
        ' depends on.
        DatosArtExcluir = Globales.Ws.GetPromocionGrupoLineSelect("", "")
        Grd_ArticuloExcluir.DataSource = DatosArtExcluir.Tables(0)

        ' The order matters: DarFormatoIncluye and DarFormatoExcluye look up columns by name, and
        ' those columns exist only after the DataSource assignments above.
        Correlativos()
        CargarCombos()
        DarFormatoIncluye()
        DarFormatoExcluye()
        LimpiarControles()
        ' A blank or whitespace-only code counts as no code, so the form stays on a new group.
        If CodigoPromoFrm IsNot Nothing AndAlso Len(Trim(CodigoPromoFrm)) > 0 Then
            BuscarGrupoPromocion(CodigoPromoFrm)
        End If

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' BUSCA CORRELATIVO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Correlativos()
        ' Each call asks the service again and overwrites Txt_Codigo. Lines already in the tables
        ' keep the code they were added with; Btn_duplicar_Click is the only place that rewrites
        ' them.
        Correlativo = Globales.Ws.GetNextGrupoPromocionNumber()
        Txt_Codigo.Text = Correlativo
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' PUBLICO PARA CARGARLO EN DISEÑO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub CargarCombos()
        ' Each filler catches its own errors, so if one list fails it shows a message and the
        ' others still load.
        LlenarComboGrupoArticulo()
        LlenarComboSubGrupoArticulo()
        LlenarComboMarca()
        LlenarComboDepartamento()
        LlenarComboCategoria()
        LlenarComboComposicion()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA COMBO GRUPO ARTICULO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LlenarComboGrupoArticulo()
        Try
            Dim lDs As New DataSet
            lDs = Globales.Ws.GetArticulosGrupos()
            Dim lFila As DataRow = lDs.Tables(0).NewRow
            lFila("GrpArticulo") = "TODOS"
            lFila("NomGrpArticulo") = "TODOS"
            lDs.Tables(0).Rows.InsertAt(lFila, 0)
            Cbo_GrupoArticulo.DataSource = lDs.Tables(0)
            ' Trim of ColumnName just yields the column name. Looking up a column the service
            ' result lacks throws, and the catch reports that too.
            Cbo_GrupoArticulo.DisplayMember = Trim(lDs.Tables(0).Columns.Item("NomGrpArticulo").ColumnName)
            Cbo_GrupoArticulo.ValueMember = Trim(lDs.Tables(0).Columns.Item("GrpArticulo").ColumnName)
            Cbo_GrupoArticulo.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA COMBO SUBGRUPO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LlenarComboSubGrupoArticulo()
        Try
            Dim lDs As New DataSet
            lDs = Globales.Ws.GetSubgrupo_SelectAll()
            ' Same pattern as the article-group list: the key is Codigo and Descripcion is shown.
            Dim lFila As DataRow = lDs.Tables(0).NewRow
            lFila("Codigo") = "TODOS"
            lFila("Descripcion") = "TODOS"
            lDs.Tables(0).Rows.InsertAt(lFila, 0)
            Cbo_SubGrupo.DataSource = lDs.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(lDs.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(lDs.Tables(0).Columns.Item("Codigo").ColumnName)
            Cbo_SubGrupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA COMBO MARCA
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LlenarComboMarca()
        Try
            Dim lDs As New DataSet
            lDs = Globales.Ws.GetMarcaAll()
            ' Same pattern: the key is Codigo and Nombre is shown.
            Dim lFila As DataRow = lDs.Tables(0).NewRow
            lFila("Codigo") = "TODOS"
            lFila("Nombre") = "TODOS"
            lDs.Tables(0).Rows.InsertAt(lFila, 0)
            Cbo_Marca.DataSource = lDs.Tables(0)
            Cbo_Marca.DisplayMember = Trim(lDs.Tables(0).Columns.Item("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(lDs.Tables(0).Columns.Item("Codigo").ColumnName)
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA COMBO DEPARTAMENTO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LlenarComboDepartamento()
        Try
            Dim lDs As New DataSet
            lDs = Globales.Ws.GetDepartamentoSelectAll()
            ' Same pattern: the key is CodDepartamento and Descripcion is shown.
            Dim lFila As DataRow = lDs.Tables(0).NewRow
            lFila("CodDepartamento") = "TODOS"
            lFila("Descripcion") = "TODOS"
            lDs.Tables(0).Rows.InsertAt(lFila, 0)
            Cbo_Departamento.DataSource = lDs.Tables(0)
            Cbo_Departamento.DisplayMember = Trim(lDs.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(lDs.Tables(0).Columns.Item("CodDepartamento").ColumnName)
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA COMBO CATEGORIA
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LlenarComboCategoria()
        Try
            Dim lDs As New DataSet
            lDs = Globales.Ws.GetCategoriasAll()
            Dim lFila As DataRow = lDs.Tables(0).NewRow
            lFila("IdCategoria") = "TODOS"
            lFila("NombreCategoria") = "TODOS"
            lDs.Tables(0).Rows.InsertAt(lFila, 0)
            Cbo_Categoria.DataSource = lDs.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(lDs.Tables(0).Columns.Item("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(lDs.Tables(0).Columns.Item("IdCategoria").ColumnName)
            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' CARGA COMBO COMPOSICION
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LlenarComboComposicion()
        Try
            Dim lDs As New DataSet
            lDs = Globales.Ws.GetComposicionAll()
            ' Same pattern: the key is IdComposicion and NombreComposicion is shown.
            Dim lFila As DataRow = lDs.Tables(0).NewRow
            lFila("IdComposicion") = "TODOS"
            lFila("NombreComposicion") = "TODOS"
            lDs.Tables(0).Rows.InsertAt(lFila, 0)
            Cbo_Composicion.DataSource = lDs.Tables(0)
            Cbo_Composicion.DisplayMember = Trim(lDs.Tables(0).Columns.Item("NombreComposicion").ColumnName)
            Cbo_Composicion.ValueMember = Trim(lDs.Tables(0).Columns.Item("IdComposicion").ColumnName)
            Cbo_Composicion.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' DAR FORMATO GRID
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub DarFormatoIncluye()

        ' The group code and action type stay hidden. Rows added through this form carry the
        ' current Txt_Codigo and "I", so these columns tell the user nothing.
        Grd_ArticuloIncluir.Columns.Item("CodGrupoPromo").Visible = False
        Grd_ArticuloIncluir.Columns.Item("TipoAccion").Visible = False

        Grd_ArticuloIncluir.Columns.Item("CodArticulo").HeaderText = "Cod.artìculo"
        Grd_ArticuloIncluir.Columns.Item("NomArticulo").HeaderText = "Descripción"

        ' Fill lets the description take whatever width the code column leaves.
        Grd_ArticuloIncluir.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' DAR FORMATO GRID
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub DarFormatoExcluye()

        ' Mirrors DarFormatoIncluye. Both need the grid already bound, or Columns.Item fails on
        ' the missing names.
        Grd_ArticuloExcluir.Columns.Item("CodGrupoPromo").Visible = False
        Grd_ArticuloExcluir.Columns.Item("TipoAccion").Visible = False

        Grd_ArticuloExcluir.Columns.Item("CodArticulo").HeaderText = "Cod.artìculo"
        Grd_ArticuloExcluir.Columns.Item("NomArticulo").HeaderText = "Descripción"

        Grd_ArticuloExcluir.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' GUARDAR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' Any exception in this handler, including a failed web-service call, is caught at the end
        ' and the save error message is shown.
        Try
            'datos generales de la promocion
            If Txt_Descripcion.Text = "" Then
                MensajeLocal("Debe ingresar un nombre", Globales.TipoMensaje.Advertencia)
                Txt_Descripcion.Focus()
                Exit Sub
            End If

            If Cbo_GrupoArticulo.Text = "" And
               Cbo_SubGrupo.Text = "" And
               Cbo_Marca.Text = "" And
               Cbo_Departamento.Text = "" And
               Cbo_Categoria.Text = "" And
               Cbo_Composicion.Text = "" And
               Grd_ArticuloIncluir.RowCount = 0 And
               Grd_ArticuloExcluir.RowCount = 0 Then

                MensajeLocal("Debe seleccionar un criterio de agrupación", Globales.TipoMensaje.Advertencia)
                Cbo_GrupoArticulo.Focus()
                ' Opening the dropdown points the user at the first criterion.
                Cbo_GrupoArticulo.DroppedDown = True
                Exit Sub
            End If

            ' The flag needs at least one include line; exclude lines alone do not satisfy it.
            If Chk_SoloArtcSelect.Checked And Grd_ArticuloIncluir.RowCount <= 0 Then
                MensajeLocal("Debe incluir un articulo para continuar", Globales.TipoMensaje.Advertencia)
                Txt_Descripcion.Focus()
                Exit Sub
            End If

            'comando para almacenar cabecera

            Dim ds As New DataSet
            ' Copy duplicates the include DataSet with its rows, so the merge does not touch the
            ' bound include table. Each row's TipoAccion, "I" or "E", is what tells the two kinds
            ' apart in the single set sent to the service. The cross-list checks when adding keep
            ' any article from appearing under both types.
            ds = DatosArtIncluir.Copy
            ds.Merge(DatosArtExcluir)

            If Globales.Ws.CreateUpdateGrupoPromocion(Txt_Codigo.Text,
                                                      Txt_Descripcion.Text,
                                                      If(IsNothing(Cbo_GrupoArticulo.SelectedValue), "N/A", Cbo_GrupoArticulo.SelectedValue),
                                                      If(IsNothing(Cbo_SubGrupo.SelectedValue), "N/A", Cbo_SubGrupo.SelectedValue),
                                                      If(IsNothing(Cbo_Marca.SelectedValue), "N/A", Cbo_Marca.SelectedValue),
                                                      If(IsNothing(Cbo_Departamento.SelectedValue), "N/A", Cbo_Departamento.SelectedValue),
                                                      If(IsNothing(Cbo_Categoria.SelectedValue), "N/A", Cbo_Categoria.SelectedValue),
                                                      If(IsNothing(Cbo_Composicion.SelectedValue), "N/A", Cbo_Composicion.SelectedValue),
                                                      Chk_SoloArtcSelect.Checked,
                                                      ds) = "0" Then
                If From = True Then
                    ' Frm_Promociones is used through its default instance, and the code shown is
                    ' the one just saved.
                    Frm_Promociones.Txt_GrupoPromo.Text = Txt_Codigo.Text
                End If
                ' The audit entry is written only after a successful save and names the group
                ' code. Text here is this form's caption.
                Globales.CreateAuditoria(Usuario, Text, "Guardo/Actualizó Grupo de Promocion: " & Txt_Codigo.Text, Date.Now, "Agregar/Actualizar", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                ' LimpiarControles reloads empty lists and the combos, and then Correlativos runs
                ' again, leaving Txt_Codigo with the latest number from the service.
                LimpiarControles()
                Correlativos()
                If From = True Then
                    ' Closing happens after clearing, so the caller already has the saved code in
                    ' its text box.
                    Close()
                    Dispose()
                End If

            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If

        Catch ex As Exception
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' DUPLICAR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_duplicar_Click(sender As Object, e As EventArgs) Handles Btn_duplicar.Click
        Dim lretorno As DialogResult
        ' Nothing changes unless the user answers Yes.
        lretorno = MessageBox.Show("¿Desea duplicar el Grupo seleccionada?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If lretorno = DialogResult.Yes Then
            ' A new number replaces Txt_Codigo first, because the loops below copy it into every
            ' line row. The combo selections and the check box are kept, so saving creates a new
            ' group with the same criteria under the new code.
            Correlativos()

            Try
                ' The name is cleared, so the empty-name check in Btn_Guardar_Click makes the user
                ' type a new one before saving.
                Txt_Descripcion.Text = ""
                If DatosArtIncluir.Tables.Count > 0 Then
                    If DatosArtIncluir.Tables(0).Rows.Count > 0 Then
                        For I = 0 To DatosArtIncluir.Tables(0).Rows.Count - 1
                            ' Only CodGrupoPromo changes; the article and TipoAccion stay. For
                            ' example, if the loaded group was 15 and the service returns 16,
                            ' every include and exclude row ends with CodGrupoPromo 16.
                            DatosArtIncluir.Tables(0).Rows(I).Item("CodGrupoPromo") = Txt_Codigo.Text
                        Next
                    End If
                End If
                DatosArtIncluir.GetChanges()

                If DatosArtExcluir.Tables.Count > 0 Then
                    If DatosArtExcluir.Tables(0).Rows.Count > 0 Then
                        For I = 0 To DatosArtExcluir.Tables(0).Rows.Count - 1
                            DatosArtExcluir.Tables(0).Rows(I).Item("CodGrupoPromo") = Txt_Codigo.Text
                        Next
                    End If
                End If
                DatosArtExcluir.GetChanges()

                ' Only BuscarGrupoPromocion enables the button again, so a further duplication
                ' needs a group loaded first.
                Btn_duplicar.Enabled = False
            Catch ex As Exception

            End Try


        End If
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' LIMPIAR CONTROLES AL CANCELAR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancelling discards unsaved lines and selections and starts from a new group number.
        LimpiarControles()
        Correlativos()
    End Sub
    Private Sub LimpiarControles()
        ' The grid is formatted before binding and its columns are formatted after it, the same
        ' order as in the load handler.
        Globales.FormatearGrid(Grd_ArticuloIncluir)
        DatosArtIncluir = Globales.Ws.GetPromocionGrupoLineSelect("", "")
        Grd_ArticuloIncluir.DataSource = DatosArtIncluir.Tables(0)


        Globales.FormatearGrid(Grd_ArticuloExcluir)
        DatosArtExcluir = Globales.Ws.GetPromocionGrupoLineSelect("", "")
        Grd_ArticuloExcluir.DataSource = DatosArtExcluir.Tables(0)

        Correlativos()
        CargarCombos()
        DarFormatoIncluye()
        DarFormatoExcluye()
        Txt_Descripcion.Text = ""
        Txt_CodArticulo_Incluir.Text = ""
        Txt_CodArticulo_Excluir.Text = ""
        Chk_SoloArtcSelect.Checked = False
        Btn_duplicar.Enabled = False
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' BUSCA GRUPO PROMOCION
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_BuscaGrupoPromo_Click(sender As Object, e As EventArgs) Handles Btn_BuscaGrupoPromo.Click
        ' The dialog is modal, and nothing is read back after ShowDialog returns; only Caso, the
        ' caption and the label are set before opening it.
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "GRUPO_PROMOCION"
        Busqueda.Text = "Buscar Grupo Promoción"
        Busqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        Busqueda.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaces the header and both line lists with the stored group. If the lookup returns no
    ''' table or no rows, the form is left as it was. Null header fields become empty text, an
    ''' unchecked box or SelectedIndex -1, and saving later sends that last case as "N/A".
    ''' </summary>
    Public Sub BuscarGrupoPromocion(Codigo As String)
        DatosBusqueda = Globales.Ws.GetGrupoPromocionSelectInfoByCodigo(Codigo)
        '-------------------------Carga Cabecera
        If DatosBusqueda.Tables.Count > 0 Then
            If DatosBusqueda.Tables(0).Rows.Count > 0 Then

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodGrupoPromo")) Then
                    Txt_Codigo.Text = ""
                Else
                    Txt_Codigo.Text = (DatosBusqueda.Tables(0).Rows(0)("CodGrupoPromo"))
                End If
                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("NombreGrupo")) Then
                    Txt_Descripcion.Text = ""
                Else
                    Txt_Descripcion.Text = (DatosBusqueda.Tables(0).Rows(0)("NombreGrupo"))
                End If

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodGrupoArticulo")) Then
                    Cbo_GrupoArticulo.SelectedIndex = -1
                Else
                    ' SelectedValue is matched against the combo's ValueMember key, so the stored
                    ' code has to equal a key in the reloaded list.
                    Cbo_GrupoArticulo.SelectedValue = (DatosBusqueda.Tables(0).Rows(0)("CodGrupoArticulo"))
                End If

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodSubGrupoArticulo")) Then
                    Cbo_SubGrupo.SelectedIndex = -1
                Else
                    Cbo_SubGrupo.SelectedValue = (DatosBusqueda.Tables(0).Rows(0)("CodSubGrupoArticulo"))
                End If

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodMarca")) Then
                    Cbo_Marca.SelectedIndex = -1
                Else
                    Cbo_Marca.SelectedValue = (DatosBusqueda.Tables(0).Rows(0)("CodMarca"))
                End If
                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodDepartamento")) Then
                    Cbo_Departamento.SelectedIndex = -1
                Else
                    Cbo_Departamento.SelectedValue = (DatosBusqueda.Tables(0).Rows(0)("CodDepartamento"))
                End If

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodCategoria")) Then
                    Cbo_Categoria.SelectedIndex = -1
                Else
                    Cbo_Categoria.SelectedValue = (DatosBusqueda.Tables(0).Rows(0)("CodCategoria"))
                End If

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodComposicion")) Then
                    Cbo_Composicion.SelectedIndex = -1
                Else
                    Cbo_Composicion.SelectedValue = (DatosBusqueda.Tables(0).Rows(0)("CodComposicion"))
                End If

                If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("SoloArticuloSelecionados")) Then
                    Chk_SoloArtcSelect.Checked = False
                Else
                    ' The stored flag is assigned straight to Checked and relies on a late-bound
                    ' conversion to Boolean.
                    Chk_SoloArtcSelect.Checked = (DatosBusqueda.Tables(0).Rows(0)("SoloArticuloSelecionados"))

                End If

                Globales.FormatearGrid(Grd_ArticuloIncluir)
                ' The lines are fetched using the code read from the row, not the argument, with
                ' type "I" here and "E" below.
                DatosArtIncluir = Globales.Ws.GetPromocionGrupoLineSelect(DatosBusqueda.Tables(0).Rows(0)("CodGrupoPromo"), "I")
                Grd_ArticuloIncluir.DataSource = DatosArtIncluir.Tables(0)
                DarFormatoIncluye()


                Globales.FormatearGrid(Grd_ArticuloExcluir)
                DatosArtExcluir = Globales.Ws.GetPromocionGrupoLineSelect(DatosBusqueda.Tables(0).Rows(0)("CodGrupoPromo"), "E")
                Grd_ArticuloExcluir.DataSource = DatosArtExcluir.Tables(0)
                DarFormatoExcluye()

                ' Duplication is offered only while a stored group is on screen.
                Btn_duplicar.Enabled = True

            End If

        End If

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' BUSCA ARTICULO GRUPO PROMOCION INCLUIR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_BuscarArticulo_Incluir_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArticulo_Incluir.Click
        ' Same modal search pattern, with the include-article Caso; adding the chosen article is
        ' not done in this handler.
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "GRUPOPROMO_ARTICULO_INCLUIR"
        Busqueda.Text = "Buscar Artículo"
        Busqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        Busqueda.ShowDialog()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ELIMINA DE LA TABLA ARTICULOS GRUPO PROMOCION INCLUIR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_Elimina_Incluir_Click(sender As Object, e As EventArgs) Handles Btn_Elimina_Incluir.Click
        ' The warning shows only when the DataSet has no table at all; an empty table just does
        ' nothing.
        If DatosArtIncluir.Tables.Count > 0 Then
            If DatosArtIncluir.Tables(0).Rows.Count > 0 Then
                Dim Fila As Integer
                Try
                    If Grd_ArticuloIncluir.Rows.Count > 0 Then
                        ' The row comes from the current cell. If there is none, the resulting
                        ' exception lands in the empty catch and nothing is removed.
                        Fila = Grd_ArticuloIncluir.CurrentCell.RowIndex
                    Else
                        Exit Sub
                    End If
                    If Fila >= 0 Then
                        Dim temcod As String = Grd_ArticuloIncluir.Rows.Item(Fila).Cells.Item("CodArticulo").Value

                        ' The table row is found by article code, not by grid index, so a sorted
                        ' grid still removes the right row. The first match is removed. RemoveAt
                        ' drops the row outright, so the next save no longer carries it. A code
                        ' containing a single quote breaks the filter, and the catch absorbs that.
                        Dim rowFound = DatosArtIncluir.Tables(0).Select(String.Format("CodArticulo='{0}'", temcod))
                        If rowFound.Length > 0 Then
                            Dim idx = DatosArtIncluir.Tables(0).Rows.IndexOf(rowFound.First())
                            DatosArtIncluir.Tables(0).Rows.RemoveAt(idx)
                            Grd_ArticuloIncluir.Refresh()
                        End If

                    End If
                Catch ex As Exception

                End Try
            End If
        Else
            MensajeLocal("No hay articulos para eliminar.", Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' EVENTO CODIGO DE ARTICULICO CUADRO INCLUIR ENTER
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Txt_CodArticulo_Incluir_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo_Incluir.KeyDown
        Dim LDatos As New DataSet

        If Txt_CodArticulo_Incluir.TextLength > 0 Then
            e.Handled = True
            ' The numpad star key opens the article search and clears the box.
            If e.KeyCode = Keys.Multiply Then
                Btn_BuscarArticulo_Incluir.PerformClick()
                Txt_CodArticulo_Incluir.Text = ""
                Exit Sub
            End If

            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                ' Enter looks up the typed code and uses CodArticulo and NomArticulo from the
                ' first returned row, so the line stores the code the service returns, not the raw
                ' text.
                LDatos = Globales.Ws.GetArticuloConsultaPrecio(Txt_CodArticulo_Incluir.Text)
                If LDatos.Tables.Count > 0 Then
                    If LDatos.Tables(0).Rows.Count > 0 Then
                        CargarDatosArticuloIncluirGrip(LDatos.Tables(0).Rows(0)("CodArticulo"), LDatos.Tables(0).Rows(0)("NomArticulo"))
                    Else
                        MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                    End If
                Else
                    MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                End If
                ' The box is cleared whether or not the article was found.
                Txt_CodArticulo_Incluir.Text = ""
                Exit Sub
            End If
        End If

        ' With an empty box, only Shift plus the star key opens the search.
        If e.Shift And e.KeyCode = Keys.Multiply Then
            Btn_BuscarArticulo_Incluir.PerformClick()
            Txt_CodArticulo_Incluir.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Adds one include line unless the article is already in either list, so an article is never
    ''' both included and excluded, nor listed twice.
    ''' </summary>
    Public Sub CargarDatosArticuloIncluirGrip(CodArticulo As String, Descripcion As String)
        If ExisteCodigo(CodArticulo, DatosArtIncluir.Tables(0)) Then
            MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo_Incluir.Text = ""
            Exit Sub
        End If

        If ExisteCodigo(CodArticulo, DatosArtExcluir.Tables(0)) Then
            MensajeLocal("El articulo ya se encuentra agregado en los articulos a excluir.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo_Incluir.Text = ""
            Exit Sub
        End If

        ' Rows.Add fills columns by position: group code, article code, description, then "I".
        ' This matches the table's first four columns, and the current Txt_Codigo becomes the
        ' line's group code.
        DatosArtIncluir.Tables(0).Rows.Add(Txt_Codigo.Text, CodArticulo, Descripcion, "I")
        Txt_CodArticulo_Incluir.Text = ""

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' BUSCA ARTICULO GRUPO PROMOCION EXCLUIR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_BuscarArticulo_Excluir_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArticulo_Excluir.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        ' Same modal search pattern, with the exclude-article Caso.
        Busqueda.Caso = "GRUPOPROMO_ARTICULO_EXCLUIR"
        Busqueda.Text = "Buscar Artículo"
        Busqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        Busqueda.ShowDialog()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ELIMINA DATOS TABLA EXCLUIR
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_Elimina_Excluir_Click(sender As Object, e As EventArgs) Handles Btn_Elimina_Excluir.Click

        ' Same rule as the include list: the warning appears only when there is no table, and an
        ' empty table is left alone.
        If DatosArtExcluir.Tables.Count > 0 Then
            If DatosArtExcluir.Tables(0).Rows.Count > 0 Then


                Dim Fila As Integer
                Try
                    If Grd_ArticuloExcluir.Rows.Count > 0 Then
                        Fila = Grd_ArticuloExcluir.CurrentCell.RowIndex
                    Else
                        Exit Sub
                    End If
                    If Fila >= 0 Then
                        Dim temcod As String = Grd_ArticuloExcluir.Rows.Item(Fila).Cells.Item("CodArticulo").Value

                        ' Looks up by article code, takes the first match and removes it outright;
                        ' errors fall into the empty catch below.
                        Dim rowFound = DatosArtExcluir.Tables(0).Select(String.Format("CodArticulo='{0}'", temcod))
                        If rowFound.Length > 0 Then
                            Dim idx = DatosArtExcluir.Tables(0).Rows.IndexOf(rowFound.First())
                            DatosArtExcluir.Tables(0).Rows.RemoveAt(idx)
                            Grd_ArticuloExcluir.Refresh()
                        End If

                    End If
                Catch ex As Exception
                End Try

            End If
        Else
            MensajeLocal("No hay articulos para eliminar.", Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' EVENTO CODIGO DE ARTICULICO CUADRO EXCLUIR ENTER
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Txt_CodArticulo_Excluir_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo_Excluir.KeyDown
        Dim LDatos As New DataSet

        If Txt_CodArticulo_Excluir.TextLength > 0 Then
            e.Handled = True
            If e.KeyCode = Keys.Multiply Then
                Btn_BuscarArticulo_Excluir.PerformClick()
                Txt_CodArticulo_Excluir.Text = ""
                Exit Sub
            End If

            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                ' Same lookup as the include box: the service's code and name from the first row
                ' are used.
                LDatos = Globales.Ws.GetArticuloConsultaPrecio(Txt_CodArticulo_Excluir.Text)
                If Not LDatos.Tables.Count = 0 Then
                    If LDatos.Tables(0).Rows.Count > 0 Then
                        CargarDatosArticuloExcluirGrip(LDatos.Tables(0).Rows(0)("CodArticulo"), LDatos.Tables(0).Rows(0)("NomArticulo"))
                    Else
                        MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                    End If
                Else
                    MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                End If
                Txt_CodArticulo_Excluir.Text = ""
                Exit Sub
            End If
        End If

        ' With an empty box, Shift plus the star key opens the exclude search.
        If e.Shift And e.KeyCode = Keys.Multiply Then
            Btn_BuscarArticulo_Excluir.PerformClick()
            Txt_CodArticulo_Excluir.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the include version with the lists swapped: an article already in either list is
    ''' refused, and new rows carry "E".
    ''' </summary>
    Public Sub CargarDatosArticuloExcluirGrip(CodArticulo As String, Descripcion As String)
        If ExisteCodigo(CodArticulo, DatosArtExcluir.Tables(0)) Then
            MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo_Excluir.Text = ""
            Exit Sub
        End If

        If ExisteCodigo(CodArticulo, DatosArtIncluir.Tables(0)) Then
            MensajeLocal("El articulo ya se encuentra agregado en los articulos a incluir.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo_Excluir.Text = ""
            Exit Sub
        End If

        DatosArtExcluir.Tables(0).Rows.Add(Txt_Codigo.Text, CodArticulo, Descripcion, "E")
        Txt_CodArticulo_Excluir.Text = ""

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' MENSAJE DE MENSAJERIA
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        ' Only the warning and success values of Globales.TipoMensaje show anything; any other
        ' Tipo leaves the message panel as it was. The two cases differ only in background colour,
        ' red for warnings and green for success.
        Select Case Tipo
            Case Is = Globales.TipoMensaje.Advertencia 'Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' The timer hides the panel after 5000 ms, that is, five seconds.
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Is = Globales.TipoMensaje.Exito 'Correcto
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
        ' A single tick hides the panel and stops the timer, so each message is hidden once.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' EXISTE CODIGO EN LA LINEA DEL DOCUMENTO
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Function ExisteCodigo(Codigo As String, Dt As DataTable) As Boolean
        Try
            ' Returns True when any row of Dt has this CodArticulo. The code is placed inside
            ' quotes in a filter expression, so a code containing a single quote makes Select
            ' throw. The catch then returns True, which the callers treat as already present, and
            ' they refuse the article.
            Dim rowFound = Dt.Select(String.Format("CodArticulo='{0}'", Codigo))
            If rowFound.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NUEVO GRUPO PROMOCION
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Btn_Nuevo_Click(sender As Object, e As EventArgs) Handles Btn_Nuevo.Click
        ' Same reset as cancelling: pending lines and selections are dropped and a new number is
        ' requested.
        LimpiarControles()
        Correlativos()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' EVENTOS SEGUN TECLA PRESIONADA 
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Frm_GrupoPromocion_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The shortcuts reuse the buttons' Click handlers through PerformClick, so F2 runs the
        ' same validation as the save button. PerformClick does nothing on a disabled button, so
        ' F4 duplicates only after a group is loaded.
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscaGrupoPromo.PerformClick()
            Case Keys.F4
                Btn_duplicar.PerformClick()
            Case Keys.F5
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                ' Escape closes and disposes the form without saving.
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    Private Sub Btn_CargaMasivaIncluir_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasivaIncluir.Click, Btn_CargaMasivaExcluir.Click
        Dim Busqueda As New Frm_CargaMasivaGrupoPromo
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        ' One handler serves both bulk-load buttons; the sender's name picks Caso "I" or "E" and
        ' the caption suffix. The name is read late-bound, since sender is typed as Object, and
        ' nothing is read back from the dialog here.
        Busqueda.Caso = If(sender.name = Btn_CargaMasivaIncluir.Name, "I", "E")
        Busqueda.Text = If(sender.name = Btn_CargaMasivaIncluir.Name, Busqueda.Text & " a Incluir", Busqueda.Text & " a Excluir")
        Busqueda.ShowDialog()
    End Sub
End Class
