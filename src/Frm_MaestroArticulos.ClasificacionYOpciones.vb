' Edits an article's classification and handling options on the article master form. It fills the
' lookup combos from web-service datasets, each starting with an "N/A" row, reloads subgroups when
' the group changes, and clears the unit-of-measure fields when the unit group changes. The
' Pesable, Serializado, Imei and Perecedero checkboxes keep each other consistent, since serial or
' IMEI tracking excludes weighable and lot handling. Like the inventory checkbox, they revert a
' change that conflicts with the article loaded in DatosArticulo. A revert sets Checked inside the
' same handler, which runs it again with the stored value, so the guard passes on that second run.
' GrpUMActual, written by the unit-group handler, controls whether the purchase-unit search can
' open.
Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves the seven cost, price and margin boxes. Each keystroke goes to
    ''' DecimalPointComa with its own sender and event args, so that routine can tell which box the
    ''' key was typed into.
    ''' </summary>
    Private Sub Txt_Precio_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Costo.KeyPress, Txt_UltimoCostoCompra.KeyPress, Txt_CostoUSD.KeyPress, Txt_UltimoCostoCompraUSD.KeyPress, Txt_Precio.KeyPress, Txt_PrecioUsd.KeyPress, Txt_MargGanancia.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' The purchase and sales unit fields are cleared only when the selected unit group differs
    ''' from GrpUndMedActual. For example, with "A" stored, choosing "B" clears all four boxes and
    ''' stores "B", while a repeated event for "B" leaves them alone. Any exception is swallowed
    ''' without a message.
    ''' </summary>
    Private Sub Cbo_GrupoUM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_GrupoUM.SelectedIndexChanged
        Try
            If Not IsNothing(Cbo_GrupoUM.SelectedValue) Then
                If Cbo_GrupoUM.SelectedValue.ToString <> GrpUndMedActual Then
                    Txt_UMCompra.Text = ""
                    Txt_FactorUMCompra.Text = ""
                    Txt_UMVenta.Text = ""
                    Txt_FactorUMVenta.Text = ""
                    ' Both fields get the same value. GrpUndMedActual drives the comparison above,
                    ' and GrpUMActual is the one Btn_BuscarUMCompra_Click checks before it opens
                    ' the unit search.
                    GrpUndMedActual = Cbo_GrupoUM.SelectedValue.ToString
                    GrpUMActual = Cbo_GrupoUM.SelectedValue.ToString
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stops the user from flipping the inventory flag of a loaded article once the web service
    ''' reports transactions for its code. When there is no MAESTRO_ART row, both branches skip the
    ''' check and the change stands.
    ''' </summary>
    Private Sub Chk_ArtInventario_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_ArtInventario.CheckedChanged
        If Chk_ArtInventario.Checked Then
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                ' The checkbox is compared with the stored ArtInv value through late-bound
                ' conversion. Because And does not short-circuit,
                ' GetVerifacaAnyTransactionArticulo is called even when the two values already
                ' match.
                If Chk_ArtInventario.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("ArtInv") And Ws.GetVerifacaAnyTransactionArticulo(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("CodArticulo")) Then
                    MensajeLocal("Este articulo ya posee movimientos, esta opción no se puede cambiar", Globales.TipoMensaje.Advertencia)
                    ' Setting Checked back runs this handler again, this time in the Else branch.
                    ' There the box equals ArtInv, so that run ends without a second message.
                    Chk_ArtInventario.Checked = False
                    Exit Sub
                End If
            End If
        Else
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                ' Mirror of the checked branch: unchecking an inventory article that has
                ' transactions puts the check back.
                If Chk_ArtInventario.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("ArtInv") And Ws.GetVerifacaAnyTransactionArticulo(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("CodArticulo")) Then
                    MensajeLocal("Este articulo ya posee movimientos, esta opción no se puede cambiar", Globales.TipoMensaje.Advertencia)
                    Chk_ArtInventario.Checked = True
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads departments and inserts an "N/A" row at index 0, so the combo starts on a neutral
    ''' entry. If the service returns no table, or the table lacks the expected columns, the
    ''' exception text is shown and the combo is not rebound.
    ''' </summary>
    Private Sub LlenarComboDepartamento()
        Try
            Dim DatosDepartamento As New DataSet
            DatosDepartamento = Ws.GetDepartamentoSelectAll

            Dim DR_PrimeraFila As DataRow
            ' NewRow uses the table's schema. If CodDepartamento is not a text column, assigning
            ' "N/A" throws and control goes to the Catch.
            DR_PrimeraFila = DatosDepartamento.Tables(0).NewRow()
            DR_PrimeraFila.Item("CodDepartamento") = "N/A"
            DR_PrimeraFila.Item("Descripcion") = "N/A"
            ' The placeholder is inserted before binding, so SelectedIndex = 0 below always
            ' selects this row.
            DatosDepartamento.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Departamento.DataSource = DatosDepartamento.Tables(0)
            ' Reading the name through Columns("Descripcion") throws, and control goes to the
            ' Catch, when the service's table has no such column.
            Cbo_Departamento.DisplayMember = Trim(DatosDepartamento.Tables(0).Columns("Descripcion").ColumnName().ToString)
            Cbo_Departamento.ValueMember = Trim(DatosDepartamento.Tables(0).Columns("CodDepartamento").ColumnName().ToString)
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            ' Errors from the service or the binding are shown in a message box, and the method
            ' returns with the combo left as it was.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Article groups follow the same pattern, keyed on "id". The "N/A" value at index 0 is also
    ''' what Cbo_Grupo_SelectedIndexChanged passes on when no real group is chosen.
    ''' </summary>
    Private Sub LlenarComboGrupoArticulo()
        Try
            Dim DatosGrupo As New DataSet
            DatosGrupo = Ws.GetGrupoArticuloSAPB1All()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosGrupo.Tables(0).NewRow()
            DR_PrimeraFila.Item("id") = "N/A"
            DR_PrimeraFila.Item("Descripcion") = "N/A"
            DatosGrupo.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Grupo.DataSource = DatosGrupo.Tables(0)
            Cbo_Grupo.DisplayMember = Trim(DatosGrupo.Tables(0).Columns("Descripcion").ColumnName().ToString)
            Cbo_Grupo.ValueMember = Trim(DatosGrupo.Tables(0).Columns("id").ColumnName().ToString)
            Cbo_Grupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the subgroups for the given group code, always led by an "N/A" row that is selected
    ''' first.
    ''' </summary>
    Private Sub LlenarComboSubGrupoArticulo(ByVal GrpAticulo As String)
        Try
            Dim DatosSubGrupo As New DataSet
            DatosSubGrupo = Ws.GetSubgrupo_SelectAllByGrupoArticulo(GrpAticulo)

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosSubGrupo.Tables(0).NewRow()
            DR_PrimeraFila.Item("Codigo") = "N/A"
            DR_PrimeraFila.Item("Descripcion") = "N/A"
            DatosSubGrupo.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_SubGrupo.DataSource = DatosSubGrupo.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(DatosSubGrupo.Tables(0).Columns("Descripcion").ColumnName().ToString)
            Cbo_SubGrupo.ValueMember = Trim(DatosSubGrupo.Tables(0).Columns("Codigo").ColumnName().ToString)
            Cbo_SubGrupo.SelectedIndex = 0
            ' The article's saved subgroup is restored only when the requested group is the
            ' article's own. For example, with GrpArtActual "05" and SubGrpArtActual "12",
            ' switching to group "07" shows "N/A", and switching back to "05" selects "12" again.
            ' When GrpArtActual is blank, the selection stays on "N/A".
            If Not String.IsNullOrWhiteSpace(GrpArtActual) AndAlso GrpArtActual = GrpAticulo Then
                Cbo_SubGrupo.SelectedValue = SubGrpArtActual
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Brands use Codigo and Nombre instead of Descripcion; otherwise this follows the department
    ''' loader.
    ''' </summary>
    Private Sub LlenarComboMarca()
        Try
            Dim DatosMarca As New DataSet
            DatosMarca = Ws.GetMarcaAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosMarca.Tables(0).NewRow()
            DR_PrimeraFila.Item("Codigo") = "N/A"
            DR_PrimeraFila.Item("Nombre") = "N/A"
            DatosMarca.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Marca.DataSource = DatosMarca.Tables(0)
            Cbo_Marca.DisplayMember = Trim(DatosMarca.Tables(0).Columns("Nombre").ColumnName().ToString)
            Cbo_Marca.ValueMember = Trim(DatosMarca.Tables(0).Columns("Codigo").ColumnName().ToString)
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Categories are keyed on IdCategoria, shown by NombreCategoria, and get the same leading
    ''' "N/A" row.
    ''' </summary>
    Private Sub LlenarComboCategoria()
        Try
            Dim DatosCategoria As New DataSet
            DatosCategoria = Ws.GetCategoriasAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosCategoria.Tables(0).NewRow()
            DR_PrimeraFila.Item("IdCategoria") = "N/A"
            DR_PrimeraFila.Item("NombreCategoria") = "N/A"
            DatosCategoria.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Categoria.DataSource = DatosCategoria.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(DatosCategoria.Tables(0).Columns("NombreCategoria").ColumnName().ToString)
            Cbo_Categoria.ValueMember = Trim(DatosCategoria.Tables(0).Columns("IdCategoria").ColumnName().ToString)
            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Textures follow the same pattern, using IdTextura and NombreTextura.
    ''' </summary>
    Private Sub LlenarComboTextura()
        Try
            Dim DatosTexturas As New DataSet
            DatosTexturas = Ws.GetTexturasAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosTexturas.Tables(0).NewRow()
            DR_PrimeraFila.Item("IdTextura") = "N/A"
            DR_PrimeraFila.Item("NombreTextura") = "N/A"
            DatosTexturas.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Textura.DataSource = DatosTexturas.Tables(0)
            Cbo_Textura.DisplayMember = Trim(DatosTexturas.Tables(0).Columns("NombreTextura").ColumnName().ToString)
            Cbo_Textura.ValueMember = Trim(DatosTexturas.Tables(0).Columns("IdTextura").ColumnName().ToString)
            Cbo_Textura.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Compositions follow the same pattern, using IdComposicion and NombreComposicion.
    ''' </summary>
    Private Sub LlenarComboComposicion()
        Try
            Dim DatosComposicion As New DataSet
            DatosComposicion = Ws.GetComposicionAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosComposicion.Tables(0).NewRow()
            DR_PrimeraFila.Item("IdComposicion") = "N/A"
            DR_PrimeraFila.Item("NombreComposicion") = "N/A"
            DatosComposicion.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Composicion.DataSource = DatosComposicion.Tables(0)
            Cbo_Composicion.DisplayMember = Trim(DatosComposicion.Tables(0).Columns("NombreComposicion").ColumnName().ToString)
            Cbo_Composicion.ValueMember = Trim(DatosComposicion.Tables(0).Columns("IdComposicion").ColumnName().ToString)
            Cbo_Composicion.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Geometric shapes follow the same pattern, using IdFormGeom and NombreFormGeom.
    ''' </summary>
    Private Sub LlenarComboFormaGeometrica()
        Try
            Dim DatosFormaGeometrica As New DataSet
            DatosFormaGeometrica = Ws.GetFormaGeometricaAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosFormaGeometrica.Tables(0).NewRow()
            DR_PrimeraFila.Item("IdFormGeom") = "N/A"
            DR_PrimeraFila.Item("NombreFormGeom") = "N/A"
            DatosFormaGeometrica.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_FormaGeometrica.DataSource = DatosFormaGeometrica.Tables(0)
            Cbo_FormaGeometrica.DisplayMember = Trim(DatosFormaGeometrica.Tables(0).Columns("NombreFormGeom").ColumnName().ToString)
            Cbo_FormaGeometrica.ValueMember = Trim(DatosFormaGeometrica.Tables(0).Columns("IdFormGeom").ColumnName().ToString)
            Cbo_FormaGeometrica.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Colors follow the same pattern, using IdColor and NombreColor.
    ''' </summary>
    Private Sub LlenarComboColores()
        Try
            Dim DatosColores As New DataSet
            DatosColores = Ws.GetColoresAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosColores.Tables(0).NewRow()
            DR_PrimeraFila.Item("IdColor") = "N/A"
            DR_PrimeraFila.Item("NombreColor") = "N/A"
            DatosColores.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Color.DataSource = DatosColores.Tables(0)
            Cbo_Color.DisplayMember = Trim(DatosColores.Tables(0).Columns("NombreColor").ColumnName().ToString)
            Cbo_Color.ValueMember = Trim(DatosColores.Tables(0).Columns("IdColor").ColumnName().ToString)
            Cbo_Color.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Article types follow the same pattern, using IdTipo and NombreTipo.
    ''' </summary>
    Private Sub LlenarComboTipoArticulo()
        Try
            Dim DatosTipos As New DataSet
            DatosTipos = Ws.GetTipoArticuloAll()

            Dim DR_PrimeraFila As DataRow
            DR_PrimeraFila = DatosTipos.Tables(0).NewRow()
            DR_PrimeraFila.Item("IdTipo") = "N/A"
            DR_PrimeraFila.Item("NombreTipo") = "N/A"
            DatosTipos.Tables(0).Rows.InsertAt(DR_PrimeraFila, 0)


            Cbo_Tipo.DataSource = DatosTipos.Tables(0)
            Cbo_Tipo.DisplayMember = Trim(DatosTipos.Tables(0).Columns("NombreTipo").ColumnName().ToString)
            Cbo_Tipo.ValueMember = Trim(DatosTipos.Tables(0).Columns("IdTipo").ColumnName().ToString)
            Cbo_Tipo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A weighable item cannot also be serialized or IMEI-tracked, so checking this box clears and
    ''' disables both. Unchecking it enables them again unless Perecedero is still checked.
    ''' </summary>
    Private Sub Chk_Pesable_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Pesable.CheckedChanged
        Dim ValArticulo As Boolean
        If Chk_Pesable.Checked Then
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    ' Pesable is stored as text. UCase makes the test case-insensitive, so "si"
                    ' and "SI" both give True and any other value gives False.
                    ValArticulo = If(UCase(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Pesable")) = "SI", True, False)
                    ' The change is reverted when the box no longer matches the stored value and
                    ' TieneExistencia is False. With no loaded row, no check is made.
                    If Chk_Pesable.Checked <> ValArticulo And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Pesable/Medible)", Globales.TipoMensaje.Advertencia)
                        ' The revert runs this handler again in the Else branch, where the box
                        ' matches the stored value. That run applies the Else side effects
                        ' (Serializado and Imei unchecked and enabled, then the Perecedero check)
                        ' before this Exit Sub is reached.
                        Chk_Pesable.Checked = False
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If

            Chk_Serializado.Checked = False
            Chk_Serializado.Enabled = False
            Chk_Imei.Checked = False
            Chk_Imei.Enabled = False
        Else
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    ValArticulo = If(UCase(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Pesable")) = "SI", True, False)
                    If Chk_Pesable.Checked <> ValArticulo And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Pesable/Medible)", Globales.TipoMensaje.Advertencia)
                        Chk_Pesable.Checked = True
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If
            ' Both boxes are cleared even as they are enabled again, so an article leaving
            ' weighable mode starts with no serial or IMEI tracking.
            Chk_Serializado.Checked = False
            Chk_Serializado.Enabled = True
            Chk_Imei.Checked = False
            Chk_Imei.Enabled = True
        End If

        ' Perecedero also excludes serial and IMEI tracking. This block undoes the re-enable from
        ' the Else branch while lot tracking is on.
        If Chk_Perecedero.Checked Then
            Chk_Serializado.Checked = False
            Chk_Serializado.Enabled = False
            Chk_Imei.Checked = False
            Chk_Imei.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Serialized items exclude weighable and lot handling. On uncheck, Pesable and Perecedero
    ''' become available again only if Imei is also clear, so either tracking mode on its own keeps
    ''' them locked.
    ''' </summary>
    Private Sub Chk_Serializado_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Serializado.CheckedChanged
        Dim ValArticulo As Boolean
        If Chk_Serializado.Checked Then
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    ' Serial is compared the same way as Pesable: upper-cased text equal to "SI"
                    ' means True.
                    ValArticulo = If(UCase(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Serial")) = "SI", True, False)
                    If Chk_Serializado.Checked <> ValArticulo And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Serializado)", Globales.TipoMensaje.Advertencia)
                        Chk_Serializado.Checked = False
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If
            ' Pesable and Perecedero are cleared as well as disabled, so neither stays checked
            ' alongside serial tracking.
            Chk_Pesable.Checked = False
            Chk_Pesable.Enabled = False
            Chk_Perecedero.Checked = False
            Chk_Perecedero.Enabled = False

        Else
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    ValArticulo = If(UCase(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Serial")) = "SI", True, False)
                    If Chk_Serializado.Checked <> ValArticulo And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Serializado)", Globales.TipoMensaje.Advertencia)
                        Chk_Serializado.Checked = True
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If
            If Chk_Imei.Checked = False Then
                Chk_Pesable.Enabled = True
                Chk_Perecedero.Enabled = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same rules as Serializado, except that HasImei is compared with the box directly as a value,
    ''' not through the "SI" text test.
    ''' </summary>
    Private Sub Chk_Imei_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Imei.CheckedChanged
        If Chk_Imei.Checked Then
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    If Chk_Imei.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("HasImei") And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (IMEI)", Globales.TipoMensaje.Advertencia)
                        Chk_Imei.Checked = False
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If
            Chk_Pesable.Checked = False
            Chk_Pesable.Enabled = False
            Chk_Perecedero.Checked = False
            Chk_Perecedero.Enabled = False
        Else
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try

                    If Chk_Imei.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("HasImei") And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (IMEI)", Globales.TipoMensaje.Advertencia)
                        Chk_Imei.Checked = True
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If
            ' Mirrors Serializado: Pesable and Perecedero unlock only when neither IMEI nor serial
            ' tracking is left on.
            If Chk_Serializado.Checked = False Then
                Chk_Pesable.Enabled = True
                Chk_Perecedero.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lot tracking enables the expiry date and lot number inputs and, like Pesable, locks out
    ''' serial and IMEI tracking.
    ''' </summary>
    Private Sub Chk_Perecedero_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Perecedero.CheckedChanged
        If Chk_Perecedero.Checked Then
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    ' The stored Perecedero value is compared directly. As with the other
                    ' checkboxes, a revert runs this handler again in its other branch.
                    If Chk_Perecedero.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Perecedero") And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Por Lote)", Globales.TipoMensaje.Advertencia)
                        Chk_Perecedero.Checked = False
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try

            End If

            Dtp_Vencimiento.Enabled = True
            Txt_Lote.Enabled = True

            Chk_Serializado.Checked = False
            Chk_Serializado.Enabled = False
            Chk_Imei.Checked = False
            Chk_Imei.Enabled = False
        Else
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Try
                    ' The comparison here reads Chk_Perecedero against the stored lot flag.
                    If Chk_Perecedero.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Perecedero") And TieneExistencia = False Then
                        MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Por Lote)", Globales.TipoMensaje.Advertencia)
                        Chk_Perecedero.Checked = True
                        Exit Sub
                    End If
                Catch ex As StackOverflowException

                End Try
            End If
            ' Leaving lot tracking disables the expiry and lot inputs but leaves their contents as
            ' they are.
            Dtp_Vencimiento.Enabled = False
            Txt_Lote.Enabled = False

            ' Serial and IMEI are reset and enabled first, then locked again below if Pesable is
            ' still checked, since either mode excludes them.
            Chk_Serializado.Checked = False
            Chk_Serializado.Enabled = True
            Chk_Imei.Checked = False
            Chk_Imei.Enabled = True

            If Chk_Pesable.Checked Then
                Chk_Serializado.Checked = False
                Chk_Serializado.Enabled = False
                Chk_Imei.Checked = False
                Chk_Imei.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Subgroups reload only after Loaded is set, so group selections made while the form is still
    ''' being filled do not call the service. SelectedValue reaches the String parameter by implicit
    ''' conversion, so selecting the "N/A" row requests the subgroups for "N/A".
    ''' </summary>
    Private Sub Cbo_Grupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Grupo.SelectedIndexChanged
        If Loaded AndAlso Not IsNothing(Cbo_Grupo.SelectedValue) Then
            LlenarComboSubGrupoArticulo(Cbo_Grupo.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' The purchase-unit search will not open until Cbo_GrupoUM_SelectedIndexChanged has stored a
    ''' group in GrpUMActual.
    ''' </summary>
    Private Sub Btn_BuscarUMCompra_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUMCompra.Click
        If GrpUMActual = "" Then
            MensajeLocal("Debe seleccionar un grupo de unidades de medida", Globales.TipoMensaje.Advertencia)
            Exit Sub
        Else
            ' Frm_Busqueda learns what to search from its Caso key. It runs modally, so the code
            ' after ShowDialog waits until the user closes it, and the form is disposed right
            ' after.
            Dim BuscarCodigosAlternos As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO", .Text = "Buscar Uniddad Medida"}

            BuscarCodigosAlternos.Lbl_Buscar.Text = "Código/Descripción"

            BuscarCodigosAlternos.Txt_Filtro.Focus()
            BuscarCodigosAlternos.ShowDialog()
            BuscarCodigosAlternos.Dispose()
        End If
    End Sub
End Class
