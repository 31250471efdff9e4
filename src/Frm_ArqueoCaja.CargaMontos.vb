Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales.ComponentesVisuales.Buscador
Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the expected boxes (plain names) from DataMontos and the counted boxes (suffix 1) from
    ''' DataMontosArqueo. It then fills the difference boxes (suffix 2) as counted minus expected.
    ''' Several later steps read back text written by earlier ones, so the order of the blocks
    ''' matters.
    ''' </summary>
    Private Sub CargarMontosparaArqueo()
        ' Every step below runs inside this Try, so a missing column, an unparsable box or a
        ' failed conversion ends the whole load in the Catch block. A table name that is not in
        ' DataMontos gives Nothing from the Tables indexer, so reading its Rows throws and also
        ' ends in the Catch block.
        Try
            ' Both totals keep 0 when no Egresos row falls in their group. The egreso and
            ' reintegro boxes then show 0.00 rather than stale text, provided the Egresos table
            ' has at least one row.
            Dim MontoEgresos As Decimal = 0
            Dim MontoReintegros As Decimal = 0
            Dim NumEgresos, Numreintegros As Integer
            ' Egresos rows with this code are totalled as reintegros for the note-credit payment
            ' line. Every other code is totalled as an ordinary egreso.
            Const XCodTipo As String = "04"
            ' These counters are filled only in the Egresos block and read later in the Contadores
            ' block for lnk_egresos and lnk_ReiPagoNC, so the Egresos block has to stay ahead of
            ' the counters.
            NumEgresos = 0
            Numreintegros = 0
            ' When DataMontos has no tables, the else branch zeroes a subset of the expected boxes
            ' and calls only SumaArqueoTeorico.
            If DataMontos.Tables.Count > 0 Then
                ' An empty Montos table skips the payment methods, change, counted amounts and
                ' differences. The Egresos, Boveda, Anticipos, fund, Reintegros and counter blocks
                ' below still run.
                If DataMontos.Tables("Montos").Rows.Count > 0 Then
                    ' FormatNumber with two decimals returns text rounded and grouped for the
                    ' current culture. For example, 1234.567 shows as 1,234.57 in an en-US
                    ' culture. Later steps parse these boxes back with CDbl or CDec under the same
                    ' culture, so every difference and fund addition works on the rounded figures,
                    ' not on the stored ones.
                    Txt_CobradoFacturasContado.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaContado"), 2)
                    ' At this point Txt_Efectivo holds only the sales cash. The opening fund is
                    ' added to it in the FondoDeCaja block, which then recomputes the cash
                    ' difference.
                    Txt_Efectivo.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoEfectivo"), 2)
                    Txt_TarjDebito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTarjetadebito"), 2)
                    Txt_TarjCredito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTarjetacredito"), 2)
                    Txt_TransferenciaUSD.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransDolares"), 2)
                    Txt_Dolares.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoDolares"), 2)
                    Txt_TarjetaUSD.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTarjetaOM"), 2)
                    Txt_transEUROS.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransEUROS"), 2)
                    Txt_Euros.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoEUROS"), 2)
                    Txt_transPESOS.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransPESOS"), 2)
                    Txt_Pesos.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPESOS"), 2)
                    Txt_Transferencia.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransferencia"), 2)


                    ' The flag picks which column feeds the expected note-credit payment, and the
                    ' lnk_pcnc counter follows the same flag. The counted Txt_PagoNotaCred1 reads
                    ' MontoPagoNotaCredito in either case.
                    If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                        Txt_PagoNotaCred.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoAnticipoCliente"), 2)
                    Else
                        Txt_PagoNotaCred.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoNotaCredito"), 2)
                    End If

                    Txt_Merchant.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoMerchant"), 2)
                    Txt_Megasoft.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransferenciaMerchant"), 2)
                    Txt_PagoMovil.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoMovil"), 2)
                    Txt_BioPago.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoBioPago"), 2)
                    ' Cashea, gift card, wallet, coupon, loyalty points, corporate benefit,
                    ' e-commerce, other payment methods and other retentions each get an expected
                    ' box and a counted box in this method. No difference box is computed for any
                    ' of them here.
                    Txt_Cashea.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoCashea"), 2)
                    Txt_GiftCard.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoGiftCard"), 2)
                    Txt_OtrasRetenciones.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoOtrasRetenciones"), 2)
                    Txt_Wallet.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoWallet"), 2)
                    Txt_Cupon.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoCupon"), 2)
                    Txt_PagoPtosFidelidad.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoPtosFidelidad"), 2)
                    Txt_BeneficioCorporativo.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoBeneficioCorp"), 2)
                    Txt_PagosEcommerce.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoEcommerce"), 2)
                    Txt_OtrasFormasPago.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoOtrasFormaPago"), 2)
                    ' Seven foreign-currency columns, cash and transfer, are added into one
                    ' figure. For example, 10.00 + 5.00 + 2.00 + 0 + 0 + 1.50 + 0 gives 18.50.
                    Dim TotalDolares As Decimal = (DataMontos.Tables("Montos").Rows(0).Item("MontoDolaresE") + DataMontos.Tables("Montos").Rows(0).Item("MontoDolaresT") + DataMontos.Tables("Montos").Rows(0).Item("TarjetaOMUsd") +
                               DataMontos.Tables("Montos").Rows(0).Item("MontoEurosE") + DataMontos.Tables("Montos").Rows(0).Item("MontoEurosT") + DataMontos.Tables("Montos").Rows(0).Item("MontoPesosE") +
                               DataMontos.Tables("Montos").Rows(0).Item("MontoPesosT"))
                    ' The seven columns are added as stored, and this method applies no exchange
                    ' rate to them. Txt_OM gets no counted or difference box here.
                    Txt_OM.Text = FormatNumber(TotalDolares, 2)
                    ' Only these three amounts are checked for DBNull and shown as 0.00. The other
                    ' Montos columns are passed to FormatNumber as stored.
                    If IsDBNull(DataMontos.Tables("Montos").Rows(0).Item("MontoNotadecredito")) Then
                        ' Writing 0.00 gives the nota-credito difference further down a number to
                        ' parse with CDbl.
                        Txt_NotaCredito.Text = FormatNumber(0, 2)
                    Else
                        Txt_NotaCredito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoNotadecredito"), 2)
                    End If
                    If IsDBNull(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaCredito")) Then
                        Txt_FactCredito.Text = FormatNumber(0, 2)
                    Else
                        Txt_FactCredito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaCredito"), 2)
                    End If
                    If IsDBNull(DataMontos.Tables("Montos").Rows(0).Item("MontoRetenido")) Then
                        Txt_Retenciones.Text = FormatNumber(0, 2)
                    Else
                        Txt_Retenciones.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoRetenido"), 2)
                    End If

                    ' IGTF has no counted box in this method. Its difference box is only the
                    ' negated expected figure.
                    Txt_IGTF.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("IGTF"), 2)

                    ' A missing Vueltos row leaves every change box with its previous text.
                    If DataMontos.Tables("Vueltos").Rows.Count > 0 Then
                        ' Only the first Vueltos row is read. None of these change boxes gets a
                        ' counted or difference value in this method.
                        Txt_VueltoEfectivo.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoEfectivo"), 2)
                        Txt_VueltoEfectivoUSD.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoUSD"), 2)
                        Txt_VueltoEfectivoEUR.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoEUR"), 2)
                        Txt_VueltoEfectivoCOP.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoCOP"), 2)
                        Txt_VueltoPagoMovil.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoPagoMovil"), 2)
                        Txt_VueltoMerchant.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoMerchant"), 2)
                        Txt_VueltoTransferencia.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoTransferencia"), 2)
                        Txt_VueltoTransferenciaOM.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoTransferenciaOM"), 2)
                        Txt_Sobrante.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoSobrantes"), 2)
                        Txt_Donaciones.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoDonaciones"), 2)

                    End If
                    ' Tables(0) is taken by position, so DataMontosArqueo needs at least one
                    ' table, or the index fails into the Catch block. With no row, every counted
                    ' box keeps its previous text, and the difference lines below parse that text.
                    ' An empty box would make CDbl throw.
                    If DataMontosArqueo.Tables(0).Rows.Count > 0 Then
                        Txt_Efectivo1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoEfectivo"), 2)
                        Txt_Dolares1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoDolares"), 2)
                        Txt_Euros1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoEUROS"), 2)
                        Txt_Pesos1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoPESOS"), 2)
                        Txt_TarjDebito1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoTarjetadebito"), 2)
                        Txt_TarjCredito1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoTarjetacredito"), 2)
                        ' Two counted columns differ in name from their expected sources.
                        ' TarjetaOM here pairs with MontoTarjetaOM, and MontoMegaSoft pairs with
                        ' the expected MontoTransferenciaMerchant. The difference boxes subtract
                        ' one from the other as they stand.
                        Txt_TarjetaUSD1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("TarjetaOM"), 2)
                        Txt_Transferencia1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoTransferencia"), 2)
                        Txt_TransferenciaUSD1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoTransDolares"), 2)
                        Txt_transEUROS1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoTransEUROS"), 2)
                        Txt_transPESOS1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoTransPESOS"), 2)
                        Txt_Merchant1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoMerchant"), 2)
                        Txt_Megasoft1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoMegaSoft"), 2)
                        Txt_PagoMovil1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoPagoMovil"), 2)
                        Txt_Cashea1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoCashea"), 2)
                        Txt_GiftCard1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoGiftCard"), 2)
                        Txt_Wallet1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoWallet"), 2)
                        Txt_Cupon1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoCupon"), 2)
                        Txt_PagoPtosFidelidad1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoPagoPtosFidelidad"), 2)
                        Txt_BeneficioCorporativo1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoBeneficioCorp"), 2)
                        Txt_PagosEcommerce1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoPagoEcommerce"), 2)
                        Txt_OtrasFormasPago1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoOtrasFormaPago"), 2)
                        Txt_BioPago1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoBioPago"), 2)
                        Txt_OtrasRetenciones1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoOtrasRetenciones"), 2)
                        ' This box reads MontoPagoNotaCredito whatever ManejaSaldoAfavor says.
                        ' With the flag on, its difference is taken against the expected
                        ' anticipo-payment figure.
                        Txt_PagoNotaCred1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoPagoNotaCredito"), 2)
                        txt_nc1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoNotadecredito"), 2)
                        txt_fc1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("MontoFacturaCredito"), 2)
                        ' The counted retenciones come from the column Retenciones, while the
                        ' expected figure comes from MontoRetenido.
                        txt_ret1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("Retenciones"), 2)
                        ' The Egresos block runs later and overwrites this counted value with the
                        ' computed egresos total whenever the Egresos table has rows.
                        Txt_Egresos1.Text = FormatNumber(DataMontosArqueo.Tables(0).Rows(0).Item("Egresos"), 2)
                    End If


                    ' Each difference is counted minus expected, worked in Double and formatted
                    ' again. For example, counted 950.00 against expected 1,000.00 gives -50.00, a
                    ' shortfall, and counted 1,020.00 gives 20.00, a surplus. The four cash lines
                    ' are computed again once the opening fund has been added.
                    Txt_Efectivo2.Text = FormatNumber(CDbl(Txt_Efectivo1.Text) - CDbl(Txt_Efectivo.Text), 2)
                    Txt_Dolares2.Text = FormatNumber(CDbl(Txt_Dolares1.Text) - CDbl(Txt_Dolares.Text), 2)
                    Txt_Euros2.Text = FormatNumber(CDbl(Txt_Euros1.Text) - CDbl(Txt_Euros.Text), 2)
                    Txt_Pesos2.Text = FormatNumber(CDbl(Txt_Pesos1.Text) - CDbl(Txt_Pesos.Text), 2)
                    Txt_TarjDebito2.Text = FormatNumber(CDbl(Txt_TarjDebito1.Text) - CDbl(Txt_TarjDebito.Text), 2)
                    Txt_TarjCredito2.Text = FormatNumber(CDbl(Txt_TarjCredito1.Text) - CDbl(Txt_TarjCredito.Text), 2)
                    Txt_TarjetaUSD2.Text = FormatNumber(CDbl(Txt_TarjetaUSD1.Text) - CDbl(Txt_TarjetaUSD.Text), 2)
                    Txt_Transferencia2.Text = FormatNumber(CDbl(Txt_Transferencia1.Text) - CDbl(Txt_Transferencia.Text), 2)
                    Txt_TransferenciaUSD2.Text = FormatNumber(CDbl(Txt_TransferenciaUSD1.Text) - CDbl(Txt_TransferenciaUSD.Text), 2)
                    Txt_transEUROS2.Text = FormatNumber(CDbl(Txt_transEUROS1.Text) - CDbl(Txt_transEUROS.Text), 2)
                    Txt_transPESOS2.Text = FormatNumber(CDbl(Txt_transPESOS1.Text) - CDbl(Txt_transPESOS.Text), 2)
                    Txt_Merchant2.Text = FormatNumber(CDbl(Txt_Merchant1.Text) - CDbl(Txt_Merchant.Text), 2)
                    Txt_Megasoft2.Text = FormatNumber(CDbl(Txt_Megasoft1.Text) - CDbl(Txt_Megasoft.Text), 2)
                    Txt_PagoMovil2.Text = FormatNumber(CDbl(Txt_PagoMovil1.Text) - CDbl(Txt_PagoMovil.Text), 2)
                    Txt_BioPago2.Text = FormatNumber(CDbl(Txt_BioPago1.Text) - CDbl(Txt_BioPago.Text), 2)
                    ' The expected side here depends on ManejaSaldoAfavor, while the counted side
                    ' does not.
                    Txt_PagoNotaCred2.Text = FormatNumber(CDbl(Txt_PagoNotaCred1.Text) - CDbl(Txt_PagoNotaCred.Text), 2)
                    ' The counted nota-credito, factura-credito and retention boxes use lower-case
                    ' names. They pair with Txt_NotaCredito, Txt_FactCredito and Txt_Retenciones,
                    ' whose DBNull checks above leave a number in each.
                    txt_nc2.Text = FormatNumber(CDbl(txt_nc1.Text) - CDbl(Txt_NotaCredito.Text), 2)
                    txt_fc2.Text = FormatNumber(CDbl(txt_fc1.Text) - CDbl(Txt_FactCredito.Text), 2)
                    txt_ret2.Text = FormatNumber(CDbl(txt_ret1.Text) - CDbl(Txt_Retenciones.Text), 2)
                    ' This is the negated expected IGTF, written without FormatNumber, so it
                    ' carries no group separator. For example, 1,234.50 becomes -1234.50.
                    Txt_IGTF2.Text = CType(CDec(Txt_IGTF.Text) * -1, String)
                End If


                ' Egresos rows are split by CodtipoEgreso. Rows carrying XCodTipo go to the
                ' reintegro total and count, and all others go to the ordinary egreso total and
                ' count. On an empty table the block is skipped, and Txt_Egresos, Txt_ReiPagoNC
                ' and Txt_Egresos2 keep their earlier text.
                If DataMontos.Tables("Egresos").Rows.Count > 0 Then
                    ' The Select call only tests whether any row matches before the LINQ pass. Its
                    ' filter is built by concatenating the constant into a filter expression
                    ' string.
                    If DataMontos.Tables("Egresos").Select("CodtipoEgreso = '" & XCodTipo & "'").Length > 0 Then


                        ' Field(Of Decimal) on Monto needs a non-null value in every matching row.
                        MontoReintegros = DataMontos.Tables("Egresos").AsEnumerable.Where(Function(c) c.Field(Of String)("CodtipoEgreso") = XCodTipo).Sum(Function(c) c.Field(Of Decimal)("Monto"))
                        ' Count walks the same filter a second time. For example, rows coded 04
                        ' for 50.00 and 25.00 plus one coded 01 for 100.00 give MontoReintegros
                        ' 75.00 and Numreintegros 2 here. The next block gives MontoEgresos 100.00
                        ' and NumEgresos 1.
                        Numreintegros = DataMontos.Tables("Egresos").AsEnumerable.Where(Function(c) c.Field(Of String)("CodtipoEgreso") = XCodTipo).Count

                    End If

                    If DataMontos.Tables("Egresos").Select("CodtipoEgreso <> '" & XCodTipo & "'").Length > 0 Then

                        ' Field(Of String) reads the code through the typed accessor, so the
                        ' column must hold strings. A column of another type throws
                        ' InvalidCastException and ends in the Catch block.
                        MontoEgresos = DataMontos.Tables("Egresos").AsEnumerable.Where(Function(c) c.Field(Of String)("CodtipoEgreso") <> XCodTipo).Sum(Function(c) c.Field(Of Decimal)("Monto"))
                        NumEgresos = DataMontos.Tables("Egresos").AsEnumerable.Where(Function(c) c.Field(Of String)("CodtipoEgreso") <> XCodTipo).Count

                    End If


                    Txt_Egresos.Text = FormatNumber(MontoEgresos, 2)
                    ' The counted egresos box gets the same computed total, replacing the Egresos
                    ' column read from DataMontosArqueo, so counted and expected egresos match
                    ' whenever this block runs.
                    Txt_Egresos1.Text = FormatNumber(MontoEgresos, 2)
                    Txt_ReiPagoNC.Text = FormatNumber(MontoReintegros, 2)
                    ' Keeps the reintegro total in a form member so it outlives this method.
                    MontoReintegroDifNotaCredito = FormatNumber(MontoReintegros, 2)
                    ' The difference box receives the egresos total itself, not counted minus
                    ' expected, which would be 0.00 here.
                    Txt_Egresos2.Text = FormatNumber(MontoEgresos, 2)

                End If

                ' Vault transfers only have an expected box. No counted value or difference is
                ' produced.
                If DataMontos.Tables("Boveda").Rows.Count > 0 Then
                    ' Only the first Boveda row is read.
                    If IsDBNull(DataMontos.Tables("Boveda").Rows(0).Item("Monto")) Then
                        Txt_PaseBoveda.Text = FormatNumber(0, 2)
                    Else
                        Txt_PaseBoveda.Text = FormatNumber(DataMontos.Tables("Boveda").Rows(0).Item("Monto"), 2)
                    End If
                End If
                If DataMontos.Tables("Anticipos").Rows.Count > 0 Then
                    If IsDBNull(DataMontos.Tables("Anticipos").Rows(0).Item("Monto")) Then
                        Txt_Anticipo.Text = FormatNumber(0, 2)
                        Txt_Anticipo1.Text = FormatNumber(0, 2)
                    Else
                        Txt_Anticipo.Text = FormatNumber(DataMontos.Tables("Anticipos").Rows(0).Item("Monto"), 2)
                        Txt_Anticipo1.Text = FormatNumber(DataMontos.Tables("Anticipos").Rows(0).Item("Monto"), 2)
                    End If
                    ' Both anticipo boxes were just given the same formatted value, so this
                    ' difference comes out 0.00 whenever the block runs.
                    Txt_Anticipo2.Text = FormatNumber(CDbl(Txt_Anticipo1.Text) - CDbl(Txt_Anticipo.Text), 2)

                End If

                ' This block runs after the Montos block, so the fund is added to the sales
                ' amounts already in the cash boxes. If Montos had no rows, the addition is made
                ' to whatever those boxes held before, and an empty box makes CDec throw.
                If DataMontos.Tables("FondoDeCaja").Rows.Count > 0 Then
                    ' TotalMontoApertura is only displayed. The per-currency fund columns below
                    ' are what change the expected cash in each currency.
                    Txt_MontoApertura.Text = FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("TotalMontoApertura"), 2)
                    ' The fund passes through FormatNumber first, so it is rounded to two decimals
                    ' before the addition. For example, sales of 1,000.00 plus a fund of 200.004
                    ' gives 1,200.00.
                    Txt_Efectivo.Text = FormatNumber(Convert.ToDouble(CDec(Txt_Efectivo.Text)) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoEfectivo"), 2)), 2)
                    ' The same pattern applies to USD, EUR and COP. Each box is parsed under the
                    ' current culture, and the fund is rounded to two decimals before the
                    ' addition.
                    Txt_Dolares.Text = FormatNumber(Convert.ToDouble(CDec(Txt_Dolares.Text)) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoUSD"), 2)), 2)
                    Txt_Euros.Text = FormatNumber(Convert.ToDouble(CDec(Txt_Euros.Text)) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoEUR"), 2)), 2)
                    Txt_Pesos.Text = FormatNumber(Convert.ToDouble(CDec(Txt_Pesos.Text)) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoCOP"), 2)), 2)

                    ' The differences written in the Montos block used expected cash without the
                    ' fund, so they are computed again here. For example, counted 1,180.00 against
                    ' an expected 1,200.00 after the fund gives -20.00.
                    Txt_Efectivo2.Text = FormatNumber(CDbl(Txt_Efectivo1.Text) - CDbl(Txt_Efectivo.Text), 2)
                    Txt_Dolares2.Text = FormatNumber(CDbl(Txt_Dolares1.Text) - CDbl(Txt_Dolares.Text), 2)
                    Txt_Euros2.Text = FormatNumber(CDbl(Txt_Euros1.Text) - CDbl(Txt_Euros.Text), 2)
                    Txt_Pesos2.Text = FormatNumber(CDbl(Txt_Pesos1.Text) - CDbl(Txt_Pesos.Text), 2)

                End If
                ' All three reintegro boxes receive the same stored total.
                If DataMontos.Tables("Reintegros").Rows.Count > 0 Then
                    Txt_Reintegros.Text = FormatNumber(DataMontos.Tables("Reintegros").Rows(0).Item("MontoTotalReintegros"), 2)
                    Txt_Reintegros1.Text = FormatNumber(DataMontos.Tables("Reintegros").Rows(0).Item("MontoTotalReintegros"), 2)
                    Txt_Reintegros2.Text = FormatNumber(DataMontos.Tables("Reintegros").Rows(0).Item("MontoTotalReintegros"), 2)
                End If

                ' Each counter is shown in parentheses next to its amount.
                If DataMontos.Tables("Contadores").Rows.Count > 0 Then
                    ' The counter values are assigned as they come from the row, without
                    ' FormatNumber, and rely on implicit conversion to text.
                    Txt_facturas.Text = DataMontos.Tables("Contadores").Rows(0).Item("TotalTrans")
                    Txt_TotalFactCredito.Text = DataMontos.Tables("Contadores").Rows(0).Item("TotalFactCredito")
                    Txt_nc.Text = DataMontos.Tables("Contadores").Rows(0).Item("TotalNotas")
                    lnk_FactCont.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTrans") & ")"
                    lnk_FactCred.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalFactCredito") & ")"
                    lnk_nc.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalNotas") & ")"
                    lnk_retenciones.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalRet") & ")"
                    ' The cash count is sales transactions plus opening-fund entries. For example,
                    ' 12 + 1 shows (13). The + is late-bound, so both columns must hold numbers;
                    ' two string values would be joined rather than added.
                    lnk_efectivo.Text = String.Format("({0})", DataMontos.Tables("Contadores").Rows(0).Item("TotalEfectivo") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaEfectivo"))
                    lnk_tdeb.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTarjetaD") & ")"
                    lnk_tcred.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTarjetaC") & ")"
                    ' The USD, EUR and COP counts also add their fund entries, matching the fund
                    ' amounts added to those expected boxes.
                    lnk_Dolares.Text = String.Format("({0})", DataMontos.Tables("Contadores").Rows(0).Item("TotalDOLARES") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaUSD"))
                    lnk_transUSD.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTronsDOLARES") & ")"
                    lnk_tarjUSD.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTajetaOM") & ")"
                    lnk_Euro.Text = String.Format("({0})", DataMontos.Tables("Contadores").Rows(0).Item("TotalEUROS") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaEUR"))
                    lnk_transEUROS.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTronsEUROS") & ")"
                    lnk_Pesos.Text = String.Format("({0})", DataMontos.Tables("Contadores").Rows(0).Item("TotalPESOS") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaCOP"))

                    lnk_transPESOS.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTronsPESOS") & ")"
                    lnl_transf.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTransferencia") & ")"
                    ' The same flag picks the same kind of source as for Txt_PagoNotaCred, so this
                    ' counter matches the amount shown beside it.
                    If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                        lnk_pcnc.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoAnticipoCliente") & ")"
                    Else
                        lnk_pcnc.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoNotaCredito") & ")"
                    End If
                    Lnk_Anticipo.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalAnticipos") & ")"
                    Lnk_Cashea.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalCashea") & ")"
                    Lnk_GiftCard.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalGiftCard") & ")"
                    Lnk_Wallet.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalWallet") & ")"
                    Lnk_Cupon.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalCupon") & ")"
                    Lnk_PagoPtosFidelidad.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoPtosFidelidad") & ")"

                    Lnk_BeneficioCorporativo.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalBeneficioCorp") & ")"
                    Lnk_PagosEcommerce.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoEcommerce") & ")"
                    Lnk_OtrasFormasPago.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalOtrasFormaPago") & ")"
                    ' Stays (0) when the Egresos table had no rows, since the counts start at
                    ' zero.
                    lnk_egresos.Text = "(" & NumEgresos & ")"
                    ' This is the number of Egresos rows carrying XCodTipo, taken from the Egresos
                    ' pass rather than from Contadores.
                    lnk_ReiPagoNC.Text = "(" & Numreintegros & ")"
                    Lnk_PaseaBoveda.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPaseaBoveda") & ")"
                    Lnk_VueltoEfectivo.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivo") & ")"
                    Lnk_VueltoEfectivoUSD.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivoUSD") & ")"
                    Lnk_VueltoEfectivoEUR.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivoEUR") & ")"
                    Lnk_VueltoEfectivoCOP.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivoCOP") & ")"
                    Lnk_VueltoPagoM.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoPagoMovil") & ")"
                    Lnk_VueltoTranf.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoTransferencia") & ")"
                    Lnk_VueltoTransfOM.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoTransferenciaOM") & ")"
                    Lnk_Sobrante.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalSobrante") & ")"
                    Lnk_IGTF.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalIGTF") & ")"
                    lnk_merchant.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalMerchant") & ")"
                    lnk_megaSoft.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTransferenciaMerchant") & ")"
                    lnk_pagoMovil.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoMovil") & ")"
                    Lnk_BioPago.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalBioPago") & ")"
                    Lnk_Anticipo.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalAnticipos") & ")"
                    Lnk_Reintegros.Text = "(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalReintegros") & ")"
                End If

                ' Both totals run only after every box above holds its final text, including the
                ' added fund and the egresos. The else branch calls only SumaArqueoTeorico.
                SumaArqueoTeorico()

                SumaArqueo()

            Else
                ' Boxes not listed here keep their previous text. These include Txt_Cupon, Txt_OM,
                ' Txt_IGTF, the remaining change boxes, and all counted and difference boxes.
                Txt_facturas.Text = 0
                ' Txt_facturas and Txt_nc receive the integer 0 as plain text "0", unlike the
                ' amount boxes, which receive 0.00.
                Txt_nc.Text = 0
                Txt_Efectivo.Text = FormatNumber(0, 2)
                Txt_Dolares.Text = FormatNumber(0, 2)
                Txt_Euros.Text = FormatNumber(0, 2)
                Txt_Pesos.Text = FormatNumber(0, 2)
                Txt_TarjDebito.Text = FormatNumber(0, 2)
                Txt_TarjCredito.Text = FormatNumber(0, 2)
                Txt_TarjetaUSD.Text = FormatNumber(0, 2)
                Txt_Transferencia.Text = FormatNumber(0, 2)
                Txt_TransferenciaUSD.Text = FormatNumber(0, 2)
                Txt_transEUROS.Text = FormatNumber(0, 2)
                Txt_transPESOS.Text = FormatNumber(0, 2)
                Txt_Merchant.Text = FormatNumber(0, 2)
                Txt_Megasoft.Text = FormatNumber(0, 2)
                Txt_PagoMovil.Text = FormatNumber(0, 2)
                Txt_BioPago.Text = FormatNumber(0, 2)
                Txt_Cashea.Text = FormatNumber(0, 2)
                Txt_GiftCard.Text = FormatNumber(0, 2)
                Txt_Wallet.Text = FormatNumber(0, 2)
                ' Txt_PagoNotaCred is zeroed whatever ManejaSaldoAfavor says.
                Txt_PagoNotaCred.Text = FormatNumber(0, 2)
                Txt_NotaCredito.Text = FormatNumber(0, 2)
                Txt_FactCredito.Text = FormatNumber(0, 2)
                Txt_Retenciones.Text = FormatNumber(0, 2)
                Txt_VueltoEfectivo.Text = FormatNumber(0, 2)
                Txt_VueltoEfectivoUSD.Text = FormatNumber(0, 2)
                Txt_VueltoEfectivoEUR.Text = FormatNumber(0, 2)
                Txt_VueltoEfectivoCOP.Text = FormatNumber(0, 2)
                Txt_VueltoMerchant.Text = FormatNumber(0, 2)
                Txt_Egresos.Text = FormatNumber(0, 2)
                ' SumaArqueoTeorico then reads these zeroed expected boxes together with the ones
                ' this branch leaves untouched.
                SumaArqueoTeorico()
            End If
        Catch ex As Exception
            ' Any failure stops the method where it is. Boxes set so far keep their new text, the
            ' rest keep their old text, and the totals are not recalculated.
            FrmMensaje_SoloAceptar.Show(Err.Description, "Informacion del Sistema")

        End Try

    End Sub

End Class
