' Event handlers for the supplier credit-note form covering the document-level discount amount,
' the currency selector, function-key shortcuts and the context menu. The discount amount typed in
' Txt_DescuentoFin is turned into a percentage of the summed line totals in the selected currency,
' stored in PorcDescFin, written to every row of the LINE table and then followed by
' TotalizarLineas. The same calculation runs on Enter and on Leave, so it is applied whichever way
' the user finishes the entry. The context menu mirrors the state of the toolbar buttons, and its
' list items open modal forms that receive a copy of DatosNotaCreditoProveedor rather than the
' live dataset.
Imports DevComponents.DotNetBar
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    Private Sub Txt_DescuentoFin_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_DescuentoFin.KeyDown
        SoloNum(sender, e)
        ' Only Enter triggers the recalculation; other keys just go through SoloNum.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Try
                sender.text = RemCurSymbol(sender.text)
                If Trim(sender.text).Length = 0 Then
                    ' Blank input becomes 0 and is then recalculated like any other amount, so the
                    ' lines lose their previous PorcDescuentoFin.
                    sender.text = 0
                    sender.focus()
                End If
                ' Amounts above zero but below 0.000001 are rejected with a warning and leave
                ' PorcDescFin and the lines unchanged.
                If CDec(sender.text) > 0 AndAlso CDec(sender.text) < 0.000001 Then
                    MensajeLocal(String.Format("El monto de descuento debe ser mayor o igual a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    sender.focus()
                    Exit Sub
                End If
                Dim TotDescLineas As Decimal = 0
                ' The base is the sum of the per-line totals in the document's currency: the Usd
                ' column when USD is selected, otherwise the local column.
                If Cmb_Moneda.Text = "USD" Then
                    TotDescLineas = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescUsd"))
                Else
                    TotDescLineas = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDesc"))
                End If
                ' The amount is capped at the total rounded to two decimals, e.g. with a total of
                ' 200.00 an entry of 250 becomes 200.
                If CDec(sender.text) > CDec(TotDescLineas.ToString("N2")) Then sender.text = CDec(TotDescLineas.ToString("N2"))
                If TotDescLineas > 0 Then
                    ' Comparing with the rounded total makes a full discount exactly 100: with a
                    ' total of 199.996, entering 200 gives 100 rather than 200*100/199.996, about
                    ' 100.002.
                    If CDec(sender.text) = CDec(TotDescLineas.ToString("N2")) Then
                        PorcDescFin = 100
                    Else
                        ' The percentage uses the unrounded total, e.g. 50 of 200 gives 25.
                        PorcDescFin = CDec(sender.text) * 100 / TotDescLineas
                    End If
                Else
                    ' With no lines or a zero total there is nothing to divide by, so the
                    ' percentage is zero.
                    PorcDescFin = 0
                End If
                ' The box shows two decimals while the lines keep the full-precision percentage.
                Txt_PorcDescFin.Text = FormatNumber(PorcDescFin, 2)
                If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                    For Each LineaX As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                        ' Every line receives the same percentage, so the discount is spread in
                        ' proportion to each line's total.
                        LineaX.Item("PorcDescuentoFin") = PorcDescFin
                    Next
                End If
                ' Runs only after all rows carry the new percentage.
                TotalizarLineas()

            Catch ex As Exception
                ' A failure, such as text CDec cannot convert, leaves the values unchanged and
                ' swallows the Enter key.
                e.SuppressKeyPress = True
            End Try
        End If
    End Sub

    Private Sub Txt_DescuentoFin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_DescuentoFin.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Repeats the Enter calculation so tabbing or clicking away also applies the amount; any
    ''' exception is ignored silently.
    ''' </summary>
    Private Sub Txt_DescuentoFin_Leave(sender As Object, e As EventArgs) Handles Txt_DescuentoFin.Leave
        Try
            sender.text = RemCurSymbol(sender.text)
            If Trim(sender.text).Length = 0 Then
                sender.text = 0
                sender.focus()
            End If
            If CDec(sender.text) > 0 AndAlso CDec(sender.text) < 0.000001 Then
                MensajeLocal(String.Format("El monto de descuento debe ser mayor o igual a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If
            Dim TotDescLineas As Decimal = 0
            If Cmb_Moneda.Text = "USD" Then
                TotDescLineas = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescUsd"))
            Else
                TotDescLineas = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDesc"))
            End If
            If CDec(sender.text) > CDec(TotDescLineas.ToString("N2")) Then sender.text = CDec(TotDescLineas.ToString("N2"))
            If TotDescLineas > 0 Then
                If CDec(sender.text) = CDec(TotDescLineas.ToString("N2")) Then
                    PorcDescFin = 100
                Else
                    PorcDescFin = CDec(sender.text) * 100 / TotDescLineas
                End If
            Else
                PorcDescFin = 0
            End If
            Txt_PorcDescFin.Text = FormatNumber(PorcDescFin, 2)
            If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                For Each LineaX As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                    LineaX.Item("PorcDescuentoFin") = PorcDescFin
                Next
            End If
            TotalizarLineas()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Moneda.SelectedIndexChanged
        Try
            ' Loaded keeps the reformatting from running while the form is still being filled.
            If Loaded Then
                ' Confirmation is asked only when BanderaCambioMoneda is set and the index really
                ' changed.
                If BanderaCambioMoneda AndAlso Cmb_Moneda.SelectedIndex <> IndiceMonedaAnterior Then
                    Dim Msg As DialogResult = MessageBox.Show(String.Format("¿Desea cambiar la moneda de contabilizacion del documento a {0}?", Cmb_Moneda.Text), "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Msg = DialogResult.No Then
                        ' Setting the index back raises this event again; that call finds the
                        ' index equal to IndiceMonedaAnterior, takes the else branch and reformats
                        ' and retotals with the restored currency.
                        Cmb_Moneda.SelectedIndex = IndiceMonedaAnterior
                        Exit Sub
                    Else
                        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
                    End If
                Else
                    IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
                End If
                ' Formatting and totals are refreshed after either a confirmed change or an
                ' unguarded one.
                DarFormatoNotaCreditoProveedor()
                TotalizarLineas()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_NotaCreditoProveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Cancelar.PerformClick()
            Case Keys.F4
                Btn_Anular.PerformClick()
            Case Keys.F5
                Btn_Duplicar.PerformClick()
            Case Keys.F6
                Btn_Imprimir.PerformClick()
            Case Keys.F7
                Btn_BuscarFactura.PerformClick()
            Case Keys.F8
                Btn_Preliminar.PerformClick()
            ' Escape closes the form and then disposes it.
            Case Keys.Escape
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Each menu item copies the Enabled state and image of its matching button, so the menu never
    ''' offers an action the toolbar has disabled.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening
        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled
        MenuItemAnular.Enabled = Btn_Anular.Enabled
        MenuItemDuplicar.Enabled = Btn_Duplicar.Enabled
        MenuItemImprimir.Enabled = Btn_Imprimir.Enabled
        MenuItemPreliminar.Enabled = Btn_Preliminar.Enabled
        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image
        MenuItemAnular.Image = Btn_Anular.Image
        MenuItemDuplicar.Image = Btn_Duplicar.Image
        MenuItemImprimir.Image = Btn_Imprimir.Image
        MenuItemPreliminar.Image = Btn_Preliminar.Image
        ' The lists are shown only for features enabled in ConfigPOS, and are enabled only when
        ' the document has matching data.
        MenuItemListaSeriales.Visible = ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI
        ' The filter expands to "Serializado = True Or IMEI = True", matching lines that have
        ' either flag.
        MenuItemListaSeriales.Enabled = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("Serializado = {0} Or IMEI = {1}", True, True)).Length > 0
        MenuItemListaLotes.Visible = ConfigPOS.ManejaLotes
        MenuItemListaLotes.Enabled = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("ArtLote = {0}", True)).Length > 0
        MenuItemListaUbicaciones.Visible = ConfigPOS.ManejaUbicaciones
        ' Unlike serials and lots, locations are checked in their own UBICACIONES table.
        MenuItemListaUbicaciones.Enabled = DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Count > 0

    End Sub

    ''' <summary>
    ''' The list form gets a copy of the dataset, so nothing it changes reaches this form's data.
    ''' </summary>
    Private Sub MenuItemListaSeriales_Click(sender As Object, e As EventArgs) Handles MenuItemListaSeriales.Click
        Dim ListaSeriales As New Frm_ListaSerialesDocumento With {.StartPosition = FormStartPosition.CenterScreen,
                                                                  .DatosDocumento = DatosNotaCreditoProveedor.Copy,
                                                                  .FormOrigen = Me.Name, .TopMost = True}
        ListaSeriales.BringToFront()
        ' ShowDialog blocks until the list closes, and the form is disposed afterwards because a
        ' modal form is not disposed on close.
        ListaSeriales.ShowDialog()
        ListaSeriales.Dispose()
    End Sub

    Private Sub MenuItemListaLotes_Click(sender As Object, e As EventArgs) Handles MenuItemListaLotes.Click
        Dim ListaLotes As New Frm_ListaLotesDocumento With {.StartPosition = FormStartPosition.CenterScreen,
                                                                  .DatosDocumento = DatosNotaCreditoProveedor.Copy,
                                                                  .FormOrigen = Me.Name, .TopMost = True}
        ListaLotes.BringToFront()
        ListaLotes.ShowDialog()
        ListaLotes.Dispose()
    End Sub

    Private Sub MenuItemListaUbicaciones_Click(sender As Object, e As EventArgs) Handles MenuItemListaUbicaciones.Click
        Dim ListaUbicaciones As New Frm_ListaUbicacionesDocumento With {.StartPosition = FormStartPosition.CenterScreen,
                                                                  .DatosDocumento = DatosNotaCreditoProveedor.Copy,
                                                                  .FormOrigen = Me.Name, .TopMost = True}
        ListaUbicaciones.BringToFront()
        ListaUbicaciones.ShowDialog()
        ListaUbicaciones.Dispose()
    End Sub


End Class
