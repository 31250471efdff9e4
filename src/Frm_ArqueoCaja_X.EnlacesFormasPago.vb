' Lets the user drill down from this cash count form into the individual movements behind each
' payment type, credit or cash-change line. Every handler configures the shared Frm_ListaMov
' default instance and shows it as a modal dialog. The steps run in the same order each time:
' leave if that form already exists, set a Caso string (plus a TipoMoneda for some links), copy
' CodApertura, CodigoVendedorPOS and NroTurno from this form, fix TipoReporte to "X", and then
' call ShowDialog. Only the Caso and TipoMoneda literals differ between links. The credit-note
' link is the one handler that branches, choosing its Caso from the point-of-sale configuration.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Private Sub lnk_tcred_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_tcred.LinkClicked
        ' Created is true while the list form's window exists, so a click that arrives while it is
        ' still open returns before any of its properties are overwritten and before ShowDialog is
        ' called on a form that is already shown.
        If Frm_ListaMov.Created Then Exit Sub
        ' Every property is assigned before ShowDialog because that call blocks until the list
        ' form closes, so anything set afterwards would only apply to a later showing.
        Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
        ' Caso is the value that tells the list form which kind of movement to list, and it is the
        ' only line that changes between most handlers in this class.
        Frm_ListaMov.Caso = "Tarjeta crédito"
        ' These three values are copied from this form on every click, so the list form always
        ' gets the current opening, seller and shift values rather than ones left over from an
        ' earlier click.
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        ' Every handler in this class passes "X" here, which keeps all drill-downs from this form
        ' on the same report type.
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_tarjUSD_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_tarjUSD.LinkClicked

        If Frm_ListaMov.Created Then
            Exit Sub
        End If

        ' StartPosition here resolves to this form's own property, and CenterScreen read through
        ' it is the same FormStartPosition constant used in the handlers that spell out
        ' FormStartPosition.
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' The "OM" card case is shown per currency, and this link asks for the dollar variant
        ' through TipoMoneda.
        Frm_ListaMov.Caso = "Tarjeta OM"

        ' The "OM" cases spell currencies as full words (DOLARES, EUROS, PESOS), whereas the
        ' cash-change handlers further down use three-letter codes, so a new link has to copy the
        ' spelling of its own Caso.
        Frm_ListaMov.TipoMoneda = "DOLARES"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnl_transf_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnl_transf.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' This is plain "Transferencia" with no TipoMoneda, which keeps it separate from the
        ' "Transferencia OM" case that the currency-specific links use.
        Frm_ListaMov.Caso = "Transferencia"
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_transUSD_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_transUSD.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' The same Caso is reused by the EUROS and PESOS links below, and only TipoMoneda tells
        ' the three apart.
        Frm_ListaMov.Caso = "Transferencia OM"
        Frm_ListaMov.TipoMoneda = "DOLARES"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_Merchant_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_merchant.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub

        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' The Merchant link sends just the Caso, with no currency.
        Frm_ListaMov.Caso = "Merchant"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_MegaSoft_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_megaSoft.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub


        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' The Caso sent is "Transferencia Merchant" whatever this link is called, so what the list
        ' form gets is set by this literal alone.
        Frm_ListaMov.Caso = "Transferencia Merchant"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_PagoMovil_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_pagoMovil.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' Pago móvil is kept with its accented spelling, and the string is passed on exactly as
        ' written.
        Frm_ListaMov.Caso = "Pago móvil"
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()

    End Sub

    Private Sub Lnk_BioPago_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_BioPago.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub

        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' BioPago follows the common pattern with no currency argument.
        Frm_ListaMov.Caso = "BioPago"
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_transEUROS_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_transEUROS.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' This is the second of the three "Transferencia OM" links, and only the TipoMoneda set
        ' below tells it apart from the dollar and peso versions.
        Frm_ListaMov.Caso = "Transferencia OM"

        Frm_ListaMov.TipoMoneda = "EUROS"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_transPESOS_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_transPESOS.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Transferencia OM"

        ' This is the peso version of "Transferencia OM", and it follows the same full-word
        ' spelling as DOLARES and EUROS.
        Frm_ListaMov.TipoMoneda = "PESOS"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_Cashea_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Cashea.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' Cashea, Gift Card, Wallet, Cupon, loyalty points, corporate benefit, e-commerce and
        ' other-methods links below each differ only in their Caso literal.
        Frm_ListaMov.Caso = "Cashea"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_GiftCard_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_GiftCard.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Gift Card"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_Wallet_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Wallet.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Wallet"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_Cupon_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_Cupon.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Cupon"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_PagoPtosFidelidad_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_PagoPtosFidelidad.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' The Caso text here is "Puntos Fidelidad", which does not match the handler and link
        ' name, so the literal and not the control name decides what is listed.
        Frm_ListaMov.Caso = "Puntos Fidelidad"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub
    Private Sub Lnk_BeneficioCorporativo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_BeneficioCorporativo.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub

        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Beneficio Corporativo"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub
    Private Sub Lnk_PagosEcommerce_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_PagosEcommerce.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Pagos Ecommerce"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_OtrasFormasPago_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_OtrasFormasPago.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub


        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' This acts as a catch-all Caso for payment methods that have no dedicated link on this
        ' form.
        Frm_ListaMov.Caso = "Otras Formas de Pago"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_pcnc_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_pcnc.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub


        ' One link serves two meanings: with the balance-in-favour module off it lists credit-note
        ' payments, otherwise customer advances.
        If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = False Then

            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Pago Nota de crédito"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
            ' Exit Sub stops the code from going on to the advance branch below once the dialog
            ' has closed, so at most one dialog opens per click.
            Exit Sub

        End If

        ' Reached only when ManejaSaldoAfavor is True; the same link then lists customer advances
        ' instead of credit-note payments.
        Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
        Frm_ListaMov.Caso = "Anticipo Cliente"
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()


    End Sub

    Private Sub lnk_FactCont_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_FactCont.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
        ' From here on the Caso values refer to document lists (cash invoices, credit invoices,
        ' credit-note movements) rather than payment methods, but they are passed in exactly the
        ' same way.
        Frm_ListaMov.Caso = "FacturasContado"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler is bound to lnk_FactCred even though its own name is lnk_factc, so the Handles
    ''' clause is what ties it to the link.
    ''' </summary>
    Private Sub lnk_factc_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_FactCred.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
        Frm_ListaMov.Caso = "FacturaCredito"
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub lnk_nc_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_nc.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub
        Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
        ' Credit-note movements use their own Caso, separate from "Pago Nota de crédito" in the
        ' branching handler above.
        Frm_ListaMov.Caso = "MovimientosNC"
        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_VueltoEfectivo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivo.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub


        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        ' The four cash-change links share this one Caso and are told apart only by TipoMoneda.
        Frm_ListaMov.Caso = "Vuelto_Efectivo"

        ' TipoMoneda is cleared explicitly here so this variant is sent with no currency code,
        ' which separates it from the USD, EUR and COP variants that follow.
        Frm_ListaMov.TipoMoneda = ""

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()


    End Sub


    Private Sub Lnk_VueltoEfectivoUSD_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivoUSD.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub


        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Vuelto_Efectivo"

        ' Cash change in dollars uses the three-letter code "USD" and not the "DOLARES" spelling
        ' used by the OM links.
        Frm_ListaMov.TipoMoneda = "USD"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()
    End Sub

    Private Sub Lnk_VueltoEfectivoEUR_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivoEUR.LinkClicked

        If Frm_ListaMov.Created Then Exit Sub


        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Vuelto_Efectivo"

        ' This is the euro variant of the shared cash-change Caso, sent with the three-letter code
        ' "EUR".
        Frm_ListaMov.TipoMoneda = "EUR"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()

    End Sub

    Private Sub Lnk_VueltoEfectivoCOP_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivoCOP.LinkClicked
        If Frm_ListaMov.Created Then Exit Sub


        Frm_ListaMov.StartPosition = StartPosition.CenterScreen
        Frm_ListaMov.Caso = "Vuelto_Efectivo"

        ' This is the last cash-change variant, using the three-letter code "COP" and otherwise
        ' matching the other three.
        Frm_ListaMov.TipoMoneda = "COP"

        Frm_ListaMov.CodApertura = CodApertura
        Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
        Frm_ListaMov.NroTurno = NroTurno
        Frm_ListaMov.TipoReporte = "X"
        Frm_ListaMov.ShowDialog()

    End Sub

End Class
