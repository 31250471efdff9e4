' Handles the keyboard, focus and check-state events for a promotion editing form's quantity,
' price-range, weekday, birthday, loyalty and tiered-discount options. Lookup buttons open a modal
' search dialog that is set up only with a case string and captions. Numeric text boxes are
' filtered on each keystroke, set to zero when empty, and checked when Enter is pressed and again
' when they lose focus. Option checkboxes enable or disable their dependent controls, and turning
' an option off also resets those controls' values. The tiered discount grid is edited through its
' bound DataTable, whose NroLinea column is kept numbered 1..n so that a grid row can be mapped
' back to a table position for deletion.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the search dialog modally with the price-list case string and disposes it once
    ''' ShowDialog returns; nothing is read back from the dialog here, so any chosen value has to be
    ''' written to this form by the dialog itself.
    ''' </summary>
    Private Sub Btn_ListasPrecios_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ListasPrecios.Click
        Dim _Frm As New Frm_Busqueda
        With _Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_LISTASPRECIO_PROMOCION"
            .Text = "Buscar Listas de precios"
            .Lbl_Buscar.Text = "Id. Lista de Precios/Nombre"
            ' Focus is requested before ShowDialog, while the dialog is not yet visible.
            .Txt_Filtro.Focus()
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same modal search pattern as the price-list button, using the loyalty case string and
    ''' captions.
    ''' </summary>
    Private Sub Btn_BuscarFidelizaciones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_BuscarFidelizaciones.Click
        Dim _Frm As New Frm_Busqueda
        With _Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"
            .Text = "Buscar Fidelizacion"
            .Lbl_Buscar.Text = "Id. Fidelizacion/Nombre"
            .Txt_Filtro.Focus()
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Same modal search pattern, using the customer-type case string; Btn_EliminarTipoCliente
    ''' below undoes the selection by blanking Txt_TipoCliente.
    ''' </summary>
    Private Sub Btn_BuscarTipoCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_BuscarTipoCliente.Click
        Dim _Frm As New Frm_Busqueda
        With _Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "TIPO_CLIENTE_SELECTOR_PROMO"
            .Text = "Buscar Tipo Cliente"
            .Lbl_Buscar.Text = "Id. Tipo/Descripción"
            .Txt_Filtro.Focus()
            .ShowDialog()
            .Dispose()
        End With
    End Sub


    Private Sub Btn_EliminarTipoCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_EliminarTipoCliente.Click
        Txt_TipoCliente.Text = ""
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts that are active while BindingNavigator1 has focus; F2 to F5 reuse the
    ''' existing button handlers through PerformClick instead of duplicating their logic.
    ''' </summary>
    Private Sub BindingNavigator1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BindingNavigator1.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarPromo.PerformClick()
            Case Keys.F4
                Btn_duplicar.PerformClick()
            Case Keys.F5
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                ' Escape closes the form and then disposes it through the base class.
                Me.Close()
                MyBase.Dispose()
        End Select
    End Sub

#Region "Cantidades OLD, no activos"
    ''' <summary>
    ''' Every keystroke goes through SoloNum first; only Enter runs the check. An empty field
    ''' becomes 0 and is rejected, and a nonzero amount moves focus to the amount-to-pay field with
    ''' its text selected.
    ''' </summary>
    Private Sub Txt_PorCadaArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorCadaArticulo.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PorCadaArticulo.Text)) = 0 Then
                Txt_PorCadaArticulo.Text = 0
            End If
            If CDec(Txt_PorCadaArticulo.Text) = 0 Then
                MensajeLocal("La cantidad a llevar debe ser mayor a cero", TIPO_MSJ.ALERTA)
                Txt_PorCadaArticulo.Focus()
            Else
                Txt_PorCadaPagar.Focus()
                Txt_PorCadaPagar.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Enter the amount to pay must be nonzero and must not exceed the amount to take; for
    ''' example, take 3 and pay 4 is rejected, while take 3 and pay 2 passes. Focus stays in the
    ''' field when a check fails.
    ''' </summary>
    Private Sub Txt_PorCadaPagar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorCadaPagar.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PorCadaPagar.Text)) = 0 Then
                Txt_PorCadaPagar.Text = 0
            End If
            If CDec(Txt_PorCadaPagar.Text) = 0 Then
                MensajeLocal("La cantidad a pagar debe ser mayor a cero", TIPO_MSJ.ALERTA)
                Txt_PorCadaPagar.Focus()
            ElseIf CDec(Txt_PorCadaPagar.Text) > CDec(Txt_PorCadaArticulo.Text) Then
                MensajeLocal("La cantidad a pagar no puede ser mayor a la cantidad a llevar", TIPO_MSJ.ALERTA)
                Txt_PorCadaPagar.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling as the amount-to-take field: zero is rejected, and any other value moves
    ''' focus to the unit discount percentage.
    ''' </summary>
    Private Sub Txt_PorcUnidades_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorcUnidades.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PorcUnidades.Text)) = 0 Then
                Txt_PorcUnidades.Text = 0
            End If
            If CDec(Txt_PorcUnidades.Text) = 0 Then
                MensajeLocal("La cantidad a llevar debe ser mayor a cero", TIPO_MSJ.ALERTA)
                Txt_PorcUnidades.Focus()
            Else
                Txt_PorcUnidadesDescuento.Focus()
                Txt_PorcUnidadesDescuento.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The percentage is rejected at 100 or above, so 99.99 is the largest value the message
    ''' allows; zero and an empty field (set to 0) are accepted here.
    ''' </summary>
    Private Sub Txt_PorcUnidadesDescuento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorcUnidadesDescuento.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PorcUnidadesDescuento.Text)) = 0 Then
                Txt_PorcUnidadesDescuento.Text = 0
            End If
            If CDec(Txt_PorcUnidadesDescuento.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                Txt_PorcUnidadesDescuento.Focus()
                Txt_PorcUnidadesDescuento.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same 100-or-above percentage check as the unit discount field.
    ''' </summary>
    Private Sub Txt_PorcArticuloDescuento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorcArticuloDescuento.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PorcArticuloDescuento.Text)) = 0 Then
                Txt_PorcArticuloDescuento.Text = 0
            End If
            If CDec(Txt_PorcArticuloDescuento.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                Txt_PorcArticuloDescuento.Focus()
                Txt_PorcArticuloDescuento.SelectAll()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' On Enter an empty minimum becomes 0, a negative minimum is rejected, and any other value
    ''' moves focus to the maximum price.
    ''' </summary>
    Private Sub Txt_PrecioMin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PrecioMin.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PrecioMin.Text)) = 0 Then
                Txt_PrecioMin.Text = 0
            End If
            If CDec(Txt_PrecioMin.Text) < 0 Then
                MensajeLocal("El precio minimo debe ser mayor o igual a cero", TIPO_MSJ.ALERTA)
                Txt_PrecioMin.Focus()
            Else
                Txt_PrecioMax.Focus()
                Txt_PrecioMax.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Enter the maximum must be at least the current minimum; for example, minimum 10 and
    ''' maximum 8 is rejected and the text is reselected, while equal values pass.
    ''' </summary>
    Private Sub Txt_PrecioMax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PrecioMax.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_PrecioMax.Text)) = 0 Then
                Txt_PrecioMax.Text = 0
            End If
            If CDec(Txt_PrecioMax.Text) < CDec(Txt_PrecioMin.Text) Then
                MensajeLocal("El precio maximo debe ser mayor o igual a precio minimo", TIPO_MSJ.ALERTA)
                Txt_PrecioMax.Focus()
                Txt_PrecioMax.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Despite its name this handles KeyDown. Keys are filtered by SoloNumEntero, and Enter moves
    ''' focus to the days-after field.
    ''' </summary>
    Private Sub Txt_DiasAntesCumple_KeyPress(sender As Object, e As KeyEventArgs) Handles Txt_DiasAntesCumple.KeyDown
        Call SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_DiasDespuesCumple.Focus()
            Txt_DiasDespuesCumple.SelectAll()
        End If
    End Sub


    ''' <summary>
    ''' Also wired to KeyDown; Enter is only consumed, because this is the last field in the
    ''' birthday interval.
    ''' </summary>
    Private Sub Txt_DiasDespuesCumple_KeyPress(sender As Object, e As KeyEventArgs) Handles Txt_DiasDespuesCumple.KeyDown
        Call SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' One KeyPress handler shared by every decimal entry box, including the tier and payment
    ''' fields. It runs DecimalPointComa on each character, while the KeyDown handlers above do
    ''' their own filtering and Enter checks.
    ''' </summary>
    Private Sub Txt_PrecioMin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        Txt_PorCadaArticulo.KeyPress, Txt_PorCadaPagar.KeyPress, Txt_PorcUnidades.KeyPress, Txt_PorcUnidadesDescuento.KeyPress, _
        Txt_PorcArticuloDescuento.KeyPress, Txt_PrecioMin.KeyPress, Txt_PrecioMax.KeyPress, Txt_SegunUnds.KeyPress, Txt_SegunUndsPorcDesc.KeyPress, _
        Txt_CantidadListaPrecioEspecial.KeyPress, Txt_CantidadListaPrecioPorPagoUSD.KeyPress, Txt_PorcDescFormaPago.KeyPress
        Call DecimalPointComa(sender, e)
    End Sub

#Region "Cantidades OLD, no activos"
    ''' <summary>
    ''' Repeats the pay-versus-take check when focus leaves. An empty text becomes 0 formatted with
    ''' two decimals, and any conversion failure, for example non-numeric text in either field,
    ''' resets this field to that value.
    ''' </summary>
    Private Sub Txt_PorCadaPagar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PorCadaPagar.LostFocus
        Try
            If Txt_PorCadaPagar.Text = "" Then
                Txt_PorCadaPagar.Text = FormatNumber(0, 2)
            End If
            If CDec(Txt_PorCadaPagar.Text) > CDec(Txt_PorCadaArticulo.Text) Then
                MensajeLocal("La cantidad a pagar no puede ser mayor a la cantidad a llevar", TIPO_MSJ.ALERTA)
                Txt_PorCadaPagar.Focus()
            End If
        Catch ex As Exception
            Txt_PorCadaPagar.Text = FormatNumber(0, 2)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the 100-or-above percentage check on focus loss; a failed conversion resets the
    ''' field to 0 with two decimals.
    ''' </summary>
    Private Sub Txt_PorcUnidadesDescuento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PorcUnidadesDescuento.LostFocus
        Try
            If Txt_PorcUnidadesDescuento.Text = "" Then
                Txt_PorcUnidadesDescuento.Text = FormatNumber(0, 2)
            End If
            If CDec(Txt_PorcUnidadesDescuento.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                Txt_PorcUnidadesDescuento.Focus()
                Txt_PorcUnidadesDescuento.SelectAll()
            End If
        Catch ex As Exception
            Txt_PorcUnidadesDescuento.Text = FormatNumber(0, 2)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus-loss percentage check as the unit discount field.
    ''' </summary>
    Private Sub Txt_PorcArticuloDescuento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PorcArticuloDescuento.LostFocus
        Try
            If Txt_PorcArticuloDescuento.Text = "" Then
                Txt_PorcArticuloDescuento.Text = FormatNumber(0, 2)
            End If
            If CDec(Txt_PorcArticuloDescuento.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                Txt_PorcArticuloDescuento.Focus()
                Txt_PorcArticuloDescuento.SelectAll()
            End If
        Catch ex As Exception
            Txt_PorcArticuloDescuento.Text = FormatNumber(0, 2)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Only fills an empty or blank minimum with 0 formatted to two decimals; the range itself is
    ''' checked from the maximum field.
    ''' </summary>
    Private Sub Txt_PrecioMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PrecioMin.LostFocus
        Try
            If Len(Trim(Txt_PrecioMin.Text)) = 0 Then
                Txt_PrecioMin.Text = FormatNumber(0, 2)
            End If
        Catch ex As Exception
            Txt_PrecioMin.Text = FormatNumber(0, 2)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the maximum-versus-minimum check on focus loss. If either text cannot be converted,
    ''' the maximum is reset to 0 with two decimals.
    ''' </summary>
    Private Sub Txt_PrecioMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PrecioMax.LostFocus
        Try
            If Len(Trim(Txt_PrecioMax.Text)) = 0 Then
                Txt_PrecioMax.Text = FormatNumber(0, 2)
            End If
            If CDec(Txt_PrecioMax.Text) < CDec(Txt_PrecioMin.Text) Then
                MensajeLocal("El precio maximo debe ser mayor o igual al precio minimo", TIPO_MSJ.ALERTA)
                Txt_PrecioMax.Focus()
                Txt_PrecioMax.SelectAll()
            End If
        Catch ex As Exception
            Txt_PrecioMax.Text = FormatNumber(0, 2)
        End Try
    End Sub

#Region "Otras opciones"
    ''' <summary>
    ''' Checking "all days" ticks each weekday; unchecking it leaves the weekdays as they are. Each
    ''' weekday set to True raises the handler below, which acts only on unchecking, so no feedback
    ''' loop occurs.
    ''' </summary>
    Private Sub Chk_diasTodos_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_diasTodos.CheckedChanged
        If Chk_diasTodos.Checked = True Then
            Chk_lunes.Checked = True
            Chk_martes.Checked = True
            Chk_miercoles.Checked = True
            Chk_jueves.Checked = True
            Chk_viernes.Checked = True
            Chk_sabado.Checked = True
            Chk_domingo.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by the seven weekday boxes: clearing any one of them clears "all days". Checked is
    ''' read late-bound through sender.
    ''' </summary>
    Private Sub Chk_lunes_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_domingo.CheckedChanged, Chk_sabado.CheckedChanged,
        Chk_viernes.CheckedChanged, Chk_jueves.CheckedChanged, Chk_miercoles.CheckedChanged, Chk_martes.CheckedChanged,
        Chk_lunes.CheckedChanged
        If Not sender.Checked Then
            Chk_diasTodos.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The two stock-mode radios are usable only while the stock option is checked; their checked
    ''' state is kept when they are disabled.
    ''' </summary>
    Private Sub Chk_PorExistencia_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PorExistencia.CheckedChanged
        If Chk_PorExistencia.Checked = True Then
            Rd_Stocktotal.Enabled = True
            Rd_StockEspecifico.Enabled = True
        Else
            Rd_Stocktotal.Enabled = False
            Rd_StockEspecifico.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both branches reset minimum and maximum to 0, so toggling the price-range option always
    ''' discards the previous range; only the Enabled state differs.
    ''' </summary>
    Private Sub Chk_EntrePrecios_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_EntrePrecios.CheckedChanged
        If Chk_EntrePrecios.Checked = True Then
            Txt_PrecioMin.Text = 0
            Txt_PrecioMin.Enabled = True
            Txt_PrecioMax.Text = 0
            Txt_PrecioMax.Enabled = True
        Else
            Txt_PrecioMin.Text = 0
            Txt_PrecioMin.Enabled = False
            Txt_PrecioMax.Text = 0
            Txt_PrecioMax.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking the option blanks the chosen price lists as well as disabling the lookup button.
    ''' </summary>
    Private Sub Chk_AplicaraListasPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_AplicaraListasPrecio.CheckedChanged
        If Chk_AplicaraListasPrecio.Checked = True Then
            Btn_ListasPrecios.Enabled = True
        Else
            Txt_ListasPrecio.Text = ""
            Btn_ListasPrecios.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the option enables the two radios but keeps the search button disabled; the button
    ''' is enabled only once the selected-loyalties radio is checked. Unchecking forces "all",
    ''' blanks the selection and disables every related control.
    ''' </summary>
    Private Sub Chk_Fidelizacion_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Fidelizacion.CheckedChanged
        If Chk_Fidelizacion.Checked = True Then
            Rb_TodasFidelizaciones.Enabled = True
            Rb_FidelizacionesSeleccionadas.Enabled = True
            Btn_BuscarFidelizaciones.Enabled = False
        Else
            Rb_TodasFidelizaciones.Checked = True
            Rb_TodasFidelizaciones.Enabled = False
            Rb_FidelizacionesSeleccionadas.Enabled = False
            Txt_Fidelizaciones.Text = ""
            Btn_BuscarFidelizaciones.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Turning the birthday option off forces the single-day mode and disables the four modes.
    ''' Disabling the interval radio raises its EnabledChanged handler, which disables and resets
    ''' the day-count fields.
    ''' </summary>
    Private Sub Chk_Cumpleanos_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Cumpleanos.CheckedChanged
        If Chk_Cumpleanos.Checked = True Then
            RB_SoloDiaCumple.Enabled = True
            RB_SemanaCumple.Enabled = True
            RB_MesCumple.Enabled = True
            RB_IntervaloDiasCumple.Enabled = True
        Else
            RB_SoloDiaCumple.Checked = True
            RB_SoloDiaCumple.Enabled = False
            RB_SemanaCumple.Enabled = False
            RB_MesCumple.Enabled = False
            RB_IntervaloDiasCumple.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The day-count fields are usable only in interval mode; leaving that mode resets both counts
    ''' to "1".
    ''' </summary>
    Private Sub RB_IntervaloDiasCumple_CheckedChanged(sender As Object, e As EventArgs) Handles RB_IntervaloDiasCumple.CheckedChanged
        If RB_IntervaloDiasCumple.Checked = True Then
            Txt_DiasAntesCumple.Enabled = True
            Txt_DiasDespuesCumple.Enabled = True
        Else
            Txt_DiasAntesCumple.Enabled = False
            Txt_DiasDespuesCumple.Enabled = False
            Txt_DiasAntesCumple.Text = "1"
            Txt_DiasDespuesCumple.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the CheckedChanged handler so that the fields also follow the radio's Enabled state,
    ''' for example when the birthday option is turned off while interval mode is selected.
    ''' </summary>
    Private Sub RB_IntervaloDiasCumple_EnabledChanged(sender As Object, e As EventArgs) Handles RB_IntervaloDiasCumple.EnabledChanged
        If RB_IntervaloDiasCumple.Enabled = True Then
            Txt_DiasAntesCumple.Enabled = True
            Txt_DiasDespuesCumple.Enabled = True
        Else
            Txt_DiasAntesCumple.Enabled = False
            Txt_DiasDespuesCumple.Enabled = False
            Txt_DiasAntesCumple.Text = "1"
            Txt_DiasDespuesCumple.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Selecting total stock unchecks the specific-stock radio and disables txt_CantidadEnPromo.
    ''' The Else assignment sets a value the radio already has, so it raises no further event, and
    ''' nothing here re-enables the quantity box.
    ''' </summary>
    Private Sub Rd_Stocktotal_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_Stocktotal.CheckedChanged
        If Rd_Stocktotal.Checked = True Then
            Rd_StockEspecifico.Checked = False
            txt_CantidadEnPromo.Enabled = False
        Else
            Rd_Stocktotal.Checked = False
        End If
    End Sub

    Private Sub Rd_Iguales_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_Iguales.CheckedChanged
    End Sub

    Private Sub Rd_IgualesDiferentes_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_IgualesDiferentes.CheckedChanged
    End Sub

    Private Sub Rd_Diferentes_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_Diferentes.CheckedChanged
    End Sub

    ''' <summary>
    ''' The search button works only while specific loyalties are chosen. Leaving that mode switches
    ''' back to "all" and blanks the selection, so no stale list remains.
    ''' </summary>
    Private Sub Rb_FidelizacionesSeleccionadas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FidelizacionesSeleccionadas.CheckedChanged
        If Rb_FidelizacionesSeleccionadas.Checked = True Then
            Btn_BuscarFidelizaciones.Enabled = True
        Else
            Rb_TodasFidelizaciones.Checked = True
            Txt_Fidelizaciones.Text = ""
            Btn_BuscarFidelizaciones.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user changes the combo, not when code sets the
    ''' selection, so loading a promotion does not rerun AsignaGruBxVisiblePromo through this
    ''' handler.
    ''' </summary>
    Private Sub Cbo_TipoPromo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cbo_TipoPromo.SelectionChangeCommitted
        AsignaGruBxVisiblePromo()
    End Sub

    ''' <summary>
    ''' Adds one tier to the units-to-discount table. Both inputs must be positive, and each new
    ''' tier must have more units and a higher percentage than the last row in the grid. For
    ''' example, with a last row of 5 units at 10%, entering 3 units, or 6 units at 10%, is
    ''' rejected, while 6 units at 15% is added.
    ''' </summary>
    Private Sub Btn_AgregarSegunUndsPorcDesc_Click(sender As Object, e As EventArgs) Handles Btn_AgregarSegunUndsPorcDesc.Click
        ' Empty inputs become 0 so that the CDec calls below do not fail on blank text; the zero
        ' checks that follow then reject them.
        If Len(Trim(Txt_SegunUnds.Text)) = 0 Then
            Txt_SegunUnds.Text = 0
        End If
        If Len(Trim(Txt_SegunUndsPorcDesc.Text)) = 0 Then
            Txt_SegunUndsPorcDesc.Text = 0
        End If
        If CDec(Txt_SegunUnds.Text) = 0 Then
            MensajeLocal("La cantidad a llevar debe ser mayor a cero", TIPO_MSJ.ALERTA)
            Txt_SegunUnds.Focus()
            Txt_SegunUnds.SelectAll()
        Else
            If CDec(Txt_SegunUndsPorcDesc.Text) = 0 Then
                MensajeLocal("El porcentaje de descuento a aplicar debe ser mayor a cero", TIPO_MSJ.ALERTA)
                Txt_SegunUndsPorcDesc.Focus()
                Txt_SegunUndsPorcDesc.SelectAll()
            Else
                ' Zero was already rejected above, so this branch catches negative and tiny
                ' positive amounts; for example, -2 converts to -2.0, which is below 0.000001.
                If CDbl(CDec(Txt_SegunUnds.Text)) < 0.000001 Then
                    MensajeLocal("Debe ingresar un cantidad valida", TIPO_MSJ.ALERTA)
                    Txt_SegunUnds.Focus()
                    Txt_SegunUnds.SelectAll()
                Else
                    If CDbl(CDec(Txt_SegunUndsPorcDesc.Text)) < 0.000001 Then
                        MensajeLocal("Debe ingresar un porcentaje de descuento a aplicar válido", TIPO_MSJ.ALERTA)
                        Txt_SegunUndsPorcDesc.Focus()
                        Txt_SegunUndsPorcDesc.SelectAll()
                    Else
                        If Grd_SegunUndPorcDesc.RowCount > 0 Then 'si hay alguna linea mayor a cero, se debe validar que la cantidad sea mayor a la linea anterior
                            If CDec(Txt_SegunUnds.Text) <= CDec(Grd_SegunUndPorcDesc.Rows(Grd_SegunUndPorcDesc.RowCount - 1).Cells("CantidadVenta").Value) Then 'determina que la cantidad a llevar debe ser mayor a la cantidad de la linea anterior
                                MensajeLocal("La cantidad de unidades no puede ser menor o igual al anterior", TIPO_MSJ.ALERTA)
                                Txt_SegunUnds.Focus()
                                Txt_SegunUnds.SelectAll()
                                Exit Sub
                            End If
                        End If

                        ' This condition always holds at this point, because zero and negative
                        ' percentages were rejected above.
                        If CDec(Txt_SegunUndsPorcDesc.Text) > 0 Then 'si el porcentaje es diferente de cero
                            If Grd_SegunUndPorcDesc.RowCount > 0 Then 'si hay alguna linea mayor a cero, se debe validar que el porcentaje sea mayor a la linea anterior
                                If CDec(Txt_SegunUndsPorcDesc.Text) <= CDec(Grd_SegunUndPorcDesc.Rows(Grd_SegunUndPorcDesc.RowCount - 1).Cells("PorcDescuento").Value) Then 'determina que el porcentaje debe ser mayor a la linea anterior
                                    MensajeLocal("El porcentaje de descunto no puede ser menor o igual al anterior", TIPO_MSJ.ALERTA)
                                    Txt_SegunUndsPorcDesc.Focus()
                                    Txt_SegunUndsPorcDesc.SelectAll()
                                    Exit Sub
                                End If
                            End If
                        End If

                        ' The 100 percent cap is checked only after the ordering checks, so a
                        ' value such as 120 after a 10% tier still reaches this message.
                        If CDec(Txt_SegunUndsPorcDesc.Text) >= 100 Then
                            MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                            Txt_SegunUndsPorcDesc.Focus()
                            Txt_SegunUndsPorcDesc.SelectAll()
                        Else
                            Dim _Tabla As New DataTable
                            Dim _NewRow As DataRow

                            ' The grid's DataSource is used as the table, so rows added here show
                            ' directly in the grid. The DataTable created by New on the line above
                            ' is replaced by this assignment.
                            _Tabla = Grd_SegunUndPorcDesc.DataSource
                            _NewRow = _Tabla.NewRow()
                            _NewRow("Codigo") = Txt_Codigo.Text
                            ' NroLinea is the 1-based position in the table; the delete handler
                            ' relies on this to find the row to remove.
                            _NewRow("NroLinea") = _Tabla.Rows.Count + 1
                            _NewRow("CantidadVenta") = Txt_SegunUnds.Text
                            ' Tiers of this kind store only a unit count and a percentage, so the
                            ' pay quantity and price are stored as 0.
                            _NewRow("CantidadPagar") = 0
                            _NewRow("PorcDescuento") = Txt_SegunUndsPorcDesc.Text
                            _NewRow("PrecioPagar") = 0
                            _Tabla.Rows.Add(_NewRow)
                            ' AcceptChanges marks the added row as unchanged, so the table keeps
                            ' no pending-change state for these rows.
                            _Tabla.AcceptChanges()
                            Call DarFormatoSegunUndPorcDesc()

                            ' Clearing both inputs and refocusing the units box lets the user type
                            ' the next tier at once.
                            Txt_SegunUnds.Text = FormatNumber(0, 2)
                            Txt_SegunUndsPorcDesc.Text = FormatNumber(0, 2)
                            Txt_SegunUnds.Focus()
                            Txt_SegunUnds.SelectAll()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Btn_EliminaSegunUndsPorcDesc_Click(sender As Object, e As EventArgs) Handles Btn_EliminaSegunUndsPorcDesc.Click
        Dim _Tabla As New DataTable
        _Tabla = Grd_SegunUndPorcDesc.DataSource

        If _Tabla.Rows.Count > 0 Then
            Try
                If Grd_SegunUndPorcDesc.Rows.Count = 0 Then
                    Exit Sub
                End If

                ' The table index comes from NroLinea rather than the grid row index; this works
                ' only while NroLinea equals position plus one, which the Add handler and the
                ' renumbering loop maintain.
                Dim Fila As Integer = Grd_SegunUndPorcDesc.CurrentRow.Cells("NroLinea").Value - 1 'determina la fila en el grid

                _Tabla.Rows.RemoveAt(Fila)
                _Tabla.AcceptChanges()
                Dim i As Integer = 0 'inicializa la fila en el grid
                ' Renumbering goes in table order, so NroLinea again equals position plus one
                ' after the removal.
                For Each row As DataRow In _Tabla.Rows 'ejecuta el ciclo hasta recorrer todas las filas
                    i = i + 1
                    row("NroLinea") = i
                Next
                _Tabla.AcceptChanges()
                Grd_SegunUndPorcDesc.Refresh()

            Catch

            End Try
        Else
            MensajeLocal("No exiten datos para eliminar.", TIPO_MSJ.ALERTA)
        End If
        ' Formatting is applied again on every path, including an empty table or an exception
        ' swallowed by the empty Catch above.
        Call DarFormatoSegunUndPorcDesc()
    End Sub


End Class
