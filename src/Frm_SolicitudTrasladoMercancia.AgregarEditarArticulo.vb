' Manages the line items of a goods transfer request, kept in the "LINE" table of
' DatosSolicitudTraslado and shown in Grd_Articulos. AgregarArticulo turns the article loaded in
' ds_Articulo, the typed quantity and the exchange rate into a new line with costs and totals in
' both Bs and USD, then clears the entry fields and refreshes the footer totals. EliminarArticulo
' removes the current line and renumbers NroLinea to 1..n, which the NroLinea lookups used for
' editing and deleting rely on. Rate and currency stay locked from the first added line until the
' grid is empty again, so every line is priced with one rate. Grid cell keystrokes are filtered to
' numeric input, and MensajeLocal shows timed colored banners.
Imports System.Data.SqlClient
Imports System.Threading
Imports ClosedXML.Excel
Imports ClosedXML

Imports ExcelDataReader
Imports Newtonsoft.Json
Imports System.Globalization

Partial Public Class Frm_SolicitudTrasladoMercancia
    Inherits Form

#Region "Funciones/Subrutinas"
    ''' <summary>
    ''' Returns "0" on success, or the exception message on any failure, so callers must compare the
    ''' result rather than catch errors. It reads only the first row of ds_Articulo, so the article
    ''' must already be loaded there, and Txt_Tasa and Txt_Cantidad must convert with CDec.
    ''' </summary>
    Public Function AgregarArticulo() As String
        Try

            ' Both branches start from the article's CostoUsd and the rate and give the same
            ' figures. Example: CostoUsd 2, rate 40, quantity 3 gives Costo 80, CostoUsd 2, Total
            ' 240, TotalUsd 6. Here a zero rate makes the division throw, and the message is
            ' returned.
            If Cmb_Moneda.Text = "Bs" Then
                dec_Costo = CDec(ds_Articulo.Tables(0).Rows(0).Item("CostoUsd")) * CDec(Txt_Tasa.Text)
                dec_CostoUsd = dec_Costo / CDec(Txt_Tasa.Text)
                dec_Total = CDec(Txt_Cantidad.Text) * dec_Costo
                dec_TotalUsd = dec_Total / CDec(Txt_Tasa.Text)
            Else
                ' This branch only multiplies, so a zero rate yields zero Bs amounts instead of an
                ' error.
                dec_CostoUsd = CDec(ds_Articulo.Tables(0).Rows(0).Item("CostoUsd"))
                dec_Costo = (dec_CostoUsd * CDec(Txt_Tasa.Text))
                dec_TotalUsd = (CDec(Txt_Cantidad.Text) * dec_CostoUsd)
                dec_Total = (dec_TotalUsd * CDec(Txt_Tasa.Text))
            End If

            Dim dr_RowDetalle As DataRow = DatosSolicitudTraslado.Tables("LINE").NewRow
            dr_RowDetalle.Item("NumDoc") = Correlativo
            ' Numbering as count plus one yields consecutive numbers only because EliminarArticulo
            ' renumbers the remaining lines after each removal.
            dr_RowDetalle.Item("NroLinea") = DatosSolicitudTraslado.Tables("LINE").Rows.Count + 1
            dr_RowDetalle.Item("NroLineaDocBase") = -1
            dr_RowDetalle.Item("CodArticulo") = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            dr_RowDetalle.Item("NombreArticulo") = ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
            dr_RowDetalle.Item("Cantidad") = CDec(Txt_Cantidad.Text)
            dr_RowDetalle.Item("CantPendiente") = CDec(Txt_Cantidad.Text)
            ' Serialized or IMEI articles are forced to unit PZA with factor 1, so one counted
            ' unit is one piece and CantSeriales equals the quantity. Other articles use their
            ' purchase unit and factor. Or evaluates both sides, so HasImei must convert to
            ' Boolean even when Serial is "SI".
            dr_RowDetalle.Item("UndMed") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), "PZA", ds_Articulo.Tables(0).Rows(0).Item("UMCompra"))
            dr_RowDetalle.Item("FactorUM") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), 1, ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra"))
            ' Quantity in base units: quantity 3 with FactorUM 12 gives 36.
            dr_RowDetalle.Item("CantidadXUndMed") = (CDec(Txt_Cantidad.Text) * dr_RowDetalle.Item("FactorUM"))
            dr_RowDetalle.Item("CantPendienteXUndMed") = (CDec(Txt_Cantidad.Text) * dr_RowDetalle.Item("FactorUM"))
            ' Stock figures are rounded to 3 decimals or to whole units, depending on
            ' PermiteDecimales at the moment of the call.
            dr_RowDetalle.Item("Existencia") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("Existencia"), If(PermiteDecimales = True, 3, 0)))
            dr_RowDetalle.Item("StockMin") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("StockMin"), If(PermiteDecimales = True, 3, 0)))
            dr_RowDetalle.Item("StockMax") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("StockMax"), If(PermiteDecimales = True, 3, 0)))
            dr_RowDetalle.Item("Estatus") = False
            dr_RowDetalle.Item("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
            dr_RowDetalle.Item("ArtLote") = ds_Articulo.Tables(0).Rows(0).Item("Perecedero")
            dr_RowDetalle.Item("FechaExpiracion") = New Date(2999, 1, 30)
            dr_RowDetalle.Item("Lote") = "N/A"
            dr_RowDetalle.Item("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI", True, False)
            dr_RowDetalle.Item("IMEI") = ds_Articulo.Tables(0).Rows(0).Item("HasImei")
            dr_RowDetalle.Item("CantSeriales") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), CDec(Txt_Cantidad.Text), 0D)
            dr_RowDetalle.Item("CodSucursal") = Globales.ConfigPOS.Sucursal.CodSucursal
            dr_RowDetalle.Item("CodSucursalOrigen") = Txt_CodSucOrigen.Text
            dr_RowDetalle.Item("CodAlmOrigen") = Txt_CodAlmOrigen.Text
            dr_RowDetalle.Item("NomAlmOrigen") = Lbl_NomAlmOrigen.Text
            dr_RowDetalle.Item("RequiereUbicacion") = Almacen.UbicacionesActivas
            dr_RowDetalle.Item("Ubicacion") = ""
            dr_RowDetalle.Item("CodSucursalDestino") = Txt_CodSucDestino.Text
            dr_RowDetalle.Item("CodAlmDestino") = Txt_CodAlmDestino.Text
            dr_RowDetalle.Item("NomAlmDestino") = Lbl_NomAlmDestino.Text
            dr_RowDetalle.Item("Costo") = dec_Costo
            dr_RowDetalle.Item("CostoUsd") = dec_CostoUsd
            ' Per-unit cost divides by FactorUM: Costo 80 with factor 12 gives about 6.6667. A
            ' zero factor throws and comes back as the returned message.
            dr_RowDetalle.Item("Costo_UM") = (dec_Costo / dr_RowDetalle.Item("FactorUM"))
            dr_RowDetalle.Item("CostoUsd_UM") = (dec_CostoUsd / dr_RowDetalle.Item("FactorUM"))
            dr_RowDetalle.Item("Total") = dec_Total
            dr_RowDetalle.Item("TotalUsd") = dec_TotalUsd
            dr_RowDetalle.Item("CodMarca") = ds_Articulo.Tables(0).Rows(0).Item("CodMarca")
            dr_RowDetalle.Item("NomMarca") = ds_Articulo.Tables(0).Rows(0).Item("NomMarca")

            DatosSolicitudTraslado.Tables("LINE").Rows.Add(dr_RowDetalle)
            DatosSolicitudTraslado.GetChanges()
            ContinuaAgregarSeriales = False

            ' Locking rate and currency after a line exists keeps all lines on one rate and keeps
            ' TotalizarLineas summing a consistent column.
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            ' LimpiarAgregar also calls TotalizarLineas, so the footer reflects the new line.
            DarFormato()
            LimpiarAgregar()
            Return "0"
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    Private Sub Btn_Elimina_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub

    ''' <summary>
    ''' Deletes the line whose NroLinea matches the current grid row. Any error is shown in a
    ''' message box, and the table is left as it was at that point.
    ''' </summary>
    Private Sub EliminarArticulo()
        Try
            If Grd_Articulos.Rows.Count > 0 Then
                Dim selectedRow As DataGridViewRow
                Try
                    ' If reading CurrentRow throws, the first row is used instead.
                    selectedRow = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    selectedRow = Grd_Articulos.Rows.Item(0)
                End Try
                Dim Linea As Integer = CInt(selectedRow.Cells.Item("NroLinea").Value)
                ' First throws when no line has that number, which the outer handler reports.
                Dim drDetalle As DataRow = DatosSolicitudTraslado.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells.Item("NroLinea").Value)).First
                DatosSolicitudTraslado.Tables("LINE").Rows.Remove(drDetalle)
                DatosSolicitudTraslado.GetChanges()

                Dim i As Integer = 0
                For Each dr As DataRow In DatosSolicitudTraslado.Tables("LINE").Rows
                    i = i + 1
                    Dim xLinea As Integer = dr.Item("NroLinea")
                    dr.Item("NroLinea") = i
                Next
                DatosSolicitudTraslado.GetChanges()
                ' Commits the removal and the renumbering so the rows no longer carry deleted or
                ' modified state.
                DatosSolicitudTraslado.AcceptChanges()
                TotalizarLineas()

            End If
            ' Once no lines remain, rate and currency can be changed again for the next first
            ' line.
            If Grd_Articulos.Rows.Count = 0 Then
                Txt_Tasa.Enabled = True
                Cmb_Moneda.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry fields for the next article, restores PermiteDecimales to True, shows the
    ''' quantity as zero with two decimals and returns focus to the barcode box.
    ''' </summary>
    Private Sub LimpiarAgregar()
        Txt_Barra.Text = ""
        Txt_CodArticulo.Text = ""
        Txt_Descripcion.Text = ""
        PermiteDecimales = True
        Txt_Cantidad.Text = FormatNumber(0, 2)
        TotalizarLineas()
        Txt_Barra.Focus()
    End Sub

    Private Function ExisteCodigoArticuloAgregadoDocumento(Codigo As String) As Boolean
        ' True when any line already holds the given article code.
        ExisteCodigoArticuloAgregadoDocumento = DatosSolicitudTraslado.Tables("LINE").Select(String.Format("CodArticulo='{0}'", Codigo)).Length > 0
    End Function

    ''' <summary>
    ''' Piezas sums Cantidad across all lines regardless of unit of measure. The money total sums
    ''' Total or TotalUsd according to the selected currency. An empty table gives 0 for both.
    ''' Field(Of Decimal) needs non-null values, which AgregarArticulo always supplies.
    ''' </summary>
    Public Sub TotalizarLineas()
        Dim Piezas As Decimal = DatosSolicitudTraslado.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("Cantidad"))
        Dim Totales As Decimal
        If Cmb_Moneda.Text = "Bs" Then
            Totales = DatosSolicitudTraslado.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("Total"))
        Else
            Totales = DatosSolicitudTraslado.Tables("LINE").AsEnumerable.Sum(Function(S As DataRow) S.Field(Of Decimal)("TotalUsd"))
        End If
        ' Formats as currency with the Venezuelan format for Bs and with en-US otherwise.
        Txt_total.Text = Totales.ToString("C2", If(Cmb_Moneda.Text = "Bs", Globales.VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        txt_TPiezas.Text = FormatNumber(Piezas, 2)
    End Sub

    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' Whether decimals may be typed follows PermiteDecimales; Enter then triggers the add
        ' button, so an article can be added without the mouse.
        If PermiteDecimales = True Then
            Globales.SoloNum(sender, e)
        Else
            Globales.SoloNumEntero(sender, e)
        End If
        If e.KeyCode = Keys.Enter Then
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        Globales.DecimalPointComa(sender, e)
    End Sub

    Private Sub Grd_Articulos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        Try
            ' cellTextBox is declared with events, so this assignment moves its KeyDown and
            ' KeyPress handlers to the grid's active editing textbox. TryCast yields Nothing for
            ' other editor types, which leaves the handlers unattached.
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    ''' <summary>
    ''' Enter is marked handled, and the edit is committed in code instead of by the grid's default
    ''' key handling. Any exception in this block is silently ignored.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        Globales.SoloNum(sender, e)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                Grd_Articulos.EndEdit()
                Dim X As Integer = Grd_Articulos.CurrentCellAddress.X
                Dim Y As Integer = Grd_Articulos.CurrentCellAddress.Y
                Dim columnName As String = Grd_Articulos.Columns(X).Name

                DatosSolicitudTraslado.GetChanges()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Allows digits, control keys and one decimal separator. Both comma and period are accepted
    ''' and turned into the separator of the column's culture.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cellTextBox.KeyPress
        ' Cancel the keys if already exist 
        ' a dot(.) in the string ;
        ' a minus sign(-) in the string ; 
        'a minus sign not in the first position

        Dim targetTextBox As System.Windows.Forms.TextBox = TryCast(sender, System.Windows.Forms.TextBox)
        If targetTextBox Is Nothing Then
            e.Handled = True
            Return
        End If
        Dim evAllowDecimal As Boolean
        Dim evAllowNegative As Boolean
        Dim evAllowDigit As Boolean
        Dim decimalSymbol As String = Nothing 'Dim as string to accept empy value 
        Select Case e.KeyChar
            Case ","c, "."c ' accept both symbols  
                ' the decimal separator is taken from the column format or the current culture
                Dim igrd As Point = Grd_Articulos.CurrentCellAddress
                Dim formatProvider As IFormatProvider
                formatProvider = Grd_Articulos.Columns(igrd.X).DefaultCellStyle.FormatProvider
                Dim ci As System.Globalization.CultureInfo
                ci = If(formatProvider Is Nothing, System.Threading.Thread.CurrentThread.CurrentCulture,
                 DirectCast(formatProvider, System.Globalization.CultureInfo))
                decimalSymbol = ci.NumberFormat.NumberDecimalSeparator
                ' Rewriting KeyChar makes either key insert the culture's separator.
                e.KeyChar = decimalSymbol(0)

                ' in this box stay empty, all the text is selected, 
                ' or the value is only a sign
                If (targetTextBox.TextLength = 0 _
                OrElse targetTextBox.SelectionLength = targetTextBox.TextLength _
                OrElse
                    (targetTextBox.TextLength = 1 _
                     AndAlso (targetTextBox.Text.Contains("-") OrElse targetTextBox.Text.Contains("+"))) _
                    ) Then
                    ' When the box is empty, fully selected or holds only a sign, a leading zero
                    ' is sent before the separator, and the original key is cancelled. Example:
                    ' typing "," into an empty es-style cell produces "0,". The braces make
                    ' SendKeys send the characters literally.
                    SendKeys.Send("{0}")
                    SendKeys.Send("{" & decimalSymbol & "}")
                    e.Handled = True
                    Return
                Else
                    evAllowDecimal = True
                    evAllowDigit = True
                End If
            Case Else
                ' Any other printable key, such as a letter or a sign, is dropped.
                Dim isDigit As Boolean = Char.IsDigit(e.KeyChar)
                Dim isNonDigit As Boolean = Char.IsControl(e.KeyChar)
                If (isDigit _
                    OrElse isNonDigit) Then
                    evAllowDigit = True
                Else
                    e.Handled = True
                    Return
                End If
        End Select
        ' where all the text is selected, the new key replaces it
        If (evAllowDigit _
            And Not Char.IsControl(e.KeyChar) _
            And targetTextBox.SelectionLength = targetTextBox.TextLength) Then
            ' With all text selected, the box is cleared first so the typed digit replaces the old
            ' value.
            targetTextBox.Text = String.Empty
        End If

        If (evAllowNegative) Then
            If (targetTextBox.SelectionStart <> 0 _
                OrElse targetTextBox.Text.IndexOf("-") >= 0 _
                OrElse targetTextBox.Text.IndexOf("+") >= 0) Then
                e.Handled = True
                Return
            End If
        End If
        If (evAllowDecimal) Then
            ' A second separator is rejected: with "12,5" in the box, another "," is dropped.
            If (targetTextBox.Text.IndexOf(decimalSymbol) >= 0) Then
                e.Handled = True
                Return
            End If
        End If

    End Sub

    Private Sub Grd_Articulos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd_Articulos.KeyDown
        If Grd_Articulos.RowCount = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter opens the editor for the selected cell, then the footer is recomputed with
                ' the values the dialog left behind.
                ModificarCeldaSeleccionada()
                TotalizarLineas()
        End Select
    End Sub

    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Grd_Articulos.RowCount = 0 Then Exit Sub
        ModificarCeldaSeleccionada()
        TotalizarLineas()

    End Sub

    ''' <summary>
    ''' Opens a dialog only when the selected cell is in the Cantidad or UndMed column. The dialog
    ''' receives Fila as the line's index within the LINE table, found by NroLinea, not the grid row
    ''' index.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Grd_Articulos.RowCount = 0 Then Exit Sub
        Try
            Dim fila As Integer
            Dim Linea As DataGridViewRow

            fila = Grd_Articulos.CurrentCell.RowIndex
            Linea = Grd_Articulos.Rows(fila)
            If Linea.Cells("Cantidad").Selected = True Then
                Dim NroLinea As DataRow = DatosSolicitudTraslado.Tables("LINE").Select(String.Format("NroLinea='{0}'", Linea.Cells("NroLinea").Value)).First

                Dim Nueva_Cantidad As New Frm_Monto With {
                    .Caso = "CANTIDAD_SOLICITUD_TRASLADO_MERCANCIA",
                    .StartPosition = FormStartPosition.CenterScreen,
                    .TopMost = True,
                    .Text = "Ingrese Cantidad"
                    }
                Nueva_Cantidad.txt_filtro.MaxLength = 15
                ' Measurable articles get the Peso/Medida label, allow decimals and show three
                ' decimals. Others are limited to whole numbers shown with no decimals.
                Nueva_Cantidad.Lbl_nombre.Text = If(Linea.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                Nueva_Cantidad.Lbl_Codigo.Text = Linea.Cells("CodArticulo").Value
                Nueva_Cantidad.Lbl_Descripcion.Text = Linea.Cells("NombreArticulo").Value
                Nueva_Cantidad.PermiteDecimal = If(Linea.Cells("ArtMedible").Value = True, True, False)
                Nueva_Cantidad.txt_filtro.Text = If(Linea.Cells("ArtMedible").Value = True, FormatNumber(CDec(Linea.Cells("Cantidad").Value), 3), FormatNumber(CDec(Linea.Cells("Cantidad").Value), 0))
                Nueva_Cantidad.Fila = DatosSolicitudTraslado.Tables("LINE").Rows.IndexOf(NroLinea)
                Nueva_Cantidad.BringToFront()
                Nueva_Cantidad.txt_filtro.SelectAll()
                Nueva_Cantidad.txt_filtro.Focus()
                ' ShowDialog blocks until the dialog closes, and the form is disposed immediately
                ' afterwards.
                Nueva_Cantidad.ShowDialog()
                Nueva_Cantidad.Dispose()

            ElseIf Linea.Cells("UndMed").Selected = True Then
                ' Serialized and IMEI lines keep their fixed PZA unit, so no unit selector is
                ' offered.
                If Linea.Cells("Serializado").Value OrElse Linea.Cells("IMEI").Value Then
                    Exit Sub
                End If

                Dim NroLinea As DataRow = DatosSolicitudTraslado.Tables("LINE").Select(String.Format("NroLinea='{0}'", Linea.Cells("NroLinea").Value)).First
                Dim Selector_UnidadMedida As New Frm_SelectorComboBox With {
                    .Caso = "UNIDAD_MEDIDA_SOLICITUD_TRASLADOS_MERCANCIA",
                    .StartPosition = FormStartPosition.CenterScreen,
                    .TopMost = True,
                    .Text = "Seleccione Unidad de Medida"
                    }
                Selector_UnidadMedida.Lbl_nombre.Text = "Unidad de Medida"
                Selector_UnidadMedida.Lbl_Codigo.Text = Linea.Cells("CodArticulo").Value
                Selector_UnidadMedida.Lbl_Descripcion.Text = Linea.Cells("NombreArticulo").Value
                Selector_UnidadMedida.ValorSelecionado = Linea.Cells("UndMed").Value
                Selector_UnidadMedida.Fila = DatosSolicitudTraslado.Tables("LINE").Rows.IndexOf(NroLinea)
                Selector_UnidadMedida.BringToFront()
                Selector_UnidadMedida.ShowDialog()
                Selector_UnidadMedida.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One tick hides the banner and stops the timer, so each message shows once for the interval
    ''' MensajeLocal set.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        ' Warnings show in red for 10 seconds and successes in green for 5 seconds. Any other Tipo
        ' value leaves the banner unchanged.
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

#End Region

End Class
