''' <summary>
''' Numeric entry dialog that edits one value in a row of a table held by another form, then
''' recomputes that row's dependent columns. A caller sets Caso (which field to edit), Fila (the row
''' index) and, when needed, PermiteDecimal, then shows the form. Accepting (button, F2 or Enter)
''' runs Btn_Guardar_Click. It validates txt_filtro for the chosen case, writes into that form's
''' DataSet or grid, and usually calls the form's Totalizar, TotalizarLineas or TotalizarDocumentos
''' before closing. A failed check shows a red banner through MensajeLocal, which Timer1 later
''' hides, and leaves the dialog open for another try. Timer2 fires once shortly after loading to
''' focus and select the input.
''' </summary>
Public Class Frm_Monto


    ''' <summary>
    ''' Selects the branch of Btn_Guardar_Click that validates and stores the entry. With the empty
    ''' default, or any string not listed there, Accept matches no Case: nothing is written and the
    ''' dialog stays open.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Row index into the target table or grid of the case being edited. In the cost cases for
    ''' goods entry, supplier invoice and supplier credit note, -1 means no line exists yet, and the
    ''' value goes to that form's Txt_Costo instead of a row.
    ''' </summary>
    Public Fila As Integer

    Public FechaFactManual As DateTime
    Public Cantidad As String
    ''' <summary>
    ''' Form-level shortcuts: Escape cancels and F2 accepts, both by clicking the buttons so the
    ''' same handlers run. Keys pressed while txt_filtro has focus reach this form handler only when
    ''' the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub Texto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.Escape
                Btn_Cancelar.PerformClick()
            Case Keys.F2
                Btn_Aceptar.PerformClick()
        End Select
    End Sub
    ''' <summary>
    ''' The first focus and select-all is deferred to Timer2 after 100 ms, so it runs once the form
    ''' is on screen rather than during Load.
    ''' </summary>
    Private Sub Monto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer2.Enabled = True
        Timer2.Interval = 100
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Every close, whether after a successful Accept or a Cancel, disposes this instance. Caso,
    ''' Fila and PermiteDecimal must therefore be set again on whichever instance is shown next.
    ''' </summary>
    Private Sub Frm_Monto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Dispatches on Caso. Each branch first checks that the text is not empty, then applies its
    ''' own range rules, and on any failure shows a warning, refocuses txt_filtro and exits, keeping
    ''' the dialog open. On success it writes into another form's data at row Fila, recomputes the
    ''' derived columns in a fixed order (each line reads values the previous lines just stored),
    ''' calls that form's totalling method, then closes. The text is converted with CDec or CDbl
    ''' each time it is read, so every read sees the same current text.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Select Case Caso

            '====================================================================
            '==========================RETENCIONES IVA===========================
            Case "PORC_RETENCION"
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar una tasa de rentencion", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Together with the next check, the rate must lie strictly between 0 and 100: 12
                ' or 75 is accepted, while 0, -3 and 100 are all rejected.
                If CDec(txt_filtro.Text) <= 0 Then
                    MensajeLocal("La tasa ingresada debe ser mayor cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    txt_filtro.SelectAll()
                    Exit Sub
                End If

                If CDec(txt_filtro.Text) >= 100 Then
                    MensajeLocal("La tasa ingresada no puede ser mayor o igual a 100%", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    txt_filtro.SelectAll()
                    Exit Sub
                End If

                ' Only the Porcentaje cell of table 0 is changed; nothing is recalculated and no
                ' totalling method is called, so the dialog closes right after the write.
                Frm_MaestroRetenciones.DatosRetenciones.Tables(0).Rows(Fila)("Porcentaje") = CDec(txt_filtro.Text)
                Me.Close()

                '====================================================================
                '==============================RETENCION ISLR========================
            Case "BASE_MINIMA_RETENCION"
                ' Only emptiness is checked for the minimum base, so zero or any other number that
                ' passes the key filter is stored as typed.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar una base minima", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_MaestroRetenciones.DatosRetenciones.Tables(0).Rows(Fila)("BaseMinima") = CDec(txt_filtro.Text)
                Me.Close()

            Case "SUSTRAENDO_RETENCION"
                ' As with the minimum base, the subtrahend has no range rule beyond being
                ' non-empty.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto de sustraendo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_MaestroRetenciones.DatosRetenciones.Tables(0).Rows(Fila)("Sustraendo") = CDec(txt_filtro.Text)
                Me.Close()

            Case "PORC_BASE_IMPONIBLE_RETENCION"
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar el porcetaje de base imponible", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Unlike PORC_RETENCION, only an upper limit is enforced and it is inclusive: 100
                ' is accepted, 100.5 is rejected, and there is no lower-bound check here.
                If CDec(txt_filtro.Text) > 100 Then
                    MensajeLocal("La tasa ingresada no puede ser mayor al 100%", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    txt_filtro.SelectAll()
                    Exit Sub
                End If
                Frm_MaestroRetenciones.DatosRetenciones.Tables(0).Rows(Fila)("PorcBaseImponible") = CDec(txt_filtro.Text)
                Me.Close()

                '====================================================================
                '=========================DENOMINACIONES DE ARQUEO===================
            Case "CANTIDAD_MONEDAS_ARQUEO"
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar una cantidad valida", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' The line total is the typed count times the coin or note value already in the
                ' row. For example, 15 pieces of ValorMoneda 20 store Cantidad 15 and Total 300.
                ' Cantidad is written first, but Total uses the typed value directly, so the order
                ' does not matter here.
                Frm_DenominacionesArqueo.Dt_Monedas.Rows(Fila)("Cantidad") = CDec(txt_filtro.Text)
                Frm_DenominacionesArqueo.Dt_Monedas.Rows(Fila)("Total") = CDec(txt_filtro.Text) * Frm_DenominacionesArqueo.Dt_Monedas.Rows(Fila)("ValorMoneda")
                Me.Close()


                '====================================================================
                '=========================TRANSACCIONES BANCARIAS DE ARQUEO===================
            Case "CANTIDAD_TRANSBANCARIA_ARQUEO"
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un Monto valido", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' For bank transactions the typed amount is the line Total itself; no count or
                ' unit value is involved.
                Frm_BancoArqueo.Dt_TransaccionesBanco.Rows(Fila)("Total") = CDec(txt_filtro.Text)
                Me.Close()

                '====================================================================
                '==================================MAESTRO DE ARTICULOS STOCK MINIMO =================
            Case "STOCK_MINIMO_MAESTRA_ART"
                ' IsNullOrWhiteSpace also rejects text made only of spaces, which the TextLength
                ' checks of other branches would let through.
                If String.IsNullOrWhiteSpace(txt_filtro.Text) Then
                    MensajeLocal("Debe ingresar el stock mínimo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' With decimals allowed, a positive value below 0.000001 is rejected, for example
                ' 0.0000005. Zero passes because of the "> 0" clause, so a minimum of 0 can be
                ' stored.
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) > 0 AndAlso CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal(String.Format("El stock mínimo debe ser mayor a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                With Frm_MaestroArticulos.DatosArticulo.Tables("ART_ALMACENES").Rows(Fila)
                    ' The minimum is compared with StockMax only when both are positive, so a
                    ' StockMax of 0 skips the comparison. For example, with StockMax 40, a minimum
                    ' of 50 is rejected and 40 is accepted (strict comparison). With StockMax 0,
                    ' 50 is accepted.
                    If CDec(txt_filtro.Text) > 0 AndAlso .Item("StockMax") > 0 AndAlso CDec(txt_filtro.Text) > .Item("StockMax") Then
                        MensajeLocal("El stock mínimo no puede ser mayor al stock máximo", Globales.TipoMensaje.Advertencia)
                        txt_filtro.Focus()
                        Exit Sub
                    Else
                        .Item("StockMin") = CDec(txt_filtro.Text)
                    End If
                End With
                Me.Close()

                '====================================================================
                '==================================MAESTRO DE ARTICULOS STOCK MAXIMO =================
            Case "STOCK_MAXIMO_MAESTRA_ART"
                If String.IsNullOrWhiteSpace(txt_filtro.Text) Then
                    MensajeLocal("Debe ingresar el stock máximo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Same lower-bound rule as the minimum: positive values under 0.000001 are
                ' refused, and zero is allowed.
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) > 0 AndAlso CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal(String.Format("El stock máximo debe ser mayor a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                With Frm_MaestroArticulos.DatosArticulo.Tables("ART_ALMACENES").Rows(Fila)
                    ' A positive maximum may not be below StockMin; equality is allowed. With
                    ' StockMin 10, a maximum of 5 is rejected and 10 or 12 is accepted. A maximum
                    ' of 0 skips the comparison and is always stored.
                    If CDec(txt_filtro.Text) > 0 AndAlso CDec(txt_filtro.Text) < .Item("StockMin") Then
                        MensajeLocal("El stock máximo debe ser mayor al stock mínimo", Globales.TipoMensaje.Advertencia)
                        txt_filtro.Focus()
                        Exit Sub
                    Else
                        .Item("StockMax") = CDec(txt_filtro.Text)
                    End If
                End With
                Me.Close()

                '====================================================================
            Case "CANTIDAD_COMBO"
                ' Changing the quantity keeps the USD unit price and rebuilds everything else from
                ' it. Example with PreciocomboDolares 4, Cantidad 3, PorcImpuesto 16 and TasaUsd
                ' 36: SubTotalDolares 12, MontoImpuestoUsd 1.92, TotalUsd 13.92, SubTotalBolivares
                ' 432, MontoImpuestoBs 69.12, TotalBs 501.12.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Cantidad must be stored before the next lines, since they read it back from the
                ' row rather than from the text box.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("Cantidad") = CDec(txt_filtro.Text)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                ' The bolivar columns are always the USD figures times
                ' Globales.ConfigPOS.TasaCambio.TasaUsd, so all Bs values on the line follow from
                ' the USD values and the current rate.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad") * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                ' Totalizar is called only after every column of the line is updated, so it reads
                ' the recomputed values.
                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "PRECIO_BASE_COMBO"
                ' The typed value is the tax-exclusive unit price in bolivares. It is turned into
                ' USD by dividing by TasaUsd, and every other column is rebuilt from that USD
                ' price.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboBolivares") = CDec(txt_filtro.Text)
                ' Example with TasaUsd 36: 180 Bs gives PreciocomboDolares 5. With Cantidad 2 and
                ' PorcImpuesto 16, the line becomes SubTotalDolares 10, MontoImpuestoUsd 1.6,
                ' TotalUsd 11.6, TotalBs 417.6.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboBolivares") / Globales.ConfigPOS.TasaCambio.TasaUsd

                ' SubTotalBolivares is recomputed from the USD price times the rate instead of
                ' copying the typed bolivares, so it matches the rest of the line, up to rounding
                ' of the division above.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad") * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                ' The tax-inclusive unit price is the base price plus its tax: 5 USD at 16% gives
                ' PrecioVentaDolares 5.8, and at TasaUsd 36 PrecioventaBolivares 208.8.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioventaBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "PRECIO_USD_BASE_COMBO"
                ' The same recalculation as PRECIO_BASE_COMBO, except the typed unit price is in
                ' USD and the bolivar price is derived by multiplying by TasaUsd instead of
                ' dividing.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboDolares") = CDec(txt_filtro.Text)
                ' Example with TasaUsd 36: typing 5 stores PreciocomboDolares 5 and
                ' PreciocomboBolivares 180. With Cantidad 2 and 16% tax, the totals match the
                ' bolivar case: TotalUsd 11.6 and TotalBs 417.6.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboDolares") * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad") * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioventaBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "PRECIO_PVP_COMBO"
                ' Here the typed value is the tax-inclusive unit sale price in bolivares. The base
                ' price is recovered by converting to USD and then removing the tax.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioventaBolivares") = CDec(txt_filtro.Text)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioventaBolivares") / Globales.ConfigPOS.TasaCambio.TasaUsd
                ' The tax is removed by dividing by (1 + PorcImpuesto/100). With TasaUsd 40,
                ' typing 232 Bs gives PrecioVentaDolares 5.8. At 16% tax, PreciocomboDolares is
                ' 5.8 / 1.16 = 5 and PreciocomboBolivares is 200.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd

                ' From the recovered base price on, the steps match the base-price cases: subtotal
                ' from price times Cantidad, then tax, then totals.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad") * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "PRECIO_USD_PVP_COMBO"
                ' Same as PRECIO_PVP_COMBO but the tax-inclusive price is typed in USD. For
                ' example, 11.6 USD at 16% tax gives a base price of 10 USD. At TasaUsd 40,
                ' PrecioventaBolivares becomes 464 and PreciocomboBolivares 400.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") = CDec(txt_filtro.Text)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioventaBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PreciocomboBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PrecioVentaDolares") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad") * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "SUBTOTAL_LINEA_COMBO"
                ' The typed value is the whole line subtotal in bolivares; the unit price is then
                ' derived by dividing by the row's existing Cantidad.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalBolivares") = CDec(txt_filtro.Text)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalBolivares") / Globales.ConfigPOS.TasaCambio.TasaUsd

                ' Cantidad is the divisor, so the row must already hold a nonzero quantity. With
                ' TasaUsd 40, typing 400 Bs gives SubTotalDolares 10, and with Cantidad 4 the unit
                ' price PreciocomboDolares becomes 2.5.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                ' Tax is applied to the line subtotal, not to the unit price. A 10 USD subtotal at
                ' 16% gives MontoImpuestoUsd 1.6 and TotalUsd 11.6.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioventaBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "SUBTOTAL_LINEA_USD_COMBO"
                ' Same as SUBTOTAL_LINEA_COMBO, with the subtotal typed in USD. SubTotalBolivares
                ' is then the typed value times TasaUsd.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalDolares") = CDec(txt_filtro.Text)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalBolivares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("SubTotalDolares") * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioventaBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") + Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "TOTAL_LINEA_COMBO"
                ' The typed value is the tax-inclusive line total in bolivares. The tax is removed
                ' from it to get the subtotal, and the unit price is the subtotal over Cantidad.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("TotalBs") = CDec(txt_filtro.Text)
                ' TotalBs keeps the typed value and TotalUsd comes only from it; unlike the other
                ' combo cases, neither total is recomputed at the end of this branch.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("TotalUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("TotalBs") / Globales.ConfigPOS.TasaCambio.TasaUsd

                ' Example with TasaUsd 40 and 16% tax: 464 Bs gives TotalUsd 11.6, SubTotalDolares
                ' 11.6 / 1.16 = 10 and SubTotalBolivares 400. With Cantidad 2, PreciocomboDolares
                ' is 5.
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioventaBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================

            Case "TOTAL_LINEA_USD_COMBO"
                ' Same derivation as TOTAL_LINEA_COMBO, with the total typed in USD; TotalBs is
                ' the typed amount times TasaUsd.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("TotalUsd") = CDec(txt_filtro.Text)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("TotalBs") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("TotalUsd") * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("TotalUsd") / (1 + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") / Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("Cantidad")) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoUsd") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("MontoImpuestoBs") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("SubTotalDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioVentaDolares") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PrecioventaBolivares") = (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") + (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PreciocomboDolares") * (Frm_Combos.DatosCombo.Tables(1).Rows(Fila).Item("PorcImpuesto") / 100))) * Globales.ConfigPOS.TasaCambio.TasaUsd

                Frm_Combos.Totalizar()
                Me.Close()

                '====================================================================
            Case "CANTIDAD_ORDEN_COMPRA_MERCANCIA"
                ' Len(Trim(...)) treats text made only of spaces as empty, like
                ' IsNullOrWhiteSpace.
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' With PermiteDecimal, anything below 0.000001 is rejected, including zero and
                ' negative values. When PermiteDecimal is False, this check is skipped and the
                ' next one rejects exact zero only.
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' The currency in the purchase order's Cmb_Moneda decides which cost column is the
                ' source. With "USD" the costs are built from CostoOM and converted to bolivares
                ' with Txt_Tasa. Any other text builds from CostoBs and divides by Txt_Tasa.
                If Frm_OrdenCompra.Cmb_Moneda.Text = "USD" Then
                    With Frm_OrdenCompra.ds_Orden.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        ' The pending quantity is reset to the newly typed quantity, in both
                        ' units.
                        .Item("CantPendiente") = CDec(txt_filtro.Text)
                        ' Quantities are also kept in the unit-of-measure scale: 3 units with
                        ' FactorUM 12 give CantidadXUndMed 36.
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        .Item("CantPendienteXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        ' The unit total cost adds the transport, tax and other rates as
                        ' percentages on top of the cost. Example: CostoOM 10 with 5, 16 and 2
                        ' gives 10 × 1.23 = 12.3. At Txt_Tasa 40 that is 492 Bs, and with Cantidad
                        ' 3 the totals are TotalOM 36.9 and TotalBs 1476.
                        .Item("CostoUnitarioTotalOM") = .Item("CostoOM") * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                        .Item("CostoUnitarioTotalBs") = .Item("CostoUnitarioTotalOM") * CDec(Frm_OrdenCompra.Txt_Tasa.Text)
                        .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                        .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                    End With
                Else
                    With Frm_OrdenCompra.ds_Orden.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantPendiente") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        .Item("CantPendienteXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        ' In the bolivar branch the surcharged unit cost is computed in bolivares
                        ' first, and the other-currency figure is that result divided by Txt_Tasa.
                        .Item("CostoUnitarioTotalBs") = .Item("CostoBs") * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                        .Item("CostoUnitarioTotalOM") = .Item("CostoUnitarioTotalBs") / CDec(Frm_OrdenCompra.Txt_Tasa.Text)
                        .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                        .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                    End With
                End If
                ' The order's TotalizarLineas runs after the row holds the new quantities and
                ' totals.
                Frm_OrdenCompra.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "COSTO_ORDEN_COMPRA_MERCANCIA"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' Zero is rejected here, and the next check, done in Double, also rejects anything
                ' below 0.000001, including negative costs. Both checks show the same message.
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' In USD mode the typed cost is CostoOM and CostoBs is derived with Txt_Tasa.
                ' Per-unit-of-measure costs divide by FactorUM: a 24 USD cost with FactorUM 12
                ' gives CostoOM_UM 2. Cantidad is left as it is and only multiplies into the
                ' totals.
                If Frm_OrdenCompra.Cmb_Moneda.Text = "USD" Then
                    With Frm_OrdenCompra.ds_Orden.Tables("LINE").Rows(Fila)
                        .Item("CostoOM") = CDec(txt_filtro.Text)
                        .Item("CostoBs") = CDec(txt_filtro.Text) * CDec(Frm_OrdenCompra.Txt_Tasa.Text)
                        .Item("Costo_UM") = .Item("CostoBs") / .Item("FactorUM")
                        .Item("CostoOM_UM") = .Item("CostoOM") / .Item("FactorUM")
                        .Item("CostoUnitarioTotalOM") = CDec(txt_filtro.Text) * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                        .Item("CostoUnitarioTotalBs") = .Item("CostoUnitarioTotalOM") * CDec(Frm_OrdenCompra.Txt_Tasa.Text)
                        .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                        .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                    End With
                Else
                    With Frm_OrdenCompra.ds_Orden.Tables("LINE").Rows(Fila)
                        ' In bolivar mode the roles swap: CostoBs is the typed value and CostoOM
                        ' is it divided by Txt_Tasa. The surcharged unit cost is then built on the
                        ' bolivar side.
                        .Item("CostoOM") = CDec(txt_filtro.Text) / CDec(Frm_OrdenCompra.Txt_Tasa.Text)
                        .Item("CostoBs") = CDec(txt_filtro.Text)
                        .Item("Costo_UM") = .Item("CostoBs") / .Item("FactorUM")
                        .Item("CostoOM_UM") = .Item("CostoOM") / .Item("FactorUM")
                        .Item("CostoUnitarioTotalBs") = CDec(txt_filtro.Text) * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                        .Item("CostoUnitarioTotalOM") = .Item("CostoUnitarioTotalBs") / CDec(Frm_OrdenCompra.Txt_Tasa.Text)
                        .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                        .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                    End With
                End If
                Frm_OrdenCompra.TotalizarLineas()
                Me.Close()


                '====================================================================
            Case "CANTIDAD_ENTRADA_MERCANCIA"
                ' Same quantity rules and surcharge formula as the purchase-order quantity case,
                ' applied to the goods-entry form's LINE table; no pending quantity is kept here.
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If Frm_EntradaDeMercancia.Cmb_Moneda.Text = "USD" Then
                    With Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        ' With CostoOM 10, rates 5, 16 and 2, Txt_Tasa 40 and Cantidad 3:
                        ' CostoUnitarioTotalOM 12.3, CostoUnitarioTotalBs 492, TotalOM 36.9,
                        ' TotalBs 1476.
                        .Item("CostoUnitarioTotalOM") = .Item("CostoOM") * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                        .Item("CostoUnitarioTotalBs") = .Item("CostoUnitarioTotalOM") * CDec(Frm_EntradaDeMercancia.Txt_Tasa.Text)
                        .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                        .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                    End With
                Else
                    With Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        .Item("CostoUnitarioTotalBs") = .Item("CostoBs") * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                        .Item("CostoUnitarioTotalOM") = .Item("CostoUnitarioTotalBs") / CDec(Frm_EntradaDeMercancia.Txt_Tasa.Text)
                        .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                        .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                    End With
                End If
                Frm_EntradaDeMercancia.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "COSTO_ENTRADA_MERCANCIA"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' The same two-step positivity rule as the purchase-order cost: exact zero, then
                ' anything under 0.000001 in Double.
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If


                ' With Fila -1 no LINE row is touched. The cost goes into the entry form's
                ' Txt_Costo, and ContinuarAgregarArticulo is set to True on both Frm_EntradaSerial
                ' and Frm_EntradaLotes. TotalizarLineas is called only in the row branch.
                If Fila = -1 Then
                    ' The Decimal is assigned to a Text property, so Visual Basic converts it to a
                    ' string in the current culture's number format.
                    Frm_EntradaDeMercancia.Txt_Costo.Text = CDec(txt_filtro.Text)
                    Frm_EntradaSerial.ContinuarAgregarArticulo = True
                    Frm_EntradaLotes.ContinuarAgregarArticulo = True
                Else
                    ' For an existing row, the cost columns are rebuilt exactly as in
                    ' COSTO_ORDEN_COMPRA_MERCANCIA, using the goods-entry form's Cmb_Moneda and
                    ' Txt_Tasa.
                    If Frm_EntradaDeMercancia.Cmb_Moneda.Text = "USD" Then
                        With Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Rows(Fila)
                            .Item("CostoOM") = CDec(txt_filtro.Text)
                            .Item("CostoBs") = CDec(txt_filtro.Text) * CDec(Frm_EntradaDeMercancia.Txt_Tasa.Text)
                            .Item("Costo_UM") = .Item("CostoBs") / .Item("FactorUM")
                            .Item("CostoOM_UM") = .Item("CostoOM") / .Item("FactorUM")
                            .Item("CostoUnitarioTotalOM") = CDec(txt_filtro.Text) * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                            .Item("CostoUnitarioTotalBs") = .Item("CostoUnitarioTotalOM") * CDec(Frm_EntradaDeMercancia.Txt_Tasa.Text)
                            .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                            .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                        End With
                    Else
                        With Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Rows(Fila)
                            .Item("CostoOM") = CDec(txt_filtro.Text) / CDec(Frm_EntradaDeMercancia.Txt_Tasa.Text)
                            .Item("CostoBs") = CDec(txt_filtro.Text)
                            .Item("Costo_UM") = .Item("CostoBs") / .Item("FactorUM")
                            .Item("CostoOM_UM") = .Item("CostoOM") / .Item("FactorUM")
                            .Item("CostoUnitarioTotalBs") = CDec(txt_filtro.Text) * (1 + (.Item("AlicuotaTransporte") / 100) + (.Item("AlicuotaImpuesto") / 100) + (.Item("AlicuotaOtros") / 100))
                            .Item("CostoUnitarioTotalOM") = .Item("CostoUnitarioTotalBs") / CDec(Frm_EntradaDeMercancia.Txt_Tasa.Text)
                            .Item("TotalBs") = .Item("CostoUnitarioTotalBs") * .Item("Cantidad")
                            .Item("TotalOM") = .Item("CostoUnitarioTotalOM") * .Item("Cantidad")
                        End With
                    End If
                    Frm_EntradaDeMercancia.TotalizarLineas()
                End If
                Me.Close()

                '====================================================================
            Case "CANTIDAD_AJUSTE_INVENTARIO_MERCANCIA"
                ' Quantity rules match the other merchandise cases: empty text, sub-0.000001
                ' values when decimals are allowed, and exact zero are rejected.
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                With Frm_AjusteInventario.DatosAjuste.Tables("LINE").Rows(Fila)
                    .Item("Cantidad") = CDec(txt_filtro.Text)
                    .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    ' The projected stock moves by the quantity in units of measure. When
                    ' Cbo_TipoDoc's selected value is "EMI" (compared case-insensitively), it is
                    ' added; for any other type it is subtracted. For example, Existencia 100 with
                    ' Cantidad 2 and FactorUM 6 gives 112 under EMI and 88 otherwise.
                    .Item("StockFinal") = .Item("Existencia") + If(UCase(Frm_AjusteInventario.Cbo_TipoDoc.SelectedValue) = "EMI", .Item("CantidadXUndMed"), .Item("CantidadXUndMed") * -1)
                    ' Totals use Cantidad, not CantidadXUndMed: Costo 5 and Cantidad 2 give Total
                    ' 10.
                    .Item("Total") = .Item("Costo") * .Item("Cantidad")
                    .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                End With
                Frm_AjusteInventario.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "STOCK_FINAL_AJUSTE_INVENTARIO_MERCANCIA"
                ' Here the user types the target stock and the adjustment quantity is derived from
                ' it, the reverse of CANTIDAD_AJUSTE_INVENTARIO_MERCANCIA.
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' Unlike the quantity cases, zero is not rejected separately when PermiteDecimal
                ' is False, so a final stock of 0 passes in that mode.
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("El Stock Final del artículo debe ser mayor a {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' For document type "SPI", the final stock may not exceed current Existencia: with
                ' Existencia 50, a final of 60 is rejected and 30 is accepted.
                If UCase(Frm_AjusteInventario.Cbo_TipoDoc.SelectedValue) = "SPI" Then
                    If CDec(txt_filtro.Text) > Frm_AjusteInventario.DatosAjuste.Tables("LINE").Rows(Fila)("Existencia") Then
                        MensajeLocal("El Stock Final no puede ser mayor a la existencia en ajustes de salida de inventario", Globales.TipoMensaje.Advertencia)
                        txt_filtro.Focus()
                        Exit Sub
                    End If

                End If

                With Frm_AjusteInventario.DatosAjuste.Tables("LINE").Rows(Fila)
                    .Item("StockFinal") = CDec(txt_filtro.Text)
                    ' The quantity is the stock difference, signed so an EMI increase or an SPI
                    ' decrease comes out positive. For example, EMI with Existencia 40 and final
                    ' 52 gives 12, and SPI with Existencia 40 and final 30 gives (30 − 40) × −1 =
                    ' 10.
                    .Item("Cantidad") = (.Item("StockFinal") - .Item("Existencia")) * If(UCase(Frm_AjusteInventario.Cbo_TipoDoc.SelectedValue) = "EMI", 1, -1)
                    ' CantidadXUndMed is derived from the new Cantidad here, and Total and
                    ' TotalUsd then use Cantidad as in the quantity case.
                    .Item("CantidadXUndMed") = .Item("Cantidad") * .Item("FactorUM")
                    .Item("Total") = .Item("Costo") * .Item("Cantidad")
                    .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                End With
                Frm_AjusteInventario.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "COSTO_AJUSTE_INVENTARIO_MERCANCIA"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Costo holds the bolivar cost and CostoUsd the USD cost. The adjustment form's
                ' Cmb_Moneda decides which one is the typed value and which is derived through
                ' Txt_Tasa.
                With Frm_AjusteInventario.DatosAjuste.Tables("LINE").Rows(Fila)
                    If Frm_AjusteInventario.Cmb_Moneda.Text = "USD" Then
                        .Item("CostoUsd") = CDec(txt_filtro.Text)
                        .Item("Costo") = CDec(txt_filtro.Text) * CDec(Frm_AjusteInventario.Txt_Tasa.Text)
                    Else
                        ' For example, with Txt_Tasa 40, typing 200 in bolivar mode stores Costo
                        ' 200 and CostoUsd 5. In USD mode, typing 5 gives the same pair.
                        .Item("CostoUsd") = CDec(txt_filtro.Text) / CDec(Frm_AjusteInventario.Txt_Tasa.Text)
                        .Item("Costo") = CDec(txt_filtro.Text)
                    End If
                    ' The per-unit-of-measure costs and the totals are recomputed after both
                    ' currency branches, so each path leaves the line with the same set of fields
                    ' consistent.
                    .Item("Costo_UM") = .Item("Costo") / .Item("FactorUM")
                    .Item("CostoUsd_UM") = .Item("CostoUsd") / .Item("FactorUM")
                    .Item("Total") = .Item("Costo") * .Item("Cantidad")
                    .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                End With
                Frm_AjusteInventario.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "CANTIDAD_TRASLADOS_MERCANCIA"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Both branches write the same four columns from the row's stored Costo and
                ' CostoUsd, so the selected currency does not change the result of a quantity
                ' edit.
                If Frm_TrasladoMercancia.Cmb_Moneda.Text = "USD" Then
                    With Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        ' With Costo 80, CostoUsd 2 and a new Cantidad of 3, Total becomes 240 and
                        ' TotalUsd 6.
                        .Item("Total") = .Item("Costo") * .Item("Cantidad")
                        .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                    End With
                Else
                    With Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                        .Item("Total") = .Item("Costo") * .Item("Cantidad")
                        .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                    End With
                End If
                Frm_TrasladoMercancia.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "COSTO_TRASLADOS_MERCANCIA"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' The transfer cost is split into bolivar and USD columns the same way as in the
                ' adjustment case, using the transfer form's Cmb_Moneda and Txt_Tasa, then divided
                ' by FactorUM and multiplied by Cantidad.
                If Frm_TrasladoMercancia.Cmb_Moneda.Text = "USD" Then
                    With Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Rows(Fila)
                        .Item("CostoUsd") = CDec(txt_filtro.Text)
                        .Item("Costo") = CDec(txt_filtro.Text) * CDec(Frm_TrasladoMercancia.Txt_Tasa.Text)
                        .Item("Costo_UM") = .Item("Costo") / .Item("FactorUM")
                        .Item("CostoUsd_UM") = .Item("CostoUsd") / .Item("FactorUM")
                        .Item("Total") = .Item("Costo") * .Item("Cantidad")
                        .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                    End With
                Else
                    With Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Rows(Fila)
                        .Item("CostoUsd") = CDec(txt_filtro.Text) / CDec(Frm_TrasladoMercancia.Txt_Tasa.Text)
                        .Item("Costo") = CDec(txt_filtro.Text)
                        .Item("Costo_UM") = .Item("Costo") / .Item("FactorUM")
                        .Item("CostoUsd_UM") = .Item("CostoUsd") / .Item("FactorUM")
                        .Item("Total") = .Item("Costo") * .Item("Cantidad")
                        .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                    End With
                End If
                Frm_TrasladoMercancia.TotalizarLineas()
                Me.Close()

                '====================================================================
            Case "CANTIDAD_FACTURA_PROVEEDOR"
                ' Only Cantidad and CantidadXUndMed are written for supplier-invoice lines. No
                ' totals are computed here: that is left to
                ' Frm_FacturaDeProveedor.TotalizarLineas, and both currency branches are
                ' identical.
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                If Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD" Then
                    With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    End With
                Else
                    With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    End With
                End If
                Frm_FacturaDeProveedor.TotalizarLineas()
                Me.Close()

            Case "COSTO_FACTURA_PROVEEDOR"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' As in the goods-entry cost, -1 means the article is still being added: the cost
                ' goes to Txt_Costo, and both Frm_FacturaDeProveedorSerial and
                ' Frm_FacturaDeProveedorLotes get ContinuarAgregarArticulo set to True.
                If Fila = -1 Then
                    Frm_FacturaDeProveedor.Txt_Costo.Text = CDec(txt_filtro.Text)
                    Frm_FacturaDeProveedorSerial.ContinuarAgregarArticulo = True
                    Frm_FacturaDeProveedorLotes.ContinuarAgregarArticulo = True
                Else
                    If Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD" Then
                        With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                            ' For invoice lines the typed cost goes into PrecioUsd and Precio
                            ' rather than Costo columns, split by Cmb_Moneda and Txt_Tasa. Any
                            ' further figures come from TotalizarLineas.
                            .Item("PrecioUsd") = CDec(txt_filtro.Text)
                            .Item("Precio") = CDec(txt_filtro.Text) * CDec(Frm_FacturaDeProveedor.Txt_Tasa.Text)
                        End With
                    Else
                        With Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                            .Item("PrecioUsd") = CDec(txt_filtro.Text) / CDec(Frm_FacturaDeProveedor.Txt_Tasa.Text)
                            .Item("Precio") = CDec(txt_filtro.Text)
                        End With
                    End If

                    Frm_FacturaDeProveedor.TotalizarLineas()
                End If

                Me.Close()
                '====================================================================
                '============================MARGEN DE GANANCIA======================
            Case "MGANANCIA_FACTURA_PROVEEDOR"
                ' OrElse short-circuits, so CDec runs only when the text is not blank. Blank text,
                ' zero, negatives and values under 0.000001 all show the same "must enter"
                ' message.
                If Len(Trim(txt_filtro.Text)) = 0 OrElse CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal("Debe ingresar el Margen de Ganancia", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' The margin is stored as typed; any price it affects is up to TotalizarLineas on
                ' the invoice form.
                Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)("Mganancia") = CDec(Me.txt_filtro.Text)
                Frm_FacturaDeProveedor.TotalizarLineas()
                Me.Close()


                '====================================================================
                '=============================NOTA DE CREDITO PROVEEDOR================
            Case "CANTIDAD_NOTA_CREDITO_PROVEEDOR"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' A non-empty Txt_Factura on the credit-note form switches on two extra rules:
                ' zero is rejected, and the quantity may not exceed the line's CantPendiente.
                ' Without an invoice number, neither rule applies.
                If Frm_NotaCreditoDeProveedor.Txt_Factura.Text <> "" Then
                    If CDec(Me.txt_filtro.Text) = 0 Then
                        MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                        txt_filtro.Focus()
                        Exit Sub
                    End If

                    ' For example, with CantPendiente 5, typing 6 is rejected and 5 is accepted.
                    ' This rejection, unlike the others, does not move focus back to the text box.
                    If CDec(txt_filtro.Text) > Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)("CantPendiente") Then
                        MensajeLocal("La Cantidad ingresada sobrepasa la cantidad en la factura", Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                End If

                If Frm_NotaCreditoDeProveedor.Cmb_Moneda.Text = "USD" Then
                    With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    End With
                Else
                    With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                        .Item("Cantidad") = CDec(txt_filtro.Text)
                        .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    End With
                End If
                Frm_NotaCreditoDeProveedor.TotalizarLineas()
                Me.Close()


                '====================================================================
            Case "COSTO_NOTA_CREDITO_PROVEEDOR"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(CDec(txt_filtro.Text)) < 0.000001 Then
                    MensajeLocal("El costo del artículo debe ser mayor a cero 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Same -1 convention as the invoice and goods-entry cost cases, this time setting
                ' ContinuarAgregarArticulo on the credit note's serial and lot forms.
                If Fila = -1 Then
                    Frm_NotaCreditoDeProveedor.Txt_Costo.Text = CDec(txt_filtro.Text)
                    Frm_NotaCreditoDeProveedorSerial.ContinuarAgregarArticulo = True
                    Frm_NotaCreditoDeProveedorLotes.ContinuarAgregarArticulo = True
                Else
                    If Frm_NotaCreditoDeProveedor.Cmb_Moneda.Text = "USD" Then
                        With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                            ' Existing credit-note lines get PrecioUsd and Precio split by
                            ' currency exactly as supplier-invoice lines do, and are then
                            ' retotalled.
                            .Item("PrecioUsd") = CDec(txt_filtro.Text)
                            .Item("Precio") = CDec(txt_filtro.Text) * CDec(Frm_NotaCreditoDeProveedor.Txt_Tasa.Text)
                        End With
                    Else
                        With Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                            .Item("PrecioUsd") = CDec(txt_filtro.Text) / CDec(Frm_NotaCreditoDeProveedor.Txt_Tasa.Text)
                            .Item("Precio") = CDec(txt_filtro.Text)
                        End With
                    End If
                    Frm_NotaCreditoDeProveedor.TotalizarLineas()
                End If
                Me.Close()


                '====================================================================
                '==================SOLICITUD DE TRASLADO DE MERCANCIA================
            Case "CANTIDAD_SOLICITUD_TRASLADO_MERCANCIA"
                ' The transfer request keeps Cantidad and CantPendiente equal after an edit. Both
                ' are set in plain units and in units of measure, and the totals come from the
                ' row's stored costs.
                If String.IsNullOrWhiteSpace(txt_filtro.Text) Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If PermiteDecimal AndAlso CDec(txt_filtro.Text) < 0.000001 Then
                    MensajeLocal(String.Format("La Cantidad del artículo debe ser mayor a cero {0}", FormatNumber(0.000001, 6)), Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) = 0 Then
                    MensajeLocal("La Cantidad del artículo debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                With Frm_SolicitudTrasladoMercancia.DatosSolicitudTraslado.Tables("LINE").Rows(Fila)
                    .Item("Cantidad") = CDec(txt_filtro.Text)
                    .Item("CantPendiente") = CDec(txt_filtro.Text)
                    .Item("CantidadXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    .Item("CantPendienteXUndMed") = CDec(txt_filtro.Text) * .Item("FactorUM")
                    ' With Costo 50, CostoUsd 1.25 and Cantidad 4, Total becomes 200 and TotalUsd
                    ' 5.
                    .Item("Total") = .Item("Costo") * .Item("Cantidad")
                    .Item("TotalUsd") = .Item("CostoUsd") * .Item("Cantidad")
                End With
                Frm_SolicitudTrasladoMercancia.TotalizarLineas()
                Me.Close()


                '====================================================================
            Case "MONTO_BS_ABONADO_FACT_PROVEEDOR"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el Monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' Zero is accepted, which lets a document's payment be cleared. Positive amounts
                ' must be at least 0.01, so 0.005 is rejected.
                If CDec(txt_filtro.Text) > 0 AndAlso CDbl(CDec(txt_filtro.Text)) < 0.01 Then
                    MensajeLocal("El Monto abonado debe ser mayor a 0.01", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                With Frm_PagoProveedores.DatosDocumentos.Tables("DOC").Rows(Fila)
                    ' The cap is MontoDeuda rounded to two decimals with Math.Round's default
                    ' round-half-to-even. A debt of 150.125 gives a cap of 150.12, so typing
                    ' 150.13 is rejected.
                    If CDec(txt_filtro.Text) > Math.Round(CDec(.Item("MontoDeuda")), 2) Then
                        MensajeLocal("El Monto abonado no puede ser mayor al Monto de la Deuda", Globales.TipoMensaje.Advertencia)
                        txt_filtro.Focus()
                        Exit Sub
                    End If
                End With

                With Frm_PagoProveedores.DatosDocumentos.Tables("DOC").Rows(Fila)
                    .Item("MontoAbonado") = CDec(txt_filtro.Text)
                    ' The USD counterpart is the bolivar amount divided by the payment form's
                    ' Txt_TasaUsd: 400 at a rate of 40 stores MontoAbonadoUSD 10.
                    .Item("MontoAbonadoUSD") = CDec(txt_filtro.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
                End With
                Frm_PagoProveedores.TotalizarDocumentos()
                Me.Close()


                '====================================================================
            Case "MONTO_USD_ABONADO_FACT_PROVEEDOR"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el Monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDec(txt_filtro.Text) > 0 AndAlso CDbl(CDec(txt_filtro.Text)) < 0.01 Then
                    MensajeLocal("El Monto abonado debe ser mayor a 0.01", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                With Frm_PagoProveedores.DatosDocumentos.Tables("DOC").Rows(Fila)
                    ' The USD payment is capped against MontoDeudaUSD rounded to two decimals,
                    ' using the same rule as the bolivar case.
                    If CDec(txt_filtro.Text) > Math.Round(CDec(.Item("MontoDeudaUSD")), 2) Then
                        MensajeLocal("El Monto abonado no puede ser mayor al Monto de la Deuda", Globales.TipoMensaje.Advertencia)
                        txt_filtro.Focus()
                        Exit Sub
                    End If
                End With
                With Frm_PagoProveedores.DatosDocumentos.Tables("DOC").Rows(Fila)
                    .Item("MontoAbonadoUSD") = CDec(txt_filtro.Text)
                    ' Here the USD amount is primary and MontoAbonado is derived by multiplying,
                    ' the reverse of the bolivar case.
                    .Item("MontoAbonado") = CDec(txt_filtro.Text) * CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
                End With
                Frm_PagoProveedores.TotalizarDocumentos()
                Me.Close()


                '====================================================================
            Case "PAGO_PROVEEDOR_EFECTIVO"
                If Len(Trim(txt_filtro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el Monto", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Same bounds as the partial payments: zero passes, and positive amounts under
                ' 0.01 are refused.
                If CDec(txt_filtro.Text) > 0 AndAlso CDbl(CDec(txt_filtro.Text)) < 0.01 Then
                    MensajeLocal("El Monto debe ser mayor a 0.01", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If

                ' Picks the first form-of-payment row whose TipoFPago is exactly "Efectivo". If
                ' there is none, FilaFP is Nothing and is passed on as it is.
                Dim FilaFP As DataRow = (From r In Frm_PagoProveedores.DatosFormaPago.Tables(0) Where r.Field(Of String)("TipoFPago") = "Efectivo").FirstOrDefault

                ' The payment is registered in bolivares, with the USD equivalent (amount divided
                ' by Txt_TasaUsd) passed in two argument positions. The remaining arguments are
                ' fixed empty strings, a fixed date and two zero decimals. When AgregarPago
                ' returns False, the dialog stays open.
                If Not Frm_PagoProveedores.AgregarPago("Efectivo", FilaFP, "Bs", CDec(txt_filtro.Text), CDec(txt_filtro.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text), CDec(txt_filtro.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text), "", #1/1/1900#, "", "", "", "", "", "", 0D, 0D) Then
                    Exit Sub
                End If

                Me.Close()


                '====================================================================
            Case "CANTIDADREPOSICION"
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' CDbl is used here instead of CDec; exact zero is the only value rejected beyond
                ' empty text.
                If CDbl(txt_filtro.Text) = 0 Then
                    MensajeLocal("Debe ingresar una cantidad mayor a 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                Dim DiasDesdeReposicion As Integer = 0
                Try
                    ' Any exception from the service or the date conversion leaves DiasDesdeReposicion at 0. Zero
                    ' is below 7, so a failed lookup takes the reject branch below and no restock
                    ' is created.
                    DiasDesdeReposicion = DateDiff(DateInterval.Day, Ws.GetDiferenciaFechaReposicion(Frm_ListadoTopVentas.Grd_Listado.Rows.Item(Fila).Cells("CodArticulo").Value), Date.Today) + 1
                Catch ex As Exception
                    DiasDesdeReposicion = 0
                End Try

                ' DiasDesdeReposicion is the number of calendar days since the last restock mark, counting both
                ' ends. A mark made today gives 1 and one made six days ago gives 7. Anything
                ' below 7 is rejected, so a new mark is only allowed from the seventh day on.
                If DiasDesdeReposicion < 7 Then 'reposicion creada recientemente existente


                    ' The web service is queried a second time to show the date of the existing
                    ' restock mark in the message box.
                    MsgBox("El articulo seleccionado ya fue marcado para reposición con fecha: " & Ws.GetDiferenciaFechaReposicion(Frm_ListadoTopVentas.Grd_Listado.Rows.Item(Fila).Cells("CodArticulo").Value), vbCritical, "Información del sistema")
                    Exit Sub
                Else
                    ' Creates or updates the restock record through the web service. It uses the
                    ' article code, barcode, description and Diastranscurridos from row Fila of
                    ' Frm_ListadoTopVentas.Grd_Listado, and passes the typed quantity, False,
                    ' today's date and Globales.Usuario.
                    Ws.CreateUpdateReposicion(Frm_ListadoTopVentas.Grd_Listado.Rows.Item(Fila).Cells("CodArticulo").Value, Frm_ListadoTopVentas.Grd_Listado.Rows.Item(Fila).Cells("CodBarra").Value, Frm_ListadoTopVentas.Grd_Listado.Rows.Item(Fila).Cells("Descripcion").Value, CDec(txt_filtro.Text), Frm_ListadoTopVentas.Grd_Listado.Rows.Item(Fila).Cells("Diastranscurridos").Value, False, Date.Today, Globales.Usuario)
                End If
                Me.Close()

                '====================================================================
            Case "CANTIDADREPOSICIONEDITAR"
                ' Editing an existing restock uses the same empty and zero checks as creating one,
                ' but has no seven-day rule.
                If txt_filtro.TextLength = 0 Then
                    MensajeLocal("Debe ingresar la cantidad", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                If CDbl(txt_filtro.Text) = 0 Then
                    MensajeLocal("Debe ingresar una cantidad mayor a 0", Globales.TipoMensaje.Advertencia)
                    txt_filtro.Focus()
                    Exit Sub
                End If
                ' Column 0 of the Data_Auditoria row identifies the record sent to
                ' Ws.UpdateReposicion. Column 4 is then updated locally with the raw text so the
                ' grid shows the new quantity.
                Ws.UpdateReposicion(Frm_Reposicion.Data_Auditoria.Rows(Fila).Cells(0).Value, CDec(txt_filtro.Text))
                Frm_Reposicion.Data_Auditoria.Rows(Fila).Cells(4).Value = txt_filtro.Text
                ' AcceptChanges marks Frm_Reposicion.Datos as unchanged, so the local edit is not
                ' later treated as a pending modification; the service call above already saved
                ' it.
                Frm_Reposicion.Datos.AcceptChanges()
                Me.Close()
                '====================================================================
        End Select

    End Sub

    ''' <summary>
    ''' Cancel writes nothing; closing triggers FormClosing, which disposes the instance.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows a coloured banner: red for Advertencia, held for 10 seconds, and green for Exito, held
    ''' for 5 seconds. Any other Tipo changes nothing. Timer1 hides the banner when its interval
    ''' elapses.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                ' The parameter named Mensaje hides the control of the same name, so the control
                ' has to be reached through Me.
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Timer1 is used as a one-shot timer: its first tick hides the banner and stops it until
    ''' MensajeLocal starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub txt_filtro_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_filtro.KeyDown
        ' PermiteDecimal picks which Globales key filter runs on each key, so the same flag
        ' governs both what can be typed and the 0.000001 lower-bound checks in Btn_Guardar_Click.
        If PermiteDecimal Then
            Globales.SoloNum(sender, e)
        Else
            Globales.SoloNumEntero(sender, e)

        End If
        ' Enter accepts the dialog. Handled is set first so the text box does not process the key,
        ' then the same path as the button and F2 runs.
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Me.Btn_Aceptar.PerformClick()
        End If
    End Sub


    Private Sub txt_filtro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_filtro.KeyPress
        ' Every key press goes through Globales.DecimalPointComa, whatever the value of
        ' PermiteDecimal.
        Globales.DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Defaults to True. Callers that need whole numbers set it to False before showing the form,
    ''' since it is read both while typing and during validation.
    ''' </summary>
    Public PermiteDecimal As Boolean = True

    ''' <summary>
    ''' Stopping first makes the timer fire only once. The text is then selected so that the first
    ''' keystroke replaces whatever txt_filtro holds.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Me.Select()
        txt_filtro.SelectAll()
        txt_filtro.Focus()

    End Sub


End Class
