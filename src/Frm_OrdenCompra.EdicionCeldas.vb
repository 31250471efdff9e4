' Handles in-place editing of the purchase-order item grid, plus a timed status banner. The cell
' editor's key handlers accept only digits, control keys and one culture-correct decimal
' separator. Enter or a double-click on a grid cell opens a modal dialog for that line's quantity,
' unit cost or unit of measure, and TotalizarLineas is called afterwards. Each dialog gets the
' position, in the "LINE" table of ds_Orden, of the data row whose NroLinea matches the grid row.
' MensajeLocal shows a colored message that Timer1 hides after a fixed delay.
Imports System.Data
Imports DevComponents.DotNetBar
Imports System.Globalization
Imports System.Math
Imports System.Threading
Imports InterconectadosLib

Partial Public Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SoloNum sees every key first. On Enter the key is marked handled and the grid's pending edit
    ''' is committed with EndEdit. Any exception raised in this path is swallowed by the empty
    ''' Catch.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)

        Try

            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                Grd_Articulos.EndEdit()


                Dim Columna As Integer = Grd_Articulos.CurrentCellAddress.X
                Dim Fila As Integer = Grd_Articulos.CurrentCellAddress.Y

                Dim nombreColumna As String = Grd_Articulos.Columns(Columna).Name

                ds_Orden.GetChanges()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filters typed characters. Digits and control keys pass, and a comma or period is turned into
    ''' the decimal separator. Every other character is discarded by setting e.Handled.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cellTextBox.KeyPress

        Dim txt As TextBox = TryCast(sender, TextBox)

        If txt Is Nothing Then
            e.Handled = True
            Return
        End If

        Dim allowSingleDecimalSeparator As Boolean
        Dim allowMinusSign As Boolean
        Dim isKeyAllowed As Boolean
        Dim decimalSeparator As String = Nothing

        Select Case e.KeyChar

            ' The column's format provider decides the separator, falling back to the thread
            ' culture. For example, in a comma-decimal culture a typed "." is inserted as ",".
            Case ","c, "."c
                Dim columnFormatProvider As IFormatProvider = Grd_Articulos.Columns(Grd_Articulos.CurrentCellAddress.X).DefaultCellStyle.FormatProvider
                Dim cultureInfo As CultureInfo
                If columnFormatProvider IsNot Nothing Then
                    cultureInfo = DirectCast(columnFormatProvider, CultureInfo)
                Else
                    cultureInfo = Thread.CurrentThread.CurrentCulture
                End If
                decimalSeparator = cultureInfo.NumberFormat.NumberDecimalSeparator

                e.KeyChar = decimalSeparator.Chars(0)

                ' A separator typed first, over a full selection, or right after a lone sign is
                ' discarded. Instead "0" and the separator are queued through SendKeys and come
                ' back through this handler. An empty box therefore becomes "0." rather than ".".
                If txt.TextLength = 0 OrElse txt.SelectionLength = txt.TextLength OrElse (txt.TextLength = 1 AndAlso (txt.Text.Contains("-"c) OrElse txt.Text.Contains("+"c))) Then
                    'impedir punto al principio, que haya dos puntos, y que despues del signo haya un punto
                    SendKeys.Send("{0}")
                    SendKeys.Send("{" & decimalSeparator & "}")
                    e.Handled = True
                    Return
                End If
                allowSingleDecimalSeparator = True
                isKeyAllowed = True
            Case Else

                Dim isDigit As Boolean = Char.IsDigit(e.KeyChar)
                Dim isControl As Boolean = Char.IsControl(e.KeyChar)

                If isDigit OrElse isControl Then
                    isKeyAllowed = True
                Else
                    e.Handled = True
                    Return
                End If

        End Select

        ' When the whole text is selected it is cleared first, so the accepted key replaces the
        ' old value instead of being inserted into it.
        If isKeyAllowed And txt.SelectionLength = txt.TextLength Then
            txt.Text = String.Empty
        End If

        If allowMinusSign Then
            'el signo negativo solo debe estar al principio
            If txt.SelectionStart <> 0 OrElse txt.Text.IndexOf("-"c) >= 0 OrElse txt.Text.IndexOf("+"c) >= 0 Then
                e.Handled = True
                Return
            End If
        End If

        ' A second separator is rejected, so "12.5" followed by "." stays "12.5".
        If allowSingleDecimalSeparator AndAlso txt.Text.IndexOf(decimalSeparator) >= 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter on a grid with at least one row edits the current cell. ShowDialog blocks, so
    ''' TotalizarLineas runs only after the dialog closes.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd_Articulos.KeyDown

        If Not Grd_Articulos.RowCount = 0 Then
            Select Case e.KeyCode
                Case Keys.Enter
                    ModificarCeldaSeleccionada()
                    TotalizarLineas()
                    Exit Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Double-click follows the same edit-then-total path as Enter.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Not Grd_Articulos.RowCount = 0 Then

            ModificarCeldaSeleccionada()
            TotalizarLineas()

        End If
    End Sub

    ''' <summary>
    ''' Chooses the dialog by which cell of the current row is selected: Cantidad, either cost
    ''' column, or UndMed. Any other column does nothing. If no LINE row matches NroLinea, First
    ''' throws and the empty Catch ends the method without opening anything.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()

        If Not Grd_Articulos.RowCount = 0 Then

            Try
                Dim index = Grd_Articulos.CurrentCell.RowIndex
                Dim rowX = Grd_Articulos.Rows(index)


                If rowX.Cells("Cantidad").Selected Then
                    Dim itemRow = ds_Orden.Tables("LINE").Select(String.Format("NroLinea='{0}'", rowX.Cells("NroLinea").Value)).First

                    Dim fc As New Frm_Monto

                    fc.Caso = "CANTIDAD_ORDEN_COMPRA_MERCANCIA"
                    fc.StartPosition = FormStartPosition.CenterScreen
                    fc.TopMost = True
                    fc.Text = "Ingrese Cantidad"
                    fc.txt_filtro.MaxLength = 15

                    ' Measurable items (ArtMedible) allow decimals and show three of them, so 12
                    ' appears as 12.000 in a period-decimal culture. Other items show the value
                    ' with no decimals.
                    fc.Lbl_nombre.Text = If(rowX.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                    fc.Lbl_Codigo.Text = rowX.Cells("CodArticulo").Value
                    fc.Lbl_Descripcion.Text = rowX.Cells("NombreArticulo").Value
                    fc.PermiteDecimal = If(rowX.Cells("ArtMedible").Value = True, True, False)
                    fc.txt_filtro.Text = If(rowX.Cells("ArtMedible").Value = True, FormatNumber(CDec(rowX.Cells("Cantidad").Value), 3), FormatNumber(CDec(rowX.Cells("Cantidad").Value), 0))

                    ' Fila is the matching row's position in the LINE table's Rows collection, not
                    ' the grid row index.
                    fc.Fila = ds_Orden.Tables("LINE").Rows.IndexOf(itemRow)

                    fc.BringToFront()
                    fc.txt_filtro.SelectAll()
                    fc.txt_filtro.Focus()
                    fc.ShowDialog()

                ElseIf rowX.Cells("CostoBs").Selected Or rowX.Cells("CostoOM").Selected Then


                    Dim Costo As Decimal = 0
                    ' The displayed cost follows the currency combo, not the clicked column. With
                    ' "Bs" selected, clicking CostoOM still edits the value taken from CostoBs.
                    If Cmb_Moneda.Text = "Bs" Then
                        Costo = CDec(rowX.Cells("CostoBs").Value)
                    Else
                        Costo = CDec(rowX.Cells("CostoOM").Value)
                    End If


                    Dim itemRow = ds_Orden.Tables("LINE").Select(String.Format("NroLinea='{0}'", rowX.Cells("NroLinea").Value)).First

                    Dim fp As New Frm_Monto
                    fp.Caso = "COSTO_ORDEN_COMPRA_MERCANCIA"
                    fp.StartPosition = FormStartPosition.CenterScreen
                    fp.TopMost = True


                    fp.Text = If(Cmb_Moneda.Text = "Bs", "Ingrese Costo Bs", "Ingrese Costo " & Cmb_Moneda.Text)
                    fp.txt_filtro.MaxLength = 15

                    fp.Lbl_nombre.Text = "Costo Unid."
                    fp.Lbl_Codigo.Text = rowX.Cells("CodArticulo").Value
                    fp.Lbl_Descripcion.Text = rowX.Cells("NombreArticulo").Value
                    fp.PermiteDecimal = True
                    fp.txt_filtro.Text = FormatNumber(Costo, 2)

                    fp.Fila = ds_Orden.Tables("LINE").Rows.IndexOf(itemRow)
                    fp.BringToFront()
                    fp.txt_filtro.SelectAll()
                    fp.txt_filtro.Focus()
                    fp.ShowDialog()

                ElseIf rowX.Cells("UndMed").Selected Then


                    ' Serialized or IMEI-tracked items keep their unit of measure: the method
                    ' returns without opening the selector.
                    If CBool(rowX.Cells("Serializado").Value) OrElse CBool(rowX.Cells("IMEI").Value) = True Then Exit Sub

                    Dim itemRow = ds_Orden.Tables("LINE").Select(String.Format("NroLinea='{0}'", rowX.Cells("NroLinea").Value)).First


                    Dim Selector As New Frm_SelectorComboBox
                    Selector.Caso = "UNIDAD_MEDIDA_ORDEN_COMPRA_MERCANCIA"
                    Selector.StartPosition = FormStartPosition.CenterScreen
                    Selector.TopMost = True
                    Selector.Text = "Seleccione Unidad de Medida"
                    Selector.Lbl_nombre.Text = "Unidad de Medida"
                    Selector.Lbl_Codigo.Text = rowX.Cells("CodArticulo").Value
                    Selector.Lbl_Descripcion.Text = rowX.Cells("NombreArticulo").Value
                    ' The selector starts from the unit currently in the cell.
                    Selector.ValorSelecionado = rowX.Cells("UndMed").Value
                    Selector.Fila = ds_Orden.Tables("LINE").Rows.IndexOf(itemRow)

                    Selector.BringToFront()
                    Selector.ShowDialog()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' One-shot hide: the timer stops after its first tick, so each message is hidden exactly once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Tipo Advertencia shows white text on red for 10 seconds, and Exito shows white text on green
    ''' for 5 seconds. Any other Tipo leaves the banner unchanged. The parameter Mensaje hides the
    ''' banner field of the same name, hence the Me.Mensaje qualification. Calling again while a
    ''' message is visible restarts the timer with the new interval.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

End Class
