' Loads a goods-transfer document into this form and keeps its line rows in step when the user
' picks origin or destination locations. The two loaders fetch a DataSet from the web service, by
' document number or from a request, and copy the first HDR row into the text boxes and labels,
' mapping DBNull to empty. They then bind the LINE table to the grid and decide which buttons and
' fields are enabled. DatosTraslados is the state every method here reads and writes. The
' search-button handlers open a modal Frm_Busqueda chosen by a Caso string, and the Asignar
' methods copy a chosen code and name into the form and then into every LINE row, finishing with
' AcceptChanges.
Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

    Sub BuscarTraslado(ByVal NumDoc As String)

        ' Clearing first means a field the result does not fill, and every control when nothing is
        ' found, keeps no value from the previously shown document.
        LimpiarControles()

        ' DatosTraslados is replaced wholesale. The code below expects tables named HDR and LINE
        ' and reads only the first HDR row.
        DatosTraslados = Globales.Ws.GetTrasladoMercanciaById(NumDoc)

        If DatosTraslados.Tables.Count > 0 Then
            ' The request number starts hidden and empty. It is filled and shown again only when
            ' the base object type equals "1250000001", both here and in the enablement block
            ' further down.
            Txt_NroSolicitud.Text = ""
            Txt_NroSolicitud.Visible = False
            Lbl_NroSolicitud.Visible = False

            If DatosTraslados.Tables("HDR").Rows.Count > 0 Then
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NumDoc")) Then
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = DatosTraslados.Tables("HDR").Rows(0)("NumDoc")
                End If

                ' Each level of the nested checks guards the next, so a null type or a null
                ' NumDocBase simply leaves the request number empty from the reset above.
                If Not IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("ObjTypeBase")) Then
                    If DatosTraslados.Tables("HDR").Rows(0).Item("ObjTypeBase") = "1250000001" Then
                        If Not IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("NumDocBase")) Then
                            Txt_NroSolicitud.Text = DatosTraslados.Tables("HDR").Rows(0).Item("NumDocBase")
                        End If
                    End If
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodSucursalOrigen")) Then
                    Txt_CodSucOrigen.Text = ""
                Else
                    Txt_CodSucOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("CodSucursalOrigen")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomSucuralOrigen")) Then
                    Lbl_NomSucOrigen.Text = ""
                Else
                    Lbl_NomSucOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("NomSucuralOrigen")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodAlmOrigen")) Then
                    Txt_CodAlmOrigen.Text = ""
                Else
                    Txt_CodAlmOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("CodAlmOrigen")
                End If
                ' The warehouse is loaded from whatever ended up in the box, which is an empty
                ' string when CodAlmOrigen was null.
                Almacen.CargarAlmacen(Txt_CodAlmOrigen.Text)

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomAlmOrigen")) Then
                    Lbl_NomAlmOrigen.Text = ""
                Else
                    Lbl_NomAlmOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("NomAlmOrigen")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodSucursalDestino")) Then
                    Txt_CodSucDestino.Text = ""
                Else
                    Txt_CodSucDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("CodSucursalDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomSucuralDestino")) Then
                    Lbl_NomSucDestino.Text = ""
                Else
                    Lbl_NomSucDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("NomSucuralDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodAlmDestino")) Then
                    Txt_CodAlmDestino.Text = ""
                Else
                    Txt_CodAlmDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("CodAlmDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomAlmDestino")) Then
                    Lbl_NomAlmDestino.Text = ""
                Else
                    Lbl_NomAlmDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("NomAlmDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("FechaContabilizacion")) Then
                    DateDesde.Text = ""
                Else
                    DateDesde.Text = DatosTraslados.Tables("HDR").Rows(0)("FechaContabilizacion")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = DatosTraslados.Tables("HDR").Rows(0)("Comentario")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Moneda")) Then
                    Cmb_Moneda.SelectedIndex = -1
                Else
                    Cmb_Moneda.SelectedItem = DatosTraslados.Tables("HDR").Rows(0)("Moneda")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Tasa")) Then
                    Txt_Tasa.Text = ""
                Else
                    ' The rate is shown with two decimals, so a stored 36.5 displays as 36.50 with
                    ' the current culture's separators.
                    Txt_Tasa.Text = FormatNumber(DatosTraslados.Tables("HDR").Rows(0)("Tasa"), 2)
                End If

                ' Barcode entry is off by default. Only the preliminary branch below turns it back
                ' on.
                Txt_Barra.Enabled = False

                ' There are three cases for the status. A null DocPreliminar is shown as Guardado
                ' with duplication disabled. True is Preliminar, which keeps the document number
                ' in NumDocPreliminar and re-enables barcode entry. False is Guardado with
                ' duplication enabled.
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("DocPreliminar")) Then
                    Btn_Duplicar.Enabled = False
                    Lbl_Estatus.Text = "Guardado"
                    Lbl_Estatus.ForeColor = Color.Green
                Else
                    If DatosTraslados.Tables("HDR").Rows(0)("DocPreliminar") Then
                        Btn_Duplicar.Enabled = False
                        Lbl_Estatus.Text = "Preliminar"
                        Lbl_Estatus.ForeColor = Color.Yellow
                        NumDocPreliminar = Txt_NumDocumento.Text
                        Txt_Barra.Enabled = True
                    Else
                        Btn_Duplicar.Enabled = True
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                    End If
                End If

                ' The grid binding, every enablement change below and the totals run only when the
                ' document has at least one line. A header without lines shows its fields and
                ' status but leaves the buttons as they were after LimpiarControles.
                If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
                    Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")
                    ' DarFormato runs after the DataSource is set, so the grid already has the
                    ' LINE columns when it formats them.
                    DarFormato()
                    ' The status label text set above is the only flag for preliminary state here,
                    ' so the literal "Preliminar" must match in both places.
                    If Lbl_Estatus.Text = "Preliminar" Then
                        ' A preliminary transfer based on a request stays editable in its lines
                        ' and warehouses. The destination branch, date, currency, rate and
                        ' transfer search are locked. AndAlso keeps a DBNull type from reaching
                        ' the string comparison.
                        If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("ObjTypeBase")) = False AndAlso DatosTraslados.Tables("HDR").Rows(0)("ObjTypeBase") = "1250000001" Then
                            Txt_NroSolicitud.Visible = True
                            Lbl_NroSolicitud.Visible = True
                            Btn_Guardar.Enabled = True
                            Btn_Preliminar.Enabled = True
                            Btn_Imprimir.Enabled = False
                            Btn_BuscarTraslado.Enabled = False
                            Btn_BuscarAlmOrigen.Enabled = True
                            Btn_BuscarSucDestino.Enabled = False
                            Btn_BuscarAlmDestino.Enabled = True
                            Txt_Barra.Enabled = True
                            Txt_Tasa.Enabled = False
                            Cmb_Moneda.Enabled = False
                            DateDesde.Enabled = False
                            Btn_BusquedaArticulo.Enabled = True
                            Btn_Agregar.Enabled = True
                            Btn_Eliminar.Enabled = True
                            Grd_Articulos.Enabled = True
                        Else
                            ' A preliminary transfer without a request base also allows changing
                            ' the destination branch and the date. It also disables duplication.
                            Btn_Guardar.Enabled = True
                            Btn_Preliminar.Enabled = True
                            Btn_Duplicar.Enabled = False
                            Btn_Imprimir.Enabled = False
                            Btn_BuscarAlmOrigen.Enabled = True
                            Btn_BuscarSucDestino.Enabled = True
                            Btn_BuscarAlmDestino.Enabled = True
                            Txt_Barra.Enabled = True
                            Txt_Tasa.Enabled = False
                            Cmb_Moneda.Enabled = False
                            DateDesde.Enabled = True
                            Btn_BusquedaArticulo.Enabled = True
                            Btn_Agregar.Enabled = True
                            Btn_Eliminar.Enabled = True
                            Grd_Articulos.Enabled = True
                        End If
                    Else
                        ' A saved document is read-only: only printing stays enabled, and the
                        ' request number is still shown when the base type matches.
                        If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("ObjTypeBase")) = False Then
                            If DatosTraslados.Tables("HDR").Rows(0)("ObjTypeBase") = "1250000001" Then
                                Txt_NroSolicitud.Visible = True
                                Lbl_NroSolicitud.Visible = True
                            End If
                        End If
                        Btn_Guardar.Enabled = False
                        Btn_Preliminar.Enabled = False
                        Btn_Imprimir.Enabled = True
                        Btn_BuscarAlmOrigen.Enabled = False
                        Btn_BuscarSucDestino.Enabled = False
                        Btn_BuscarAlmDestino.Enabled = False
                        Txt_Tasa.Enabled = False
                        Cmb_Moneda.Enabled = False
                        DateDesde.Enabled = False
                        Btn_BusquedaArticulo.Enabled = False
                        Btn_Agregar.Enabled = False
                        Btn_Eliminar.Enabled = False
                        Grd_Articulos.Enabled = False
                    End If

                    ' Totals are computed last, once the grid is bound to the loaded lines.
                    TotalizarLineas()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads a transfer built from a request. Unlike BuscarTraslado, it does not check ObjTypeBase
    ''' or DocPreliminar, does not set the status label, and always shows the request number. With
    ''' lines present, it applies the same editable layout as a preliminary request-based transfer.
    ''' </summary>
    Sub BuscarTrasladoFromSolicitud(ByVal NumDoc As String)
        LimpiarControles()

        DatosTraslados = Globales.Ws.GetTrasladoMercanciaFromSolicitudById(NumDoc)

        If DatosTraslados.Tables.Count > 0 Then
            If DatosTraslados.Tables("HDR").Rows.Count > 0 Then
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NumDoc")) Then
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = DatosTraslados.Tables("HDR").Rows(0)("NumDoc")
                End If

                ' NumDocBase is taken directly as the request number, with no base-type check.
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NumDocBase")) Then
                    Txt_NroSolicitud.Text = ""
                Else
                    Txt_NroSolicitud.Text = DatosTraslados.Tables("HDR").Rows(0)("NumDocBase")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodSucursalOrigen")) Then
                    Txt_CodSucOrigen.Text = ""
                Else
                    Txt_CodSucOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("CodSucursalOrigen")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomSucuralOrigen")) Then
                    Lbl_NomSucOrigen.Text = ""
                Else
                    Lbl_NomSucOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("NomSucuralOrigen")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodAlmOrigen")) Then
                    Txt_CodAlmOrigen.Text = ""
                Else
                    Txt_CodAlmOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("CodAlmOrigen")
                End If
                Almacen.CargarAlmacen(Txt_CodAlmOrigen.Text)

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomAlmOrigen")) Then
                    Lbl_NomAlmOrigen.Text = ""
                Else
                    Lbl_NomAlmOrigen.Text = DatosTraslados.Tables("HDR").Rows(0)("NomAlmOrigen")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodSucursalDestino")) Then
                    Txt_CodSucDestino.Text = ""
                Else
                    Txt_CodSucDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("CodSucursalDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomSucuralDestino")) Then
                    Lbl_NomSucDestino.Text = ""
                Else
                    Lbl_NomSucDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("NomSucuralDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodAlmDestino")) Then
                    Txt_CodAlmDestino.Text = ""
                Else
                    Txt_CodAlmDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("CodAlmDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomAlmDestino")) Then
                    Lbl_NomAlmDestino.Text = ""
                Else
                    Lbl_NomAlmDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("NomAlmDestino")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("FechaContabilizacion")) Then
                    DateDesde.Text = ""
                Else
                    DateDesde.Text = DatosTraslados.Tables("HDR").Rows(0)("FechaContabilizacion")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = DatosTraslados.Tables("HDR").Rows(0)("Comentario")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Moneda")) Then
                    Cmb_Moneda.SelectedIndex = -1
                Else
                    Cmb_Moneda.SelectedItem = DatosTraslados.Tables("HDR").Rows(0)("Moneda")
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Tasa")) Then
                    Txt_Tasa.Text = ""
                Else
                    Txt_Tasa.Text = FormatNumber(DatosTraslados.Tables("HDR").Rows(0)("Tasa"), 2)
                End If

                Txt_Barra.Enabled = False

                ' The request fields are shown even when NumDocBase was null and the box is
                ' therefore empty.
                Txt_NroSolicitud.Visible = True
                Lbl_NroSolicitud.Visible = True

                ' Without lines, no buttons are changed and TotalizarLineas is not called.
                If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
                    Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")
                    DarFormato()
                    Btn_Guardar.Enabled = True
                    Btn_Preliminar.Enabled = True
                    Btn_Imprimir.Enabled = False
                    Btn_BuscarTraslado.Enabled = False
                    Btn_BuscarAlmOrigen.Enabled = True
                    Btn_BuscarSucDestino.Enabled = False
                    Btn_BuscarAlmDestino.Enabled = True
                    Txt_Barra.Enabled = True
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DateDesde.Enabled = False
                    Btn_BusquedaArticulo.Enabled = True
                    Btn_Agregar.Enabled = True
                    Btn_Eliminar.Enabled = True
                    Grd_Articulos.Enabled = True

                    TotalizarLineas()
                End If
            End If
        End If
    End Sub

    Private Sub Btn_BuscarAlmOrigen_Click(sender As Object, e As EventArgs) Handles Btn_BuscarAlmOrigen.Click
        ' An origin warehouse can only be searched once an origin branch is present.
        If Txt_CodSucOrigen.Text = "" Then
            MensajeLocal("Debe Seleccionar una Sucursal de Origen", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        ' Caso tells the shared search form which lookup to run, so this string has to match the
        ' one that form checks for.
        F.Caso = "BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA"
        F.Text = "Buscar Almacen Origen"
        F.Lbl_Buscar.Text = "Codigo/Nombre"
        F.Txt_Filtro.Focus()
        ' ShowDialog is modal, so this handler returns only after the search form closes.
        F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sets the origin warehouse, reloads Almacen for it and rewrites every line to use it. Stock
    ''' is refreshed per line, and line details tied to the old warehouse are reset when it changes.
    ''' </summary>
    Public Sub AsignarAlmacenOrigen(ByVal CodAlmacen As String, ByVal NomAlmacen As String)
        Txt_CodAlmOrigen.Text = CodAlmacen
        Lbl_NomAlmOrigen.Text = NomAlmacen

        Almacen.CargarAlmacen(Txt_CodAlmOrigen.Text)

        If DatosTraslados.Tables.Count > 0 Then
            If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
                Dim R As DataRow
                With DatosTraslados.Tables("LINE").Rows(0)
                    ' The first line stands in for the whole document. If its warehouse differs
                    ' from the new one, all SERIAL, LOTES and UBICACIONES rows are cleared. The
                    ' comparison upper-cases both sides and trims only the new code, so an old
                    ' "A01" against a new "a01 " counts as unchanged and nothing is cleared.
                    If UCase(.Item("CodAlmOrigen")) <> Txt_CodAlmOrigen.Text.Trim.ToUpper Then
                        DatosTraslados.Tables("SERIAL").Clear()
                        DatosTraslados.Tables("LOTES").Clear()
                        DatosTraslados.Tables("UBICACIONES").Clear()
                    End If
                End With

                For Each R In DatosTraslados.Tables("LINE").Rows
                    With R
                        ' Each line is checked separately. Only lines whose warehouse really
                        ' changed get RequiereUbicacion from the newly loaded Almacen, zero
                        ' serials and lot "N/A". Because CargarAlmacen ran above,
                        ' UbicacionesActivas already reflects the new warehouse.
                        If UCase(.Item("CodAlmOrigen")) <> Txt_CodAlmOrigen.Text.Trim.ToUpper Then
                            .Item("RequiereUbicacion") = Almacen.UbicacionesActivas
                            .Item("CantSeriales") = 0
                            .Item("Lote") = "N/A"
                        End If

                        ' Every line then takes the text box value as shown, untrimmed, whether or
                        ' not it changed.
                        .Item("CodAlmOrigen") = Txt_CodAlmOrigen.Text
                        .Item("NomAlmOrigen") = Lbl_NomAlmOrigen.Text

                        Dim Ds As New DataSet
                        ' This makes one web-service call per line, using the warehouse just
                        ' written into the row. The empty DataSet created on the line above is
                        ' immediately replaced.
                        Ds = Globales.Ws.GetArticuloExistenciaPorAlmacen(.Item("CodArticulo"), .Item("CodAlmOrigen"))

                        ' If the service returns no table or no rows, the line keeps its previous
                        ' Existencia value.
                        If Ds.Tables.Count > 0 Then
                            If Ds.Tables(0).Rows.Count > 0 Then
                                .Item("Existencia") = Ds.Tables(0).Rows(0)("Existencia")
                            End If
                        End If
                    End With
                Next

                ' Committing after the loop marks every edited row as unchanged, so these
                ' reassignments are not left as pending edits in the DataSet.
                DatosTraslados.AcceptChanges()
                ' Cells are repainted after all rows carry their new warehouse, stock and lot
                ' values.
                PintarCeldasEspeciales()
            End If
        End If
    End Sub

    Private Sub Btn_BuscarSucDestino_Click(sender As Object, e As EventArgs) Handles Btn_BuscarSucDestino.Click
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA"
        F.Text = "Buscar sucursal"
        F.Lbl_Buscar.Text = "Codigo/Descripción"
        F.Txt_Filtro.Focus()
        F.ShowDialog()

        ' Because the dialog is modal, this check runs after the branch search closes. If no
        ' destination warehouse is set yet, the warehouse search opens next. That handler warns
        ' and stops when the dialog left the branch empty.
        If Txt_CodAlmDestino.Text = "" Then
            Btn_BuscarAlmDestino.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Sets the destination branch and copies it into every line. Choosing a different branch also
    ''' clears the destination warehouse, so no line keeps a warehouse chosen under the earlier
    ''' branch.
    ''' </summary>
    Public Sub AsignarSucursalDestino(ByVal CodSucursal As String, ByVal NomSucursal As String)
        ' The comparison has to happen before the branch box is overwritten. For example, if the
        ' current branch is "S1" and "S2" is chosen, the warehouse is cleared, and each line gets
        ' CodSucursalDestino "S2" with an empty warehouse code and name.
        If Txt_CodSucDestino.Text <> CodSucursal Then
            Txt_CodAlmDestino.Text = ""
            Lbl_NomAlmDestino.Text = ""
        End If

        Txt_CodSucDestino.Text = CodSucursal
        Lbl_NomSucDestino.Text = NomSucursal

        If DatosTraslados.Tables.Count > 0 Then
            If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
                For Each R As DataRow In DatosTraslados.Tables("LINE").Rows
                    With R
                        ' Warehouse fields are copied along with the branch, so a clearing done
                        ' above reaches the lines too.
                        .Item("CodSucursalDestino") = Txt_CodSucDestino.Text
                        .Item("CodAlmDestino") = Txt_CodAlmDestino.Text
                        .Item("NomAlmDestino") = Lbl_NomAlmDestino.Text
                    End With
                Next

                ' Committing turns the bulk update into the rows' accepted values.
                DatosTraslados.AcceptChanges()
            End If
        End If
    End Sub

    Private Sub Btn_BuscarAlmDestino_Click(sender As Object, e As EventArgs) Handles Btn_BuscarAlmDestino.Click
        ' A destination warehouse search needs a destination branch first, which is also why the
        ' branch search can chain into this handler.
        If Txt_CodSucDestino.Text = "" Then
            MensajeLocal("Debe Seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA"
        F.Text = "Buscar Almacen Destino"
        F.Lbl_Buscar.Text = "Codigo/Descripción"
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sets the destination warehouse and copies its code and name into every line. Unlike the
    ''' origin case, no stock lookup or serial, lot or location reset is done.
    ''' </summary>
    Public Sub AsignarAlmacenDestino(ByVal CodAlmacen As String, ByVal NomAlmacen As String)
        Txt_CodAlmDestino.Text = CodAlmacen
        Lbl_NomAlmDestino.Text = NomAlmacen

        If DatosTraslados.Tables.Count > 0 Then
            If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
                For Each R As DataRow In DatosTraslados.Tables("LINE").Rows
                    With R
                        .Item("CodAlmDestino") = Txt_CodAlmDestino.Text
                        .Item("NomAlmDestino") = Lbl_NomAlmDestino.Text
                    End With
                Next

                ' The updated lines are committed in one step after the loop, as in the other
                ' Asignar methods.
                DatosTraslados.AcceptChanges()
            End If
        End If
    End Sub

End Class
