' Partial code of the inventory adjustment form that saves, cancels, duplicates, prints and
' reloads an adjustment, and assigns its warehouse. Everything works on the shared DatosAjuste
' DataSet, whose LINE table is bound to Grd_Articulos and whose HDR, SERIAL, LOTES and UBICACIONES
' tables travel with it to the service. LimpiarControles resets it to the empty DataSet returned
' by GetAjusteInventarioById(""), and BuscarAjuste replaces it with a stored document. Guardar
' rebuilds the header from the controls right before sending. NumDocPreliminar links a loaded
' preliminary document to the later save or delete calls.
Imports BELRINIA.Funciones

Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    'Variables para manejo del documento
    'Datos del documento Base
    ''' <summary>
    ''' Rebuilds the single header row from the form, sends the whole DataSet to the service and
    ''' returns the new document number, or "-1" on any failure. Any exception (bad rate text, no
    ''' document type, null line totals) ends up in the Catch and returns "-1".
    ''' </summary>
    Private Function Guardar(Preliminar As Boolean) As String
        Try
            ' Both totals are reset on every call, so a failed earlier attempt cannot leave stale
            ' header totals behind.
            dec_TotalHDR = 0
            dec_TotalHDRUsd = 0
            Dim result As String()
            ' The currency picks which line column is the source of truth. The other total is
            ' derived through the rate typed in Txt_Tasa.
            If Cmb_Moneda.Text = "Bs" Then
                Dim dec_Total As Decimal = 0
                dec_Total = (From S In DatosAjuste.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum
                dec_TotalHDR = dec_Total
                ' Bolivar lines are summed and converted to dollars. For example, line totals of
                ' 3650 at a rate of 36.50 give 3650 / 36.50 = 100 USD. A zero rate throws, and the
                ' Catch then returns "-1".
                dec_TotalHDRUsd = (dec_TotalHDR / CDec(Txt_Tasa.Text))
            Else

                Dim dec_Total As Decimal = 0
                dec_Total = (From S In DatosAjuste.Tables("LINE") Select S.Field(Of Decimal)("TotalUsd")).Sum
                dec_TotalHDRUsd = dec_Total
                ' Dollar lines are summed and multiplied back. For example, 100 USD at 36.50 gives
                ' 3650 Bs.
                dec_TotalHDR = (dec_TotalHDRUsd * CDec(Txt_Tasa.Text))

            End If
            Dim Motivo As String = ""
            ' An unselected reason is saved as an empty code, while its description still takes
            ' whatever text the combo shows.
            If Cbo_MotivosAj.SelectedIndex > -1 Then
                Motivo = Cbo_MotivosAj.SelectedValue
            End If

            Dim RowHDR As DataRow
            ' The row is taken from the schema before the table is cleared. It is not attached
            ' yet, so clearing leaves it intact and HDR ends up with exactly one row.
            RowHDR = DatosAjuste.Tables("HDR").NewRow
            If DatosAjuste.Tables("HDR").Rows.Count > 0 Then
                DatosAjuste.Tables("HDR").Clear()
            End If


            RowHDR("NumDoc") = Txt_NumDocumento.Text
            RowHDR("TipoDoc") = Cbo_TipoDoc.SelectedValue
            ' ObjType is looked up in the combo's own DataTable by the selected TipoDoc. If no
            ' document type is selected or none matches, First throws and the save returns "-1".
            RowHDR("ObjType") = CType(Cbo_TipoDoc.DataSource, DataTable).Select(String.Format("TipoDoc = '{0}'", Cbo_TipoDoc.SelectedValue)).First()("ObjType")
            RowHDR("NumDocBase") = NumDocBase
            RowHDR("TipoDocBase") = TipoDocBase
            RowHDR("ObjTypeBase") = ObjTypeBase

            RowHDR("FechaCreacion") = Date.Today
            RowHDR("FechaModificacion") = Date.Today
            RowHDR("FechaContabilizacion") = DateDesde.Text
            RowHDR("HoraEmision") = Date.Now.TimeOfDay
            RowHDR("DocStatus") = "O"
            RowHDR("DocPreliminar") = Preliminar

            RowHDR("Referencia") = Txt_Referencia.Text
            RowHDR("Comentario") = Txt_comentario.Text
            RowHDR("Total") = dec_TotalHDR
            RowHDR("TotalUsd") = dec_TotalHDRUsd
            RowHDR("Moneda") = Cmb_Moneda.Text
            RowHDR("Tasa") = CDec(Txt_Tasa.Text)

            RowHDR("CodAlmacen") = Txt_CodAlmacen.Text
            RowHDR("NomAlmacen") = Lbl_Almacen.Text

            RowHDR("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            RowHDR("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            RowHDR("Usuario") = Usuario
            RowHDR("NomUsuario") = Nom_Usuario

            RowHDR("CodMotivo") = Motivo
            RowHDR("DescripcionMotivo") = Cbo_MotivosAj.Text

            DatosAjuste.Tables("HDR").Rows.Add(RowHDR)

            ' NumDocPreliminar is empty for a new entry, because LimpiarControles resets it. It
            ' holds the number of the loaded document only when BuscarAjuste opened a preliminary
            ' one.
            result = Ws.CreateUpdateAjusteInventario(DatosAjuste, NumDocPreliminar)

            ' A numeric first element marks success, and the second element then carries the
            ' document number. Otherwise the second element holds the message shown to the user.
            If IsNumeric(result(0)) Then
                MensajeLocal($"Ajuste de Inventario Nro. {result(1)} fue generada correctamente", Globales.TipoMensaje.Exito)
                MsgBox($"Ajuste de Inventario Nro. {result(1)} fue generada correctamente", MsgBoxStyle.Information)
                Return result(1)
            Else
                MensajeLocal($"Error guardando Ajuste de Inventario, contacte al personal de soporte", Globales.TipoMensaje.Advertencia)
                MsgBox(result(1))
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        ' Only a loaded preliminary document offers deletion. In every other state, and also when
        ' the user answers No, the form is simply cleared.
        If Lbl_Estatus.Text = "Preliminar" Then
            If MessageBox.Show("Desea eliminar el documento preliminar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim rst As String = Ws.DeleteAjusteInventarioPreliminarById(NumDocPreliminar)
                ' Any reply other than "0" stops before LimpiarControles, so the user keeps the
                ' document on screen when deletion fails.
                If rst <> "0" Then
                    MensajeLocal(rst, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If
        End If
        LimpiarControles()
    End Sub
    Public Sub LimpiarControles()
        Correlativos()
        'Datos de documento preliminar
        NumDocPreliminar = ""
        'Datos para documento Base
        NumDocBase = ""
        TipoDocBase = ""
        ' The base-document fields are emptied for a new entry, with ObjTypeBase set to "-1"
        ' rather than empty. Guardar copies all three into the header as they stand.
        ObjTypeBase = "-1"
        'Limpiando el Grid y La Clase
        DatosAjuste = Ws.GetAjusteInventarioById("")
        Grd_Articulos.DataSource = DatosAjuste.Tables("LINE")
        DarFormato()
        FormatearGrid(Grd_Articulos)

        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_Importar.Enabled = True
        Btn_BucarAlmacen.Enabled = True

        Cbo_TipoDoc.SelectedIndex = -1
        Cbo_TipoDoc.Enabled = True
        Txt_CodAlmacen.Text = ""
        Lbl_Almacen.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""
        Txt_comentario.Text = ""
        Txt_Barra.Text = ""
        Cbo_MotivosAj.Enabled = True
        Cbo_MotivosAj.SelectedIndex = -1
        Txt_Barra.Enabled = True
        DateDesde.Value = Date.Today
        Cmb_Moneda.Enabled = True
        ' The default currency follows the configured display currency. USD selects index 1, and
        ' any other value selects index 0.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
        Txt_Tasa.Enabled = True
        ' The rate starts from the configured USD rate, formatted to two decimals. Guardar parses
        ' this text back with CDec.
        Txt_Tasa.Text = FormatNumber(ConfigPOS.TasaCambio.TasaUsd, 2)
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True
        'Limpiando controles del grid
        LimpiarAgregar()
    End Sub
    Private Sub Btn_Preliminar_Click(sender As Object, e As EventArgs) Handles Btn_Preliminar.Click, MenuItemPreliminar.Click
        ' Nothing is saved unless validation in preliminary mode returns "0".
        If ValidacionesGuardar(True) = "0" Then
            Dim RST As String = Guardar(True)
            ' On success the form is reset for a new entry. On "-1" the data stays on screen so
            ' the user can correct it and retry.
            If RST <> "-1" Then
                Txt_NumDocumento.Text = RST
                LimpiarControles()
            End If
        End If
    End Sub
    Private Sub Btn_Duplicar_Click(sender As Object, e As EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click
        ' The existing lines are kept as the content of the new document. The UI is then reopened
        ' as for a new entry.
        DuplicarDocumneto()
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BucarAlmacen.Enabled = True

        ' The number cleared here was stamped onto every line by DuplicarDocumneto after
        ' Correlativos ran.
        Txt_NumDocumento.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""


        DateDesde.Enabled = True

        Cmb_Moneda.Enabled = True
        Txt_Tasa.Enabled = True
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True
        ' The reason combo is locked but keeps the reason of the source document. Duplicate is
        ' only enabled for saved non-preliminary documents, and for those NumDocPreliminar is
        ' still the empty value set by LimpiarControles, so the next save is sent as a new
        ' document.
        Cbo_MotivosAj.Enabled = False

        DarFormato()
    End Sub
    Private Sub DuplicarDocumneto()
        Correlativos()
        ' Header, serial, lot and location rows are dropped so they are rebuilt for the copy. Only
        ' LINE survives.
        DatosAjuste.Tables("HDR").Clear()
        DatosAjuste.Tables("SERIAL").Clear()
        DatosAjuste.Tables("LOTES").Clear()
        DatosAjuste.Tables("UBICACIONES").Clear()
        If DatosAjuste.Tables("LINE").Rows.Count > 0 Then
            For Each row As DataRow In DatosAjuste.Tables("LINE").Rows

                row("NumDoc") = Txt_NumDocumento.Text
                ' Each line is detached from any base document, and its serial count and lot are
                ' reset to the same defaults used when the warehouse changes.
                row("NroLineaDocBase") = -1
                row("Estatus") = False
                row("CantSeriales") = 0
                row("Lote") = "N/A"

                ''Aca se debe consultar el stock para que se muestre en pantalla el disponible para facilitar el ajuste
                Dim dsSTOCK As New DataSet
                ' The service is called once per line, using the warehouse stored on that line.
                dsSTOCK = Ws.GetArticuloExistenciaPorAlmacen(row("CodArticulo"), row("CodAlmacen"))
                ' If the service returns no table or no row, Existencia keeps the value copied
                ' from the source document.
                If dsSTOCK.Tables.Count > 0 AndAlso dsSTOCK.Tables(0).Rows.Count > 0 Then
                    row("Existencia") = dsSTOCK.Tables(0).Rows(0)("Existencia")
                End If

            Next
        End If

    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub
    Private Sub Imprimir()
        ' An empty grid ends the method before the progress indicator is shown.
        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' Reporte and Data_Reporte are assigned before the report form is shown.
        Reporte = "Ajuste de Inventario"
        Data_Reporte = Ws.GetAjusteInventarioById(Txt_NumDocumento.Text)
        ' An already open report form is closed and shown again, so a fresh instance opens for the
        ' new data.
        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If
        Try
            ' Errors while closing the progress indicator are swallowed, so they never surface
            ' after the report has opened.
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Btn_BuscarAjuste_Click(sender As Object, e As EventArgs) Handles Btn_BuscarAjuste.Click
        Dim Frm_B As New Frm_BusquedaTransacciones
        With Frm_B
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARAJUSTEINVENTARIO"
            .Text = "Buscar Ajuste de Mercancia"
            .Lbl_Buscar.Text = "Nro. Doc."
            .Txt_Filtro.Focus()
            ' The dialog is modal, so Dispose runs only after the user closes it.
            .ShowDialog()
        End With
        Frm_B.Dispose()
    End Sub
    Public Sub BuscarAjuste(Codigo As String)
        ' Clearing first means that an unknown code leaves a blank new entry instead of the
        ' previous document.
        LimpiarControles()
        Dim DatosBuscados As DataSet = Ws.GetAjusteInventarioById(Codigo)
        ' The DataSet is replaced only when the stored document has a header row.
        If DatosBuscados.Tables.Count > 0 AndAlso DatosBuscados.Tables("HDR").Rows.Count > 0 Then
            DatosAjuste = DatosBuscados
            Grd_Articulos.DataSource = DatosAjuste.Tables("LINE")
            DarFormato()
            With DatosAjuste.Tables("HDR")
                If IsDBNull(.Rows(0)("NumDoc")) Then
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = .Rows(0)("NumDoc")
                End If

                If IsDBNull(.Rows(0)("CodAlmacen")) Then
                    Txt_CodAlmacen.Text = ""
                Else
                    Txt_CodAlmacen.Text = .Rows(0)("CodAlmacen")
                End If

                Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

                If IsDBNull(.Rows(0)("NomAlmacen")) Then
                    Lbl_Almacen.Text = ""
                Else
                    Lbl_Almacen.Text = .Rows(0)("NomAlmacen")
                End If

                If IsDBNull(.Rows(0)("Referencia")) Then
                    Txt_Referencia.Text = ""
                Else
                    Txt_Referencia.Text = .Rows(0)("Referencia")
                End If

                If IsDBNull(.Rows(0)("FechaContabilizacion")) Then
                    DateDesde.Text = ""
                Else
                    DateDesde.Text = .Rows(0)("FechaContabilizacion")
                End If

                If IsDBNull(.Rows(0)("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = .Rows(0)("Comentario")
                End If

                If IsDBNull(.Rows(0)("Moneda")) Then
                    Cmb_Moneda.SelectedIndex = -1
                Else
                    Cmb_Moneda.SelectedItem = .Rows(0)("Moneda")
                End If

                If IsDBNull(.Rows(0)("Tasa")) Then
                    Txt_Tasa.Text = ""
                Else
                    Txt_Tasa.Text = FormatNumber(.Rows(0)("Tasa"), 2)
                End If

                If IsDBNull(.Rows(0)("TipoDoc")) Then
                    ' A missing document type falls back to the first entry of the combo.
                    Cbo_TipoDoc.SelectedIndex = 0
                Else
                    Cbo_TipoDoc.SelectedValue = .Rows(0)("TipoDoc")
                End If

                If IsDBNull(.Rows(0)("CodMotivo")) Then
                    Cbo_MotivosAj.SelectedIndex = -1
                Else
                    Cbo_MotivosAj.SelectedValue = .Rows(0)("CodMotivo")
                End If

                Txt_Barra.Enabled = False
                ' A null DocPreliminar is treated as a saved document, but duplication stays
                ' disabled for it.
                If IsDBNull(.Rows(0)("DocPreliminar")) Then
                    Btn_Duplicar.Enabled = False
                    Lbl_Estatus.Text = "Guardado"
                    Lbl_Estatus.ForeColor = Color.Green
                Else
                    If CBool(.Rows(0)("DocPreliminar")) Then
                        Btn_Duplicar.Enabled = False
                        Lbl_Estatus.Text = "Preliminar"
                        Lbl_Estatus.ForeColor = Color.Yellow
                        ' This remembers the preliminary number so that a later Guardar or Cancel
                        ' acts on this same document.
                        NumDocPreliminar = Txt_NumDocumento.Text
                        Txt_Barra.Enabled = True
                    Else
                        Btn_Duplicar.Enabled = True
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                    End If
                End If

            End With

            ' The enablement below is applied only when the document has lines. Without lines, the
            ' controls keep the state set by LimpiarControles and by the header block above.
            If DatosAjuste.Tables("LINE").Rows.Count > 0 Then
                Grd_Articulos.DataSource = DatosAjuste.Tables("LINE")
                DarFormato()

                If Lbl_Estatus.Text = "Preliminar" Then
                    Btn_Guardar.Enabled = True
                    Btn_Preliminar.Enabled = True 'habilitado por si quiero volver a guardar el documento
                    Btn_Duplicar.Enabled = False
                    Btn_Imprimir.Enabled = False
                    Btn_Importar.Enabled = True
                    Btn_BucarAlmacen.Enabled = True
                    Txt_Referencia.Enabled = True
                    Txt_Barra.Enabled = True
                    ' A preliminary document can still be edited, but its currency and rate are
                    ' locked to the stored values that the totals were computed with.
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DateDesde.Enabled = True
                    Btn_BusquedaArticulo.Enabled = True
                    Btn_Agregar.Enabled = True
                    Btn_Eliminar.Enabled = True
                    Grd_Articulos.Enabled = True
                    Cbo_MotivosAj.Enabled = True
                Else
                    Btn_Guardar.Enabled = False
                    Btn_Preliminar.Enabled = False
                    Btn_Imprimir.Enabled = True
                    Btn_Importar.Enabled = False
                    Btn_BucarAlmacen.Enabled = False
                    Txt_Referencia.Enabled = False
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DateDesde.Enabled = False
                    Btn_BusquedaArticulo.Enabled = False
                    Btn_Agregar.Enabled = False
                    Btn_Eliminar.Enabled = False
                    Grd_Articulos.Enabled = False
                    Cbo_MotivosAj.Enabled = False
                End If
                Cbo_TipoDoc.Enabled = False
                ' Derived stock and the totals are recomputed from the loaded lines.
                CalcularStockFinal()
                TotalizarLineas()
            End If
        End If
    End Sub
    Private Sub Btn_BucarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BucarAlmacen.Click
        BuscarAlmacen()
        ' AsignarAlmacen runs only when a warehouse is available in ds_Almacen.
        If ds_Almacen.Tables.Count > 0 AndAlso ds_Almacen.Tables(0).Rows.Count > 0 Then
            AsignarAlmacen()
        End If
    End Sub
    Private Sub BuscarAlmacen()
        ' ds_Almacen is first filled from the service. If the search returns no row, that service
        ' result remains in place after the dialog closes.
        ds_Almacen = Ws.GetParametrizacion_Almacenes_ById("0x0x0x")
        Dim Frm_B As New Frm_Busqueda
        With Frm_B
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "ALMACEN"
            .Text = "Buscar Almacen"
            .Lbl_Buscar.Text = "Código/Nombre"
            .ShowDialog()
        End With
        Frm_B.Dispose()
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Almacen = Ds_GBusqueda.Copy
        End If
        ' The shared search DataSet is reset after being copied, so the next search starts empty.
        Ds_GBusqueda.Reset()
    End Sub
    Private Sub AsignarAlmacen()
        If ds_Almacen.Tables.Count > 0 AndAlso ds_Almacen.Tables(0).Rows.Count > 0 Then
            Txt_CodAlmacen.Text = ds_Almacen.Tables(0).Rows(0)("CodigoAlmacen")
            Lbl_Almacen.Text = ds_Almacen.Tables(0).Rows(0)("NombreAlmacen")
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)


            ' Lines are updated only when a document is loaded and it has lines.
            If DatosAjuste.Tables.Count > 0 AndAlso DatosAjuste.Tables("LINE").Rows.Count > 0 Then
                With DatosAjuste.Tables("LINE").Rows(0)
                    ' Only the first line decides whether serial, lot and location detail is
                    ' discarded. The comparison ignores case and trims the new code, so "alm01"
                    ' against "ALM01 " counts as the same warehouse.
                    If UCase(.Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                        DatosAjuste.Tables("SERIAL").Clear()
                        DatosAjuste.Tables("LOTES").Clear()
                        DatosAjuste.Tables("UBICACIONES").Clear()
                    End If
                End With

                For Each row As DataRow In DatosAjuste.Tables("LINE").Rows
                    With row
                        If UCase(.Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                            ' A line that moves to another warehouse takes that warehouse's
                            ' location setting and loses its serial and lot assignment.
                            row("RequiereUbicacion") = Almacen.UbicacionesActivas
                            row("CantSeriales") = 0
                            row("Lote") = "N/A"
                        End If

                        ' Every line is stamped with the code exactly as typed, untrimmed, whether
                        ' it changed or not.
                        .Item("CodAlmacen") = Txt_CodAlmacen.Text
                        .Item("NomAlmacen") = Lbl_Almacen.Text
                    End With
                Next

                ' AcceptChanges marks all rows of every table as Unchanged before the special
                ' cells are painted again.
                DatosAjuste.AcceptChanges()
                PintarCeldasEspeciales()
            End If
        End If
    End Sub
End Class
