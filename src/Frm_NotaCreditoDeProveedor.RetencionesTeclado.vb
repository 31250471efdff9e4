' Computes the IVA, ISLR and RRMM withholdings for the supplier credit note and shows their total
' in Txt_Retencion, in the currency chosen in Cmb_Moneda. Keyboard handlers also limit what can be
' typed for quantity, cost and grid cells, and move focus so the user can go from quantity to cost
' to adding a line with Enter alone. EditingControlShowing stores the grid's active text editor in
' cellTextBox, and the cellTextBox KeyDown and KeyPress handlers run only after that. Pressing
' Enter in the grid or double-clicking a cell edits the selected row and then recalculates the
' line totals.
Imports System.Globalization
Imports System.Threading

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each withholding type is worked out from its own flag on InfoProveedor. ISLR and RRMM get
    ''' one rate row from Ws for each distinct code found on the "LINE" rows. The sum is written in
    ''' bolivars and in USD, and the displayed total is refreshed at the end.
    ''' </summary>
    Private Sub CalcularRetenciones(Impuesto As Decimal, ImpuestoUSD As Decimal)

        ' All totals are cleared first because the ISLR and RRMM sums below use += and would
        ' otherwise add to the result of an earlier call.
        MontoRetencionIVA = 0
        MontoRetencionISLR = 0
        MontoRetencionRRMM = 0
        TotalRetencion = 0

        MontoRetencionIVA_Usd = 0
        MontoRetencionISLR_Usd = 0
        MontoRetencionRRMM_Usd = 0
        TotalRetencion_Usd = 0

        If InfoProveedor.RetencionIVA = True Then
            Dim MontoRet As Decimal = 0
            Dim MontoRet_Usd As Decimal = 0

            ' IVA withholding is a percentage of the tax amount passed in. For example, a tax of
            ' 160 at PorcRetIVA 75 gives 120.
            MontoRet = (Impuesto * InfoProveedor.PorcRetIVA) / 100
            MontoRetencionIVA = FormatNumber(MontoRet, 2)


            ' The USD IVA figure comes from ImpuestoUSD directly, while the ISLR and RRMM USD
            ' figures below are converted with TasaUsd.
            MontoRet_Usd = (ImpuestoUSD * InfoProveedor.PorcRetIVA) / 100
            MontoRetencionIVA_Usd = FormatNumber(MontoRet_Usd, 2)

        End If

        If InfoProveedor.RetencionISLR = True Then

            ' Lists each ISLR code once, in sorted order, taken from lines marked AplicaISLR.
            ' Lines with an empty or missing code are skipped.
            Dim ListaRetenciones As List(Of String) = (From row In DatosFactProveedor.Tables("LINE")
                                                       Where row.Field(Of Boolean)("AplicaISLR") AndAlso Not String.IsNullOrEmpty(row.Field(Of String)("CodRetISLR"))
                                                       Group By Code = row.Field(Of String)("CodRetISLR") Into group
                                                       Select Code Order By Code).ToList


            If ListaRetenciones.Count > 0 Then
                For Each codRet As String In ListaRetenciones
                    Dim DataRetencion As New DataSet
                    ' Makes one service call per distinct code. If a code returns no table or no
                    ' rows, it adds nothing to the total.
                    DataRetencion = Ws.GetRetencionAllByCodigo(codRet)

                    If DataRetencion.Tables.Count > 0 Then
                        If DataRetencion.Tables(0).Rows.Count > 0 Then

                            Dim MontoRet As Decimal = 0.0

                            ' The base is the sum of each line's net amount, meaning price
                            ' (rounded to 4 places) times quantity (rounded to 3) minus both
                            ' discounts (each rounded to 2). That sum is then scaled by
                            ' PorcBaseImponible. For example, a net of 1000 at PorcBaseImponible
                            ' 100 gives a base of 1000.
                            Dim MontoBaseImp As Decimal = (From row In DatosFactProveedor.Tables("LINE")
                                                           Where row.Field(Of Boolean)("AplicaISLR") AndAlso row.Field(Of String)("CodRetISLR") = codRet
                                                           Select (Math.Round(row.Field(Of Decimal)("Precio"), 4) * Math.Round(row.Field(Of Decimal)("Cantidad"), 3)) - (Math.Round(row.Field(Of Decimal)("MontoDescuento"), 2) + Math.Round(row.Field(Of Decimal)("MontoDescuentoFin"), 2))).Sum() * (DataRetencion.Tables(0).Rows(0)("PorcBaseImponible") / 100)

                            ' Continuing the example, a Porcentaje of 2 gives 20. With BaseMinima
                            ' 500 and Sustraendo 5, the result becomes 15.
                            MontoRet = MontoBaseImp * (DataRetencion.Tables(0).Rows(0)("Porcentaje") / 100)

                            ' The subtrahend applies only when the base is strictly above
                            ' BaseMinima. A base at or below the minimum withholds nothing.
                            If MontoBaseImp > DataRetencion.Tables(0).Rows(0)("BaseMinima") Then
                                MontoRet = MontoRet - DataRetencion.Tables(0).Rows(0)("Sustraendo")
                            Else
                                MontoRet = 0
                            End If

                            ' Amounts are added across codes, each one rounded to two decimals
                            ' before it is added.
                            MontoRetencionISLR += FormatNumber(MontoRet, 2)

                            ' The USD value is recalculated from the running bolivar total on
                            ' every pass, so after the loop it matches the full ISLR sum. For
                            ' example, 150 at a TasaUsd of 50 gives 3.
                            MontoRetencionISLR_Usd = FormatNumber((MontoRetencionISLR / ConfigPOS.TasaCambio.TasaUsd), 2)

                        End If
                    End If


                Next


            End If

        End If

        If InfoProveedor.RetencionRRMM = True Then


            ' Lists each RRMM code once, in sorted order, using the same grouping as for ISLR.
            Dim ListaRetenciones As List(Of String) = (From row In DatosFactProveedor.Tables("LINE")
                                                       Where row.Field(Of Boolean)("AplicaRRMM") AndAlso Not String.IsNullOrEmpty(row.Field(Of String)("CodRetRRMM"))
                                                       Group By Code = row.Field(Of String)("CodRetRRMM") Into group
                                                       Select Code Order By Code).ToList


            If ListaRetenciones.Count > 0 Then
                For Each codRet As String In ListaRetenciones
                    Dim DataRetencion As New DataSet
                    DataRetencion = Ws.GetRetencionAllByCodigo(codRet)

                    If DataRetencion.Tables.Count > 0 Then

                        If DataRetencion.Tables(0).Rows.Count > 0 Then

                            Dim MontoBaseImp As Decimal = 0.0


                            ' The RRMM base uses the same net line amount as ISLR, but it has no
                            ' PorcBaseImponible scaling, no BaseMinima check and no Sustraendo.
                            MontoBaseImp = (From row In DatosFactProveedor.Tables("LINE")
                                            Where row.Field(Of Boolean)("AplicaRRMM") AndAlso row.Field(Of String)("CodRetRRMM") = codRet
                                            Select (Math.Round(row.Field(Of Decimal)("Precio"), 4) * Math.Round(row.Field(Of Decimal)("Cantidad"), 3)) - (Math.Round(row.Field(Of Decimal)("MontoDescuento"), 2) + Math.Round(row.Field(Of Decimal)("MontoDescuentoFin"), 2))).Sum()

                            ' For example, a base of 1000 at Porcentaje 1 adds 10.
                            MontoRetencionRRMM += FormatNumber(MontoBaseImp * (DataRetencion.Tables(0).Rows(0)("Porcentaje") / 100), 2)

                            MontoRetencionRRMM_Usd = FormatNumber((MontoRetencionRRMM / ConfigPOS.TasaCambio.TasaUsd), 2)
                        End If
                    End If
                Next
            End If


        End If

        ' The bolivar and USD totals are kept separately, and each one is the sum of its own three
        ' components.
        TotalRetencion = MontoRetencionIVA + MontoRetencionISLR + MontoRetencionRRMM
        TotalRetencion_Usd = MontoRetencionIVA_Usd + MontoRetencionISLR_Usd + MontoRetencionRRMM_Usd

        ' "Bs" shows the bolivar total with VenezuelaFormat. Any other selection shows the USD
        ' total, and in that branch the inner If always resolves to en-US.
        If Cmb_Moneda.Text = "Bs" Then
            Txt_Retencion.Text = TotalRetencion.ToString("C2", VenezuelaFormat)
        Else
            Txt_Retencion.Text = TotalRetencion_Usd.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        End If


    End Sub

    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown

        ' PermiteDecimales chooses between the decimal and integer-only keystroke filters for
        ' quantity.
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If


        ' Enter moves to the cost field and selects its text, so the next digits typed replace the
        ' old cost.
        If e.KeyCode = Keys.Enter Then
            Txt_Costo.Focus()
            Txt_Costo.SelectAll()
        End If

    End Sub

    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress

        DecimalPointComa(sender, e)

    End Sub

    Private Sub Txt_Costo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Costo.KeyDown

        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            ' Enter in the cost field clicks Btn_Agregar, which ends the quantity, cost and add
            ' sequence.
            Btn_Agregar.PerformClick()
        End If

    End Sub

    Private Sub Txt_Costo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Costo.KeyPress

        DecimalPointComa(sender, e)

    End Sub

    Private Sub Grd_Articulos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        ' TryCast returns Nothing for editors that are not text boxes. Assigning that to
        ' cellTextBox detaches its Handles-bound events until a text editor is shown again.
        Try
            ' Obtener una referencia al control de edición cuando se muestre
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    Private Sub cellTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles cellTextBox.KeyDown

        SoloNum(sender, e)

        Try
            ' Marking Enter as handled stops the grid from also acting on it, and EndEdit commits
            ' the cell value.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Grd_Articulos.EndEdit()

                Dim colIndex As Integer = Grd_Articulos.CurrentCellAddress.X
                Dim rowIndex As Integer = Grd_Articulos.CurrentCellAddress.Y
                Dim nameColumn = Grd_Articulos.Columns(colIndex).Name

                DatosNotaCreditoProveedor.GetChanges()

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' KeyPress filter for grid cells. It accepts digits and control keys, turns comma or period
    ''' into the decimal separator and drops every other character.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim SearchText = TryCast(sender, TextBox)
        If SearchText Is Nothing Then
            e.Handled = True
            Return
        End If

        Dim IsDecimalPoint As Boolean
        Dim NegativeAllowed As Boolean
        Dim IsDeletePressed As Boolean
        Dim SeparadorDecimal As String = Nothing

        Select Case e.KeyChar
            Case ","c, "."c
                IsDecimalPoint = True

                ' The separator comes from the column's FormatProvider. If that is Nothing, the
                ' current thread culture is used instead.
                Dim format = Me.Grd_Articulos.Columns(Me.Grd_Articulos.CurrentCellAddress.X).DefaultCellStyle.FormatProvider
                Dim culture = If(DirectCast(format, CultureInfo), Thread.CurrentThread.CurrentCulture)
                SeparadorDecimal = culture.NumberFormat.NumberDecimalSeparator
                e.KeyChar = SeparadorDecimal.Chars(0)

                ' If the text is empty, fully selected or only a sign, this sends "0" plus the
                ' separator, so a number never begins with a bare separator. The original key is
                ' suppressed.
                If SearchText.TextLength = 0 OrElse SearchText.SelectionLength = SearchText.TextLength OrElse (SearchText.TextLength = 1 AndAlso (SearchText.Text.Contains("-") OrElse SearchText.Text.Contains("+"))) Then
                    SendKeys.Send("{0}")
                    SendKeys.Send("{" & SeparadorDecimal & "}")
                    e.Handled = True
                    Return
                End If

                ' The flag is set for digits, separators and control keys. A printable key typed
                ' over fully selected text first clears that text.
                IsDeletePressed = True

            Case Else
                Dim IsDigit = Char.IsDigit(e.KeyChar)
                Dim IsControl = Char.IsControl(e.KeyChar)
                If IsDigit OrElse IsControl Then
                    IsDeletePressed = True
                Else
                    ' Notificar al control principal que este evento ha sido manejado y no debe
                    ' ser desencadenado más.
                    e.Handled = True
                    Return
                End If
        End Select


        ' Control keys such as Backspace are left out here, so they keep their normal effect on a
        ' selection.
        If IsDeletePressed AndAlso Not Char.IsControl(e.KeyChar) AndAlso SearchText.SelectionLength = SearchText.TextLength Then
            ' Borra el Texto por completo, no necesitamos validar nada más
            SearchText.Text = String.Empty
        End If

        If NegativeAllowed Then
            If (SearchText.SelectionStart <> 0 OrElse SearchText.Text.IndexOf("-") >= 0 OrElse SearchText.Text.IndexOf("+") >= 0) Then
                ' El signo negativo solo puede ser aplicado al inicio, Si ya hay
                ' un signo dado, se bloquea su ingreso
                e.Handled = True
                Return
            End If
        End If

        ' A second separator is rejected when the text already contains one.
        If IsDecimalPoint AndAlso (SearchText.Text.IndexOf(SeparadorDecimal) >= 0) Then
            e.Handled = True
        End If

    End Sub

    Private Sub Grd_Articulos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles Grd_Articulos.CellFormatting

    End Sub

    Private Sub Grd_Articulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Articulos.KeyDown

        ' An empty grid has no selected row to edit, so the key is ignored.
        If Grd_Articulos.RowCount = 0 Then Exit Sub

        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                TotalizarLineas()
        End Select

    End Sub

    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick

        If Grd_Articulos.RowCount = 0 Then Exit Sub

        ' A double-click does the same as Enter: it edits the selected cell and then recalculates
        ' all the line totals.
        ModificarCeldaSeleccionada()
        TotalizarLineas()

    End Sub

End Class
