' Partial form code for a goods transfer request that handles the destination branch and
' warehouse, the exchange rate, currency changes, shortcut keys and the context menu. Branch and
' warehouse searches open a modal Frm_Busqueda whose Caso string picks the search.
' AsignarSucursalDestino and AsignarAlmacenDestino write the chosen values into the header
' controls and into every row of the "LINE" table of DatosSolicitudTraslado. Confirming the rate
' recalculates line costs and totals, then calls TotalizarLineas. Closing or reopening a saved
' document goes through Ws.UpdateDocStatusSolicitudTraslado and then clears the form.
Partial Public Class Frm_SolicitudTrasladoMercancia
    Inherits System.Windows.Forms.Form

    Private Sub Btn_BuscarSucDestino_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_BuscarSucDestino.Click
        Dim Frm As New Frm_Busqueda

        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
        Frm.Text = "Buscar sucursal"
        Frm.Lbl_Buscar.Text = "Codigo/Descripción"
        Frm.Txt_Filtro.Focus()
        ' ShowDialog blocks until the search closes, so the warehouse check below sees whatever
        ' the search filled in.
        Frm.ShowDialog()
        Frm.Dispose()

        ' If the branch pick left no destination warehouse, the warehouse search opens next. That
        ' search refuses to open while the branch code is still empty.
        If Txt_CodAlmDestino.Text = "" Then
            Btn_BuscarAlmDestino.PerformClick()
        End If

    End Sub

    Public Sub AsignarSucursalDestino(ByVal CodSucursal As String, ByVal NomSucursal As String)
        ' The branch's default warehouse is looked up only when the branch code changes. Picking
        ' the branch already shown (for example "01" again) keeps any warehouse the user chose by
        ' hand.
        If Not Txt_CodSucDestino.Text = CodSucursal Then
            Dim DsAlm As New DataSet
            DsAlm = Ws.GetSucursalByCod(CodSucursal)

            ' Only the first returned row is used. A DBNull warehouse field becomes an empty
            ' string, and an empty result clears the warehouse.
            If DsAlm.Tables.Count > 0 AndAlso DsAlm.Tables(0).Rows.Count > 0 Then
                Txt_CodAlmDestino.Text = If(IsDBNull(DsAlm.Tables(0).Rows(0).Item("CodAlmacenDFL")), "", DsAlm.Tables(0).Rows(0).Item("CodAlmacenDFL"))
                Lbl_NomAlmDestino.Text = If(IsDBNull(DsAlm.Tables(0).Rows(0).Item("NombreAlmacen")), "", DsAlm.Tables(0).Rows(0).Item("NombreAlmacen"))
            Else
                Txt_CodAlmDestino.Text = ""
                Lbl_NomAlmDestino.Text = ""
            End If
        End If

        Txt_CodSucDestino.Text = CodSucursal
        Lbl_NomSucDestino.Text = NomSucursal

        ' Tables.Count only proves that some table exists; "LINE" is then read by name.
        If DatosSolicitudTraslado.Tables.Count > 0 Then
            If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
                ' Each line gets the header's branch and warehouse, so all lines of the request
                ' share one destination.
                For Each row As DataRow In DatosSolicitudTraslado.Tables("LINE").Rows
                    row.Item("CodSucursalDestino") = Txt_CodSucDestino.Text
                    row.Item("CodAlmDestino") = Txt_CodAlmDestino.Text
                    row.Item("NomAlmDestino") = Lbl_NomAlmDestino.Text
                Next
                ' AcceptChanges marks the rewritten rows as unchanged, so these edits do not
                ' appear as pending row changes.
                DatosSolicitudTraslado.AcceptChanges()
            End If
        End If
    End Sub

    Private Sub Btn_BuscarAlmDestino_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_BuscarAlmDestino.Click
        ' A warehouse belongs to a branch, so the branch must be chosen first.
        If Txt_CodSucDestino.Text = "" Then
            MensajeLocal("Debe Seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim Frm As New Frm_Busqueda

        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
        Frm.Text = "Buscar Almacen Destino"
        Frm.Lbl_Buscar.Text = "Codigo/Descripción"
        Frm.Txt_Filtro.Focus()
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike the branch setter, this sets the warehouse code and name without a service lookup. It
    ''' pushes them into every line but leaves each line's branch as it is.
    ''' </summary>
    Public Sub AsignarAlmacenDestino(ByVal CodAlmacen As String, ByVal NomAlmacen As String)
        Txt_CodAlmDestino.Text = CodAlmacen
        Lbl_NomAlmDestino.Text = NomAlmacen

        If DatosSolicitudTraslado.Tables.Count > 0 Then
            If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
                For Each row As DataRow In DatosSolicitudTraslado.Tables("LINE").Rows
                    row.Item("CodAlmDestino") = Txt_CodAlmDestino.Text
                    row.Item("NomAlmDestino") = Lbl_NomAlmDestino.Text
                Next
                DatosSolicitudTraslado.AcceptChanges()
            End If
        End If
    End Sub

    Private Sub Txt_Tasa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Tasa.KeyDown
        ' SoloNum sees every key before the Enter check.
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            ' Enter is consumed here so the rate is applied at once.
            e.Handled = True
            Try
                ''' validar la tasa de cambio '''
                If Trim(sender.text).Length = 0 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                ElseIf CDec(sender.text) = 0 Or Convert.ToDouble(CDec(sender.text)) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ''' recalcular las lineas de la solicitud '''
                If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
                    ' In USD the USD cost is the source value. For example, CostoUsd 2 at rate
                    ' 36.5 gives Costo 73; with FactorUM 12 Costo_UM is about 6.083; with Cantidad
                    ' 3 Total is 219 and TotalUsd is 6.
                    If Cmb_Moneda.Text = "USD" Then
                        For Each Line As Object In DatosSolicitudTraslado.Tables("LINE").Rows
                            Line.Item("Costo") = Line.Item("CostoUsd") * CDec(sender.Text)
                            Line.Item("Costo_UM") = Line.Item("Costo") / Line.Item("FactorUM")
                            Line.Item("Total") = Line.Item("Costo") * Line.Item("Cantidad")
                            Line.Item("TotalUsd") = Line.Item("CostoUsd") * Line.Item("Cantidad")
                        Next
                    Else
                        ' In any other currency the local cost is the source. For example, Costo
                        ' 73 at rate 36.5 gives CostoUsd 2. Both branches compute Total from Costo
                        ' and TotalUsd from CostoUsd.
                        For Each Line As Object In DatosSolicitudTraslado.Tables("LINE").Rows
                            Line.Item("CostoUsd") = Line.Item("Costo") / CDec(sender.Text)
                            Line.Item("CostoUsd_UM") = Line.Item("CostoUsd") / Line.Item("FactorUM")
                            Line.Item("Total") = Line.Item("Costo") * Line.Item("Cantidad")
                            Line.Item("TotalUsd") = Line.Item("CostoUsd") * Line.Item("Cantidad")
                        Next
                    End If
                End If

                ''' totalizar documento '''
                TotalizarLineas()

            Catch ex As Exception
                ' Any exception here, such as non-numeric text reaching CDec or a null field in
                ' the arithmetic, only suppresses the key press. No message is shown and
                ' TotalizarLineas is skipped.
                e.SuppressKeyPress = True
            End Try
        End If
    End Sub

    Private Sub Txt_Tasa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Tasa.KeyPress
        ' DecimalPointComa handles the typed character; SoloNum in KeyDown also filters keys.
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' This runs the same checks and recalculation as Enter, so tabbing away also applies the rate.
    ''' On a bad value or a failed calculation focus goes back to the box and a message is shown.
    ''' </summary>
    Private Sub Txt_Tasa_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Tasa.Leave
        ' The line loops below use the same formulas and the same USD/other split as the Enter
        ' handler, so a change to one should be mirrored in the other.
        Try
            ''' validar la tasa de cambio '''
            If Trim(sender.text).Length = 0 Then
                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            ElseIf CDec(sender.text) = 0 Or Convert.ToDouble(CDec(sender.text)) < 0.000001 Then
                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            ''' recalcular las lineas de la solicitud '''
            If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
                If Cmb_Moneda.Text = "USD" Then
                    For Each Line As Object In DatosSolicitudTraslado.Tables("LINE").Rows
                        Line.Item("Costo") = Line.Item("CostoUsd") * CDec(sender.Text)
                        Line.Item("Costo_UM") = Line.Item("Costo") / Line.Item("FactorUM")
                        Line.Item("Total") = Line.Item("Costo") * Line.Item("Cantidad")
                        Line.Item("TotalUsd") = Line.Item("CostoUsd") * Line.Item("Cantidad")
                    Next
                Else
                    For Each Line As Object In DatosSolicitudTraslado.Tables("LINE").Rows
                        Line.Item("CostoUsd") = Line.Item("Costo") / CDec(sender.Text)
                        Line.Item("CostoUsd_UM") = Line.Item("CostoUsd") / Line.Item("FactorUM")
                        Line.Item("Total") = Line.Item("Costo") * Line.Item("Cantidad")
                        Line.Item("TotalUsd") = Line.Item("CostoUsd") * Line.Item("Cantidad")
                    Next
                End If
            End If

            ''' totalizar documento '''
            TotalizarLineas()

        Catch ex As Exception
            ' Unlike the Enter handler, a failure here is reported with the exception text before
            ' focus returns.
            MensajeLocal(String.Format("Error:{0}", ex.Message), Globales.TipoMensaje.Advertencia)
            sender.focus()
        End Try
    End Sub

    Private Sub Cmb_Moneda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Moneda.SelectedIndexChanged
        Try
            ' Loaded keeps this from running while the form is still being filled. Changing the
            ' currency reformats and retotals but does not recalculate line costs; that happens
            ' only when the rate is confirmed.
            If Loaded Then
                DarFormato()
                TotalizarLineas()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_SolicitudTrasladoMercancia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Each shortcut goes through the matching button, and PerformClick raises Click only when
        ' the button can be selected, so a disabled button also blocks its shortcut.
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Cancelar.PerformClick()
            Case Keys.F4
                Btn_Duplicar.PerformClick()
            Case Keys.F5
                Btn_Imprimir.PerformClick()
            Case Keys.F6
                Btn_BuscarTraslado.PerformClick()
            Case Keys.F7
                Btn_Preliminar.PerformClick()
            Case Keys.Escape
                Me.Close()
                ' Dispose follows Close so the form's resources are released here.
                Me.Dispose()
        End Select
    End Sub

    Private Sub ContextMenuPrincipal_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuPrincipal.Opening
        ' The menu copies each button's enabled state and image when it opens, so it always
        ' matches the toolbar.
        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled
        MenuItemDuplicar.Enabled = Btn_Duplicar.Enabled
        MenuItemImprimir.Enabled = Btn_Imprimir.Enabled
        MenuItemPreliminar.Enabled = Btn_Preliminar.Enabled
        MenuItemAnular.Enabled = Btn_Anular.Enabled

        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image
        MenuItemDuplicar.Image = Btn_Duplicar.Image
        MenuItemImprimir.Image = Btn_Imprimir.Image
        MenuItemPreliminar.Image = Btn_Preliminar.Image
        MenuItemAnular.Image = Btn_Anular.Image

        MenuItemAnular.Visible = Btn_Anular.Visible

        ' Close and reopen start hidden and disabled, along with their separators. They appear
        ' only for a saved document.
        MenuItemCerrarDocumento.Enabled = False
        MenuItemReAperturarDocumento.Enabled = False
        MenuItemCerrarDocumento.Visible = False
        MenuItemReAperturarDocumento.Visible = False
        ToolStripSeparator20.Visible = False
        ToolStripSeparator15.Visible = False

        If Lbl_Estatus.Text = "Guardado" Then
            ' DocStatus is read from the first header row and upper-cased. "C" offers reopening;
            ' any other value offers closing.
            Select Case UCase(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("DocStatus"))
                Case "C"
                    MenuItemReAperturarDocumento.Visible = True
                    MenuItemReAperturarDocumento.Enabled = True
                    ToolStripSeparator20.Visible = True
                Case Else
                    MenuItemCerrarDocumento.Visible = True
                    MenuItemCerrarDocumento.Enabled = True
                    ToolStripSeparator15.Visible = True
            End Select
        End If

    End Sub

    Private Sub MenuItemCerrarDocumento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemCerrarDocumento.Click
        ModificarDocStatus("C")
    End Sub

    Private Sub MenuItemReAperturarDocumento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemReAperturarDocumento.Click
        ModificarDocStatus("O")
    End Sub

    Private Sub ModificarDocStatus(ByVal DocStatus As String)
        Dim Resultado As String = ""

        ' The service is called with the document number in Txt_NumDocumento and the new status,
        ' "C" to close or "O" to reopen.
        Resultado = Ws.UpdateDocStatusSolicitudTraslado(Txt_NumDocumento.Text, DocStatus)

        ' The string "0" means success. Any other reply is shown as the error text and the form is
        ' left unchanged.
        If Resultado <> "0" Then
            MensajeLocal(String.Format("Error:{0}", Resultado), Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        MensajeLocal("Documento modificado satisfactoriamente", Globales.TipoMensaje.Exito)
        ' After a successful change the form is cleared, so the document must be loaded again to
        ' see its new status.
        LimpiarControles()
    End Sub
End Class
