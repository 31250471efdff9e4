' Handles input for several promotion rules on this form: a discount scale by units sold, a
' fixed-price scale by quantity, a quantity for pricing on dollar payment, a special price list
' and a cash-payment discount. In each text box, Enter treats a blank value as zero, validates it
' and moves focus to the next field. The last field of each scale presses that scale's add button,
' so a user can fill in a whole tier from the keyboard. The unit-price grid is bound to a
' DataTable whose NroLinea column holds consecutive line numbers, and both add and delete keep
' those numbers matching row order. Each scale must strictly increase, so every new value is
' checked against the last row of its grid.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

#Region "Escala de descuento por unidad vendida"
    Private Sub Txt_SegunUnds_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_SegunUnds.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' A blank box is written back as 0 so the CDec calls below never see an empty string.
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            ' Zero skips the ordering check, so Enter with 0 still moves on to the percentage
            ' field.
            If CDec(sender.Text) > 0 Then
                If Grd_SegunUndPorcDesc.RowCount > 0 Then
                    ' The new quantity must exceed the last tier's quantity. For example, with a
                    ' last row of 10 units, entering 10 or 8 is rejected and 12 is accepted.
                    If CDec(sender.Text) <= CDec(Grd_SegunUndPorcDesc.Rows(Grd_SegunUndPorcDesc.RowCount - 1).Cells("CantidadVenta").Value) Then
                        MensajeLocal("La cantidad de unidades no puede ser menor o igual al anterior", TIPO_MSJ.ALERTA)
                        sender.Focus()
                        sender.SelectAll()
                        Exit Sub
                    End If
                End If
            End If
            Txt_SegunUndsPorcDesc.Focus()
            Txt_SegunUndsPorcDesc.SelectAll()
        End If
    End Sub
    Private Sub Txt_SegunUnds_LostFocus(sender As Object, e As EventArgs) Handles Txt_SegunUnds.LostFocus
    End Sub
    Private Sub Txt_SegunUndsPorcDesc_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_SegunUndsPorcDesc.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            If CDec(sender.Text) > 0 Then
                If Grd_SegunUndPorcDesc.RowCount > 0 Then
                    ' Percentages must also rise from tier to tier. With a last row of 5%,
                    ' entering 5 is rejected and 7.5 goes on to the upper-bound check.
                    If CDec(sender.Text) <= CDec(Grd_SegunUndPorcDesc.Rows(Grd_SegunUndPorcDesc.RowCount - 1).Cells("PorcDescuento").Value) Then
                        MensajeLocal("El porcentaje de descunto no puede ser menor o igual al anterior", TIPO_MSJ.ALERTA)
                        sender.Focus()
                        sender.SelectAll()
                        Exit Sub
                    End If
                End If
            End If
            ' Any value of 100 or more is rejected, so 99.99 is the highest discount allowed.
            If CDec(sender.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                sender.Focus()
                sender.SelectAll()
                Exit Sub
            End If
            ' A valid value hands off to the add button's click handler, which adds the tier.
            Btn_AgregarSegunUndsPorcDesc.PerformClick()
        End If
    End Sub
    Private Sub Txt_SegunUndsPorcDesc_LostFocus(sender As Object, e As EventArgs) Handles Txt_SegunUndsPorcDesc.LostFocus
    End Sub

    Private Sub Btn_AgregarUndPrecio_Click(sender As Object, e As EventArgs) Handles Btn_AgregarUndPrecio.Click
        If Len(Trim(Txt_CantidadUndPrecio.Text)) = 0 Then Txt_CantidadUndPrecio.Text = 0
        If Len(Trim(Txt_PrecioUndPrecio.Text)) = 0 Then Txt_PrecioUndPrecio.Text = 0

        'Validaciones de la seccion de el grid 
        If CDec(Txt_CantidadUndPrecio.Text) = 0 Then
            MensajeLocal("La cantidad a llevar debe ser mayor a cero", TIPO_MSJ.ALERTA)
            Txt_CantidadUndPrecio.Focus()
            Txt_CantidadUndPrecio.SelectAll()
            Exit Sub
        End If
        If CDec(Txt_PrecioUndPrecio.Text) = 0 Then
            MensajeLocal("El precio a aplicar debe ser mayor a cero", TIPO_MSJ.ALERTA)
            Txt_PrecioUndPrecio.Focus()
            Txt_PrecioUndPrecio.SelectAll()
            Exit Sub
        End If
        ' This check comes after the zero test and catches what it lets through. A negative such
        ' as -5 fails here, and so does a positive smaller than 0.000001.
        If CDec(Txt_CantidadUndPrecio.Text) < 0.000001 Then
            MensajeLocal("Debe ingresar un cantidad valida", TIPO_MSJ.ALERTA)
            Txt_CantidadUndPrecio.Focus()
            Txt_CantidadUndPrecio.SelectAll()
            Exit Sub
        End If
        If CDec(Txt_PrecioUndPrecio.Text) < 0.000001 Then
            MensajeLocal("Debe ingresar un precio a aplicar válido", TIPO_MSJ.ALERTA)
            Txt_PrecioUndPrecio.Focus()
            Txt_PrecioUndPrecio.SelectAll()
            Exit Sub
        End If
        ' This applies the same strictly increasing rule as the quantity KeyDown handler, here
        ' against the grid's last row.
        If Grd_UndPrecio.RowCount > 0 Then
            If CDec(Txt_CantidadUndPrecio.Text) <= CDec(Grd_UndPrecio.Rows(Grd_UndPrecio.RowCount - 1).Cells("CantidadVenta").Value) Then
                MensajeLocal("La cantidad de unidades no puede ser menor o igual al anterior", TIPO_MSJ.ALERTA)
                Txt_CantidadUndPrecio.Focus()
                Txt_CantidadUndPrecio.SelectAll()
                Exit Sub
            End If
        End If

        Dim DatosGrid As New DataTable
        ' Rows are added to the grid's bound DataTable, not to the grid itself.
        DatosGrid = Grd_UndPrecio.DataSource

        Dim Item As DataRow
        Item = DatosGrid.NewRow
        Item("Codigo") = Txt_Codigo.Text
        ' Line numbers start at 1 and stay consecutive. The delete handler depends on this to turn
        ' NroLinea into a row index.
        Item("NroLinea") = DatosGrid.Rows.Count + 1
        Item("CantidadVenta") = Txt_CantidadUndPrecio.Text
        ' This grid holds a fixed price per quantity, so the pay-quantity and discount columns are
        ' set to zero.
        Item("CantidadPagar") = 0
        Item("PorcDescuento") = 0
        Item("PrecioPagar") = Txt_PrecioUndPrecio.Text
        DatosGrid.Rows.Add(Item)
        ' AcceptChanges marks the table's rows as unchanged after the edit.
        DatosGrid.AcceptChanges()
        ' DarFormatoUndPrecio is called after every add and every delete.
        DarFormatoUndPrecio()

        ' Both inputs are reset to 0 with two decimals, ready for the next tier.
        Txt_CantidadUndPrecio.Text = FormatNumber(0, 2)
        Txt_PrecioUndPrecio.Text = FormatNumber(0, 2)
        Txt_CantidadUndPrecio.Focus()
        Txt_CantidadUndPrecio.SelectAll()
    End Sub
    Private Sub Btn_EliminarUndPrecio_Click(sender As Object, e As EventArgs) Handles Btn_EliminarUndPrecio.Click
        Dim DatosGrid As New DataTable
        DatosGrid = Grd_UndPrecio.DataSource
        If DatosGrid.Rows.Count > 0 Then
            Try
                If Grd_UndPrecio.Rows.Count = 0 Then Exit Sub
                'Rutina para respetar el NroLinea paradespues ordenar el grid, y que el consecutivo de la columna quede en orden
                Dim Indicex As Integer = Grd_UndPrecio.CurrentRow.Cells("NroLinea").Value - 1

                DatosGrid.Rows.RemoveAt(Indicex)
                DatosGrid.AcceptChanges()

                Dim Contador As Integer = 0
                For Each Fila As DataRow In DatosGrid.Rows
                    Contador = Contador + 1
                    Fila.Item("NroLinea") = Contador
                Next
                DatosGrid.AcceptChanges()
                Grd_UndPrecio.Refresh()
            Catch ex As Exception

            End Try

        Else
            MensajeLocal("No exiten datos para eliminar.", TIPO_MSJ.ALERTA)
        End If
        ' This runs even when the table was empty and a message was shown.
        DarFormatoUndPrecio()
    End Sub
    Private Sub Txt_CantidadUndPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CantidadUndPrecio.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            ' The ordering check only applies to a positive quantity.
            If CDec(sender.Text) > 0 Then
                If Grd_UndPrecio.RowCount > 0 Then
                    If CDec(sender.Text) <= CDec(Grd_UndPrecio.Rows(Grd_UndPrecio.RowCount - 1).Cells("CantidadVenta").Value) Then
                        MensajeLocal("La cantidad de unidades no puede ser menor o igual al anterior", TIPO_MSJ.ALERTA)
                        sender.Focus()
                        sender.SelectAll()
                        Exit Sub
                    End If
                End If
            End If
            ' Enter moves on to the price, and the price box's Enter then adds the row.
            Txt_PrecioUndPrecio.Focus()
            Txt_PrecioUndPrecio.SelectAll()
        End If
    End Sub
    Private Sub Txt_CantidadUndPrecio_LostFocus(sender As Object, e As EventArgs) Handles Txt_CantidadUndPrecio.LostFocus
    End Sub
    Private Sub Txt_PrecioUndPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PrecioUndPrecio.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            ' The zero-price message is shown only when a positive quantity exists. Otherwise the
            ' add handler's own checks report the quantity first.
            If CDec(Txt_CantidadUndPrecio.Text) > 0 Then
                If CDec(sender.Text) = 0 Then
                    MensajeLocal("El precio a aplicar debe ser mayor a cero", TIPO_MSJ.ALERTA)
                    sender.Focus()
                    sender.SelectAll()
                    Exit Sub
                End If
            End If
            ' The add handler validates quantity and price again before inserting the row.
            Btn_AgregarUndPrecio.PerformClick()
        End If
    End Sub
    Private Sub Txt_PrecioUndPrecio_LostFocus(sender As Object, e As EventArgs) Handles Txt_PrecioUndPrecio.LostFocus
    End Sub
#End Region

#Region "Precio por pago en dolares"
    Private Sub Txt_CantidadListaPrecioPorPagoUSD_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CantidadListaPrecioPorPagoUSD.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            ' Zero is rejected first and gets a plain message. The next check catches negatives
            ' and values too small to use.
            If CDec(sender.Text) = 0 Then
                MensajeLocal("La cantidad de unidades debe ser mayor a cero", TIPO_MSJ.ALERTA)
                sender.Focus()
                sender.SelectAll()
                Exit Sub
            End If
            If CDec(sender.Text) < 0.000001 Then
                MensajeLocal(String.Format("La cantidad de unidades debe ser mayor a {0}", FormatNumber(0.000001, 6)), TIPO_MSJ.ALERTA)
                sender.Focus()
                sender.SelectAll()
                Exit Sub
            End If
            ' Once the quantity is valid, the price-list combo box opens straight away so a list
            ' can be picked.
            Cbo_ListaPrecioPorPagoUSD.Focus()
            Cbo_ListaPrecioPorPagoUSD.DroppedDown = True
        End If
    End Sub
    Private Sub Txt_CantidadListaPrecioPorPagoUSD_LostFocus(sender As Object, e As EventArgs) Handles Txt_CantidadListaPrecioPorPagoUSD.LostFocus
        Try
            ' Leaving the box blank writes 0 with two decimals. The Catch writes the same value if
            ' reading the text fails.
            If Len(Trim(sender.Text)) = 0 Then sender.Text = FormatNumber(0, 2)
        Catch ex As Exception
            sender.Text = FormatNumber(0, 2)
        End Try
    End Sub
#End Region

#Region "Lista de Precios Especial"
    Private Sub Txt_CantidadListaPrecioEspecial_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CantidadListaPrecioEspecial.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            ' Unlike the dollar-payment box, a valid value here does not move focus anywhere.
            e.Handled = True
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            If CDec(sender.Text) = 0 Then
                MensajeLocal("La cantidad de unidades debe ser mayor a cero", TIPO_MSJ.ALERTA)
                sender.Focus()
                sender.SelectAll()
                Exit Sub
            End If
            If CDec(sender.Text) < 0.000001 Then
                MensajeLocal(String.Format("La cantidad de unidades debe ser mayor a {0}", FormatNumber(0.000001, 6)), TIPO_MSJ.ALERTA)
                sender.Focus()
                sender.SelectAll()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub Txt_CantidadListaPrecioEspecial_LostFocus(sender As Object, e As EventArgs) Handles Txt_CantidadListaPrecioEspecial.LostFocus
        Try
            ' Blank input is written back as 0 with two decimals, the same as in the other
            ' LostFocus handlers.
            If Len(Trim(sender.Text)) = 0 Then sender.Text = FormatNumber(0, 2)
        Catch ex As Exception
            sender.Text = FormatNumber(0, 2)
        End Try
    End Sub
    Private Sub Btn_CargarListaPrecioEspecial_Click(sender As Object, e As EventArgs) Handles Btn_CargarListaPrecioEspecial.Click
        Dim Ventana As New Frm_CargaListaPreciosEspecialPromocion
        Ventana.StartPosition = FormStartPosition.CenterScreen
        ' The dialog receives a copy of DatosPromoListaPrecios. Nothing is read back from the
        ' dialog after it closes.
        Ventana.DatosPrecios = DatosPromoListaPrecios.Copy
        Ventana.ShowDialog()
        Ventana.Dispose()
    End Sub
#End Region

#Region "Pago contado efectivo"
    Private Sub Txt_PorcDescFormaPago_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcDescFormaPago.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' A blank discount counts as 0, which passes the check. Only 100 or more is rejected.
            If Len(Trim(sender.Text)) = 0 Then sender.Text = 0
            If CDec(sender.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", TIPO_MSJ.ALERTA)
                sender.Focus()
                sender.SelectAll()
                Exit Sub
            End If
            ' The payment discount has no add button; Enter moves on to picking the payment
            ' methods, as the save does when none is chosen.
            Btn_BurcarFormaPago.Focus()
        End If
    End Sub
    Private Sub Txt_PorcDescFormaPago_LostFocus(sender As Object, e As EventArgs) Handles Txt_PorcDescFormaPago.LostFocus
        Try
            If Len(Trim(sender.Text)) = 0 Then sender.Text = FormatNumber(0, 2)
        Catch ex As Exception
            sender.Text = FormatNumber(0, 2)
        End Try
    End Sub
    Private Sub Btn_BurcarFormaPago_Click(sender As Object, e As EventArgs) Handles Btn_BurcarFormaPago.Click
        Dim Ventana As New Frm_Busqueda
        Ventana.StartPosition = FormStartPosition.CenterScreen
        ' The Caso key is passed to the search form before it opens, along with its caption and
        ' label text.
        Ventana.Caso = "BUSCAR_FORMAPAGO_SELECTOR_PROMOCION"
        Ventana.Text = "Buscar Forma de Pago"
        Ventana.Lbl_Buscar.Text = "Id. Forma de Pago/Nombre"
        Ventana.Txt_Filtro.Focus()
        Ventana.ShowDialog()
        Ventana.Dispose()
    End Sub
#End Region

End Class
