''' <summary>
''' Maintains groups of units of measure. A group's header (code, name, blocked flag) is kept in the
''' "HDR" table and its member units in the "LINE" table of one DataSet, DatosGrpUM, and the grid is
''' bound to that "LINE" table. Load, BuscarGrupoUM and LimpiarControles each get a new DataSet from
''' Ws.GetGrupoUndMedidaMaestroByCodigo and rebind in the same order: FormatearGrid, set the
''' DataSource, CrearComboBoxGrid, DarFormato. Units found by BuscarUndMed are added to "LINE" with
''' Btn_AgregarGrd and removed with Btn_EliminaGrd. Btn_Guardar validates the form, writes the
''' header, stamps the group code on every line and sends the whole DataSet to
''' Ws.CreateUpdateGrupoUndMedida, where a result of "0" counts as success.
''' </summary>
Public Class Frm_MaestroGrupoUndsMedida

    ''' <summary>
    ''' Holds the string returned by the last save or delete call; "0" is read as success and any
    ''' other text is shown to the user as is.
    ''' </summary>
    Private Resultado As String
    ''' <summary>
    ''' The DataSet being edited. The grid shows its "LINE" table directly, so rows added to or
    ''' deleted from that table are what the grid displays and what Btn_Guardar sends.
    ''' </summary>
    Private DatosGrpUM As New DataSet
    ''' <summary>
    ''' Last lookup result. After a group lookup, DatosGrpUM is assigned this same object, and a
    ''' later unit lookup replaces this field with a new DataSet.
    ''' </summary>
    Private DatosBusqueda As New DataSet

    ''' <summary>
    ''' Shortcuts go through PerformClick, so F2, F3 and F4 run the same click handlers and the same
    ''' validation as the buttons.
    ''' </summary>
    Private Sub Frm_MaestroTipoArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F3 : Btn_BuscarGrpUM.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub Frm_MaestroTipoArticulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '--------------
        Call FormatearGrid(Grd_GrpUM)
        ' An empty code is the same call LimpiarControles uses to start a blank group. The result
        ' must contain the "HDR" and "LINE" tables that the grid and Btn_Guardar use.
        DatosGrpUM = Ws.GetGrupoUndMedidaMaestroByCodigo("")
        Grd_GrpUM.DataSource = DatosGrpUM.Tables("LINE")
        ' The combo column is added after binding, so DarFormato can find both the generated
        ' columns and ListaPreciosCombo by name.
        CrearComboBoxGrid()
        Call DarFormato()
        '---------

        '----------------

        Txt_CodGrpUM.Enabled = True
        Txt_DescrpcionGrpUM.Enabled = True
        Chk_Bloquedo.Enabled = True
        Btn_BuscarUM.Enabled = True
        Btn_AgregarGrd.Enabled = True
        Btn_EliminaGrd.Enabled = True
        '--------------------

    End Sub

    Private Sub CrearComboBoxGrid()

        ' This runs after every DataSource change. A rebind removes the old column first: left in
        ' place, the grid binds it to CodListaPrecio and generates no CodListaPrecio column for
        ' DarFormato. Removing it here keeps a single ListaPreciosCombo column.
        If Grd_GrpUM.Columns.Contains("ListaPreciosCombo") Then
            Grd_GrpUM.Columns.Remove("ListaPreciosCombo")
        End If


        ' Price lists are fetched again on every rebind. The appended "-1" row gives new lines,
        ' which Btn_AgregarGrd sets to "-1", and the DataError fallback a matching item. The
        ' object array fills the table's first two columns, so those are taken as the code and the
        ' display name.
        Dim ListaPrecio As DataSet = Ws.GetListasDePrecioVenta
        ListaPrecio.Tables(0).Rows.Add(New Object() {"-1", "Lista de Precios en uso"})


        Dim ListaPreciosCombo As New DataGridViewComboBoxColumn()
        ListaPreciosCombo.Name = "ListaPreciosCombo"
        ListaPreciosCombo.HeaderText = "Lista de Precios"
        ' Binding to CodListaPrecio means that choosing an item writes its CodigoListaPrecio value
        ' into the LINE row's field.
        ListaPreciosCombo.DataPropertyName = "CodListaPrecio"
        ListaPreciosCombo.DataSource = ListaPrecio.Tables(0)
        ListaPreciosCombo.DisplayMember = Trim(ListaPrecio.Tables(0).Columns("NombreListaPrecio").ColumnName)
        ListaPreciosCombo.ValueMember = Trim(ListaPrecio.Tables(0).Columns("CodigoListaPrecio").ColumnName)
        Grd_GrpUM.Columns.Add(ListaPreciosCombo)

        '------------------
    End Sub

    ''' <summary>
    ''' Hides and locks every column, then shows only the unit code, the unit name and the
    ''' price-list combo, and leaves only the combo editable. CodListaPrecio gets a header text but
    ''' stays hidden.
    ''' </summary>
    Private Sub DarFormato()

        For Each oColumn As DataGridViewColumn In Grd_GrpUM.Columns
            oColumn.Visible = False
            oColumn.ReadOnly = True
        Next


        Grd_GrpUM.Columns("Id_UndMd").Visible = True
        Grd_GrpUM.Columns("NombreUndMedida").Visible = True
        Grd_GrpUM.Columns("ListaPreciosCombo").Visible = True
        Grd_GrpUM.Columns("ListaPreciosCombo").ReadOnly = False

        Grd_GrpUM.Columns("Id_UndMd").HeaderText = "Cod.Und.Medida"
        Grd_GrpUM.Columns("NombreUndMedida").HeaderText = "Nombre UM."
        Grd_GrpUM.Columns("CodListaPrecio").HeaderText = "Cod. Lista Precio"
        Grd_GrpUM.Columns("ListaPreciosCombo").HeaderText = "Lista de Precio"
        Grd_GrpUM.Columns("ListaPreciosCombo").Width = 160
        ' Fill lets the unit name take the width left after the fixed 160-pixel combo.
        Grd_GrpUM.Columns("NombreUndMedida").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Enter loads an existing group by the typed code. Handled stops further handling of the key.
    ''' </summary>
    Private Sub Txt_CodGrpUM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_CodGrpUM.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            BuscarGrupoUM(Txt_CodGrpUM.Text)
        End If
    End Sub

    Private Sub Txt_DescrpcionGrpUM_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_DescrpcionGrpUM.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Txt_CodUndM.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog modally, keyed by Caso. Nothing is read back here after
    ''' ShowDialog returns.
    ''' </summary>
    Private Sub Btn_BuscarGrpUM_Click(sender As Object, e As EventArgs) Handles Btn_BuscarGrpUM.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSQUEDA_GRUPO_UNIDAD_MEDIDA"
        Frm.Text = "Grupos de Und. de medida"
        Frm.Lbl_Buscar.Text = "Código/Descripción"
        Frm.Txt_Filtro.Focus()
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies header fields from row 0 of Tables(0), turning DBNull into empty text or unchecked.
    ''' When no row comes back, the typed code stays, and a save then builds a new header row unless
    ''' HDR already holds a row with that code.
    ''' </summary>
    Sub BuscarGrupoUM(CodGrpUM As String)

        DatosBusqueda = Ws.GetGrupoUndMedidaMaestroByCodigo(CodGrpUM)


        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Id_GrpUndMd")) Then
                Txt_CodGrpUM.Text = ""
            Else
                Txt_CodGrpUM.Text = DatosBusqueda.Tables(0).Rows(0)("Id_GrpUndMd")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("NombreGrpUndMedida")) Then
                Txt_DescrpcionGrpUM.Text = ""
            Else
                Txt_DescrpcionGrpUM.Text = DatosBusqueda.Tables(0).Rows(0)("NombreGrpUndMedida")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Bloquedo")) Then
                Chk_Bloquedo.Checked = False
            Else
                Chk_Bloquedo.Checked = DatosBusqueda.Tables(0).Rows(0)("Bloquedo")
            End If

            'carga la data del GRUPO
            DatosGrpUM = DatosBusqueda
            ' Marks the loaded rows Unchanged, so only later edits count as pending changes in the
            ' DataSet.
            DatosGrpUM.AcceptChanges()

            Call FormatearGrid(Grd_GrpUM)

            ' The old combo column is dropped before rebinding. It is present here because Load or
            ' an earlier rebind created it.
            Grd_GrpUM.Columns.Remove("ListaPreciosCombo")
            Grd_GrpUM.DataSource = DatosGrpUM.Tables("LINE")
            CrearComboBoxGrid()
            Call DarFormato()


            ' Delete is enabled only after a stored group has been loaded; LimpiarControles
            ' disables it again.
            Btn_Eliminar.Enabled = True
            Txt_DescrpcionGrpUM.Focus()
        Else
            Txt_DescrpcionGrpUM.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order: code, name, the blocked-but-in-use rule, and at least one grid row. The
    ''' first failure shows a message and stops the save.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click

        Try
            'Validando Información

            If String.IsNullOrWhiteSpace(Txt_CodGrpUM.Text.Trim) Then
                MensajeLocal("Debe de seleccionar un código", Globales.TipoMensaje.Advertencia)
                Txt_CodGrpUM.Focus()
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_DescrpcionGrpUM.Text.Trim) Then
                MensajeLocal("Debe de ingresar el nombre del grupo de unidades de medida", Globales.TipoMensaje.Advertencia)
                Txt_DescrpcionGrpUM.Focus()
                Exit Sub
            End If

            ' Blocking is refused when the group is assigned to articles. An unblocked save never
            ' makes this call.
            If Chk_Bloquedo.Checked Then
                'Validar uso de articulos
                If (Ws.GetGrupoUndMedidaAsignado(Txt_CodGrpUM.Text)) Then
                    MensajeLocal("No es posible bloquear el Grupo, El grupo se encuentra asignado a uno o mas artículos", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If


            ' Counts grid rows, not rows of the LINE table.
            If Grd_GrpUM.RowCount <= 0 Then
                MensajeLocal("No se ha agregado una unidad de medida al grupo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If


            '=================================================================================================
            'Validaciones Completadas
            '=================================================================================================


            'Actualizando tabla HDR --------------------------------------
            If DatosGrpUM.Tables("HDR").Rows.Count > 0 AndAlso DatosGrpUM.Tables("HDR").Rows(0)("Id_GrpUndMd").ToString().Trim() = Txt_CodGrpUM.Text.Trim() Then

                ' Row 0 already belongs to this code, for example after BuscarGrupoUM, so it is
                ' updated in place and keeps its FechaCreacion. Otherwise the table is cleared and
                ' one new row is built; for example, typing code "B" after loading group "A"
                ' replaces A's header with a new one for "B".
                DatosGrpUM.Tables("HDR").Rows(0)("Id_GrpUndMd") = Txt_CodGrpUM.Text
                DatosGrpUM.Tables("HDR").Rows(0)("NombreGrpUndMedida") = Txt_DescrpcionGrpUM.Text

                DatosGrpUM.Tables("HDR").Rows(0)("Bloquedo") = Chk_Bloquedo.Checked
                DatosGrpUM.Tables("HDR").Rows(0)("Usuario") = Usuario
            Else

                DatosGrpUM.Tables("HDR").Rows.Clear()
                Dim row As DataRow = DatosGrpUM.Tables("HDR").NewRow()

                row("Id_GrpUndMd") = Txt_CodGrpUM.Text
                row("NombreGrpUndMedida") = Txt_DescrpcionGrpUM.Text
                row("Bloquedo") = Chk_Bloquedo.Checked
                row("FechaCreacion") = Date.Today
                row("FechaModificacion") = Date.Today
                row("Usuario") = Usuario
                DatosGrpUM.Tables("HDR").Rows.Add(row)

            End If
            ' Lines added before the code was typed carry whatever code Btn_AgregarGrd copied at
            ' that moment. Restamping here makes every remaining line match the header code.
            For Each lineRow As DataRow In DatosGrpUM.Tables("LINE").Rows
                If lineRow.RowState <> DataRowState.Deleted Then
                    lineRow("Id_GrpUndMd") = Txt_CodGrpUM.Text.Trim()
                End If
            Next
            ' After this, no row is in the Added, Modified or Deleted state, and any row still
            ' marked deleted is removed from the table before the DataSet is sent.
            DatosGrpUM.AcceptChanges()
            '-------------------------------------------------------------

            Resultado = Ws.CreateUpdateGrupoUndMedida(DatosGrpUM)
            ' On "0" the form reloads a blank group. Any other result is shown raw in a message
            ' box.
            If Resultado = "0" Then
                MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
                MsgBox(Resultado)
            End If
        Catch ex As Exception
            ' Any exception during validation or the save is shown both in the message panel and
            ' in a message box.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        Try

            ' An empty code just returns focus to the code box, with no message.
            If (String.IsNullOrWhiteSpace(Txt_CodGrpUM.Text.Trim)) Then
                Txt_CodGrpUM.Focus()
                Exit Sub
            End If

            'Validar uso de articulos
            If (Ws.GetGrupoUndMedidaAsignado(Txt_CodGrpUM.Text)) Then
                MsgBox("No es posible eliminar el grupo de unidad de medida, el mismo se encuentra asignado a uno ó mas artículos", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Button2 makes No the default, so pressing Enter on the prompt does not delete.
            Select Case MessageBox.Show("Esta acción borrara el grupo de unidad de medida seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case Windows.Forms.DialogResult.Yes


                    ' Deletes by the code in the text box, whether or not that group was loaded
                    ' into the grid.
                    Resultado = Ws.DeleteGrupoUndMedida(Txt_CodGrpUM.Text)
                    ' The audit record is written only after a successful delete, with the form's
                    ' Text as the module name.
                    If Resultado = "0" Then

                        'Crear Auditoria
                        CreateAuditoria(Usuario, Text,
                                "Elimino el grupo de unidad de medida: " & Txt_CodGrpUM.Text,
                                Date.Now, "Eliminar/Anular", Usuario)
                        '----

                        MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                        LimpiarControles()
                    Else
                        MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resultado)
                    End If

                Case Windows.Forms.DialogResult.No

            End Select

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Resets the header fields, disables Delete and reloads a blank group using the same rebind
    ''' order as Load, leaving focus on the name.
    ''' </summary>
    Public Sub LimpiarControles()
        Txt_CodGrpUM.Text = ""
        Txt_DescrpcionGrpUM.Text = ""
        Chk_Bloquedo.Checked = False
        Btn_Eliminar.Enabled = False

        '-------------

        Call FormatearGrid(Grd_GrpUM)
        DatosGrpUM = Ws.GetGrupoUndMedidaMaestroByCodigo("")
        ' Assumes ListaPreciosCombo exists, which holds once Load has run.
        Grd_GrpUM.Columns.Remove("ListaPreciosCombo")
        Grd_GrpUM.DataSource = DatosGrpUM.Tables("LINE")
        CrearComboBoxGrid()
        Call DarFormato()
        Txt_CodGrpUM.Enabled = True
        Txt_DescrpcionGrpUM.Enabled = True
        Chk_Bloquedo.Enabled = True
        Btn_BuscarUM.Enabled = True
        Btn_AgregarGrd.Enabled = True
        Btn_EliminaGrd.Enabled = True

        Txt_DescrpcionGrpUM.Focus()
    End Sub

    ''' <summary>
    ''' Enter looks up the typed unit code, and Handled stops further handling of the key.
    ''' </summary>
    Private Sub Txt_CodUndM_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodUndM.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            BuscarUndMed(Txt_CodUndM.Text)
        End If
    End Sub

    Private Sub Btn_BuscarUM_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUM.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM"
        Frm.Text = "Undades de medida"
        Frm.Lbl_Buscar.Text = "Código/Descripción"
        Frm.Txt_Filtro.Focus()
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A blocked unit is rejected before any field is filled. A found unit fills the code and name
    ''' boxes and locks the code box.
    ''' </summary>
    Sub BuscarUndMed(CodUM As String)
        DatosBusqueda = Ws.GetUndMedidaByCodigo(CodUM)


        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            If CBool(DatosBusqueda.Tables(0).Rows(0)("Bloquedo")) Then
                MensajeLocal("La Unidad de medida se encuentra bloqueada para su uso", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            'Cargando Informacion
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Id_UndMd")) Then
                Txt_CodUndM.Text = ""
            Else
                Txt_CodUndM.Text = DatosBusqueda.Tables(0).Rows(0)("Id_UndMd")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("NombreUndMedida")) Then
                Txt_DescUndM.Text = ""
            Else
                Txt_DescUndM.Text = DatosBusqueda.Tables(0).Rows(0)("NombreUndMedida")
            End If

            'Bloqueando controles
            Txt_CodUndM.Enabled = False


        Else
            ' When the unit is not found, the text is selected so the user can type over it.
            MensajeLocal("No se encontro la unidad de medida, porfavor verifique", Globales.TipoMensaje.Advertencia)
            Txt_CodUndM.Focus()
            Txt_CodUndM.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Adds the looked-up unit as a new LINE row. The grid shows it at once because it is bound to
    ''' that table.
    ''' </summary>
    Private Sub Btn_AgregarGrd_Click(sender As Object, e As EventArgs) Handles Btn_AgregarGrd.Click
        Try

            If String.IsNullOrWhiteSpace(Txt_CodUndM.Text.Trim) Then
                MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Compares each row's Id_UndMd exactly with the trimmed code. Rows deleted from the
            ' grid are already gone from the table, because Btn_EliminaGrd accepts changes right
            ' after Delete.
            Dim Array() As DataRow = DatosGrpUM.Tables("LINE").AsEnumerable() _
                                .Where(Function(s) s.Field(Of String)("Id_UndMd") = Txt_CodUndM.Text.Trim()) _
                                .ToArray

            If Array.Length > 0 Then
                MensajeLocal("La unidad de medida ya se encuentra agregada", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If


            Dim rowGrpUM As DataRow = DatosGrpUM.Tables("LINE").NewRow()
            rowGrpUM("Id_GrpUndMd") = Txt_CodGrpUM.Text.Trim()
            rowGrpUM("Id_UndMd") = Txt_CodUndM.Text.Trim()
            rowGrpUM("NombreUndMedida") = Txt_DescUndM.Text.Trim()
            ' "-1" selects the "Lista de Precios en uso" item that CrearComboBoxGrid appends.
            rowGrpUM("CodListaPrecio") = "-1"
            DatosGrpUM.Tables("LINE").Rows.Add(rowGrpUM)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs after a successful add, a duplicate or an error alike, so the unit boxes are
            ' always cleared.
            Txt_CodUndM.Text = ""
            Txt_DescUndM.Text = ""
        End Try
    End Sub

    Private Sub Btn_EliminaGrd_Click(sender As Object, e As EventArgs) Handles Btn_EliminaGrd.Click
        Try
            ' With no LINE rows there is nothing to remove.
            If (DatosGrpUM.Tables("LINE").Rows.Count = 0) Then
                Exit Sub
            End If

            ' Row 0 is used when there is no current cell, since the exception from reading
            ' CurrentCell is swallowed.
            Dim Fila As Integer = 0

            Try
                Fila = Grd_GrpUM.CurrentCell.RowIndex
            Catch
            End Try


            ' The null-conditional turns a null cell value into Nothing, and the empty check below
            ' then returns.
            Dim IdUndM As String = Grd_GrpUM.Rows(Fila).Cells("Id_UndMd").Value?.ToString


            If String.IsNullOrEmpty(IdUndM) Then Exit Sub


            ' A unit already used by articles of this group cannot be removed.
            If (Ws.GetUndMedGrpUMAsignadaArticulo(Txt_CodGrpUM.Text, IdUndM)) Then
                MensajeLocal("No se puede eliminar la unidad de medida; está asignada a uno o más artículos.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If


            ' The row is found by unit id in the table, not by grid index. Delete removes an Added
            ' row at once; for any other row, AcceptChanges then removes it from the table.
            Dim ArrayDelete As DataRow = DatosGrpUM.Tables("LINE").AsEnumerable().
                FirstOrDefault(Function(r) r.Field(Of String)(("Id_UndMd")) = IdUndM)

            If ArrayDelete IsNot Nothing Then
                ArrayDelete.Delete()
                DatosGrpUM.Tables("LINE").AcceptChanges()
            End If

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub Grd_GrpUM_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Grd_GrpUM.CellValidating
        If Grd_GrpUM.Columns(e.ColumnIndex).Name = "ListaPreciosCombo" Then
            Dim headerText = e.FormattedValue
        End If
    End Sub

    Private Sub Grd_GrpUM_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles Grd_GrpUM.CellFormatting
        If Grd_GrpUM.Columns(e.ColumnIndex).Name = "ListaPreciosCombo" Then
            Dim headerText = e.Value
        End If
    End Sub

    ''' <summary>
    ''' When a combo cell's value is not among the price lists, the cell is reset to "-1" and the
    ''' error is not raised. Errors in other columns keep the grid's default handling.
    ''' </summary>
    Private Sub Grd_GrpUM_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles Grd_GrpUM.DataError
        If e.ColumnIndex = Grd_GrpUM.Columns("ListaPreciosCombo").Index Then
            Grd_GrpUM.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "-1"
            e.ThrowException = False
        End If
    End Sub

    ''' <summary>
    ''' The grid reuses one editing ComboBox, so handlers are removed before being added. Adding
    ''' alone would attach them again each time editing starts.
    ''' </summary>
    Private Sub Grd_GrpUM_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grd_GrpUM.EditingControlShowing
        If Grd_GrpUM.CurrentCell.ColumnIndex = Grd_GrpUM.Columns("ListaPreciosCombo").Index Then
            Dim comboBox = TryCast(e.Control, ComboBox)
            If comboBox IsNot Nothing Then
                RemoveHandler comboBox.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
                RemoveHandler comboBox.SelectionChangeCommitted, AddressOf ComboBox_SelectionChangeCommitted

                AddHandler comboBox.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
                AddHandler comboBox.SelectionChangeCommitted, AddressOf ComboBox_SelectionChangeCommitted
            End If
        End If
    End Sub

    Private Sub ComboBox_Enter(sender As Object, e As EventArgs)
        Dim comboBox As ComboBox = DirectCast(sender, ComboBox)
        comboBox.DroppedDown = True
        comboBox.SelectAll()
    End Sub

    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim comboBox = DirectCast(sender, ComboBox)

        If comboBox.SelectedItem IsNot Nothing Then
            Dim selectedDataRow = CType(comboBox.SelectedItem, DataRowView)

            Dim selectedValue = selectedDataRow("CodigoListaPrecio").ToString()
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires when the user picks an item. EndEdit writes the choice into
    ''' CodListaPrecio at once instead of waiting for the cell to be left.
    ''' </summary>
    Private Sub ComboBox_SelectionChangeCommitted(sender As Object, e As EventArgs)
        Dim comboBox = DirectCast(sender, ComboBox)

        If comboBox.SelectedItem IsNot Nothing Then
            Dim selectedDataRow = CType(comboBox.SelectedItem, DataRowView)

            Dim selectedValue = selectedDataRow("CodigoListaPrecio").ToString()

            Try
                Grd_GrpUM.EndEdit()
            Catch ex As Exception
                'ignorado
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter on a combo cell starts editing and drops the list instead of moving to the next row.
    ''' Exceptions, such as having no current cell, are ignored.
    ''' </summary>
    Private Sub Grd_GrpUM_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_GrpUM.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                If Grd_GrpUM.CurrentCell.RowIndex >= 0 AndAlso Grd_GrpUM.CurrentCell.ColumnIndex = Grd_GrpUM.Columns("ListaPreciosCombo").Index Then

                    Grd_GrpUM.BeginEdit(True)
                    Dim cb = DirectCast(Grd_GrpUM.EditingControl, ComboBox)
                    If cb IsNot Nothing Then
                        cb.DroppedDown = True
                    End If

                    e.SuppressKeyPress = False
                    e.Handled = True
                End If
            Catch ex As Exception
                'ignorado
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A single click on combo content opens the list without a second click.
    ''' </summary>
    Private Sub Grd_GrpUM_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_GrpUM.CellContentClick
        Try
            If Grd_GrpUM.CurrentCell.RowIndex >= 0 AndAlso Grd_GrpUM.CurrentCell.ColumnIndex = Grd_GrpUM.Columns("ListaPreciosCombo").Index Then

                Grd_GrpUM.BeginEdit(True)
                Dim cb = DirectCast(Grd_GrpUM.EditingControl, ComboBox)
                If cb IsNot Nothing Then
                    cb.DroppedDown = True
                End If
            End If
        Catch ex As Exception
            'ignorado
        End Try
    End Sub

    ''' <summary>
    ''' Commits any pending edit when the user leaves a cell, so the bound row holds the shown
    ''' value.
    ''' </summary>
    Private Sub Grd_GrpUM_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_GrpUM.CellLeave
        Try
            Grd_GrpUM.EndEdit()
        Catch
            'ignorado
        End Try
    End Sub

    ''' <summary>
    ''' Tipo is compared with Globales.TipoMensaje: Advertencia shows red, Exito shows green, and
    ''' other values do nothing. Timer1 hides the panel after 5000 ms.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                'Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Stopping the timer makes each message hide once, until MensajeLocal starts the timer again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
