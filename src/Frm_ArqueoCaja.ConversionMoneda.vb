Imports NORVALORComponentesVisuales
Imports ClosedXML.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Bunifu
Imports BunifuAnimatorNS

Partial Public Class Frm_ArqueoCaja
    Inherits Form

    ''' <summary>
    ''' Fills every amount box from the first row of the CIERRE table in DataArqueo, with each value
    ''' passed through CalculoMontosOM and then FormatNumber to two decimals. That table must hold
    ''' at least one row and every column named here. Otherwise Rows(0) or Item throws partway
    ''' through, leaving earlier boxes updated and later ones untouched. Any further rows are never
    ''' read.
    ''' </summary>
    Private Sub CambiarMontos()
        ' FormatNumber rounds to two places and groups digits using the current regional settings,
        ' so 1234.567 shows as "1,234.57" under en-US. The box text is therefore culture-dependent
        ' and should not be parsed back under a different culture. Each assignment also raises
        ' that box's TextChanged, so a handler can see the form only partly refreshed.
        Txt_Efectivo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Efectivo")), 2)
        ' Boxes ending in 1 or 2 read the column with the same suffix, so Txt_Efectivo1 shows
        ' "Efectivo1". Nothing checks this pairing, so a copied line that changes only the box
        ' name would quietly show another column's amount.
        Txt_Efectivo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Efectivo1")), 2)
        ' The table and row are looked up again on every line rather than kept in a local. If a
        ' TextChanged handler replaced DataArqueo or its CIERRE row during the run, the lines
        ' after that point would read the new data.
        Txt_Efectivo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Efectivo2")), 2)

        ' FormatNumber adds no currency symbol, so dollar, euro and peso boxes look like the local
        ' ones, and only the box tells them apart. CalculoMontosOM also gets the bare amount with
        ' no currency argument, so these columns go through the identical call.
        Txt_Dolares.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Dolares")), 2)
        Txt_Dolares1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Dolares1")), 2)
        Txt_Dolares2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Dolares2")), 2)

        ' A result of zero still formats as "0.00", so after a complete run no box filled here is
        ' left blank.
        Txt_Euros.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Euros")), 2)
        Txt_Euros1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Euros1")), 2)
        ' Worked example: if the table lacked an "Euros2" column, Item would throw here. The cash
        ' and dollar boxes, Txt_Euros and Txt_Euros1 would already hold new text, while this box
        ' and every one below it would keep its earlier text.
        Txt_Euros2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Euros2")), 2)

        ' Item returns the raw Object stored in the row, so a null column reaches CalculoMontosOM
        ' as DBNull.Value and not as zero. This method does nothing to replace it first.
        Txt_Pesos.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Pesos")), 2)
        Txt_Pesos1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Pesos1")), 2)
        Txt_Pesos2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Pesos2")), 2)

        Txt_TarjDebito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Debito")), 2)
        Txt_TarjDebito1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Debito1")), 2)
        Txt_TarjDebito2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Debito2")), 2)

        ' The card column "Credito" is separate from the credit-invoice column
        ' "TotalFacturaCredito" read further down, so the same word covers two unrelated amounts.
        Txt_TarjCredito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Credito")), 2)
        Txt_TarjCredito1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Credito1")), 2)
        Txt_TarjCredito2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Credito2")), 2)

        Txt_TarjetaUSD.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TarjetaUSD")), 2)
        Txt_TarjetaUSD1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TarjetaUSD1")), 2)
        Txt_TarjetaUSD2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TarjetaUSD2")), 2)

        ' FormatNumber converts its argument to Double, so a non-numeric result from
        ' CalculoMontosOM would throw InvalidCastException here, stopping the run the same way a
        ' missing column does.
        Txt_Transferencia.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Transferencia")), 2)
        Txt_Transferencia1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Transferencia1")), 2)
        Txt_Transferencia2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Transferencia2")), 2)

        Txt_TransferenciaUSD.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaUSD")), 2)
        Txt_TransferenciaUSD1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaUSD1")), 2)
        Txt_TransferenciaUSD2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaUSD2")), 2)

        ' From here most columns carry a "Total" prefix that the box names drop, as with
        ' Txt_Merchant and "TotalMerchant". A search on the box name alone will not find the
        ' column string.
        Txt_Merchant.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMerchant")), 2)
        Txt_Merchant1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMerchant1")), 2)
        Txt_Merchant2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMerchant2")), 2)

        Txt_Megasoft.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMegaSoft")), 2)
        Txt_Megasoft1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMegaSoft1")), 2)
        Txt_Megasoft2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMegaSoft2")), 2)

        Txt_PagoMovil.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoMovil")), 2)
        Txt_PagoMovil1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoMovil1")), 2)
        Txt_PagoMovil2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoMovil2")), 2)

        Txt_Cashea.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCashea")), 2)
        Txt_Cashea1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCashea1")), 2)
        Txt_Cashea2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCashea2")), 2)

        Txt_GiftCard.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalGiftCard")), 2)
        Txt_GiftCard1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalGiftCard1")), 2)
        Txt_GiftCard2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalGiftCard2")), 2)

        Txt_PagoNotaCred.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoNotaCredito")), 2)
        Txt_PagoNotaCred1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoNotaCredito1")), 2)
        Txt_PagoNotaCred2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoNotaCredito2")), 2)

        ' Credit-note amounts read "NC", while credit-note payments above read
        ' "TotalPagoNotaCredito". The links split the same way, with lnk_nc sending
        ' "MovimientosNC" and lnk_pcnc sending "Pago Nota de crédito".
        Txt_NotaCredito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("NC")), 2)
        ' Visual Basic identifiers ignore case, so the lowercase names txt_nc1, txt_fc1 and
        ' txt_ret1 reach their controls just as written.
        txt_nc1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("NC1")), 2)
        txt_nc2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("NC2")), 2)

        ' Credit invoices fill a triple here, while cash-invoice collections fill only
        ' Txt_CobradoFacturasContado further down. Their links send the separate cases
        ' "FacturaCredito" and "FacturasContado".
        Txt_FactCredito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaCredito")), 2)
        txt_fc1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaCredito1")), 2)
        txt_fc2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaCredito2")), 2)

        Txt_Retenciones.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Retenciones")), 2)
        txt_ret1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Retenciones1")), 2)
        txt_ret2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Retenciones2")), 2)

        Txt_Egresos.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Egresos")), 2)
        Txt_Egresos1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Egresos1")), 2)
        Txt_Egresos2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Egresos2")), 2)

        ' The column is spelled "PaseaBoveda", while the box is Txt_PaseBoveda. Changing the
        ' string to match the control would make Item throw unless the table also held a column
        ' spelled that way.
        Txt_PaseBoveda.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("PaseaBoveda")), 2)
        Txt_PaseBoveda1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("PaseaBoveda1")), 2)
        Txt_PaseBoveda2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("PaseaBoveda2")), 2)

        ' All three IGTF boxes read the single "IGTF" column, so they always show the same amount.
        Txt_IGTF.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("IGTF")), 2)
        Txt_IGTF1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("IGTF")), 2)
        Txt_IGTF2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("IGTF")), 2)
        ' The subtotals and TotalCierre come from their own columns. Each is converted and rounded
        ' separately rather than summed from the boxes above, so the shown parts need not add up
        ' to the shown total. For example, after conversion, parts of 0.004 and 0.004 each show
        ' 0.00, while a stored total of 0.008 shows 0.01.
        Txt_SubTotalArqueoT.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Total")), 2)
        ' Here the base box carries a T suffix yet reads the unsuffixed "Total" column, unlike the
        ' other base boxes, which have no suffix at all.
        Txt_SubTotalArqueo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Total1")), 2)
        Txt_SubTotalArqueo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Total2")), 2)
        ' "TotalCierre" has no numbered companions, so Txt_cierre is the one total box that is not
        ' part of a triple.
        Txt_cierre.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre")), 2)

        ' The change amounts have a single box each, with no numbered companions.
        Txt_VueltoEfectivo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivo")), 2)
        ' The four cash-change boxes from here line up with the four links that send Caso
        ' "Vuelto_Efectivo" and differ only in TipoMoneda: "", "USD", "EUR" and "COP". Adding a
        ' currency box here would need its own link with a new TipoMoneda value as well.
        Txt_VueltoEfectivoUSD.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivoUSD")), 2)
        Txt_VueltoEfectivoEUR.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivoEUR")), 2)
        Txt_VueltoEfectivoCOP.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivoCOP")), 2)
        ' The mobile-payment and transfer change boxes match the two links that share Caso
        ' "Vuelto_Trasf". There, TipoCobro "Pago móvil" or "Transferencia" tells them apart.
        Txt_VueltoPagoMovil.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoPagoMovil")), 2)
        ' This box shows one column, while its link filters the list by two payment types,
        ' TipoCobro "PETRO" and TipoCobro2 "CARDS".
        Txt_VueltoMerchant.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoMerchant")), 2)
        Txt_VueltoTransferencia.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoTransferencia")), 2)
        Txt_VueltoTransferenciaOM.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoTransferenciaOM")), 2)
        ' The surplus is read like any other column. This method does no subtraction, so the
        ' figure shown is whatever the row holds after CalculoMontosOM.
        Txt_Sobrante.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Sobrante")), 2)
        ' The opening-amount box is filled from the "FondoDeCaja" column. Box names and column
        ' names differ here and elsewhere, so any change must follow the column string, not the
        ' control name.
        Txt_MontoApertura.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("FondoDeCaja")), 2)

        ' This is the only amount not taken from the CIERRE row. It uses
        ' MontoReintegroDifNotaCredito as it stands when this method runs, so that member must be
        ' set before the call.
        Txt_ReiPagoNC.Text = FormatNumber(CalculoMontosOM(MontoReintegroDifNotaCredito), 2)

        ' The euro and peso transfers fill a base box, a "1" box and a "2" box, as the others do.
        Txt_transEUROS.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaEuros")), 2)
        ' The euro triple matches lnk_transEUROS, which sends Caso "Transferencia OM" with
        ' TipoMoneda "EUROS". The peso triple below matches the same case with "PESOS".
        Txt_transEUROS1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaEuros1")), 2)
        Txt_transEUROS2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaEuros2")), 2)

        Txt_transPESOS.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaPesos")), 2)
        Txt_transPESOS1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaPesos1")), 2)
        Txt_transPESOS2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaPesos2")), 2)

        ' lnk_pcnc lists advances only when ManejaSaldoAfavor is on. This method fills both the
        ' advance boxes and the credit-note payment boxes whatever that setting is.
        Txt_Anticipo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalAnticipos")), 2)
        Txt_Anticipo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalAnticipos1")), 2)
        Txt_Anticipo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalAnticipos2")), 2)

        ' These reintegro boxes come from CIERRE columns, but Txt_ReiPagoNC above comes from
        ' MontoReintegroDifNotaCredito. The two reintegro figures can therefore come from
        ' different moments if that member was set separately.
        Txt_Reintegros.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalReintegros")), 2)
        Txt_Reintegros1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalReintegros1")), 2)
        Txt_Reintegros2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalReintegros2")), 2)

        ' Cash-invoice collections fill a single box from "TotalFacturaContado".
        Txt_CobradoFacturasContado.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaContado")), 2)

        ' These columns are separate from the "Retenciones" triple above, and this method never
        ' adds the two together.
        Txt_OtrasRetenciones.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("OtrasRetenciones")), 2)
        Txt_OtrasRetenciones1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("OtrasRetenciones1")), 2)
        Txt_OtrasRetenciones2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("OtrasRetenciones2")), 2)

        ' The payment types from Wallet to OtrasFormasPago each have a link with its own Caso
        ' string. That string does not always match the column, as with "Puntos Fidelidad" against
        ' "TotalPagoPtosFidelidad", so a rename must update both places separately.
        Txt_Wallet.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalWallet")), 2)
        Txt_Wallet1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalWallet1")), 2)
        Txt_Wallet2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalWallet2")), 2)

        Txt_Cupon.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCupon")), 2)
        Txt_Cupon1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCupon1")), 2)
        Txt_Cupon2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCupon2")), 2)

        Txt_PagoPtosFidelidad.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoPtosFidelidad")), 2)
        Txt_PagoPtosFidelidad1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoPtosFidelidad1")), 2)
        Txt_PagoPtosFidelidad2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoPtosFidelidad2")), 2)

        Txt_BeneficioCorporativo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBeneficioCorp")), 2)
        Txt_BeneficioCorporativo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBeneficioCorp1")), 2)
        Txt_BeneficioCorporativo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBeneficioCorp2")), 2)

        Txt_PagosEcommerce.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoEcommerce")), 2)
        Txt_PagosEcommerce1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoEcommerce1")), 2)
        Txt_PagosEcommerce2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoEcommerce2")), 2)

        Txt_OtrasFormasPago.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalOtrasFormasPago")), 2)
        Txt_OtrasFormasPago1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalOtrasFormasPago1")), 2)
        Txt_OtrasFormasPago2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalOtrasFormasPago2")), 2)

        ' A new payment type added here needs its box and its column in CIERRE. Without the
        ' column, this method throws at that line and leaves Txt_Donaciones and any later boxes
        ' untouched.
        Txt_BioPago.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBioPago")), 2)
        Txt_BioPago1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBioPago1")), 2)
        Txt_BioPago2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBioPago2")), 2)

        ' Donations fill a single box from the "Donaciones" column.
        Txt_Donaciones.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Donaciones")), 2)

    End Sub
End Class
