' Refreshes the form's amount text boxes from one closing record held in the DataArqueo dataset.
' CambiarMontos reads row 0 of the CIERRE table column by column. It passes each raw cell through
' CalculoMontosOM, formats the result to two decimals with FormatNumber and writes it to the
' matching box. Most figures come as three parallel columns: the plain name and variants suffixed
' 1 and 2, which fill three matching boxes. Before the method runs, the dataset must hold a CIERRE
' table with at least one row and every referenced column, and MontoReintegroDifNotaCredito must
' be set.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only writes control text and never writes back to DataArqueo, so calling it again after the
    ''' row changes repaints every box from current values. Each statement looks up
    ''' DataArqueo.Tables("CIERRE").Rows(0) again, so only the first row is shown even if the table
    ''' has more. A missing table gives NullReferenceException, an empty table gives
    ''' IndexOutOfRangeException and a missing column name gives ArgumentException. In each case,
    ''' boxes above the failing statement keep their new text and boxes below keep their old text.
    ''' </summary>
    Private Sub CambiarMontos()
        ' Digits after the decimal point for every box filled here, so changing it changes all
        ' displayed precision at once. As an example, a converted value of 1234.5 shows as
        ' 1,234.50 under regional settings with comma grouping and dot decimals, because
        ' FormatNumber takes its separators from the current culture.
        Const dec As Integer = 2

        ' Pattern used throughout: Item returns the cell as Object, CalculoMontosOM converts it,
        ' and only then is it formatted. Each box therefore shows what CalculoMontosOM returns for
        ' the stored value, not the stored value itself. The plain column feeds the unsuffixed
        ' box, the 1 column the box ending in 1 and the 2 column the box ending in 2.
        Txt_Efectivo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Efectivo")), dec)
        Txt_Efectivo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Efectivo1")), dec)
        Txt_Efectivo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Efectivo2")), dec)

        ' Dolares, Euros and Pesos repeat the same three-column layout and differ only in column
        ' and box names.
        Txt_Dolares.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Dolares")), dec)
        Txt_Dolares1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Dolares1")), dec)
        Txt_Dolares2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Dolares2")), dec)

        Txt_Euros.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Euros")), dec)
        Txt_Euros1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Euros1")), dec)
        Txt_Euros2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Euros2")), dec)

        Txt_Pesos.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Pesos")), dec)
        Txt_Pesos1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Pesos1")), dec)
        Txt_Pesos2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Pesos2")), dec)

        ' Each group from here down keeps the base/1/2 triplet. A new group needs three columns in
        ' CIERRE and three boxes, added as another block like this one.
        Txt_TarjDebito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Debito")), dec)
        Txt_TarjDebito1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Debito1")), dec)
        Txt_TarjDebito2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Debito2")), dec)

        Txt_TarjCredito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Credito")), dec)
        Txt_TarjCredito1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Credito1")), dec)
        Txt_TarjCredito2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Credito2")), dec)

        Txt_TarjetaUSD.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TarjetaUSD")), dec)
        Txt_TarjetaUSD1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TarjetaUSD1")), dec)
        Txt_TarjetaUSD2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TarjetaUSD2")), dec)

        Txt_Transferencia.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Transferencia")), dec)
        Txt_Transferencia1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Transferencia1")), dec)
        Txt_Transferencia2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Transferencia2")), dec)

        Txt_TransferenciaUSD.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaUSD")), dec)
        Txt_TransferenciaUSD1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaUSD1")), dec)
        Txt_TransferenciaUSD2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaUSD2")), dec)

        ' From here on, column names carry a Total prefix that the box names drop; Txt_Merchant,
        ' for example, reads TotalMerchant. Renaming either side means updating the string here.
        Txt_Merchant.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMerchant")), dec)
        Txt_Merchant1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMerchant1")), dec)
        Txt_Merchant2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMerchant2")), dec)

        Txt_Megasoft.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMegaSoft")), dec)
        Txt_Megasoft1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMegaSoft1")), dec)
        Txt_Megasoft2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalMegaSoft2")), dec)

        Txt_PagoMovil.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoMovil")), dec)
        Txt_PagoMovil1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoMovil1")), dec)
        Txt_PagoMovil2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoMovil2")), dec)

        Txt_Cashea.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCashea")), dec)
        Txt_Cashea1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCashea1")), dec)
        Txt_Cashea2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCashea2")), dec)

        Txt_GiftCard.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalGiftCard")), dec)
        Txt_GiftCard1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalGiftCard1")), dec)
        Txt_GiftCard2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalGiftCard2")), dec)

        Txt_PagoNotaCred.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoNotaCredito")), dec)
        Txt_PagoNotaCred1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoNotaCredito1")), dec)
        Txt_PagoNotaCred2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoNotaCredito2")), dec)

        ' The second and third boxes here, and in the next two groups, use lowercase short names
        ' (txt_nc1, txt_fc1, txt_ret1). A search by the Txt_ prefix alone misses them.
        Txt_NotaCredito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("NC")), dec)
        txt_nc1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("NC1")), dec)
        txt_nc2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("NC2")), dec)

        Txt_FactCredito.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaCredito")), dec)
        txt_fc1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaCredito1")), dec)
        txt_fc2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaCredito2")), dec)

        Txt_Retenciones.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Retenciones")), dec)
        txt_ret1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Retenciones1")), dec)
        txt_ret2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Retenciones2")), dec)

        Txt_Egresos.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Egresos")), dec)
        Txt_Egresos1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Egresos1")), dec)
        Txt_Egresos2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Egresos2")), dec)

        ' The column is spelled PaseaBoveda while the boxes are Txt_PaseBoveda, so the two names
        ' cannot be derived from each other.
        Txt_PaseBoveda.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("PaseaBoveda")), dec)
        Txt_PaseBoveda1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("PaseaBoveda1")), dec)
        Txt_PaseBoveda2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("PaseaBoveda2")), dec)

        ' Only the plain IGTF column is read for this group; the other two boxes are derived from
        ' it or fixed.
        Txt_IGTF.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("IGTF")), dec)
        ' The zero still goes through CalculoMontosOM, so this box shows that helper's result for
        ' 0 and is formatted like its neighbours.
        Txt_IGTF1.Text = FormatNumber(CalculoMontosOM(0), dec)
        ' Third box shows IGTF negated before conversion: a stored 12.5 is multiplied by -1 on the
        ' Object value, so CalculoMontosOM receives -12.5. This relies on late-bound arithmetic,
        ' since Item returns Object.
        Txt_IGTF2.Text = FormatNumber(CalculoMontosOM((DataArqueo.Tables("CIERRE").Rows(0).Item("IGTF") * -1)), dec)


        ' Subtotals come straight from the Total, Total1 and Total2 columns. Nothing here adds up
        ' the boxes above, so these boxes agree with those above only when the stored columns
        ' agree with each other.
        Txt_SubTotalArqueoT.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Total")), dec)
        Txt_SubTotalArqueo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Total1")), dec)
        Txt_SubTotalArqueo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Total2")), dec)

        ' Single-value line with no 1 or 2 variant; it fills one box only.
        Txt_cierre.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre")), dec)

        ' The Vuelto entries are eight separate columns with one box each. Their names end in a
        ' currency or channel marker rather than the 1/2 suffix, so they do not form triplets.
        Txt_VueltoEfectivo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivo")), dec)
        Txt_VueltoEfectivoUSD.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivoUSD")), dec)
        Txt_VueltoEfectivoEUR.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivoEUR")), dec)
        Txt_VueltoEfectivoCOP.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoEfectivoCOP")), dec)
        Txt_VueltoPagoMovil.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoPagoMovil")), dec)
        Txt_VueltoMerchant.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoMerchant")), dec)
        Txt_VueltoTransferencia.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoTransferencia")), dec)
        Txt_VueltoTransferenciaOM.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("VueltoTransferenciaOM")), dec)

        ' Sobrante is taken as stored; it is not recomputed from the totals shown above.
        Txt_Sobrante.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Sobrante")), dec)

        ' FondoDeCaja feeds Txt_MontoApertura, another pair whose names differ, so this mapping
        ' has to be kept in step if either side is renamed.
        Txt_MontoApertura.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("FondoDeCaja")), dec)

        ' This amount is not read from the dataset. MontoReintegroDifNotaCredito is a form member,
        ' so it must be assigned before CambiarMontos runs; otherwise the box shows the conversion
        ' of whatever value it currently holds.
        Txt_ReiPagoNC.Text = FormatNumber(CalculoMontosOM(MontoReintegroDifNotaCredito), dec)

        ' Euro and peso transfers fill two boxes each, base and 1; no 2-suffixed column is read
        ' for them.
        Txt_transEUROS.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaEuros")), dec)
        Txt_transEUROS1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaEuros1")), dec)

        Txt_transPESOS.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaPesos")), dec)
        Txt_transPESOS1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TransferenciaPesos1")), dec)

        ' The anticipo and reintegro groups return to the full base/1/2 triplet.
        Txt_Anticipo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalAnticipos")), dec)
        Txt_Anticipo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalAnticipos1")), dec)
        Txt_Anticipo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalAnticipos2")), dec)

        Txt_Reintegros.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalReintegros")), dec)
        Txt_Reintegros1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalReintegros1")), dec)
        Txt_Reintegros2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalReintegros2")), dec)

        ' TotalFacturaContado is a single value shown in one box, unlike the factura credito
        ' triplet above.
        Txt_CobradoFacturasContado.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalFacturaContado")), dec)

        ' OtrasRetenciones is kept apart from the Retenciones triplet, with its own three columns
        ' and boxes.
        Txt_OtrasRetenciones.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("OtrasRetenciones")), dec)
        Txt_OtrasRetenciones1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("OtrasRetenciones1")), dec)
        Txt_OtrasRetenciones2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("OtrasRetenciones2")), dec)

        Txt_Wallet.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalWallet")), dec)
        Txt_Wallet1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalWallet1")), dec)
        Txt_Wallet2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalWallet2")), dec)
        Txt_Cupon.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCupon")), dec)
        Txt_Cupon1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCupon1")), dec)
        Txt_Cupon2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCupon2")), dec)

        ' The remaining groups down to BioPago all follow the same triplet and differ only in
        ' names.
        Txt_PagoPtosFidelidad.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoPtosFidelidad")), dec)
        Txt_PagoPtosFidelidad1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoPtosFidelidad1")), dec)
        Txt_PagoPtosFidelidad2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoPtosFidelidad2")), dec)

        Txt_BeneficioCorporativo.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBeneficioCorp")), dec)
        Txt_BeneficioCorporativo1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBeneficioCorp1")), dec)
        Txt_BeneficioCorporativo2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBeneficioCorp2")), dec)

        Txt_PagosEcommerce.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoEcommerce")), dec)
        Txt_PagosEcommerce1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoEcommerce1")), dec)
        Txt_PagosEcommerce2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalPagoEcommerce2")), dec)

        Txt_OtrasFormasPago.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalOtrasFormasPago")), dec)
        Txt_OtrasFormasPago1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalOtrasFormasPago1")), dec)
        Txt_OtrasFormasPago2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalOtrasFormasPago2")), dec)

        Txt_BioPago.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBioPago")), dec)
        Txt_BioPago1.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBioPago1")), dec)
        Txt_BioPago2.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalBioPago2")), dec)

        ' Donaciones is read as a single value. It is the last box filled, so an exception on any
        ' earlier statement leaves its previous text in place.
        Txt_Donaciones.Text = FormatNumber(CalculoMontosOM(DataArqueo.Tables("CIERRE").Rows(0).Item("Donaciones")), dec)

    End Sub

End Class
