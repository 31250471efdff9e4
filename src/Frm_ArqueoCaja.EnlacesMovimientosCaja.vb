Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ' The movement links of the Z count that the other pieces leave without a handler. Each one
    ' opens Frm_ListaMov for this opening and shift with the same Caso the X count sends, and
    ' TipoReporte "Z".

    Private Sub Lnk_VueltoTransfOM_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoTransfOM.LinkClicked
        ' Caso "Vuelto_Trasf" is shared with the mobile payment and transfer change links;
        ' TipoCobro "Transferencia OM" selects the foreign-currency transfer change.
        If Frm_ListaMov.Created = False Then
            ' Reached only when the list form is not already created, so a list that is open is
            ' never reconfigured from here. StartPosition is set before ShowDialog because Windows
            ' Forms applies it when the form is shown, and a later change would not move the
            ' window.
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Trasf"
            Frm_ListaMov.TipoCobro = "Transferencia OM"
            ' CodApertura, CodigoVendedorPOS and NroTurno are the same three values Load passes to
            ' GetCierre_Z_MovimientosCaja, so the list covers the same opening, seller and shift
            ' as the totals on this form.
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            ' ShowDialog blocks this handler until the list closes, so every property the list
            ' needs has to be assigned above this call. Nothing after it passes further data.
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_Sobrante_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Sobrante.LinkClicked
        ' For surplus the same text serves as both Caso and TipoCobro.
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Sobrante"
            Frm_ListaMov.TipoCobro = "Sobrante"
            ' The values are copied from this form's fields on every click, so a list opened later
            ' uses whatever CodApertura, CodigoVendedorPOS and NroTurno hold at that moment.
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' This handler and all that follow leave TipoCobro unassigned, unlike the change and surplus
    ''' links. The list form therefore keeps whatever TipoCobro its instance already holds.
    ''' </summary>
    Private Sub lnk_egresos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_egresos.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            ' General outflows use Caso "Egresos". Credit-note refunds are sent under the separate
            ' Caso "EgresosNC" by lnk_ReiPagoNC.
            Frm_ListaMov.Caso = "Egresos"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_Reintegros_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Reintegros.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            ' "Reintegros" is sent with no TipoCobro, so the credit-note refunds that
            ' lnk_ReiPagoNC opens as "EgresosNC" are a separate case.
            Frm_ListaMov.Caso = "Reintegros"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub lnk_ReiPagoNC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_ReiPagoNC.LinkClicked
        ' Credit-note refunds have their own Caso, apart from the general "Reintegros" list.
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "EgresosNC"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_OM_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_OM.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            ' Here "OM" is the Caso itself. The transfer change link sends "Transferencia OM" only
            ' as TipoCobro, under Caso "Vuelto_Trasf".
            Frm_ListaMov.Caso = "OM"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_PaseaBoveda_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_PaseaBoveda.LinkClicked
        ' Vault transfers are listed under Caso "PaseBoveda", spelled unlike the link.
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "PaseBoveda"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_IGTF_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_IGTF.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            ' The Caso is the bare "IGTF" text, with no TipoCobro alongside it.
            Frm_ListaMov.Caso = "IGTF"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_Anticipo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Anticipo.LinkClicked
        ' Advances taken in this shift, apart from the payments made with an advance that
        ' lnk_pcnc lists as "Anticipo Cliente".
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Anticipo"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_MontoApertura_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_MontoApertura.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            ' "MontoApertura" is sent with the same CodApertura that Load uses to fetch this
            ' opening's X counts, so it refers to the opening this count belongs to.
            Frm_ListaMov.Caso = "MontoApertura"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_OtrasRetenciones_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_OtrasRetenciones.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            ' This Caso keeps its space ("Otras Retenciones"), while the other cases here are
            ' written as single words. A changed spelling is a different text sent to the list.
            Frm_ListaMov.Caso = "Otras Retenciones"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' A click selects the whole amount, so a typed figure replaces it instead of being inserted
    ''' into it.
    ''' </summary>
    Private Sub TextBox_Arqueable_Click(sender As Object, e As EventArgs) Handles Txt_Efectivo1.Click,
        Txt_Dolares1.Click, Txt_Euros1.Click, Txt_Pesos1.Click, Txt_TarjDebito1.Click, Txt_TarjCredito1.Click,
        Txt_TarjetaUSD1.Click, Txt_Transferencia1.Click, Txt_TransferenciaUSD1.Click, Txt_transEUROS1.Click,
        Txt_transPESOS1.Click, Txt_Merchant1.Click, Txt_Megasoft1.Click, Txt_PagoMovil1.Click, Txt_BioPago1.Click,
        Txt_Cashea1.Click, Txt_GiftCard1.Click, Txt_Wallet1.Click, Txt_Cupon1.Click, Txt_PagoPtosFidelidad1.Click,
        Txt_BeneficioCorporativo1.Click, Txt_PagosEcommerce1.Click, Txt_OtrasFormasPago1.Click,
        Txt_PagoNotaCred1.Click, txt_nc1.Click, Txt_Egresos1.Click, txt_fc1.Click, txt_ret1.Click,
        Txt_SubTotalArqueo1.Click, Txt_Anticipo1.Click
        ' SelectAll acts on the sender, so one handler serves every box in the Handles list. The
        ' cast relies on each listed control being a TextBox. A control of another type added to
        ' that list would throw InvalidCastException here.
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' As in the X count, a click empties the comments.
    ''' </summary>
    Private Sub Txt_Comentarios_Click(sender As Object, e As EventArgs) Handles Txt_Comentarios.Click
        ' Any click clears the box, not only the first one. Text typed earlier is lost if the
        ' operator clicks the box again to move the caret.
        Txt_Comentarios.Text = ""
    End Sub

End Class
