' Keeps the rows of the "LINE" table in DatosFactProveedor in step with the supplier invoice's
' warehouse, exchange rate and financial discount percentage. AsignarAlmacen copies the first row
' of ds_Almacen into the warehouse fields and restamps every line. When a line's warehouse
' changes, it resets that line's location, serial and lot data. The rate handlers derive one price
' from the other, and which one is derived depends on Cmb_Moneda. The discount handlers copy the
' percentage to every line. Both groups then call TotalizarLineas. Each input runs the same logic
' on Enter and on Leave.
Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless ds_Almacen holds a table with at least one row, and only that table's
    ''' first row is used.
    ''' </summary>
    Private Sub AsignarAlmacen()
        If ds_Almacen.Tables.Count > 0 Then
            If ds_Almacen.Tables(0).Rows.Count > 0 Then
                Txt_CodAlmacen.Text = ds_Almacen.Tables(0).Rows(0)("CodigoAlmacen")
                Lbl_Almacen.Text = ds_Almacen.Tables(0).Rows(0)("NombreAlmacen")
                ' Loaded before the loop because the loop reads Almacen.UbicacionesActivas for
                ' lines whose warehouse changes.
                Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

                If DatosFactProveedor.Tables.Count > 0 Then
                    If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                        With DatosFactProveedor.Tables("LINE").Rows(0)
                            ' Only the first line decides whether the whole UBICACIONES table is
                            ' cleared. The comparison ignores case, and the trimming applies only
                            ' to the textbox side.
                            If UCase(.Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                                DatosFactProveedor.Tables("UBICACIONES").Clear()
                            End If
                        End With

                        For Each x As DataRow In DatosFactProveedor.Tables("LINE").Rows
                            With x
                                ' The line's stored code is compared before the assignments below
                                ' overwrite it, so this check must stay above them.
                                If UCase(.Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                                    'Cambió de almacén
                                    x("RequiereUbicacion") = Almacen.UbicacionesActivas
                                    x("CantSeriales") = 0
                                    x("Lote") = "N/A"
                                End If
                                x("CodAlmacen") = Txt_CodAlmacen.Text
                                x("NomAlmacen") = Lbl_Almacen.Text
                            End With
                        Next

                        ' Commits the edits, so the rows are no longer marked as modified, before
                        ' PintarCeldasEspeciales repaints the grid.
                        DatosFactProveedor.AcceptChanges()

                        PintarCeldasEspeciales()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' SoloNum filters every keystroke first. Validation and price recalculation happen only on
    ''' Enter.
    ''' </summary>
    Private Sub Txt_Tasa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Tasa.KeyDown
        Globales.SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Try
                ' sender is used late-bound. Empty text is rejected with a warning, and the Enter
                ' key press is suppressed.
                If Trim(sender.text).Length = 0 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Return
                End If

                ' Any rate below 0.000001, including zero and negatives, is rejected. Text that
                ' CDec cannot convert throws and is reported by the Catch.
                If CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Return
                End If

                If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                    ' In USD mode the USD price is the source. For example, PrecioUsd 10 at rate
                    ' 36.5 gives Precio 365, and with FactorUM 12 that gives Precio_UM 30.4167.
                    If Cmb_Moneda.Text = "USD" Then
                        For Each LINEs In DatosFactProveedor.Tables("LINE").Rows
                            LINEs("Precio") = LINEs("PrecioUsd") * CDec(sender.Text)
                            LINEs("Precio_UM") = LINEs("Precio") / LINEs("FactorUM")
                        Next
                    Else
                        ' Otherwise the local price is the source. For example, Precio 365 at rate
                        ' 36.5 gives PrecioUsd 10, which is then divided by FactorUM.
                        For Each LINEs In DatosFactProveedor.Tables("LINE").Rows
                            LINEs("PrecioUsd") = LINEs("Precio") / CDec(sender.Text)
                            LINEs("PrecioUsd_UM") = LINEs("PrecioUsd") / LINEs("FactorUM")

                        Next
                    End If
                End If

                ' Runs only after every line has its recalculated prices.
                TotalizarLineas()
            Catch ex As Exception
                ' Covers conversion errors and any error raised while dividing by FactorUM, and
                ' shows the message as a warning.
                e.SuppressKeyPress = True
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            End Try

        End If
    End Sub
    Private Sub Txt_Tasa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Tasa.KeyPress
        Globales.DecimalPointComa(sender, e)
    End Sub
    ''' <summary>
    ''' Repeats the Enter logic. On invalid input, focus goes back to the box.
    ''' </summary>
    Private Sub Txt_Tasa_Leave(sender As Object, e As System.EventArgs) Handles Txt_Tasa.Leave
        Try
            If Trim(sender.text).Length = 0 Then
                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Return
            End If
            If CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Return
            End If


            If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                If Cmb_Moneda.Text = "USD" Then
                    For Each LINEs In DatosFactProveedor.Tables("LINE").Rows
                        LINEs("Precio") = LINEs("PrecioUsd") * CDec(sender.Text)
                        LINEs("Precio_UM") = LINEs("Precio") / LINEs("FactorUM")
                    Next
                Else
                    For Each LINEs In DatosFactProveedor.Tables("LINE").Rows
                        LINEs("PrecioUsd") = LINEs("Precio") / CDec(sender.Text)
                        LINEs("PrecioUsd_UM") = LINEs("PrecioUsd") / LINEs("FactorUM")
                    Next
                End If
            End If

            TotalizarLineas()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub
    ''' <summary>
    ''' Empty text becomes 0. Values above 0 but below 0.000001 are rejected. Values above 100 are
    ''' clamped, so 150 becomes 100.
    ''' </summary>
    Private Sub Txt_PorcDescFin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorcDescFin.KeyDown
        Globales.SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Try
                If Trim(sender.text).Length = 0 Then
                    ' Returns before the lines are touched, so on this path they keep their
                    ' previous percentage.
                    sender.text = 0
                    sender.focus()
                    Return
                End If
                If CDec(sender.text) > 0 AndAlso CDec(sender.text) < 0.000001 Then
                    MensajeLocal(String.Format("El porcentaje de descuento debe ser mayor o igual a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    sender.focus()
                    Return
                End If
                If CDec(sender.text) > 100 Then
                    sender.text = 100
                End If
                ' Stored in the form-level PorcDescFin and copied to every line before totalling.
                PorcDescFin = sender.text

                If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                    For Each x As DataRow In DatosFactProveedor.Tables("LINE").Rows
                        x("PorcDescuentoFin") = PorcDescFin
                    Next
                End If

                TotalizarLineas()

                ' Sums the per-line discount column that matches the invoice currency after
                ' TotalizarLineas has run. Field(Of Decimal) throws on a null cell, and the Catch
                ' reports it.
                Dim DescFin As Decimal
                If Cmb_Moneda.Text = "USD" Then
                    DescFin = DatosFactProveedor.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoDescuentoFinUsd"))
                Else
                    DescFin = DatosFactProveedor.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoDescuentoFin"))
                End If
                Txt_DescuentoFin.Text = FormatNumber(DescFin, 2)

            Catch ex As Exception
                e.SuppressKeyPress = True
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            End Try

        End If
    End Sub
    Private Sub Txt_PorcDescFin_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_PorcDescFin.KeyPress
        Globales.DecimalPointComa(sender, e)

    End Sub
    ''' <summary>
    ''' Removes the currency symbol when the box is entered, so the amount shows as a plain number.
    ''' Any failure is ignored.
    ''' </summary>
    Private Sub Txt_DescuentoFin_Enter(sender As Object, e As System.EventArgs) Handles Txt_DescuentoFin.Enter
        Try
            sender.text = Globales.RemCurSymbol(sender.text)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Repeats the Enter logic of Txt_PorcDescFin_KeyDown, including the clamp to 100 and the
    ''' recalculation of the discount total.
    ''' </summary>
    Private Sub Txt_PorcDescFin_Leave(sender As Object, e As System.EventArgs) Handles Txt_PorcDescFin.Leave
        Try
            If Trim(sender.text).Length = 0 Then
                sender.text = 0
                sender.focus()
                Return
            End If
            If CDec(sender.text) > 0 AndAlso CDec(sender.text) < 0.000001 Then
                MensajeLocal(String.Format("El porcentaje de descuento debe ser mayor o igual a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                sender.focus()
                Return
            End If
            If CDec(sender.text) > 100 Then
                sender.text = 100
            End If
            PorcDescFin = sender.text

            If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                For Each x As DataRow In DatosFactProveedor.Tables("LINE").Rows
                    x("PorcDescuentoFin") = PorcDescFin
                Next
            End If

            TotalizarLineas()

            Dim DescFin As Decimal
            If Cmb_Moneda.Text = "USD" Then
                DescFin = DatosFactProveedor.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoDescuentoFinUsd"))
            Else
                DescFin = DatosFactProveedor.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoDescuentoFin"))
            End If
            Txt_DescuentoFin.Text = FormatNumber(DescFin, 2)


        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

End Class
