' Gives the cash-count form its input behaviour, its per-row differences and its currency
' tooltips. Editable boxes send keystrokes to DecimalPointComa and empty the clipboard on focus,
' click or mouse-down. CargarMontos2 fills each box ending in 2 with the box ending in 1 minus its
' unsuffixed partner. Changing cmb_Moneda reruns CambiarMontos and the three sum routines, but
' only once the CIERRE table has rows. Hovering a box shows its value with the equivalent amount
' converted through the rates in ConfigPOS.TasaCambio.
Imports System.Data.SqlClient
Imports System.Globalization
Imports BELRINIA.Globales
Imports GReaderApi

Partial Public Class Frm_ArqueoCaja_X
    Inherits Form

    'CONTROLA LOS EVENTOS DE LAS TEXTBOX
    Private Sub TextBox_Arqueable_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Dolares.KeyPress, txt_nc1.KeyPress, Txt_TransferenciaUSD1.KeyPress, Txt_Efectivo1.KeyPress, Txt_TarjCredito1.KeyPress, Txt_TarjetaUSD1.KeyPress, Txt_TarjDebito1.KeyPress, Txt_Transferencia1.KeyPress, Txt_Egresos1.KeyPress, txt_ret1.KeyPress, txt_fc1.KeyPress, Txt_PagoNotaCred1.KeyPress, Txt_Dolares1.KeyPress, Txt_Euros1.KeyPress, Txt_Pesos1.KeyPress, Txt_transEUROS1.KeyPress, Txt_transPESOS1.KeyPress, Txt_PagoMovil1.KeyPress, Txt_Megasoft1.KeyPress, Txt_Merchant1.KeyPress, Txt_Anticipo1.KeyPress, Txt_GiftCard1.KeyPress, Txt_Cashea1.KeyPress, Txt_OtrasRetenciones1.KeyPress, Txt_Wallet1.KeyPress, Txt_OtrasFormasPago1.KeyPress, Txt_BeneficioCorporativo1.KeyPress, Txt_Cupon1.KeyPress, Txt_PagosEcommerce1.KeyPress, Txt_BioPago1.KeyPress, Txt_PagoPtosFidelidad1.KeyPress
        ' All key filtering for the listed boxes is delegated to DecimalPointComa, so new editable
        ' amount boxes must be added to this Handles list. Txt_Dolares is here, but it is not in
        ' the clipboard handlers below.
        DecimalPointComa(sender, e)

    End Sub

    ''' <summary>
    ''' Clipboard.Clear empties the system-wide clipboard, not only this box's. Anything copied in
    ''' another program is lost as soon as one of these boxes gets focus, so a paste right
    ''' afterwards inserts nothing.
    ''' </summary>
    Private Sub TextBox_Arqueable_Enter(sender As Object, e As EventArgs) Handles txt_nc1.Enter, Txt_TransferenciaUSD1.Enter, Txt_Efectivo1.Enter, Txt_TarjCredito1.Enter, Txt_TarjetaUSD1.Enter, Txt_TarjDebito1.Enter, Txt_Transferencia1.Enter, Txt_Egresos1.Enter, txt_ret1.Enter, txt_fc1.Enter, Txt_PagoNotaCred1.Enter, Txt_Dolares1.Enter, Txt_Euros1.Enter, Txt_Pesos1.Enter, Txt_transEUROS1.Enter, Txt_transPESOS1.Enter, Txt_PagoMovil1.Enter, Txt_Megasoft1.Enter, Txt_Merchant1.Enter, Txt_Anticipo1.Enter, Txt_GiftCard1.Enter, Txt_Cashea1.Enter, Txt_OtrasRetenciones1.Enter, Txt_Wallet1.Enter, Txt_OtrasFormasPago1.Enter, Txt_BeneficioCorporativo1.Enter, Txt_Cupon1.Enter, Txt_PagosEcommerce1.Enter, Txt_BioPago1.Enter, Txt_PagoPtosFidelidad1.Enter
        Clipboard.Clear()
    End Sub
    ''' <summary>
    ''' Same clipboard clearing on mouse click, for the same boxes as the Enter handler, so focus by
    ''' mouse or keyboard both empty it.
    ''' </summary>
    Private Sub TextBox_Arqueable_MouseClick(sender As Object, e As MouseEventArgs) Handles txt_nc1.MouseClick, Txt_TransferenciaUSD1.MouseClick, Txt_Efectivo1.MouseClick, Txt_TarjCredito1.MouseClick, Txt_TarjetaUSD1.MouseClick, Txt_TarjDebito1.MouseClick, Txt_Transferencia1.MouseClick, Txt_Egresos1.MouseClick, txt_ret1.MouseClick, txt_fc1.MouseClick, Txt_PagoNotaCred1.MouseClick, Txt_Dolares1.MouseClick, Txt_Euros1.MouseClick, Txt_Pesos1.MouseClick, Txt_transEUROS1.MouseClick, Txt_transPESOS1.MouseClick, Txt_PagoMovil1.MouseClick, Txt_Megasoft1.MouseClick, Txt_Merchant1.MouseClick, Txt_Anticipo1.MouseClick, Txt_GiftCard1.MouseClick, Txt_Cashea1.MouseClick, Txt_OtrasRetenciones1.MouseClick, Txt_Wallet1.MouseClick, Txt_OtrasFormasPago1.MouseClick, Txt_BeneficioCorporativo1.MouseClick, Txt_Cupon1.MouseClick, Txt_PagosEcommerce1.MouseClick, Txt_BioPago1.MouseClick, Txt_PagoPtosFidelidad1.MouseClick
        Clipboard.Clear()
    End Sub
    ''' <summary>
    ''' Repeats the clearing on mouse-down, which fires before the context menu opens, so a
    ''' right-click paste also finds the clipboard empty.
    ''' </summary>
    Private Sub TextBox_Arqueable_MouseDown(sender As Object, e As MouseEventArgs) Handles txt_nc1.MouseDown, Txt_TransferenciaUSD1.MouseDown, Txt_Efectivo1.MouseDown, Txt_TarjCredito1.MouseDown, Txt_TarjetaUSD1.MouseDown, Txt_TarjDebito1.MouseDown, Txt_Transferencia1.MouseDown, Txt_Egresos1.MouseDown, txt_ret1.MouseDown, txt_fc1.MouseDown, Txt_PagoNotaCred1.MouseDown, Txt_Dolares1.MouseDown, Txt_Euros1.MouseDown, Txt_Pesos1.MouseDown, Txt_transEUROS1.MouseDown, Txt_transPESOS1.MouseDown, Txt_PagoMovil1.MouseDown, Txt_Megasoft1.MouseDown, Txt_Merchant1.MouseDown, Txt_Anticipo1.MouseDown, Txt_GiftCard1.MouseDown, Txt_Cashea1.MouseDown, Txt_OtrasRetenciones1.MouseDown, Txt_Wallet1.MouseDown, Txt_OtrasFormasPago1.MouseDown, Txt_BeneficioCorporativo1.MouseDown, Txt_Cupon1.MouseDown, Txt_PagosEcommerce1.MouseDown, Txt_BioPago1.MouseDown, Txt_PagoPtosFidelidad1.MouseDown
        Clipboard.Clear()
    End Sub

    ''' <summary>
    ''' For each row, writes the box ending in 1 minus the unsuffixed box into the box ending in 2,
    ''' with two decimals. A row is skipped when either box is empty, and its result box keeps its
    ''' previous text. CDec parses with the current culture. For example, 100,00 and 120,50 give
    ''' 20,50. Text that does not parse throws InvalidCastException and stops the remaining rows.
    ''' </summary>
    Private Sub CargarMontos2()
        If Txt_TarjDebito.Text.Length > 0 And Txt_TarjDebito1.Text.Length > 0 Then Txt_TarjDebito2.Text = FormatNumber(CDec(Txt_TarjDebito1.Text) - CDec(Txt_TarjDebito.Text), 2)
        If Txt_Efectivo.Text.Length > 0 And Txt_Efectivo1.Text.Length > 0 Then Txt_Efectivo2.Text = FormatNumber(CDec(Txt_Efectivo1.Text) - CDec(Txt_Efectivo.Text), 2)
        ' Unlike the other rows, no digit count is passed here. FormatNumber then uses its default
        ' of -1, which takes the decimal places from the regional settings.
        If Txt_Dolares.Text.Length > 0 And Txt_Dolares1.Text.Length > 0 Then Txt_Dolares2.Text = FormatNumber(CDec(Txt_Dolares1.Text) - CDec(Txt_Dolares.Text))
        If Txt_Euros.Text.Length > 0 And Txt_Euros1.Text.Length > 0 Then Txt_Euros2.Text = FormatNumber(CDec(Txt_Euros1.Text) - CDec(Txt_Euros.Text), 2)
        If Txt_Pesos.Text.Length > 0 And Txt_Pesos1.Text.Length > 0 Then Txt_Pesos2.Text = FormatNumber(CDec(Txt_Pesos1.Text) - CDec(Txt_Pesos.Text), 2)
        If Txt_TarjCredito.Text.Length > 0 And Txt_TarjCredito1.Text.Length > 0 Then Txt_TarjCredito2.Text = FormatNumber(CDec(Txt_TarjCredito1.Text) - CDec(Txt_TarjCredito.Text), 2)
        If Txt_TarjetaUSD.Text.Length > 0 And Txt_TarjetaUSD1.Text.Length > 0 Then Txt_TarjetaUSD2.Text = FormatNumber(CDec(Txt_TarjetaUSD1.Text) - CDec(Txt_TarjetaUSD.Text), 2)
        If Txt_Transferencia.Text.Length > 0 And Txt_Transferencia1.Text.Length > 0 Then Txt_Transferencia2.Text = FormatNumber(CDec(Txt_Transferencia1.Text) - CDec(Txt_Transferencia.Text), 2)
        ' The subtrahend here is Txt_SubTotalArqueoT, not a box named Txt_SubTotalArqueo. Renaming
        ' either box breaks this pairing.
        If Txt_SubTotalArqueoT.Text.Length > 0 And Txt_SubTotalArqueo1.Text.Length > 0 Then Txt_SubTotalArqueo2.Text = FormatNumber(CDec(Txt_SubTotalArqueo1.Text) - CDec(Txt_SubTotalArqueoT.Text), 2)
        If Txt_IGTF.Text.Length > 0 And Txt_IGTF1.Text.Length > 0 Then Txt_IGTF2.Text = FormatNumber(CDec(Txt_IGTF1.Text) - CDec(Txt_IGTF.Text), 2)
        If Txt_PaseBoveda.Text.Length > 0 And Txt_PaseBoveda1.Text.Length > 0 Then Txt_PaseBoveda2.Text = FormatNumber(CDec(Txt_PaseBoveda1.Text) - CDec(Txt_PaseBoveda.Text), 2)
        ' The names do not follow the same pattern here. txt_ret1 and txt_ret2 pair with
        ' Txt_Retenciones, so keep these three together when editing.
        If Txt_Retenciones.Text.Length > 0 And txt_ret1.Text.Length > 0 Then txt_ret2.Text = FormatNumber(CDec(txt_ret1.Text) - CDec(Txt_Retenciones.Text), 2)
        ' Same mixed naming: txt_nc1 and txt_nc2 pair with Txt_NotaCredito.
        If Txt_NotaCredito.Text.Length > 0 And txt_nc1.Text.Length > 0 Then txt_nc2.Text = FormatNumber(CDec(txt_nc1.Text) - CDec(Txt_NotaCredito.Text), 2)
        If Txt_PagoNotaCred.Text.Length > 0 And Txt_PagoNotaCred1.Text.Length > 0 Then Txt_PagoNotaCred2.Text = FormatNumber(CDec(Txt_PagoNotaCred1.Text) - CDec(Txt_PagoNotaCred.Text), 2)

        ' The payment-method rows follow the same rule: both boxes must be non-empty, the box
        ' ending in 1 minus the unsuffixed box, two decimals.
        If Txt_PagoMovil.Text.Length > 0 And Txt_PagoMovil1.Text.Length > 0 Then Txt_PagoMovil2.Text = FormatNumber(CDec(Txt_PagoMovil1.Text) - CDec(Txt_PagoMovil.Text), 2)
        If Txt_BioPago.Text.Length > 0 And Txt_BioPago1.Text.Length > 0 Then Txt_BioPago2.Text = FormatNumber(CDec(Txt_BioPago1.Text) - CDec(Txt_BioPago.Text), 2)
        If Txt_Megasoft.Text.Length > 0 And Txt_Megasoft1.Text.Length > 0 Then Txt_Megasoft2.Text = FormatNumber(CDec(Txt_Megasoft1.Text) - CDec(Txt_Megasoft.Text), 2)
        If Txt_TransferenciaUSD.Text.Length > 0 And Txt_TransferenciaUSD1.Text.Length > 0 Then Txt_TransferenciaUSD2.Text = FormatNumber(CDec(Txt_TransferenciaUSD1.Text) - CDec(Txt_TransferenciaUSD.Text), 2)
        If Txt_Merchant.Text.Length > 0 And Txt_Merchant1.Text.Length > 0 Then Txt_Merchant2.Text = FormatNumber(CDec(Txt_Merchant1.Text) - CDec(Txt_Merchant.Text), 2)
        If Txt_Cashea.Text.Length > 0 And Txt_Cashea1.Text.Length > 0 Then Txt_Cashea2.Text = FormatNumber(CDec(Txt_Cashea1.Text) - CDec(Txt_Cashea.Text), 2)
        If Txt_GiftCard.Text.Length > 0 And Txt_GiftCard1.Text.Length > 0 Then Txt_GiftCard2.Text = FormatNumber(CDec(Txt_GiftCard1.Text) - CDec(Txt_GiftCard.Text), 2)
        If Txt_Wallet.Text.Length > 0 And Txt_Wallet1.Text.Length > 0 Then Txt_Wallet2.Text = FormatNumber(CDec(Txt_Wallet1.Text) - CDec(Txt_Wallet.Text), 2)
        If Txt_Cupon.Text.Length > 0 And Txt_Cupon1.Text.Length > 0 Then Txt_Cupon2.Text = FormatNumber(CDec(Txt_Cupon1.Text) - CDec(Txt_Cupon.Text), 2)
        If Txt_PagoPtosFidelidad.Text.Length > 0 And Txt_PagoPtosFidelidad1.Text.Length > 0 Then Txt_PagoPtosFidelidad2.Text = FormatNumber(CDec(Txt_PagoPtosFidelidad1.Text) - CDec(Txt_PagoPtosFidelidad.Text), 2)
        If Txt_BeneficioCorporativo.Text.Length > 0 And Txt_BeneficioCorporativo1.Text.Length > 0 Then Txt_BeneficioCorporativo2.Text = FormatNumber(CDec(Txt_BeneficioCorporativo1.Text) - CDec(Txt_BeneficioCorporativo.Text), 2)
        If Txt_PagosEcommerce.Text.Length > 0 And Txt_PagosEcommerce1.Text.Length > 0 Then Txt_PagosEcommerce2.Text = FormatNumber(CDec(Txt_PagosEcommerce1.Text) - CDec(Txt_PagosEcommerce.Text), 2)

        ' The last two rows use the same subtraction. Any new payment row needs its own line here,
        ' or its box ending in 2 is never filled.
        If Txt_OtrasFormasPago.Text.Length > 0 And Txt_OtrasFormasPago1.Text.Length > 0 Then Txt_OtrasFormasPago2.Text = FormatNumber(CDec(Txt_OtrasFormasPago1.Text) - CDec(Txt_OtrasFormasPago.Text), 2)
        If Txt_OtrasRetenciones.Text.Length > 0 And Txt_OtrasRetenciones1.Text.Length > 0 Then Txt_OtrasRetenciones2.Text = FormatNumber(CDec(Txt_OtrasRetenciones1.Text) - CDec(Txt_OtrasRetenciones.Text), 2)

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a choice. Programmatic changes to
    ''' cmb_Moneda do not raise it.
    ''' </summary>
    Private Sub Cmb_Moneda_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmb_Moneda.SelectionChangeCommitted

        ' Tables.Count is checked first so that the lookup by name is not attempted on an empty
        ' DataSet.
        If DataArqueo.Tables.Count > 0 Then
            If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                ' CambiarMontos runs first, then SumaArqueoTeorico, SumaArqueo and
                ' SumaTeoricoImpresora, in that order. Keep this order when adding steps.
                CambiarMontos()
                SumaArqueoTeorico()
                SumaArqueo()
                SumaTeoricoImpresora()
            End If
        End If

    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when code sets the index. This handler acts only while
    ''' Loaded is False.
    ''' </summary>
    Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Moneda.SelectedIndexChanged
        ' AndAlso short-circuits, so the CIERRE lookup happens only when Loaded is False and at
        ' least one table exists.
        If Not Loaded AndAlso DataArqueo.Tables.Count > 0 AndAlso DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
            CambiarMontos()
            SumaArqueoTeorico()
            SumaArqueo()
            SumaTeoricoImpresora()
        End If
    End Sub

    ''' <summary>
    ''' Builds the tooltip for whichever box is hovered. The value is shown in the currency chosen
    ''' in cmb_Moneda, and the second line gives its converted equivalent.
    ''' </summary>
    Private Sub Txt_Box_MouseHover(sender As Object, e As EventArgs) Handles Txt_TransferenciaUSD.MouseHover, Txt_Efectivo.MouseHover, Txt_TarjCredito.MouseHover, Txt_TarjetaUSD.MouseHover, Txt_TarjDebito.MouseHover, Txt_cierre.MouseHover, Txt_MontoApertura.MouseHover, Txt_Transferencia.MouseHover, Txt_NotaCredito.MouseHover, Txt_Retenciones.MouseHover, Txt_FactCredito.MouseHover, Txt_Dolares.MouseHover, Txt_TransferenciaUSD1.MouseHover, Txt_Efectivo1.MouseHover, Txt_TarjCredito1.MouseHover, Txt_TarjetaUSD1.MouseHover, Txt_TarjDebito1.MouseHover, Txt_Transferencia1.MouseHover, Txt_Dolares2.MouseHover, Txt_TransferenciaUSD2.MouseHover, Txt_Efectivo2.MouseHover, Txt_TarjCredito2.MouseHover, Txt_TarjetaUSD2.MouseHover, Txt_TarjDebito2.MouseHover, Txt_Transferencia2.MouseHover, Txt_SubTotalArqueo2.MouseHover, Txt_SubTotalArqueo1.MouseHover, Txt_SubTotalArqueoT.MouseHover, Txt_Egresos2.MouseHover, Txt_Egresos1.MouseHover, Txt_Egresos.MouseHover, Txt_PagoNotaCred2.MouseHover, Txt_PagoNotaCred.MouseHover, Txt_PagoNotaCred1.MouseHover, Txt_ReiPagoNC.MouseHover, Txt_VueltoEfectivo.MouseHover, Txt_Sobrante.MouseHover, Txt_Dolares1.MouseHover, Txt_Euros2.MouseHover, Txt_Euros1.MouseHover, Txt_Euros.MouseHover, Txt_Pesos2.MouseHover, Txt_Pesos1.MouseHover, Txt_Pesos.MouseHover, Txt_VueltoEfectivoUSD.MouseHover, Txt_VueltoEfectivoCOP.MouseHover, Txt_VueltoEfectivoEUR.MouseHover, Txt_PaseBoveda2.MouseHover, Txt_PaseBoveda1.MouseHover, Txt_PaseBoveda.MouseHover, Txt_IGTF.MouseHover, Txt_IGTF2.MouseHover, Txt_IGTF1.MouseHover, Txt_PagoMovil2.MouseHover, Txt_PagoMovil1.MouseHover, Txt_PagoMovil.MouseHover, Txt_Megasoft2.MouseHover, Txt_Megasoft1.MouseHover, Txt_Megasoft.MouseHover, Txt_Merchant2.MouseHover, Txt_Merchant1.MouseHover, Txt_Merchant.MouseHover, Txt_Anticipo2.MouseHover, Txt_Anticipo1.MouseHover, Txt_Anticipo.MouseHover, Txt_VueltoPagoMovil.MouseHover, Txt_VueltoTransferenciaOM.MouseHover, Txt_VueltoTransferencia.MouseHover, Txt_TotalArqueo2.MouseHover, Txt_TotalArqueo1.MouseHover, Txt_TotalArqueoTeorico.MouseHover, Txt_CobradoFacturasContado.MouseHover, Txt_Reintegros2.MouseHover, Txt_Reintegros1.MouseHover, Txt_Reintegros.MouseHover, Txt_TotalCierreX_Fisico.MouseHover, Txt_VueltoMerchant.MouseHover, Txt_GiftCard2.MouseHover, Txt_GiftCard1.MouseHover, Txt_GiftCard.MouseHover, Txt_Cashea1.MouseHover, Txt_Cashea2.MouseHover, Txt_Cashea.MouseHover, Txt_OtrasRetenciones2.MouseHover, Txt_OtrasRetenciones1.MouseHover, Txt_OtrasRetenciones.MouseHover, Txt_Wallet2.MouseHover, Txt_Wallet1.MouseHover, Txt_Wallet.MouseHover, Txt_OtrasFormasPago2.MouseHover, Txt_OtrasFormasPago1.MouseHover, Txt_OtrasFormasPago.MouseHover, Txt_BeneficioCorporativo2.MouseHover, Txt_BeneficioCorporativo1.MouseHover, Txt_BeneficioCorporativo.MouseHover, Txt_Cupon2.MouseHover, Txt_Cupon1.MouseHover, Txt_Cupon.MouseHover, Txt_PagosEcommerce2.MouseHover, Txt_PagosEcommerce1.MouseHover, Txt_PagosEcommerce.MouseHover, Txt_BioPago1.MouseHover, Txt_BioPago2.MouseHover, Txt_BioPago.MouseHover, Txt_Donaciones.MouseHover, Txt_PagoPtosFidelidad2.MouseHover, Txt_PagoPtosFidelidad1.MouseHover, Txt_PagoPtosFidelidad.MouseHover
        Dim valor As Decimal = 0
        Dim Exepcion As Exception
        ' sender is typed Object, so .text and .name are resolved by late binding at run time.
        ' Every handled control must expose those properties.
        If Len(Trim(sender.text)) > 0 Then
            Try
                ' The implicit conversion to Decimal uses the current culture. If the text does
                ' not parse, the exception is caught and valor stays 0, so the tooltip shows zero
                ' rather than failing. Blank text also leaves 0.
                valor = sender.text
            Catch ex As Exception
                Exepcion = ex
            End Try
        End If
        ' The control name is upper-cased before the lookup, so entries in ListaTxt_Infomativos
        ' must be stored in upper case to match.
        If ListaTxt_Infomativos.Contains(UCase(sender.name)) Then
            ToolTip1.ToolTipTitle = "Monto Informativo"
        Else
            ' The title is reset to empty on every hover. Otherwise the title set for the previous
            ' box would remain on the next one.
            ToolTip1.ToolTipTitle = ""
        End If
        ' cmb_Moneda.Text is compared as an exact, case-sensitive string, so the combo items must
        ' read exactly Bs, USD, EUR or COP.
        If cmb_Moneda.Text = "Bs" Then
            ' In Bs the value is divided by TasaUsd to get the dollar equivalent. For example,
            ' 3600 with a rate of 36 shows about 100,00.
            ToolTip1.SetToolTip(sender, $"{VenezuelaFormat.NumberFormat.CurrencySymbol}{FormatNumber(valor, 2)}{vbCrLf} ≈: {USAFormat.NumberFormat.CurrencySymbol} {FormatNumber((valor / ConfigPOS.TasaCambio.TasaUsd), 2)}")

        ElseIf cmb_Moneda.Text = "USD" Then
            ' In USD the value is multiplied by TasaUsd to get the Bs equivalent. For example, 100
            ' at 36 shows 3.600,00, depending on the culture.
            ToolTip1.SetToolTip(sender, $"{USAFormat.NumberFormat.CurrencySymbol}.{FormatNumber(valor, 2)}{vbCrLf} ≈: {VenezuelaFormat.NumberFormat.CurrencySymbol}{FormatNumber((valor * ConfigPOS.TasaCambio.TasaUsd), 2)}")

        ElseIf cmb_Moneda.Text = "EUR" Then
            ' In EUR the symbol comes from the es-ES culture, and the conversion to Bs multiplies
            ' by TasaEuro instead of TasaUsd.
            ToolTip1.SetToolTip(sender, $"{CultureInfo.GetCultureInfo("es-ES").NumberFormat.CurrencySymbol}.{FormatNumber(valor, 2)}{vbCrLf} ≈: {VenezuelaFormat.NumberFormat.CurrencySymbol}{FormatNumber((valor * ConfigPOS.TasaCambio.TasaEuro), 2)}")

        ElseIf cmb_Moneda.Text = "COP" Then
            ' In COP the value is multiplied by TasaUsd and then divided by TasaPesos. For
            ' example, 40000 with TasaUsd 36 and TasaPesos 4000 gives 40000 × 36 / 4000 = 360,00
            ' Bs.
            ToolTip1.SetToolTip(sender, $"{CultureInfo.GetCultureInfo("es-CO").NumberFormat.CurrencySymbol}.{FormatNumber(valor, 2)}{vbCrLf} ≈: {VenezuelaFormat.NumberFormat.CurrencySymbol}{FormatNumber(valor * ConfigPOS.TasaCambio.TasaUsd / ConfigPOS.TasaCambio.TasaPesos, 2)}")
        Else
            ' Any other combo text falls back to the USD format and the TasaUsd multiplication.
            ToolTip1.SetToolTip(sender, $"{USAFormat.NumberFormat.CurrencySymbol}.{FormatNumber(valor, 2)}{vbCrLf} ≈: {VenezuelaFormat.NumberFormat.CurrencySymbol}{FormatNumber((valor * ConfigPOS.TasaCambio.TasaUsd), 2)}")
        End If
    End Sub
End Class
