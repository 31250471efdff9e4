' Copies the cash-count screen into one closing record. PopulateCierreRow writes identifiers,
' text-box amounts and fixed zeros into the columns of a DataRow that the caller supplies, and
' passes every amount through ConvertSaleAmount, which divides it by the rate the caller gives.
' The row must already have every column named here, because the DataRow indexer throws
' ArgumentException for an unknown column name; nothing here adds the row to a table or saves it.
' Besides the text boxes, the method reads form state (NroTurno, CodCaja, CodApertura,
' CodigoVendedorPOS) and the shared Globales.ConfigPOS, so these must be set before it is called.
Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns are set one after another in the order written, so if a conversion throws partway,
    ''' the columns before that point keep their new values, the later ones keep what the row held,
    ''' and the exception reaches the caller. Fecha is stored as given, with no conversion.
    ''' </summary>
    Private Sub PopulateCierreRow(
        ByVal RowCIERRE As DataRow,
        ByVal TasaCambio As Decimal,
        ByVal Fecha As DateTime
)

        ' Función de conversión interna
        Dim ConvertirTexto = Function(texto As Object) As Decimal
                                 ' The lambda captures TasaCambio, so every amount column below is
                                 ' divided by the same rate: with a rate of 36.5, a box showing 73
                                 ' is stored as 2.
                                 Return ConvertSaleAmount(texto, TasaCambio)
                             End Function

        ' The identifier and count fields from here to FacturasCredito are stored as raw text or
        ' field values and never divided by the rate. Lbl_NumCierre.Text feeds both NroCierre and
        ' NCorteZ.
        RowCIERRE("NroCierre") = Lbl_NumCierre.Text
        RowCIERRE("NroTurno") = NroTurno
        RowCIERRE("FechaCierre") = Fecha
        RowCIERRE("Facturas") = Txt_facturas.Text
        RowCIERRE("Notas") = Txt_nc.Text
        RowCIERRE("Comentario") = Txt_Comentarios.Text
        RowCIERRE("CodCaja") = CodCaja
        RowCIERRE("CodApertura") = CodApertura
        RowCIERRE("NCorteZ") = Lbl_NumCierre.Text
        RowCIERRE("CodVendedorPOS") = CodigoVendedorPOS
        ' The next line reads TasaDeCambio from Globales.ConfigPOS, not from the TasaCambio
        ' parameter. The stored rate is whatever the configuration holds when this runs,
        ' regardless of the divisor used for the amounts.
        RowCIERRE("FacturasCredito") = Txt_TotalFactCredito.Text
        'NUEVO
        RowCIERRE("TasaDeCambio") = Globales.ConfigPOS.TasaCambio.TasaUsd

        'EFECTIVO 
        RowCIERRE("Efectivo") = ConvertirTexto(Txt_Efectivo.Text)
        ' Each base column and its "1" and "2" siblings read their own box. An empty or
        ' non-numeric box makes CDec throw, so all three boxes must hold a number, even "0". CDec
        ' reads the separators of the current culture.
        RowCIERRE("Efectivo1") = ConvertirTexto(Txt_Efectivo1.Text)
        RowCIERRE("Efectivo2") = ConvertirTexto(Txt_Efectivo2.Text)
        'CHEQUE
        RowCIERRE("Cheque") = ConvertirTexto(0)
        RowCIERRE("Cheque1") = ConvertirTexto(0)
        RowCIERRE("Cheque2") = ConvertirTexto(0)
        'DEBITO
        RowCIERRE("Debito") = ConvertirTexto(Txt_TarjDebito.Text)
        RowCIERRE("Debito1") = ConvertirTexto(Txt_TarjDebito1.Text)
        RowCIERRE("Debito2") = ConvertirTexto(Txt_TarjDebito2.Text)
        'CREDITO
        RowCIERRE("Credito") = ConvertirTexto(Txt_TarjCredito.Text)
        RowCIERRE("Credito1") = ConvertirTexto(Txt_TarjCredito1.Text)
        RowCIERRE("Credito2") = ConvertirTexto(Txt_TarjCredito2.Text)
        'TARJETA DE ALIMENTACIÓN FISICA
        RowCIERRE("TALim") = ConvertirTexto(0)
        RowCIERRE("TALim1") = ConvertirTexto(0)
        RowCIERRE("TALim2") = ConvertirTexto(0)
        'TIQUETE DE ALIMENTACION
        RowCIERRE("TiAlim") = ConvertirTexto(0)
        RowCIERRE("TiAlim1") = ConvertirTexto(0)
        RowCIERRE("TiAlim2") = ConvertirTexto(0)
        'TRANSFERENCIAS
        RowCIERRE("Transferencia") = ConvertirTexto(Txt_Transferencia.Text)
        RowCIERRE("Transferencia1") = ConvertirTexto(Txt_Transferencia1.Text)
        RowCIERRE("Transferencia2") = ConvertirTexto(Txt_Transferencia2.Text)
        'Dolares$ 
        RowCIERRE("Dolares") = ConvertirTexto(Txt_Dolares.Text)
        RowCIERRE("Dolares1") = ConvertirTexto(Txt_Dolares1.Text)
        RowCIERRE("Dolares2") = ConvertirTexto(Txt_Dolares2.Text)
        ' Dollar amounts use the same divisor as every other column, with no separate rate. So 10
        ' in Txt_TransferenciaUSD at a rate of 36.5 is stored as about 0.274.
        RowCIERRE("TransferenciaUSD") = ConvertirTexto(Txt_TransferenciaUSD.Text)
        RowCIERRE("TransferenciaUSD1") = ConvertirTexto(Txt_TransferenciaUSD1.Text)
        RowCIERRE("TransferenciaUSD2") = ConvertirTexto(Txt_TransferenciaUSD2.Text)
        RowCIERRE("TarjetaUSD") = ConvertirTexto(Txt_TarjetaUSD.Text)
        RowCIERRE("TarjetaUSD1") = ConvertirTexto(Txt_TarjetaUSD1.Text)
        RowCIERRE("TarjetaUSD2") = ConvertirTexto(Txt_TarjetaUSD2.Text)

        'EUROS 
        RowCIERRE("Euros") = ConvertirTexto(Txt_Euros.Text)
        RowCIERRE("Euros1") = ConvertirTexto(Txt_Euros1.Text)
        RowCIERRE("Euros2") = ConvertirTexto(Txt_Euros2.Text)
        ' For euros, only the cash and transfer columns come from boxes. The three card columns
        ' below are fixed zeros.
        RowCIERRE("TransferenciaEuros") = ConvertirTexto(Txt_transEUROS.Text)
        RowCIERRE("TransferenciaEuros1") = ConvertirTexto(Txt_transEUROS1.Text)
        RowCIERRE("TransferenciaEuros2") = ConvertirTexto(Txt_transEUROS2.Text)
        RowCIERRE("TarjetaEuros") = ConvertirTexto(0)
        RowCIERRE("TarjetaEuros1") = ConvertirTexto(0)
        RowCIERRE("TarjetaEuros2") = ConvertirTexto(0)

        'PESOS 
        RowCIERRE("Pesos") = ConvertirTexto(Txt_Pesos.Text)
        RowCIERRE("Pesos1") = ConvertirTexto(Txt_Pesos1.Text)
        RowCIERRE("Pesos2") = ConvertirTexto(Txt_Pesos2.Text)
        ' Pesos follow the euro pattern: cash and transfer come from boxes, and the card triple is
        ' zero.
        RowCIERRE("TransferenciaPesos") = ConvertirTexto(Txt_transPESOS.Text)
        RowCIERRE("TransferenciaPesos1") = ConvertirTexto(Txt_transPESOS1.Text)
        RowCIERRE("TransferenciaPesos2") = ConvertirTexto(Txt_transPESOS2.Text)
        RowCIERRE("TarjetaPesos") = ConvertirTexto(0)
        RowCIERRE("TarjetaPesos1") = ConvertirTexto(0)
        RowCIERRE("TarjetaPesos2") = ConvertirTexto(0)

        ' NOTA CRÉDITO
        RowCIERRE("NC") = ConvertirTexto(Txt_NotaCredito.Text)
        ' NC1 and NC2 read the lower-case boxes txt_nc1 and txt_nc2. Txt_nc, used earlier, fills
        ' the Notas column as raw text.
        RowCIERRE("NC1") = ConvertirTexto(txt_nc1.Text)
        RowCIERRE("NC2") = ConvertirTexto(txt_nc2.Text)
        RowCIERRE("Egresos") = ConvertirTexto(Txt_Egresos.Text)
        RowCIERRE("Egresos1") = ConvertirTexto(Txt_Egresos1.Text)
        RowCIERRE("Egresos2") = ConvertirTexto(Txt_Egresos2.Text)
        RowCIERRE("Retenciones") = ConvertirTexto(Txt_Retenciones.Text)
        RowCIERRE("Retenciones1") = ConvertirTexto(txt_ret1.Text)
        RowCIERRE("Retenciones2") = ConvertirTexto(txt_ret2.Text)
        RowCIERRE("TotalPagoNotaCredito") = ConvertirTexto(Txt_PagoNotaCred.Text)
        RowCIERRE("TotalPagoNotaCredito1") = ConvertirTexto(Txt_PagoNotaCred1.Text)
        RowCIERRE("TotalPagoNotaCredito2") = ConvertirTexto(Txt_PagoNotaCred2.Text)
        ' For change given, the base and "1" columns both read the single Txt_VueltoEfectivo box,
        ' and "2" is zero. For example, 365 in the box at rate 36.5 puts 10 in VueltoEfectivo and
        ' VueltoEfectivo1 and 0 in VueltoEfectivo2. The USD, EUR, COP and Sobrante groups below
        ' follow the same pattern.
        RowCIERRE("VueltoEfectivo") = ConvertirTexto(Txt_VueltoEfectivo.Text)
        RowCIERRE("VueltoEfectivo1") = ConvertirTexto(Txt_VueltoEfectivo.Text)
        RowCIERRE("VueltoEfectivo2") = ConvertirTexto(0)

        'AGREGADOS
        RowCIERRE("VueltoEfectivoUSD") = ConvertirTexto(Txt_VueltoEfectivoUSD.Text)
        RowCIERRE("VueltoEfectivoUSD1") = ConvertirTexto(Txt_VueltoEfectivoUSD.Text)
        RowCIERRE("VueltoEfectivoUSD2") = ConvertirTexto(0)
        RowCIERRE("VueltoEfectivoEUR") = ConvertirTexto(Txt_VueltoEfectivoEUR.Text)
        RowCIERRE("VueltoEfectivoEUR1") = ConvertirTexto(Txt_VueltoEfectivoEUR.Text)
        RowCIERRE("VueltoEfectivoEUR2") = ConvertirTexto(0)
        RowCIERRE("VueltoEfectivoCOP") = ConvertirTexto(Txt_VueltoEfectivoCOP.Text)
        RowCIERRE("VueltoEfectivoCOP1") = ConvertirTexto(Txt_VueltoEfectivoCOP.Text)
        RowCIERRE("VueltoEfectivoCOP2") = ConvertirTexto(0)
        ' VueltoOFP has no box, so all three columns are zero. The middle name is lower-case
        ' "vueltoOFP1"; the DataRow name lookup still matches it case-insensitively as long as no
        ' column differs from it only by case.
        RowCIERRE("VueltoOFP") = ConvertirTexto(0)
        RowCIERRE("vueltoOFP1") = ConvertirTexto(0)
        RowCIERRE("VueltoOFP2") = ConvertirTexto(0)
        RowCIERRE("Sobrante") = ConvertirTexto(Txt_Sobrante.Text)
        RowCIERRE("Sobrante1") = ConvertirTexto(Txt_Sobrante.Text)
        RowCIERRE("Sobrante2") = ConvertirTexto(0)
        RowCIERRE("PaseaBoveda") = ConvertirTexto(Txt_PaseBoveda.Text)
        RowCIERRE("PaseaBoveda1") = ConvertirTexto(Txt_PaseBoveda1.Text)
        RowCIERRE("PaseaBoveda2") = ConvertirTexto(Txt_PaseBoveda2.Text)
        ' IGTF is a single column with no "1" or "2" siblings.
        RowCIERRE("IGTF") = ConvertirTexto(Txt_IGTF.Text)

        'Totales
        RowCIERRE("TotalMerchant") = ConvertirTexto(Txt_Merchant.Text)
        RowCIERRE("TotalMerchant1") = ConvertirTexto(Txt_Merchant1.Text)
        RowCIERRE("TotalMerchant2") = ConvertirTexto(Txt_Merchant2.Text)
        RowCIERRE("TotalMegaSoft") = ConvertirTexto(Txt_Megasoft.Text)
        RowCIERRE("TotalMegaSoft1") = ConvertirTexto(Txt_Megasoft1.Text)
        RowCIERRE("TotalMegaSoft2") = ConvertirTexto(Txt_Megasoft2.Text)
        RowCIERRE("TotalPagoMovil") = ConvertirTexto(Txt_PagoMovil.Text)
        RowCIERRE("TotalPagoMovil1") = ConvertirTexto(Txt_PagoMovil1.Text)
        RowCIERRE("TotalPagoMovil2") = ConvertirTexto(Txt_PagoMovil2.Text)
        RowCIERRE("TotalAnticipos") = ConvertirTexto(Txt_Anticipo.Text)
        RowCIERRE("TotalAnticipos1") = ConvertirTexto(Txt_Anticipo1.Text)
        RowCIERRE("TotalAnticipos2") = ConvertirTexto(Txt_Anticipo2.Text)
        ' The four change columns for pago móvil, merchant and the two transfer types are single
        ' columns, not triples.
        RowCIERRE("VueltoPagoMovil") = ConvertirTexto(Txt_VueltoPagoMovil.Text)
        RowCIERRE("VueltoMerchant") = ConvertirTexto(Txt_VueltoMerchant.Text)
        RowCIERRE("VueltoTransferencia") = ConvertirTexto(Txt_VueltoTransferencia.Text)
        RowCIERRE("VueltoTransferenciaOM") = ConvertirTexto(Txt_VueltoTransferenciaOM.Text)
        ' FondoDeCaja takes the opening amount box and is divided by the rate like the sales
        ' amounts.
        RowCIERRE("FondoDeCaja") = ConvertirTexto(Txt_MontoApertura.Text)
        RowCIERRE("TotalFacturaCredito") = ConvertirTexto(Txt_FactCredito.Text)
        RowCIERRE("TotalFacturaCredito1") = ConvertirTexto(txt_fc1.Text)
        RowCIERRE("TotalFacturaCredito2") = ConvertirTexto(txt_fc2.Text)

        RowCIERRE("TotalReintegros") = ConvertirTexto(Txt_Reintegros.Text)
        RowCIERRE("TotalReintegros") = ConvertirTexto(Txt_Reintegros.Text)
        RowCIERRE("TotalReintegros1") = ConvertirTexto(Txt_Reintegros1.Text)
        RowCIERRE("TotalReintegros2") = ConvertirTexto(Txt_Reintegros2.Text)
        ' TotalFacturaContado is a single column, unlike the triples around it.
        RowCIERRE("TotalFacturaContado") = ConvertirTexto(Txt_CobradoFacturasContado.Text)
        RowCIERRE("TotalCashea") = ConvertirTexto(Txt_Cashea.Text)
        RowCIERRE("TotalCashea1") = ConvertirTexto(Txt_Cashea1.Text)
        RowCIERRE("TotalCashea2") = ConvertirTexto(Txt_Cashea2.Text)
        RowCIERRE("TotalGiftCard") = ConvertirTexto(Txt_GiftCard.Text)
        RowCIERRE("TotalGiftCard1") = ConvertirTexto(Txt_GiftCard1.Text)
        RowCIERRE("TotalGiftCard2") = ConvertirTexto(Txt_GiftCard2.Text)
        RowCIERRE("OtrasRetenciones") = ConvertirTexto(Txt_OtrasRetenciones.Text)
        RowCIERRE("OtrasRetenciones1") = ConvertirTexto(Txt_OtrasRetenciones1.Text)
        RowCIERRE("OtrasRetenciones2") = ConvertirTexto(Txt_OtrasRetenciones2.Text)
        RowCIERRE("TotalWallet") = ConvertirTexto(Txt_Wallet.Text)
        RowCIERRE("TotalWallet1") = ConvertirTexto(Txt_Wallet1.Text)
        RowCIERRE("TotalWallet2") = ConvertirTexto(Txt_Wallet2.Text)

        'NUEVOS
        RowCIERRE("TotalCupon") = ConvertirTexto(Txt_Cupon.Text)
        RowCIERRE("TotalCupon1") = ConvertirTexto(Txt_Cupon1.Text)
        RowCIERRE("TotalCupon2") = ConvertirTexto(Txt_Cupon2.Text)
        RowCIERRE("TotalPagoPtosFidelidad") = ConvertirTexto(Txt_PagoPtosFidelidad.Text)
        RowCIERRE("TotalPagoPtosFidelidad1") = ConvertirTexto(Txt_PagoPtosFidelidad1.Text)
        RowCIERRE("TotalPagoPtosFidelidad2") = ConvertirTexto(Txt_PagoPtosFidelidad2.Text)
        RowCIERRE("TotalBeneficioCorp") = ConvertirTexto(Txt_BeneficioCorporativo.Text)

        RowCIERRE("TotalBeneficioCorp1") = ConvertirTexto(Txt_BeneficioCorporativo1.Text)
        RowCIERRE("TotalBeneficioCorp2") = ConvertirTexto(Txt_BeneficioCorporativo2.Text)
        RowCIERRE("TotalPagoEcommerce") = ConvertirTexto(Txt_PagosEcommerce.Text)
        RowCIERRE("TotalPagoEcommerce1") = ConvertirTexto(Txt_PagosEcommerce1.Text)
        RowCIERRE("TotalPagoEcommerce2") = ConvertirTexto(Txt_PagosEcommerce2.Text)


        RowCIERRE("TotalOtrasFormasPago") = ConvertirTexto(Txt_OtrasFormasPago.Text)
        RowCIERRE("TotalOtrasFormasPago1") = ConvertirTexto(Txt_OtrasFormasPago1.Text)
        RowCIERRE("TotalOtrasFormasPago2") = ConvertirTexto(Txt_OtrasFormasPago2.Text)

        ' Each BioPago column reads its own box, like the other payment triples above.
        RowCIERRE("TotalBioPago") = ConvertirTexto(Txt_BioPago.Text)
        RowCIERRE("TotalBioPago1") = ConvertirTexto(Txt_BioPago1.Text)
        RowCIERRE("TotalBioPago2") = ConvertirTexto(Txt_BioPago2.Text)
        'SUBTOTALES Y TOTAL ARQUEO


        RowCIERRE("Donaciones") = ConvertirTexto(Txt_Donaciones.Text)
        ' Total, Total1 and Total2 take the subtotal boxes exactly as the screen shows them. They
        ' are not recomputed from the columns set above, so they only agree with those columns if
        ' the screen totals do.
        RowCIERRE("Total") = ConvertirTexto(Txt_SubTotalArqueoT.Text)
        RowCIERRE("Total1") = ConvertirTexto(Txt_SubTotalArqueo1.Text)
        RowCIERRE("Total2") = ConvertirTexto(Txt_SubTotalArqueo2.Text)

        ' TotalCierre also comes straight from Txt_cierre rather than from a sum made here.
        RowCIERRE("TotalCierre") = ConvertirTexto(Txt_cierre.Text)
    End Sub


    ''' <summary>
    ''' Turns an amount in bolívars (text or number) into the currency of TasaCambio, as the
    ''' CIERRE rows hold it: 3,650 at a rate of 36.5 gives 100, and a rate of 1 keeps the amount.
    ''' CDec throws on an empty or non-numeric text, and a zero rate throws DivideByZeroException.
    ''' </summary>
    Private Function ConvertSaleAmount(texto As Object, TasaCambio As Decimal) As Decimal
        ' CDec accepts both text and numeric objects, such as the Integer 0 used above. The
        ' quotient keeps Decimal's full precision and is not rounded to cents: 10 / 36.5 stores
        ' about 0.27397 with many more digits.
        Return CDec(texto) / TasaCambio
    End Function

End Class
