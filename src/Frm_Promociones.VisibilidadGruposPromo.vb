' Switches the promotion form's parameter panels to match the promotion type chosen in
' Cbo_TipoPromo, fills Txt_GrupoPromo from a group-code lookup, and hides the Mensaje control once
' Timer1 ticks. The panel switch always starts from the same baseline: both group buttons are
' enabled and the payment-form panel is hidden. It then shows and raises one panel. For types "01"
' to "07" it writes "0" into the other panels' inputs and disables them. All three members work
' only on the form's own controls, and the panel switch reads nothing but the combo's current
' SelectedValue.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the single parameter panel for the selected type and sets the selection radio buttons
    ''' per type. Controls a branch does not touch keep the state left by the previous call, so the
    ''' result can depend on which type was chosen before.
    ''' </summary>
    Private Sub AsignaGruBxVisiblePromo()

        ' Reset on every call because the "07" branch disables both group buttons, so choosing any
        ' other type afterwards enables them again.
        Btn_BuscarGrupoPromo.Enabled = True
        Btn_CrearEditarGrupo.Enabled = True
        ' Hidden up front so that only the "08"/"09" branch can leave it visible.
        GrpBx_PorFormaPago.Visible = False

        ' SelectedValue is compared as an object against string codes; a value matching none of
        ' "01" to "09" drops to the Else branch, which shows the default panel.
        If Cbo_TipoPromo.SelectedValue = "01" Then 'se mostrara este panel solo si se selecciona este tipo de promocion

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = True

            ' BringToFront raises the panel to the top of its parent's z-order, so it is drawn
            ' above any sibling occupying the same area.
            GrpBx_PorCadaUndPagarUnd.BringToFront()

            Txt_PorCadaArticulo.Enabled = True
            Txt_PorCadaPagar.Enabled = True

            ' Only Rd_Iguales can be chosen here, because the other two options are unchecked and
            ' disabled. Rd_Iguales's own Enabled state is not set in this branch, so after the
            ' Else branch (which disables it) it stays disabled.
            Rd_Iguales.Checked = True
            Rd_Diferentes.Checked = False
            Rd_IgualesDiferentes.Checked = False

            Rd_Diferentes.Enabled = False
            Rd_IgualesDiferentes.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = False
            ' Assigning the integer 0 to Text stores the string "0", so reset inputs read as zero
            ' rather than empty.
            Txt_PorcUnidades.Text = 0
            Txt_PorcUnidadesDescuento.Text = 0
            Txt_PorcUnidades.Enabled = False
            Txt_PorcUnidadesDescuento.Enabled = False

            GrpBx_AplicarDesc.Visible = False
            Txt_PorcArticuloDescuento.Text = 0
            Txt_PorcArticuloDescuento.Enabled = False


            GrpBx_ApartirUnidades.Visible = False

            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0

            Txt_SegunUnds.Enabled = False
            Txt_SegunUndsPorcDesc.Enabled = False
            Grd_SegunUndPorcDesc.Enabled = False
            TlStpSegunUndPorcDesc.Enabled = False

            Grp_UndPrecio.Visible = False

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = False
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = False
            Grd_UndPrecio.Enabled = False
            TlStpUndPrecio.Enabled = False

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False

        ElseIf Cbo_TipoPromo.SelectedValue = "02" Then

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = False

            Txt_PorCadaArticulo.Text = 0
            Txt_PorCadaPagar.Text = 0
            Txt_PorCadaArticulo.Enabled = False
            Txt_PorCadaPagar.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = True

            GrpBx_PorCadaUndDescUnd.BringToFront()

            Txt_PorcUnidades.Enabled = True
            Txt_PorcUnidadesDescuento.Enabled = True

            ' Same selection rule as type "01": Iguales is checked and the other two options are
            ' locked.
            Rd_Iguales.Checked = True
            Rd_Diferentes.Checked = False
            Rd_IgualesDiferentes.Checked = False

            Rd_Diferentes.Enabled = False
            Rd_IgualesDiferentes.Enabled = False

            GrpBx_AplicarDesc.Visible = False
            Txt_PorcArticuloDescuento.Text = 0
            Txt_PorcArticuloDescuento.Enabled = False

            GrpBx_ApartirUnidades.Visible = False

            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0

            Txt_SegunUnds.Enabled = False
            Txt_SegunUndsPorcDesc.Enabled = False
            Grd_SegunUndPorcDesc.Enabled = False
            TlStpSegunUndPorcDesc.Enabled = False

            Grp_UndPrecio.Visible = False

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = False
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = False
            Grd_UndPrecio.Enabled = False
            TlStpUndPrecio.Enabled = False

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False

        ElseIf Cbo_TipoPromo.SelectedValue = "03" Then

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = False

            Txt_PorCadaArticulo.Text = 0
            Txt_PorCadaPagar.Text = 0
            Txt_PorCadaArticulo.Enabled = False
            Txt_PorCadaPagar.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = False
            Txt_PorcUnidades.Text = 0
            Txt_PorcUnidadesDescuento.Text = 0
            Txt_PorcUnidades.Enabled = False
            Txt_PorcUnidadesDescuento.Enabled = False

            GrpBx_AplicarDesc.Visible = True
            GrpBx_AplicarDesc.BringToFront()
            Txt_PorcArticuloDescuento.Enabled = True

            ' Type "03" forces the combined option instead: Rd_IgualesDiferentes is checked and
            ' the other two are disabled, so the user cannot change it.
            Rd_IgualesDiferentes.Checked = True
            Rd_Diferentes.Checked = False
            Rd_Iguales.Checked = False

            Rd_Diferentes.Enabled = False
            Rd_Iguales.Enabled = False

            GrpBx_ApartirUnidades.Visible = False

            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0
            Txt_SegunUnds.Enabled = False
            Txt_SegunUndsPorcDesc.Enabled = False
            Grd_SegunUndPorcDesc.Enabled = False
            TlStpSegunUndPorcDesc.Enabled = False

            Grp_UndPrecio.Visible = False

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = False
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = False
            Grd_UndPrecio.Enabled = False
            TlStpUndPrecio.Enabled = False

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False

        ElseIf Cbo_TipoPromo.SelectedValue = "04" Then

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = False

            Txt_PorCadaArticulo.Text = 0
            Txt_PorCadaPagar.Text = 0
            Txt_PorCadaArticulo.Enabled = False
            Txt_PorCadaPagar.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = False
            Txt_PorcUnidades.Text = 0
            Txt_PorcUnidadesDescuento.Text = 0
            Txt_PorcUnidades.Enabled = False
            Txt_PorcUnidadesDescuento.Enabled = False

            GrpBx_AplicarDesc.Visible = False
            Txt_PorcArticuloDescuento.Text = 0
            Txt_PorcArticuloDescuento.Enabled = False

            GrpBx_ApartirUnidades.Visible = True

            GrpBx_ApartirUnidades.BringToFront()
            ' The inputs of this panel also start at "0", but unlike the other branches' hidden
            ' panels its grid and toolbar are enabled.
            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0
            Txt_SegunUnds.Enabled = True
            Txt_SegunUndsPorcDesc.Enabled = True
            Grd_SegunUndPorcDesc.Enabled = True
            TlStpSegunUndPorcDesc.Enabled = True
            ' Enables Iguales and IgualesDiferentes and checks Iguales, leaving Rd_Diferentes's
            ' Enabled state untouched. Example: after type "03" had disabled Rd_Iguales, choosing
            ' "04" makes it usable and checked again.
            Rd_IgualesDiferentes.Enabled = True
            Rd_Iguales.Enabled = True
            Rd_Iguales.Checked = True

            Grp_UndPrecio.Visible = False

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = False
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = False
            Grd_UndPrecio.Enabled = False
            TlStpUndPrecio.Enabled = False

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False

        ElseIf Cbo_TipoPromo.SelectedValue = "05" Then

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = False

            Txt_PorCadaArticulo.Text = 0
            Txt_PorCadaPagar.Text = 0
            Txt_PorCadaArticulo.Enabled = False
            Txt_PorCadaPagar.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = False
            Txt_PorcUnidades.Text = 0
            Txt_PorcUnidadesDescuento.Text = 0
            Txt_PorcUnidades.Enabled = False
            Txt_PorcUnidadesDescuento.Enabled = False

            GrpBx_AplicarDesc.Visible = False
            Txt_PorcArticuloDescuento.Text = 0
            Txt_PorcArticuloDescuento.Enabled = False

            GrpBx_ApartirUnidades.Visible = False

            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0

            Txt_SegunUnds.Enabled = False
            Txt_SegunUndsPorcDesc.Enabled = False
            Grd_SegunUndPorcDesc.Enabled = False
            TlStpSegunUndPorcDesc.Enabled = False

            Grp_UndPrecio.Visible = True

            Grp_UndPrecio.BringToFront()

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = True
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = True
            Grd_UndPrecio.Enabled = True
            TlStpUndPrecio.Enabled = True

            ' Enables the two options but does not change which one is checked, so the selection
            ' left by the previous type carries over into type "05".
            Rd_IgualesDiferentes.Enabled = True
            Rd_Iguales.Enabled = True

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False


        ElseIf Cbo_TipoPromo.SelectedValue = "06" Then

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = False

            Txt_PorCadaArticulo.Text = 0
            Txt_PorCadaPagar.Text = 0
            Txt_PorCadaArticulo.Enabled = False
            Txt_PorCadaPagar.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = False
            Txt_PorcUnidades.Text = 0
            Txt_PorcUnidadesDescuento.Text = 0
            Txt_PorcUnidades.Enabled = False
            Txt_PorcUnidadesDescuento.Enabled = False

            GrpBx_AplicarDesc.Visible = False
            Txt_PorcArticuloDescuento.Text = 0
            Txt_PorcArticuloDescuento.Enabled = False

            GrpBx_ApartirUnidades.Visible = False

            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0

            Txt_SegunUnds.Enabled = False
            Txt_SegunUndsPorcDesc.Enabled = False
            Grd_SegunUndPorcDesc.Enabled = False
            TlStpSegunUndPorcDesc.Enabled = False

            Grp_UndPrecio.Visible = False

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = False
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = False
            Grd_UndPrecio.Enabled = False
            TlStpUndPrecio.Enabled = False


            ' Type "06" changes none of the radio buttons, so their checked and enabled states
            ' remain as the previous call set them.
            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = True

            GrpBx_AplicarListaPrecioPorPagoUSD.BringToFront()


            ' Each time type "06" is chosen the price-list option starts unchecked and locked, and
            ' its list text is cleared to an empty string.
            Chk_AplicaraListasPrecio.Checked = False
            Chk_AplicaraListasPrecio.Enabled = False
            Txt_ListasPrecio.Text = ""


        ElseIf Cbo_TipoPromo.SelectedValue = "07" Then

            Grp_Bx_Default.Visible = False

            GrpBx_PorCadaUndPagarUnd.Visible = False

            Txt_PorCadaArticulo.Text = 0
            Txt_PorCadaPagar.Text = 0
            Txt_PorCadaArticulo.Enabled = False
            Txt_PorCadaPagar.Enabled = False

            GrpBx_PorCadaUndDescUnd.Visible = False
            Txt_PorcUnidades.Text = 0
            Txt_PorcUnidadesDescuento.Text = 0
            Txt_PorcUnidades.Enabled = False
            Txt_PorcUnidadesDescuento.Enabled = False

            GrpBx_AplicarDesc.Visible = False
            Txt_PorcArticuloDescuento.Text = 0
            Txt_PorcArticuloDescuento.Enabled = False

            GrpBx_ApartirUnidades.Visible = False

            Txt_SegunUnds.Text = 0
            Txt_SegunUndsPorcDesc.Text = 0

            Txt_SegunUnds.Enabled = False
            Txt_SegunUndsPorcDesc.Enabled = False
            Grd_SegunUndPorcDesc.Enabled = False
            TlStpSegunUndPorcDesc.Enabled = False

            Grp_UndPrecio.Visible = False

            Txt_CantidadUndPrecio.Text = 0
            Txt_CantidadUndPrecio.Enabled = False
            Txt_PrecioUndPrecio.Text = 0
            Txt_PrecioUndPrecio.Enabled = False
            Grd_UndPrecio.Enabled = False
            TlStpUndPrecio.Enabled = False

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False

            GrpBx_AplicarListaPrecioEspecial.Visible = True
            GrpBx_AplicarListaPrecioEspecial.BringToFront()
            ' Type "07" locks group search and group creation; the assignments at the top of the
            ' method unlock them on the next call with any other type.
            Btn_BuscarGrupoPromo.Enabled = False
            Btn_CrearEditarGrupo.Enabled = False
            Rd_Iguales.Checked = True
            Rd_Diferentes.Checked = False
            Rd_IgualesDiferentes.Checked = False

            Rd_Diferentes.Enabled = False
            Rd_IgualesDiferentes.Enabled = False

        ElseIf Cbo_TipoPromo.SelectedValue = "08" Or Cbo_TipoPromo.SelectedValue = "09" Then

            ' Only this panel changes for "08" and "09": Grp_Bx_Default and the other panels keep
            ' whatever visibility they had, and no inputs are reset.
            GrpBx_PorFormaPago.Visible = True

            GrpBx_PorFormaPago.BringToFront()

        Else

            ' Empty or unrecognised type. This is the only branch that hides
            ' GrpBx_AplicarListaPrecioEspecial. It also hides every other type panel and leaves
            ' all three selection options disabled with Iguales checked. Input texts are not reset
            ' here.
            GrpBx_PorCadaUndPagarUnd.Visible = False

            GrpBx_PorCadaUndDescUnd.Visible = False

            GrpBx_AplicarDesc.Visible = False

            GrpBx_ApartirUnidades.Visible = False

            Grp_UndPrecio.Visible = False

            GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False

            GrpBx_AplicarListaPrecioEspecial.Visible = False

            GrpBx_PorFormaPago.Visible = False

            Rd_IgualesDiferentes.Checked = False
            Rd_Iguales.Checked = True
            Rd_Diferentes.Checked = False

            Rd_IgualesDiferentes.Enabled = False
            Rd_Iguales.Enabled = False
            Rd_Diferentes.Enabled = False


            Grp_Bx_Default.Visible = True

            Grp_Bx_Default.BringToFront()

        End If


    End Sub

    ''' <summary>
    ''' Writes Codigo into Txt_GrupoPromo only when the lookup returns a DataSet whose first table
    ''' has at least one row. When there are no tables or no rows, the textbox keeps its previous
    ''' text and nothing signals the miss.
    ''' </summary>
    Public Sub AsignarGrupoPromocion(ByVal Codigo As String)
        Dim Dts_InfoGrupoPromocion As DataSet
        Dts_InfoGrupoPromocion = Ws.GetGrupoPromocionSelectInfoByCodigo(Codigo)

        ' Tables.Count is checked first because indexing Tables(0) on a DataSet with no tables
        ' would throw.
        If Dts_InfoGrupoPromocion.Tables.Count > 0 Then
            If Dts_InfoGrupoPromocion.Tables(0).Rows.Count > 0 Then
                ' The code that was passed in is what gets shown, not a value read from the
                ' returned row.
                Txt_GrupoPromo.Text = Codigo
            End If
        End If
    End Sub
    ''' <summary>
    ''' Acts once per start: the first tick hides Mensaje and stops Timer1, so the message
    ''' disappears one interval after the timer is started.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub


End Class
