' Builds the closing record for a cash register count and converts amounts between currencies for
' this form. PopulateCierreRowFromDataRow fills a DataRow that the caller supplies. Identifiers
' and free text come from the form's controls and fields. Each money column is read from a source
' row under the same column name and multiplied by a single rate passed in. CalculoMontosOM
' rescales an amount according to the currency chosen in cmb_Moneda, using the rates held in
' ConfigPOS.TasaCambio. Both methods read form state, so the controls and fields they use must
' already hold the current closing's values before either is called.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes into RowCIERRE in place and returns nothing, so the caller owns both rows and decides
    ''' when to add or save RowCIERRE. SourceRow must contain every money column named below. An
    ''' indexer lookup on a missing column throws, and so does a DBNull value, because CDec cannot
    ''' convert it. If either throws, the columns already assigned stay set on RowCIERRE. Fecha is
    ''' stored as given and is not read from the form.
    ''' </summary>
    Private Sub PopulateCierreRowFromDataRow(ByVal RowCIERRE As DataRow,
                                            ByVal SourceRow As DataRow,
                                            ByVal TasaMultiplicacion As Decimal,
                                             ByVal Fecha As DateTime)
        ' Captures TasaMultiplicacion once, so every money column is scaled by the same factor.
        ' For example, with a source Efectivo of 150.00 and a rate of 0.5, the stored Efectivo is
        ' 75.00. With a rate of 1 the amounts are copied unchanged.
        Dim DecimalConTasas As Func(Of Object, Decimal) = Function(ByVal d1 As Object) CDec(d1) * TasaMultiplicacion

        ' NroCierre and NCorteZ both take the label's text, so the two columns always hold the
        ' same value for a closing built here.
        RowCIERRE("NroCierre") = Lbl_NumCierre.Text
        RowCIERRE("NroTurno") = NroTurno
        RowCIERRE("FechaCierre") = Fecha
        ' Facturas, Notas, Comentario and FacturasCredito receive raw TextBox strings. Any
        ' conversion to the column's type is left to the DataRow, which throws if the text cannot
        ' be converted.
        RowCIERRE("Facturas") = Txt_facturas.Text
        RowCIERRE("Notas") = Txt_nc.Text
        RowCIERRE("Comentario") = Txt_Comentarios.Text
        RowCIERRE("CodCaja") = CodCaja
        RowCIERRE("CodApertura") = CodApertura
        RowCIERRE("NCorteZ") = Lbl_NumCierre.Text
        RowCIERRE("CodVendedorPOS") = CodigoVendedorPOS
        RowCIERRE("FacturasCredito") = Txt_TotalFactCredito.Text
        ' Records the current USD rate from configuration. This value is independent of
        ' TasaMultiplicacion, so the stored rate need not match the factor applied to the amounts
        ' below.
        RowCIERRE("TasaDeCambio") = ConfigPOS.TasaCambio.TasaUsd

        ' Most payment types come in a triple: a base column plus columns suffixed 1 and 2. Each
        ' member of the triple is scaled separately by the same factor, so the relationship
        ' between them in SourceRow carries over unchanged.
        RowCIERRE("Efectivo") = DecimalConTasas(SourceRow("Efectivo"))
        RowCIERRE("Efectivo1") = DecimalConTasas(SourceRow("Efectivo1"))
        RowCIERRE("Efectivo2") = DecimalConTasas(SourceRow("Efectivo2"))
        RowCIERRE("Cheque") = DecimalConTasas(SourceRow("Cheque"))
        RowCIERRE("Cheque1") = DecimalConTasas(SourceRow("Cheque1"))
        RowCIERRE("Cheque2") = DecimalConTasas(SourceRow("Cheque2"))
        RowCIERRE("Debito") = DecimalConTasas(SourceRow("Debito"))
        RowCIERRE("Debito1") = DecimalConTasas(SourceRow("Debito1"))
        RowCIERRE("Debito2") = DecimalConTasas(SourceRow("Debito2"))
        RowCIERRE("Credito") = DecimalConTasas(SourceRow("Credito"))
        RowCIERRE("Credito1") = DecimalConTasas(SourceRow("Credito1"))
        RowCIERRE("Credito2") = DecimalConTasas(SourceRow("Credito2"))
        RowCIERRE("TALim") = DecimalConTasas(SourceRow("TALim"))
        RowCIERRE("TALim1") = DecimalConTasas(SourceRow("TALim1"))
        RowCIERRE("TALim2") = DecimalConTasas(SourceRow("TALim2"))
        RowCIERRE("TiAlim") = DecimalConTasas(SourceRow("TiAlim"))
        RowCIERRE("TiAlim1") = DecimalConTasas(SourceRow("TiAlim1"))
        RowCIERRE("TiAlim2") = DecimalConTasas(SourceRow("TiAlim2"))
        RowCIERRE("Transferencia") = DecimalConTasas(SourceRow("Transferencia"))
        RowCIERRE("Transferencia1") = DecimalConTasas(SourceRow("Transferencia1"))
        RowCIERRE("Transferencia2") = DecimalConTasas(SourceRow("Transferencia2"))
        RowCIERRE("Dolares") = DecimalConTasas(SourceRow("Dolares"))
        RowCIERRE("Dolares1") = DecimalConTasas(SourceRow("Dolares1"))
        RowCIERRE("Dolares2") = DecimalConTasas(SourceRow("Dolares2"))
        RowCIERRE("TransferenciaUSD") = DecimalConTasas(SourceRow("TransferenciaUSD"))
        RowCIERRE("TransferenciaUSD1") = DecimalConTasas(SourceRow("TransferenciaUSD1"))
        RowCIERRE("TransferenciaUSD2") = DecimalConTasas(SourceRow("TransferenciaUSD2"))
        RowCIERRE("TarjetaUSD") = DecimalConTasas(SourceRow("TarjetaUSD"))
        RowCIERRE("TarjetaUSD1") = DecimalConTasas(SourceRow("TarjetaUSD1"))
        RowCIERRE("TarjetaUSD2") = DecimalConTasas(SourceRow("TarjetaUSD2"))
        RowCIERRE("Euros") = DecimalConTasas(SourceRow("Euros"))
        RowCIERRE("Euros1") = DecimalConTasas(SourceRow("Euros1"))
        RowCIERRE("Euros2") = DecimalConTasas(SourceRow("Euros2"))
        RowCIERRE("TransferenciaEuros") = DecimalConTasas(SourceRow("TransferenciaEuros"))
        RowCIERRE("TransferenciaEuros1") = DecimalConTasas(SourceRow("TransferenciaEuros1"))
        RowCIERRE("TransferenciaEuros2") = DecimalConTasas(SourceRow("TransferenciaEuros2"))
        RowCIERRE("TarjetaEuros") = DecimalConTasas(SourceRow("TarjetaEuros"))
        RowCIERRE("TarjetaEuros1") = DecimalConTasas(SourceRow("TarjetaEuros1"))
        RowCIERRE("TarjetaEuros2") = DecimalConTasas(SourceRow("TarjetaEuros2"))
        RowCIERRE("Pesos") = DecimalConTasas(SourceRow("Pesos"))
        RowCIERRE("Pesos1") = DecimalConTasas(SourceRow("Pesos1"))
        RowCIERRE("Pesos2") = DecimalConTasas(SourceRow("Pesos2"))
        RowCIERRE("TransferenciaPesos") = DecimalConTasas(SourceRow("TransferenciaPesos"))
        RowCIERRE("TransferenciaPesos1") = DecimalConTasas(SourceRow("TransferenciaPesos1"))
        RowCIERRE("TransferenciaPesos2") = DecimalConTasas(SourceRow("TransferenciaPesos2"))
        RowCIERRE("TarjetaPesos") = DecimalConTasas(SourceRow("TarjetaPesos"))
        RowCIERRE("TarjetaPesos1") = DecimalConTasas(SourceRow("TarjetaPesos1"))
        RowCIERRE("TarjetaPesos2") = DecimalConTasas(SourceRow("TarjetaPesos2"))
        ' Credit notes, outflows and withholdings follow the same scaling as the payment columns.
        ' Any sign they carry in SourceRow is preserved, because scaling by the factor never
        ' changes it.
        RowCIERRE("NC") = DecimalConTasas(SourceRow("NC"))
        RowCIERRE("NC1") = DecimalConTasas(SourceRow("NC1"))
        RowCIERRE("NC2") = DecimalConTasas(SourceRow("NC2"))
        RowCIERRE("Egresos") = DecimalConTasas(SourceRow("Egresos"))
        RowCIERRE("Egresos1") = DecimalConTasas(SourceRow("Egresos1"))
        RowCIERRE("Egresos2") = DecimalConTasas(SourceRow("Egresos2"))
        RowCIERRE("Retenciones") = DecimalConTasas(SourceRow("Retenciones"))
        RowCIERRE("Retenciones1") = DecimalConTasas(SourceRow("Retenciones1"))
        RowCIERRE("Retenciones2") = DecimalConTasas(SourceRow("Retenciones2"))
        RowCIERRE("TotalPagoNotaCredito") = DecimalConTasas(SourceRow("TotalPagoNotaCredito"))
        RowCIERRE("TotalPagoNotaCredito1") = DecimalConTasas(SourceRow("TotalPagoNotaCredito1"))
        RowCIERRE("TotalPagoNotaCredito2") = DecimalConTasas(SourceRow("TotalPagoNotaCredito2"))
        ' The change columns are split per currency of the change given: local cash, USD, EUR and
        ' COP, plus a column for other payment forms. All of them are scaled by the same single
        ' factor, whatever currency they were recorded in.
        RowCIERRE("VueltoEfectivo") = DecimalConTasas(SourceRow("VueltoEfectivo"))
        RowCIERRE("VueltoEfectivo1") = DecimalConTasas(SourceRow("VueltoEfectivo1"))
        RowCIERRE("VueltoEfectivo2") = DecimalConTasas(SourceRow("VueltoEfectivo2"))
        RowCIERRE("VueltoEfectivoUSD") = DecimalConTasas(SourceRow("VueltoEfectivoUSD"))
        RowCIERRE("VueltoEfectivoUSD1") = DecimalConTasas(SourceRow("VueltoEfectivoUSD1"))
        RowCIERRE("VueltoEfectivoUSD2") = DecimalConTasas(SourceRow("VueltoEfectivoUSD2"))
        RowCIERRE("VueltoEfectivoEUR") = DecimalConTasas(SourceRow("VueltoEfectivoEUR"))
        RowCIERRE("VueltoEfectivoEUR1") = DecimalConTasas(SourceRow("VueltoEfectivoEUR1"))
        RowCIERRE("VueltoEfectivoEUR2") = DecimalConTasas(SourceRow("VueltoEfectivoEUR2"))
        RowCIERRE("VueltoEfectivoCOP") = DecimalConTasas(SourceRow("VueltoEfectivoCOP"))
        RowCIERRE("VueltoEfectivoCOP1") = DecimalConTasas(SourceRow("VueltoEfectivoCOP1"))
        RowCIERRE("VueltoEfectivoCOP2") = DecimalConTasas(SourceRow("VueltoEfectivoCOP2"))
        RowCIERRE("VueltoOFP") = DecimalConTasas(SourceRow("VueltoOFP"))
        RowCIERRE("vueltoOFP1") = DecimalConTasas(SourceRow("vueltoOFP1"))
        RowCIERRE("VueltoOFP2") = DecimalConTasas(SourceRow("VueltoOFP2"))
        RowCIERRE("Sobrante") = DecimalConTasas(SourceRow("Sobrante"))
        RowCIERRE("Sobrante1") = DecimalConTasas(SourceRow("Sobrante1"))
        RowCIERRE("Sobrante2") = DecimalConTasas(SourceRow("Sobrante2"))
        RowCIERRE("PaseaBoveda") = DecimalConTasas(SourceRow("PaseaBoveda"))
        RowCIERRE("PaseaBoveda1") = DecimalConTasas(SourceRow("PaseaBoveda1"))
        RowCIERRE("PaseaBoveda2") = DecimalConTasas(SourceRow("PaseaBoveda2"))
        ' IGTF has only the base column, with no 1 or 2 variants, so only one value is copied for
        ' it.
        RowCIERRE("IGTF") = DecimalConTasas(SourceRow("IGTF"))
        RowCIERRE("TotalMerchant") = DecimalConTasas(SourceRow("TotalMerchant"))
        RowCIERRE("TotalMerchant1") = DecimalConTasas(SourceRow("TotalMerchant1"))
        RowCIERRE("TotalMerchant2") = DecimalConTasas(SourceRow("TotalMerchant2"))
        RowCIERRE("TotalMegaSoft") = DecimalConTasas(SourceRow("TotalMegaSoft"))
        RowCIERRE("TotalMegaSoft1") = DecimalConTasas(SourceRow("TotalMegaSoft1"))
        RowCIERRE("TotalMegaSoft2") = DecimalConTasas(SourceRow("TotalMegaSoft2"))
        RowCIERRE("TotalPagoMovil") = DecimalConTasas(SourceRow("TotalPagoMovil"))
        RowCIERRE("TotalPagoMovil1") = DecimalConTasas(SourceRow("TotalPagoMovil1"))
        RowCIERRE("TotalPagoMovil2") = DecimalConTasas(SourceRow("TotalPagoMovil2"))
        RowCIERRE("TotalAnticipos") = DecimalConTasas(SourceRow("TotalAnticipos"))
        RowCIERRE("TotalAnticipos1") = DecimalConTasas(SourceRow("TotalAnticipos1"))
        RowCIERRE("TotalAnticipos2") = DecimalConTasas(SourceRow("TotalAnticipos2"))
        ' These change columns and FondoDeCaja are also single columns without suffixed variants.
        RowCIERRE("VueltoPagoMovil") = DecimalConTasas(SourceRow("VueltoPagoMovil"))
        RowCIERRE("VueltoMerchant") = DecimalConTasas(SourceRow("VueltoMerchant"))
        RowCIERRE("VueltoTransferencia") = DecimalConTasas(SourceRow("VueltoTransferencia"))
        RowCIERRE("VueltoTransferenciaOM") = DecimalConTasas(SourceRow("VueltoTransferenciaOM"))
        RowCIERRE("FondoDeCaja") = DecimalConTasas(SourceRow("FondoDeCaja"))
        RowCIERRE("TotalFacturaCredito") = DecimalConTasas(SourceRow("TotalFacturaCredito"))
        RowCIERRE("TotalFacturaCredito1") = DecimalConTasas(SourceRow("TotalFacturaCredito1"))
        RowCIERRE("TotalFacturaCredito2") = DecimalConTasas(SourceRow("TotalFacturaCredito2"))
        RowCIERRE("TotalReintegros") = DecimalConTasas(SourceRow("TotalReintegros"))
        RowCIERRE("TotalReintegros") = DecimalConTasas(SourceRow("TotalReintegros"))
        RowCIERRE("TotalReintegros1") = DecimalConTasas(SourceRow("TotalReintegros1"))
        RowCIERRE("TotalReintegros2") = DecimalConTasas(SourceRow("TotalReintegros2"))
        ' TotalFacturaContado is a single column, unlike TotalFacturaCredito above, which has the
        ' 1 and 2 variants.
        RowCIERRE("TotalFacturaContado") = DecimalConTasas(SourceRow("TotalFacturaContado"))
        RowCIERRE("TotalCashea") = DecimalConTasas(SourceRow("TotalCashea"))
        RowCIERRE("TotalCashea1") = DecimalConTasas(SourceRow("TotalCashea1"))
        RowCIERRE("TotalCashea2") = DecimalConTasas(SourceRow("TotalCashea2"))
        RowCIERRE("TotalGiftCard") = DecimalConTasas(SourceRow("TotalGiftCard"))
        RowCIERRE("TotalGiftCard1") = DecimalConTasas(SourceRow("TotalGiftCard1"))
        RowCIERRE("TotalGiftCard2") = DecimalConTasas(SourceRow("TotalGiftCard2"))
        RowCIERRE("OtrasRetenciones") = DecimalConTasas(SourceRow("OtrasRetenciones"))
        RowCIERRE("OtrasRetenciones1") = DecimalConTasas(SourceRow("OtrasRetenciones1"))
        RowCIERRE("OtrasRetenciones2") = DecimalConTasas(SourceRow("OtrasRetenciones2"))
        RowCIERRE("TotalWallet") = DecimalConTasas(SourceRow("TotalWallet"))
        RowCIERRE("TotalWallet1") = DecimalConTasas(SourceRow("TotalWallet1"))
        RowCIERRE("TotalWallet2") = DecimalConTasas(SourceRow("TotalWallet2"))
        RowCIERRE("TotalCupon") = DecimalConTasas(SourceRow("TotalCupon"))
        RowCIERRE("TotalCupon1") = DecimalConTasas(SourceRow("TotalCupon1"))
        RowCIERRE("TotalCupon2") = DecimalConTasas(SourceRow("TotalCupon2"))
        RowCIERRE("TotalPagoPtosFidelidad") = DecimalConTasas(SourceRow("TotalPagoPtosFidelidad"))
        RowCIERRE("TotalPagoPtosFidelidad1") = DecimalConTasas(SourceRow("TotalPagoPtosFidelidad1"))
        RowCIERRE("TotalPagoPtosFidelidad2") = DecimalConTasas(SourceRow("TotalPagoPtosFidelidad2"))
        RowCIERRE("TotalBeneficioCorp") = DecimalConTasas(SourceRow("TotalBeneficioCorp"))
        RowCIERRE("TotalBeneficioCorp1") = DecimalConTasas(SourceRow("TotalBeneficioCorp1"))
        RowCIERRE("TotalBeneficioCorp2") = DecimalConTasas(SourceRow("TotalBeneficioCorp2"))
        RowCIERRE("TotalPagoEcommerce") = DecimalConTasas(SourceRow("TotalPagoEcommerce"))
        RowCIERRE("TotalPagoEcommerce1") = DecimalConTasas(SourceRow("TotalPagoEcommerce1"))
        RowCIERRE("TotalPagoEcommerce2") = DecimalConTasas(SourceRow("TotalPagoEcommerce2"))
        RowCIERRE("TotalOtrasFormasPago") = DecimalConTasas(SourceRow("TotalOtrasFormasPago"))
        RowCIERRE("TotalOtrasFormasPago1") = DecimalConTasas(SourceRow("TotalOtrasFormasPago1"))
        RowCIERRE("TotalOtrasFormasPago2") = DecimalConTasas(SourceRow("TotalOtrasFormasPago2"))
        RowCIERRE("TotalBioPago") = DecimalConTasas(SourceRow("TotalBioPago"))
        RowCIERRE("TotalBioPago1") = DecimalConTasas(SourceRow("TotalBioPago1"))
        RowCIERRE("TotalBioPago2") = DecimalConTasas(SourceRow("TotalBioPago2"))
        ' The totals are copied and scaled like every other column, not recomputed from the parts.
        ' RowCIERRE therefore keeps whatever relation between parts and totals SourceRow already
        ' had, multiplied by the factor.
        RowCIERRE("Total") = DecimalConTasas(SourceRow("Total"))
        RowCIERRE("Total1") = DecimalConTasas(SourceRow("Total1"))
        RowCIERRE("Total2") = DecimalConTasas(SourceRow("Total2"))
        RowCIERRE("TotalCierre") = DecimalConTasas(SourceRow("TotalCierre"))


    End Sub

    ''' <summary>
    ''' Converts an amount to the currency selected in cmb_Moneda. The branches divide by configured
    ''' rates, so a zero rate for the chosen currency raises a DivideByZeroException. Decimal
    ''' division keeps full precision here, and any rounding is left to the caller.
    ''' </summary>
    Private Function CalculoMontosOM(Monto As Decimal) As Decimal
        Dim result As Decimal

        ' The USD case is matched on SelectedValue, while the EUR and COP cases are matched on the
        ' combo's Text. Example: a Monto of 400 with a TasaUsd of 40 returns 10.
        If cmb_Moneda.SelectedValue = "USD" Then
            result = (Monto) / ConfigPOS.TasaCambio.TasaUsd
        ElseIf cmb_Moneda.Text = "EUR" Then
            result = (Monto) / ConfigPOS.TasaCambio.TasaEuro
        ElseIf cmb_Moneda.Text = "COP" Then
            ' COP has no direct rate. The amount is first divided by the USD rate and then
            ' multiplied by TasaPesos. Example: a Monto of 400, a TasaUsd of 40 and a TasaPesos of
            ' 4000 give 400 / 40 = 10, and 10 × 4000 = 40000.
            result = ((Monto) / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
        Else
            ' Any other selection, including an empty one, returns the amount unchanged.
            result = Monto
        End If

        Return result
    End Function


End Class
