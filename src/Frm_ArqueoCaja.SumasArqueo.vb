' Computes cash-count totals from the form's text boxes, chooses a Positivo or Negativo result and
' stores the closing totals in the CIERRE table in four currencies. SumaArqueoTeorico builds the
' theoretical subtotal and total. SumaArqueo reads Txt_SubTotalArqueoT as that method left it, so
' it needs SumaArqueoTeorico to have run for current figures. SumaArqueo then fills row 0 of
' CIERRE in bolívars, and ActualizarTotalesCierreRow with CalcularValor derives rows 0 to 3 from
' row 0. Every figure goes into a text box through FormatNumber and comes back out through CDec,
' so each box must hold text that CDec can read in the current culture.
Imports System.Data.SqlClient
Imports ClosedXML


Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Txt_TotalCierreX_Fisico with cash-invoice collections plus credit invoices minus
    ''' credit notes: 100 + 50 - 20 gives "130.00". There is no Try here, so a box CDec cannot read,
    ''' an empty one included, raises InvalidCastException to the caller.
    ''' </summary>
    Private Sub SumaTeoricoImpresora()

        If cmb_Moneda.Text = "Bs" Then

        End If

        Txt_TotalCierreX_Fisico.Text = FormatNumber(CDec(Txt_CobradoFacturasContado.Text) + CDec(Txt_FactCredito.Text) - CDec(Txt_NotaCredito.Text), 2)
    End Sub

    ''' <summary>
    ''' Has no Try either, so a single unreadable box stops the method before any field is written.
    ''' </summary>
    Private Sub SumaArqueoTeorico()

        ' Every box is added except Txt_Egresos and Txt_Reintegros, which are subtracted.
        Txt_SubTotalArqueoT.Text = FormatNumber(CDec(Txt_Efectivo.Text) + CDec(Txt_Dolares.Text) + CDec(Txt_Euros.Text) + CDec(Txt_Pesos.Text) +
                                    CDec(Txt_TarjDebito.Text) + CDec(Txt_TarjCredito.Text) + CDec(Txt_TarjetaUSD.Text) + CDec(Txt_Transferencia.Text) +
                                    CDec(Txt_TransferenciaUSD.Text) + CDec(Txt_transEUROS.Text) + CDec(Txt_transPESOS.Text) - CDec(Txt_Egresos.Text) -
                                    CDec(Txt_Reintegros.Text) + CDec(Txt_IGTF.Text) + CDec(Txt_Merchant.Text) + CDec(Txt_Megasoft.Text) +
                                    CDec(Txt_PagoMovil.Text) + CDec(Txt_BioPago.Text) + CDec(Txt_Cashea.Text), 2)

        ' The opening amount is taken off after the subtotal: subtotal 1,500 and Txt_MontoApertura
        ' 200 give 1,300.
        Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text), 2)

        ' Txt_cierre starts as the theoretical total. SumaArqueo later replaces it with the
        ' theoretical total plus column 2.
        Txt_cierre.Text = Txt_TotalArqueoTeorico.Text

    End Sub
    ''' <summary>
    ''' Any exception ends the routine at that point and shows its message. Fields written before it keep their
    ''' new values and the rest keep their old ones.
    ''' </summary>
    Private Sub SumaArqueo()
        Try

            If cmb_Moneda.Text <> "Bs" AndAlso cmb_Moneda.Text <> "USD" AndAlso cmb_Moneda.Text <> "EUR" Then
                If cmb_Moneda.Text = "COP" Then

                End If
            End If

            ' Counted column 1 subtracts only Txt_Egresos1 and has no reintegros or IGTF term,
            ' unlike the theoretical subtotal.
            Txt_SubTotalArqueo1.Text = FormatNumber(CDec(Txt_Efectivo1.Text) + CDec(Txt_Dolares1.Text) + CDec(Txt_Euros1.Text) + CDec(Txt_Pesos1.Text) + CDec(Txt_TarjDebito1.Text) + CDec(Txt_TarjCredito1.Text) +
                            CDec(Txt_TarjetaUSD1.Text) + CDec(Txt_Transferencia1.Text) + CDec(Txt_TransferenciaUSD1.Text) + CDec(Txt_transEUROS1.Text) + CDec(Txt_transPESOS1.Text) - CDec(Txt_Egresos1.Text) +
                            CDec(Txt_Merchant1.Text) + CDec(Txt_Megasoft1.Text) + CDec(Txt_PagoMovil1.Text) + CDec(Txt_BioPago1.Text) + CDec(Txt_Cashea1.Text), 2)

            ' Column 2 adds Txt_Egresos2 and Txt_Reintegros2 and subtracts the theoretical
            ' Txt_IGTF rather than a column-2 box.
            Txt_SubTotalArqueo2.Text = FormatNumber(CDec(Txt_Efectivo2.Text) + CDec(Txt_Dolares2.Text) + CDec(Txt_Euros2.Text) + CDec(Txt_Pesos2.Text) + CDec(Txt_TarjDebito2.Text) + CDec(Txt_TarjCredito2.Text) +
                                CDec(Txt_TarjetaUSD2.Text) + CDec(Txt_Transferencia2.Text) + CDec(Txt_TransferenciaUSD2.Text) + CDec(Txt_transEUROS2.Text) + CDec(Txt_transPESOS2.Text) + CDec(Txt_Egresos2.Text) + CDec(Txt_Reintegros2.Text) - CDec(Txt_IGTF.Text) +
                                CDec(Txt_Merchant2.Text) + CDec(Txt_Megasoft2.Text) + CDec(Txt_PagoMovil2.Text) + CDec(Txt_BioPago2.Text) + CDec(Txt_Cashea2.Text), 2)

            ' The If below recomputes this total and Txt_TotalArqueo1 on either branch.
            Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text), 2)

            Txt_TotalArqueo1.Text = FormatNumber(CDec(Txt_SubTotalArqueo1.Text) - CDec(Txt_MontoApertura.Text), 2)

            ' Column 2 gets no opening-amount deduction, because it is later added to the
            ' theoretical total as a signed difference when Txt_cierre is built.
            Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_SubTotalArqueo2.Text), 2)
            'evalual sel check

            Dim Resta As Decimal = 0

            ' The same change amount is subtracted from both the theoretical and counted totals, so their
            ' comparison below gives the same result.
            If Globales.ConfigPOS.RestarVueltosArqueo = True Then

                ' The four change boxes, for example 10 + 5 + 0 + 5, give Resta 20. A theoretical
                ' total of 1,300 then becomes 1,280, and a counted total of 1,310 becomes 1,290.
                Resta = CDec(Txt_VueltoPagoMovil.Text) + CDec(Txt_VueltoMerchant.Text) + CDec(Txt_VueltoTransferencia.Text) +
                                                 CDec(Txt_VueltoTransferenciaOM.Text)
                Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text) - Resta, 2)

                Txt_TotalArqueo1.Text = FormatNumber(CDec(Txt_SubTotalArqueo1.Text) - CDec(Txt_MontoApertura.Text) - Resta, 2)

                ' A digit count of -1 makes FormatNumber use the regional default instead of two
                ' decimals.
                Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_SubTotalArqueo2.Text), -1)

            Else
                Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text), 2)

                Txt_TotalArqueo1.Text = FormatNumber(CDec(Txt_SubTotalArqueo1.Text) - CDec(Txt_MontoApertura.Text), 2)

            End If

            ' All three branches set Txt_cierre to the theoretical total plus column 2 and differ
            ' only in the label. Positivo is chosen when column 1 exceeds the theoretical total.
            ' Otherwise the sign of column 2 decides, so a column 2 of zero also shows Positivo.
            If CDec(Txt_TotalArqueo1.Text) > CDec(Txt_TotalArqueoTeorico.Text) Then

                Txt_cierre.Text = FormatNumber(CDec(Txt_TotalArqueo2.Text) + CDec(Txt_TotalArqueoTeorico.Text), 2)
                Label2.Text = "Positivo"
                Label2.ForeColor = Color.Green
            ElseIf CDec(Txt_TotalArqueo2.Text) < 0 Then
                ' Making the value positive and subtracting it equals adding the negative value.
                ' With a theoretical total of 1,300 and column 2 at -50, the box becomes 50 and
                ' cierre becomes 1,250. The second flip then puts the box back to -50.00, always
                ' with two decimals.
                Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_TotalArqueo2.Text) * -1, 2)

                Txt_cierre.Text = FormatNumber(CDec(Txt_TotalArqueoTeorico.Text) - CDec(Txt_TotalArqueo2.Text), 2)
                Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_TotalArqueo2.Text) * -1, 2)
                Label2.Text = "Negativo"
                Label2.ForeColor = Color.Red
            Else
                Txt_cierre.Text = FormatNumber(CDec(Txt_TotalArqueoTeorico.Text) + CDec(Txt_TotalArqueo2.Text), 2)
                Label2.Text = "Positivo"
                Label2.ForeColor = Color.Green
            End If

            ' Only the table count is checked. "CIERRE" must exist, and rows 1 to 3 are indexed
            ' unchecked, so fewer than four rows throws into the Catch.
            If DataArqueo.Tables.Count > 0 Then
                ' Row 0 must hold bolívar values before the four calls below, because each call
                ' reads its source from row 0.
                If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                    ' The selected currency picks the factor that turns the screen totals into
                    ' bolívars: 1 for Bs, TasaUsd for USD, TasaEuro for EUR and TasaUsd /
                    ' TasaPesos for COP.
                    If cmb_Moneda.Text = "Bs" Then

                        DataArqueo.Tables("CIERRE").Rows(0)("Total") = CDec(Txt_TotalArqueoTeorico.Text)
                        DataArqueo.Tables("CIERRE").Rows(0)("Total1") = CDec(Txt_TotalArqueo1.Text)
                        DataArqueo.Tables("CIERRE").Rows(0)("Total2") = CDec(Txt_TotalArqueo2.Text)

                        DataArqueo.Tables("CIERRE").Rows(0)("TotalCierre") = CDec(Txt_cierre.Text)

                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")

                    ElseIf cmb_Moneda.Text = "USD" Then
                        ' A USD total of 25 at TasaUsd 40 is stored as 1,000 Bs.
                        DataArqueo.Tables("CIERRE").Rows(0)("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0)("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0)("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd

                        DataArqueo.Tables("CIERRE").Rows(0)("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd

                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")

                    ElseIf cmb_Moneda.Text = "EUR" Then
                        DataArqueo.Tables("CIERRE").Rows(0)("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro
                        DataArqueo.Tables("CIERRE").Rows(0)("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro
                        DataArqueo.Tables("CIERRE").Rows(0)("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro

                        DataArqueo.Tables("CIERRE").Rows(0)("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")

                    ElseIf cmb_Moneda.Text = "COP" Then
                        ' COP to Bs goes through the dollar rate: 40,000 × 36 / 4,000 = 360. A
                        ' TasaPesos of zero throws DivideByZeroException, and the Catch reports
                        ' it.
                        DataArqueo.Tables("CIERRE").Rows(0)("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd / Globales.ConfigPOS.TasaCambio.TasaPesos
                        DataArqueo.Tables("CIERRE").Rows(0)("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd / Globales.ConfigPOS.TasaCambio.TasaPesos
                        DataArqueo.Tables("CIERRE").Rows(0)("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd / Globales.ConfigPOS.TasaCambio.TasaPesos

                        DataArqueo.Tables("CIERRE").Rows(0)("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd / Globales.ConfigPOS.TasaCambio.TasaPesos
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")

                    Else
                        ' Any currency text not matched above is converted with the dollar rate,
                        ' the same as USD.
                        DataArqueo.Tables("CIERRE").Rows(0)("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0)("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0)("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd

                        DataArqueo.Tables("CIERRE").Rows(0)("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")

                    End If

                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Overwrites the four totals of one CIERRE row with row 0's values, converted through
    ''' CalcularValor. The source is always row 0, not RowCIERRE. Updating row 0 first with rate 1
    ''' and "Bs" rewrites it unchanged, so rows 1 to 3 still read bolívars.
    ''' </summary>
    Private Sub ActualizarTotalesCierreRow(RowCIERRE As DataRow, TasaCambio As Decimal, Moneda As String)

        RowCIERRE("Total") = CalcularValor(DataArqueo.Tables("CIERRE").Rows(0)("Total"), TasaCambio, Moneda)
        RowCIERRE("Total1") = CalcularValor(DataArqueo.Tables("CIERRE").Rows(0)("Total1"), TasaCambio, Moneda)
        RowCIERRE("Total2") = CalcularValor(DataArqueo.Tables("CIERRE").Rows(0)("Total2"), TasaCambio, Moneda)
        RowCIERRE("TotalCierre") = CalcularValor(DataArqueo.Tables("CIERRE").Rows(0)("TotalCierre"), TasaCambio, Moneda)

    End Sub


    ''' <summary>
    ''' Converts a bolívar total from row 0 into the row's currency. Bs keeps the value, USD and
    ''' EUR divide by their own rate (400 Bs at 40 give 10), and COP goes through the dollar:
    ''' 1,000 Bs / TasaUsd 40 * TasaPesos 4000 give 100,000. A zero rate throws
    ''' DivideByZeroException.
    ''' </summary>
    Private Function CalcularValor(value As Object, TasaCambio As Decimal, Moneda As String) As Decimal
        If Moneda = "Bs" Then
            Return CDec(value)
        ElseIf Moneda = "COP" Then
            ' For COP the TasaCambio argument is TasaPesos, and the dollar rate comes from the
            ' global configuration instead.
            Return (CDec(value) / Globales.ConfigPOS.TasaCambio.TasaUsd) * TasaCambio
        Else
            ' USD and EUR rows reach this branch, and so does any other currency text.
            Return CDec(value) / TasaCambio
        End If
    End Function

End Class
