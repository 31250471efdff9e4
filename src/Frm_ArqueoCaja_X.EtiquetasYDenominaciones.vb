' Builds the hover tooltips for the cash-count labels, hides the theoretical column of the panel,
' and opens detail dialogs from the payment-method labels and their amount boxes. For cash
' currencies, CargarDenominaciones hands Frm_DenominacionesArqueo a per-currency copy of the
' DENOMINACIONES table in DataArqueo and shows it modally. After the dialog closes it replays an
' Enter key on the amount box and calls UpdateArqueoItem to refresh that row.
' ActualizarRegistrosDenominaciones goes the other way: it writes counted quantities and totals
' back into the shared DENOMINACIONES table. Card and transfer methods go through
' CargarTransaccionesBancaria instead. ConfigPOS.Interfaces flags decide whether the denomination
' calculator runs and whether the COP term appears in the subtotal tooltip.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

#Region "Diseño"
#Region "Eventos lbl"
    ''' <summary>
    ''' One handler serves every listed label and picks the tip by comparing the sender's Name
    ''' against each label's Name, so the first matching Case wins. Because sender is typed Object,
    ''' sender.Text and sender.Name are resolved late-bound at run time. A label added to the
    ''' Handles list without a matching Case still gets a title but keeps whatever tip text it had
    ''' before.
    ''' </summary>
    Private Sub Label48_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_CantFactCont.MouseHover, Lbl_CantFactCred.MouseHover, Lbl_CantNC.MouseHover, Lbl_ReintDifPagoNC.MouseHover _
        , Lbl_OM.MouseHover, Lbl_MontoApertura.MouseHover, Lbl_FacturaContado.MouseHover, Lbl_FacturaCredito.MouseHover, Lbl_NotaCredito.MouseHover _
        , Lbl_Retenciones.MouseHover, Lbl_TotalImpresora.MouseHover, Lbl_SubTotal.MouseHover, Lbl_Total.MouseHover, Lbl_Cierre.MouseHover _
        , Lbl_Efectivo.MouseHover, Lbl_Dolares.MouseHover, Lbl_Euros.MouseHover, Lbl_Pesos.MouseHover, Lbl_TarjDeb.MouseHover _
        , Lbl_TarjCred.MouseHover, Lbl_TarjOM.MouseHover, Lbl_Transferencia.MouseHover, Lbl_TransferenciaOM.MouseHover, Lbl_Merchant.MouseHover _
        , Lbl_TransferanciaMerchant.MouseHover, Lbl_PagoMovil.MouseHover, Lbl_Cashea.MouseHover, Lbl_GiftCard.MouseHover, Lbl_Wallet.MouseHover _
        , Lbl_Cupon.MouseHover, Lbl_PagoPtosFidelidad.MouseHover, Lbl_BeneficioCorporativo.MouseHover, Lbl_PagosEcommerce.MouseHover, Lbl_OtrasFormasPago.MouseHover _
        , Lbl_PagoNC.MouseHover, Lbl_Anticipos.MouseHover, Lbl_Egresos.MouseHover, Lbl_Reintegros.MouseHover, Lbl_PaseABoveda.MouseHover _
        , Lbl_Sobrantes.MouseHover, Lbl_IGTF.MouseHover, Lbl_OtrasRetenciones.MouseHover, Lbl_VueltoEfectivo.MouseHover, Lbl_VueltoDolares.MouseHover _
        , Lbl_VueltoEuros.MouseHover, Lbl_VueltoPesos.MouseHover, Lbl_VueltoTransf.MouseHover, Lbl_VueltoTransfOM.MouseHover, Lbl_VueltoMerchant.MouseHover _
        , Lbl_VueltoPagoMovil.MouseHover, Lbl_BioPago.MouseHover

        ' The title starts as the label caption plus a trailing space, so an appended suffix
        ' reads, for example, "Retenciones (Informativo)" when the caption is "Retenciones".
        Dim TituloToolTip As String = $"{sender.text} "
        Dim NombleLbl As Object = sender.Name
        Select Case NombleLbl
            Case Lbl_CantFactCont.Name
                ToolTip1.SetToolTip(sender, "Cantidad de Factura de contado emitidas")
            Case Lbl_CantFactCred.Name
                ToolTip1.SetToolTip(sender, "Cantidad de Factura a créditos emitidas")
            Case Lbl_CantNC.Name
                ToolTip1.SetToolTip(sender, "Cantidad de Notas de créditos emitidas")
            Case Lbl_ReintDifPagoNC.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_OM.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_MontoApertura.Name
                ' The currency name is read from cmb_Moneda at hover time, so the tip follows
                ' whatever currency is selected when the mouse rests on the label.
                ToolTip1.SetToolTip(sender, $"Fondo de caja expresado en {cmb_Moneda.Text}")
            Case Lbl_FacturaContado.Name
                ToolTip1.SetToolTip(sender, $"Monto de factura de contado incluyendo retención e IGTF")
            Case Lbl_FacturaCredito.Name
                ToolTip1.SetToolTip(sender, $"Monto de facturas a crédito incluyendo retención")
            Case Lbl_NotaCredito.Name
                ToolTip1.SetToolTip(sender, $"Monto de Notas de crédito incluyendo retención")
            Case Lbl_Retenciones.Name
                TituloToolTip &= "(Informativo)"
                ' Retentions are marked informational: the tip states they do not enter the
                ' theoretical total, even though the invoice and credit-note tips say their
                ' amounts include retention.
                ToolTip1.SetToolTip(sender, $"Monto de retenciones generadas.{ControlChars.NewLine} No tiene insidencia en totalización del total Teórico")
            Case Lbl_TotalImpresora.Name
                ' The printer total is described as cash invoices plus credit invoices minus
                ' credit notes; this is text shown to the user, not the calculation itself.
                ToolTip1.SetToolTip(sender, $"Monto teórico (Impresora): {ControlChars.NewLine}'Facturas a contado' + 'Facturas a crédito' - 'Notas de crédito'")
            Case Lbl_SubTotal.Name
                ' The subtotal formula is a displayed string built at hover time, and the 'Pesos
                ' Colombianos' term is inserted only when ConfigPOS.Interfaces.VisibleCOP is True,
                ' so the text matches whether the COP row is shown.
                ToolTip1.SetToolTip(sender, $"SubTotal del arqueo (Cobros): {ControlChars.NewLine}'Efectivo' + 'Dolares' + 'Euros'{If(ConfigPOS.Interfaces.VisibleCOP, " + 'Pesos Colombianos'", "")} + " & ControlChars.NewLine _
                                            & "'Tarj.Débito' + 'Tarj.Crédito' + 'Tarj.OM' + 'Transferencias' + 'Transferencias USD' + 'Merchant' + " &
                                            "'Transferencias Merchant' + 'Pago Móvil' + 'Cashea' - " & ControlChars.NewLine _
                                            & "'Egresos' - 'Reintegros' + 'IGTF' - 'Otras Retencion'")

            Case Lbl_Total.Name
                ' Total is described as the arqueo subtotal minus the opening amount set in
                ' Lbl_MontoApertura.
                ToolTip1.SetToolTip(sender, $"Total del arqueo (Cobros): {ControlChars.NewLine}'SubTotal Arqueo' - 'Monto de apertura'")

            Case Lbl_Cierre.Name
                ToolTip1.SetToolTip(sender, "")

            Case Lbl_Efectivo.Name
                ToolTip1.SetToolTip(sender, "")

            Case Lbl_Dolares.Name
                ToolTip1.SetToolTip(sender, "")

            Case Lbl_Euros.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Pesos.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_TarjDeb.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_TarjCred.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_TarjOM.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Transferencia.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_TransferenciaOM.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Merchant.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_TransferanciaMerchant.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_PagoMovil.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_BioPago.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Cashea.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_GiftCard.Name
                ' These payment kinds (gift card, wallet, coupon, loyalty points, corporate
                ' benefit, e-commerce, other methods, credit-note payment) all share the same
                ' informational title suffix and tip text.
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_Wallet.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_Cupon.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_PagoPtosFidelidad.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_BeneficioCorporativo.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_PagosEcommerce.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_OtrasFormasPago.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_PagoNC.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            ' Anticipos receives the "(Informativo)" title suffix but an empty tip body, unlike
            ' the other informational rows.
            Case Lbl_Anticipos.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Egresos.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Reintegros.Name
                ToolTip1.SetToolTip(sender, "")
            ' Transfers to the vault are flagged informational like the gift card group.
            Case Lbl_PaseABoveda.Name
                TituloToolTip &= "(Informativo)"
                ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
            Case Lbl_IGTF.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_OtrasRetenciones.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoEfectivo.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoDolares.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoEuros.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoPesos.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoTransf.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoTransfOM.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoMerchant.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoPagoMovil.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_VueltoMerchant.Name
                ToolTip1.SetToolTip(sender, "")
            Case Lbl_Sobrantes.Name
                ToolTip1.SetToolTip(sender, "")
        End Select

        ' ToolTipTitle belongs to ToolTip1 as a whole, not to one control, so it is set after the
        ' Select to whatever the hovered label needs and stays until the next hover changes it.
        ToolTip1.ToolTipTitle = TituloToolTip
    End Sub

    ''' <summary>
    ''' Hides every TextBox in Panel1 tagged "D" or "T" and every LinkLabel tagged "L", then shifts
    ''' the remaining columns left into the freed space. Each TextBox and LinkLabel in Panel1 must
    ''' carry a Tag, since Tag.ToString is called on each one and a missing Tag throws.
    ''' </summary>
    Private Sub OcultarTeorico()
        'Métodos para ocultar los controles textBox del Teorico
        Dim ListaTxtbox = Panel1.Controls.OfType(Of TextBox)()

        For Each txtBox In ListaTxtbox
            ' Or evaluates both comparisons; either tag value hides the box.
            If txtBox.Tag.ToString = "D" Or txtBox.Tag.ToString = "T" Then
                txtBox.Visible = False

            ElseIf txtBox.Tag.ToString = "A" Then
                ' Tag "A" boxes keep their vertical position but take the Left of Txt_Efectivo,
                ' lining them up in that column.
                txtBox.Location = New Point(Txt_Efectivo.Left, txtBox.Top)
            End If
        Next

        Dim ListaLblLinks = Panel1.Controls.OfType(Of LinkLabel)()

        For Each lblLink In ListaLblLinks

            ' Only LinkLabels tagged "L" are hidden; other LinkLabels in the panel keep their
            ' visibility.
            If lblLink.Tag.ToString = "L" Then
                lblLink.Visible = False
            End If

        Next

        Label29.Visible = False
        Label31.Visible = False
        ' Label30 takes the horizontal slot of the hidden Label29. Hiding does not change Left, so
        ' reading Label29.Left after hiding still gives its original column.
        Label30.Location = New Point(Label29.Left, Label30.Top)

        Txt_SubTotalArqueoT.Visible = False
        Txt_SubTotalArqueo2.Visible = False
        ' The subtotal row keeps only Txt_SubTotalArqueo1, moved to where Txt_SubTotalArqueoT was.
        Txt_SubTotalArqueo1.Location = New Point(Txt_SubTotalArqueoT.Left, Txt_SubTotalArqueo1.Top)

        Txt_TotalArqueoTeorico.Visible = False
        Txt_TotalArqueo2.Visible = False
        ' The total row follows the same pattern: only Txt_TotalArqueo1 stays visible, moved into
        ' the Txt_TotalArqueoTeorico column.
        Txt_TotalArqueo1.Location = New Point(Txt_TotalArqueoTeorico.Left, Txt_TotalArqueo1.Top)

        Dim ListaControles = Panel1.Controls.OfType(Of Control)()
    End Sub
#End Region

#Region "Eventos Click y Keydown"
    ''' <summary>
    ''' Each cash currency opens the denomination calculator either from a label click or a
    ''' double-click on its amount box, with identical arguments for both.
    ''' </summary>
    Private Sub Lbl_Efectivo_Click(sender As Object, e As EventArgs) Handles Lbl_Efectivo.Click
        CargarDenominaciones("BS", "Bolivares", Txt_Efectivo1)
    End Sub

    Private Sub Txt_Efectivo1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Efectivo1.MouseDoubleClick
        CargarDenominaciones("BS", "Bolivares", Txt_Efectivo1)
    End Sub

    Private Sub Lbl_Dolares_Click(sender As Object, e As EventArgs) Handles Lbl_Dolares.Click
        CargarDenominaciones("USD", "Dolares", Txt_Dolares1)
    End Sub

    Private Sub Txt_Dolares1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Dolares1.MouseDoubleClick
        CargarDenominaciones("USD", "Dolares", Txt_Dolares1)
    End Sub

    Private Sub Lbl_Euros_Click(sender As Object, e As EventArgs) Handles Lbl_Euros.Click
        CargarDenominaciones("EUR", "Euros", Txt_Euros1)
    End Sub

    Private Sub Txt_Euros1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Euros1.MouseDoubleClick
        CargarDenominaciones("EUR", "Euros", Txt_Euros1)
    End Sub

    Private Sub Lbl_Pesos_Click(sender As Object, e As EventArgs) Handles Lbl_Pesos.Click
        CargarDenominaciones("COP", "Pesos", Txt_Pesos1)
    End Sub

    Private Sub Txt_Pesos1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Pesos1.MouseDoubleClick
        CargarDenominaciones("COP", "Pesos", Txt_Pesos1)
    End Sub

    ''' <summary>
    ''' Does nothing unless ConfigPOS.Interfaces.CalculadorDenomEfectivo is True. CodMoneda selects
    ''' both the rows passed to the dialog and which amount box is refreshed afterwards.
    ''' EtiquetaMoneda is only the caption shown in the dialog.
    ''' </summary>
    Private Sub CargarDenominaciones(CodMoneda As String, EtiquetaMoneda As String, ControlFoco As Control)
        If ConfigPOS.Interfaces.CalculadorDenomEfectivo = True Then
            ' When no instance is created yet, the dialog is fully configured and shown modally.
            ' Otherwise the else branch only raises the existing one.
            If Frm_DenominacionesArqueo.Created = False Then
                Frm_DenominacionesArqueo.StartPosition = FormStartPosition.CenterScreen
                Frm_DenominacionesArqueo.Caso = CodMoneda
                Frm_DenominacionesArqueo.TopMost = True
                Frm_DenominacionesArqueo.Label1.Text = EtiquetaMoneda

                Dim dtFiltrado As New DataTable
                ' Clone copies the columns but no rows, so a currency with no denominations still
                ' gives the dialog an empty table with the right schema. CopyToDataTable is
                ' avoided in that case because it throws on an empty sequence.
                dtFiltrado = DataArqueo.Tables("DENOMINACIONES").Clone

                ' Example: with CodMoneda "USD", only rows whose CodMoneda column equals "USD" are
                ' kept; the copy is detached from DataArqueo, so edits in the dialog do not touch
                ' the shared table directly.
                Dim results As DataRow() = DataArqueo.Tables("DENOMINACIONES").AsEnumerable().Where(Function(row) row.Field(Of String)("CodMoneda") = CodMoneda).ToArray()
                If results.Length > 0 Then
                    dtFiltrado = results.CopyToDataTable()
                End If

                Frm_DenominacionesArqueo.Dt_Monedas = dtFiltrado
                ' ShowDialog blocks until the dialog closes, so the refresh below always runs
                ' after the user has finished counting.
                Frm_DenominacionesArqueo.ShowDialog()

                ' Focus returns to the amount box before the synthetic Enter, so that box's own
                ' KeyDown handling runs as if the user had pressed Enter there. UpdateArqueoItem
                ' then recalculates the row from its three boxes.
                ControlFoco.Focus()
                ' Only a TextBox target triggers the refresh; any other control just receives
                ' focus.
                If TypeOf (ControlFoco) Is TextBox Then
                    ' The currency code maps to its row of boxes: BS to Efectivo, USD to Dolares,
                    ' EUR to Euros, COP to Pesos. Any other code skips the refresh.
                    Select Case CodMoneda
                        Case "BS"
                            Dim tx_efec = DirectCast(ControlFoco, TextBox)
                            Txt_Efectivo1_KeyDown(tx_efec, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Efectivo1, Txt_Efectivo, Txt_Efectivo2, "Efectivo")
                        Case "USD"
                            Dim tx_dolar = DirectCast(ControlFoco, TextBox)
                            Txt_Dolares1_KeyDown(tx_dolar, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Dolares1, Txt_Dolares, Txt_Dolares2, "Dolares")
                        Case "EUR"
                            Dim tx_EUR = DirectCast(ControlFoco, TextBox)
                            Txt_Euros1_KeyDown(tx_EUR, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Euros1, Txt_Euros, Txt_Euros2, "Euros")
                        Case "COP"
                            Dim tx_COP = DirectCast(ControlFoco, TextBox)
                            Txt_Pesos1_KeyDown(tx_COP, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Pesos1, Txt_Pesos, Txt_Pesos2, "Pesos")
                    End Select
                End If
            Else
                ' With a dialog already created, only its Caso and TopMost are updated.
                ' Dt_Monedas, the caption and the amount box are not reloaded or refreshed here.
                Frm_DenominacionesArqueo.BringToFront()
                Frm_DenominacionesArqueo.Caso = CodMoneda
                Frm_DenominacionesArqueo.TopMost = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies Cantidad and Total from each row of dtFiltrado into every row of DataArqueo's
    ''' DENOMINACIONES table with the same CodMoneda and ValorMoneda. It does nothing when either
    ''' table is Nothing. Example: a source row USD / 20 with Cantidad 3 and Total 60 sets those two
    ''' values on the USD / 20 destination row.
    ''' </summary>
    Sub ActualizarRegistrosDenominaciones(dtFiltrado As DataTable)
        If DataArqueo.Tables("DENOMINACIONES") IsNot Nothing AndAlso dtFiltrado IsNot Nothing Then
            For Each rowSource As DataRow In dtFiltrado.AsEnumerable()
                Dim codigoMoneda As String = rowSource.Field(Of String)("CodMoneda")
                ' ValorMoneda is read as Decimal, so a DBNull in that column of the source throws
                ' rather than matching nothing.
                Dim valorMoneda As Decimal = rowSource.Field(Of Decimal)("ValorMoneda")
                ' The query is deferred and runs inside the For Each. Only field values change
                ' during the loop, not the rows collection, so enumeration is not disturbed.
                Dim results As EnumerableRowCollection(Of DataRow) = From rowDest In DataArqueo.Tables("DENOMINACIONES")
                                          Where
                                          rowDest.Field(Of String)("CodMoneda") = codigoMoneda AndAlso rowDest.Field(Of Decimal)("ValorMoneda") = valorMoneda
                                          Select rowDest
                ' Source rows with no matching destination are ignored. Duplicate destination keys
                ' all receive the same values.
                For Each fila As DataRow In results
                    With rowSource
                        ' Values are copied as Object, so a DBNull in the source passes through
                        ' unchanged.
                        Dim cantidad = .Item("Cantidad")
                        Dim total = .Item("Total")
                        fila("Cantidad") = cantidad
                        fila("Total") = total
                    End With
                Next

            Next
            ' AcceptChanges runs once after all rows are copied, marking the updated rows as
            ' Unchanged, so later change tracking sees no pending edits from this copy.
            DataArqueo.Tables("DENOMINACIONES").AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Card and transfer methods use CargarTransaccionesBancaria with a fixed type string, the
    ''' label's current caption and the amount box; label click and box double-click pass the same
    ''' three arguments.
    ''' </summary>
    Private Sub Lbl_TarjDeb_Click(sender As Object, e As EventArgs) Handles Lbl_TarjDeb.Click
        CargarTransaccionesBancaria("Tarjeta débito", Lbl_TarjDeb.Text, Txt_TarjDebito1)
    End Sub

    Private Sub Txt_TarjDebito1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_TarjDebito1.MouseDoubleClick
        CargarTransaccionesBancaria("Tarjeta débito", Lbl_TarjDeb.Text, Txt_TarjDebito1)
    End Sub

    Private Sub Lbl_TarjCred_Click(sender As Object, e As EventArgs) Handles Lbl_TarjCred.Click
        CargarTransaccionesBancaria("Tarjeta crédito", Lbl_TarjCred.Text, Txt_TarjCredito1)
    End Sub

    Private Sub Txt_TarjCredito1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_TarjCredito1.MouseDoubleClick
        CargarTransaccionesBancaria("Tarjeta crédito", Lbl_TarjCred.Text, Txt_TarjCredito1)
    End Sub

    ''' <summary>
    ''' "Tarjeta OM" is paired with Txt_TarjetaUSD1, and "Transferencia OM" below with
    ''' Txt_TransferenciaUSD1.
    ''' </summary>
    Private Sub Lbl_TarjOM_Click(sender As Object, e As EventArgs) Handles Lbl_TarjOM.Click
        CargarTransaccionesBancaria("Tarjeta OM", Lbl_TarjOM.Text, Txt_TarjetaUSD1)
    End Sub

    Private Sub Txt_TarjetaUSD1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_TarjetaUSD1.MouseDoubleClick
        CargarTransaccionesBancaria("Tarjeta OM", Lbl_TarjOM.Text, Txt_TarjetaUSD1)
    End Sub

    Private Sub Lbl_Transferencia_Click(sender As Object, e As EventArgs) Handles Lbl_Transferencia.Click
        CargarTransaccionesBancaria("Transferencia", Lbl_Transferencia.Text, Txt_Transferencia1)
    End Sub

    Private Sub Txt_Transferencia1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Transferencia1.MouseDoubleClick
        CargarTransaccionesBancaria("Transferencia", Lbl_Transferencia.Text, Txt_Transferencia1)
    End Sub

    Private Sub Lbl_TransferenciaOM_Click(sender As Object, e As EventArgs) Handles Lbl_TransferenciaOM.Click
        CargarTransaccionesBancaria("Transferencia OM", Lbl_TransferenciaOM.Text, Txt_TransferenciaUSD1)
    End Sub

    Private Sub Txt_TransferenciaUSD1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_TransferenciaUSD1.MouseDoubleClick
        CargarTransaccionesBancaria("Transferencia OM", Lbl_TransferenciaOM.Text, Txt_TransferenciaUSD1)
    End Sub

    Private Sub Lbl_Merchant_Click(sender As Object, e As EventArgs) Handles Lbl_Merchant.Click
        CargarTransaccionesBancaria("Merchant", Lbl_Merchant.Text, Txt_Merchant1)
    End Sub

    Private Sub Txt_Merchant1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Merchant1.MouseDoubleClick
        CargarTransaccionesBancaria("Merchant", Lbl_Merchant.Text, Txt_Merchant1)
    End Sub

    ''' <summary>
    ''' "Transferencia Merchant" is paired with Lbl_TransferanciaMerchant's caption and
    ''' Txt_Megasoft1 as the target box.
    ''' </summary>
    Private Sub Lbl_TransferanciaMerchant_Click(sender As Object, e As EventArgs) Handles Lbl_TransferanciaMerchant.Click
        CargarTransaccionesBancaria("Transferencia Merchant", Lbl_TransferanciaMerchant.Text, Txt_Megasoft1)
    End Sub

    Private Sub Txt_Megasoft1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Txt_Megasoft1.MouseDoubleClick
        CargarTransaccionesBancaria("Transferencia Merchant", Lbl_TransferanciaMerchant.Text, Txt_Megasoft1)
    End Sub

#End Region


#End Region
End Class
