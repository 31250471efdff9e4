Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar

Partial Public Class Frm_Fidelizacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancel only resets the screen through LimpiarControles.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' LimpiarControles also calls Correlativo, so cancelling fetches the next code from the
        ' service again instead of leaving the code field blank.
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Properties and label text are set on the search form before it opens. Nothing here reads a
    ''' result back from it after ShowDialog returns.
    ''' </summary>
    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim Frm As New Frm_Busqueda With
    {.StartPosition = FormStartPosition.CenterScreen,
    .Caso = "BUSCAR_FIDELIZACION",
    .Text = "Buscar fidelización"}
        Frm.Lbl_Buscar.Text = "Id. fidelización/Nombre"
        Frm.Txt_Filtro.Focus()
        ' The search window is modal, and this line blocks until it closes.
        Frm.ShowDialog()
        ' A form shown with ShowDialog is only hidden when it closes, not disposed, so it is
        ' released here explicitly.
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Only the first row of the first table is used. If there is no table or no row, the form is
    ''' left exactly as it was. A null column falls back to "", False, 0 or -1.
    ''' </summary>
    Public Sub BuscarFidelizacion(Codigo As String)
        Try
            ' DatosFidelizacion is replaced even when the lookup finds nothing. The save handler
            ' writes into row 0 of this same dataset. After a successful lookup, a save therefore
            ' updates the found row. After an empty result, a save adds a row to the empty table
            ' the service returned.
            DatosFidelizacion = Globales.Ws.GetFidelizacionSelectByCodigo(Codigo)
            If DatosFidelizacion.Tables.Count > 0 Then
                If DatosFidelizacion.Tables(0).Rows.Count > 0 Then
                    ' Each column is read twice, once for the null test and once for the value,
                    ' which is then converted implicitly to the control property's type.
                    Txt_CodFidelizacion.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("Codigo")), "", DatosFidelizacion.Tables(0).Rows(0)("Codigo"))
                    Txt_NombreFidelizacion.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("Nombre")), "", DatosFidelizacion.Tables(0).Rows(0)("Nombre"))
                    Chk_Bloqueado.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("Bloqueado")), False, DatosFidelizacion.Tables(0).Rows(0)("Bloqueado"))
                    ' The checkbox is set before its percentage. If it goes from True to False,
                    ' its handler zeroes Txt_PorcDescFidelidad, and the next line then writes the
                    ' stored value over that zero.
                    Chk_Descuento.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("DescuentoFidelidad")), False, DatosFidelizacion.Tables(0).Rows(0)("DescuentoFidelidad"))
                    Txt_PorcDescFidelidad.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorcDescuentoFidelidad")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorcDescuentoFidelidad"))
                    ' If this value changes, Chk_AcumulaPuntos_CheckedChanged resets the radio
                    ' buttons, the redemption checkboxes and the max and minimum point fields.
                    ' Every one of those is assigned after this line, so the loaded values
                    ' survive. If the value does not change, no reset runs and the text boxes keep
                    ' their previous enabled states.
                    Chk_AcumulaPuntos.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PuntosFidelidad")), False, DatosFidelizacion.Tables(0).Rows(0)("PuntosFidelidad"))
                    Txt_MaxPuntosAGanar.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MaxPuntosGanadosPorFactura")), 0, DatosFidelizacion.Tables(0).Rows(0)("MaxPuntosGanadosPorFactura"))
                    ' A null falls back to 0, which converts to False here. This depends on late
                    ' binding with Option Strict Off, as do the "sender.Checked" calls below.
                    Rb_ConsumoEnFactura.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("GananciaPorConsumo")), 0, DatosFidelizacion.Tables(0).Rows(0)("GananciaPorConsumo"))
                    ' Unchecking Rb_ConsumoEnFactura zeroes these three amounts through its
                    ' handler. They are assigned only after the radio button for that reason.
                    Txt_MinConsumo.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MontoMinEnConsumo")), 0, DatosFidelizacion.Tables(0).Rows(0)("MontoMinEnConsumo"))
                    Txt_PorCadaUsdConsumo.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorCadaUSD")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorCadaUSD"))
                    Txt_PuntosGanarPorConsumo.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PuntosGanadosPorCadaUSD")), 0, DatosFidelizacion.Tables(0).Rows(0)("PuntosGanadosPorCadaUSD"))
                    ' The product radio button is set before its unit and point fields for the
                    ' same reason: its handler zeroes them when it is unchecked.
                    Rb_ProdSeleccionado.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("GananciaPorArtSeleccionados")), False, DatosFidelizacion.Tables(0).Rows(0)("GananciaPorArtSeleccionados"))
                    Txt_UnidadesProductoSelecionado.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorCadaXUnidades")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorCadaXUnidades"))
                    Txt_PuntosGanarProdSelecionado.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PuntosGanadosPorCadaXUnidades")), 0, DatosFidelizacion.Tables(0).Rows(0)("PuntosGanadosPorCadaXUnidades"))
                    Txt_MinPtosCanje.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MinPtosParaCaje")), 0, DatosFidelizacion.Tables(0).Rows(0)("MinPtosParaCaje"))
                    Chk_DescAdicionalPorCanje.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorDescuentoAdicional")), False, DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorDescuentoAdicional"))
                    Txt_PorCadaPtoCanje.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorCadaXPtosCanjeado")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorCadaXPtosCanjeado"))
                    Txt_PorcDescCanje.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorcDescPorCadaXPtosCanjeado")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorcDescPorCadaXPtosCanjeado"))
                    Txt_MaxPorcDescCanje.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MaxPorcDescAdicional")), 0, DatosFidelizacion.Tables(0).Rows(0)("MaxPorcDescAdicional"))
                    Chk_ProducctosPorPuntos.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorProductos")), False, DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorProductos"))
                    ' The fallback -1 matches none of the values 1 to 10 that LlenarComboNivel
                    ' binds, so a null level does not select any real level.
                    Cbo_Nivel.SelectedValue = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("NivelJerarquia")), -1, DatosFidelizacion.Tables(0).Rows(0)("NivelJerarquia"))
                    Txt_PtosParaNivel.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PtosParaNivel")), 0, DatosFidelizacion.Tables(0).Rows(0)("PtosParaNivel"))
                    Chk_PagoUsdPorCanje.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorUSD")), False, DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorUSD"))
                    Txt_PorCadaPtoCanjeFPUsd.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorCadaPtsCanjeFomaPagoUSD")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorCadaPtsCanjeFomaPagoUSD"))
                    Txt_MontUsdCanje.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MontoUsdPorCadaPtsCanjeado")), 0, DatosFidelizacion.Tables(0).Rows(0)("MontoUsdPorCadaPtsCanjeado"))
                    Txt_MaxMontUsdCanje.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MaxMontoUsdPorCanje")), 0, DatosFidelizacion.Tables(0).Rows(0)("MaxMontoUsdPorCanje"))
                    Chk_CashBack.Checked = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("CanjePtosCashBack")), False, DatosFidelizacion.Tables(0).Rows(0)("CanjePtosCashBack"))
                    Txt_PorCadaPtoCashBackUsd.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("PorCadaPtsCashBack")), 0, DatosFidelizacion.Tables(0).Rows(0)("PorCadaPtsCashBack"))
                    Txt_MontUsdCashBack.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MontoUsdPorCadaPtsCashBack")), 0, DatosFidelizacion.Tables(0).Rows(0)("MontoUsdPorCadaPtsCashBack"))
                    Txt_MaxMontUsdCashBack.Text = If(IsDBNull(DatosFidelizacion.Tables(0).Rows(0)("MaxMontoUsdCashBack")), 0, DatosFidelizacion.Tables(0).Rows(0)("MaxMontoUsdCashBack"))

                    ' This formatting pass runs after every assignment. CDec parses each text with
                    ' the current culture and FormatNumber rewrites it with two decimals. For
                    ' example, a stored 12.5 becomes "12.50", and a null, which was filled as 0,
                    ' becomes "0.00".
                    Txt_PorcDescFidelidad.Text = FormatNumber(CDec(Txt_PorcDescFidelidad.Text), 2)
                    Txt_MaxPuntosAGanar.Text = FormatNumber(CDec(Txt_MaxPuntosAGanar.Text), 2)
                    Txt_MinConsumo.Text = FormatNumber(CDec(Txt_MinConsumo.Text), 2)
                    Txt_PorCadaUsdConsumo.Text = FormatNumber(CDec(Txt_PorCadaUsdConsumo.Text), 2)
                    Txt_PuntosGanarPorConsumo.Text = FormatNumber(CDec(Txt_PuntosGanarPorConsumo.Text), 2)
                    Txt_UnidadesProductoSelecionado.Text = FormatNumber(CDec(Txt_UnidadesProductoSelecionado.Text), 2)
                    Txt_PuntosGanarProdSelecionado.Text = FormatNumber(CDec(Txt_PuntosGanarProdSelecionado.Text), 2)
                    Txt_MinPtosCanje.Text = FormatNumber(CDec(Txt_MinPtosCanje.Text), 2)
                    Txt_PorCadaPtoCanje.Text = FormatNumber(CDec(Txt_PorCadaPtoCanje.Text), 2)
                    Txt_PorcDescCanje.Text = FormatNumber(CDec(Txt_PorcDescCanje.Text), 2)
                    Txt_MaxPorcDescCanje.Text = FormatNumber(CDec(Txt_MaxPorcDescCanje.Text), 2)

                    ' The payment-method amounts get the same two-decimal form. The save handler
                    ' reads them back with CDec, so the two-decimal text still parses to the same
                    ' numbers.
                    Txt_PorCadaPtoCanjeFPUsd.Text = FormatNumber(CDec(Txt_PorCadaPtoCanjeFPUsd.Text), 2)
                    Txt_MontUsdCanje.Text = FormatNumber(CDec(Txt_MontUsdCanje.Text), 2)
                    Txt_MaxMontUsdCanje.Text = FormatNumber(CDec(Txt_MaxMontUsdCanje.Text), 2)

                    ' Points for a level are shown with two decimals too, for example 500 becomes
                    ' "500.00". This is the value the save handler compares against the other
                    ' active programs.
                    Txt_PtosParaNivel.Text = FormatNumber(CDec(Txt_PtosParaNivel.Text), 2)

                    ' Once this last group is done, every numeric text box filled above holds a
                    ' formatted number. The save handler needs this because it passes each one to
                    ' CDec, whatever its checkbox says.
                    Txt_PorCadaPtoCashBackUsd.Text = FormatNumber(CDec(Txt_PorCadaPtoCashBackUsd.Text), 2)
                    Txt_MontUsdCashBack.Text = FormatNumber(CDec(Txt_MontUsdCashBack.Text), 2)
                    Txt_MaxMontUsdCashBack.Text = FormatNumber(CDec(Txt_MaxMontUsdCashBack.Text), 2)
                End If

            End If
        Catch ex As Exception
            ' Any failure lands here, such as a missing column or a text that CDec cannot parse.
            ' Fields assigned before the failure keep their new values, so the form can be left
            ' half filled.
            MsgBox(String.Format("Error:{0}", ex.Message))
        End Try
    End Sub

#Region "CheckBoxes"
    ''' <summary>
    ''' Checking the box only enables the group. The percentage keeps its last value, usually 0.00,
    ''' and the save handler rejects anything below 0.000001 while the box is checked.
    ''' </summary>
    Private Sub Chk_Descuento_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Descuento.CheckedChanged
        If sender.checked Then
            GrpBx_DescuentoFidelidad.Enabled = True
        Else
            GrpBx_DescuentoFidelidad.Enabled = False
            ' This zeroes the percentage so a disabled discount never keeps a stale value.
            Txt_PorcDescFidelidad.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Turning points on gives a blank starting state: no earning mode and no redemption method
    ''' chosen, and both point fields at 0.00. A loaded record must therefore set its values after
    ''' this handler runs, as BuscarFidelizacion does.
    ''' </summary>
    Private Sub Chk_AcumulaPuntos_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_AcumulaPuntos.CheckedChanged
        If sender.checked Then
            GrpBx_AcumulacionPuntos.Enabled = True
            GrpBx_GananciaPuntos.Enabled = True
            ' Setting a radio button that is already False raises no event, so the text boxes
            ' below are disabled explicitly instead of relying on the radio handlers.
            Rb_ConsumoEnFactura.Checked = False
            Rb_ProdSeleccionado.Checked = False

            ' Both point fields are zeroed even when points are being switched on, so earlier
            ' values never carry over into a fresh setup.
            Txt_MaxPuntosAGanar.Text = FormatNumber(0, 2)
            Txt_MinPtosCanje.Text = FormatNumber(0, 2)
            Txt_MaxPuntosAGanar.Enabled = True
            GrpBx_FormaCanje.Enabled = True

            Chk_DescAdicionalPorCanje.Checked = False
            Chk_PagoUsdPorCanje.Checked = False
            Chk_CashBack.Checked = False
            Chk_ProducctosPorPuntos.Checked = False


            ' The earning-mode text boxes are re-enabled only by the radio-button handlers, once a
            ' mode is chosen.
            Txt_MinConsumo.Enabled = False
            Txt_PorCadaUsdConsumo.Enabled = False
            Txt_PuntosGanarPorConsumo.Enabled = False
            Txt_UnidadesProductoSelecionado.Enabled = False
            Txt_PuntosGanarProdSelecionado.Enabled = False
            ' All redemption options start unchecked, so only the minimum points field is editable
            ' at first.
            Txt_MinPtosCanje.Enabled = True
            ' These redemption fields are disabled here but not zeroed. They keep their text, and
            ' the save handler still converts each one with CDec.
            Txt_PorCadaPtoCanje.Enabled = False
            Txt_PorcDescCanje.Enabled = False
            Txt_MaxPorcDescCanje.Enabled = False
            Txt_MontUsdCanje.Enabled = False
            Txt_PorCadaPtoCanjeFPUsd.Enabled = False
            Txt_MaxMontUsdCanje.Enabled = False
            Txt_MontUsdCashBack.Enabled = False
            Txt_PorCadaPtoCashBackUsd.Enabled = False
            Txt_MaxMontUsdCashBack.Enabled = False
        Else
            ' Turning points off resets the same controls as turning them on. It also locks the
            ' minimum points field, and it disables the outer group last, after every inner
            ' control has been reset.
            GrpBx_GananciaPuntos.Enabled = False
            ' If a radio button was checked, unchecking it here runs its handler, which zeroes
            ' that mode's amounts. The other mode's amounts were already zero.
            Rb_ConsumoEnFactura.Checked = False
            Rb_ProdSeleccionado.Checked = False

            Txt_MaxPuntosAGanar.Text = FormatNumber(0, 2)
            Txt_MaxPuntosAGanar.Enabled = False
            GrpBx_FormaCanje.Enabled = False

            Chk_DescAdicionalPorCanje.Checked = False
            Chk_PagoUsdPorCanje.Checked = False
            Chk_CashBack.Checked = False
            Chk_ProducctosPorPuntos.Checked = False

            Txt_MinConsumo.Enabled = False
            ' The minimum points are zeroed, but the redemption amount fields below are only
            ' disabled and keep their text.
            Txt_MinPtosCanje.Text = FormatNumber(0, 2)
            Txt_PorCadaUsdConsumo.Enabled = False
            Txt_PuntosGanarPorConsumo.Enabled = False
            Txt_UnidadesProductoSelecionado.Enabled = False
            Txt_PuntosGanarProdSelecionado.Enabled = False
            Txt_MinPtosCanje.Enabled = False
            Txt_PorCadaPtoCanje.Enabled = False
            Txt_PorcDescCanje.Enabled = False
            Txt_MaxPorcDescCanje.Enabled = False
            Txt_MontUsdCanje.Enabled = False
            Txt_PorCadaPtoCanjeFPUsd.Enabled = False
            Txt_MaxMontUsdCanje.Enabled = False
            Txt_MontUsdCashBack.Enabled = False
            Txt_PorCadaPtoCashBackUsd.Enabled = False
            Txt_MaxMontUsdCashBack.Enabled = False
            GrpBx_AcumulacionPuntos.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This handler runs for any uncheck: by the user, by Chk_AcumulaPuntos_CheckedChanged, by
    ''' LimpiarControles or by BuscarFidelizacion. Each uncheck sets the three amounts back to 0.00.
    ''' </summary>
    Private Sub Rb_ConsumoEnFactura_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_ConsumoEnFactura.CheckedChanged
        If sender.Checked Then
            GrpBx_GananciaConsumo.Enabled = True

            ' Enabling leaves the fields at 0.00 from the last uncheck. To save in this mode, the
            ' amount per USD and the points must reach 0.000001, while the minimum consumption may
            ' stay at zero.
            Txt_MinConsumo.Enabled = True
            Txt_PorCadaUsdConsumo.Enabled = True
            Txt_PuntosGanarPorConsumo.Enabled = True
        Else
            ' When this earning mode is unselected, its amounts are zeroed and locked, so only the
            ' chosen mode carries values.
            GrpBx_GananciaConsumo.Enabled = False

            Txt_MinConsumo.Text = FormatNumber(0, 2)
            Txt_PorCadaUsdConsumo.Text = FormatNumber(0, 2)
            Txt_PuntosGanarPorConsumo.Text = FormatNumber(0, 2)

            Txt_MinConsumo.Enabled = False
            Txt_PorCadaUsdConsumo.Enabled = False
            Txt_PuntosGanarPorConsumo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The product mode follows the same pattern as the consumption mode. To save in this mode,
    ''' both the unit count and the points must be at least 0.000001.
    ''' </summary>
    Private Sub Rb_ProdSeleccionado_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_ProdSeleccionado.CheckedChanged
        If sender.Checked Then
            GrpBx_GananciaArtSeleccionados.Enabled = True
            Txt_UnidadesProductoSelecionado.Enabled = True
            Txt_PuntosGanarProdSelecionado.Enabled = True
        Else
            ' This does the same as the consumption mode: unselecting zeroes and disables the unit
            ' and point fields.
            GrpBx_GananciaArtSeleccionados.Enabled = False

            ' The zero is written with FormatNumber so that CDec in the save handler can parse the
            ' text later, for example "0.00".
            Txt_UnidadesProductoSelecionado.Text = FormatNumber(0, 2)
            Txt_PuntosGanarProdSelecionado.Text = FormatNumber(0, 2)

            Txt_UnidadesProductoSelecionado.Enabled = False
            Txt_PuntosGanarProdSelecionado.Enabled = False
        End If
    End Sub

#End Region

End Class
