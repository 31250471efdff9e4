' Handles the USD, EUR and COP exchange-rate boxes on the supplier payment form, its function-key
' shortcuts, its context menu and the layout of the payments grid. Each rate handler checks only
' the box that raised the event, then reads all three boxes and writes the rates into every row of
' the DOC table. It recomputes either the local or the USD amounts of each row from the USD rate,
' then calls TotalizarDocumentos so totals reflect the rewritten rows. DarformatoPagos needs
' Grd_Pagos to already hold its bound columns, since it looks each one up by name.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports BELRINIA.ClaseNumerosaLetras
Partial Public Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when focus leaves the USD box. Sender is read late-bound as Object, so sender.text and
    ''' sender.focus depend on Option Strict being off. On any rejection or exception, focus is
    ''' pushed back to the box and no row is touched.
    ''' </summary>
    Private Sub Txt_TasaUsd_Leave(sender As Object, e As EventArgs) Handles Txt_TasaUsd.Leave
        Try
            If (Trim(sender.text).Length = 0) Then
                MensajeLocal("Debe introducir una tasa de cambio Usd", Globales.TipoMensaje.Advertencia)
                sender.focus()
            ElseIf CDec(sender.text) = 0 Or (Convert.ToDouble(CDec(sender.text)) < 0.000001) Then
                ' Reached when the text parses to zero or anything below 0.000001, including
                ' negatives such as -2 or 0.0000005. Text that CDec cannot parse throws here
                ' instead and lands in the catch.
                MensajeLocal("La tasa de cambio Usd debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
            Else
                ' All three rates are read before any row changes, so a blank or non-numeric Eur or
                ' Cop box makes CDec throw. The catch then shows the error and returns focus,
                ' with no row updated.
                Dim ValorTasaUsd As Decimal = CDec(Txt_TasaUsd.Text)
                Dim ValorTasaEur As Decimal = CDec(Txt_TasaEur.Text)
                Dim ValorTasaCop As Decimal = CDec(Txt_TasaCop.Text)
                ' With an empty DOC table the loop is skipped, but totals are still recalculated.
                If DatosDocumentos.Tables("DOC").Rows.Count > 0 Then
                    ' Every row gets the same three rates whatever its own currency, overwriting
                    ' per-row values.
                    For Each FILA As DataRow In DatosDocumentos.Tables("DOC").Rows
                        FILA("TasaUsd") = ValorTasaUsd
                        FILA("TasaEUR") = ValorTasaEur
                        FILA("TasaCOP") = ValorTasaCop

                        ' The match ignores case, so "usd" also counts. EUR and COP documents fall
                        ' into the else branch and are converted with the USD rate too; TasaEUR
                        ' and TasaCOP are only stored, not used in either formula.
                        If FILA("MonedaDoc").ToString.ToUpper = "USD" Then
                            ' USD documents keep their USD figures and derive local ones:
                            ' MontoDeudaUSD 100 at a rate of 36.5 gives MontoDeuda 3650. The
                            ' arithmetic is late-bound on Object cells, so a null cell throws, and
                            ' rows already rewritten in this loop stay rewritten.
                            FILA("MontoDeuda") = FILA("MontoDeudaUSD") * FILA("TasaUsd")
                            FILA("MontoRestante") = FILA("MontoRestanteUSD") * FILA("TasaUsd")
                        Else
                            ' Other documents keep their local figures and derive USD ones:
                            ' MontoDeuda 3650 at 36.5 gives MontoDeudaUSD 100. In this handler the
                            ' USD rate was just checked to be above the minimum, so the divisor is
                            ' never zero.
                            FILA("MontoDeudaUSD") = FILA("MontoDeuda") / FILA("TasaUsd")
                            FILA("MontoRestanteUSD") = FILA("MontoRestante") / FILA("TasaUsd")
                        End If
                    Next
                End If
                ' Runs only after all rows carry the new rates and amounts.
                TotalizarDocumentos()
            End If
        Catch ex As Exception
            ' The exception text is shown as a warning, and focus returns so the user can correct
            ' the box.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            sender.focus()
        End Try
    End Sub
    ''' <summary>
    ''' SoloNum sees every key before the Enter check. Only Enter triggers validation and
    ''' recalculation here, so typing alone changes no rows.
    ''' </summary>
    Private Sub Txt_TasaEur_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TasaEur.KeyDown
        SoloNum(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Try
                If (Trim(sender.text).Length = 0) Then
                    ' Suppressing the keypress keeps the rejected Enter from reaching KeyPress.
                    ' Focus is not moved because it never left the box.
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio Eur", Globales.TipoMensaje.Advertencia)
                ElseIf CDec(sender.text) = 0 Or (Convert.ToDouble(CDec(sender.text)) < 0.000001) Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio Eur debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Else
                    ' Only the EUR box was validated above; the USD and COP boxes are parsed as
                    ' they stand, and a blank or non-numeric one throws into the catch.
                    Dim ValorTasaUsd As Decimal = CDec(Txt_TasaUsd.Text)
                    Dim ValorTasaEur As Decimal = CDec(Txt_TasaEur.Text)
                    Dim ValorTasaCop As Decimal = CDec(Txt_TasaCop.Text)
                    If DatosDocumentos.Tables("DOC").Rows.Count > 0 Then
                        For Each FILA As DataRow In DatosDocumentos.Tables("DOC").Rows
                            FILA("TasaUsd") = ValorTasaUsd
                            FILA("TasaEUR") = ValorTasaEur
                            FILA("TasaCOP") = ValorTasaCop

                            If FILA("MonedaDoc").ToString.ToUpper = "USD" Then
                                FILA("MontoDeuda") = FILA("MontoDeudaUSD") * FILA("TasaUsd")
                                FILA("MontoRestante") = FILA("MontoRestanteUSD") * FILA("TasaUsd")
                            Else
                                ' Here the divisor comes from the USD box, which this handler does
                                ' not range-check.
                                FILA("MontoDeudaUSD") = FILA("MontoDeuda") / FILA("TasaUsd")
                                FILA("MontoRestanteUSD") = FILA("MontoRestante") / FILA("TasaUsd")
                            End If
                        Next
                    End If
                    ' Recalculates totals once, after the loop, not per row.
                    TotalizarDocumentos()
                End If
            Catch ex As Exception
                ' Every failure path in this handler, including parse errors, swallows the Enter
                ' the same way.
                e.SuppressKeyPress = True
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the USD Leave handler, but validates the EUR box; the rows are rewritten from all
    ''' three boxes exactly as there.
    ''' </summary>
    Private Sub Txt_TasaEur_Leave(sender As Object, e As EventArgs) Handles Txt_TasaEur.Leave
        Try
            If (Trim(sender.text).Length = 0) Then
                MensajeLocal("Debe introducir una tasa de cambio Eur", Globales.TipoMensaje.Advertencia)
                sender.focus()
            ElseIf CDec(sender.text) = 0 Or (Convert.ToDouble(CDec(sender.text)) < 0.000001) Then
                MensajeLocal("La tasa de cambio Eur debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
            Else
                Dim ValorTasaUsd As Decimal = CDec(Txt_TasaUsd.Text)
                Dim ValorTasaEur As Decimal = CDec(Txt_TasaEur.Text)
                Dim ValorTasaCop As Decimal = CDec(Txt_TasaCop.Text)
                If DatosDocumentos.Tables("DOC").Rows.Count > 0 Then
                    For Each FILA As DataRow In DatosDocumentos.Tables("DOC").Rows
                        FILA("TasaUsd") = ValorTasaUsd
                        FILA("TasaEUR") = ValorTasaEur
                        FILA("TasaCOP") = ValorTasaCop

                        If FILA("MonedaDoc").ToString.ToUpper = "USD" Then
                            FILA("MontoDeuda") = FILA("MontoDeudaUSD") * FILA("TasaUsd")
                            FILA("MontoRestante") = FILA("MontoRestanteUSD") * FILA("TasaUsd")
                        Else
                            ' The USD rate used here was not checked by this handler, only parsed.
                            FILA("MontoDeudaUSD") = FILA("MontoDeuda") / FILA("TasaUsd")
                            FILA("MontoRestanteUSD") = FILA("MontoRestante") / FILA("TasaUsd")
                        End If
                    Next
                End If
                TotalizarDocumentos()
            End If
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            sender.focus()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the EUR KeyDown handler, but it validates the COP box before rewriting rows
    ''' from all three boxes.
    ''' </summary>
    Private Sub Txt_TasaCop_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TasaCop.KeyDown
        SoloNum(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Try
                If (Trim(sender.text).Length = 0) Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio Cop", Globales.TipoMensaje.Advertencia)
                ElseIf CDec(sender.text) = 0 Or (Convert.ToDouble(CDec(sender.text)) < 0.000001) Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio Cop debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Else
                    Dim ValorTasaUsd As Decimal = CDec(Txt_TasaUsd.Text)
                    Dim ValorTasaEur As Decimal = CDec(Txt_TasaEur.Text)
                    Dim ValorTasaCop As Decimal = CDec(Txt_TasaCop.Text)
                    If DatosDocumentos.Tables("DOC").Rows.Count > 0 Then
                        For Each FILA As DataRow In DatosDocumentos.Tables("DOC").Rows
                            FILA("TasaUsd") = ValorTasaUsd
                            FILA("TasaEUR") = ValorTasaEur
                            FILA("TasaCOP") = ValorTasaCop

                            If FILA("MonedaDoc").ToString.ToUpper = "USD" Then
                                FILA("MontoDeuda") = FILA("MontoDeudaUSD") * FILA("TasaUsd")
                                FILA("MontoRestante") = FILA("MontoRestanteUSD") * FILA("TasaUsd")
                            Else
                                FILA("MontoDeudaUSD") = FILA("MontoDeuda") / FILA("TasaUsd")
                                FILA("MontoRestanteUSD") = FILA("MontoRestante") / FILA("TasaUsd")
                            End If
                        Next
                    End If
                    ' The COP rate is stored on each row but plays no part in the amounts
                    ' recalculated above.
                    TotalizarDocumentos()
                End If
            Catch ex As Exception
                e.SuppressKeyPress = True
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the other Leave handlers, but it validates the COP box. The same full rewrite
    ''' runs on every exit from any of the three boxes, even when nothing was edited.
    ''' </summary>
    Private Sub Txt_TasaCop_Leave(sender As Object, e As EventArgs) Handles Txt_TasaCop.Leave
        Try
            If (Trim(sender.text).Length = 0) Then
                MensajeLocal("Debe introducir una tasa de cambio Cop", Globales.TipoMensaje.Advertencia)
                sender.focus()
            ElseIf CDec(sender.text) = 0 Or (Convert.ToDouble(CDec(sender.text)) < 0.000001) Then
                MensajeLocal("La tasa de cambio Cop debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
            Else
                Dim ValorTasaUsd As Decimal = CDec(Txt_TasaUsd.Text)
                Dim ValorTasaEur As Decimal = CDec(Txt_TasaEur.Text)
                Dim ValorTasaCop As Decimal = CDec(Txt_TasaCop.Text)
                If DatosDocumentos.Tables("DOC").Rows.Count > 0 Then
                    For Each FILA As DataRow In DatosDocumentos.Tables("DOC").Rows
                        FILA("TasaUsd") = ValorTasaUsd
                        FILA("TasaEUR") = ValorTasaEur
                        FILA("TasaCOP") = ValorTasaCop

                        If FILA("MonedaDoc").ToString.ToUpper = "USD" Then
                            FILA("MontoDeuda") = FILA("MontoDeudaUSD") * FILA("TasaUsd")
                            FILA("MontoRestante") = FILA("MontoRestanteUSD") * FILA("TasaUsd")
                        Else
                            FILA("MontoDeudaUSD") = FILA("MontoDeuda") / FILA("TasaUsd")
                            FILA("MontoRestanteUSD") = FILA("MontoRestante") / FILA("TasaUsd")
                        End If
                    Next
                End If
                TotalizarDocumentos()
            End If
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            sender.focus()
        End Try
    End Sub


    ''' <summary>
    ''' Maps function keys to toolbar buttons by clicking them, so each shortcut runs the same
    ''' handler as its button. Escape closes and then disposes the form.
    ''' </summary>
    Private Sub Frm_PagoProveedores_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Me.Btn_Cancelar.PerformClick()
            Case Keys.F4
                Me.Btn_Anular.PerformClick()
            Case Keys.F6
                Me.Btn_Imprimir.PerformClick()
            Case Keys.F7
                Me.Btn_BuscarPago.PerformClick()
            Case Keys.F8
                Me.Btn_Agregar.PerformClick()
            Case Keys.F9
                Me.Btn_Eliminar.PerformClick()
            Case Keys.Escape
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every opening so the menu mirrors the buttons' current enabled state and icons. Only
    ''' these four entries are synchronized here.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuPrincipal.Opening
        Me.MenuItemGuardar.Enabled = Me.Btn_Guardar.Enabled
        Me.MenuItemCancelar.Enabled = Me.Btn_Cancelar.Enabled
        Me.MenuItemAnular.Enabled = Me.Btn_Anular.Enabled
        Me.MenuItemImprimir.Enabled = Me.Btn_Imprimir.Enabled
        Me.MenuItemGuardar.Image = Me.Btn_Guardar.Image
        Me.MenuItemCancelar.Image = Me.Btn_Cancelar.Image
        Me.MenuItemAnular.Image = Me.Btn_Anular.Image
        Me.MenuItemImprimir.Image = Me.Btn_Imprimir.Image
    End Sub

    ''' <summary>
    ''' Lays out Grd_Pagos: which columns show, their captions, order, number formats, alignment and
    ''' widths. Each column is looked up by name, so a bound table lacking any listed name makes
    ''' this throw.
    ''' </summary>
    Private Sub DarformatoPagos()
        ' Hiding everything first means any column not named below stays hidden, whatever the data
        ' source adds.
        For I As Integer = 0 To Grd_Pagos.Columns.Count - 1
            Grd_Pagos.Columns(I).Visible = False
        Next

        Grd_Pagos.Columns("NroLinea").Visible = True
        Grd_Pagos.Columns("Monto").Visible = True
        Grd_Pagos.Columns("MontoUsd").Visible = True
        Grd_Pagos.Columns("MontoOM").Visible = True
        Grd_Pagos.Columns("CodMoneda").Visible = True
        Grd_Pagos.Columns("NombreBanco").Visible = True
        Grd_Pagos.Columns("FormadePago").Visible = True
        Grd_Pagos.Columns("NroTransaccion").Visible = True

        Grd_Pagos.Columns("NroLinea").HeaderText = "Linea"
        Grd_Pagos.Columns("Monto").HeaderText = "Monto"
        Grd_Pagos.Columns("MontoUsd").HeaderText = "Monto Usd"
        Grd_Pagos.Columns("MontoOM").HeaderText = "Monto OM"
        Grd_Pagos.Columns("CodMoneda").HeaderText = "Moneda"
        Grd_Pagos.Columns("NombreBanco").HeaderText = "Banco"
        Grd_Pagos.Columns("FormadePago").HeaderText = "Forma Pago"
        Grd_Pagos.Columns("NroTransaccion").HeaderText = "N. Transacción"

        ' Display order differs from the order listed above: payment method and transaction number
        ' come before bank and currency.
        Grd_Pagos.Columns("NroLinea").DisplayIndex = 0
        Grd_Pagos.Columns("Monto").DisplayIndex = 1
        Grd_Pagos.Columns("MontoUsd").DisplayIndex = 2
        Grd_Pagos.Columns("MontoOM").DisplayIndex = 3
        Grd_Pagos.Columns("FormadePago").DisplayIndex = 4
        Grd_Pagos.Columns("NroTransaccion").DisplayIndex = 5
        Grd_Pagos.Columns("NombreBanco").DisplayIndex = 6
        Grd_Pagos.Columns("CodMoneda").DisplayIndex = 7

        ' VenezuelaFormat and USAFormat are fields of the form; they supply the currency symbol
        ' and separators that the C2 format set further down uses.
        Grd_Pagos.Columns("Monto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Pagos.Columns("MontoUsd").DefaultCellStyle.FormatProvider = USAFormat

        ' Sets the format provider per cell of MontoOM, because that column holds amounts in each
        ' row's own currency. The new-row placeholder is skipped, and rows whose currency is null
        ' or DBNull keep the column default.
        For Each Fila As DataGridViewRow In Grd_Pagos.Rows
            If Fila.IsNewRow = False Then
                Dim ValorMoneda As Object = Fila.Cells("CodMoneda").Value

                If Not ValorMoneda Is Nothing AndAlso Not IsDBNull(ValorMoneda) Then
                    Dim Moneda As String = ValorMoneda.ToString().ToUpper()

                    ' The USD-like names and any unmatched code both end up with USAFormat, so
                    ' only EUR and COP rows format differently.
                    If Moneda = "USD".ToUpper OrElse Moneda = "Transferencia USD".ToUpper OrElse Moneda = "Transferencia Merchant" OrElse Moneda = "Cashea".ToUpper Then
                        Fila.Cells("MontoOM").Style.FormatProvider = USAFormat
                    ElseIf Moneda = "EUR".ToUpper Then
                        ' The fr-FR culture puts the euro symbol after the amount and uses a comma
                        ' for decimals.
                        Fila.Cells("MontoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")
                    ElseIf Moneda = "COP".ToUpper Then
                        Fila.Cells("MontoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("es-CO")
                    Else
                        Fila.Cells("MontoOM").Style.FormatProvider = USAFormat
                    End If
                End If
            End If
        Next

        ' C2 gives two decimals plus the currency symbol of whichever provider applies to the
        ' cell, the per-cell one taking precedence for MontoOM.
        Grd_Pagos.Columns("Monto").DefaultCellStyle.Format = "C2"
        Grd_Pagos.Columns("MontoUsd").DefaultCellStyle.Format = "C2"
        Grd_Pagos.Columns("MontoOM").DefaultCellStyle.Format = "C2"

        Grd_Pagos.Columns("FormadePago").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("NroLinea").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("NombreBanco").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("Monto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft


        Grd_Pagos.Columns("NroTransaccion").Width = 130
        Grd_Pagos.Columns("FormadePago").Width = 200
        Grd_Pagos.Columns("NroLinea").Width = 45
        Grd_Pagos.Columns("NombreBanco").Width = 175
        Grd_Pagos.Columns("Monto").Width = 120
        Grd_Pagos.Columns("MontoUsd").Width = 120
        Grd_Pagos.Columns("MontoUsd").Width = 120
        Grd_Pagos.Columns("CodMoneda").Width = 100

        Grd_Pagos.Columns("NroLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("FormadePago").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("NombreBanco").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("NroTransaccion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Pagos.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Pagos.Columns("MontoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Pagos.Columns("MontoOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Pagos.Columns("CodMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


        ' FormadePago is fixed at 200 first, so the width sum below counts it as 200 rather than a
        ' width left over from an earlier Fill.
        Grd_Pagos.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Pagos.Columns("FormadePago").Width = 200

        ' Compares the summed widths of the visible columns with the grid width. For example,
        ' 45+120+120+200+130+175+100 = 890, plus MontoOM at the default width of 100, is 990; on a
        ' grid 1200 wide FormadePago switches to Fill and absorbs the spare 210. On a narrower
        ' grid it stays at 200 and the grid scrolls horizontally.
        If Grd_Pagos.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Grd_Pagos.Width Then
            Grd_Pagos.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Pagos.Columns("FormadePago").Width = 200
        Else
            Grd_Pagos.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
End Class
