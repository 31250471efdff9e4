' Dialog for entering a discount on one line of a supplier invoice or a supplier credit note,
' either as a percentage or as an amount. The caller sets Caso to choose the form and Fila to
' choose the row in that form's "LINE" table. While the user types in one box, its TextChanged
' handler recalculates the other box and the public fields from that row's Precio, PrecioUsd and
' Cantidad. When the caller's currency combo shows USD, amounts are converted with
' ConfigPOS.TasaCambio.TasaUsd. On accept, only PorcDescuento is written back and the caller's
' TotalizarLineas runs, then the dialog closes and disposes itself.
Imports System.Data.SqlClient
Public Class Frm_Descuento
    ''' <summary>
    ''' Matched against two literal strings. Any other value skips every recalculation and row
    ''' write, so Accept just closes the dialog.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Row index into the caller's "LINE" table. It must be set before typing starts, because both
    ''' handlers and Accept read that row.
    ''' </summary>
    Public Fila As Integer
    ''' <summary>
    ''' The only result Accept copies into the row. Both TextChanged handlers keep it in step with
    ''' whichever box the user edits.
    ''' </summary>
    Public PorcDescuento As Decimal = 0
    ''' <summary>
    ''' Discount total for the whole line in the currency of the Precio column. MontoDescuentoUsd
    ''' holds the same amount divided by TasaUsd.
    ''' </summary>
    Public MontoDescuento As Decimal = 0
    Public MontoDescuentoUsd As Decimal = 0

    Private Sub Frm_Descuento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Frm_Descuento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.Escape
                Me.Close()
                Me.Dispose()


            Case Keys.F2
                ' F2 goes through the button, so it gets the same 100% check and error handling as
                ' a mouse click.
                Btn_Aceptar.PerformClick()

        End Select
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try
            ' Typing clamps the percentage at 100, but 100 itself is refused here, so the highest
            ' value that can be saved is below 100. If the text is not numeric, CDec throws, the
            ' Catch shows the error and the dialog stays open.
            If CDec(Txt_Porcentaje.Text) >= 100 Then
                FrmMensaje_SoloAceptar.Show("El descuento que se desea aplicar es mayor al permitido", "Informacion del Sistema")
                Exit Sub
            End If
            ' Only the percentage is stored. The row's discount amount is left for TotalizarLineas
            ' to work out from it.
            Select Case Caso

                Case "DESCUENTO_ARTICULO_FACTURA_PROVEEDOR"
                    Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila).Item("PorcDescuento") = PorcDescuento
                    ' Called after the write, so it reads the new PorcDescuento from the row.
                    Frm_FacturaDeProveedor.TotalizarLineas()
                Case "DESCUENTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"
                    Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila).Item("PorcDescuento") = PorcDescuento
                    Frm_NotaCreditoDeProveedor.TotalizarLineas()

            End Select
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            ' The dialog stays open after an error, so the user can correct the value.
            FrmMensaje_SoloAceptar.Show(ex.Message, "Informacion del Sistema")
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Txt_Porcentaje_Click(sender As Object, e As EventArgs) Handles Txt_Porcentaje.Click
        Txt_Porcentaje.SelectAll()
    End Sub

    Private Sub Txt_Porcentaje_GotFocus(sender As Object, e As EventArgs) Handles Txt_Porcentaje.GotFocus
        Txt_Porcentaje.SelectAll()
    End Sub

    Private Sub Txt_Monto_Click(sender As Object, e As EventArgs) Handles Txt_Monto.Click
        Txt_Monto.SelectAll()
    End Sub

    Private Sub Txt_Monto_GotFocus(sender As Object, e As EventArgs) Handles Txt_Monto.GotFocus
        Txt_Monto.SelectAll()
    End Sub


    Private Sub Txt_Porcentaje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Porcentaje.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_Monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub


    Private Sub Txt_Porcentaje_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Porcentaje.KeyDown
        SoloNum(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            ' Handled stops the text box from processing Enter itself before the accept runs.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Monto.KeyDown
        SoloNum(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub


    Private Sub Txt_Porcentaje_TextChanged(sender As Object, e As EventArgs) Handles Txt_Porcentaje.TextChanged
        ' Any conversion error or bad row index is swallowed by the empty Catch. The fields then
        ' keep their previous values.
        Try

            ' Each handler writes into the other box. Reacting only while the box has focus stops
            ' the two handlers from triggering each other in a loop.
            If sender.ContainsFocus = True Then
                If IsNumeric(sender.Text) Then

                    ' Writing 100.00 into the box fires this handler again with the clamped text.
                    ' This call then continues using 100.
                    If CDec(sender.Text) > 100 Then
                        sender.Text = FormatNumber(100, 2)
                    End If

                    PorcDescuento = CDec(sender.Text)

                    Select Case Caso

                        Case "DESCUENTO_ARTICULO_FACTURA_PROVEEDOR"

                            With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                                ' The discount per unit is rounded to 2 decimals before it is
                                ' multiplied by quantity. For example, Precio 12.50 at 10% gives
                                ' 1.25, and with Cantidad 4 gives 5.00.
                                MontoDescuento = FormatNumber((CDec(.Item("Precio")) * (CDec(sender.Text) / 100)), 2) * .Item("Cantidad")
                                MontoDescuentoUsd = MontoDescuento / ConfigPOS.TasaCambio.TasaUsd
                                ' The amount box shows the currency of the caller's document. The
                                ' field keeps the local amount either way.
                                If (Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD") Then
                                    Txt_Monto.Text = FormatNumber(MontoDescuentoUsd, 2)
                                Else
                                    Txt_Monto.Text = FormatNumber(MontoDescuento, 2)
                                End If

                            End With

                        Case "DESCUENTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"

                            With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                                MontoDescuento = FormatNumber((CDec(.Item("Precio")) * (CDec(sender.Text) / 100)), 2) * .Item("Cantidad")
                                MontoDescuentoUsd = MontoDescuento / ConfigPOS.TasaCambio.TasaUsd
                                If (Frm_NotaCreditoDeProveedor.Cmb_Moneda.Text = "USD") Then
                                    Txt_Monto.Text = FormatNumber(MontoDescuentoUsd, 2)
                                Else
                                    Txt_Monto.Text = FormatNumber(MontoDescuento, 2)
                                End If

                            End With

                    End Select
                Else
                    ' Text that is not numeric zeroes all three results and shows 0.00 as the
                    ' amount.
                    PorcDescuento = 0
                    MontoDescuento = 0
                    MontoDescuentoUsd = 0

                    Txt_Monto.Text = FormatNumber(MontoDescuento, 2)

                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub Txt_Monto_TextChanged(sender As Object, e As EventArgs) Handles Txt_Monto.TextChanged
        Try

            If sender.ContainsFocus = True Then
                If IsNumeric(sender.Text) Then

                    Select Case Caso
                        Case "DESCUENTO_ARTICULO_FACTURA_PROVEEDOR"

                            ' In USD the typed value is the USD amount, and the local amount is
                            ' that value times TasaUsd. Otherwise the typed value is taken as the
                            ' local amount directly.
                            If (Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD") Then
                                MontoDescuentoUsd = (sender.Text)
                                MontoDescuento = MontoDescuentoUsd * ConfigPOS.TasaCambio.TasaUsd
                            Else
                                MontoDescuento = (sender.Text)

                            End If

                            If (Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD") Then
                                With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                                    ' The typed USD amount is capped at the line's USD total. When
                                    ' capped, MontoDescuento becomes the full local line total, so
                                    ' the percentage below comes out as 100.
                                    If CDec(sender.Text) > CDec(.Item("PrecioUsd") * .Item("Cantidad")) Then
                                        sender.Text = FormatNumber(CDec(.Item("PrecioUsd") * .Item("Cantidad")), 2)
                                        MontoDescuento = (.Item("Precio") * .Item("Cantidad"))
                                    End If

                                    ' The percentage is always taken from the local amount against
                                    ' the local line total, even when the user typed USD.
                                    PorcDescuento = Picardecimales(CDec(((FormatNumber(MontoDescuento, 2) * 100) / CDec(.Item("Precio") * .Item("Cantidad")))), 2)
                                End With
                            Else

                                With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                                    ' The typed amount is capped at the local line total. For
                                    ' example, Precio 12.50 and Cantidad 4 give a total of 50, so
                                    ' typing 60 becomes 50.00.
                                    If CDec(sender.Text) > CDec(.Item("Precio") * .Item("Cantidad")) Then
                                        sender.Text = FormatNumber(CDec(.Item("Precio") * .Item("Cantidad")), 2)
                                        MontoDescuento = (sender.Text)
                                    End If

                                    ' With a total of 50, typing 5 gives 5 × 100 / 50 = 10, which
                                    ' is then passed through Picardecimales with 2.
                                    PorcDescuento = Picardecimales(((CDec(sender.Text) * 100) / CDec(.Item("Precio") * .Item("Cantidad"))), 2)
                                End With
                            End If
                            ' Txt_Porcentaje does not have focus here, so its own handler skips
                            ' this update.
                            Txt_Porcentaje.Text = FormatNumber(PorcDescuento, 2)

                            If (Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD") Then
                            Else
                                ' In USD mode MontoDescuentoUsd was already set from the typed
                                ' value. Only the local mode needs to derive it.
                                MontoDescuentoUsd = CDec(MontoDescuento / ConfigPOS.TasaCambio.TasaUsd)
                            End If

                        ' Same steps as the invoice case, but reads the credit note form's
                        ' currency combo and "LINE" table.
                        Case "DESCUENTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"

                            If (Frm_NotaCreditoDeProveedor.Cmb_Moneda.Text = "USD") Then
                                MontoDescuentoUsd = CDec(sender.Text)
                                MontoDescuento = MontoDescuentoUsd * ConfigPOS.TasaCambio.TasaUsd
                            Else
                                MontoDescuento = CDec(sender.Text)

                            End If

                            If (Frm_NotaCreditoDeProveedor.Cmb_Moneda.Text = "USD") Then
                                With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                                    If CDec(sender.Text) > CDec(.Item("PrecioUsd") * .Item("Cantidad")) Then
                                        sender.Text = FormatNumber(CDec(.Item("PrecioUsd") * .Item("Cantidad")), 2)
                                        MontoDescuento = (.Item("Precio") * .Item("Cantidad"))
                                    End If

                                    PorcDescuento = Picardecimales(CDec(((FormatNumber(MontoDescuento, 2) * 100) / CDec(.Item("Precio") * .Item("Cantidad")))), 2)
                                End With
                            Else

                                With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                                    If CDec(sender.Text) > CDec(.Item("Precio") * .Item("Cantidad")) Then
                                        sender.Text = FormatNumber(CDec(.Item("Precio") * .Item("Cantidad")), 2)
                                        MontoDescuento = (sender.Text)
                                    End If

                                    PorcDescuento = Picardecimales(((CDec(sender.Text) * 100) / CDec(.Item("Precio") * .Item("Cantidad"))), 2)
                                End With
                            End If
                            Txt_Porcentaje.Text = FormatNumber(PorcDescuento, 2)

                            If (Frm_NotaCreditoDeProveedor.Cmb_Moneda.Text = "USD") Then
                            Else
                                MontoDescuentoUsd = CDec(MontoDescuento / ConfigPOS.TasaCambio.TasaUsd)
                            End If

                    End Select


                Else
                    ' Non-numeric text zeroes the results and shows 0.00 as the percentage.
                    PorcDescuento = 0
                    MontoDescuento = 0
                    MontoDescuentoUsd = 0

                    Txt_Porcentaje.Text = FormatNumber(PorcDescuento, 2)


                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub Txt_Porcentaje_Leave(sender As Object, e As EventArgs) Handles Txt_Porcentaje.Leave
        ' A blank box is shown as 0.00 once focus leaves, so the box never stays empty.
        If Trim(sender.Text).Length() = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub Txt_Monto_Leave(sender As Object, e As EventArgs) Handles Txt_Monto.Leave
        If Trim(sender.Text).Length() = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub
End Class
