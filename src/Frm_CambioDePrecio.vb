''' <summary>
''' Lets the user pick a price list, load its articles into an editable grid, and change their new
''' prices one at a time or in bulk before sending the changed rows to be saved. ds_Articulos holds
''' the loaded rows and backs the grid. The price methods and cell edits write the new Bs, USD, PMVP
''' and margin values into a row and set its Modified column, and the save and preview buttons copy
''' only rows with Modified = True into ds_Datos. Bulk methods act on rows whose Checked column is
''' true and clear that flag afterwards. Department, group, subgroup, brand and text search narrow
''' the grid through a DataView that is rebuilt on each change. The edit and bulk controls stay
''' disabled until a price list with rows has been chosen.
''' </summary>
Public Class Frm_CambioDePrecio

    ''' <summary>
    ''' Rows of the selected price list. The grid binds to its first table, and every price path
    ''' writes into it, marking changed rows with Modified = True until they are saved or cancelled.
    ''' </summary>
    Public ds_Articulos As DataSet = New DataSet
    ''' <summary>
    ''' Rows to save. It is rebuilt from the Modified rows of ds_Articulos just before saving or
    ''' previewing, and it is public. Its first table must exist before Clear and ImportRow are used
    ''' on it, which the Load handler ensures.
    ''' </summary>
    Public ds_Datos As DataSet = New DataSet
    ''' <summary>
    ''' Lookup results for department, group, subgroup and brand. Each Asignar method reads only the
    ''' first row of the matching table.
    ''' </summary>
    Private ds_Departamento As DataSet
    Private ds_Grupo As DataSet
    Private ds_SubGrupo As DataSet
    Private ds_Marca As DataSet
    ''' <summary>
    ''' Codes of the chosen filters, compared in AñadirFiltros against the Departamento,
    ''' GrpArticulo, IdSubgrupo and Marca columns. A code is used only while its text box is not
    ''' empty.
    ''' </summary>
    Private codDepartamento As String = ""
    Private codGrupo As String = ""
    Private codSubGrupo As String = ""
    Private codMarca As String = ""
    ''' <summary>
    ''' CambiarPrecioPorPrecio sets this to "1" at its start and to "0" as soon as it changes a
    ''' checked row, so a "1" after that call means no row was changed.
    ''' </summary>
    Private Marca As String = "1"
    ''' <summary>
    ''' Stays False until Load has filled the datasets, so Resize events raised while the form is
    ''' still being built skip DarFormato and AñadirFiltros, which index columns of ds_Articulos.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' The text box the grid uses while a cell is being edited. It is set in EditingControlShowing
    ''' so that its KeyDown and KeyPress events reach the handlers below, and it is Nothing when the
    ''' editing control is not a text box.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl
#Region "Eventos del formulario"
    ''' <summary>
    ''' Fills the list-price and currency combos, loads both datasets, then formats the grid and
    ''' leaves every editing control disabled until the user picks a list. Loaded is set before
    ''' DarFormato, so from here on a resize reformats the grid.
    ''' </summary>
    Private Sub frm_CambioDePrecio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo()
        LlenarComboMoneda()
        ' The empty list code is used here only to obtain a table with the article columns.
        ' DarFormato, the save path and the filter all index Tables(0) and named columns before
        ' any list is chosen, so both datasets need that table from the start.
        ds_Articulos = Ws.GetArticulosPreciosByListaPrecio("")
        ds_Datos = Ws.GetArticulosPreciosByListaPrecio("")
        Loaded = True
        DarFormato()
        FormatearGrid(grd_Datos)
        DesHabilitarControles()
    End Sub
    ''' <summary>
    ''' Throws away every loaded and pending row and resets filters and modes, as described on
    ''' Cancelar.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Cancelar()
    End Sub
    ''' <summary>
    ''' Gathers the Modified rows, and saves only when ValidarGuardar finds at least one. The form
    ''' is reset through Cancelar only when Guardar returns "0". The interpolated filter turns the
    ''' Boolean True into the text "True", giving " Modified = True".
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' Clear removes only rows, so the table keeps the columns it got in Load and ImportRow
        ' fills them from each source row.
        ds_Datos.Tables(0).Clear()
        For Each dr As DataRow In ds_Articulos.Tables(0).Select($" Modified = {True}")
            ' Usuario is written on the ds_Articulos row before ImportRow, so the copy in ds_Datos
            ' carries the current user.
            dr("Usuario") = Usuario
            ds_Datos.Tables(0).ImportRow(dr)
        Next
        ' ValidarGuardar and Guardar both return "0" for success and "1" otherwise.
        Dim validar = ValidarGuardar()
        If validar = "0" Then
            Dim Guardo = Guardar()
            If Guardo = "0" Then
                MsgBox("Cambios de precio guardados con exito")
                Cancelar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the department lookup and copies its first row into codDepartamento and the text box.
    ''' The text change then re-filters the grid.
    ''' </summary>
    Private Sub btn_BuscarDepartamento_Click(sender As Object, e As EventArgs) Handles btn_BuscarDepartamento.Click
        BuscarDepartamentos()
        AsignarDepartamento()
    End Sub
    ''' <summary>
    ''' Group lookup. It works the same way as the department button, and the group text change
    ''' re-filters the grid.
    ''' </summary>
    Private Sub btn_BuscarGrupo_Click(sender As Object, e As EventArgs) Handles btn_BuscarGrupo.Click
        BuscarGrupos()
        AsignarGrupo()
    End Sub
    ''' <summary>
    ''' Subgroup lookup. It works the same way as the department button.
    ''' </summary>
    Private Sub btn_BuscarSubGrupo_Click(sender As Object, e As EventArgs) Handles btn_BuscarSubGrupo.Click
        BuscarSubGrupos()
        AsignarSubGrupo()
    End Sub
    ''' <summary>
    ''' Brand lookup. It works the same way as the department button.
    ''' </summary>
    Private Sub btn_BuscarMarca_Click(sender As Object, e As EventArgs) Handles btn_BuscarMarca.Click
        BuscarMarca()
        AsignarMarca()
    End Sub
    ''' <summary>
    ''' Each filter box re-runs AñadirFiltros on every text change. That includes the clears done by
    ''' the Borrar buttons and by Cancelar.
    ''' </summary>
    Private Sub txt_Departamento_TextChanged(sender As Object, e As EventArgs) Handles txt_Departamento.TextChanged
        AñadirFiltros()
    End Sub
    Private Sub txt_Grupo_TextChanged(sender As Object, e As EventArgs) Handles txt_Grupo.TextChanged
        AñadirFiltros()
    End Sub
    Private Sub txt_SubGrupo_TextChanged(sender As Object, e As EventArgs) Handles txt_SubGrupo.TextChanged
        AñadirFiltros()
    End Sub
    Private Sub txt_Marca_TextChanged(sender As Object, e As EventArgs) Handles txt_Marca.TextChanged
        AñadirFiltros()
    End Sub
    ''' <summary>
    ''' The search box re-filters on KeyUp, not TextChanged, so setting its Text from code leaves
    ''' the grid's current binding in place.
    ''' </summary>
    Private Sub txt_Busqueda_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Busqueda.KeyUp
        AñadirFiltros()
    End Sub
    ''' <summary>
    ''' The text is cleared before the code. The filter pass raised by the text change skips this
    ''' box because its text is now empty, so the old code is not used.
    ''' </summary>
    Private Sub btn_BorrarDepartamento_Click(sender As Object, e As EventArgs) Handles btn_BorrarDepartamento.Click
        txt_Departamento.Text = ""
        codDepartamento = ""
    End Sub
    Private Sub btn_BorrarGrupo_Click(sender As Object, e As EventArgs) Handles btn_BorrarGrupo.Click
        txt_Grupo.Text = ""
        codGrupo = ""
    End Sub
    Private Sub btn_BorrarSubGrupo_Click(sender As Object, e As EventArgs) Handles btn_BorrarSubGrupo.Click
        txt_SubGrupo.Text = ""
        codSubGrupo = ""
    End Sub
    Private Sub btn_BorrarMarca_Click(sender As Object, e As EventArgs) Handles btn_BorrarMarca.Click
        txt_Marca.Text = ""
        codMarca = ""
    End Sub
    ''' <summary>
    ''' Checks or unchecks the rows currently shown in the grid.
    ''' </summary>
    Private Sub chk_Todas_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Todas.CheckedChanged
        MarcarDesmarcarTodas()
    End Sub
    ''' <summary>
    ''' Applies the typed percentage to the checked rows, then puts the box back to zero.
    ''' </summary>
    Private Sub Btn_CPPorcentaje_Click(sender As Object, e As EventArgs) Handles Btn_CPPorcentaje.Click
        CambiarPrecioPorPorcentaje()
        Txt_Porcentaje.Text = FormatNumber(0D)
    End Sub
    Private Sub Btn_CPMargenGanancia_Click(sender As Object, e As EventArgs) Handles Btn_CPMargenGanancia.Click
        ' When TipoCalcPrecioMargenGanancia is not "1", the price is computed as cost / (1 −
        ' margin/100). A margin of 100 would divide by zero, and 120 would give a negative price
        ' (cost 8 → 8 / −0.2 = −40), so 100 and above are refused here. The "1" setting uses cost
        ' × (1 + margin/100), which has no such limit.
        If ConfigPOS.TipoCalcPrecioMargenGanancia <> "1" Then
            If CDec(Txt_MargenGanancia.Text) >= 100 Then
                MsgBox("El margen de ganancia sobre la venta no puede ser igual o mayor al 100%")
                Exit Sub
            End If
        End If

        CambiarPrecioPorMargenGanancia()
        Txt_MargenGanancia.Text = FormatNumber(0D)
    End Sub
    ''' <summary>
    ''' The three Rb_ radio buttons select one bulk method at a time. Each handler enables its own
    ''' input and button, and zeroes and disables the inputs of the other methods, so a value typed
    ''' for another method is cleared when the method changes.
    ''' </summary>
    Private Sub Rb_PorPorcentaje_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_PorPorcentaje.CheckedChanged
        If Rb_PorPorcentaje.Checked = True Then
            Btn_CPPorcentaje.Enabled = True
            Txt_Porcentaje.Enabled = True

            Txt_Precio.Text = FormatNumber(0D)
            Txt_Precio.Enabled = False
            Btn_CPPrecio.Enabled = False
            ' Index -1 leaves no currency selected, so btn_CPPrecio_Click refuses to run until a
            ' currency is chosen again.
            cmb_Moneda.SelectedIndex = -1
            cmb_Moneda.Enabled = False

            Btn_CPMargenGanancia.Enabled = False
            Txt_MargenGanancia.Enabled = False
            Txt_MargenGanancia.Text = FormatNumber(0D)
        Else
            Txt_Porcentaje.Enabled = False
            Txt_Porcentaje.Text = FormatNumber(0D)
            Btn_CPPorcentaje.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Price method: enables the price box, its button and the currency combo, and zeroes and
    ''' disables the percentage and margin inputs. Unchecking it zeroes and disables the price
    ''' input; the currency selection itself is cleared by the handlers of the other two methods.
    ''' </summary>
    Private Sub Rb_PorPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_PorPrecio.CheckedChanged
        If Rb_PorPrecio.Checked = True Then
            Btn_CPPorcentaje.Enabled = False
            Txt_Porcentaje.Enabled = False
            Txt_Porcentaje.Text = FormatNumber(0D)
            Txt_Precio.Enabled = True
            Btn_CPPrecio.Enabled = True
            cmb_Moneda.Enabled = True

            Btn_CPMargenGanancia.Enabled = False
            Txt_MargenGanancia.Enabled = False
            Txt_MargenGanancia.Text = FormatNumber(0D)
        Else
            Txt_Precio.Text = FormatNumber(0D)
            Txt_Precio.Enabled = False
            Btn_CPPrecio.Enabled = False
            cmb_Moneda.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Margin method: only the margin box and its button remain enabled, and the percentage and
    ''' price inputs are zeroed.
    ''' </summary>
    Private Sub Rb_PorMargenGanancia_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_PorMargenGanancia.CheckedChanged
        If Rb_PorMargenGanancia.Checked = True Then
            Btn_CPPorcentaje.Enabled = False
            Txt_Porcentaje.Enabled = False
            Txt_Porcentaje.Text = FormatNumber(0D)

            Txt_Precio.Text = FormatNumber(0D)
            Txt_Precio.Enabled = False
            Btn_CPPrecio.Enabled = False
            cmb_Moneda.SelectedIndex = -1
            cmb_Moneda.Enabled = False

            Btn_CPMargenGanancia.Enabled = True
            Txt_MargenGanancia.Enabled = True
        Else

            Btn_CPMargenGanancia.Enabled = False
            Txt_MargenGanancia.Enabled = False
            Txt_MargenGanancia.Text = FormatNumber(0D)
        End If
    End Sub
    ''' <summary>
    ''' Individual mode disables the bulk group and makes the Checked column read-only, and
    ''' DarFormato then hides that column. Unchecking chk_Todas and calling MarcarDesmarcarTodas
    ''' directly clears the Checked flag on every shown row, even when chk_Todas was already false
    ''' and its event did not fire.
    ''' </summary>
    Private Sub Rd_CPIndividual_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_CPIndividual.CheckedChanged
        If Rd_CPIndividual.Checked = True Then
            GroupBox1.Enabled = False
            grd_Datos.Columns("Checked").ReadOnly = True
            chk_Todas.Enabled = False
            chk_Todas.Checked = False
            DarFormato()
            MarcarDesmarcarTodas()
        End If
    End Sub
    ''' <summary>
    ''' Bulk mode enables the method group, makes the Checked column editable and visible, and
    ''' starts from a clear chk_Todas.
    ''' </summary>
    Private Sub Rd_CPMasivo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_CPMasivo.CheckedChanged
        If Rd_CPMasivo.Checked = True Then
            GroupBox1.Enabled = True
            Rb_PorPorcentaje.Enabled = True
            Rb_PorMargenGanancia.Enabled = True
            Rb_PorPrecio.Enabled = True
            ' When this changes the radio's state, Rb_PorPorcentaje_CheckedChanged runs and sets
            ' up the percentage inputs while disabling the others.
            Rb_PorPorcentaje.Checked = True
            grd_Datos.Columns("Checked").ReadOnly = False
            chk_Todas.Enabled = True
            chk_Todas.Checked = False
            DarFormato()
        End If
    End Sub
    ''' <summary>
    ''' Index 0 is the blank item added in LlenarComboMoneda, so only "Bs" (index 1) and "USD"
    ''' (index 2) pass this check. After the change, if Marca is still "1", no row was checked, and
    ''' the user is told to select articles.
    ''' </summary>
    Private Sub btn_CPPrecio_Click(sender As Object, e As EventArgs) Handles Btn_CPPrecio.Click
        If cmb_Moneda.SelectedIndex > 0 Then
            CambiarPrecioPorPrecio()
            If Marca = "1" Then
                MsgBox("Debe seleccionar al menos un grupo de artículos para hacer el cambio masivo")
            End If
        Else
            MsgBox("Debe seleccionar una moneda para el precio que está colocando")
        End If
        Txt_Precio.Text = FormatNumber(0D)
    End Sub
    ''' <summary>
    ''' Turns the checked rows into Modified rows without changing their prices. It then shows the
    ''' whole table again: rebinding to ds_Articulos.Tables(0) drops the DataView filter, and
    ''' clearing txt_Busqueda from code raises no KeyUp, so the filter is not rebuilt.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        AceptarCambios()
        chk_Todas.Checked = False
        txt_Busqueda.Text = ""
        grd_Datos.DataSource = ds_Articulos.Tables(0)
    End Sub
    ''' <summary>
    ''' Builds ds_Datos the same way as the save button, but without the Usuario stamp. When there
    ''' is at least one row, it opens Frm_Busqueda modally with the case PRELIMINAR_CAMBIO_PRECIO.
    ''' </summary>
    Private Sub btn_Preliminar_Click(sender As Object, e As EventArgs) Handles btn_Preliminar.Click

        ds_Datos.Tables(0).Clear()
        For Each dr As DataRow In ds_Articulos.Tables(0).Select($"Modified = {True}")
            ds_Datos.Tables(0).ImportRow(dr)
        Next
        Dim validar = ValidarGuardar()
        If validar = "0" Then
            Dim Frm As New Frm_Busqueda
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.Caso = "PRELIMINAR_CAMBIO_PRECIO"
            Frm.Text = "Buscar Articulo"
            Frm.Lbl_Buscar.Text = "Codigo/Descripción"
            Frm.ShowDialog()
        End If
    End Sub
#End Region

#Region "Funciones y Procedimientos de Buscar"
    Private Function ValidarBuscar() As String
        Try
            If cmb_ListaPrecio.Text = "" Then
                MsgBox("Debe seleccionar una lista de precio primero")
                Return "1"
            End If
            Return "0"
        Catch ex As Exception
            MsgBox("Error in: ValidarBuscar, " & ex.Message & " ")
            Return "0"
        End Try
    End Function
    ''' <summary>
    ''' Reloads ds_Articulos for the selected list. While the combo is being bound and ValueMember
    ''' is not yet applied, SelectedValue is a DataRowView whose ToString is its type name; that
    ''' case is skipped and ds_Articulos keeps its previous rows. A successful call replaces the
    ''' DataSet object, so the grid has to be rebound afterwards.
    ''' </summary>
    Private Sub BuscarArticulosAll()
        Try
            If cmb_ListaPrecio.SelectedValue.ToString <> "System.Data.DataRowView" Then
                ds_Articulos = Ws.GetArticulosPreciosByListaPrecio(cmb_ListaPrecio.SelectedValue)
            End If
        Catch ex As Exception
            MsgBox("Error in: BuscarArticulosAll, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' This is the lookup pattern shared by the four Buscar methods. ds_Departamento is first
    ''' filled by GetDepartamentoSelect, then a modal Frm_Busqueda runs with case DEPARTAMENTO. If
    ''' the shared Ds_GBusqueda comes back with rows, a copy of it replaces ds_Departamento;
    ''' otherwise the first query's result is kept.
    ''' </summary>
    Private Sub BuscarDepartamentos()
        Try
            ds_Departamento = Ws.GetDepartamentoSelect("0x0x0x")
            Dim Frm As New Frm_Busqueda
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.Caso = "DEPARTAMENTO"
            Frm.Text = "Buscar Departamento"
            Frm.Lbl_Buscar.Text = "Codigo/Descripción"
            Frm.ShowDialog()
            Frm.Dispose()

            ' The copy is taken before Reset. Reset empties the shared dataset so that the next
            ' lookup of any kind starts clean, so holding a reference to Ds_GBusqueda instead
            ' would lose the chosen row.
            If Ds_GBusqueda.Tables.Count > 0 Then
                If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                    ds_Departamento = Ds_GBusqueda.Copy
                End If
            End If
            Ds_GBusqueda.Reset()
        Catch ex As Exception
            MsgBox("Error in: BuscarDepartamentos, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the first row only. The code is set before the text, so the TextChanged filter pass
    ''' already sees the new code. When there is no table or no row, both the code and the text stay
    ''' as they were.
    ''' </summary>
    Private Sub AsignarDepartamento()
        Try
            If ds_Departamento.Tables.Count > 0 Then
                If ds_Departamento.Tables(0).Rows.Count > 0 Then
                    codDepartamento = ds_Departamento.Tables(0).Rows(0)("CodDepartamento")
                    txt_Departamento.Text = ds_Departamento.Tables(0).Rows(0)("Descripcion")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error in: AsignarDepartamento, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as BuscarDepartamentos, with the case "GRUPO ARTICULO" and the initial query
    ''' GetGrupoArticulo_SelectAllByCodigo.
    ''' </summary>
    Private Sub BuscarGrupos()
        Try
            ds_Grupo = Ws.GetGrupoArticulo_SelectAllByCodigo("0x0x0x")
            Dim Frm As New Frm_Busqueda
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.Caso = "GRUPO ARTICULO"
            Frm.Text = "Buscar Grupos"
            Frm.Lbl_Buscar.Text = "Codigo/Descripción"
            Frm.ShowDialog()
            Frm.Dispose()

            If Ds_GBusqueda.Tables.Count > 0 Then
                If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                    ds_Grupo = Ds_GBusqueda.Copy
                End If
            End If
            Ds_GBusqueda.Reset()
        Catch ex As Exception
            MsgBox("Error in: BuscarGrupos, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' The group code comes from column "id" and is matched against GrpArticulo in AñadirFiltros.
    ''' </summary>
    Private Sub AsignarGrupo()
        Try
            If ds_Grupo.Tables.Count > 0 Then
                If ds_Grupo.Tables(0).Rows.Count > 0 Then
                    codGrupo = ds_Grupo.Tables(0).Rows(0)("id")
                    txt_Grupo.Text = ds_Grupo.Tables(0).Rows(0)("Descripcion")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error in: AsignarGrupo, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as BuscarDepartamentos, with the case "SUBGRUPO ARTICULO".
    ''' </summary>
    Private Sub BuscarSubGrupos()
        Try
            ds_SubGrupo = Ws.GetSUBGRUPO_SelectAllByCodigo("0x0x0x")
            Dim Frm As New Frm_Busqueda
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.Caso = "SUBGRUPO ARTICULO"
            Frm.Text = "Buscar SubGrupo"
            Frm.Lbl_Buscar.Text = "Codigo/Descripción"
            Frm.ShowDialog()
            Frm.Dispose()

            If Ds_GBusqueda.Tables.Count > 0 Then
                If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                    ds_SubGrupo = Ds_GBusqueda.Copy
                End If
            End If
            Ds_GBusqueda.Reset()
        Catch ex As Exception
            MsgBox("Error in: BuscarSubGrupos, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' The subgroup code comes from column "codigo" and is matched against IdSubgrupo.
    ''' </summary>
    Private Sub AsignarSubGrupo()
        Try
            If ds_SubGrupo.Tables.Count > 0 Then
                If ds_SubGrupo.Tables(0).Rows.Count > 0 Then
                    codSubGrupo = ds_SubGrupo.Tables(0).Rows(0)("codigo")
                    txt_SubGrupo.Text = ds_SubGrupo.Tables(0).Rows(0)("Descripcion")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error in: AsignarSubGrupo, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as BuscarDepartamentos, with the case "MARCA" and the initial query
    ''' GetMarcaByCodigo.
    ''' </summary>
    Private Sub BuscarMarca()
        Try
            ds_Marca = Ws.GetMarcaByCodigo("0x0x0x")
            Dim Frm As New Frm_Busqueda
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.Caso = "MARCA"
            Frm.Text = "Buscar Marca"
            Frm.Lbl_Buscar.Text = "Codigo/Descripción"
            Frm.ShowDialog()
            Frm.Dispose()

            If Ds_GBusqueda.Tables.Count > 0 Then
                If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                    ds_Marca = Ds_GBusqueda.Copy
                End If
            End If
            Ds_GBusqueda.Reset()
        Catch ex As Exception
            MsgBox("Error in: BuscarMArca, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' The brand takes its code from "Codigo" and its shown text from "Nombre" rather than
    ''' "Descripcion". The code is matched against the Marca column.
    ''' </summary>
    Private Sub AsignarMarca()
        Try
            If ds_Marca.Tables.Count > 0 Then
                If ds_Marca.Tables(0).Rows.Count > 0 Then
                    codMarca = ds_Marca.Tables(0).Rows(0)("Codigo")
                    txt_Marca.Text = ds_Marca.Tables(0).Rows(0)("Nombre")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error in: AsignarMarca, " & ex.Message & " ")
        End Try
    End Sub
#End Region

#Region "Funciones y Procedimientos del Formulario"
#Region "Opciones del formulario"
    ''' <summary>
    ''' Rebinds the grid to the unfiltered table and rebuilds its columns: every column is first
    ''' hidden and made read-only, then six are made editable and twelve visible, ordered and
    ''' titled. Every named column must exist in ds_Articulos.Tables(0), and nothing happens when
    ''' the dataset has no table. Because the raw table is bound here, a caller that wants the
    ''' filter kept must run AñadirFiltros afterwards, as the Resize handler does.
    ''' </summary>
    Private Sub DarFormato()
        If ds_Articulos.Tables.Count > 0 Then
            grd_Datos.DataSource = ds_Articulos.Tables(0)
            For i As Integer = 0 To grd_Datos.Columns.Count - 1 Step 1
                grd_Datos.Columns(i).Visible = False
                grd_Datos.Columns(i).ReadOnly = True
            Next
            ' EditProgrammatically stops cells from entering edit mode on their own. Editing
            ' starts only through BeginEdit in the KeyDown, CellDoubleClick and CellClick
            ' handlers, and CellEndEdit sets this mode again.
            grd_Datos.EditMode = DataGridViewEditMode.EditProgrammatically
            ' Only these six columns can be edited: the four new-price columns, the margin and the
            ' Checked box. Current prices, costs and tax stay read-only.
            Dim columns2 As New List(Of String) From {"PrecioBsNuevo", "PrecioUSDNuevo", "PMVP", "PMVP_USD", "Checked", "MargendeGanancia"}
            For Each Column As String In columns2
                grd_Datos.Columns(Column).ReadOnly = False
            Next

            Dim columns As New List(Of String) From {"CodArticulo", "NomArticulo", "PrecioBsActual", "PrecioUSDActual",
                                                     "PrecioBsNuevo", "PrecioUSDNuevo", "CodImpuesto",
                                                     "PMVP", "PMVP_USD", "CostoBs", "CostoUSD", "MargendeGanancia"}

            For Each Column As String In columns
                grd_Datos.Columns(Column).Visible = True
            Next

            ' Checked is shown only in bulk mode. With neither mode selected, as after
            ' DesHabilitarControles, it is hidden too.
            If Rd_CPIndividual.Checked = True Then
                grd_Datos.Columns("Checked").Visible = False
            Else
                If Rd_CPMasivo.Checked = True Then
                    grd_Datos.Columns("Checked").Visible = True
                Else
                    grd_Datos.Columns("Checked").Visible = False
                End If
            End If

            grd_Datos.Columns("Checked").DisplayIndex = 0
            grd_Datos.Columns("CodArticulo").DisplayIndex = 1
            grd_Datos.Columns("NomArticulo").DisplayIndex = 2
            grd_Datos.Columns("PrecioBsActual").DisplayIndex = 3
            grd_Datos.Columns("PrecioUSDActual").DisplayIndex = 4
            grd_Datos.Columns("PrecioBsNuevo").DisplayIndex = 5
            grd_Datos.Columns("PrecioUSDNuevo").DisplayIndex = 6

            grd_Datos.Columns("Checked").HeaderText = "Check"
            grd_Datos.Columns("CodArticulo").HeaderText = "Cod. Artículo"
            grd_Datos.Columns("NomArticulo").HeaderText = "Descripción"
            grd_Datos.Columns("PrecioBsActual").HeaderText = "Precio Base Act. Bs."
            grd_Datos.Columns("PrecioUSDActual").HeaderText = "Precio Base Act. USD"
            grd_Datos.Columns("PrecioBsNuevo").HeaderText = "Nuevo Precio Base Bs."
            grd_Datos.Columns("PrecioUSDNuevo").HeaderText = "Nuevo Precio Base USD"
            grd_Datos.Columns("CodImpuesto").HeaderText = "Impuesto"
            grd_Datos.Columns("PMVP").HeaderText = "Nuevo PMVP"
            grd_Datos.Columns("PMVP_USD").HeaderText = "Nuevo PMVP USD"
            grd_Datos.Columns("MargendeGanancia").HeaderText = "% Ganancia"
            grd_Datos.Columns("CostoBs").HeaderText = "Costo Bs."
            grd_Datos.Columns("CostoUSD").HeaderText = "Costo USD"

            ' Bs columns get VenezuelaFormat currency. The USD columns in excludedColumns are then
            ' switched to the en-US culture, so the same "C2" format shows them as dollars; for
            ' instance 1234.5 shows as $1,234.50.
            Dim columns2Formato As New List(Of String) From {
                "PrecioBsActual", "PrecioUSDActual",
                "PrecioBsNuevo", "PrecioUSDNuevo",
                "PMVP", "PMVP_USD",
                "CostoBs", "CostoUSD"
            }
            Dim excludedColumns As New List(Of String) From {
                "PrecioUSDActual", "PrecioUSDNuevo",
                "PMVP_USD", "CostoUSD"
            }

            For Each Column As String In columns2Formato
                grd_Datos.Columns(Column).DefaultCellStyle.FormatProvider = VenezuelaFormat
                grd_Datos.Columns(Column).DefaultCellStyle.Format = "C2"
                grd_Datos.Columns(Column).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                grd_Datos.Columns(Column).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                If excludedColumns.Contains(Column) Then
                    grd_Datos.Columns(Column).DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
                    grd_Datos.Columns(Column).DefaultCellStyle.Format = "C2"
                End If
            Next

            ' The margin is shown as a plain number with two decimals, with no currency format
            ' provider.
            grd_Datos.Columns("MargendeGanancia").DefaultCellStyle.Format = "N2"
            grd_Datos.Columns("MargendeGanancia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("MargendeGanancia").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            grd_Datos.Columns("CodImpuesto").Width = 70
            grd_Datos.Columns("NomArticulo").Width = 300

            ' Sums the widths of the visible columns, with NomArticulo at 300 and CodImpuesto at
            ' 70. If the grid is wider than that sum, NomArticulo fills the spare space; otherwise
            ' it goes back to a fixed 300 and the grid scrolls.
            Dim TotalWidth As Integer = grd_Datos.Columns _
                .OfType(Of DataGridViewColumn)() _
                .Where(Function(Column) Column.Visible) _
                .Select(Function(Column) Column) _
                .Sum(Function(c) c.Width)

            If grd_Datos.Width > TotalWidth Then
                grd_Datos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                grd_Datos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                grd_Datos.Columns("NomArticulo").Width = 300
            End If
        End If

    End Sub
    Private Sub CambiarTipoCambio()
        Try

            ds_Articulos.Clear()
            grd_Datos.DataSource = ds_Articulos.Tables(0)
            txt_Busqueda.Text = ""
            txt_Departamento.Text = ""
            txt_Grupo.Text = ""
            txt_SubGrupo.Text = ""
            txt_Marca.Text = ""

            Dim ultValueSeleccionado As String = cmb_ListaPrecio.SelectedValue
            cmb_ListaPrecio.SelectedIndex = -1
            cmb_ListaPrecio.SelectedValue = ultValueSeleccionado

        Catch ex As Exception
            MsgBox("Error in: CambiarTipoCambio, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' Enables the filter and mode controls after a list with rows has been loaded, and starts in
    ''' individual mode. When setting Rd_CPIndividual.Checked changes its state, its handler
    ''' reformats the grid and clears every Checked flag. GroupBox1 then follows Rd_CPMasivo and so
    ''' ends disabled.
    ''' </summary>
    Private Sub HabilitarControles()
        txt_Busqueda.Enabled = True
        txt_Departamento.Enabled = True
        txt_Grupo.Enabled = True
        txt_SubGrupo.Enabled = True
        txt_Marca.Enabled = True
        btn_BuscarGrupo.Enabled = True
        btn_BuscarDepartamento.Enabled = True
        btn_BuscarSubGrupo.Enabled = True
        btn_BuscarMarca.Enabled = True
        Btn_CPPorcentaje.Enabled = True
        Btn_CPPrecio.Enabled = True
        Btn_Aceptar.Enabled = True
        Rd_CPIndividual.Enabled = True
        Rd_CPMasivo.Enabled = True
        chk_Todas.Enabled = True

        Rd_CPIndividual.Checked = True
        Rd_CPMasivo.Checked = False
        chk_Todas.Checked = False
        cmb_Moneda.Enabled = True
        Rb_PorPorcentaje.Checked = True
        GroupBox1.Enabled = Rd_CPMasivo.Checked

    End Sub
    ''' <summary>
    ''' Disables everything that edits or filters. It also unchecks both mode radios, so a later
    ''' DarFormato hides the Checked column.
    ''' </summary>
    Private Sub DesHabilitarControles()
        txt_Busqueda.Enabled = False
        txt_Departamento.Enabled = False
        txt_Grupo.Enabled = False
        txt_SubGrupo.Enabled = False
        txt_Marca.Enabled = False
        btn_BuscarGrupo.Enabled = False
        btn_BuscarDepartamento.Enabled = False
        btn_BuscarSubGrupo.Enabled = False
        btn_BuscarMarca.Enabled = False
        Btn_CPPorcentaje.Enabled = False
        Btn_CPPrecio.Enabled = False
        Btn_Aceptar.Enabled = False
        Rd_CPIndividual.Enabled = False
        Rd_CPMasivo.Enabled = False
        chk_Todas.Enabled = False
        cmb_Moneda.Enabled = False
        Rd_CPIndividual.Checked = False
        Rd_CPMasivo.Checked = False
        chk_Todas.Checked = False
        GroupBox1.Enabled = False
    End Sub
#End Region

#Region "Funciones para el multiceleccion"
    ''' <summary>
    ''' grd_Datos.Rows holds only the rows that pass the current DataView filter, so only those are
    ''' checked or unchecked; rows hidden by the filter keep their flag.
    ''' </summary>
    Private Sub MarcarDesmarcarTodas()
        If chk_Todas.Checked = True Then
            If grd_Datos.Rows.Count > 0 Then
                For i As Integer = 0 To grd_Datos.Rows.Count - 1 Step 1
                    grd_Datos.Item("Checked", i).Value = True
                Next
            End If
        End If

        If chk_Todas.Checked = False Then
            If grd_Datos.Rows.Count > 0 Then
                For i As Integer = 0 To grd_Datos.Rows.Count - 1 Step 1
                    grd_Datos.Item("Checked", i).Value = False
                Next
            End If
        End If
    End Sub
#End Region

#Region "Funciones para el aplicar cambio a precios"
    Private Function Existe(CodArticulo As String) As String
        If ds_Datos.Tables.Count > 0 Then
            If ds_Datos.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To ds_Datos.Tables(0).Rows.Count - 1 Step 1
                    If ds_Datos.Tables(0).Rows(i)("CodArticulo") = CodArticulo Then
                        Return "1"
                    End If
                Next
            End If
        End If
        Return "0"
    End Function
#Region "Cambios de Precios"
    ''' <summary>
    ''' Percentage method for checked rows. The percentage is applied to the tax-inclusive USD price
    ''' PMVP_USD, the result goes through the rounding helpers, and the net USD price is recovered
    ''' by dividing the tax back out. Example, when the helpers leave 11.00 as it is: PMVP_USD 10.00
    ''' with 10% gives 11.00; with tax 16 the net is 11.00 / 1.16 ≈ 9.4828, and with TasaUsd 40
    ''' PrecioBsNuevo ≈ 379.31 and PMVP 440.00.
    ''' </summary>
    Private Sub CambiarPrecioPorPorcentaje()
        Show_Progress(msg_loading, 30)
        If grd_Datos.Rows.Count > 0 Then
            ' The bulk methods test the cell's Object value against True.
            ' CurrentCellDirtyStateChanged commits check box clicks at once, so a box that was
            ' just clicked is already counted here.
            Dim rows = grd_Datos.Rows.OfType(Of DataGridViewRow) _
            .Where(Function(Row) Row.Cells("Checked").Value = True) _
            .Select(Function(Row) Row) _
            .ToArray()

            For Each Row As DataGridViewRow In rows
                Dim NuevoPrecioUSD As Decimal
                Dim NuevoPrecioBS As Decimal
                ' PMVP_USD is read from the grid, so an unsaved earlier change is the new base and
                ' repeated clicks compound: 10% applied twice takes 10.00 to 11.00 and then 12.10.
                ' A negative percentage lowers the price, for example −10 takes 10.00 to 9.00.
                Dim PrecioUSDMasImpuesto As Decimal = Row.Cells("PMVP_USD").Value * (1 + (CDec(Txt_Porcentaje.Text) / 100))
                ' New Decimal(1, 0, 0, False, 2) is 1 with scale 2, that is 0.01. When
                ' IsRedondearMonto accepts the amount, it is passed through Picardecimales and
                ' raised by one cent; the Picardecimales call to 2 places that follows then runs
                ' in every case.
                If IsRedondearMonto(PrecioUSDMasImpuesto) Then
                    PrecioUSDMasImpuesto = Picardecimales(PrecioUSDMasImpuesto, 2)
                    PrecioUSDMasImpuesto += (New Decimal(1, 0, 0, False, 2))
                End If
                PrecioUSDMasImpuesto = Picardecimales(PrecioUSDMasImpuesto, 2)
                ' PMVP_USD includes tax, so net = gross / (1 + tax/100). Both Bs values are the
                ' USD values times TasaUsd, so the Bs and USD columns of a row stay at the same
                ' rate.
                NuevoPrecioUSD = PrecioUSDMasImpuesto / (1 + (Row.Cells("PorcImpuesto").Value / 100))
                NuevoPrecioBS = NuevoPrecioUSD * ConfigPOS.TasaCambio.TasaUsd
                Row.Cells("PrecioBsNuevo").Value = NuevoPrecioBS
                Row.Cells("PrecioUSDNuevo").Value = NuevoPrecioUSD
                Row.Cells("PMVP_USD").Value = PrecioUSDMasImpuesto
                Row.Cells("PMVP").Value = PrecioUSDMasImpuesto * ConfigPOS.TasaCambio.TasaUsd
                ' MargendeGanancia is stored as a percentage of the new net USD price, as the
                ' margin paths and Frm_CargaMasivaPrecios store it. For example, price 10.00 and
                ' cost 8.00 give 20. When the new price is 0 the divisor becomes 1, so the value is
                ' minus the cost (times 100) instead of a division by zero.
                Row.Cells("MargendeGanancia").Value = (Row.Cells("PrecioUSDNuevo").Value - Row.Cells("CostoUSD").Value) / IIf(Row.Cells("PrecioUSDNuevo").Value = 0, 1, Row.Cells("PrecioUSDNuevo").Value) * 100
                ' Modified puts the row into the next save. Clearing Checked keeps a second click
                ' from applying the change to this row again.
                Row.Cells("Modified").Value = True
                Row.Cells("Checked").Value = False
            Next
        End If
        CerrarSplashRobusto()
    End Sub
    ''' <summary>
    ''' Fixed-price method. The single price typed in Bs or USD becomes the tax-inclusive USD price
    ''' (PMVP_USD) of every checked row, and a Bs price is first converted to USD with TasaUsd. For
    ''' example, 464 Bs at a rate of 40 gives 11.60 USD; with tax 16 each such row gets a net price
    ''' of 10.00 and a PrecioBsNuevo of 400.00.
    ''' </summary>
    Private Sub CambiarPrecioPorPrecio()
        Show_Progress(msg_loading, 30)
        Marca = "1"
        If grd_Datos.Rows.Count > 0 Then
            Dim NuevoPrecioBS As Decimal
            Dim NuevoPrecioUSD As Decimal

            Dim rows = grd_Datos.Rows.OfType(Of DataGridViewRow) _
            .Where(Function(Row) Row.Cells("Checked").Value = True) _
            .Select(Function(Row) Row) _
            .ToArray()

            Dim NuevoPrecio As Decimal

            If cmb_Moneda.Text = "Bs" Then
                NuevoPrecio = CDec(Txt_Precio.Text) / ConfigPOS.TasaCambio.TasaUsd
            ElseIf cmb_Moneda.Text = "USD" Then
                NuevoPrecio = CDec(Txt_Precio.Text)
            Else
                ' Any other currency text ends here without changing any row.
                CerrarSplashRobusto()
                Return
            End If
            For Each Row As DataGridViewRow In rows
                ' The first changed row sets Marca to "0", which tells btn_CPPrecio_Click that the
                ' price was applied to at least one row.
                Marca = "0"
                If IsRedondearMonto(NuevoPrecio) Then
                    NuevoPrecio = Picardecimales(NuevoPrecio, 2)
                    NuevoPrecio += (New Decimal(1, 0, 0, False, 2))
                End If
                NuevoPrecio = Picardecimales(NuevoPrecio, 2)
                ' Tax is read per row, so the same gross price gives a different net price on rows
                ' with different PorcImpuesto.
                NuevoPrecioUSD = NuevoPrecio / (1 + (Row.Cells("PorcImpuesto").Value / 100))
                NuevoPrecioBS = NuevoPrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                Row.Cells("PrecioBsNuevo").Value = NuevoPrecioBS
                Row.Cells("PrecioUSDNuevo").Value = NuevoPrecioUSD
                Row.Cells("PMVP_USD").Value = NuevoPrecio
                Row.Cells("PMVP").Value = NuevoPrecio * ConfigPOS.TasaCambio.TasaUsd
                Row.Cells("MargendeGanancia").Value = (Row.Cells("PrecioUSDNuevo").Value - Row.Cells("CostoUSD").Value) / IIf(Row.Cells("PrecioUSDNuevo").Value = 0, 1, Row.Cells("PrecioUSDNuevo").Value) * 100
                Row.Cells("Modified").Value = True
                Row.Cells("Checked").Value = False
            Next
        End If
        CerrarSplashRobusto()
    End Sub
    ''' <summary>
    ''' Margin method. The new net USD price is built from CostoUSD, either as a markup on cost
    ''' (TipoCalcPrecioMargenGanancia "1") or as a margin on the sale price (any other value); tax
    ''' is then added, the gross is rounded like in the other paths, and the tax is divided back
    ''' out. Examples with cost 8: a markup of 25 gives 8 × 1.25 = 10, and a sale margin of 20 gives
    ''' 8 / 0.8 = 10.
    ''' </summary>
    Private Sub CambiarPrecioPorMargenGanancia()
        Show_Progress(msg_loading, 30)
        If grd_Datos.Rows.Count > 0 Then
            Dim rows = grd_Datos.Rows.OfType(Of DataGridViewRow) _
            .Where(Function(Row) Row.Cells("Checked").Value = True) _
            .Select(Function(Row) Row) _
            .ToArray()

            For Each Row As DataGridViewRow In rows
                Dim NuevoPrecioUSD As Decimal
                Dim NuevoPrecioBS As Decimal

                If ConfigPOS.TipoCalcPrecioMargenGanancia = "1" Then
                    NuevoPrecioUSD = (Row.Cells("CostoUSD").Value * (1 + (CDec(Txt_MargenGanancia.Text) / 100)))
                Else
                    NuevoPrecioUSD = (Row.Cells("CostoUSD").Value / (1 - (CDec(Txt_MargenGanancia.Text) / 100)))
                End If
                ' Gross = net + net × tax/100, so 10 with tax 16 gives 11.60. After rounding, the
                ' net price is recomputed from the rounded gross, so net and gross stay consistent
                ' with each other.
                Dim PrecioUSDMasImpuesto As Decimal = NuevoPrecioUSD + (NuevoPrecioUSD * (Row.Cells("PorcImpuesto").Value / 100))
                If IsRedondearMonto(PrecioUSDMasImpuesto) Then
                    PrecioUSDMasImpuesto = Picardecimales(PrecioUSDMasImpuesto, 2)
                    PrecioUSDMasImpuesto = PrecioUSDMasImpuesto + (New Decimal(1, 0, 0, False, 2))
                End If


                PrecioUSDMasImpuesto = Picardecimales(PrecioUSDMasImpuesto, 2)
                NuevoPrecioUSD = PrecioUSDMasImpuesto / (1 + (Row.Cells("PorcImpuesto").Value / 100))
                NuevoPrecioBS = NuevoPrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                Row.Cells("PrecioBsNuevo").Value = NuevoPrecioBS
                Row.Cells("PrecioUSDNuevo").Value = NuevoPrecioUSD
                Row.Cells("PMVP_USD").Value = PrecioUSDMasImpuesto
                Row.Cells("PMVP").Value = PrecioUSDMasImpuesto * ConfigPOS.TasaCambio.TasaUsd
                ' This path stores the margin as typed (for example 20), the same percentage the
                ' other price paths compute.
                Row.Cells("MargendeGanancia").Value = CDec(Txt_MargenGanancia.Text)
                Row.Cells("Modified").Value = True
                Row.Cells("Checked").Value = False
            Next
        End If
        CerrarSplashRobusto()
    End Sub
    ''' <summary>
    ''' Confirms the checked rows as they are: each becomes Modified and unchecked, so it goes into
    ''' the next save with its current values.
    ''' </summary>
    Private Sub AceptarCambios()
        Show_Progress(msg_loading, 30)
        If grd_Datos.Rows.Count > 0 Then
            For i As Integer = 0 To grd_Datos.Rows.Count - 1 Step 1
                If grd_Datos.Item("Checked", i).Value = True Then
                    grd_Datos.Item("Checked", i).Value = False
                    grd_Datos.Item("Modified", i).Value = True
                End If
            Next
        End If
        CerrarSplashRobusto()
    End Sub
#End Region

#End Region

#Region "Validar Guardar"
    ''' <summary>
    ''' Returns "0" when ds_Datos has at least one row to save. It returns "1", after a message,
    ''' when there are no rows or when reading the table fails, for example when it has no first
    ''' table.
    ''' </summary>
    Private Function ValidarGuardar() As String
        Try
            If ds_Datos.Tables.Count < 0 Then
                MsgBox("No existen registros para hacer el cambio de precio")
                Return "1"
            ElseIf ds_Datos.Tables(0).Rows.Count <= 0 Then
                MsgBox("No existen registros para hacer el cambio de precio")
                Return "1"
            End If

            Return "0"
        Catch ex As Exception
            MsgBox("Error in: ValidarGuardar, " & ex.Message & " ")
            Return "1"
        End Try
    End Function
#End Region

#Region "Guardar y Cancelar"
    ''' <summary>
    ''' Saves ds_Datos in stages, and each stage runs only while the previous one returned "0":
    ''' first Update_Precios, then one InsertOrUpdateTransaccionPOS entry per row keyed by
    ''' CodArticulo, then, when GetCodSucursalEmpresa is not empty, a second entry per row keyed by
    ''' article and list, and finally Update_PreciosSAPARTICULOS. It returns "0" only when the last
    ''' stage succeeds; any other result is shown to the user and "1" is returned.
    ''' </summary>
    Private Function Guardar() As String
        Try
            ' Update_Precios receives the whole ds_Datos. "0" means success; any other value is
            ' kept in Ent and shown in the final message.
            Dim Ent = Ws.Update_Precios(ds_Datos)
            If Ent = "0" Then

                For i As Integer = 0 To ds_Datos.Tables(0).Rows.Count - 1 Step 1
                    ' One entry "4" per saved row, with key column CodArticulo and the article
                    ' code as value. The result of this call is not checked.
                    Ws.InsertOrUpdateTransaccionPOS("4", "U", 1, "CodArticulo", ds_Datos.Tables(0).Rows(i)("CodArticulo"))
                Next

                If Ws.GetCodSucursalEmpresa <> "" Then
                    ' A failure in this block only shows a message. Ent is not changed, so the
                    ' price save still counts as successful.
                    Try
                        Dim ValorPK As String
                        For i As Integer = 0 To ds_Datos.Tables(0).Rows.Count - 1 Step 1
                            ' The composite key follows the order of the key names; for example,
                            ' article A100 on list 3 gives "A100;3".
                            ValorPK = $"{ds_Datos.Tables(0).Rows(i)("CodArticulo")};{cmb_ListaPrecio.SelectedValue}"
                            Ws.InsertOrUpdateTransaccionPOS("6004", "U", 2, "CodArticulo;CodigoListaPrecio", ValorPK)
                        Next

                    Catch ex As Exception
                        MessageBox.Show("Ocurrió un error al guardar los datos de sincronización, por favor verifique o contacte a soporte técnico.",
                                "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
            End If
            If Ent = "0" Then
                ' Update_PreciosSAPARTICULOS follows the same "0" success convention.
                Ent = Ws.Update_PreciosSAPARTICULOS(ds_Datos)
            End If
            If Ent = "0" Then
                MsgBox("El cambio de precio fue realizado exitosamente")
                Return "0"
            Else
                MsgBox($"El cambio de precio no se pudo ejecutar correctamente, contacte a soporte para su verificación, {Ent}")
                Return "1"
            End If
        Catch ex As Exception
            MsgBox("Error in: Guardar, " & ex.Message & " ")
            Return "1"
        End Try
    End Function
    ''' <summary>
    ''' Empties both datasets (DataSet.Clear removes rows but keeps tables and columns), clears the
    ''' filter codes and texts, and returns to individual percentage mode. The list combo is set to
    ''' -1 and then back to the same value, so it still shows the chosen list.
    ''' SelectionChangeCommitted is raised only by user actions, so the articles are not reloaded
    ''' here and the grid stays empty until a list is picked again.
    ''' </summary>
    Private Sub Cancelar()
        Try
            ds_Datos.Clear()
            ds_Articulos.Clear()
            grd_Datos.DataSource = ds_Articulos.Tables(0)
            txt_Busqueda.Text = ""
            codDepartamento = ""
            codGrupo = ""
            codSubGrupo = ""
            codMarca = ""
            txt_Departamento.Text = ""
            txt_Grupo.Text = ""
            txt_SubGrupo.Text = ""
            txt_Marca.Text = ""
            Rb_PorPorcentaje.Checked = True
            Rd_CPIndividual.Checked = True
            Rd_CPMasivo.Checked = False
            Dim ultValueSeleccionado As String = cmb_ListaPrecio.SelectedValue
            cmb_ListaPrecio.SelectedIndex = -1
            cmb_ListaPrecio.SelectedValue = ultValueSeleccionado
        Catch ex As Exception
            MsgBox($"Error in: Cancelar, {ex.Message} ")
        End Try
    End Sub
#End Region

#Region "Combo del tipo de moneda, tipo de cambio y lista de precio"
    ''' <summary>
    ''' Binds the list-price combo to the first table returned by GetListasDePrecioSAPB1, showing
    ''' NombreListaPrecio and using CodigoListaPrecio as the value. Index -1 is set both before and
    ''' after binding, because binding a DataSource selects the first item; the user must therefore
    ''' choose a list, which raises SelectionChangeCommitted.
    ''' </summary>
    Private Sub LlenarCombo()
        Try
            Dim ds As DataSet = Ws.GetListasDePrecioSAPB1()

            cmb_ListaPrecio.SelectedIndex = -1
            cmb_ListaPrecio.DataSource = ds.Tables(0)
            cmb_ListaPrecio.DisplayMember = Trim(ds.Tables(0).Columns("NombreListaPrecio").ColumnName)
            cmb_ListaPrecio.ValueMember = Trim(ds.Tables(0).Columns("CodigoListaPrecio").ColumnName)
            cmb_ListaPrecio.SelectedIndex = -1
        Catch ex As Exception
            MsgBox("Error in: LlenarCombo, " & ex.Message & " ")
        End Try
    End Sub
    ''' <summary>
    ''' Item 0 is an empty string, so btn_CPPrecio_Click treats index 0 as "no currency".
    ''' CambiarPrecioPorPrecio then compares the text with "Bs" and "USD" exactly.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("")
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = -1
    End Sub
#End Region

#Region "Añadir filtros"
    ''' <summary>
    ''' Builds a DataView RowFilter from the filled boxes and binds the grid to it. A clause is
    ''' joined with " and " only when an earlier box was filled, so the first clause has no leading
    ''' and. Example: department code D1 with search text cam gives " Departamento = 'D1' and
    ''' (CodArticulo Like '%cam%' or NomArticulo Like '%cam%')". An empty filter shows every row.
    ''' </summary>
    Private Sub AñadirFiltros()
        Try
            Dim rowFilter = ""
            Dim dv As New DataView
            Dim value As String = ""

            ' The view is built on the ds_Articulos table as it is at call time. When ds_Articulos
            ' is replaced later, the grid needs a new filter pass or a rebind to show the new
            ' rows.
            dv.Table = ds_Articulos.Tables(0)

            If txt_Departamento.Text <> "" Then
                value = codDepartamento
                ' Values containing LIKE wildcard characters or a quote are passed through
                ' EscapeLikeValueWildcards before being placed between quotes. The same check is
                ' done for every filter value, including those used in the equality clauses.
                If value.Contains("*") Or value.Contains("%") Or value.Contains("[") Or value.Contains("]") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                If value.Contains("'") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                rowFilter += $" Departamento = '{value}'"
            End If

            If txt_Grupo.Text <> "" Then
                value = codGrupo
                If value.Contains("*") Or value.Contains("%") Or value.Contains("[") Or value.Contains("]") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                If value.Contains("'") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                ' The " and " depends only on the department box, because the department clause is
                ' the only one that can come before this one.
                rowFilter += If(txt_Departamento.Text <> "", $" and GrpArticulo = '{value}'", $" GrpArticulo ='{value}'")
            End If

            If txt_SubGrupo.Text <> "" Then
                value = codSubGrupo
                If value.Contains("*") Or value.Contains("%") Or value.Contains("[") Or value.Contains("]") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                If value.Contains("'") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                ' A clause comes before this one when the department box or the group box is
                ' filled.
                rowFilter += If(txt_Departamento.Text <> "" Or txt_Grupo.Text <> "", $" and IdSubgrupo = '{value}'", $" IdSubgrupo = '{value}'")
            End If

            If txt_Marca.Text <> "" Then
                value = codMarca
                If value.Contains("*") Or value.Contains("%") Or value.Contains("[") Or value.Contains("]") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                If value.Contains("'") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                ' A clause comes before this one when any of the department, group or subgroup
                ' boxes is filled.
                rowFilter += If(txt_Departamento.Text <> "" Or txt_Grupo.Text <> "" Or txt_SubGrupo.Text <> "", $" and Marca = '{value}'", $" Marca = '{value}'")
            End If

            If txt_Busqueda.Text <> "" Then
                value = txt_Busqueda.Text
                If value.Contains("*") Or value.Contains("%") Or value.Contains("[") Or value.Contains("]") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                If value.Contains("'") Then
                    value = EscapeLikeValueWildcards(value)
                End If
                ' The search clause is put in parentheses so its "or" stays inside it and is not
                ' combined with the "and" clauses before it. The text matches anywhere in the code
                ' or the name.
                rowFilter += If(txt_Departamento.Text <> "" Or txt_Grupo.Text <> "" Or txt_SubGrupo.Text <> "" Or txt_Marca.Text <> "", $" and (CodArticulo Like '%{value}%' or NomArticulo Like '%{value}%')", $" (CodArticulo Like '%{value}%' or NomArticulo Like '%{value}%')")
            End If

            ' The grid is now bound to this new view rather than to the table. Rows the view hides
            ' are still in ds_Articulos and are still saved if they are Modified.
            dv.RowFilter = rowFilter
            grd_Datos.DataSource = dv
            grd_Datos.Update()

        Catch ex As Exception
            MsgBox($"Error in: AñadirFiltros, {ex.Message} ")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Shared KeyPress handler for the price and percentage boxes; both go through
    ''' DecimalPointComa.
    ''' </summary>
    Private Sub txt_Precio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Precio.KeyPress, Txt_Porcentaje.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    Private Sub txt_Precio_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Precio.KeyDown
        SoloNum(sender, e)
    End Sub
    ''' <summary>
    ''' The percentage box uses SoloNumPositivoNegativo where the price box uses SoloNum, since a
    ''' negative percentage is used to lower prices.
    ''' </summary>
    Private Sub txt_Porcentaje_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Porcentaje.KeyDown
        SoloNumPositivoNegativo(sender, e)
    End Sub

    ''' <summary>
    ''' Only a user choice reaches this handler. It loads the list's articles behind a progress
    ''' display. With rows, the grid is bound and the controls are enabled, which starts individual
    ''' mode; with no rows, the controls are disabled and the empty table is shown.
    ''' </summary>
    Private Sub cmb_ListaPrecio_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmb_ListaPrecio.SelectionChangeCommitted
        If cmb_ListaPrecio.SelectedIndex > -1 Then
            Show_Progress(msg_loading, 30)
            BuscarArticulosAll()
            ' BuscarArticulosAll may have replaced ds_Articulos with a new dataset, so the grid is
            ' bound again here to that dataset's first table.
            If ds_Articulos.Tables.Count > 0 Then

                If ds_Articulos.Tables(0).Rows.Count > 0 Then
                    grd_Datos.DataSource = ds_Articulos.Tables(0)
                    HabilitarControles()
                Else

                    DesHabilitarControles()
                    grd_Datos.DataSource = ds_Articulos.Tables(0)
                End If

            End If
            CerrarSplashRobusto()
        End If
    End Sub
#End Region

#Region "Grid Datos"
    ''' <summary>
    ''' Keys typed on the grid itself, outside edit mode, also go through DecimalPointComa.
    ''' </summary>
    Private Sub grd_Datos_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles grd_Datos.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    ''' <summary>
    ''' Keeps a reference to the current editing text box so that its KeyDown and KeyPress events
    ''' are handled by this form. For the Checked column's check box editor, TryCast gives Nothing.
    ''' </summary>
    Private Sub grd_Datos_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles grd_Datos.EditingControlShowing
        Try
            'referencia la celda
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try

    End Sub
    ''' <summary>
    ''' On Enter in an edited cell, commits the edit and recalculates the row from the edited
    ''' column, using the same formulas as grd_Datos_CellEndEdit. EndEdit itself raises CellEndEdit,
    ''' so the two handlers must be kept identical. Any exception is swallowed.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Dim Row As Integer, Col As Integer, str As String
                grd_Datos.EndEdit()
                With grd_Datos.CurrentCellAddress
                    Col = .X
                    Row = .Y
                End With

                str = grd_Datos.Columns(Col).Name
                If Row >= 0 Then
                    ' The net Bs price was edited. It is converted to USD at TasaUsd, tax is added
                    ' and rounded, and the net USD and Bs prices are recomputed from the rounded
                    ' gross. Example, when rounding changes nothing: 400 Bs at 40 gives 10 USD;
                    ' with tax 16 that gives PMVP_USD 11.60, PMVP 464 and PrecioBsNuevo 400.
                    If UCase(str) = UCase("PrecioBsNuevo") Then
                        Dim PrecioBs As Decimal = grd_Datos.Item("PrecioBsNuevo", Row).Value
                        Dim PrecioUSD As Decimal = PrecioBs / ConfigPOS.TasaCambio.TasaUsd
                        Dim NuevoMontoRedondeado As Decimal = PrecioUSD + (PrecioUSD * (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)

                        PrecioUSD = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        PrecioBs = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100
                    End If

                    ' The net USD price was edited. The steps are the same as for PrecioBsNuevo,
                    ' without the first currency conversion.
                    If UCase(str) = UCase("PrecioUSDNuevo") Then
                        Dim PrecioUSD As Decimal = grd_Datos.Item("PrecioUSDNuevo", Row).Value
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd
                        Dim NuevoMontoRedondeado As Decimal = PrecioUSD + (PrecioUSD * (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        PrecioUSD = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        PrecioBs = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100

                    End If

                    ' The gross Bs price was edited. It is divided by TasaUsd to get the USD
                    ' gross, for example 464 Bs at 40 gives 11.60 USD, which is then rounded and
                    ' used to derive both net prices.
                    If UCase(str) = UCase("PMVP") Then
                        Dim NuevoMontoRedondeado As Decimal = CDec(grd_Datos.Item("PMVP", Row).Value) / ConfigPOS.TasaCambio.TasaUsd
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        Dim PrecioUSD As Decimal = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100

                    End If

                    ' The gross USD price was edited. It is rounded as it is, and the other four
                    ' values are derived from it.
                    If UCase(str) = UCase("PMVP_USD") Then
                        Dim NuevoMontoRedondeado As Decimal = CDec(grd_Datos.Item("PMVP_USD", Row).Value)
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        Dim PrecioUSD As Decimal = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100

                    End If

                    ' The margin was edited. The net USD price is rebuilt from CostoUSD with the
                    ' configured formula, and a sale margin of 100 or more is refused before
                    ' anything is written. The margin column keeps the typed value instead of
                    ' being recomputed.
                    If UCase(str) = UCase("MargendeGanancia") Then
                        If ConfigPOS.TipoCalcPrecioMargenGanancia = "1" Then
                            grd_Datos.Item("PrecioUSDNuevo", Row).Value = CDec(grd_Datos.Item("CostoUSD", Row).Value * (1 + (CDec(grd_Datos.Item("MargendeGanancia", Row).Value) / 100)))
                        Else
                            If CDec(grd_Datos.Item("MargendeGanancia", Row).Value) >= 100 Then
                                MsgBox("El margen de ganancia sobre la venta no puede ser igual o mayor al 100%")
                                Exit Sub
                            End If
                            grd_Datos.Item("PrecioUSDNuevo", Row).Value = CDec(grd_Datos.Item("CostoUSD", Row).Value / (1 - (CDec(grd_Datos.Item("MargendeGanancia", Row).Value) / 100)))
                        End If

                        Dim PrecioUSD As Decimal = CDec(grd_Datos.Item("PrecioUSDNuevo", Row).Value)
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd
                        Dim NuevoMontoRedondeado As Decimal = PrecioUSD + PrecioUSD * (grd_Datos.Item("PorcImpuesto", Row).Value / 100)
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        PrecioUSD = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        PrecioBs = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                    End If
                    ' Any edit of these columns marks the row for saving.
                    grd_Datos.Item("Modified", Row).Value = True
                End If
                ds_Articulos.GetChanges()
                ' Rebinding to the table drops any DataView filter that was applied.
                grd_Datos.DataSource = ds_Articulos.Tables(0)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Filters the keys typed into an edited cell. Digits and control keys pass, other keys are
    ''' dropped, and '.' or ',' is replaced by the decimal separator of the column's culture. If the
    ''' box is empty, fully selected or holds only a sign, a typed separator is replaced by sending
    ''' "0" followed by the separator.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim box As TextBox = TryCast(sender, TextBox)
        If box IsNot Nothing Then
            Dim pointPressed As Boolean
            Dim negativeNumber As Boolean
            Dim positivityNumber As Boolean
            Dim chosenDecimalSeparator As String = Nothing

            Select Case e.KeyChar
                Case "."c, ","c
                    ' allow the "." if not present in the textbox
                    Dim Colum = grd_Datos.CurrentCellAddress
                    ' Bs columns take the separator of VenezuelaFormat and USD columns that of
                    ' USAFormat, matching the format providers set in DarFormato. Any other
                    ' column, such as the margin, uses the thread's current culture.
                    If (UCase(grd_Datos.Columns(Colum.X).Name) = UCase("PrecioBsNuevo")) Or (UCase(grd_Datos.Columns(Colum.X).Name) = UCase("PMVP")) Then
                        chosenDecimalSeparator = VenezuelaFormat.NumberFormat().NumberDecimalSeparator
                    ElseIf (UCase(grd_Datos.Columns(Colum.X).Name) = UCase("PrecioUSDNuevo")) Or (UCase(grd_Datos.Columns(Colum.X).Name) = UCase("PMVP_USD")) Then
                        chosenDecimalSeparator = USAFormat.NumberFormat().NumberDecimalSeparator
                    Else
                        chosenDecimalSeparator = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
                    End If
                    ' set it for the check at the end      
                    e.KeyChar = chosenDecimalSeparator(0)
                    If box.TextLength = 0 OrElse box.SelectionLength = box.TextLength OrElse (box.TextLength = 1 AndAlso (box.Text.Contains("-"))) OrElse (box.TextLength = 1 AndAlso (box.Text.Contains("+"))) Then
                        SendKeys.Send("{0}")
                        SendKeys.Send("{" & chosenDecimalSeparator & "}")
                        e.Handled = True

                        Return
                    End If
                    ' pointPressed drives the duplicate-separator check below, so a second
                    ' separator in the same text is refused.
                    pointPressed = True
                    positivityNumber = True
                Case Else


                    '' permit all digit chars
                    Dim isDigit As Boolean = [Char].IsDigit(e.KeyChar)

                    Dim isControl As Boolean = [Char].IsControl(e.KeyChar)

                    If isDigit OrElse isControl Then

                        positivityNumber = True
                    Else
                        e.Handled = True
                        Return
                    End If
            End Select

            ' When the whole text is selected, it is cleared before the typed key is inserted, so
            ' the key replaces the old value.
            If positivityNumber And (box.SelectionLength = box.TextLength) Then
                box.Text = String.Empty

            End If

            If negativeNumber Then
                ' for negative number allow only the - sign as first char
                If box.SelectionStart <> 0 OrElse box.Text.IndexOf("-"c) >= 0 OrElse box.Text.IndexOf("+"c) >= 0 Then
                    e.Handled = True
                    Return
                End If
            End If

            ' Only the column's own separator is looked for in the existing text.
            If pointPressed AndAlso box.Text.IndexOf(chosenDecimalSeparator) >= 0 Then

                e.Handled = True
                Exit Sub
            End If

        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs whenever a cell edit ends, including through EndEdit from cellTextBox_KeyDown. EditMode
    ''' returns to EditProgrammatically, so the next edit again needs BeginEdit. For any column
    ''' other than Checked, an empty edit resets all four prices and the margin to 0 before the
    ''' per-column recalculation, and the row is marked Modified.
    ''' </summary>
    Private Sub grd_Datos_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grd_Datos.CellEndEdit
        grd_Datos.EditMode = DataGridViewEditMode.EditProgrammatically
        Try
            Dim Row As Integer = grd_Datos.CurrentCell.RowIndex
            Dim Col As Integer = grd_Datos.CurrentCell.ColumnIndex
            Dim str As String = grd_Datos.Columns(Col).Name
            If Row >= 0 Then
                ' Toggling Checked is not a price edit, so it neither zeroes values nor marks the
                ' row Modified.
                If UCase(grd_Datos.Columns(Col).Name) <> UCase("Checked") Then
                    ' cellTextBox is the text box from the last EditingControlShowing. An empty
                    ' text is written as 0 in every price column, so the recalculation below works
                    ' on zeros.
                    If Len(Trim(cellTextBox.Text)) = 0 Then
                        cellTextBox.Text = 0
                        grd_Datos.Item("PrecioBsNuevo", Row).Value = cellTextBox.Text
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = cellTextBox.Text
                        grd_Datos.Item("PMVP", Row).Value = cellTextBox.Text
                        grd_Datos.Item("PMVP_USD", Row).Value = cellTextBox.Text
                        grd_Datos.Item("MargendeGanancia", Row).Value = 0
                    End If

                    ' These per-column formulas are the same as in cellTextBox_KeyDown, where the
                    ' worked numbers are given. They must stay identical so that pressing Enter
                    ' and leaving the cell produce the same row.
                    If UCase(str) = UCase("PrecioBsNuevo") Then
                        Dim PrecioBs As Decimal = grd_Datos.Item("PrecioBsNuevo", Row).Value
                        Dim PrecioUSD As Decimal = PrecioBs / ConfigPOS.TasaCambio.TasaUsd
                        Dim NuevoMontoRedondeado As Decimal = PrecioUSD + PrecioUSD * (grd_Datos.Item("PorcImpuesto", Row).Value / 100)
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)

                        PrecioUSD = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        PrecioBs = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100
                    End If

                    If UCase(str) = UCase("PrecioUSDNuevo") Then
                        Dim PrecioUSD As Decimal = grd_Datos.Item("PrecioUSDNuevo", Row).Value
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd
                        Dim NuevoMontoRedondeado As Decimal = PrecioUSD + PrecioUSD * (grd_Datos.Item("PorcImpuesto", Row).Value / 100)
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        PrecioUSD = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        PrecioBs = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100

                    End If

                    If UCase(str) = UCase("PMVP") Then
                        Dim NuevoMontoRedondeado As Decimal = CDec(grd_Datos.Item("PMVP", Row).Value) / ConfigPOS.TasaCambio.TasaUsd
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        Dim PrecioUSD As Decimal = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100

                    End If

                    If UCase(str) = UCase("PMVP_USD") Then
                        Dim NuevoMontoRedondeado As Decimal = CDec(grd_Datos.Item("PMVP_USD", Row).Value)
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        Dim PrecioUSD As Decimal = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                        grd_Datos.Item("MargendeGanancia", Row).Value = (grd_Datos.Item("PrecioUSDNuevo", Row).Value - grd_Datos.Item("CostoUSD", Row).Value) / IIf(grd_Datos.Item("PrecioUSDNuevo", Row).Value = 0, 1, grd_Datos.Item("PrecioUSDNuevo", Row).Value) * 100
                    End If

                    ' A refused sale margin exits before Modified is set, leaving the typed margin
                    ' in the cell and the prices unchanged.
                    If UCase(str) = UCase("MargendeGanancia") Then
                        If ConfigPOS.TipoCalcPrecioMargenGanancia = "1" Then
                            grd_Datos.Item("PrecioUSDNuevo", Row).Value = CDec(grd_Datos.Item("CostoUSD", Row).Value * (1 + (CDec(grd_Datos.Item("MargendeGanancia", Row).Value) / 100)))
                        Else
                            If CDec(grd_Datos.Item("MargendeGanancia", Row).Value) >= 100 Then
                                MsgBox("El margen de ganancia sobre la venta no puede ser igual o mayor al 100%")
                                Exit Sub
                            End If
                            grd_Datos.Item("PrecioUSDNuevo", Row).Value = CDec(grd_Datos.Item("CostoUSD", Row).Value / (1 - (CDec(grd_Datos.Item("MargendeGanancia", Row).Value) / 100)))
                        End If

                        Dim PrecioUSD As Decimal = CDec(grd_Datos.Item("PrecioUSDNuevo", Row).Value)
                        Dim PrecioBs As Decimal = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd
                        Dim NuevoMontoRedondeado As Decimal = PrecioUSD + PrecioUSD * (grd_Datos.Item("PorcImpuesto", Row).Value / 100)
                        If IsRedondearMonto(NuevoMontoRedondeado) Then
                            NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                            NuevoMontoRedondeado = NuevoMontoRedondeado + (New Decimal(1, 0, 0, False, 2))
                        End If
                        NuevoMontoRedondeado = Picardecimales(NuevoMontoRedondeado, 2)
                        PrecioUSD = NuevoMontoRedondeado / (1 + (grd_Datos.Item("PorcImpuesto", Row).Value / 100))
                        PrecioBs = PrecioUSD * ConfigPOS.TasaCambio.TasaUsd

                        grd_Datos.Item("PrecioBsNuevo", Row).Value = PrecioBs
                        grd_Datos.Item("PrecioUSDNuevo", Row).Value = PrecioUSD
                        grd_Datos.Item("PMVP_USD", Row).Value = NuevoMontoRedondeado
                        grd_Datos.Item("PMVP", Row).Value = NuevoMontoRedondeado * ConfigPOS.TasaCambio.TasaUsd
                    End If

                    grd_Datos.Item("Modified", Row).Value = True
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on one of the editable columns opens the cell for editing, and e.Handled stops the
    ''' grid's own Enter handling from moving to the next row.
    ''' </summary>
    Private Sub grd_Datos_KeyDown(sender As Object, e As KeyEventArgs) Handles grd_Datos.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim Row As Integer = grd_Datos.CurrentCell.RowIndex
                Dim Col As Integer = grd_Datos.CurrentCell.ColumnIndex

                If Row >= 0 Then
                    If UCase(grd_Datos.Columns(Col).Name) = UCase("PrecioBsNuevo") Or
                        UCase(grd_Datos.Columns(Col).Name) = UCase("PrecioUSDNuevo") Or
                        UCase(grd_Datos.Columns(Col).Name) = UCase("PMVP") Or
                        UCase(grd_Datos.Columns(Col).Name) = UCase("PMVP_USD") Or
                        UCase(grd_Datos.Columns(Col).Name) = UCase("MargendeGanancia") Or
                        UCase(grd_Datos.Columns(Col).Name) = UCase("Checked") Then

                        grd_Datos.BeginEdit(True)
                        e.SuppressKeyPress = False
                        e.Handled = True
                    End If

                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking also opens the editable columns for editing, which is needed because
    ''' EditMode is EditProgrammatically.
    ''' </summary>
    Private Sub grd_Datos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd_Datos.CellDoubleClick
        Try
            ' Each editable column is checked for being the selected cell in the double-clicked
            ' row, so editing starts only when one of the six editable cells is selected.
            If e.RowIndex >= 0 AndAlso grd_Datos.CurrentCell.RowIndex >= 0 Then
                If (grd_Datos.Item("PrecioBsNuevo", e.RowIndex).Selected = True) Or
                (grd_Datos.Item("PrecioUSDNuevo", e.RowIndex).Selected = True) Or
                (grd_Datos.Item("PMVP", e.RowIndex).Selected = True) Or
                (grd_Datos.Item("PMVP_USD", e.RowIndex).Selected = True) Or
                (grd_Datos.Item("MargendeGanancia", e.RowIndex).Selected = True) Or
                (grd_Datos.Item("Checked", e.RowIndex).Selected = True) Then
                    grd_Datos.BeginEdit(True)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Commits each change at once, so a check box click is written to the Checked cell immediately
    ''' and the bulk methods, which read Checked, see it without the user leaving the cell.
    ''' </summary>
    Private Sub grd_Datos_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles grd_Datos.CurrentCellDirtyStateChanged
        If grd_Datos.IsCurrentCellDirty Then
            grd_Datos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    ''' <summary>
    ''' A single click on a Checked cell starts editing, so the box toggles on that same click.
    ''' </summary>
    Private Sub grd_Datos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd_Datos.CellClick
        Try
            If e.RowIndex >= 0 AndAlso grd_Datos.CurrentCell.RowIndex >= 0 Then

                If (grd_Datos.Item("Checked", e.RowIndex).Selected = True) Then
                    grd_Datos.BeginEdit(True)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' After load, a resize re-lays out the columns through DarFormato, which binds the raw table,
    ''' and AñadirFiltros then binds the filtered view again.
    ''' </summary>
    Private Sub frm_CambioDePrecio_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
                AñadirFiltros()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only a FormatException is caught. It is raised when the edited text cannot be parsed with
    ''' the cell's own format provider either, and in that case the text is left as typed.
    ''' </summary>
    Private Sub grd_Datos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grd_Datos.DataError

        Try
            Dim x As Object = grd_Datos.Item(e.ColumnIndex, e.RowIndex).Value
            ' Mono parses a typed value with the current culture, not the column's FormatProvider (en-US on the USD
            ' columns): a "1.15" it refuses is written again in the current culture and the edit ended again.
            If grd_Datos.IsCurrentCellInEditMode Then grd_Datos.EditingControl.Text = Decimal.Parse(grd_Datos.CurrentCell.EditedFormattedValue, Globalization.NumberStyles.Float, grd_Datos.CurrentCell.InheritedStyle.FormatProvider) : grd_Datos.BeginInvoke(New Action(Sub() grd_Datos.EndEdit()))
        Catch ex As FormatException
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Bulk loading is offered only when the list already has articles and a list is selected, and
    ''' Frm_CargaMasivaPrecios then opens modally. If ds_Articulos has no table, the index throws
    ''' and the catch shows the error message.
    ''' </summary>
    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click
        Try
            If ds_Articulos.Tables(0).Rows.Count <= 0 Then
                MessageBox.Show("Para hacer cargas masivas de precios debe tener articulos agregados previamente a la lista de precios.", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If IsNothing(cmb_ListaPrecio.SelectedValue) Then
                    MessageBox.Show("Debe seleccionar una lista de precios", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim frmCargaMasivaPrecio As New Frm_CargaMasivaPrecios With {
                    .StartPosition = FormStartPosition.CenterScreen
                }
                frmCargaMasivaPrecio.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show($"Error en ValidarCargaMasiva: {ex.Message}", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
