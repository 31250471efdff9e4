' Keeps the line costs of a goods-transfer document consistent with the exchange rate typed into
' Txt_Tasa, and wires function keys and a context menu to the form's buttons. Pressing Enter in
' the rate box, or leaving it, validates the rate, then rewrites each row of the "LINE" table in
' DatosTraslados in one direction chosen by whether Cmb_Moneda shows USD, and then calls
' TotalizarLineas. Changing the currency reformats and retotals only once Loaded is true. The
' context menu copies button state each time it opens, and its list items open modal windows that
' receive a DataSet.Copy of DatosTraslados rather than the live data.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

    Private Sub Txt_Tasa_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Tasa.KeyDown

        ' SoloNum runs for every key, before the Enter check, so it also sees the Enter key
        ' itself.
        SoloNum(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            ' A non-numeric rate makes CDec throw, and so does a failing row. The catch then
            ' suppresses the key, reports the error and totals the lines again. Rows already processed keep
            ' their new values.
            Try

                ' Trim makes whitespace-only text count as empty; sender is typed Object, so .text
                ' is resolved by late binding.
                If Trim(sender.text).Length = 0 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                ElseIf CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If DatosTraslados.Tables("LINE").Rows.Count > 0 Then

                    ' In USD mode CostoUsd is the source and local cost is derived; e.g. CostoUsd
                    ' 10, rate 36.5, Cantidad 3, FactorUM 2 gives Costo 365, Costo_UM 182.5, Total
                    ' 1095, TotalUsd 30.
                    If Cmb_Moneda.Text = "USD" Then

                        For Each Linea In DatosTraslados.Tables("LINE").Rows

                            Linea("Costo") = Linea("CostoUsd") * CDec(sender.Text)
                            Linea("Costo_UM") = Linea("Costo") / Linea("FactorUM")
                            Linea("Total") = Linea("Costo") * Linea("Cantidad")
                            Linea("TotalUsd") = Linea("CostoUsd") * Linea("Cantidad")

                        Next

                    Else

                        ' Otherwise Costo is the source and the USD cost is found by dividing by
                        ' the rate; e.g. Costo 365, rate 36.5, Cantidad 3, FactorUM 2 gives
                        ' CostoUsd 10, CostoUsd_UM 5, Total 1095, TotalUsd 30.
                        For Each Linea In DatosTraslados.Tables("LINE").Rows

                            Linea("CostoUsd") = Linea("Costo") / CDec(sender.Text)
                            Linea("CostoUsd_UM") = Linea("CostoUsd") / Linea("FactorUM")
                            Linea("Total") = Linea("Costo") * Linea("Cantidad")
                            Linea("TotalUsd") = Linea("CostoUsd") * Linea("Cantidad")

                        Next

                    End If

                End If

                ' Totals are recomputed after the rows change, and also when the table has no
                ' rows.
                TotalizarLineas()

            Catch ex As Exception
                e.SuppressKeyPress = True
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
                ' The inner Try discards a second failure from TotalizarLineas, so no exception
                ' leaves the key handler.
                Try
                    TotalizarLineas()
                Catch
                End Try
            End Try
        End If
    End Sub

    Private Sub Txt_Tasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Tasa.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_Tasa_Leave(sender As Object, e As EventArgs) Handles Txt_Tasa.Leave
        ' This is the same recalculation as the Enter key, run when focus leaves. An invalid rate
        ' returns focus to the box. Exceptions are reported and the lines are totalled again.
        Try
            If Trim(sender.text).Length = 0 Then
                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                ' Focus is sent back to the rate box, so the user stays there until the rate is
                ' corrected.
                sender.focus()
                Exit Sub
            ElseIf CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            If DatosTraslados.Tables("LINE").Rows.Count > 0 Then

                If Cmb_Moneda.Text = "USD" Then

                    For Each Linea In DatosTraslados.Tables("LINE").Rows

                        Linea("Costo") = Linea("CostoUsd") * CDec(sender.Text)
                        Linea("Costo_UM") = Linea("Costo") / Linea("FactorUM")
                        Linea("Total") = Linea("Costo") * Linea("Cantidad")
                        Linea("TotalUsd") = Linea("CostoUsd") * Linea("Cantidad")

                    Next

                Else

                    For Each Linea In DatosTraslados.Tables("LINE").Rows

                        Linea("CostoUsd") = Linea("Costo") / CDec(sender.Text)
                        Linea("CostoUsd_UM") = Linea("CostoUsd") / Linea("FactorUM")
                        Linea("Total") = Linea("Costo") * Linea("Cantidad")
                        Linea("TotalUsd") = Linea("CostoUsd") * Linea("Cantidad")

                    Next

                End If

            End If

            TotalizarLineas()

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            Try
                TotalizarLineas()
            Catch
            End Try
        End Try

    End Sub

    Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Moneda.SelectedIndexChanged
        Try
            ' While Loaded is false the change does nothing; any exception from formatting or
            ' totalling is discarded without a message.
            If Loaded Then
                DarFormato()
                TotalizarLineas()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_TrasladoMercancia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Each function key clicks its matching button through PerformClick, so the button's own
        ' Click handler does the work.
        Select Case e.KeyCode
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F3 : Btn_Cancelar.PerformClick()
            Case Keys.F4 : Btn_Duplicar.PerformClick()
            Case Keys.F5 : Btn_Imprimir.PerformClick()
            Case Keys.F6 : Btn_BuscarTraslado.PerformClick()
            Case Keys.F7 : Btn_Preliminar.PerformClick()
            ' Escape closes the form and then disposes it.
            Case Keys.Escape : Me.Close() : Me.Dispose()
        End Select

    End Sub

    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuPrincipal.Opening
        ' Enabled and Image are copied from the matching buttons each time the menu opens, so the
        ' menu follows whatever state the buttons are in at that moment.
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

        ' Only Anular also copies Visible from its button; the list items and separators are shown
        ' according to ConfigPOS flags instead.
        MenuItemAnular.Visible = Btn_Anular.Visible
        MenuItemListaSeriales.Visible = (ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI)
        ' String.Format turns True into "True", giving the filter "Serializado = True Or IMEI =
        ' True"; the item is enabled only when at least one line matches.
        MenuItemListaSeriales.Enabled = DatosTraslados.Tables("LINE").Select(String.Format("Serializado = {0} Or IMEI = {1}", True, True)).Length > 0
        ToolStripSeparator20.Visible = (ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI)

        MenuItemListaLotes.Visible = ConfigPOS.ManejaLotes
        ' Same idea for lots: the filter is "ArtLote = True", and the item needs at least one
        ' matching line.
        MenuItemListaLotes.Enabled = DatosTraslados.Tables("LINE").Select(String.Format("ArtLote = {0}", True)).Length > 0
        ToolStripSeparator26.Visible = ConfigPOS.ManejaLotes

        MenuItemListaUbicaciones.Visible = ConfigPOS.ManejaUbicaciones
        ' Locations are enabled by any row in the UBICACIONES table, not by a filter on LINE.
        MenuItemListaUbicaciones.Enabled = DatosTraslados.Tables("UBICACIONES").Rows.Count > 0
        ToolStripSeparator15.Visible = ConfigPOS.ManejaUbicaciones

        ' When FromFormSolicitudes is true, the copy-request item and its separator are both
        ' hidden and disabled.
        MenuItemCopiarSolicitud.Visible = Not FromFormSolicitudes
        MenuItemCopiarSolicitud.Enabled = Not FromFormSolicitudes
        ToolStripSeparator27.Visible = Not FromFormSolicitudes

    End Sub

    Private Sub MenuItemListaSeriales_Click(sender As Object, e As EventArgs) Handles MenuItemListaSeriales.Click

        ' The serials window gets a DataSet.Copy, so edits made there do not reach DatosTraslados;
        ' ShowDialog blocks until that window closes.
        Dim fSeriales As New Frm_ListaSerialesDocumento() With {.StartPosition = FormStartPosition.CenterScreen, .DatosDocumento = DatosTraslados.Copy(), .FormOrigen = Name, .TopMost = True}

        fSeriales.BringToFront()
        fSeriales.ShowDialog()

    End Sub

    Private Sub MenuItemListaLotes_Click(sender As Object, e As EventArgs) Handles MenuItemListaLotes.Click

        ' Lots use the same pattern: a copied data set, the caller's Name as FormOrigen, TopMost,
        ' and a modal show.
        Dim fLotes As New Frm_ListaLotesDocumento() With {.StartPosition = FormStartPosition.CenterScreen, .DatosDocumento = DatosTraslados.Copy(), .FormOrigen = Name, .TopMost = True}

        fLotes.BringToFront()
        fLotes.ShowDialog()

    End Sub

    Private Sub MenuItemListaUbicaciones_Click(sender As Object, e As EventArgs) Handles MenuItemListaUbicaciones.Click

        ' Locations follow the same copy-and-show-modal pattern as the serials and lots lists.
        Dim fUbicaciones As New Frm_ListaUbicacionesDocumento() With {.StartPosition = FormStartPosition.CenterScreen, .DatosDocumento = DatosTraslados.Copy(), .FormOrigen = Name, .TopMost = True}

        fUbicaciones.BringToFront()
        fUbicaciones.ShowDialog()

    End Sub

    Private Sub MenuItemCopiarSolicitud_Click(sender As Object, e As EventArgs) Handles MenuItemCopiarSolicitud.Click
        ' The search dialog is driven by the Caso key string; nothing runs in this method after
        ' ShowDialog returns.
        Dim fBuscador As New Frm_Busqueda() With
        {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS",
            .Text = "Buscar Solicitud"
        }

        fBuscador.Lbl_Buscar.Text = "Nro. Doc."
        fBuscador.Txt_Filtro.Focus()
        fBuscador.ShowDialog()

    End Sub

End Class
