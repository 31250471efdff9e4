' Opens one shared movement-list dialog, filtered to a single kind of cash-register movement, when
' a link label on this form is clicked, and makes the form's text boxes react to clicks. Each link
' handler runs the same steps in order. It checks that the list form is not already created,
' centres it, and sets a Caso key and, for payment-type links, a pair of payment-type filters. It
' then passes this form's CodApertura, CodigoVendedorPOS and NroTurno unchanged, fixes TipoReporte
' to "X" and shows the list modally. The text-box handlers are separate from the links: all but
' one select their whole content, and the comments box is emptied instead.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists change given through Pago móvil. Caso "Vuelto_Trasf" is shared with the Transferencia
    ''' and Transferencia OM links, and only TipoCobro tells the three apart, so a new link in this
    ''' family needs its own TipoCobro value.
    ''' </summary>
    Private Sub Lnk_VueltoPagoM_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoPagoM.LinkClicked
        ' When the list form is already created, the click does nothing, so a second listing is
        ' never configured over one that is still open.
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Trasf"
            Frm_ListaMov.TipoCobro = "Pago móvil"
            ' An empty TipoCobro2 leaves this listing with a single payment type. The property is
            ' assigned on every click instead of relying on whatever value it held before.
            Frm_ListaMov.TipoCobro2 = ""
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            ' TipoReporte is "X" in every handler here, so each listing opened from this form is
            ' tied to the X report.
            Frm_ListaMov.TipoReporte = "X"
            ' ShowDialog blocks until the list is closed, so every property has to be assigned
            ' before this call. An assignment placed after it would not reach the list while it is
            ' open.
            Frm_ListaMov.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Lists change given through merchant cards. This is the only link that filters by two payment
    ''' types at once: "CARDS" in TipoCobro and "PETRO" in TipoCobro2.
    ''' </summary>
    Private Sub Lnk_VueltoMerchant_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoMerchant.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Merchant"
            Frm_ListaMov.TipoCobro = "CARDS"
            Frm_ListaMov.TipoCobro2 = "PETRO"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Same Caso as the Pago móvil link, narrowed to "Transferencia" with no second payment type.
    ''' </summary>
    Private Sub Lnk_VueltoTranf_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoTranf.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Trasf"
            Frm_ListaMov.TipoCobro = "Transferencia"
            Frm_ListaMov.TipoCobro2 = ""
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' "Transferencia OM" is a different TipoCobro string from "Transferencia", so the exact text
    ''' is all that keeps these two change listings apart.
    ''' </summary>
    Private Sub Lnk_VueltoTransfOM_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoTransfOM.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Trasf"
            Frm_ListaMov.TipoCobro = "Transferencia OM"
            Frm_ListaMov.TipoCobro2 = ""
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Caso and TipoCobro both carry "Sobrante", with an empty second type.
    ''' </summary>
    Private Sub Lnk_Sobrante_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Sobrante.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Sobrante"
            Frm_ListaMov.TipoCobro = "Sobrante"
            Frm_ListaMov.TipoCobro2 = ""
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' From here on, handlers set only Caso, the three shift values and TipoReporte. TipoCobro and
    ''' TipoCobro2 are not assigned, so the list receives whatever values those properties already
    ''' hold.
    ''' </summary>
    Private Sub lnk_egresos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_egresos.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Egresos"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Caso "Reintegros" opens the refund listing for the current opening, seller and shift.
    ''' </summary>
    Private Sub Lnk_Reintegros_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Reintegros.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Reintegros"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The case key sent is "EgresosNC", not a variant of "Reintegros", even though the link is
    ''' named for refunds. The Caso string decides what the list shows, not the link's name.
    ''' </summary>
    Private Sub lnk_ReiPagoNC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_ReiPagoNC.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "EgresosNC"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Caso "OM" lists the OM movements for this shift with no payment-type filter.
    ''' </summary>
    Private Sub Lnk_OM_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_OM.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "OM"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The Caso key is "PaseBoveda", spelled differently from the link's name; only the assigned
    ''' string reaches the list form.
    ''' </summary>
    Private Sub Lnk_PaseaBoveda_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_PaseaBoveda.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "PaseBoveda"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Caso "IGTF" opens the listing for that movement kind with the same shift values as the other
    ''' links.
    ''' </summary>
    Private Sub Lnk_IGTF_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_IGTF.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "IGTF"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Caso "Anticipo" pairs with the Txt_Anticipo1 box handled further down.
    ''' </summary>
    Private Sub Lnk_Anticipo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Anticipo.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Anticipo"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Caso "MontoApertura" lists the opening amount movements tied to CodApertura.
    ''' </summary>
    Private Sub Lnk_MontoApertura_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_MontoApertura.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "MontoApertura"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Its Caso key is the only one in this form that contains a space.
    ''' </summary>
    Private Sub Lnk_OtrasRetenciones_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_OtrasRetenciones.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Otras Retenciones"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Each of the following text-box Click handlers selects the box's whole content, so typing
    ''' right after a click replaces the amount instead of inserting digits into it.
    ''' </summary>
    Private Sub txt_efectivo1_Click(sender As Object, e As EventArgs) Handles Txt_Efectivo1.Click
        Txt_Efectivo1.SelectAll()
    End Sub
    Private Sub txt_Dolares1_Click(sender As Object, e As EventArgs) Handles Txt_Dolares1.Click
        Txt_Dolares1.SelectAll()
    End Sub
    Private Sub txt_euro1_Click(sender As Object, e As EventArgs) Handles Txt_Euros1.Click
        Txt_Euros1.SelectAll()
    End Sub
    Private Sub Txt_Pesos1_Click(sender As Object, e As EventArgs) Handles Txt_Pesos1.Click
        Txt_Pesos1.SelectAll()
    End Sub
    ''' <summary>
    ''' The handler names use short forms (tdeb, tcred) while the Handles clause binds them to
    ''' Txt_TarjDebito1 and Txt_TarjCredito1. The Handles clause, not the method name, decides which
    ''' control fires it.
    ''' </summary>
    Private Sub txt_tdeb1_Click(sender As Object, e As EventArgs) Handles Txt_TarjDebito1.Click
        Txt_TarjDebito1.SelectAll()
    End Sub
    Private Sub txt_tcred1_Click(sender As Object, e As EventArgs) Handles Txt_TarjCredito1.Click
        Txt_TarjCredito1.SelectAll()
    End Sub
    Private Sub Txt_TarjetaUSD1_Click(sender As Object, e As EventArgs) Handles Txt_TarjetaUSD1.Click
        Txt_TarjetaUSD1.SelectAll()
    End Sub
    ''' <summary>
    ''' Bound to Txt_Transferencia1 through Handles, despite the shorter method name.
    ''' </summary>
    Private Sub txt_transf1_Click(sender As Object, e As EventArgs) Handles Txt_Transferencia1.Click
        Txt_Transferencia1.SelectAll()
    End Sub
    Private Sub txt_transUSD1_Click(sender As Object, e As EventArgs) Handles Txt_TransferenciaUSD1.Click
        Txt_TransferenciaUSD1.SelectAll()
    End Sub
    Private Sub Txt_Merchant1_Click(sender As Object, e As EventArgs) Handles Txt_Merchant1.Click
        Txt_Merchant1.SelectAll()
    End Sub
    Private Sub Txt_Megasoft1_Click(sender As Object, e As EventArgs) Handles Txt_Megasoft1.Click
        Txt_Megasoft1.SelectAll()
    End Sub
    Private Sub Txt_PagoMovil1_Click(sender As Object, e As EventArgs) Handles Txt_PagoMovil1.Click
        Txt_PagoMovil1.SelectAll()
    End Sub
    Private Sub Txt_BioPago1_Click(sender As Object, e As EventArgs) Handles Txt_BioPago1.Click
        Txt_BioPago1.SelectAll()
    End Sub
    Private Sub Txt_Cashea1_Click(sender As Object, e As EventArgs) Handles Txt_Cashea1.Click
        Txt_Cashea1.SelectAll()
    End Sub
    Private Sub Txt_GiftCard1_Click(sender As Object, e As EventArgs) Handles Txt_GiftCard1.Click
        Txt_GiftCard1.SelectAll()
    End Sub
    Private Sub Txt_Wallet1_Click(sender As Object, e As EventArgs) Handles Txt_Wallet1.Click
        Txt_Wallet1.SelectAll()
    End Sub
    Private Sub Txt_Cupon1_Click(sender As Object, e As EventArgs) Handles Txt_Cupon1.Click
        Txt_Cupon1.SelectAll()
    End Sub
    Private Sub Txt_PagoPtosFidelidad1_Click(sender As Object, e As EventArgs) Handles Txt_PagoPtosFidelidad1.Click
        Txt_PagoPtosFidelidad1.SelectAll()
    End Sub
    Private Sub Txt_BeneficioCorporativo1_Click(sender As Object, e As EventArgs) Handles Txt_BeneficioCorporativo1.Click
        Txt_BeneficioCorporativo1.SelectAll()
    End Sub
    Private Sub Txt_PagosEcommerce1_Click(sender As Object, e As EventArgs) Handles Txt_PagosEcommerce1.Click
        Txt_PagosEcommerce1.SelectAll()
    End Sub
    Private Sub Txt_OtrasFormasPago1_Click(sender As Object, e As EventArgs) Handles Txt_OtrasFormasPago1.Click
        Txt_OtrasFormasPago1.SelectAll()
    End Sub
    Private Sub Txt_transEUROS1_Click(sender As Object, e As EventArgs) Handles Txt_transEUROS1.Click
        Txt_transEUROS1.SelectAll()
    End Sub
    Private Sub Txt_transPESOS1_Click(sender As Object, e As EventArgs) Handles Txt_transPESOS1.Click
        Txt_transPESOS1.SelectAll()
    End Sub
    ''' <summary>
    ''' Named for pagocnc but wired to Txt_PagoNotaCred1. Renaming the control means updating the
    ''' Handles clause, not this name.
    ''' </summary>
    Private Sub Txt_pagocnc1_Click(sender As Object, e As EventArgs) Handles Txt_PagoNotaCred1.Click
        Txt_PagoNotaCred1.SelectAll()
    End Sub
    ''' <summary>
    ''' txt_nc1 and txt_fc1 below keep their lower-case control names; the Handles clauses must
    ''' match them exactly.
    ''' </summary>
    Private Sub txt_nc1_Click(sender As Object, e As EventArgs) Handles txt_nc1.Click
        txt_nc1.SelectAll()
    End Sub
    Private Sub txt_egresos1_Click(sender As Object, e As EventArgs) Handles Txt_Egresos1.Click
        Txt_Egresos1.SelectAll()
    End Sub
    Private Sub txt_fc1_Click(sender As Object, e As EventArgs) Handles txt_fc1.Click
        txt_fc1.SelectAll()
    End Sub
    Private Sub txt_ret1_Click(sender As Object, e As EventArgs) Handles txt_ret1.Click
        txt_ret1.SelectAll()
    End Sub
    ''' <summary>
    ''' Wired to Txt_SubTotalArqueo1 although the method is named for arqueo.
    ''' </summary>
    Private Sub txt_arqueo1_Click(sender As Object, e As EventArgs) Handles Txt_SubTotalArqueo1.Click
        Txt_SubTotalArqueo1.SelectAll()
    End Sub
    ''' <summary>
    ''' Unlike every other text-box handler here, this click erases the text instead of selecting
    ''' it. Any comment already typed is lost each time the box is clicked again.
    ''' </summary>
    Private Sub Txt_Comentarios_Click(sender As Object, e As EventArgs) Handles Txt_Comentarios.Click
        Txt_Comentarios.Text = ""
    End Sub
    ''' <summary>
    ''' Anticipo and OtrasRetenciones boxes follow the same select-all rule as the other amount
    ''' boxes.
    ''' </summary>
    Private Sub Txt_Anticipo1_Click(sender As Object, e As EventArgs) Handles Txt_Anticipo1.Click
        Txt_Anticipo1.SelectAll()
    End Sub
    Private Sub Txt_OtrasRetenciones1_Click(sender As Object, e As EventArgs) Handles Txt_OtrasRetenciones1.Click
        Txt_OtrasRetenciones1.SelectAll()
    End Sub
End Class
