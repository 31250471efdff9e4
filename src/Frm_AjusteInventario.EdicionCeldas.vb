' Handles editing of the inventory adjustment grid. The cell edit box accepts only digits, control
' keys and a single decimal separator that follows the column's culture. Enter or a double-click
' on the grid sends the current cell to a dialog chosen by its column. Quantity and final stock
' open an amount dialog, and unit of measure opens a selector. Serials, lots and locations open
' screens picked by the document type combo; these get detached copies of the DatosAjuste rows
' whose NroLineaDoc matches the grid line's NroLinea. After those screens close, the dependent
' columns are refreshed and stock and line totals are recalculated.
Imports BELRINIA.Globales
Imports System.Data.SqlClient
Imports ClosedXML.Excel

Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every key in the cell editor. Only Enter goes past the SoloNum call: it commits the
    ''' edit to the grid and reads the current cell position and column name. Any exception is
    ''' caught and ignored, so a key press never surfaces an error.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)

        Try
            If e.KeyCode = Keys.Enter Then
                ' Marking Enter as handled keeps the text box from processing it further after the
                ' edit has been committed.
                e.Handled = True
                Grd_Articulos.EndEdit()
                Dim Columnas = Grd_Articulos.CurrentCellAddress
                Dim IndexColumn As Integer = Columnas.X
                Dim IndexRow As Integer = Columnas.Y
                Dim NomColumna As String = Grd_Articulos.Columns(IndexColumn).Name
                ' GetChanges builds a new DataSet of pending changes; its result is not kept, so
                ' DatosAjuste itself is not modified here.
                DatosAjuste.GetChanges()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Filters characters typed into the cell editor. A non-TextBox sender swallows the key. Comma
    ''' and period are both mapped to the column's decimal separator, and at most one separator may
    ''' be present.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress

        Dim tBox As TextBox = TryCast(sender, TextBox)
        If tBox Is Nothing Then
            e.Handled = True
            Exit Sub
        End If

        Dim ValidKeyPress As Boolean
        Dim ValidDecimal As Boolean
        Dim ValidNegative As Boolean
        Dim ChrDecimal As String = Nothing
        ' Either separator key is accepted so the user can type whichever is handy, and it is
        ' rewritten below to the culture's separator.
        Select Case e.KeyChar
            Case ","c, "."c
                Dim Columnas = Grd_Articulos.CurrentCellAddress
                Dim IndexColumn As Integer = Columnas.X
                Dim Cultura = Grd_Articulos.Columns(IndexColumn).DefaultCellStyle.FormatProvider
                ' The column's FormatProvider is used when set, otherwise the thread culture. With
                ' a culture whose separator is ",", typing "." yields ",".
                ChrDecimal = If(Cultura IsNot Nothing, CType(Cultura, System.Globalization.CultureInfo), System.Threading.Thread.CurrentThread.CurrentCulture).NumberFormat.NumberDecimalSeparator

                ' When the box is empty, fully selected, or holds a single "-", a bare separator
                ' would start the number. Instead, "0" and the separator are sent as new
                ' keystrokes and the original key is dropped, so typing "." gives "0,". The "+"
                ' test reads the form's own caption, not the box.
                e.KeyChar = ChrDecimal.Chars(0) : If tBox.TextLength = 0 OrElse tBox.SelectionLength = tBox.TextLength OrElse (tBox.TextLength = 1 AndAlso (tBox.Text.Contains("-") OrElse Me.Text.Contains("+"))) Then
                    ' SendKeys re-enters this handler. The "0" passes as a digit. The separator
                    ' then reaches the Else branch below, because the text is now "0" and not
                    ' fully selected, and is accepted since no separator exists yet.
                    SendKeys.Send("{0}")
                    SendKeys.Send("{" + ChrDecimal + "}")
                    e.Handled = True
                    Exit Sub
                Else
                    ValidDecimal = True : ValidKeyPress = True
                End If
            Case Else
                ' Control characters such as Backspace must pass, or the user could not delete.
                Dim IsNumber = Char.IsDigit(e.KeyChar)
                Dim IsControl = Char.IsControl(e.KeyChar)
                If IsNumber OrElse IsControl Then
                    ValidKeyPress = True
                Else
                    e.Handled = True
                    Exit Sub
                End If
        End Select

        ' When the whole text is selected, the text is cleared first so the typed key replaces the
        ' value instead of being rejected by the checks below.
        If (ValidKeyPress) And (tBox.SelectionLength = tBox.TextLength) Then tBox.Text = String.Empty
        ' ValidNegative is never set in this method, so this block does not run as written.
        If ValidNegative Then : If tBox.SelectionStart <> 0 OrElse tBox.Text.IndexOf("-") >= 0 OrElse tBox.Text.IndexOf("+") >= 0 Then
                e.Handled = True
                Exit Sub
            End If
        End If
        ' Rejects a second separator; for example "12,5" plus "," stays "12,5".
        If ValidDecimal AndAlso tBox.Text.IndexOf(ChrDecimal) >= 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Enter on a non-empty grid edits the selected cell, then recomputes line totals;
    ''' TotalizarLineas runs even if the edit dialog was cancelled.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Articulos.KeyDown

        If Grd_Articulos.RowCount = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                TotalizarLineas()
        End Select

    End Sub

    ''' <summary>
    ''' Same path as Enter, so mouse and keyboard users reach the same dialogs.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Grd_Articulos.RowCount = 0 Then Exit Sub
        ModificarCeldaSeleccionada()
        TotalizarLineas()
    End Sub

    ''' <summary>
    ''' Dispatches on which column of the current row is selected; only the first matching column in
    ''' the If/ElseIf chain is acted on. Any failure, such as no LINE row with the grid's NroLinea
    ''' (.First throws), is swallowed and the method simply ends.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()

        If Grd_Articulos.RowCount = 0 Then Exit Sub
        Try
            Dim filaSelect As Integer = Grd_Articulos.CurrentCell.RowIndex
            Dim RowSelect As DataGridViewRow = Grd_Articulos.Rows(filaSelect)
            ' On the quantity column, serialized or IMEI articles are routed to the serial screen
            ' before the lot test. An article flagged both ways therefore never reaches the lot
            ' screen from here.
            If RowSelect.Cells("Cantidad").Selected Then
                If RowSelect.Cells("Serializado").Value Or RowSelect.Cells("IMEI").Value Then
                    LlamarPantallaSeriales(RowSelect)
                    CalcularStockFinal()
                    Exit Sub
                End If

                If RowSelect.Cells("ArtLote").Value Then
                    LlamarPantallaLotes(RowSelect)
                    CalcularStockFinal()
                    Exit Sub
                End If
                ' The LINE row is found by NroLinea rather than by the grid index, so Fila below
                ' is the row's position in the table even if grid and table order differ.
                Dim LineaArr As DataRow = DatosAjuste.Tables("LINE").Select(String.Format("NroLinea='{0}'", RowSelect.Cells("NroLinea").Value)).First
                Dim Frm_Monto1 As Frm_Monto
                ' Caso tells Frm_Monto which value it is editing; the same dialog is reused below
                ' with a different Caso for final stock.
                Frm_Monto1 = New Frm_Monto With {.Caso = "CANTIDAD_AJUSTE_INVENTARIO_MERCANCIA", .StartPosition = FormStartPosition.CenterScreen, .TopMost = True, .Text = "Ingrese Cantidad"}
                Frm_Monto1.txt_filtro.MaxLength = 15
                Frm_Monto1.Lbl_nombre.Text = If(RowSelect.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                Frm_Monto1.Lbl_Codigo.Text = RowSelect.Cells("CodArticulo").Value
                Frm_Monto1.Lbl_Descripcion.Text = RowSelect.Cells("NombreArticulo").Value
                ' Measurable articles allow decimals and show three places, others none. A
                ' quantity of 2.5 shows as "2.500" for a measurable article and as a whole number
                ' otherwise.
                Frm_Monto1.PermiteDecimal = If(RowSelect.Cells("ArtMedible").Value = True, True, False)
                Frm_Monto1.txt_filtro.Text = If(RowSelect.Cells("ArtMedible").Value = True,
                                                FormatNumber(CDec(RowSelect.Cells("Cantidad").Value), 3),
                                                FormatNumber(CDec(RowSelect.Cells("Cantidad").Value), 0))
                Frm_Monto1.Fila = DatosAjuste.Tables("LINE").Rows.IndexOf(LineaArr)
                Frm_Monto1.BringToFront()
                Frm_Monto1.txt_filtro.SelectAll()
                Frm_Monto1.txt_filtro.Focus()
                'Visualizar Formulario
                Frm_Monto1.ShowDialog()
                ' The dialog was created here, so it is disposed here once ShowDialog returns.
                Frm_Monto1.Dispose()
            ElseIf RowSelect.Cells("StockFinal").Selected Then

                ' Final stock is edited through the same dialog; unlike the quantity path,
                ' CalcularStockFinal is not called afterwards.
                Dim LineaArr As DataRow = DatosAjuste.Tables("LINE").Select(String.Format("NroLinea='{0}'", RowSelect.Cells("NroLinea").Value)).First
                Dim Frm_Monto1 As Frm_Monto
                Frm_Monto1 = New Frm_Monto With {.Caso = "STOCK_FINAL_AJUSTE_INVENTARIO_MERCANCIA", .StartPosition = FormStartPosition.CenterScreen, .TopMost = True, .Text = "Ingrese Stock Final"}
                Frm_Monto1.txt_filtro.MaxLength = 15
                Frm_Monto1.Lbl_nombre.Text = "Stock Final"
                Frm_Monto1.Lbl_Codigo.Text = RowSelect.Cells("CodArticulo").Value
                Frm_Monto1.Lbl_Descripcion.Text = RowSelect.Cells("NombreArticulo").Value
                Frm_Monto1.PermiteDecimal = If(RowSelect.Cells("ArtMedible").Value = True, True, False)
                Frm_Monto1.txt_filtro.Text = If(RowSelect.Cells("ArtMedible").Value = True,
                                        FormatNumber(CDec(RowSelect.Cells("StockFinal").Value), 3),
                                        FormatNumber(CDec(RowSelect.Cells("StockFinal").Value), 0))
                Frm_Monto1.Fila = DatosAjuste.Tables("LINE").Rows.IndexOf(LineaArr)
                Frm_Monto1.BringToFront()
                Frm_Monto1.txt_filtro.SelectAll()
                Frm_Monto1.txt_filtro.Focus()
                'Visualizar Formulario
                Frm_Monto1.ShowDialog()
                Frm_Monto1.Dispose()

            ElseIf RowSelect.Cells("CantSeriales").Selected Then
                ' The serial and lot columns only open their screens when the article has that
                ' flag; otherwise the double-click does nothing.
                If RowSelect.Cells("Serializado").Value Or RowSelect.Cells("IMEI").Value Then
                    LlamarPantallaSeriales(RowSelect)
                    CalcularStockFinal()
                    Exit Sub
                End If

            ElseIf RowSelect.Cells("Lote").Selected Then
                If RowSelect.Cells("ArtLote").Value Then
                    LlamarPantallaLotes(RowSelect)
                    CalcularStockFinal()
                    Exit Sub
                End If

            ElseIf RowSelect.Cells("Ubicacion").Selected Then
                ' Locations are edited only for lines flagged RequiereUbicacion. The dialog is the
                ' shared default form instance, so it is neither created nor disposed here.
                If RowSelect.Cells("RequiereUbicacion").Value Then

                    Frm_AjusteUbicaciones.Lbl_CodArticulo.Text = RowSelect.Cells("CodArticulo").Value
                    Frm_AjusteUbicaciones.Lbl_NomArticulo.Text = RowSelect.Cells("NombreArticulo").Value
                    Frm_AjusteUbicaciones.PermiteDecimales = RowSelect.Cells("ArtMedible").Value

                    ' The document type is passed upper-cased, matching the EMI/SPI comparisons
                    ' used by the serial and lot screens.
                    Frm_AjusteUbicaciones.TipoAjuste = UCase(Cbo_TipoDoc.SelectedValue)

                    Dim DtUbicaciones As DataTable = New DataTable
                    ' Clone copies only the schema; ImportRow then adds this line's UBICACIONES
                    ' rows. The dialog receives a further Copy, so the rows it edits are not the
                    ' DatosAjuste rows themselves.
                    DtUbicaciones = DatosAjuste.Tables("UBICACIONES").Clone
                    Dim CopySerial As DataRow() = DatosAjuste.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", RowSelect.Cells("NroLinea").Value))
                    If CopySerial.Length > 0 Then
                        For Each NewRow As DataRow In CopySerial
                            DtUbicaciones.ImportRow(NewRow)
                        Next
                    End If

                    Frm_AjusteUbicaciones.Text = "Editar Ubicaciones"
                    Frm_AjusteUbicaciones.StartPosition = FormStartPosition.CenterScreen
                    Frm_AjusteUbicaciones.ModoEdicion = True
                    Frm_AjusteUbicaciones.NroLineaDoc = RowSelect.Cells("NroLinea").Value
                    Frm_AjusteUbicaciones.FactorUM = RowSelect.Cells("FactorUM").Value
                    Frm_AjusteUbicaciones.DatosUbicaciones = DtUbicaciones.Copy
                    Frm_AjusteUbicaciones.TopMost = True
                    Frm_AjusteUbicaciones.BringToFront()
                    Frm_AjusteUbicaciones.ShowDialog()

                    ' Runs after the dialog closes, so the location and other flag-driven columns
                    ' reflect whatever the dialog left in DatosAjuste.
                    PintarCeldasEspeciales()
                    Exit Sub

                End If
            ElseIf RowSelect.Cells("Costo").Selected Or RowSelect.Cells("CostoUsd").Selected Then

            ElseIf RowSelect.Cells("UndMed").Selected Then
                ' Serialized and IMEI lines keep their unit of measure; the selector is not opened
                ' for them.
                If RowSelect.Cells("Serializado").Value OrElse RowSelect.Cells("IMEI").Value Then
                    Exit Sub
                End If
                Dim LineaArr As DataRow = DatosAjuste.Tables("LINE").Select(String.Format("NroLinea='{0}'", RowSelect.Cells("NroLinea").Value)).First
                Dim Frm_MedidaPeso As Frm_SelectorComboBox
                Frm_MedidaPeso = New Frm_SelectorComboBox With {.Caso = "UNIDAD_MEDIDA_AJUSTE_INVENTARIO", .StartPosition = FormStartPosition.CenterScreen, .TopMost = True, .Text = "Seleccione Unidad de Medida"}
                Frm_MedidaPeso.Lbl_nombre.Text = "Unidad de Medida"
                Frm_MedidaPeso.Lbl_Codigo.Text = RowSelect.Cells("CodArticulo").Value
                Frm_MedidaPeso.Lbl_Descripcion.Text = RowSelect.Cells("NombreArticulo").Value
                ' The selector opens with the line's current unit preselected, and Fila identifies
                ' the LINE row by its table position.
                Frm_MedidaPeso.ValorSelecionado = RowSelect.Cells("UndMed").Value
                Frm_MedidaPeso.Fila = DatosAjuste.Tables("LINE").Rows.IndexOf(LineaArr)

                Frm_MedidaPeso.BringToFront()
                Frm_MedidaPeso.ShowDialog()
                Frm_MedidaPeso.Dispose()
                ' Stock is recalculated after a unit change, since the unit affects the final
                ' stock.
                CalcularStockFinal()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the serial screen matching the document type: EMI uses Frm_AjusteSerialPositivo and
    ''' SPI uses Frm_AjusteSerialNegativo. Both get a detached copy of this line's SERIAL rows, and
    ''' any other type only shows a warning.
    ''' </summary>
    Private Sub LlamarPantallaSeriales(GrdRow As DataGridViewRow)

        Select Case UCase(Cbo_TipoDoc.SelectedValue)
            Case "EMI"
                Frm_AjusteSerialPositivo.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
                Frm_AjusteSerialPositivo.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
                Frm_AjusteSerialPositivo.Art_Serilizado = GrdRow.Cells("Serializado").Value
                Frm_AjusteSerialPositivo.Art_IMEI = GrdRow.Cells("IMEI").Value

                Dim DtSerialPositivo As DataTable = New DataTable
                DtSerialPositivo = DatosAjuste.Tables("SERIAL").Clone
                ' The filter is unquoted, so NroLinea must compare as a number against
                ' NroLineaDoc.
                Dim CopySerial As DataRow() = DatosAjuste.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
                If CopySerial.Length > 0 Then
                    For Each NewRow As DataRow In CopySerial
                        DtSerialPositivo.ImportRow(NewRow)
                    Next
                End If

                Frm_AjusteSerialPositivo.Text = "Editar Seriales"
                Frm_AjusteSerialPositivo.StartPosition = FormStartPosition.CenterScreen
                Frm_AjusteSerialPositivo.ModoEdicion = True
                Frm_AjusteSerialPositivo.NroLineaDoc = GrdRow.Cells("NroLinea").Value
                ' The positive form takes the rows through DatosSerial, while the negative form
                ' below uses DatosSerialDocumento.
                Frm_AjusteSerialPositivo.DatosSerial = DtSerialPositivo.Copy
                Frm_AjusteSerialPositivo.TopMost = True
                Frm_AjusteSerialPositivo.BringToFront()
                Frm_AjusteSerialPositivo.ShowDialog()

                ' Refreshes the dependent columns after the modal dialog closes, whatever the user
                ' did in it.
                PintarCeldasEspeciales()

            Case "SPI"
                Frm_AjusteSerialNegativo.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
                Frm_AjusteSerialNegativo.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
                Frm_AjusteSerialNegativo.Art_Serilizado = GrdRow.Cells("Serializado").Value
                Frm_AjusteSerialNegativo.Art_IMEI = GrdRow.Cells("IMEI").Value

                Dim DtSerialPositivo As DataTable = New DataTable
                DtSerialPositivo = DatosAjuste.Tables("SERIAL").Clone
                Dim CopySerial As DataRow() = DatosAjuste.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
                If CopySerial.Length > 0 Then
                    For Each NewRow As DataRow In CopySerial
                        DtSerialPositivo.ImportRow(NewRow)
                    Next
                End If

                Frm_AjusteSerialNegativo.Text = "Editar Seriales"
                Frm_AjusteSerialNegativo.StartPosition = FormStartPosition.CenterScreen
                Frm_AjusteSerialNegativo.ModoEdicion = True
                Frm_AjusteSerialNegativo.NroLineaDoc = GrdRow.Cells("NroLinea").Value
                Frm_AjusteSerialNegativo.DatosSerialDocumento = DtSerialPositivo.Copy
                Frm_AjusteSerialNegativo.TopMost = True
                Frm_AjusteSerialNegativo.BringToFront()
                Frm_AjusteSerialNegativo.ShowDialog()
                PintarCeldasEspeciales()

            Case Else
                MensajeLocal("No se ha seleccionado un tipo de movimiento válido", Globales.TipoMensaje.Advertencia)
        End Select


    End Sub

    ''' <summary>
    ''' Lot counterpart of LlamarPantallaSeriales. EMI and SPI choose the positive or negative lot
    ''' form, which gets the line's FactorUM, its decimal permission and a detached copy of its
    ''' LOTES rows.
    ''' </summary>
    Private Sub LlamarPantallaLotes(GrdRow As DataGridViewRow)

        Select Case UCase(Cbo_TipoDoc.SelectedValue)
            Case "EMI"
                Frm_AjusteLotesPositivo.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
                Frm_AjusteLotesPositivo.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
                Frm_AjusteLotesPositivo.PermiteDecimales = GrdRow.Cells("ArtMedible").Value

                Dim DtLoteAjustePositivo As DataTable = New DataTable
                DtLoteAjustePositivo = DatosAjuste.Tables("LOTES").Clone
                Dim CopyLote As DataRow() = DatosAjuste.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
                If CopyLote.Length > 0 Then
                    For Each NewRow As DataRow In CopyLote
                        DtLoteAjustePositivo.ImportRow(NewRow)
                    Next
                End If

                Frm_AjusteLotesPositivo.Text = "Editar Lotes"
                Frm_AjusteLotesPositivo.StartPosition = FormStartPosition.CenterScreen
                Frm_AjusteLotesPositivo.ModoEdicion = True
                Frm_AjusteLotesPositivo.NroLineaDoc = GrdRow.Cells("NroLinea").Value
                ' FactorUM is passed as stored on the grid row, and the lot screen receives the
                ' line's unit factor alongside the lots.
                Frm_AjusteLotesPositivo.FactorUM = GrdRow.Cells("FactorUM").Value
                Frm_AjusteLotesPositivo.DatosLotes = DtLoteAjustePositivo.Copy
                Frm_AjusteLotesPositivo.TopMost = True
                Frm_AjusteLotesPositivo.BringToFront()
                Frm_AjusteLotesPositivo.ShowDialog()

                PintarCeldasEspeciales()

            Case "SPI"
                Frm_AjusteLotesNegativo.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
                Frm_AjusteLotesNegativo.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
                Frm_AjusteLotesNegativo.PermiteDecimales = GrdRow.Cells("ArtMedible").Value

                Dim DtLoteAjusteNegativo As DataTable = New DataTable
                DtLoteAjusteNegativo = DatosAjuste.Tables("LOTES").Clone
                Dim CopyLote As DataRow() = DatosAjuste.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
                If CopyLote.Length > 0 Then
                    For Each NewRow As DataRow In CopyLote
                        DtLoteAjusteNegativo.ImportRow(NewRow)
                    Next
                End If

                Frm_AjusteLotesNegativo.Text = "Editar Lotes"
                Frm_AjusteLotesNegativo.StartPosition = FormStartPosition.CenterScreen
                Frm_AjusteLotesNegativo.ModoEdicion = True
                Frm_AjusteLotesNegativo.NroLineaDoc = GrdRow.Cells("NroLinea").Value
                Frm_AjusteLotesNegativo.FactorUM = GrdRow.Cells("FactorUM").Value
                Frm_AjusteLotesNegativo.DatosLotes = DtLoteAjusteNegativo.Copy
                Frm_AjusteLotesNegativo.TopMost = True
                Frm_AjusteLotesNegativo.BringToFront()
                Frm_AjusteLotesNegativo.ShowDialog()

                PintarCeldasEspeciales()

            Case Else
                MensajeLocal("No se ha seleccionado un tipo de movimiento válido", Globales.TipoMensaje.Advertencia)
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the flag-driven columns. Each call names a flag column, a display column and a
    ''' DataSet table. Serial columns are processed only when the configuration enables IMEI or
    ''' serialized articles, while lots and locations are always processed.
    ''' </summary>
    Private Sub PintarCeldasEspeciales()

        Try
            ' Both serial flags feed the same CantSeriales column from the SERIAL table, so IMEI
            ' and serialized articles share one count column.
            If ConfigPOS.VentArticIMEI Or ConfigPOS.VentArticSerializado Then
                ProcesarArticulosEspeciales("Serializado", "CantSeriales", "SERIAL")
                ProcesarArticulosEspeciales("IMEI", "CantSeriales", "SERIAL")
            End If
            ' Any exception stops the remaining calls silently; a failure on lots, for example,
            ' leaves the locations column unrefreshed.
            ProcesarArticulosPorCantidad("ArtLote", "Lote", "LOTES")
            ProcesarArticulosPorCantidad("RequiereUbicacion", "Ubicacion", "UBICACIONES")
        Catch ex As Exception

        End Try

    End Sub

End Class
