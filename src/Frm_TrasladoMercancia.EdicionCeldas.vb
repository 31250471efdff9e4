' Handles in-grid editing of the article lines on the merchandise transfer form. Keys typed into a
' cell editor are limited to digits, control keys and one culture-specific decimal separator.
' Enter or a double-click routes the selected column to a dialog for quantity, serials, lots,
' locations or unit of measure. Each dialog gets a copy of the detail rows linked to the line by
' NroLinea in the DatosTraslados tables. Afterwards the serial, lot and location cells are colored
' green when the captured detail matches the line quantity and orange when it does not, and a
' timed banner reports warnings or success.
Imports System.Data.SqlClient
Imports BELRINIA.Utilidades
Imports System.Linq
Imports System.Data.Common
Imports ExcelDataReader
Imports System.Data
Imports System.Globalization

Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

#Region "Variables Globales"
#End Region

#Region "Funciones Locales"
    ''' <summary>
    ''' Filters each character typed into the grid's editing text box; setting e.Handled drops the
    ''' key, and changing e.KeyChar replaces it.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim txtCaja As TextBox = TryCast(sender, TextBox)

        ' Anything other than a TextBox sender has all of its keys discarded.
        If txtCaja Is Nothing Then
            e.Handled = True
            Exit Sub
        End If

        Dim condicion As Boolean
        Dim punto As Boolean
        Dim negativo As Boolean

        Dim decimalSeparator As String = Nothing
        Select Case e.KeyChar
            Case ","c, "."c
                Dim posicionCelda As Point = Grd_Articulos.CurrentCellAddress
                Dim campoFormato As Integer = posicionCelda.X

                ' The current column's format provider decides the decimal separator and must be a
                ' CultureInfo for this cast; without a provider the thread culture is used.
                Dim provider As IFormatProvider = Grd_Articulos.Columns.Item(campoFormato).DefaultCellStyle.FormatProvider

                Dim cultureProvider As CultureInfo

                If (provider IsNot Nothing) Then
                    cultureProvider = CType(provider, CultureInfo)
                Else
                    cultureProvider = Threading.Thread.CurrentThread.CurrentCulture
                End If

                decimalSeparator = cultureProvider.NumberFormat.NumberDecimalSeparator
                ' Both comma and period become the separator's first character, so under a culture
                ' whose separator is "," a typed "." arrives as ",".
                e.KeyChar = decimalSeparator.Chars(0)

                ' When the box is empty, fully selected, or holds only a sign, the press is
                ' dropped and "0" plus the separator are queued instead, so "." typed into an
                ' empty box yields "0.". The queued keys pass through this handler again: "0" is
                ' accepted as a digit, and the separator then sees text "0" and takes the normal
                ' path.
                If ((txtCaja.TextLength = 0) _
                            OrElse txtCaja.SelectionLength = txtCaja.TextLength _
                            OrElse (txtCaja.TextLength = 1 AndAlso (txtCaja.Text.Contains("-") OrElse txtCaja.Text.Contains("+")))) Then
                    System.Windows.Forms.SendKeys.Send("{0}")
                    System.Windows.Forms.SendKeys.Send("{" + decimalSeparator + "}")
                    e.Handled = True
                    Exit Sub
                End If
                ' Marks the key as a separator so the last check can refuse a second one.
                punto = True
                condicion = True
            Case Else

                ' Only digits and control keys such as Backspace are accepted here; letters,
                ' spaces and sign characters are rejected.
                Dim esNumero As Boolean = Char.IsDigit(e.KeyChar)
                Dim esControl As Boolean = Char.IsControl(e.KeyChar)

                If (esNumero OrElse esControl) Then
                    condicion = True
                Else
                    e.Handled = True
                    Exit Sub
                End If
        End Select

        ' Typing a printable accepted character over a fully selected value clears the box first,
        ' so the key replaces the old value instead of being rejected or appended.
        If (condicion _
            And Not Char.IsControl(e.KeyChar) _
            And txtCaja.SelectionLength = txtCaja.TextLength) Then
            txtCaja.Text = String.Empty
        End If

        If negativo Then
            If (txtCaja.SelectionStart <> 0) _
                        OrElse ((txtCaja.Text.IndexOf("-") >= 0) _
                        OrElse (txtCaja.Text.IndexOf("+") >= 0)) Then
                e.Handled = True
                Exit Sub
            End If
        End If

        ' One separator per value: with "12,5" already in the box, another "," is discarded.
        If (punto AndAlso txtCaja.Text.IndexOf(decimalSeparator) >= 0) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter on a non-empty grid opens the editor for the selected cell, then recalculates the
    ''' totals, because the dialogs can change quantities or units.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd_Articulos.KeyDown
        If (Grd_Articulos.RowCount <> 0) Then
            Select Case e.KeyCode
                Case Keys.Enter
                    ModificarCeldaSeleccionada()
                    TotalizarLineas()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A double-click follows the same path as Enter.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If (Grd_Articulos.RowCount <> 0) Then
            ModificarCeldaSeleccionada()
            TotalizarLineas()
        End If
    End Sub

    ''' <summary>
    ''' Picks an editor by which named cell of the current row is selected. Any exception, including
    ''' a line with no matching LINE row, is shown as a warning banner.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If (Grd_Articulos.RowCount <> 0) Then
            Try
                Dim indice As Integer = Grd_Articulos.CurrentCell.RowIndex
                Dim rowgrid = Grd_Articulos.Rows(indice)

                ' Serialized or IMEI items get their quantity from the serial screen and lot items
                ' from the lot screen. Only other items are typed into Frm_Monto.
                If rowgrid.Cells("Cantidad").Selected Then

                    If rowgrid.Cells("Serializado").Value Or rowgrid.Cells("IMEI").Value Then
                        LlamarPantallaSeriales(rowgrid)
                    ElseIf rowgrid.Cells("ArtLote").Value Then
                        LlamarPantallaLotes(rowgrid)
                    Else


                        ' Finds the LINE row with the same NroLinea and passes its position in
                        ' that table as Fila, so the dialog works on that row. If nothing matches,
                        ' First throws and the Catch below reports it.
                        Dim Galeria As DataRow = DatosTraslados.Tables("LINE").Select(String.Format("NroLinea='{0}'", rowgrid.Cells("NroLinea").Value)).First

                        Dim Cantidad As New Frm_Monto
                        Cantidad.Caso = "CANTIDAD_TRASLADOS_MERCANCIA"
                        Cantidad.StartPosition = FormStartPosition.CenterScreen
                        Cantidad.TopMost = True
                        Cantidad.Text = "Ingrese Cantidad"
                        Cantidad.txt_filtro.MaxLength = 15
                        ' Items flagged ArtMedible are labeled Peso/Medida, accept decimals and
                        ' show three decimals (2.5 appears as 2.500). Other items show a whole
                        ' number.
                        Cantidad.Lbl_nombre.Text = If(rowgrid.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                        Cantidad.Lbl_Codigo.Text = rowgrid.Cells("CodArticulo").Value
                        Cantidad.Lbl_Descripcion.Text = rowgrid.Cells("NombreArticulo").Value
                        Cantidad.PermiteDecimal = If(rowgrid.Cells("ArtMedible").Value = True, True, False)
                        Cantidad.txt_filtro.Text = If(rowgrid.Cells("ArtMedible").Value = True, FormatNumber(CDec(rowgrid.Cells("Cantidad").Value), 3), FormatNumber(CDec(rowgrid.Cells("Cantidad").Value), 0))
                        Cantidad.Fila = DatosTraslados.Tables("LINE").Rows.IndexOf(Galeria)
                        Cantidad.BringToFront()
                        Cantidad.txt_filtro.SelectAll()
                        Cantidad.txt_filtro.Focus()
                        Cantidad.ShowDialog()
                    End If

                ElseIf rowgrid.Cells("CantSeriales").Selected Then

                    ' For the serial count column, the serial screen opens only for serialized or
                    ' IMEI items; other items do nothing.
                    If rowgrid.Cells("Serializado").Value Or rowgrid.Cells("IMEI").Value Then
                        LlamarPantallaSeriales(rowgrid)
                    End If

                ElseIf rowgrid.Cells("Lote").Selected Then

                    If rowgrid.Cells("ArtLote").Value Then
                        LlamarPantallaLotes(rowgrid)
                    End If

                ElseIf rowgrid.Cells("Ubicacion").Selected Then

                    ' Locations are edited only for items that require them. The dialog receives
                    ' this line's UBICACIONES rows and the unit factor, and the cells are
                    ' recolored afterwards.
                    If rowgrid.Cells("RequiereUbicacion").Value Then

                        Frm_TrasladoMercanciaUbicaciones.Lbl_CodArticulo.Text = rowgrid.Cells("CodArticulo").Value
                        Frm_TrasladoMercanciaUbicaciones.Lbl_NomArticulo.Text = rowgrid.Cells("NombreArticulo").Value
                        Frm_TrasladoMercanciaUbicaciones.PermiteDecimales = rowgrid.Cells("ArtMedible").Value

                        Dim dtDatosEliminados As New DataTable
                        ' Clone copies the schema only. The table starts empty and receives just
                        ' the imported rows for this line.
                        dtDatosEliminados = DatosTraslados.Tables("UBICACIONES").Clone 'Tabla para eliminar datos existentes del grid

                        Dim drDatosEliminados As DataRow()
                        drDatosEliminados = DatosTraslados.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", rowgrid.Cells("NroLinea").Value))

                        If drDatosEliminados.Length > 0 Then
                            For Each DataCateg As DataRow In drDatosEliminados
                                dtDatosEliminados.ImportRow(DataCateg)
                            Next
                        End If

                        Frm_TrasladoMercanciaUbicaciones.Text = "Editar Ubicaciones"
                        Frm_TrasladoMercanciaUbicaciones.StartPosition = FormStartPosition.CenterScreen
                        Frm_TrasladoMercanciaUbicaciones.ModoEdicion = True
                        Frm_TrasladoMercanciaUbicaciones.NroLineaDoc = rowgrid.Cells("NroLinea").Value
                        Frm_TrasladoMercanciaUbicaciones.FactorUM = rowgrid.Cells("FactorUM").Value
                        ' Copy hands the dialog its own table, so the rows it edits are separate
                        ' from DatosTraslados.Tables("UBICACIONES").
                        Frm_TrasladoMercanciaUbicaciones.DatosUbicaciones = dtDatosEliminados.Copy()
                        Frm_TrasladoMercanciaUbicaciones.TopMost = True
                        Frm_TrasladoMercanciaUbicaciones.BringToFront()
                        Frm_TrasladoMercanciaUbicaciones.ShowDialog()

                        PintarCeldasEspeciales()
                    End If

                ElseIf rowgrid.Cells("Costo").Selected Or rowgrid.Cells("CostoUsd").Selected Then

                    ' The cost columns have no editor here.
                    Exit Sub

                ElseIf rowgrid.Cells("UndMed").Selected Then

                    ' Serialized and IMEI items keep their unit of measure and open no selector.
                    If rowgrid.Cells("Serializado").Value OrElse rowgrid.Cells("IMEI").Value Then
                        Exit Sub
                    End If

                    ' Opens a combo selector preloaded with the current unit and tied to the same
                    ' LINE row index as the quantity dialog.
                    Dim Galeria As DataRow = DatosTraslados.Tables("LINE").Select(String.Format("NroLinea='{0}'", rowgrid.Cells("NroLinea").Value)).First
                    Dim UnidadMedida As New Frm_SelectorComboBox
                    UnidadMedida.Caso = "UNIDAD_MEDIDA_TRASLADOS_MERCANCIA"
                    UnidadMedida.StartPosition = FormStartPosition.CenterScreen
                    UnidadMedida.TopMost = True
                    UnidadMedida.Text = "Seleccione Unidad de Medida"
                    UnidadMedida.Lbl_nombre.Text = "Unidad de Medida"
                    UnidadMedida.Lbl_Codigo.Text = rowgrid.Cells("CodArticulo").Value
                    UnidadMedida.Lbl_Descripcion.Text = rowgrid.Cells("NombreArticulo").Value
                    UnidadMedida.ValorSelecionado = rowgrid.Cells("UndMed").Value
                    UnidadMedida.Fila = DatosTraslados.Tables("LINE").Rows.IndexOf(Galeria)
                    UnidadMedida.BringToFront()
                    UnidadMedida.ShowDialog()

                End If

            Catch ex As Exception
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the serial form's default instance in edit mode for one grid row. It passes the
    ''' Serializado and IMEI flags, the line number and a separate copy of that line's SERIAL rows.
    ''' </summary>
    Private Sub LlamarPantallaSeriales(ByVal GrdRow As DataGridViewRow)
        Frm_TrasladoMercanciaSerialNegativo.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
        Frm_TrasladoMercanciaSerialNegativo.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
        Frm_TrasladoMercanciaSerialNegativo.Art_Serilizado = GrdRow.Cells("Serializado").Value
        Frm_TrasladoMercanciaSerialNegativo.Art_IMEI = GrdRow.Cells("IMEI").Value


        Dim dtDatosEliminados As New DataTable
        dtDatosEliminados = DatosTraslados.Tables("SERIAL").Clone 'Tabla para eliminar datos existentes del grid

        Dim drDatosEliminados As DataRow()
        ' Detail rows point to their line through NroLineaDoc, which holds the grid row's NroLinea
        ' value.
        drDatosEliminados = DatosTraslados.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))

        If drDatosEliminados.Length > 0 Then
            For Each DataCateg As DataRow In drDatosEliminados
                dtDatosEliminados.ImportRow(DataCateg)
            Next
        End If


        Frm_TrasladoMercanciaSerialNegativo.Text = "Editar Seriales"
        Frm_TrasladoMercanciaSerialNegativo.StartPosition = FormStartPosition.CenterScreen
        Frm_TrasladoMercanciaSerialNegativo.ModoEdicion = True
        Frm_TrasladoMercanciaSerialNegativo.NroLineaDoc = GrdRow.Cells("NroLinea").Value
        Frm_TrasladoMercanciaSerialNegativo.DatosSerialDocumento = dtDatosEliminados.Copy()
        Frm_TrasladoMercanciaSerialNegativo.TopMost = True
        Frm_TrasladoMercanciaSerialNegativo.BringToFront()
        Frm_TrasladoMercanciaSerialNegativo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the lot form in edit mode with this line's LOTES rows, the unit factor and whether the
    ''' item accepts decimals. The lot cells are recolored when it closes.
    ''' </summary>
    Private Sub LlamarPantallaLotes(ByVal GrdRow As DataGridViewRow)
        Frm_TrasladoMercanciaLotesNegativo.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
        Frm_TrasladoMercanciaLotesNegativo.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
        Frm_TrasladoMercanciaLotesNegativo.PermiteDecimales = GrdRow.Cells("ArtMedible").Value


        Dim dtDatosEliminados As New DataTable
        dtDatosEliminados = DatosTraslados.Tables("LOTES").Clone 'Tabla para eliminar datos existentes del grid

        Dim drDatosEliminados As DataRow()
        drDatosEliminados = DatosTraslados.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))

        If drDatosEliminados.Length > 0 Then
            For Each DataCateg As DataRow In drDatosEliminados
                dtDatosEliminados.ImportRow(DataCateg)
            Next
        End If

        Frm_TrasladoMercanciaLotesNegativo.Text = "Editar Lotes"
        Frm_TrasladoMercanciaLotesNegativo.StartPosition = FormStartPosition.CenterScreen
        Frm_TrasladoMercanciaLotesNegativo.ModoEdicion = True
        Frm_TrasladoMercanciaLotesNegativo.NroLineaDoc = GrdRow.Cells("NroLinea").Value
        Frm_TrasladoMercanciaLotesNegativo.FactorUM = GrdRow.Cells("FactorUM").Value
        Frm_TrasladoMercanciaLotesNegativo.DatosLotes = dtDatosEliminados.Copy()
        Frm_TrasladoMercanciaLotesNegativo.TopMost = True
        Frm_TrasladoMercanciaLotesNegativo.BringToFront()
        Frm_TrasladoMercanciaLotesNegativo.ShowDialog()

        ' Recolors the cells so the Lote column shows whether the lots now cover the line
        ' quantity.
        PintarCeldasEspeciales()
    End Sub

    'Procedimiento para pintar las celdas especiales según el estado de captura.
    'A) Las que requieren Seriales para traslado
    'B) Las que requieren Lotes para traslado
    'C) Las que requieren Ubicaciones para traslado
    Private Sub PintarCeldasEspeciales()
        ' Serial coloring runs only when the POS configuration allows IMEI or serialized sales;
        ' lots and locations are always checked. Any exception is swallowed, so coloring never
        ' interrupts the user.
        Try
            If Globales.ConfigPOS.VentArticIMEI Or Globales.ConfigPOS.VentArticSerializado Then

                ProcesarArticulosEspeciales("Serializado", "CantSeriales", "SERIAL")
                ProcesarArticulosEspeciales("IMEI", "CantSeriales", "SERIAL")
            End If


            ProcesarArticulosPorCantidad("ArtLote", "Lote", "LOTES")
            ProcesarArticulosPorCantidad("RequiereUbicacion", "Ubicacion", "UBICACIONES")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ProcesarArticulosEspeciales(ByVal campoTablaLinea As String, ByVal campoCeldaGrid As String, ByVal tablaDetalle As String)
        ' Checks every LINE row whose flag column is true.
        Dim lineasEspeciales As DataRow() = DatosTraslados.Tables("LINE").Select($"{campoTablaLinea} = True")

        For Each linea In lineasEspeciales
            Dim nroLinea As Integer = CInt(linea("NroLinea"))

            ' With grouping on, one line holds several units, so the line is complete when its
            ' detail table has one row per unit. Without grouping, each line is complete once its
            ' own Serial field is not blank.
            If Globales.ConfigPOS.AgruparArtSerializados Then
                Dim cantidad As Decimal = CDec(linea("Cantidad"))

                ' Quantities can be negative, so the absolute value is compared: -3 with three
                ' SERIAL rows is green, with two it is orange.
                If cantidad < 0 Then cantidad = cantidad * -1

                ' Detail rows count only when both the line number and the article code match.
                Dim cantidadDetalle As Integer = DatosTraslados.Tables(tablaDetalle).
                        AsEnumerable().Count(Function(r) r.Field(Of Integer)("NroLineaDoc") = nroLinea AndAlso
                                        r.Field(Of String)("CodArticulo") = linea("CodArticulo"))
                Dim colorFila As Color = If(cantidad = cantidadDetalle, Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLinea, colorFila)
            Else
                Dim colorFila As Color = If(Not String.IsNullOrEmpty(linea("Serial").ToString.Trim), Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLinea, colorFila)
            End If
        Next
    End Sub

    ''' <summary>
    ''' For lots and locations, the line is complete when the Cantidad values of its detail rows add
    ''' up to the line quantity. A line of 10 with lots of 6 and 4 is green; 6 alone is orange. No
    ''' detail rows sum to 0, and the sign is not normalized here.
    ''' </summary>
    Private Sub ProcesarArticulosPorCantidad(ByVal campoTablaLinea As String, ByVal campoCeldaGrid As String, ByVal tablaDetalle As String)
        Dim lineasPorCantidad As DataRow() = DatosTraslados.Tables("LINE").Select($"{campoTablaLinea} = True")

        For Each linea In lineasPorCantidad
            Dim cantidad As Decimal = linea("Cantidad")
            Dim nroLinea As Integer = CInt(linea("NroLinea"))

            Dim sumaCantidades As Decimal = DatosTraslados.Tables(tablaDetalle).
                        AsEnumerable().
                        Where(Function(r) r.Field(Of Integer)("NroLineaDoc") = nroLinea AndAlso
                                          r.Field(Of String)("CodArticulo") = linea("CodArticulo")).
                        Sum(Function(r) r.Field(Of Decimal)("Cantidad"))

            Dim colorFila As Color = If(cantidad = sumaCantidades, Color.LightGreen, Color.Orange)
            PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLinea, colorFila)
        Next
    End Sub
    ''' <summary>
    ''' Colors only the given column's cell on grid rows whose flag cell is true and whose NroLinea
    ''' matches. The matching rows are collected with ToArray before any style is changed.
    ''' </summary>
    Private Sub PintarFilaEnGrid(ByVal campoFiltro As String, ByVal campoColor As String, ByVal numeroLinea As Integer, ByVal color As Color)
        For Each filaGrid As DataGridViewRow In (From fila In Grd_Articulos.Rows.OfType(Of DataGridViewRow)()
                                                 Where CBool(fila.Cells(campoFiltro).Value) AndAlso CInt(fila.Cells("NroLinea").Value) = numeroLinea
                                                 Select fila).ToArray()
            filaGrid.Cells(campoColor).Style.BackColor = color
        Next
    End Sub
    ''' <summary>
    ''' Recolors the special cells whenever a column header is clicked.
    ''' </summary>
    Private Sub Grd_articulos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grd_Articulos.ColumnHeaderMouseClick
        PintarCeldasEspeciales()
    End Sub

    ''' <summary>
    ''' Runs the full recoloring after every row is painted.
    ''' </summary>
    Private Sub grd_articulos_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles Grd_Articulos.RowPostPaint
        PintarCeldasEspeciales()
    End Sub

#End Region

#Region "Configuracion de Datos del Pedido"

    ''' <summary>
    ''' Hides the banner once its display time is over and stops the timer, so it fires only once
    ''' per message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings appear in red for 10 seconds and successes in green for 5 seconds; any other type
    ''' shows nothing. The parameter named Mensaje hides the banner control, so the control is
    ''' reached through Me.Mensaje.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Tipo de mensaje alerta
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Tipo de mensaje informativo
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
