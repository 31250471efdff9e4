' Recalculates a cash-count form's totals and stores them in four currencies. SumaArqueo takes two
' counted subtotals, either from the CIERRE row of the currency chosen in cmb_Moneda or from the
' text boxes. It derives the expected and counted totals and a closing figure, and sets a positive
' or negative label. It then writes those totals into CIERRE row 0 in Bs and calls
' ActualizarTotalesCierreRow on rows 0 to 3, which converts row 0's values with the rates in
' Globales.ConfigPOS.TasaCambio. Row 0 must therefore be written before the helper runs. A KeyDown
' handler moves entry from the column-1 cash box to the next box.
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar

Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Private Sub SumaArqueo()
        ' An empty text box, a failed conversion or an absent row ends the method with its message.
        ' Fields already written keep their new values.
        Try
            ' Maps the currency text to a CIERRE row index: Bs 0, USD 1, EUR 2, COP 3. Any other
            ' text falls back to row 1, the same as USD, which matches the Else branch further
            ' down that converts with TasaUsd.
            Dim Moneda = 0
            If cmb_Moneda.Text = "Bs" Then
                Moneda = 0
            ElseIf cmb_Moneda.Text = "USD" Then
                Moneda = 1
            ElseIf cmb_Moneda.Text = "EUR" Then
                Moneda = 2
            ElseIf cmb_Moneda.Text = "COP" Then
                Moneda = 3
            Else
                Moneda = 1
            End If

            ' With no tables, the subtotal boxes are not recalculated, and the totals below use
            ' whatever they already hold. The row check only tests for at least one row, so
            ' Rows(Moneda) throws when the table has no row at that index, for example a single
            ' row while USD is chosen.
            If DataArqueo.Tables.Count > 0 Then
                If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                    ' Column 1 adds every payment column and subtracts only Egresos1. A DBNull
                    ' value makes CDec throw. FormatNumber rounds to two decimals with the
                    ' culture's grouping, and later steps parse these strings back with CDec, so
                    ' formatting and parsing must use the same culture.
                    Txt_SubTotalArqueo1.Text = FormatNumber(CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Efectivo1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Dolares1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Euros1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Pesos1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Debito1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Credito1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TarjetaUSD1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Transferencia1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TransferenciaUSD1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TransferenciaEuros1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TransferenciaPesos1")) - CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Egresos1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalMerchant1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalMegaSoft1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalPagoMovil1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalBioPago1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalCashea1")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("OtrasRetenciones1")), 2)

                    ' Column 2 uses different signs: Egresos2 and TotalReintegros2 are added and
                    ' IGTF is subtracted.
                    Txt_SubTotalArqueo2.Text = FormatNumber(CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Efectivo2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Dolares2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Euros2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Pesos2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Debito2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Credito2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TarjetaUSD2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Transferencia2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TransferenciaUSD2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TransferenciaEuros2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TransferenciaPesos2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("Egresos2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalReintegros2")) - CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("IGTF")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalMerchant2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalMegaSoft2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalPagoMovil2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalBioPago2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("TotalCashea2")) + CDec(DataArqueo.Tables("CIERRE").Rows(Moneda).Item("OtrasRetenciones2")), 2)
                Else
                    ' The text-box sums follow the same terms and signs as the row sums above, one
                    ' box per column.
                    Txt_SubTotalArqueo1.Text = FormatNumber(CDec(txt_Efectivo1.Text) + CDec(Txt_Dolares1.Text) + CDec(Txt_Euros1.Text) + CDec(txt_Pesos1.Text) + CDec(Txt_TarjDebito1.Text) + CDec(Txt_TarjCredito1.Text) + CDec(Txt_TarjetaUSD1.Text) + CDec(Txt_Transferencia1.Text) + CDec(Txt_TransferenciaUSD1.Text) + CDec(Txt_transEUROS1.Text) + CDec(Txt_transPESOS1.Text) - CDec(Txt_Egresos1.Text) + CDec(Txt_Merchant1.Text) + CDec(Txt_Megasoft1.Text) + CDec(Txt_PagoMovil1.Text) + CDec(Txt_BioPago1.Text) + CDec(Txt_Cashea1.Text) + CDec(Txt_OtrasRetenciones1.Text), 2)

                    Txt_SubTotalArqueo2.Text = FormatNumber(CDec(Txt_Efectivo2.Text) + CDec(Txt_Dolares2.Text) + CDec(Txt_Euros2.Text) + CDec(Txt_Pesos2.Text) + CDec(Txt_TarjDebito2.Text) + CDec(Txt_TarjCredito2.Text) + CDec(Txt_TarjetaUSD2.Text) + CDec(Txt_Transferencia2.Text) + CDec(Txt_TransferenciaUSD2.Text) + CDec(Txt_transEUROS2.Text) + CDec(Txt_transPESOS2.Text) + CDec(Txt_Egresos2.Text) + CDec(Txt_Reintegros2.Text) - CDec(Txt_IGTF.Text) + CDec(Txt_Merchant2.Text) + CDec(Txt_Megasoft2.Text) + CDec(Txt_PagoMovil2.Text) + CDec(Txt_BioPago2.Text) + CDec(Txt_Cashea2.Text) + CDec(Txt_OtrasRetenciones2.Text), 2)
                End If

            End If

            ' Stays 0 when the setting is off, so both branches below agree on the formula except
            ' for this term.
            Dim VueltoTotal As Decimal = 0

            ' When enabled, change given back through mobile payment, merchant and transfers is
            ' subtracted from both the expected total and column 1, so it creates no difference on its
            ' own.
            If Globales.ConfigPOS.RestarVueltosArqueo Then
                ' All four change boxes must parse even if some change types were never used.
                VueltoTotal = CDec(Txt_VueltoPagoMovil.Text) + CDec(Txt_VueltoMerchant.Text) + CDec(Txt_VueltoTransferencia.Text) + CDec(Txt_VueltoTransferenciaOM.Text)

                ' E.g. a subtotal of 1,000, an opening of 100 and change of 20 give 880.
                Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text) - VueltoTotal, 2)

                Txt_TotalArqueo1.Text = FormatNumber(CDec(Txt_SubTotalArqueo1.Text) - CDec(Txt_MontoApertura.Text) - VueltoTotal, 2)
            Else
                ' Without the setting, only the opening amount is removed from the expected total
                ' and from column 1.
                Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text), 2)
                Txt_TotalArqueo1.Text = FormatNumber(CDec(Txt_SubTotalArqueo1.Text) - CDec(Txt_MontoApertura.Text), 2)
            End If

            ' Column 2 is only reformatted; neither the opening amount nor change is taken off it.
            Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_SubTotalArqueo2.Text), 2)


            ' The branches are tested in order and the first match wins. A column-1 total above
            ' the expected total gives "Positivo" even when column 2 is negative, although the
            ' closing figure in every branch is built from column 2. Example: expected 880, column
            ' 1 900, column 2 -50 gives closing 830 labelled Positivo.
            If CDec(Txt_TotalArqueo1.Text) > CDec(Txt_TotalArqueoTeorico.Text) Then ''sobrante

                Txt_cierre.Text = FormatNumber(CDec(Txt_TotalArqueo2.Text) + CDec(Txt_TotalArqueoTeorico.Text), 2)
                Label2.Text = "Positivo"
                Label2.ForeColor = Color.Green
            ElseIf CDec(Txt_TotalArqueo2.Text) < 0 Then ''FALTANTE

                ' Column 2 is negated, used, then negated back, so the box ends with its original
                ' value. Example: expected 880 and column 2 -50: the box becomes 50, the closing
                ' figure is 880 - 50 = 830, and the box returns to -50.
                Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_TotalArqueo2.Text) * -1, 2)
                Txt_cierre.Text = FormatNumber(CDec(Txt_TotalArqueoTeorico.Text) - CDec(Txt_TotalArqueo2.Text), 2)
                Txt_TotalArqueo2.Text = FormatNumber(CDec(Txt_TotalArqueo2.Text) * -1, 2)
                Label2.Text = "Negativo"
                Label2.ForeColor = Color.Red
            Else

                ' Reached when column 1 does not exceed the expected total and column 2 is zero or
                ' positive; the closing figure is expected plus column 2.
                Txt_cierre.Text = FormatNumber(CDec(Txt_TotalArqueoTeorico.Text) + CDec(Txt_TotalArqueo2.Text), 2)
                Label2.Text = "Positivo"
                Label2.ForeColor = Color.Green
            End If


            If DataArqueo.Tables.Count > 0 Then
                If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then

                    ' Row 0 always receives totals in Bs, so the shown values are multiplied by
                    ' that currency's rate before they are stored.
                    If cmb_Moneda.Text = "Bs" Then
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total") = CDec(Txt_TotalArqueoTeorico.Text)
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total1") = CDec(Txt_TotalArqueo1.Text)
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total2") = CDec(Txt_TotalArqueo2.Text)
                        DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre") = CDec(Txt_cierre.Text)

                        ' Every row is rebuilt from row 0, so row 0 must be stored first. The
                        ' row-0 call with rate 1 and "Bs" writes the same values back. Rows 1 to 3
                        ' must exist; if any is missing, the exception arrives after row 0 has
                        ' already been changed.
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")
                    ElseIf cmb_Moneda.Text = "USD" Then
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd

                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")
                    ElseIf cmb_Moneda.Text = "EUR" Then
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro
                        DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaEuro

                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")
                    ElseIf cmb_Moneda.Text = "COP" Then
                        ' COP goes through USD: with TasaUsd 40 and TasaPesos 4,000, a total of
                        ' 40,000 becomes 40,000 × 40 / 4,000 = 400 in Bs. A zero TasaPesos throws
                        ' a divide-by-zero exception.
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total") = (CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd) / Globales.ConfigPOS.TasaCambio.TasaPesos
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total1") = (CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd) / Globales.ConfigPOS.TasaCambio.TasaPesos
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total2") = (CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd) / Globales.ConfigPOS.TasaCambio.TasaPesos
                        DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre") = (CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd) / Globales.ConfigPOS.TasaCambio.TasaPesos

                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")
                    Else
                        ' Unknown currency text uses TasaUsd, consistent with the row-1 fallback
                        ' chosen at the start.
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total") = CDec(Txt_TotalArqueoTeorico.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total1") = CDec(Txt_TotalArqueo1.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0).Item("Total2") = CDec(Txt_TotalArqueo2.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
                        DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre") = CDec(Txt_cierre.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd

                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(0), 1, "Bs")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(1), Globales.ConfigPOS.TasaCambio.TasaUsd, "USD")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(2), Globales.ConfigPOS.TasaCambio.TasaEuro, "EUR")
                        ActualizarTotalesCierreRow(DataArqueo.Tables("CIERRE").Rows(3), Globales.ConfigPOS.TasaCambio.TasaPesos, "COP")
                    End If

                End If
            End If


        Catch ex As Exception
            ' Only the message is shown. Boxes and row 0 keep whatever was written before the
            ' failure.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the four total columns of RowCIERRE from CIERRE row 0 (in Bs), converted to the
    ''' currency named by Moneda. TasaCambio is that currency's rate.
    ''' </summary>
    Private Sub ActualizarTotalesCierreRow(ByVal RowCIERRE As DataRow, ByVal TasaCambio As Decimal, ByVal Moneda As String)
        ' Bs is returned unchanged. Other currencies divide by their rate, and COP converts Bs to
        ' USD and then to pesos. With TasaUsd 40 and TasaPesos 4,000, 400 Bs gives 10 for USD and
        ' (400 / 40) × 4,000 = 40,000 for COP, which is the exact inverse of the COP step in
        ' SumaArqueo. A zero rate throws, and the exception reaches SumaArqueo's handler.
        Dim ConvertirTotal = Function(value As Object) As Decimal
                                 If Moneda = "Bs" Then
                                     Return CDec(value)
                                 ElseIf Moneda = "COP" Then
                                     Return (CDec(value) / Globales.ConfigPOS.TasaCambio.TasaUsd) * TasaCambio
                                 Else
                                     Return CDec(value) / TasaCambio
                                 End If
                             End Function

        ' Each value is read from row 0 at the moment of the call. When RowCIERRE is row 0 itself,
        ' the Bs case writes each value back unchanged, so row 0 stays a valid source for the
        ' later calls.
        RowCIERRE("Total") = ConvertirTotal(DataArqueo.Tables("CIERRE").Rows(0).Item("Total"))
        RowCIERRE("Total1") = ConvertirTotal(DataArqueo.Tables("CIERRE").Rows(0).Item("Total1"))
        RowCIERRE("Total2") = ConvertirTotal(DataArqueo.Tables("CIERRE").Rows(0).Item("Total2"))
        RowCIERRE("TotalCierre") = ConvertirTotal(DataArqueo.Tables("CIERRE").Rows(0).Item("TotalCierre"))
    End Sub

    ''' <summary>
    ''' Key handler for the column-1 cash box, the first box in the entry chain.
    ''' </summary>
    Private Sub Txt_Efectivo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Efectivo1.KeyDown
        ' Runs for every key before the Enter check, so Enter also passes through it.
        Globales.SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            ' Marks the Enter key as handled before focus moves to the dollar box of the same
            ' column.
            e.Handled = True
            Txt_Dolares1.Focus()

        End If
    End Sub
End Class
