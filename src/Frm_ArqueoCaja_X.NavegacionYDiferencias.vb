' Runs the cash-count entry screen: each counted-amount box takes Enter to move focus along a
' fixed chain of fields, and leaving a box recomputes its difference. Moving focus with Enter is
' what fires the LostFocus handlers, so keyboard navigation and recalculation happen together.
' Every LostFocus handler passes its counted, theoretical and difference boxes plus a column
' prefix to UpdateArqueoItem. That method writes the counted value and the difference into the
' four currency rows of DataArqueo's "CIERRE" table, using the ConfigPOS exchange rates and the
' currency picked in cmb_Moneda, then calls SumaArqueo. The link labels open Frm_ListaMov modally
' with this shift's identifiers so the movements behind a theoretical figure can be listed.
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar.ScrollBar
Imports ExcelDataReader
Imports Newtonsoft.Json
Imports UHFReader188
Imports BELRINIA.WSDolar_BCV.WSDolar_BCV
Imports Bunifu.Framework.UI
Imports DevComponents.DotNetBar
Imports System.Web

Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

#Region "EVENTOS KEY DOWN PARA CADA ITEM CON FOCUS"

    ''' <summary>
    ''' Every KeyDown handler calls SoloNum before checking for Enter; setting e.Handled keeps the
    ''' Enter key from reaching the box itself. From dollars, a disabled euro box is skipped. The
    ''' pesos box is used only when the COP interface is visible and that box is enabled; otherwise
    ''' focus lands on the debit card box.
    ''' </summary>
    Private Sub Txt_Dolares1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Dolares1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Txt_Euros1.Enabled = False Then
                If ConfigPOS.Interfaces.VisibleCOP AndAlso Txt_Pesos1.Enabled Then
                    Txt_Pesos1.Focus()
                Else
                    Txt_TarjDebito1.Focus()
                End If
            Else
                Txt_Euros1.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the dollar box, tested in the other order: without the COP interface, or with
    ''' the pesos box disabled, focus goes straight to debit card.
    ''' </summary>
    Private Sub Txt_Euros1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Euros1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If ConfigPOS.Interfaces.VisibleCOP Then
                If Txt_Pesos1.Enabled = False Then
                    Txt_TarjDebito1.Focus()
                Else
                    Txt_Pesos1.Focus()
                End If
            Else
                Txt_TarjDebito1.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' From here the chain is linear: pesos, debit, credit, card USD, transfer, transfer USD,
    ''' Merchant, Megasoft, PagoMovil, BioPago, Cashea, gift card, then payment by credit note.
    ''' </summary>
    Private Sub Txt_Pesos1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Pesos1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TarjDebito1.Focus()
        End If
    End Sub
    Private Sub Txt_TarjDebito1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TarjDebito1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TarjCredito1.Focus()
        End If
    End Sub
    Private Sub Txt_TarjCredito1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TarjCredito1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TarjetaUSD1.Focus()
        End If
    End Sub
    Private Sub Txt_TarjetaUSD1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TarjetaUSD1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Transferencia1.Focus()
        End If
    End Sub
    Private Sub Txt_Transferencia1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Transferencia1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TransferenciaUSD1.Focus()
        End If
    End Sub
    Private Sub Txt_TransferenciaUSD1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TransferenciaUSD1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Merchant1.Focus()
        End If
    End Sub
    Private Sub Txt_Merchant1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Merchant1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Megasoft1.Focus()
        End If
    End Sub
    Private Sub Txt_Megasoft1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Megasoft1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoMovil1.Focus()
        End If
    End Sub
    Private Sub Txt_PagoMovil1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagoMovil1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_BioPago1.Focus()
        End If
    End Sub
    Private Sub Txt_BioPago1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_BioPago1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Cashea1.Focus()
        End If
    End Sub
    Private Sub Txt_Cashea1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cashea1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_GiftCard1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Gift card jumps straight to payment by credit note, so the Enter chain does not pass through
    ''' the wallet box or the boxes after it.
    ''' </summary>
    Private Sub Txt_GiftCard1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_GiftCard1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoNotaCred1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Second chain: wallet, coupon, loyalty points, corporate benefit, e-commerce, other payment
    ''' forms. It ends at payment by credit note, the same box the first chain reaches. No handler
    ''' in this file moves focus into the wallet box.
    ''' </summary>
    Private Sub Txt_Wallet1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Wallet1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Cupon1.Focus()
        End If
    End Sub
    Private Sub Txt_Cupon1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cupon1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoPtosFidelidad1.Focus()
        End If
    End Sub
    Private Sub Txt_PagoPtosFidelidad1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagoPtosFidelidad1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_BeneficioCorporativo1.Focus()
        End If
    End Sub
    Private Sub Txt_BeneficioCorporativo1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_BeneficioCorporativo1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagosEcommerce1.Focus()
        End If
    End Sub
    Private Sub Txt_PagosEcommerce1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagosEcommerce1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_OtrasFormasPago1.Focus()
        End If
    End Sub
    Private Sub Txt_OtrasFormasPago1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_OtrasFormasPago1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoNotaCred1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Euro transfer leads to peso transfer, and that also rejoins at payment by credit note.
    ''' </summary>
    Private Sub Txt_transEUROS1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_transEUROS1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_transPESOS1.Focus()
        End If
    End Sub
    Private Sub Txt_transPESOS1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_transPESOS1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoNotaCred1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The handler name does not match the control it handles. It is wired to Txt_PagoNotaCred1 and
    ''' moves on to the credit-note box txt_nc1.
    ''' </summary>
    Private Sub txt_Pagocnc1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagoNotaCred1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_nc1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The advance box is in the path only when ConfigPOS.Modulos.ManejaSaldoAfavor is set.
    ''' Otherwise focus goes straight to the credit-invoice box, and both paths continue to
    ''' retentions.
    ''' </summary>
    Private Sub txt_nc1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_nc1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                Txt_Anticipo1.Focus()
            Else
                txt_fc1.Focus()
            End If
        End If
    End Sub
    Private Sub Txt_Anticipo1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Anticipo1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_fc1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Expenses is the end of the main chain and hands focus to the comments box.
    ''' </summary>
    Private Sub txt_egresos1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Egresos1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Comentarios.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Credit invoice, then retentions, then expenses, then comments.
    ''' </summary>
    Private Sub txt_fc1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_fc1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_ret1.Focus()
        End If
    End Sub
    Private Sub txt_ret1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_ret1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Egresos1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Other retentions also ends at the comments box and is not reached from the main chain by
    ''' Enter.
    ''' </summary>
    Private Sub Txt_OtrasRetenciones1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_OtrasRetenciones1.KeyDown
        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Comentarios.Focus()
        End If
    End Sub
#End Region

#Region "EVENTOS LOST FOCUS PARA CALCULAR DIFERENCIAS"

    ''' <summary>
    ''' Shared by every LostFocus handler below. The difference is counted minus theoretical. The
    ''' column itemKey &amp; "1" receives the counted amount and itemKey &amp; "2" receives the
    ''' difference; for example, "Efectivo" writes Efectivo1 and Efectivo2 in each row.
    ''' </summary>
    Private Sub UpdateArqueoItem(txtInput As TextBox,
                                  txtTeorico As TextBox,
                                  txtOutput As TextBox,
                                  itemKey As String)
        Try

            ' A blank box is turned into a formatted zero so that the CDec below has something to
            ' parse. The box then shows zero even if the user only tabbed through it.
            If String.IsNullOrWhiteSpace(txtInput.Text) Then
                txtInput.Text = FormatNumber(0, 2)
            End If

            ' CDec parses with the current culture. Text in the counted box or in the theoretical
            ' box that does not parse throws, and the Catch below shows a zero difference.
            Dim realVal As Decimal = CDec(txtInput.Text)
            Dim teoVal As Decimal = CDec(txtTeorico.Text)
            Dim diff As Decimal = realVal - teoVal

            ' Stays -1 when cmb_Moneda holds none of the four currency codes. In that case the
            ' table is left alone, but the text boxes below are still reformatted and the
            ' difference is still shown.
            Dim rowIndex As Integer = -1

            ' A negative counted amount is never written to the table; it only blanks the
            ' difference to zero further down.
            If DataArqueo IsNot Nothing AndAlso DataArqueo.Tables.Contains("CIERRE") AndAlso realVal >= 0 Then

                Dim dt As DataTable = DataArqueo.Tables("CIERRE")

                ' The rows have a fixed order: 0 is Bs, 1 is USD, 2 is EUR, 3 is COP. All four
                ' rows must exist, or the indexing throws and falls into the Catch.
                Select Case cmb_Moneda.Text
                    Case "Bs" : rowIndex = 0
                    Case "USD" : rowIndex = 1
                    Case "EUR" : rowIndex = 2
                    Case "COP" : rowIndex = 3
                End Select

                If rowIndex <> -1 Then

                    ' The selected currency's row gets the raw values. The cases below derive the
                    ' other three rows from it, and the difference is converted the same way as
                    ' the counted value.
                    dt.Rows(rowIndex)(itemKey & "1") = realVal
                    dt.Rows(rowIndex)(itemKey & "2") = diff

                    Select Case cmb_Moneda.Text
                        ' The formulas treat TasaUsd and TasaEuro as Bs per unit and TasaPesos as
                        ' pesos per USD. Example: 3600 Bs with TasaUsd 36 gives 100 USD; with
                        ' TasaEuro 40 it gives 90 EUR; and 100 USD times TasaPesos 4000 gives
                        ' 400000 COP.
                        Case "Bs"
                            dt.Rows(1)(itemKey & "1") = realVal / ConfigPOS.TasaCambio.TasaUsd
                            dt.Rows(1)(itemKey & "2") = diff / ConfigPOS.TasaCambio.TasaUsd

                            dt.Rows(2)(itemKey & "1") = realVal / ConfigPOS.TasaCambio.TasaEuro
                            dt.Rows(2)(itemKey & "2") = diff / ConfigPOS.TasaCambio.TasaEuro

                            ' COP is read back from the USD row just written rather than
                            ' recomputed from realVal, so it inherits that row's rounding.
                            dt.Rows(3)(itemKey & "1") = dt.Rows(1)(itemKey & "1") * ConfigPOS.TasaCambio.TasaPesos
                            dt.Rows(3)(itemKey & "2") = dt.Rows(1)(itemKey & "2") * ConfigPOS.TasaCambio.TasaPesos

                        ' 100 USD at TasaUsd 36 becomes 3600 Bs. EUR is derived from that Bs
                        ' figure: 3600 / 40 = 90. COP is computed directly as 100 × 4000.
                        Case "USD"
                            dt.Rows(0)(itemKey & "1") = realVal * ConfigPOS.TasaCambio.TasaUsd
                            dt.Rows(0)(itemKey & "2") = diff * ConfigPOS.TasaCambio.TasaUsd

                            dt.Rows(2)(itemKey & "1") = dt.Rows(0)(itemKey & "1") / ConfigPOS.TasaCambio.TasaEuro
                            dt.Rows(2)(itemKey & "2") = dt.Rows(0)(itemKey & "2") / ConfigPOS.TasaCambio.TasaEuro

                            dt.Rows(3)(itemKey & "1") = realVal * ConfigPOS.TasaCambio.TasaPesos
                            dt.Rows(3)(itemKey & "2") = diff * ConfigPOS.TasaCambio.TasaPesos

                        ' EUR goes to Bs first, then USD comes from Bs and COP from USD. For
                        ' example, 90 EUR × 40 gives 3600 Bs, 3600 / 36 gives 100 USD, and 100 ×
                        ' 4000 gives 400000 COP.
                        Case "EUR"
                            dt.Rows(0)(itemKey & "1") = realVal * ConfigPOS.TasaCambio.TasaEuro
                            dt.Rows(0)(itemKey & "2") = diff * ConfigPOS.TasaCambio.TasaEuro

                            dt.Rows(1)(itemKey & "1") = dt.Rows(0)(itemKey & "1") / ConfigPOS.TasaCambio.TasaUsd
                            dt.Rows(1)(itemKey & "2") = dt.Rows(0)(itemKey & "2") / ConfigPOS.TasaCambio.TasaUsd

                            dt.Rows(3)(itemKey & "1") = dt.Rows(1)(itemKey & "1") * ConfigPOS.TasaCambio.TasaPesos
                            dt.Rows(3)(itemKey & "2") = dt.Rows(1)(itemKey & "2") * ConfigPOS.TasaCambio.TasaPesos

                        ' COP goes to USD, then USD to Bs, then Bs to EUR. For example, 400000 /
                        ' 4000 gives 100 USD, then 3600 Bs, then 90 EUR. A zero rate throws
                        ' DivideByZeroException after the selected row has already been updated,
                        ' so the rows are left partly converted.
                        Case "COP"
                            dt.Rows(1)(itemKey & "1") = realVal / ConfigPOS.TasaCambio.TasaPesos
                            dt.Rows(1)(itemKey & "2") = diff / ConfigPOS.TasaCambio.TasaPesos

                            dt.Rows(0)(itemKey & "1") = dt.Rows(1)(itemKey & "1") * ConfigPOS.TasaCambio.TasaUsd
                            dt.Rows(0)(itemKey & "2") = dt.Rows(1)(itemKey & "2") * ConfigPOS.TasaCambio.TasaUsd

                            dt.Rows(2)(itemKey & "1") = dt.Rows(0)(itemKey & "1") / ConfigPOS.TasaCambio.TasaEuro
                            dt.Rows(2)(itemKey & "2") = dt.Rows(0)(itemKey & "2") / ConfigPOS.TasaCambio.TasaEuro

                    End Select

                End If
            End If

            ' Valid input is echoed back with two decimals next to its difference. A negative
            ' entry keeps the typed text and shows a zero difference.
            If realVal >= 0 Then
                txtInput.Text = FormatNumber(realVal, 2)
                txtOutput.Text = FormatNumber(diff, 2)
            Else
                txtOutput.Text = FormatNumber(0, 2)
            End If

            ' SumaArqueo runs on every path, including the error path, so that totals follow
            ' whatever the difference box now shows.
            Call SumaArqueo()

        Catch ex As Exception
            ' Any failure, whether parsing, division, or a missing row or column, resets only the
            ' difference box. The input keeps its unformatted text, and table rows written before
            ' the failure remain.
            txtOutput.Text = FormatNumber(0, 2)
            Call SumaArqueo()
        End Try
    End Sub

    ''' <summary>
    ''' Each handler pairs a counted box (suffix 1), a theoretical box (no suffix) and a difference
    ''' box (suffix 2) with a column prefix. Several prefixes do not follow the control name, such
    ''' as "Debito", "TotalMerchant" and "NC", and they must match the CIERRE column names exactly.
    ''' </summary>
    Private Sub txt_efectivo1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Efectivo1.LostFocus
        UpdateArqueoItem(Txt_Efectivo1, Txt_Efectivo, Txt_Efectivo2, "Efectivo")
    End Sub
    Private Sub txt_Dolares1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Dolares1.LostFocus
        UpdateArqueoItem(Txt_Dolares1, Txt_Dolares, Txt_Dolares2, "Dolares")
    End Sub
    Private Sub txt_euro1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Euros1.LostFocus
        UpdateArqueoItem(Txt_Euros1, Txt_Euros, Txt_Euros2, "Euros")
    End Sub
    Private Sub Txt_Pesos1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Pesos1.LostFocus
        UpdateArqueoItem(Txt_Pesos1, Txt_Pesos, Txt_Pesos2, "Pesos")
    End Sub
    Private Sub txt_tdeb1_LostFocus(sender As Object, e As EventArgs) Handles Txt_TarjDebito1.LostFocus
        UpdateArqueoItem(Txt_TarjDebito1, Txt_TarjDebito, Txt_TarjDebito2, "Debito")
    End Sub
    Private Sub txt_tcred1_LostFocus(sender As Object, e As EventArgs) Handles Txt_TarjCredito1.LostFocus
        UpdateArqueoItem(Txt_TarjCredito1, Txt_TarjCredito, Txt_TarjCredito2, "Credito")
    End Sub
    Private Sub Txt_TarjetaUSD1_LostFocus(sender As Object, e As EventArgs) Handles Txt_TarjetaUSD1.LostFocus
        UpdateArqueoItem(Txt_TarjetaUSD1, Txt_TarjetaUSD, Txt_TarjetaUSD2, "TarjetaUSD")
    End Sub
    Private Sub txt_transf1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Transferencia1.LostFocus
        UpdateArqueoItem(Txt_Transferencia1, Txt_Transferencia, Txt_Transferencia2, "Transferencia")
    End Sub
    Private Sub txt_transUSD1_LostFocus(sender As Object, e As EventArgs) Handles Txt_TransferenciaUSD1.LostFocus
        UpdateArqueoItem(Txt_TransferenciaUSD1, Txt_TransferenciaUSD, Txt_TransferenciaUSD2, "TransferenciaUSD")
    End Sub
    Private Sub Txt_Merchant1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Merchant1.LostFocus
        UpdateArqueoItem(Txt_Merchant1, Txt_Merchant, Txt_Merchant2, "TotalMerchant")
    End Sub
    Private Sub Txt_Megasoft1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Megasoft1.LostFocus
        UpdateArqueoItem(Txt_Megasoft1, Txt_Megasoft, Txt_Megasoft2, "TotalMegaSoft")
    End Sub
    Private Sub Txt_PagoMovil1_LostFocus(sender As Object, e As EventArgs) Handles Txt_PagoMovil1.LostFocus
        UpdateArqueoItem(Txt_PagoMovil1, Txt_PagoMovil, Txt_PagoMovil2, "TotalPagoMovil")
    End Sub
    Private Sub Txt_BioPago1_LostFocus(sender As Object, e As EventArgs) Handles Txt_BioPago1.LostFocus
        UpdateArqueoItem(Txt_BioPago1, Txt_BioPago, Txt_BioPago2, "TotalBioPago")
    End Sub
    Private Sub Txt_Cashea1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Cashea1.LostFocus
        UpdateArqueoItem(Txt_Cashea1, Txt_Cashea, Txt_Cashea2, "TotalCashea")
    End Sub
    Private Sub Txt_GiftCard1_LostFocus(sender As Object, e As EventArgs) Handles Txt_GiftCard1.LostFocus
        UpdateArqueoItem(Txt_GiftCard1, Txt_GiftCard, Txt_GiftCard2, "TotalGiftCard")
    End Sub
    Private Sub Txt_Wallet1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Wallet1.LostFocus
        UpdateArqueoItem(Txt_Wallet1, Txt_Wallet, Txt_Wallet2, "TotalWallet")
    End Sub
    Private Sub Txt_Cupon1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Cupon1.LostFocus
        UpdateArqueoItem(Txt_Cupon1, Txt_Cupon, Txt_Cupon2, "TotalCupon")
    End Sub
    Private Sub Txt_PagoPtosFidelidad1_LostFocus(sender As Object, e As EventArgs) Handles Txt_PagoPtosFidelidad1.LostFocus
        UpdateArqueoItem(Txt_PagoPtosFidelidad1, Txt_PagoPtosFidelidad, Txt_PagoPtosFidelidad2, "TotalPagoPtosFidelidad")
    End Sub
    Private Sub Txt_BeneficioCorporativo1_LostFocus(sender As Object, e As EventArgs) Handles Txt_BeneficioCorporativo1.LostFocus
        UpdateArqueoItem(Txt_BeneficioCorporativo1, Txt_BeneficioCorporativo, Txt_BeneficioCorporativo2, "TotalBeneficioCorp")
    End Sub
    Private Sub Txt_PagosEcommerce1_LostFocus(sender As Object, e As EventArgs) Handles Txt_PagosEcommerce1.LostFocus
        UpdateArqueoItem(Txt_PagosEcommerce1, Txt_PagosEcommerce, Txt_PagosEcommerce2, "TotalPagoEcommerce")
    End Sub
    Private Sub Txt_OtrasFormasPago1_LostFocus(sender As Object, e As EventArgs) Handles Txt_OtrasFormasPago1.LostFocus
        UpdateArqueoItem(Txt_OtrasFormasPago1, Txt_OtrasFormasPago, Txt_OtrasFormasPago2, "TotalOtrasFormasPago")
    End Sub
    Private Sub Txt_transEUROS1_LostFocus(sender As Object, e As EventArgs) Handles Txt_transEUROS1.LostFocus
        UpdateArqueoItem(Txt_transEUROS1, Txt_transEUROS, Txt_transEUROS2, "TransferenciaEuro")
    End Sub
    Private Sub Txt_transPESOS1_LostFocus(sender As Object, e As EventArgs) Handles Txt_transPESOS1.LostFocus
        UpdateArqueoItem(Txt_transPESOS1, Txt_transPESOS, Txt_transPESOS2, "TransferenciaPesos")
    End Sub
    Private Sub txt_pagocnc1_LostFocus(sender As Object, e As EventArgs) Handles Txt_PagoNotaCred1.LostFocus
        UpdateArqueoItem(Txt_PagoNotaCred1, Txt_PagoNotaCred, Txt_PagoNotaCred2, "TotalPagoNotaCredito")
    End Sub
    Private Sub txt_nc1_LostFocus(sender As Object, e As EventArgs) Handles txt_nc1.LostFocus
        ' The credit-note entry box is paired with Txt_NotaCredito as its theoretical value and
        ' with txt_nc2 for its difference.
        UpdateArqueoItem(txt_nc1, Txt_NotaCredito, txt_nc2, "NC")
    End Sub
    Private Sub Txt_Anticipo1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Anticipo1.LostFocus
        UpdateArqueoItem(Txt_Anticipo1, Txt_Anticipo, Txt_Anticipo2, "TotalAnticipos")
    End Sub
    Private Sub txt_egresos1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Egresos1.LostFocus
        UpdateArqueoItem(Txt_Egresos1, Txt_Egresos, Txt_Egresos2, "Egresos")
    End Sub
    Private Sub txt_fc1_LostFocus(sender As Object, e As EventArgs) Handles txt_fc1.LostFocus
        UpdateArqueoItem(txt_fc1, Txt_FactCredito, txt_fc2, "TotalFacturaCredito")
    End Sub
    Private Sub txt_ret1_LostFocus(sender As Object, e As EventArgs) Handles txt_ret1.LostFocus
        UpdateArqueoItem(txt_ret1, Txt_Retenciones, txt_ret2, "Retenciones")
    End Sub
    Private Sub Txt_PaseBoveda1_LostFocus(sender As Object, e As EventArgs) Handles Txt_PaseBoveda1.LostFocus
        ' Vault transfer recalculates on LostFocus, but no Enter handler in this file moves focus
        ' to or from it.
        UpdateArqueoItem(Txt_PaseBoveda1, Txt_PaseBoveda, Txt_PaseBoveda2, "PaseaBoveda")
    End Sub
    Private Sub Txt_OtrasRetenciones1_LostFocus(sender As Object, e As EventArgs) Handles Txt_OtrasRetenciones1.LostFocus
        UpdateArqueoItem(Txt_OtrasRetenciones1, Txt_OtrasRetenciones, Txt_OtrasRetenciones2, "OtrasRetenciones")
    End Sub

#End Region

    ''' <summary>
    ''' Opens the movement list modally only if that form is not already created. It passes the
    ''' opening code, seller, shift and report type "X", along with Caso, which selects which
    ''' movements are listed.
    ''' </summary>
    Private Sub lnk_efectivo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_efectivo.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Efectivo"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The foreign-currency cash links share Caso "Efectivo OM" and differ only in TipoMoneda. The
    ''' local cash and debit links do not assign TipoMoneda.
    ''' </summary>
    Private Sub lnk_Dolares_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_Dolares.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Efectivo OM"
            Frm_ListaMov.TipoMoneda = "DOLARES"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    Private Sub lnk_Euro_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_Euro.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Efectivo OM"
            Frm_ListaMov.TipoMoneda = "EUROS"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    Private Sub lnk_Pesos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_Pesos.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Efectivo OM"
            Frm_ListaMov.TipoMoneda = "PESOS"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Debit card movements use Caso "Tarjeta débito", accent included, with the same shift
    ''' identifiers.
    ''' </summary>
    Private Sub lnk_tdeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_tdeb.LinkClicked
        If Not Frm_ListaMov.Created Then
            Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaMov.Caso = "Tarjeta débito"
            Frm_ListaMov.CodApertura = CodApertura
            Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ListaMov.NroTurno = NroTurno
            Frm_ListaMov.TipoReporte = "X"
            Frm_ListaMov.ShowDialog()
        End If
    End Sub
End Class
