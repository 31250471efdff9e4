' Code-behind for the supplier credit note form: it picks a warehouse, applies the exchange rate
' and applies a financial discount percentage, all by editing rows of the LINE table in
' DatosNotaCreditoProveedor. BuscarAlmacen fills ds_Almacen, and AsignarAlmacen must run after it
' to push that warehouse onto the lines. The rate and discount handlers run the same validation
' and recalculation on Enter and again on Leave, then call TotalizarLineas. Because each pass
' derives values from the currency's own source column, running a handler twice gives the same
' result.
#Region "Imports"

Imports ClosedXML.Excel
Imports ExcelDataReader
Imports ClosedXML
Imports System.Math

#End Region

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Metodos Generales"

#Region "Almacen"

    ''' <summary>
    ''' Starts ds_Almacen with the web-service result, then lets the modal search dialog override
    ''' it.
    ''' </summary>
    Private Sub BuscarAlmacen()

        ds_Almacen = Ws.GetParametrizacion_Almacenes_ById("0x0x0x")

        Dim Fm As New Frm_Busqueda
        Fm.StartPosition = FormStartPosition.CenterScreen
        Fm.Caso = "ALMACEN"
        Fm.Text = "Buscar Almacen"
        Fm.Lbl_Buscar.Text = "Código/Nombre"

        ' ShowDialog blocks, so Ds_GBusqueda is read only after the dialog closes.
        Fm.ShowDialog()

        ' Only a first table with rows replaces ds_Almacen; an empty or cancelled search keeps the
        ' web-service result.
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' Copy is taken because Ds_GBusqueda is reset next, which would otherwise empty
                ' the data just assigned.
                ds_Almacen = Ds_GBusqueda.Copy
            End If
        End If

        ' Clearing the shared search dataset keeps a later search from seeing these rows.
        Ds_GBusqueda.Reset()

    End Sub

    ''' <summary>
    ''' Uses only the first row of ds_Almacen; does nothing when it has no tables or rows.
    ''' </summary>
    Private Sub AsignarAlmacen()

        If ds_Almacen.Tables.Count > 0 Then
            If ds_Almacen.Tables(0).Rows.Count > 0 Then

                Txt_CodAlmacen.Text = ds_Almacen.Tables(0).Rows(0).Item("CodigoAlmacen")
                Lbl_Almacen.Text = ds_Almacen.Tables(0).Rows(0).Item("NombreAlmacen")

                Me.Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

                If DatosNotaCreditoProveedor.Tables.Count > 0 Then
                    If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                        ' Only the first line's warehouse decides whether UBICACIONES is cleared,
                        ' and the comparison ignores case and the textbox's surrounding spaces.
                        If UCase(DatosNotaCreditoProveedor.Tables("LINE").Rows(0).Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                            DatosNotaCreditoProveedor.Tables("UBICACIONES").Clear()
                        End If
                        For Each fila As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                            ' Lines whose warehouse changes lose their serial count and lot, and
                            ' take the new warehouse's location requirement.
                            If UCase(fila.Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                                fila.Item("RequiereUbicacion") = Me.Almacen.UbicacionesActivas
                                fila.Item("CantSeriales") = 0
                                fila.Item("Lote") = "N/A"
                            End If
                            fila.Item("CodAlmacen") = Txt_CodAlmacen.Text
                            fila.Item("NomAlmacen") = Lbl_Almacen.Text
                        Next
                        ' AcceptChanges marks every edited row as unchanged, so these warehouse
                        ' edits do not show up later as pending row changes.
                        Me.DatosNotaCreditoProveedor.AcceptChanges()

                        PintarCeldasEspeciales()

                    End If
                End If

            End If
        End If

    End Sub

#End Region


#End Region

#Region "1.-Encabezado"

    Private Sub Txt_Tasa_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Tasa.KeyDown

        ' SoloNum sees every key first; the rest runs only for Enter.
        Globales.SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            Try

                ' An empty or near-zero rate exits before TotalizarLineas, so totals keep the last
                ' valid rate.
                If Trim(sender.text).Length = 0 Then

                    e.SuppressKeyPress = True

                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Exit Sub

                ElseIf CDec(sender.text) = 0 Or
                        CDec(sender.text) < 0.000001 Then

                    e.SuppressKeyPress = True

                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub

                Else

                    If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                        ' In USD the USD price is the source: PrecioUsd 10 at rate 36.5 gives
                        ' Precio 365, and with FactorUM 12 Precio_UM is about 30.42.
                        If Cmb_Moneda.Text = "USD" Then

                            For Each Fila In DatosNotaCreditoProveedor.Tables("LINE").Rows
                                Fila.Item("Precio") = Fila.Item("PrecioUsd") * CDec(sender.Text)
                                Fila.Item("Precio_UM") = Fila.Item("Precio") / Fila.Item("FactorUM")
                            Next

                        Else

                            ' In any other currency Precio is the source: Precio 365 at rate 36.5
                            ' gives PrecioUsd 10.
                            For Each Fila In DatosNotaCreditoProveedor.Tables("LINE").Rows
                                Fila.Item("PrecioUsd") = Fila.Item("Precio") / CDec(sender.Text)
                                Fila.Item("PrecioUsd_UM") = Fila.Item("PrecioUsd") / Fila.Item("FactorUM")
                            Next

                        End If
                    End If

                End If

                TotalizarLineas()

            Catch ex As Exception

                e.SuppressKeyPress = True

            End Try

        End If

    End Sub

    Private Sub Txt_Tasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Tasa.KeyPress

        ' DecimalPointComa handles the decimal separator key for this box.
        Globales.DecimalPointComa(sender, e)

    End Sub

    ''' <summary>
    ''' Repeats the Enter validation but returns focus to the box on invalid input, and swallows
    ''' conversion errors silently.
    ''' </summary>
    Private Sub Txt_Tasa_Leave(sender As Object, e As EventArgs) Handles Txt_Tasa.Leave

        Try

            If Trim(sender.text).Length = 0 Then

                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub

            ElseIf CDec(sender.text) = 0 Or
                    CDec(sender.text) < 0.000001 Then

                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub

            Else

                If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                    If Cmb_Moneda.Text = "USD" Then

                        For Each Fila In DatosNotaCreditoProveedor.Tables("LINE").Rows
                            Fila.Item("Precio") = Fila.Item("PrecioUsd") * CDec(sender.Text)
                            Fila.Item("Precio_UM") = Fila.Item("Precio") / Fila.Item("FactorUM")
                        Next

                    Else

                        For Each Fila In DatosNotaCreditoProveedor.Tables("LINE").Rows
                            Fila.Item("PrecioUsd") = Fila.Item("Precio") / CDec(sender.Text)
                            Fila.Item("PrecioUsd_UM") = Fila.Item("PrecioUsd") / Fila.Item("FactorUM")
                        Next

                    End If
                End If

            End If

            TotalizarLineas()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "4.-Descuento"

    Private Sub Txt_PorcDescFin_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcDescFin.KeyDown

        Globales.SoloNum(sender, e)

        Dim Suma As Decimal

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            Try

                If Trim(sender.text).Length = 0 Then

                    ' An empty box becomes 0 and is applied to the lines like any other value.
                    sender.text = 0
                    sender.focus()

                ElseIf _
                    CDec(sender.text) > 0 AndAlso
                    CDec(sender.text) < 1 / (10 ^ 6) Then

                    MensajeLocal($"El porcentaje de descuento debe ser mayor o igual a {FormatNumber(1 / (10 ^ 6), 6)}", Globales.TipoMensaje.Advertencia)
                    sender.focus()
                    Exit Sub

                ElseIf CDec(sender.text) > 100 Then

                    ' Values over 100 are clamped rather than rejected.
                    sender.text = 100

                End If

                ' Every line receives the same header percentage, overwriting any per-line value.
                PorcDescFin = sender.text

                If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                    For Each drAux As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                        drAux.Item("PorcDescuentoFin") = PorcDescFin
                    Next
                End If

                TotalizarLineas()

                ' The sum runs after TotalizarLineas, so it reads the line amounts as they stand
                ' after that call, in the column matching the selected currency.
                If Cmb_Moneda.Text = "USD" Then
                    Suma = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFinUsd"))
                Else
                    Suma = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFin"))
                End If

                ' Shown with two decimals.
                Txt_DescuentoFin.Text = FormatNumber(Suma, 2)

            Catch ex As Exception

                ' Invalid text ends here without applying the percentage to the lines.
                e.SuppressKeyPress = True

            End Try

        End If

    End Sub

    Private Sub Txt_PorcDescFin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_PorcDescFin.KeyPress

        Globales.DecimalPointComa(sender, e)

    End Sub

    ''' <summary>
    ''' Strips the currency symbol on entry so the user edits a bare number; errors are ignored.
    ''' </summary>
    Private Sub Txt_DescuentoFin_Enter(sender As Object, e As EventArgs) Handles Txt_DescuentoFin.Enter

        Try

            sender.text = Globales.RemCurSymbol(sender.text)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the Enter handler, so leaving the box re-applies the percentage even if Enter
    ''' already did.
    ''' </summary>
    Private Sub Txt_PorcDescFin_Leave(sender As Object, e As EventArgs) Handles Txt_PorcDescFin.Leave

        Dim Suma As Decimal

        Try

            If Trim(sender.text).Length = 0 Then

                sender.text = 0
                sender.focus()

            ElseIf _
                CDec(sender.text) > 0 AndAlso
                CDec(sender.text) < 1 / (10 ^ 6) Then

                MensajeLocal($"El porcentaje de descuento debe ser mayor o igual a {FormatNumber(1 / (10 ^ 6), 6)}", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub

            ElseIf CDec(sender.text) > 100 Then

                sender.text = 100

            End If

            ' The text is assigned directly, so a clamped value reads back as 100.
            PorcDescFin = sender.text

            If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                For Each drAux As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                    drAux.Item("PorcDescuentoFin") = PorcDescFin
                Next
            End If

            TotalizarLineas()

            If Cmb_Moneda.Text = "USD" Then
                Suma = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFinUsd"))
            Else
                Suma = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFin"))
            End If

            Txt_DescuentoFin.Text = FormatNumber(Suma, 2)

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
