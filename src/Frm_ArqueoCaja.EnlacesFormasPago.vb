' Opens one shared list dialog, Frm_ListaMov, from each payment-method link on the cash count
' form. Every handler follows the same order. It returns at once if the dialog is already created.
' Otherwise it sets the selection key Caso and, where needed, a currency or charge type, then
' copies this form's CodApertura, CodigoVendedorPOS and NroTurno, fixes TipoReporte to "Z" and
' shows the dialog modally. Frm_ListaMov is reached through its form name, so every handler writes
' to the same instance and shares its property values.
Imports ClosedXML.Excel
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls


Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lists OM transfers in dollars. The euro and peso handlers further down reuse the same Caso
    ''' "Transferencia OM", so TipoMoneda is the only value that separates the three lists.
    ''' </summary>
    Private Sub lnk_transUSD_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_transUSD.LinkClicked

        ' If the dialog has already been created, the click is ignored and none of its properties
        ' change. Calling ShowDialog on a form that is already visible raises an
        ' InvalidOperationException, so this check prevents that.
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Transferencia OM"
            ' The transfer handlers pass spelled-out words (DOLARES, EUROS, PESOS), while the
            ' change handlers pass codes (USD, EUR, COP). When copying a handler, keep each
            ' spelling paired with its own Caso, because the two families use different values.
            Frm_ListaMov.TipoMoneda = "DOLARES"
            ' These three values are read from this form's fields at click time, so the dialog
            ' receives whatever opening, seller and shift values this form holds at that moment.
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            ' Every handler in this file sets TipoReporte to "Z" and none sets another value, so
            ' the dialog is always reached from here in that mode.
            Frm_ListaMov.TipoReporte = "Z"
            ' ShowDialog blocks until the dialog closes, which is why every property is assigned
            ' before it. A value set after this call would only reach the dialog once it had
            ' already been closed.
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the transfer handlers, this one leaves TipoMoneda untouched, so the instance keeps
    ''' whatever currency the last handler wrote. For example, after the dollar transfer link it
    ''' still holds "DOLARES".
    ''' </summary>
    Private Sub lnk_Merchant_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_merchant.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Merchant"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The lnk_megaSoft link sends Caso "Transferencia Merchant", a different key from the plain
    ''' "Merchant" that lnk_merchant sends above.
    ''' </summary>
    Private Sub lnk_MegaSoft_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_megaSoft.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Transferencia Merchant"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub



    ''' <summary>
    ''' The Caso text contains the accented "ó". The same "Pago móvil" spelling appears again as
    ''' TipoCobro in Lnk_VueltoPagoM.
    ''' </summary>
    Private Sub lnk_PagoMovil_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_pagoMovil.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Pago móvil"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' BioPago, Cashea, Gift Card, Wallet and Cupon differ from each other only in the Caso text.
    ''' None of them sets TipoMoneda, TipoCobro or TipoCobro2, so those keep their last values on
    ''' the instance.
    ''' </summary>
    Private Sub Lnk_BioPago_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_BioPago.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "BioPago"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_Cashea_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_Cashea.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Cashea"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_GiftCard_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_GiftCard.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Gift Card"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_Wallet_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_Wallet.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Wallet"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The key is "Cupon" without an accent, unlike "Pago móvil" above. Each key is passed exactly
    ''' as written.
    ''' </summary>
    Private Sub Lnk_Cupon_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_Cupon.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Cupon"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' This handler and the next three declare their parameters without ByVal. The behavior is the
    ''' same, since ByVal is the default for Visual Basic parameters.
    ''' </summary>
    Private Sub Lnk_PagoPtosFidelidad_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_PagoPtosFidelidad.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Puntos Fidelidad"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_BeneficioCorporativo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_BeneficioCorporativo.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Beneficio Corporativo"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub Lnk_PagosEcommerce_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_PagosEcommerce.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Pagos Ecommerce"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Like the other single-key handlers, this sets Caso and nothing else that selects what the
    ''' dialog shows.
    ''' </summary>
    Private Sub Lnk_OtrasFormasPago_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_OtrasFormasPago.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Otras Formas de Pago"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Euro counterpart of lnk_transUSD: same Caso, with TipoMoneda "EUROS".
    ''' </summary>
    Private Sub lnk_transEUROS_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_transEUROS.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Transferencia OM"
            Frm_ListaMov.TipoMoneda = "EUROS"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Peso counterpart. It rewrites TipoMoneda, so a dollar or euro value left by an earlier click
    ''' does not carry into this list.
    ''' </summary>
    Private Sub lnk_transPESOS_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_transPESOS.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Transferencia OM"
            Frm_ListaMov.TipoMoneda = "PESOS"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' One link, two lists. The key depends on the ManejaSaldoAfavor module setting, read at click
    ''' time: with the setting off the dialog gets "Pago Nota de crédito", and with it on it gets
    ''' "Anticipo Cliente". Both branches otherwise assign the same values, so any change to the
    ''' shared assignments has to be made in both.
    ''' </summary>
    Private Sub lnk_pcnc_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_pcnc.LinkClicked
        If Frm_ListaMov.Created = False Then
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = False Then
                Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
                Frm_ListaMov.Caso = "Pago Nota de crédito"
                Frm_ListaMov.CodApertura = CodApertura
                Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
                Frm_ListaMov.NroTurno = NroTurno

                Frm_ListaMov.TipoReporte = "Z"
                Frm_ListaMov.ShowDialog()
            Else
                ' Reached when ManejaSaldoAfavor is True. Only the Caso text differs from the
                ' branch above.
                Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
                Frm_ListaMov.Caso = "Anticipo Cliente"
                Frm_ListaMov.CodApertura = CodApertura
                Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
                Frm_ListaMov.NroTurno = NroTurno

                Frm_ListaMov.TipoReporte = "Z"
                Frm_ListaMov.ShowDialog()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Cash invoices use "FacturasContado" (plural), while the credit handler below uses
    ''' "FacturaCredito" (singular). Both keys are passed exactly as written.
    ''' </summary>
    Private Sub lnk_FactCont_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_FactCont.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "FacturasContado"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub lnk_factc_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_FactCred.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "FacturaCredito"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Credit-note movements go under "MovimientosNC", a separate key from the two that lnk_pcnc
    ''' sends.
    ''' </summary>
    Private Sub lnk_nc_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_nc.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "MovimientosNC"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' All four change-in-cash handlers share Caso "Vuelto_Efectivo" and differ only in TipoMoneda.
    ''' This one sets it to an empty string, which overwrites any code left by an earlier click.
    ''' </summary>
    Private Sub Lnk_VueltoEfectivo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivo.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Efectivo"
            Frm_ListaMov.TipoMoneda = ""
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Uses the code "USD", not the "DOLARES" word that lnk_transUSD sends.
    ''' </summary>
    Private Sub Lnk_VueltoEfectivoUSD_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivoUSD.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Efectivo"
            Frm_ListaMov.TipoMoneda = "USD"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Euro variant of the change-in-cash list, with TipoMoneda "EUR".
    ''' </summary>
    Private Sub Lnk_VueltoEfectivoEUR_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivoEUR.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Efectivo"
            Frm_ListaMov.TipoMoneda = "EUR"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Peso variant with "COP". Together with the USD and EUR handlers, it keeps Caso fixed and
    ''' lets TipoMoneda alone choose the currency.
    ''' </summary>
    Private Sub Lnk_VueltoEfectivoCOP_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoEfectivoCOP.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Efectivo"
            Frm_ListaMov.TipoMoneda = "COP"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Both this link and Lnk_VueltoTranf send Caso "Vuelto_Trasf". TipoCobro, "Pago móvil" here
    ''' and "Transferencia" there, is what tells them apart. TipoMoneda is not set, so it keeps its
    ''' last value on the instance.
    ''' </summary>
    Private Sub Lnk_VueltoPagoM_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoPagoM.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Trasf"
            Frm_ListaMov.TipoCobro = "Pago móvil"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' The only handler that sets TipoCobro2, so it passes two charge types, "PETRO" and "CARDS".
    ''' Nothing in this file clears TipoCobro2 afterwards, so the instance still holds "CARDS" when
    ''' later handlers open the dialog.
    ''' </summary>
    Private Sub Lnk_VueltoMerchant_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoMerchant.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Merchant"
            Frm_ListaMov.TipoCobro = "PETRO"
            Frm_ListaMov.TipoCobro2 = "CARDS"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Transfer variant of Lnk_VueltoPagoM. It uses the same Caso and overwrites TipoCobro with
    ''' "Transferencia", so the earlier "Pago móvil" value does not carry over.
    ''' </summary>
    Private Sub Lnk_VueltoTranf_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_VueltoTranf.LinkClicked
        If Frm_ListaMov.Created = False Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Vuelto_Trasf"
            Frm_ListaMov.TipoCobro = "Transferencia"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno

            Frm_ListaMov.TipoReporte = "Z"
            Frm_ListaMov.ShowDialog()
        End If

    End Sub

End Class
