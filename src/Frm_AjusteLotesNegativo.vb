''' <summary>
''' Collects the lots (lot number, quantity, expiry date) for one article line of a negative
''' inventory adjustment, then writes them into the DatosAjuste data set of Frm_AjusteInventario.
''' Load binds DatosLotes to the grid and shows its summed quantity, so DatosLotes must already have
''' Lote, Cantidad (Decimal), FechaExpiracion and the other columns written by Btn_Agregar.
''' Btn_Agregar validates and appends a row, Btn_Eliminar removes one and renumbers the rest, and
''' both keep Txt_CantidadTotal equal to the sum of Cantidad. Btn_Guardar either replaces the stored
''' lots of an existing line or first adds the article through the parent form, then sets
''' ContinuaAgregarSeriales to report save or cancel.
''' </summary>
Public Class Frm_AjusteLotesNegativo
    ''' <summary>
    ''' Identifies the adjustment line the lots belong to; it filters the LINE and LOTES tables on
    ''' save and is stamped on every new lot row.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Multiplier from the entered unit to the stock unit, e.g. quantity 3 with factor 12 is
    ''' checked and stored as 36 in CantidadXUndMed.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Chooses decimal or integer-only key filtering in Txt_Cantidad and 2 or 0 decimals when the
    ''' inputs are cleared.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    ''' <summary>
    ''' True when the line already exists in the adjustment, so saving replaces its lots instead of
    ''' adding the article first.
    ''' </summary>
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Working copy of the lots, bound to Grd_Lotes and imported row by row into the LOTES table on
    ''' save.
    ''' </summary>
    Public DatosLotes As DataTable = New DataTable
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_AjusteLotesNegativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Lotes)
        DarFormato()
        Txt_NroLote.Enabled = False
        Txt_NroLote.Focus()

        ' The sum reads Cantidad as Decimal and is 0 for an empty table.
        Dim montoTotal = Aggregate i In DatosLotes.AsEnumerable Into Sum(i.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(montoTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_AjusteLotesNegativo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion Then
                ' Removes every stored lot for this article and line before the import, so saving
                ' the same line again does not duplicate lots.
                Dim rows = Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLineaDoc = {NroLineaDoc}")
                If rows.Length > 0 Then
                    For Each row In rows
                        Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows.Remove(row)
                    Next
                End If
                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                For Each row As DataRow In DatosLotes.Rows
                    ' ImportRow copies the row's values into LOTES, so both tables need matching
                    ' column names.
                    Frm_AjusteInventario.DatosAjuste.Tables("LOTES").ImportRow(row)
                Next
                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' Renumbers NroLinea 1..n across the whole LOTES table, all articles included,
                ' e.g. remaining rows 1, 2, 4 plus two imported rows become 1 to 5.
                Dim cont = 0
                For Each row As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows
                    cont += 1
                    row.Item("NroLinea") = cont
                Next
                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' First throws if no LINE row matches, which lands in the Catch below and leaves
                ' the form open.
                Dim LineaDoc = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLinea = {NroLineaDoc}").First
                ' Joins the lot numbers with slashes, e.g. A1, B2, C3 become "A1/B2/C3"; no lots
                ' gives an empty string.
                Dim LotesString = ""
                For i = 0 To DatosLotes.Rows.Count - 1
                    If i = 0 Then
                        LotesString &= String.Format("{0}", DatosLotes.Rows(i).Item("Lote"))
                    Else
                        LotesString &= String.Format("/{0}", DatosLotes.Rows(i).Item("Lote"))
                    End If
                Next

                LineaDoc.Item("Lote") = LotesString
                ' The quantity is parsed back from the formatted total, so it carries the rounding
                ' to NumDecimalesCantidad.
                LineaDoc.Item("Cantidad") = CDec(Txt_CantidadTotal.Text)

                ' Derived values follow the new quantity, e.g. Cantidad 5, FactorUM 12 and Costo
                ' 2.5 give CantidadXUndMed 60 and Total 12.5.
                LineaDoc.Item("CantidadXUndMed") = LineaDoc.Item("Cantidad") * CDec(LineaDoc.Item("FactorUM"))
                LineaDoc.Item("Total") = LineaDoc.Item("Costo") * LineaDoc.Item("Cantidad")
                LineaDoc.Item("TotalUsd") = LineaDoc.Item("CostoUsd") * LineaDoc.Item("Cantidad")

                Frm_AjusteInventario.TotalizarLineas()
            Else
                ' Writes the lot total into the parent's quantity box before
                ' ValidarArticuloAgregar and AgregarArticulo run.
                Frm_AjusteInventario.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)

                'VALIDAR AGREGAR ARTICULO
                If Frm_AjusteInventario.ValidarArticuloAgregar() = "0" Then
                    ' AgregarArticulo returns "0" on success; any other string is treated as the
                    ' message to show.
                    Dim NuevoCodigoLinea As String = ""
                    NuevoCodigoLinea = Frm_AjusteInventario.AgregarArticulo()

                    If NuevoCodigoLinea = "0" Then

                        ' The line is found by this form's NroLineaDoc, not by a value returned
                        ' from AgregarArticulo.
                        Dim LineaDocActual = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLinea = {NroLineaDoc}").First

                        Dim LotesActuales As String = ""
                        For i = 0 To DatosLotes.Rows.Count - 1
                            If i = 0 Then
                                LotesActuales &= String.Format("{0}", DatosLotes.Rows(i).Item("Lote"))
                            Else
                                LotesActuales &= String.Format("/{0}", DatosLotes.Rows(i).Item("Lote"))
                            End If
                        Next

                        LineaDocActual.Item("Lote") = LotesActuales

                        ' Same replace-then-import of LOTES as in edit mode; this branch does not
                        ' recompute the line totals itself.
                        Dim DatosLineaActual = Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLineaDoc = {NroLineaDoc}")
                        If DatosLineaActual.Length > 0 Then
                            For Each row In DatosLineaActual
                                Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows.Remove(row)
                            Next
                        End If
                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                        For Each row As DataRow In DatosLotes.Rows
                            Frm_AjusteInventario.DatosAjuste.Tables("LOTES").ImportRow(row)
                        Next

                        Dim Lin = 0
                        For Each row As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows
                            Lin += 1
                            row.Item("NroLinea") = Lin
                        Next
                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                    Else
                        ' The message appears both in the local banner and a message box, and the
                        ' form stays open.
                        MensajeLocal(NuevoCodigoLinea, Globales.TipoMensaje.Advertencia)
                        MsgBox(NuevoCodigoLinea)
                        Exit Sub
                    End If
                Else
                    ' A failed validation returns without a message from this form and keeps it
                    ' open.
                    Exit Sub
                End If

            End If

            ' Tells the parent the lots were saved; Btn_Cancelar sets the same flag to False.
            Frm_AjusteInventario.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancelling leaves DatosAjuste untouched and discards the lots entered here.
        Frm_AjusteInventario.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        ' Binding first creates the grid columns; all are hidden, then only Lote, Cantidad and
        ' FechaExpiracion are shown.
        Grd_Lotes.DataSource = DatosLotes
        For i = 0 To Grd_Lotes.ColumnCount - 1
            Grd_Lotes.Columns.Item(i).Visible = False
        Next
        Grd_Lotes.Columns("Lote").Visible = True
        Grd_Lotes.Columns("Cantidad").Visible = True
        Grd_Lotes.Columns("FechaExpiracion").Visible = True

        Grd_Lotes.Columns("Lote").HeaderText = "Nor. Lote"
        Grd_Lotes.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Lotes.Columns("FechaExpiracion").HeaderText = "Fecha Expiracion"

        Grd_Lotes.Columns("Lote").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Builds a numeric format from the configured decimals, e.g. 3 gives "N3" and shows
        ' 1,234.500.
        Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"

        ' "d" is the short date pattern of the current culture.
        Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Format = "d"
        Grd_Lotes.Columns("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Txt_NroLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NroLote.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled keeps Enter from reaching the text box; focus moves on to the expiry date.
            e.Handled = True
            Dtp_FechaExpiracion.Focus()
            Dtp_FechaExpiracion.PerformLayout()
        End If
    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' validar de acuerdo a la UM si se permite
        If PermiteDecimales Then
            ' Decimal keystrokes are accepted only when the unit of measure allows them.
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter in the quantity box submits the lot as if Agregar were clicked.
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            ' Checks run in order: empty lot, duplicate lot, empty quantity, non-positive
            ' quantity, insufficient stock; each failure shows a banner and adds nothing.
            If Len(Trim(Txt_NroLote.Text)) = 0 Then
                MensajeLocal("Debe introducir un número de lote", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If ComprobarLoteAgregado(Txt_NroLote.Text) = True Then
                LimpiarControles()
                MensajeLocal("El número de lote ya está agregado", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Any value below 0.000001, including negatives, is rejected; the second test already
            ' covers zero.
            If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Stock is compared in stock units, e.g. Existencia 30 with Cantidad 3 and FactorUM 12
            ' gives 36 and is rejected; non-numeric text makes CDec throw into the Catch.
            If CDec(Txt_Existencia.Text) < (CDec(Txt_Cantidad.Text) * FactorUM) Then
                MensajeLocal("La cantidad a agregar es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim FilaLote = DatosLotes.NewRow
            FilaLote.Item("NumDoc") = Frm_AjusteInventario.Txt_NumDocumento.Text
            FilaLote.Item("NroLinea") = 0
            FilaLote.Item("NroLineaDoc") = NroLineaDoc
            ' Count + 1 keeps NroLineaLote contiguous from 1, which Btn_Eliminar relies on to find
            ' rows; NroLinea gets its real value when Btn_Guardar renumbers LOTES.
            FilaLote.Item("NroLineaLote") = DatosLotes.Rows.Count + 1
            FilaLote.Item("CodArticulo") = Lbl_CodArticulo.Text
            FilaLote.Item("Lote") = Txt_NroLote.Text
            FilaLote.Item("Cantidad") = CDec(Txt_Cantidad.Text)
            FilaLote.Item("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            ' Only the date part of the picker is stored.
            FilaLote.Item("FechaExpiracion") = Dtp_FechaExpiracion.Value.Date
            DatosLotes.Rows.Add(FilaLote)

            Dim montoTotal = Aggregate i In DatosLotes.AsEnumerable Into Sum(i.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(montoTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)

            LimpiarControles()
        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControles()
        End Try
    End Sub

    Private Sub LimpiarControles()
        Txt_NroLote.Enabled = False
        Txt_NroLote.Text = ""
        Dtp_FechaExpiracion.Value = Date.Now
        ' Resets the quantity to zero shown with 2 or 0 decimals depending on PermiteDecimales.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales, 2, 0))
        Txt_NroLote.Focus()
    End Sub

    Private Function ComprobarLoteAgregado(ByVal Lote As String) As Boolean
        ' Exact, case-sensitive match of the typed text against every stored Lote.
        Dim Resultado = (From M In DatosLotes.AsEnumerable Where M.Field(Of String)("Lote") = Lote).Count
        If Resultado > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Lotes.Rows.Count > 0 Then
                Dim dr As DataGridViewRow, Fila As DataRow
                Try
                    ' Uses the selected grid row, falling back to the first row when there is
                    ' none.
                    dr = If(Grd_Lotes.CurrentRow, Grd_Lotes.Rows(0))
                Catch ex As Exception
                    dr = Grd_Lotes.Rows(0)
                End Try

                ' Finds the DataRow by NroLineaLote, which stays unique because of the renumbering
                ' below.
                Fila = DatosLotes.Select(String.Format("NroLineaLote='{0}'", dr.Cells("NroLineaLote").Value)).First
                DatosLotes.Rows.Remove(Fila)
                DatosLotes.GetChanges()

                Dim cont = 0
                ' Renumbers the remaining lots 1..n, e.g. removing lot 2 of 1, 2, 3 leaves 1, 2.
                For Each Fil As DataRow In DatosLotes.Rows
                    cont += 1
                    Fil.Item("NroLineaLote") = cont
                Next
                DatosLotes.GetChanges()

                Dim montoTotal = Aggregate i In DatosLotes.AsEnumerable Into Sum(i.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(montoTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Runs on both branches and commits the removal and renumbering.
            DatosLotes.AcceptChanges()
            Txt_NroLote.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The banner hides once per message because the timer stops itself.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show a red banner for 10 seconds, successes a green one for 5; any other Tipo value
    ''' does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        '1 error, 2 exito
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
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

    Private Sub Btn_BucarLote_Click(sender As Object, e As EventArgs) Handles Btn_BucarLote.Click
        ' Buscar lote para ajuste de negativo
        Dim _Frm_Busqueda As New Frm_Busqueda
        _Frm_Busqueda.StartPosition = FormStartPosition.CenterScreen
        ' The search form is opened modally with this case key and title; ShowDialog blocks until
        ' it closes.
        _Frm_Busqueda.Caso = "BUSCAR_LOTES_AJUSTE_NEGATIVO"
        _Frm_Busqueda.Text = "Buscar Lotes"
        _Frm_Busqueda.Lbl_Buscar.Text = "Numero de Lote"
        _Frm_Busqueda.TopMost = True
        _Frm_Busqueda.Txt_Filtro.Focus()
        _Frm_Busqueda.ShowDialog()
    End Sub
End Class
