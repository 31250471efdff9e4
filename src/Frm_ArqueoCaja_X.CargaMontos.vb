' Loads the day's payment, change, expense, vault, advance, opening-fund, refund and counter
' figures from the first rows of the named tables in DataMontos into the form's text boxes and
' count links, then calls SumaArqueoTeorico. The Montos block has to run before the FondoDeCaja
' block, because the opening-fund amounts are added to the cash totals that Montos has just
' written. The Egresos block has to run before the Contadores block, because the expense counts it
' computes are shown on two of the links. If the dataset has no tables, a fixed set of boxes is
' zeroed instead. Any exception stops the filling and is shown in a message box.
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Net.Mail
Imports NORVALOR_ComponentesVisuales
Imports Interconectados.BLL
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works only on the first row of each named table. Each section runs only when its table has
    ''' rows, so a box whose table is empty keeps whatever text it held before the call.
    ''' </summary>
    Private Sub CargarMontosparaArqueo()
        Try
            ' The locals start at zero, so an expense category with no matching rows still shows
            ' 0.00 and a count of (0).
            Dim MontoEgresos As Decimal = Decimal.Zero
            Dim MontoReintegros As Decimal = Decimal.Zero
            Dim Cant_Egresos As Integer = 0
            Dim Cant_ReiPagoNC As Integer = 0

            ' This is the only check that the dataset was loaded. Each named table is then looked
            ' up directly, and a name that is not present returns Nothing, which throws on .Rows
            ' and lands in the Catch.
            If DataMontos.Tables.Count > 0 Then
                ' Everything up to the matching End If '1 depends on Montos having a row, and that
                ' includes the Vueltos section and the IGTF negation.
                If DataMontos.Tables("Montos").Rows.Count > 0 Then '1
                    'actualizado 28-09-2022
                    Txt_CobradoFacturasContado.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaContado"), 2, , , )
                    'Actualizado 09-10-2021
                    Txt_Efectivo.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoEfectivo"), 2, , , )
                    ' FormatNumber with 2 digits uses the current culture's defaults, so 1234.5
                    ' becomes "1,234.50" under an en-US culture. These columns are not checked for
                    ' DBNull, and a null would raise an exception and jump to the Catch, leaving
                    ' every later box unchanged.
                    Txt_TarjDebito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTarjetadebito"), 2, , , )
                    Txt_TarjCredito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTarjetacredito"), 2, , , )

                    Txt_TransferenciaUSD.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransDolares"), 2, , , )
                    Txt_Dolares.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoDolares"), 2, , , )
                    Txt_TarjetaUSD.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTarjetaOM"), 2, , , )

                    Txt_transEUROS.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransEUROS"), 2, , , )
                    Txt_Euros.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoEUROS"), 2, , , )

                    Txt_transPESOS.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransPESOS"), 2, , , )
                    Txt_Pesos.Text = DataMontos.Tables("Montos").Rows(0).Item("MontoPESOS")

                    Txt_Transferencia.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransferencia"), 2, , , )

                    If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor Then
                        Txt_PagoNotaCred.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoAnticipoCliente"), 2, , , )
                        ' Each pair of boxes, such as X and X1, gets the same value. Some later
                        ' "2" boxes are computed as X1 minus X.
                        Txt_PagoNotaCred1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoAnticipoCliente"), 2, , , )
                    Else
                        Txt_PagoNotaCred.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoNotaCredito"), 2, , , )
                        Txt_PagoNotaCred1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoNotaCredito"), 2, , , )
                    End If
                    Txt_Merchant.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoMerchant"), 2, , , )
                    Txt_Megasoft.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoTransferenciaMerchant"), 2, , , )
                    Txt_PagoMovil.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoMovil"), 2, , , )
                    Txt_BioPago.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoBioPago"), 2, , , )
                    Txt_Cashea.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoCashea"), 2, , , )
                    Txt_GiftCard.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoGiftCard"), 2, , , )
                    Txt_GiftCard1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoGiftCard"), 2, , , )
                    Txt_OtrasRetenciones.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoOtrasRetenciones"), 2, , , )
                    Txt_OtrasRetenciones1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoOtrasRetenciones"), 2, , , )
                    Txt_Wallet.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoWallet"), 2, , , )
                    Txt_Wallet1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoWallet"), 2, , , )
                    Txt_Cupon.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoCupon"), 2, , , )
                    Txt_Cupon1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoCupon"), 2, , , )
                    Txt_PagoPtosFidelidad.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoPtosFidelidad"), 2, , , )
                    Txt_PagoPtosFidelidad1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoPtosFidelidad"), 2, , , )

                    Txt_BeneficioCorporativo.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoBeneficioCorp"), 2, , , )
                    Txt_BeneficioCorporativo1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoBeneficioCorp"), 2, , , )
                    'Actualizado 09-10-2021
                    Txt_PagosEcommerce.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoEcommerce"), 2, , , )
                    Txt_PagosEcommerce1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoPagoEcommerce"), 2, , , )

                    Txt_OtrasFormasPago.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoOtrasFormaPago"), 2, , , )
                    Txt_OtrasFormasPago1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoOtrasFormaPago"), 2, , , )

                    ' The seven columns are added as late-bound Objects and the result is
                    ' converted to Decimal. For example, 10 + 5 + 0 + 2 + 0 + 0 + 3 gives 20,
                    ' which is shown as "20.00". A DBNull in any of the seven would raise an
                    ' exception instead of counting as zero.
                    Dim mTotalDivisas As Decimal = DataMontos.Tables("Montos").Rows(0).Item("MontoDolaresE") _
                                                + DataMontos.Tables("Montos").Rows(0).Item("MontoDolaresT") _
                                                + DataMontos.Tables("Montos").Rows(0).Item("TarjetaOMUsd") _
                                                + DataMontos.Tables("Montos").Rows(0).Item("MontoEurosE") _
                                                + DataMontos.Tables("Montos").Rows(0).Item("MontoEurosT") _
                                                + DataMontos.Tables("Montos").Rows(0).Item("MontoPesosE") _
                                                + DataMontos.Tables("Montos").Rows(0).Item("MontoPesosT")

                    Txt_OM.Text = FormatNumber(mTotalDivisas, 2, , , )

                    If IsDBNull(DataMontos.Tables("Montos").Rows(0).Item("MontoNotadecredito")) Then
                        Txt_NotaCredito.Text = FormatNumber(0, 2, , , )
                        txt_nc1.Text = FormatNumber(0, 2, , , )
                    Else
                        Txt_NotaCredito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoNotadecredito"), 2, , , )
                        txt_nc1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoNotadecredito"), 2, , , )
                    End If
                    If IsDBNull(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaCredito")) Then
                        Txt_FactCredito.Text = FormatNumber(0, 2, , , )
                        txt_fc1.Text = FormatNumber(0, 2, , , )
                    Else
                        Txt_FactCredito.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaCredito"), 2, , , )
                        txt_fc1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoFacturaCredito"), 2, , , )
                    End If
                    If IsDBNull(DataMontos.Tables("Montos").Rows(0).Item("MontoRetenido")) Then
                        Txt_Retenciones.Text = FormatNumber(0, 2, , , )
                        txt_ret1.Text = FormatNumber(0, 2, , , )
                    Else
                        Txt_Retenciones.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoRetenido"), 2, , , )
                        txt_ret1.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("MontoRetenido"), 2, , , )
                    End If
                    Txt_IGTF.Text = FormatNumber(DataMontos.Tables("Montos").Rows(0).Item("IGTF"), 2, , , )

                    ' Change amounts are read only when Montos also has a row, because this check
                    ' is nested inside that block.
                    If DataMontos.Tables("Vueltos").Rows.Count > 0 Then '3
                        'Update 16-04-2025

                        Txt_VueltoEfectivo.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoEfectivo"), 2, , , )
                        Txt_VueltoEfectivoUSD.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoUSD"), 2, , , )
                        Txt_VueltoEfectivoEUR.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoEUR"), 2, , , )
                        Txt_VueltoEfectivoCOP.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoCOP"), 2, , , )
                        Txt_VueltoPagoMovil.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoPagoMovil"), 2, , , )
                        Txt_VueltoMerchant.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoMerchant"), 2, , , )
                        Txt_VueltoTransferencia.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoTransferencia"), 2, , , )
                        Txt_VueltoTransferenciaOM.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoVueltoTransferenciaOM"), 2, , , )

                        Txt_Sobrante.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoSobrantes"), 2, , , )
                        Txt_Donaciones.Text = FormatNumber(DataMontos.Tables("Vueltos").Rows(0).Item("MontoDonaciones"), 2, , , )
                    End If

                    ' Parses the formatted IGTF text back into a Decimal and negates it.
                    ' "1,234.50" becomes 1234.50, and the result is assigned unformatted as
                    ' "-1234.50", without a grouping separator.
                    Txt_IGTF2.Text = Decimal.Multiply(Txt_IGTF.Text, -1)
                End If '1
                ' Expense rows are split by CodtipoEgreso. Code '04' goes to the refund total and
                ' count, and every other code goes to the expense total and count. For example,
                ' rows (04, 30), (01, 50) and (02, 20) give refunds 30 with count 1, and expenses
                ' 70 with count 2.
                If DataMontos.Tables("Egresos").Rows.Count > 0 Then
                    ' The DataTable.Select filter only checks that matching rows exist before the
                    ' LINQ sum and count run over the same condition.
                    If DataMontos.Tables("Egresos").Select("CodtipoEgreso = '04'").Length > 0 Then
                        MontoReintegros = (From c In DataMontos.Tables("Egresos") Where c.Field(Of String)("CodtipoEgreso") = "04" Select c.Field(Of Decimal)("Monto")).Sum
                        Cant_ReiPagoNC = (From c In DataMontos.Tables("Egresos") Where c.Field(Of String)("CodtipoEgreso") = "04").Count
                    End If
                    If DataMontos.Tables("Egresos").Select("CodtipoEgreso <> '04'").Length > 0 Then
                        MontoEgresos = (From c In DataMontos.Tables("Egresos") Where c.Field(Of String)("CodtipoEgreso") <> "04" Select c.Field(Of Decimal)("Monto")).Sum
                        Cant_Egresos = (From c In DataMontos.Tables("Egresos") Where c.Field(Of String)("CodtipoEgreso") <> "04").Count
                    End If
                    ' These boxes are written only when Egresos has rows. If it has none, they
                    ' keep their previous text rather than being reset to zero.
                    Txt_Egresos.Text = FormatNumber(MontoEgresos, 2, , , )
                    Txt_Egresos1.Text = FormatNumber(MontoEgresos, 2, , , )
                    Txt_ReiPagoNC.Text = FormatNumber(MontoReintegros, 2, , , )
                    ' Keeps the formatted refund amount in a form-level member, so other methods
                    ' can read it.
                    MontoReintegroDifNotaCredito = FormatNumber(MontoReintegros, 2, , , )
                    Txt_Egresos2.Text = FormatNumber(MontoEgresos, 2, , , )
                End If
                If DataMontos.Tables("Boveda").Rows.Count > 0 Then
                    ' A null vault amount is shown as 0.00.
                    If IsDBNull(DataMontos.Tables("Boveda").Rows(0).Item("Monto")) Then
                        Txt_PaseBoveda.Text = FormatNumber(0, 2, , , )
                    Else
                        Txt_PaseBoveda.Text = FormatNumber(DataMontos.Tables("Boveda").Rows(0).Item("Monto"), 2, , , )
                    End If
                End If
                If DataMontos.Tables("Anticipos").Rows.Count > 0 Then
                    If IsDBNull(DataMontos.Tables("Anticipos").Rows(0).Item("Monto")) Then
                        Txt_Anticipo.Text = FormatNumber(0, 2, , , )
                        Txt_Anticipo1.Text = FormatNumber(0, 2, , , )
                    Else
                        Txt_Anticipo.Text = FormatNumber(DataMontos.Tables("Anticipos").Rows(0).Item("Monto"), 2, , , )
                        Txt_Anticipo1.Text = FormatNumber(DataMontos.Tables("Anticipos").Rows(0).Item("Monto"), 2, , , )
                    End If
                    ' Both anticipo boxes were just given the same value, so this difference is
                    ' 0.00 right after loading. For example, "150.00" minus "150.00" gives "0.00".
                    ' The text is converted implicitly for the subtraction.
                    Txt_Anticipo2.Text = FormatNumber(Txt_Anticipo1.Text - Txt_Anticipo.Text, 2, , , )
                End If
                If DataMontos.Tables("FondoDeCaja").Rows.Count > 0 Then
                    'Update 06-06-2024
                    Txt_MontoApertura.Text = DataMontos.Tables("FondoDeCaja").Rows(0).Item("TotalMontoApertura")
                    ' The fund amount is first formatted to two decimals and then converted back
                    ' with CDbl, so it is rounded before it is added. For example, 1,000.00 from
                    ' Montos plus a fund of 200.004 gives "1,200.00". This depends on Txt_Efectivo
                    ' already holding the Montos value.
                    Txt_Efectivo.Text = FormatNumber((CDec(Txt_Efectivo.Text) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoEfectivo"), 2, , , ))), 2, , , )
                    Txt_Dolares.Text = FormatNumber((CDec(Txt_Dolares.Text) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoUSD"), 2, , , ))), 2, , , )
                    Txt_Euros.Text = FormatNumber((CDec(Txt_Euros.Text) + CDbl(FormatNumber(DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoEUR"), 2, , , ))), 2, , , )
                    Txt_Pesos.Text = CDec(Txt_Pesos.Text) + DataMontos.Tables("FondoDeCaja").Rows(0).Item("MontoCOP")

                    ' Txt_Efectivo1, Txt_Dolares1, Txt_Euros1 and Txt_Pesos1 are not written in
                    ' this method. Each difference uses whatever those boxes hold, minus the
                    ' totals that now include the opening fund.
                    Txt_Efectivo2.Text = FormatNumber(Txt_Efectivo1.Text - Txt_Efectivo.Text, 2, , , )
                    Txt_Dolares2.Text = FormatNumber(Txt_Dolares1.Text - Txt_Dolares.Text, 2, , , )
                    Txt_Euros2.Text = FormatNumber(Txt_Euros1.Text - Txt_Euros.Text, 2, , , )
                    Txt_Pesos2.Text = FormatNumber(Txt_Pesos1.Text - Txt_Pesos.Text, 2, , , )
                End If
                If DataMontos.Tables("Reintegros").Rows.Count > 0 Then
                    ' The three boxes receive the same total.
                    Txt_Reintegros.Text = FormatNumber(DataMontos.Tables("Reintegros").Rows(0).Item("MontoTotalReintegros"), 2, , , )
                    Txt_Reintegros1.Text = FormatNumber(DataMontos.Tables("Reintegros").Rows(0).Item("MontoTotalReintegros"), 2, , , )
                    Txt_Reintegros2.Text = FormatNumber(DataMontos.Tables("Reintegros").Rows(0).Item("MontoTotalReintegros"), 2, , , )
                End If
                ' Each count is wrapped in parentheses on its link label, for example "(12)".
                If DataMontos.Tables("Contadores").Rows.Count > 0 Then
                    'actualizado 28-09-2022
                    Txt_facturas.Text = DataMontos.Tables("Contadores").Rows(0).Item("TotalTrans")
                    'actualizado 28-09-2022
                    Txt_TotalFactCredito.Text = DataMontos.Tables("Contadores").Rows(0).Item("TotalFactCredito")

                    Txt_nc.Text = DataMontos.Tables("Contadores").Rows(0).Item("TotalNotas")
                    'Update 06-06-2024
                    lnk_FactCont.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTrans") & ")")
                    'NUEVO 28-09-2022
                    lnk_FactCred.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalFactCredito") & ")")
                    lnk_nc.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalNotas") & ")")

                    lnk_retenciones.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalRet") & ")")
                    ' The cash count adds the sales count to the opening-fund count. For example,
                    ' 12 + 1 shows "(13)". The dollars, euros and pesos links below do the same.
                    lnk_efectivo.Text = $"({DataMontos.Tables("Contadores").Rows(0).Item("TotalEfectivo") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaEfectivo")})"
                    lnk_tdeb.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTarjetaD") & ")")
                    lnk_tcred.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTarjetaC") & ")")

                    lnk_Dolares.Text = $"({DataMontos.Tables("Contadores").Rows(0).Item("TotalDOLARES") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaUSD")})"
                    lnk_transUSD.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTronsDOLARES") & ")")
                    lnk_tarjUSD.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTajetaOM") & ")")
                    lnk_Euro.Text = $"({DataMontos.Tables("Contadores").Rows(0).Item("TotalEUROS") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaEUR")})"
                    lnk_transEUROS.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTronsEUROS") & ")")
                    lnk_Pesos.Text = $"({DataMontos.Tables("Contadores").Rows(0).Item("TotalPESOS") + DataMontos.Tables("Contadores").Rows(0).Item("TotalFondoCajaCOP")})"
                    lnk_transPESOS.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTronsPESOS") & ")")

                    lnl_transf.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTransferencia") & ")")

                    If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor Then
                        lnk_pcnc.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoAnticipoCliente") & ")")
                    Else
                        lnk_pcnc.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoNotaCredito") & ")")
                    End If

                    Lnk_Anticipo.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalAnticipos") & ")")
                    Lnk_Cashea.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalCashea") & ")")
                    Lnk_GiftCard.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalGiftCard") & ")")
                    Lnk_Wallet.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalWallet") & ")")
                    Lnk_Cupon.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalCupon") & ")")
                    Lnk_PagoPtosFidelidad.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoPtosFidelidad") & ")")

                    Lnk_BeneficioCorporativo.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalBeneficioCorp") & ")")
                    Lnk_PagosEcommerce.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoEcommerce") & ")")
                    Lnk_OtrasFormasPago.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalOtrasFormaPago") & ")")

                    ' These two counts come from the Egresos block above, not from Contadores, so
                    ' both show (0) when Egresos had no rows.
                    lnk_egresos.Text = "(" & Cant_Egresos & ")"
                    lnk_ReiPagoNC.Text = "(" & Cant_ReiPagoNC & ")"
                    Lnk_PaseaBoveda.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPaseaBoveda") & ")")
                    Lnk_VueltoEfectivo.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivo") & ")")
                    Lnk_VueltoEfectivoUSD.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivoUSD") & ")")
                    Lnk_VueltoEfectivoEUR.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivoEUR") & ")")
                    Lnk_VueltoEfectivoCOP.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoEfectivoCOP") & ")")
                    Lnk_VueltoPagoM.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoPagoMovil") & ")")
                    Lnk_VueltoMerchant.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoMerchant") & ")")
                    Lnk_VueltoTranf.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoTransferencia") & ")")
                    Lnk_VueltoTransfOM.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalVueltoTransferenciaOM") & ")")
                    Lnk_Sobrante.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalSobrante") & ")")

                    Lnk_IGTF.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalIGTF") & ")")
                    lnk_merchant.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalMerchant") & ")")
                    lnk_megaSoft.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalTransferenciaMerchant") & ")")
                    lnk_pagoMovil.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalPagoMovil") & ")")
                    Lnk_BioPago.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalBioPago") & ")")
                    Lnk_Anticipo.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalAnticipos") & ")")
                    Lnk_Reintegros.Text = ("(" & DataMontos.Tables("Contadores").Rows(0).Item("TotalReintegros") & ")")

                End If

                ' Called last in this branch, after every box above has been written.
                SumaArqueoTeorico()
            Else
                ' Only the boxes listed here are reset to zero. Any other box, such as the IGTF,
                ' coupon or count links, keeps its earlier text.
                Txt_facturas.Text = 0
                Txt_nc.Text = 0
                Txt_Efectivo.Text = FormatNumber(0, 2, , , )
                Txt_Dolares.Text = FormatNumber(0, 2, , , )
                Txt_Euros.Text = FormatNumber(0, 2, , , )
                Txt_Pesos.Text = FormatNumber(0, 2, , , )
                Txt_TarjDebito.Text = FormatNumber(0, 2, , , )
                Txt_TarjCredito.Text = FormatNumber(0, 2, , , )
                Txt_TarjetaUSD.Text = FormatNumber(0, 2, , , )
                Txt_Transferencia.Text = FormatNumber(0, 2, , , )
                Txt_TransferenciaUSD.Text = FormatNumber(0, 2, , , )
                Txt_transEUROS.Text = FormatNumber(0, 2, , , )
                Txt_transPESOS.Text = FormatNumber(0, 2, , , )
                Txt_Merchant.Text = FormatNumber(0, 2, , , )
                Txt_Megasoft.Text = FormatNumber(0, 2, , , )
                Txt_PagoMovil.Text = FormatNumber(0, 2, , , )
                Txt_BioPago.Text = FormatNumber(0, 2, , , )
                Txt_Cashea.Text = FormatNumber(0, 2, , , )
                Txt_GiftCard.Text = FormatNumber(0, 2, , , )
                Txt_Wallet.Text = FormatNumber(0, 2, , , )
                Txt_PagoNotaCred.Text = FormatNumber(0, 2, , , )
                Txt_NotaCredito.Text = FormatNumber(0, 2, , , )
                Txt_FactCredito.Text = FormatNumber(0, 2, , , )
                Txt_Retenciones.Text = FormatNumber(0, 2, , , )
                Txt_VueltoEfectivo.Text = FormatNumber(0, 2, , , )
                Txt_Sobrante.Text = FormatNumber(0, 2, , , )
                Txt_Donaciones.Text = FormatNumber(0, 2, , , )
                'segunda parte
                Txt_Egresos.Text = FormatNumber(0, 2, , , )
                ' Called here too, so both branches end with the same step once the zeroed values
                ' are in place.
                SumaArqueoTeorico()
            End If
        Catch ex As Exception
            ' Whatever was written before the exception stays on the form, and only the message
            ' text is shown.
            FrmMensaje_SoloAceptar.Show(ex.Message, "Informacion del Sistema")
        End Try
    End Sub


End Class
