' Builds and formats the figures for a till closing on the cash-count form.
' PopulateCierreRowFromDataRow fills a closing-record DataRow in two parts. It copies identifiers
' and free text from form members, then parses every amount column of a source row and scales it
' by a caller-supplied factor. FormatearMontosCargaInicial rewrites the opening amount and the
' tagged amount boxes in Panel1 as two-decimal text. CalculoMontosOM turns an amount into the
' currency selected in cmb_Moneda, using the rates in ConfigPOS.TasaCambio. The row routine reads
' form state such as NroTurno, CodCaja, CodApertura and NroCierreX, so callers must set those
' before it runs.
Imports ClosedXML.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Rendering
Imports Talrefen.Utils.SimpleCrypto
Imports BELRINIA.Globales
Imports BELRINIA.Globales.Funciones
Imports System.Drawing.Printing
Imports InterconectadosLib

Imports GReaderApi
Imports Newtonsoft.Json


Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes into RowCIERRE in place and returns nothing. SourceRow must expose every amount
    ''' column named below, because each lookup by name throws when the column is absent. Fecha is
    ''' stored unchanged as the closing date.
    ''' </summary>
    Private Sub PopulateCierreRowFromDataRow(ByVal RowCIERRE As DataRow, ByVal SourceRow As DataRow, ByVal TasaMultiplicacion As Decimal, ByVal Fecha As Date)

        ' Shared by every amount column. The cell is passed to Decimal.Parse through its string
        ' form, using the current culture. It is then multiplied by TasaMultiplicacion. For
        ' example, a cell holding "150.50" with a factor of 2 yields 301.00. A factor of 1 copies
        ' the values unchanged. A DBNull or non-numeric cell makes the conversion throw, which
        ' leaves RowCIERRE only partly filled.
        Dim LocalConvert = Function(o As Object) As Decimal

                               Return Decimal.Parse(o) * TasaMultiplicacion

                           End Function

        ' The header fields come from the form's labels, text boxes and members rather than from
        ' SourceRow. Assigning text to a typed column relies on the DataRow converting it to that
        ' column's type, so these boxes must hold values the column accepts.
        RowCIERRE("NroCierre") = Lbl_NumCierre.Text
        RowCIERRE("NroTurno") = NroTurno
        RowCIERRE("FechaCierre") = Fecha
        RowCIERRE("Facturas") = Txt_facturas.Text
        RowCIERRE("Notas") = Txt_nc.Text
        RowCIERRE("Comentario") = Txt_Comentarios.Text

        RowCIERRE("CodCaja") = CodCaja
        RowCIERRE("CodApertura") = CodApertura
        RowCIERRE("NCorteZ") = NroCierreX
        RowCIERRE("CodVendedorPOS") = CodigoVendedorPOS
        RowCIERRE("FacturasCredito") = Txt_TotalFactCredito.Text

        ' Always records the current USD rate from ConfigPOS, whatever TasaMultiplicacion was used
        ' for the amounts.
        RowCIERRE("TasaDeCambio") = ConfigPOS.TasaCambio.TasaUsd


        ' Most amount concepts come as a triple: a base column plus variants suffixed 1 and 2.
        ' Each column of a triple is read and scaled independently of the others, so no total is
        ' recomputed here. Totals are copied from SourceRow like any other column.
        RowCIERRE("Efectivo") = LocalConvert(SourceRow("Efectivo"))
        RowCIERRE("Efectivo1") = LocalConvert(SourceRow("Efectivo1"))
        RowCIERRE("Efectivo2") = LocalConvert(SourceRow("Efectivo2"))
        RowCIERRE("Cheque") = LocalConvert(SourceRow("Cheque"))
        RowCIERRE("Cheque1") = LocalConvert(SourceRow("Cheque1"))
        RowCIERRE("Cheque2") = LocalConvert(SourceRow("Cheque2"))
        RowCIERRE("Debito") = LocalConvert(SourceRow("Debito"))
        RowCIERRE("Debito1") = LocalConvert(SourceRow("Debito1"))
        RowCIERRE("Debito2") = LocalConvert(SourceRow("Debito2"))
        RowCIERRE("Credito") = LocalConvert(SourceRow("Credito"))
        RowCIERRE("Credito1") = LocalConvert(SourceRow("Credito1"))
        RowCIERRE("Credito2") = LocalConvert(SourceRow("Credito2"))
        RowCIERRE("TALim") = LocalConvert(SourceRow("TALim"))
        RowCIERRE("TALim1") = LocalConvert(SourceRow("TALim1"))
        RowCIERRE("TALim2") = LocalConvert(SourceRow("TALim2"))
        RowCIERRE("TiAlim") = LocalConvert(SourceRow("TiAlim"))
        RowCIERRE("TiAlim1") = LocalConvert(SourceRow("TiAlim1"))
        RowCIERRE("TiAlim2") = LocalConvert(SourceRow("TiAlim2"))
        RowCIERRE("Transferencia") = LocalConvert(SourceRow("Transferencia"))
        RowCIERRE("Transferencia1") = LocalConvert(SourceRow("Transferencia1"))
        RowCIERRE("Transferencia2") = LocalConvert(SourceRow("Transferencia2"))
        RowCIERRE("Dolares") = LocalConvert(SourceRow("Dolares"))
        RowCIERRE("Dolares1") = LocalConvert(SourceRow("Dolares1"))
        RowCIERRE("Dolares2") = LocalConvert(SourceRow("Dolares2"))
        RowCIERRE("TransferenciaUSD") = LocalConvert(SourceRow("TransferenciaUSD"))
        RowCIERRE("TransferenciaUSD1") = LocalConvert(SourceRow("TransferenciaUSD1"))
        RowCIERRE("TransferenciaUSD2") = LocalConvert(SourceRow("TransferenciaUSD2"))
        RowCIERRE("TarjetaUSD") = LocalConvert(SourceRow("TarjetaUSD"))
        RowCIERRE("TarjetaUSD1") = LocalConvert(SourceRow("TarjetaUSD1"))
        RowCIERRE("TarjetaUSD2") = LocalConvert(SourceRow("TarjetaUSD2"))
        RowCIERRE("Euros") = LocalConvert(SourceRow("Euros"))
        RowCIERRE("Euros1") = LocalConvert(SourceRow("Euros1"))
        RowCIERRE("Euros2") = LocalConvert(SourceRow("Euros2"))
        RowCIERRE("TransferenciaEuros") = LocalConvert(SourceRow("TransferenciaEuros"))
        RowCIERRE("TransferenciaEuros1") = LocalConvert(SourceRow("TransferenciaEuros1"))
        RowCIERRE("TransferenciaEuros2") = LocalConvert(SourceRow("TransferenciaEuros2"))
        RowCIERRE("TarjetaEuros") = LocalConvert(SourceRow("TarjetaEuros"))
        RowCIERRE("TarjetaEuros1") = LocalConvert(SourceRow("TarjetaEuros1"))
        RowCIERRE("TarjetaEuros2") = LocalConvert(SourceRow("TarjetaEuros2"))
        RowCIERRE("Pesos") = LocalConvert(SourceRow("Pesos"))
        RowCIERRE("Pesos1") = LocalConvert(SourceRow("Pesos1"))
        RowCIERRE("Pesos2") = LocalConvert(SourceRow("Pesos2"))
        RowCIERRE("TransferenciaPesos") = LocalConvert(SourceRow("TransferenciaPesos"))
        RowCIERRE("TransferenciaPesos1") = LocalConvert(SourceRow("TransferenciaPesos1"))
        RowCIERRE("TransferenciaPesos2") = LocalConvert(SourceRow("TransferenciaPesos2"))
        RowCIERRE("TarjetaPesos") = LocalConvert(SourceRow("TarjetaPesos"))
        RowCIERRE("TarjetaPesos1") = LocalConvert(SourceRow("TarjetaPesos1"))
        RowCIERRE("TarjetaPesos2") = LocalConvert(SourceRow("TarjetaPesos2"))
        RowCIERRE("NC") = LocalConvert(SourceRow("NC"))
        RowCIERRE("NC1") = LocalConvert(SourceRow("NC1"))
        RowCIERRE("NC2") = LocalConvert(SourceRow("NC2"))
        RowCIERRE("Egresos") = LocalConvert(SourceRow("Egresos"))
        RowCIERRE("Egresos1") = LocalConvert(SourceRow("Egresos1"))
        RowCIERRE("Egresos2") = LocalConvert(SourceRow("Egresos2"))
        RowCIERRE("Retenciones") = LocalConvert(SourceRow("Retenciones"))
        RowCIERRE("Retenciones1") = LocalConvert(SourceRow("Retenciones1"))
        RowCIERRE("Retenciones2") = LocalConvert(SourceRow("Retenciones2"))
        RowCIERRE("TotalPagoNotaCredito") = LocalConvert(SourceRow("TotalPagoNotaCredito"))
        RowCIERRE("TotalPagoNotaCredito1") = LocalConvert(SourceRow("TotalPagoNotaCredito1"))
        RowCIERRE("TotalPagoNotaCredito2") = LocalConvert(SourceRow("TotalPagoNotaCredito2"))
        RowCIERRE("VueltoEfectivo") = LocalConvert(SourceRow("VueltoEfectivo"))
        RowCIERRE("VueltoEfectivo1") = LocalConvert(SourceRow("VueltoEfectivo1"))
        RowCIERRE("VueltoEfectivo2") = LocalConvert(SourceRow("VueltoEfectivo2"))
        RowCIERRE("VueltoEfectivoUSD") = LocalConvert(SourceRow("VueltoEfectivoUSD"))
        RowCIERRE("VueltoEfectivoUSD1") = LocalConvert(SourceRow("VueltoEfectivoUSD1"))
        RowCIERRE("VueltoEfectivoUSD2") = LocalConvert(SourceRow("VueltoEfectivoUSD2"))
        RowCIERRE("VueltoEfectivoEUR") = LocalConvert(SourceRow("VueltoEfectivoEUR"))
        RowCIERRE("VueltoEfectivoEUR1") = LocalConvert(SourceRow("VueltoEfectivoEUR1"))
        RowCIERRE("VueltoEfectivoEUR2") = LocalConvert(SourceRow("VueltoEfectivoEUR2"))
        RowCIERRE("VueltoEfectivoCOP") = LocalConvert(SourceRow("VueltoEfectivoCOP"))
        RowCIERRE("VueltoEfectivoCOP1") = LocalConvert(SourceRow("VueltoEfectivoCOP1"))
        RowCIERRE("VueltoEfectivoCOP2") = LocalConvert(SourceRow("VueltoEfectivoCOP2"))
        RowCIERRE("VueltoOFP") = LocalConvert(SourceRow("VueltoOFP"))
        RowCIERRE("vueltoOFP1") = LocalConvert(SourceRow("vueltoOFP1"))
        RowCIERRE("VueltoOFP2") = LocalConvert(SourceRow("VueltoOFP2"))
        RowCIERRE("Sobrante") = LocalConvert(SourceRow("Sobrante"))
        RowCIERRE("Sobrante1") = LocalConvert(SourceRow("Sobrante1"))
        RowCIERRE("Sobrante2") = LocalConvert(SourceRow("Sobrante2"))
        RowCIERRE("PaseaBoveda") = LocalConvert(SourceRow("PaseaBoveda"))
        RowCIERRE("PaseaBoveda1") = LocalConvert(SourceRow("PaseaBoveda1"))
        RowCIERRE("PaseaBoveda2") = LocalConvert(SourceRow("PaseaBoveda2"))
        ' IGTF has only the base column, with no 1/2 variants.
        RowCIERRE("IGTF") = LocalConvert(SourceRow("IGTF"))
        RowCIERRE("TotalMerchant") = LocalConvert(SourceRow("TotalMerchant"))
        RowCIERRE("TotalMerchant1") = LocalConvert(SourceRow("TotalMerchant1"))
        RowCIERRE("TotalMerchant2") = LocalConvert(SourceRow("TotalMerchant2"))
        RowCIERRE("TotalMegaSoft") = LocalConvert(SourceRow("TotalMegaSoft"))
        RowCIERRE("TotalMegaSoft1") = LocalConvert(SourceRow("TotalMegaSoft1"))
        RowCIERRE("TotalMegaSoft2") = LocalConvert(SourceRow("TotalMegaSoft2"))
        RowCIERRE("TotalPagoMovil") = LocalConvert(SourceRow("TotalPagoMovil"))
        RowCIERRE("TotalPagoMovil1") = LocalConvert(SourceRow("TotalPagoMovil1"))
        RowCIERRE("TotalPagoMovil2") = LocalConvert(SourceRow("TotalPagoMovil2"))
        RowCIERRE("TotalAnticipos") = LocalConvert(SourceRow("TotalAnticipos"))
        RowCIERRE("TotalAnticipos1") = LocalConvert(SourceRow("TotalAnticipos1"))
        RowCIERRE("TotalAnticipos2") = LocalConvert(SourceRow("TotalAnticipos2"))
        ' These change columns, FondoDeCaja and TotalFacturaContado also exist only as a single
        ' column. Adding variants for them means adding both the source and target columns.
        RowCIERRE("VueltoPagoMovil") = LocalConvert(SourceRow("VueltoPagoMovil"))
        RowCIERRE("VueltoMerchant") = LocalConvert(SourceRow("VueltoMerchant"))
        RowCIERRE("VueltoTransferencia") = LocalConvert(SourceRow("VueltoTransferencia"))
        RowCIERRE("VueltoTransferenciaOM") = LocalConvert(SourceRow("VueltoTransferenciaOM"))
        RowCIERRE("FondoDeCaja") = LocalConvert(SourceRow("FondoDeCaja"))
        RowCIERRE("TotalFacturaCredito") = LocalConvert(SourceRow("TotalFacturaCredito"))
        RowCIERRE("TotalFacturaCredito1") = LocalConvert(SourceRow("TotalFacturaCredito1"))
        RowCIERRE("TotalFacturaCredito2") = LocalConvert(SourceRow("TotalFacturaCredito2"))
        RowCIERRE("TotalReintegros") = LocalConvert(SourceRow("TotalReintegros"))
        RowCIERRE("TotalReintegros") = LocalConvert(SourceRow("TotalReintegros"))
        RowCIERRE("TotalReintegros1") = LocalConvert(SourceRow("TotalReintegros1"))
        RowCIERRE("TotalReintegros2") = LocalConvert(SourceRow("TotalReintegros2"))
        RowCIERRE("TotalFacturaContado") = LocalConvert(SourceRow("TotalFacturaContado"))
        RowCIERRE("TotalCashea") = LocalConvert(SourceRow("TotalCashea"))
        RowCIERRE("TotalCashea1") = LocalConvert(SourceRow("TotalCashea1"))
        RowCIERRE("TotalCashea2") = LocalConvert(SourceRow("TotalCashea2"))
        RowCIERRE("TotalGiftCard") = LocalConvert(SourceRow("TotalGiftCard"))
        RowCIERRE("TotalGiftCard1") = LocalConvert(SourceRow("TotalGiftCard1"))
        RowCIERRE("TotalGiftCard2") = LocalConvert(SourceRow("TotalGiftCard2"))
        RowCIERRE("OtrasRetenciones") = LocalConvert(SourceRow("OtrasRetenciones"))
        RowCIERRE("OtrasRetenciones1") = LocalConvert(SourceRow("OtrasRetenciones1"))
        RowCIERRE("OtrasRetenciones2") = LocalConvert(SourceRow("OtrasRetenciones2"))
        RowCIERRE("TotalWallet") = LocalConvert(SourceRow("TotalWallet"))
        RowCIERRE("TotalWallet1") = LocalConvert(SourceRow("TotalWallet1"))
        RowCIERRE("TotalWallet2") = LocalConvert(SourceRow("TotalWallet2"))
        RowCIERRE("TotalCupon") = LocalConvert(SourceRow("TotalCupon"))
        RowCIERRE("TotalCupon1") = LocalConvert(SourceRow("TotalCupon1"))
        RowCIERRE("TotalCupon2") = LocalConvert(SourceRow("TotalCupon2"))
        RowCIERRE("TotalPagoPtosFidelidad") = LocalConvert(SourceRow("TotalPagoPtosFidelidad"))
        RowCIERRE("TotalPagoPtosFidelidad1") = LocalConvert(SourceRow("TotalPagoPtosFidelidad1"))
        RowCIERRE("TotalPagoPtosFidelidad2") = LocalConvert(SourceRow("TotalPagoPtosFidelidad2"))
        RowCIERRE("TotalBeneficioCorp") = LocalConvert(SourceRow("TotalBeneficioCorp"))
        RowCIERRE("TotalBeneficioCorp1") = LocalConvert(SourceRow("TotalBeneficioCorp1"))
        RowCIERRE("TotalBeneficioCorp2") = LocalConvert(SourceRow("TotalBeneficioCorp2"))
        RowCIERRE("TotalPagoEcommerce") = LocalConvert(SourceRow("TotalPagoEcommerce"))
        RowCIERRE("TotalPagoEcommerce1") = LocalConvert(SourceRow("TotalPagoEcommerce1"))
        RowCIERRE("TotalPagoEcommerce2") = LocalConvert(SourceRow("TotalPagoEcommerce2"))
        RowCIERRE("TotalOtrasFormasPago") = LocalConvert(SourceRow("TotalOtrasFormasPago"))
        RowCIERRE("TotalOtrasFormasPago1") = LocalConvert(SourceRow("TotalOtrasFormasPago1"))
        RowCIERRE("TotalOtrasFormasPago2") = LocalConvert(SourceRow("TotalOtrasFormasPago2"))
        RowCIERRE("TotalBioPago") = LocalConvert(SourceRow("TotalBioPago"))
        RowCIERRE("TotalBioPago1") = LocalConvert(SourceRow("TotalBioPago1"))
        RowCIERRE("TotalBioPago2") = LocalConvert(SourceRow("TotalBioPago2"))
        ' The totals are taken from SourceRow and scaled like the rest. They therefore stay
        ' consistent with the parts only if SourceRow's totals already were.
        RowCIERRE("Total") = LocalConvert(SourceRow("Total"))
        RowCIERRE("Total1") = LocalConvert(SourceRow("Total1"))
        RowCIERRE("Total2") = LocalConvert(SourceRow("Total2"))
        ' TotalCierre is the last column written and has no 1/2 variants.
        RowCIERRE("TotalCierre") = LocalConvert(SourceRow("TotalCierre"))

    End Sub


    ''' <summary>
    ''' Reformats amounts that were loaded into the form as display text with two decimals. The
    ''' conversion and grouping follow the current culture. For example, "1234.5" becomes "1,234.50"
    ''' under an English culture. An empty or non-numeric Text makes FormatNumber throw.
    ''' </summary>
    Private Sub FormatearMontosCargaInicial()


        Txt_MontoApertura.Text = FormatNumber(Txt_MontoApertura.Text, 2)


        Dim CurrentTextBoxes As IEnumerable(Of TextBox) = Panel1.Controls.OfType(Of TextBox)

        ' Only direct children of Panel1 are visited. Text boxes nested inside other containers in
        ' the panel are not reformatted.
        For Each cp In Panel1.Controls.OfType(Of TextBox)
            ' Every TextBox in Panel1 needs a non-null Tag, because ToString is called on it
            ' before the comparison. Boxes whose Tag is not one of the three letters keep their
            ' text as is.
            If cp.Tag.ToString = "D" Or cp.Tag.ToString = "T" Or cp.Tag.ToString = "A" Then
                cp.Text = FormatNumber(cp.Text, 2)
            End If

        Next



    End Sub

    ''' <summary>
    ''' Converts an amount to the currency chosen in cmb_Moneda. Dividing by the USD or EUR rate
    ''' gives the foreign amount. For example, 400 with TasaUsd 40 gives 10 under "USD".
    ''' </summary>
    Private Function CalculoMontosOM(ByVal Monto As Decimal) As Decimal
        Dim montoCalculadoOM As Decimal
        If cmb_Moneda.Text = "USD" Then
            montoCalculadoOM = Monto / ConfigPOS.TasaCambio.TasaUsd
        ElseIf cmb_Moneda.Text = "EUR" Then
            montoCalculadoOM = Monto / ConfigPOS.TasaCambio.TasaEuro
        ElseIf cmb_Moneda.Text = "COP" Then
            ' COP is reached through the USD rate: the amount is first divided by TasaUsd, then
            ' multiplied by TasaPesos. With 400, TasaUsd 40 and TasaPesos 4000, the result is 10 ×
            ' 4000 = 40000. A zero TasaUsd or TasaEuro in the chosen branch raises
            ' DivideByZeroException, because Decimal division does not return infinity.
            montoCalculadoOM = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
        Else
            montoCalculadoOM = Monto
        End If

        Return montoCalculadoOM
    End Function

End Class
