' Computes the form's theoretical cash-count figures, either from one per-currency row of the
' "CIERRE" table in DataArqueo or, when that table has no rows, from the amounts already shown in
' the form's text boxes. Both procedures pick the row index from the currency combo box in the
' same way and write results back to text boxes, formatted to two decimals. SumaArqueoTeorico then
' derives the final theoretical total from its own subtotal box, so that box must already hold a
' number.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

#Region "calculo"

    Private Sub SumaTeoricoImpresora()
        ' Currency text maps to a CIERRE row index: Bs 0, USD 1, EUR 2, COP 3, and any other text
        ' falls back to row 1, so CIERRE needs at least index plus one rows.
        Dim Mdn As Integer = 0
        If cmb_Moneda.Text = "Bs" Then
            Mdn = 0
        ElseIf cmb_Moneda.Text = "USD" Then
            Mdn = 1
        ElseIf cmb_Moneda.Text = "EUR" Then
            Mdn = 2
        ElseIf cmb_Moneda.Text = "COP" Then
            Mdn = 3
        Else
            Mdn = 1
        End If

        ' When DataArqueo has no tables nothing is written here; otherwise CIERRE must exist.
        If DataArqueo.Tables.Count > 0 Then
            If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                ' Cash invoices plus credit invoices minus credit notes, e.g. 100 + 50 − 20 gives
                ' 130.00.
                Txt_TotalCierreX_Fisico.Text = FormatNumber(CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalFacturaContado")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalFacturaCredito")) - CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("NC")), 2)
            Else
                Txt_TotalCierreX_Fisico.Text = FormatNumber(CDec(Txt_CobradoFacturasContado.Text) + CDec(Txt_FactCredito.Text) - CDec(Txt_NotaCredito.Text), 2)
            End If
        End If

    End Sub

    Private Sub SumaArqueoTeorico()

        Dim Mdn As Integer = 0

        If cmb_Moneda.Text = "Bs" Then
            Mdn = 0
        ElseIf cmb_Moneda.Text = "USD" Then
            Mdn = 1
        ElseIf cmb_Moneda.Text = "EUR" Then
            Mdn = 2
        ElseIf cmb_Moneda.Text = "COP" Then
            Mdn = 3
        Else
            Mdn = 1
        End If
        If DataArqueo.Tables.Count > 0 Then
            If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                ' Adds every payment channel plus IGTF and other retentions, subtracting only
                ' expenses and refunds.
                Txt_SubTotalArqueoT.Text = FormatNumber(CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Efectivo")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Dolares")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Euros")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Pesos")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Debito")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Credito")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TarjetaUSD")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Transferencia")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TransferenciaUSD")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TransferenciaEuros")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TransferenciaPesos")) - CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("Egresos")) - CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalReintegros")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("IGTF")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalMerchant")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalMegaSoft")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalPagoMovil")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalBioPago")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("TotalCashea")) + CDec(DataArqueo.Tables("CIERRE").Rows(Mdn)("OtrasRetenciones")), 2)
            Else

                ' Same formula over the text boxes; a blank or non-numeric box makes CDec throw.
                Txt_SubTotalArqueoT.Text = FormatNumber(CDec(Txt_Efectivo.Text) + CDec(Txt_Dolares.Text) + CDec(Txt_Euros.Text) + CDec(Txt_Pesos.Text) + CDec(Txt_TarjDebito.Text) + CDec(Txt_TarjCredito.Text) + CDec(Txt_TarjetaUSD.Text) + CDec(Txt_Transferencia.Text) + CDec(Txt_TransferenciaUSD.Text) + CDec(Txt_transEUROS.Text) + CDec(Txt_transPESOS.Text) - CDec(Txt_Egresos.Text) - CDec(Txt_Reintegros.Text) + CDec(Txt_IGTF.Text) + CDec(Txt_Merchant.Text) + CDec(Txt_Megasoft.Text) + CDec(Txt_PagoMovil.Text) + CDec(Txt_BioPago.Text) + CDec(Txt_Cashea.Text) + CDec(Txt_OtrasRetenciones.Text), 2)

            End If

        End If

        ' Runs even without tables, reusing whatever subtotal is shown; e.g. 1,250.00 minus an
        ' opening amount of 200 gives 1,050.00.
        Txt_TotalArqueoTeorico.Text = FormatNumber(CDec(Txt_SubTotalArqueoT.Text) - CDec(Txt_MontoApertura.Text), 2)
        Txt_cierre.Text = Txt_TotalArqueoTeorico.Text
    End Sub
#End Region

End Class
