' Lets the user edit a line of the goods-receipt grid by double-clicking a cell. Depending on
' which column is selected, it opens a quantity or cost dialog, a unit-of-measure selector, or the
' serial, lot or location editor, and afterwards recolors the detail columns. The serial, lot and
' location editors receive a copy of the rows from SERIAL, LOTES or UBICACIONES whose NroLineaDoc
' equals the grid row's NroLinea; the quantity, cost and unit dialogs receive the index of the
' matching LINE row as Fila. PintarCeldasEspeciales then compares each flagged LINE row with its
' detail rows and paints its CantSeriales, Lote or Ubicacion cell green when they agree and orange
' when they don't. Errors raised while editing appear in a colored banner through MensajeLocal,
' and Timer1 hides it.
Imports DevComponents.DotNetBar
Imports System.Threading

Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TotalizarLineas runs after the edit call returns, and every dialog is shown modally, so
    ''' totals are recomputed only after the dialog closes. This holds even on the serial and lot
    ''' paths, which return early from ModificarCeldaSeleccionada.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Grd_Articulos.RowCount <> 0 Then
            ModificarCeldaSeleccionada()
            TotalizarLineas()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the action by testing which cell of the current row is Selected, in this order:
    ''' Cantidad, CantSeriales, Lote, Ubicacion, CostoBs or CostoOM, then UndMed. A selected column
    ''' that is not in this chain does nothing. All dialogs are modal, so the next step runs only
    ''' after the user closes them.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()

        ' Returning here on an empty grid keeps CurrentCell from being read when there is no row.
        If Grd_Articulos.RowCount = 0 Then Return

        Try
            Dim fila As Integer
            Dim GrdRow As DataGridViewRow

            ' The row comes from CurrentCell, not from the event arguments, so the row edited is
            ' the one holding the current cell.
            fila = Grd_Articulos.CurrentCell.RowIndex
            GrdRow = Grd_Articulos.Rows(fila)

            If (GrdRow.Cells("Cantidad").Selected = True) Then

                'Si el articulo es serializado entonces tengo que listar los seriales del articulo
                '-----------------------------------------------------------------------------------
                If GrdRow.Cells("Serializado").Value Or GrdRow.Cells("IMEI").Value Then
                    ' Serialized or IMEI articles never reach the plain quantity dialog: their
                    ' quantity is handled in the serial editor, and Return skips everything below.
                    LlamarPantallaSeriales(GrdRow)
                    Return
                End If

                'Si el articulo es por Lote
                '-----------------------------------------------------------------------------------
                If GrdRow.Cells("ArtLote").Value Then
                    ' Lot articles are likewise routed to the lot editor instead of the quantity
                    ' dialog.
                    LlamarPantallaLotes(GrdRow)
                    Return
                End If

                Dim Regs As DataRow
                Regs = Nothing

                ' First needs a LINE row whose NroLinea matches. If none exists, it throws and the
                ' Catch shows the error message and ends the method with no dialog shown.
                Regs = (From Renglon As DataRow In ds_Entrada.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)) Select Renglon).First

                ' Frm_Monto is told which kind of value to edit through Caso and which LINE row to
                ' edit through Fila, the position of Regs in the LINE Rows collection.
                Dim Frm As New Frm_Monto
                Frm.Caso = "CANTIDAD_ENTRADA_MERCANCIA"
                Frm.StartPosition = FormStartPosition.CenterScreen
                Frm.TopMost = True
                Frm.Text = "Ingrese Cantidad"

                ' Input is capped at 15 typed characters.
                Frm.txt_filtro.MaxLength = 15
                ' ArtMedible controls the label, whether decimals are allowed, and how the current
                ' quantity is displayed, so these three settings always agree.
                Frm.Lbl_nombre.Text = If(GrdRow.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                Frm.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                Frm.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                Frm.PermiteDecimal = If(GrdRow.Cells("ArtMedible").Value = True, True, False)
                ' Measurable articles show three decimal places, so 2.5 is displayed with 500
                ' after the separator. Other articles show no decimals, so 12 is displayed as 12.
                Frm.txt_filtro.Text = If(GrdRow.Cells("ArtMedible").Value = True,
                                                          FormatNumber(CDec(GrdRow.Cells("Cantidad").Value), 3), FormatNumber(CDec(GrdRow.Cells("Cantidad").Value), 0))
                Frm.Fila = ds_Entrada.Tables("LINE").Rows.IndexOf(Regs)
                Frm.BringToFront()
                Frm.txt_filtro.SelectAll()
                Frm.txt_filtro.Focus()
                Frm.ShowDialog()
                ' ShowDialog does not dispose the form when it closes, so it is disposed
                ' explicitly here.
                Frm.Dispose()

                ' Pinto las columnas especiales, para identificar los articulos que requieren informacion como ubicaciones, Seriales y lotes
                PintarCeldasEspeciales()

            Else
                ' Selecting the CantSeriales cell of an article with neither flag set does
                ' nothing.
                If GrdRow.Cells("CantSeriales").Selected = True Then

                    'Si el articulo es serializado entonces tengo que listar los seriales del articulo
                    '-----------------------------------------------------------------------------------
                    If GrdRow.Cells("Serializado").Value Or GrdRow.Cells("IMEI").Value Then
                        LlamarPantallaSeriales(GrdRow)
                        Return
                    End If

                Else
                    ' Selecting the Lote cell of a non-lot article does nothing.
                    If GrdRow.Cells("Lote").Selected = True Then

                        'Si el articulo es por Lote
                        '-----------------------------------------------------------------------------------

                        If GrdRow.Cells("ArtLote").Value Then
                            LlamarPantallaLotes(GrdRow)
                            Return
                        End If
                    Else
                        If GrdRow.Cells("Ubicacion").Selected = True Then

                            ' Locations are edited only for articles flagged RequiereUbicacion;
                            ' for any other article the Ubicacion cell does nothing.
                            If GrdRow.Cells("RequiereUbicacion").Value Then

                                ' My.Forms returns the same default instance until that instance
                                ' is disposed, and a form closed after ShowDialog is hidden rather
                                ' than disposed. For that reason every property the editor needs
                                ' is set again on each opening.
                                My.Forms.Frm_EntradaUbicaciones.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
                                My.Forms.Frm_EntradaUbicaciones.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
                                My.Forms.Frm_EntradaUbicaciones.PermiteDecimales = GrdRow.Cells("ArtMedible").Value
                                Dim DsUbicaciones As New DataTable

                                ' Clone copies only the columns and constraints, so the table
                                ' starts empty with the same schema as UBICACIONES.
                                DsUbicaciones = ds_Entrada.Tables("UBICACIONES").Clone

                                ' The value is inserted without quotes, so the comparison is
                                ' numeric: NroLinea 3 gives the filter NroLineaDoc = 3. The LINE
                                ' lookups above quote the value instead.
                                Dim array_datos() As DataRow = ds_Entrada.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))

                                ' When the line has no locations yet, the editor receives the
                                ' empty clone, which still has all the columns.
                                If array_datos.Length > 0 Then
                                    For Each row In array_datos
                                        DsUbicaciones.ImportRow(row)
                                    Next

                                End If

                                My.Forms.Frm_EntradaUbicaciones.Text = "Editar Ubicaciones"
                                My.Forms.Frm_EntradaUbicaciones.StartPosition = FormStartPosition.CenterScreen
                                My.Forms.Frm_EntradaUbicaciones.ModoEdicion = True
                                My.Forms.Frm_EntradaUbicaciones.NroLineaDoc = GrdRow.Cells("NroLinea").Value
                                ' CInt rounds to the nearest integer, with halves going to the
                                ' even number, so a factor of 2.5 is passed as 2.
                                My.Forms.Frm_EntradaUbicaciones.FactorUM = CInt(GrdRow.Cells("FactorUM").Value)
                                ' Copy hands the editor its own table, so changes it makes to
                                ' DatosUbicaciones do not alter the UBICACIONES rows through this
                                ' reference.
                                My.Forms.Frm_EntradaUbicaciones.DatosUbicaciones = DsUbicaciones.Copy
                                My.Forms.Frm_EntradaUbicaciones.TopMost = True
                                My.Forms.Frm_EntradaUbicaciones.BringToFront()
                                My.Forms.Frm_EntradaUbicaciones.ShowDialog()

                                ' Recoloring after the editor closes shows whether the line's
                                ' location quantities now add up to its Cantidad.
                                PintarCeldasEspeciales()

                                Return
                            End If

                        Else

                            ' Both cost columns open the same dialog. The value shown depends on
                            ' Cmb_Moneda, not on the cell clicked: "Bs" loads CostoBs, and any
                            ' other text loads CostoOM.
                            If GrdRow.Cells("CostoBs").Selected = True Or GrdRow.Cells("CostoOM").Selected = True Then

                                Dim TextoCosto As Decimal = 0

                                If Cmb_Moneda.Text = "Bs" Then
                                    TextoCosto = GrdRow.Cells("CostoBs").Value
                                Else
                                    TextoCosto = GrdRow.Cells("CostoOM").Value
                                End If
                                Dim Regs As DataRow
                                Regs = Nothing

                                Regs = (From Renglon As DataRow In ds_Entrada.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)) Select Renglon).First

                                Dim Frm As New Frm_Monto
                                Frm.Caso = "COSTO_ENTRADA_MERCANCIA"
                                Frm.StartPosition = FormStartPosition.CenterScreen
                                Frm.TopMost = True
                                ' The title shows USD only when Cmb_Moneda reads exactly "USD".
                                Frm.Text = If(Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs")

                                Frm.txt_filtro.MaxLength = 15
                                Frm.Lbl_nombre.Text = "Costo Unid."
                                Frm.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                                Frm.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                                Frm.PermiteDecimal = True
                                ' Costs are shown with two decimal places, so 10.5 becomes 10.50.
                                Frm.txt_filtro.Text = FormatNumber(TextoCosto, 2)
                                Frm.Fila = ds_Entrada.Tables("LINE").Rows.IndexOf(Regs)
                                Frm.BringToFront()
                                Frm.txt_filtro.SelectAll()
                                Frm.txt_filtro.Focus()
                                Frm.ShowDialog()
                                Frm.Dispose()

                            Else


                                If GrdRow.Cells("UndMed").Selected Then
                                    ' The unit cannot be changed for serialized or IMEI articles,
                                    ' because their count is tied to the individual serial rows.
                                    If GrdRow.Cells("Serializado").Value OrElse GrdRow.Cells("IMEI").Value Then Return

                                    'Solo puedo cambiar la unidad si la Orden esta en blanco
                                    If Txt_Orden.Text <> "" Then
                                        Return
                                    End If

                                    Dim Regs As DataRow
                                    Regs = Nothing

                                    ' This uses the same NroLinea lookup as the quantity path; if
                                    ' no LINE row matches, First throws and the Catch reports it.
                                    Regs = (From Renglon As DataRow In ds_Entrada.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)) Select Renglon).First

                                    ' The selector opens with the row's current UndMed preselected
                                    ' and receives the LINE row index through Fila.
                                    Dim Frm As New Frm_SelectorComboBox
                                    Frm.Caso = "UNIDAD_MEDIDA_ENTRADA_MERCANCIA"
                                    Frm.StartPosition = FormStartPosition.CenterScreen
                                    Frm.TopMost = True
                                    Frm.Text = "Seleccione Unidad de Medida"
                                    Frm.Lbl_nombre.Text = "Unidad de Medida"
                                    Frm.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                                    Frm.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                                    Frm.ValorSelecionado = GrdRow.Cells("UndMed").Value
                                    Frm.Fila = ds_Entrada.Tables("LINE").Rows.IndexOf(Regs)
                                    Frm.BringToFront()
                                    Frm.ShowDialog()
                                    Frm.Dispose()

                                End If

                            End If
                        End If

                    End If

                End If

            End If
        Catch ex As Exception
            ' Any exception on these paths is shown as a red banner for ten seconds and the edit
            ' is abandoned. This includes a missing LINE row, an absent grid column, or a value
            ' that cannot be converted.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the default serial editor with the article's flags and a copy of the SERIAL rows for
    ''' this line, shows it modally, and then recolors the grid so its state reflects the change.
    ''' </summary>
    Private Sub LlamarPantallaSeriales(ByVal GrdRow As DataGridViewRow)
        My.Forms.Frm_EntradaSerial.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
        My.Forms.Frm_EntradaSerial.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
        My.Forms.Frm_EntradaSerial.Art_Serilizado = GrdRow.Cells("Serializado").Value
        My.Forms.Frm_EntradaSerial.Art_IMEI = GrdRow.Cells("IMEI").Value

        Dim DsSeriales As New DataTable

        ' The editor gets an empty table with SERIAL's schema, and only this line's rows are
        ' imported into it below.
        DsSeriales = ds_Entrada.Tables("SERIAL").Clone

        ' As in the other editors, the numeric filter ties detail rows to the grid line through
        ' NroLineaDoc.
        Dim array_datos() As DataRow = ds_Entrada.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))

        If array_datos.Length > 0 Then
            For Each row In array_datos
                DsSeriales.ImportRow(row)
            Next
        End If

        My.Forms.Frm_EntradaSerial.Text = "Editar Seriales"
        My.Forms.Frm_EntradaSerial.StartPosition = FormStartPosition.CenterScreen
        My.Forms.Frm_EntradaSerial.ModoEdicion = True
        My.Forms.Frm_EntradaSerial.NroLineaDoc = GrdRow.Cells("NroLinea").Value
        ' A separate copy is passed so that changes the editor makes to DatosSerial do not modify
        ' the SERIAL rows through this reference.
        My.Forms.Frm_EntradaSerial.DatosSerial = DsSeriales.Copy
        My.Forms.Frm_EntradaSerial.TopMost = True
        My.Forms.Frm_EntradaSerial.BringToFront()
        My.Forms.Frm_EntradaSerial.ShowDialog()

        ' Pinto las columnas especiales, para identificar los articulos que requieren informacion como ubicaciones, Seriales y lotes
        PintarCeldasEspeciales()

    End Sub

    ''' <summary>
    ''' Works the same way as the serial editor, but uses LOTES. It also passes ArtMedible, so lot
    ''' quantities can be fractional, and FactorUM, rounded to an Integer.
    ''' </summary>
    Private Sub LlamarPantallaLotes(ByVal GrdRow As DataGridViewRow)
        My.Forms.Frm_EntradaLotes.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
        My.Forms.Frm_EntradaLotes.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
        My.Forms.Frm_EntradaLotes.PermiteDecimales = GrdRow.Cells("ArtMedible").Value
        Dim DsLotes As New DataTable

        DsLotes = ds_Entrada.Tables("LOTES").Clone

        Dim array_datos() As DataRow = ds_Entrada.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))

        If array_datos.Length > 0 Then
            For Each row In array_datos
                DsLotes.ImportRow(row)
            Next
        End If

        My.Forms.Frm_EntradaLotes.Text = "Editar Lotes"
        My.Forms.Frm_EntradaLotes.StartPosition = FormStartPosition.CenterScreen
        My.Forms.Frm_EntradaLotes.ModoEdicion = True
        My.Forms.Frm_EntradaLotes.NroLineaDoc = GrdRow.Cells("NroLinea").Value
        My.Forms.Frm_EntradaLotes.FactorUM = CInt(GrdRow.Cells("FactorUM").Value)
        My.Forms.Frm_EntradaLotes.DatosLotes = DsLotes.Copy
        My.Forms.Frm_EntradaLotes.TopMost = True
        My.Forms.Frm_EntradaLotes.BringToFront()
        My.Forms.Frm_EntradaLotes.ShowDialog()

        ' Pinto las columnas especiales, para identificar los articulos que requieren informacion como ubicaciones, Seriales y lotes
        PintarCeldasEspeciales()

    End Sub

    ''' <summary>
    ''' Serial and IMEI coloring runs only when ConfigPOS enables IMEI or serialized sales; lots and
    ''' locations are always colored. Any exception is caught here and the method returns, which
    ''' leaves the colors as they were.
    ''' </summary>
    Private Sub PintarCeldasEspeciales()
        Try
            'Procesa los articulos que requieren Series o IMEI
            If ConfigPOS.VentArticIMEI Or ConfigPOS.VentArticSerializado Then
                ProcesarArticulosEspeciales("Serializado", "CantSeriales", "SERIAL")
                ProcesarArticulosEspeciales("IMEI", "CantSeriales", "SERIAL")
            End If
            ' Procesa los articulos por lote  
            ProcesarArticulosPorCantidad("ArtLote", "Lote", "LOTES")
            ' Procesa los articulos que requieren Ubicacion
            ProcesarArticulosPorCantidad("RequiereUbicacion", "Ubicacion", "UBICACIONES")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With AgruparArtSerializados on, a line is green when the number of detail rows with the same
    ''' NroLineaDoc and CodArticulo equals its absolute quantity. With it off, the line is green
    ''' only when its Serial field is not blank, whatever the count.
    ''' </summary>
    Private Sub ProcesarArticulosEspeciales(campoTablaLinea As String, campoCeldaGrid As String, tablaDetalle As String)
        ' The flag column name is built into the filter text, so campoTablaLinea must be a Boolean
        ' column of LINE.
        Dim lineas() As DataRow = ds_Entrada.Tables("LINE").Select($"{campoTablaLinea} = True")
        For Each fila In lineas
            Dim nroLinea As Integer = fila("NroLinea")
            If ConfigPOS.AgruparArtSerializados Then
                ' Oculto el codigo seriales cuando el serial se presenta agrupado tipo (X Unidades)
                Dim cantidadLinea = CDec(fila("Cantidad"))
                ' Taking the absolute value lets a negative quantity match a positive row count.
                ' For example, a Cantidad of -3 with 3 SERIAL rows is green, and with 2 SERIAL
                ' rows it is orange.
                If cantidadLinea < 0 Then
                    cantidadLinea = cantidadLinea * -1
                End If
                ' Rows are counted, not summed, because each serial or IMEI row stands for one
                ' unit.
                Dim cantidadDetalle As Integer = ds_Entrada.Tables(tablaDetalle).AsEnumerable.Count(Function(r) r.Field(Of Integer)("NroLineaDoc") = nroLinea _
                                                                                            AndAlso r.Field(Of String)("CodArticulo") = fila("CodArticulo"))
                ' Pinto la fila del grid
                Dim colorFila As Color = If(cantidadLinea = cantidadDetalle, Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLinea, colorFila)
            Else
                ' A null Serial becomes an empty string after ToString, so the line is painted
                ' orange.
                Dim campoCantSerial As String = fila("Serial").ToString.Trim
                Dim colorFila As Color = If(Not String.IsNullOrEmpty(campoCantSerial), Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLinea, colorFila)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Colors lot and location lines by comparing the line's Cantidad with the sum of Cantidad over
    ''' detail rows that have the same NroLineaDoc and CodArticulo. For example, a line of 10 with
    ''' lots of 6 and 4 is green, and with lots of 6 and 3 it is orange.
    ''' </summary>
    Private Sub ProcesarArticulosPorCantidad(campoTablaLinea As String, campoCeldaGrid As String, tablaDetalle As String)
        Dim lineas() As DataRow = ds_Entrada.Tables("LINE").Select($"{campoTablaLinea} = True")
        For Each fila In lineas
            ' No absolute value is taken here, so the exact Decimal values are compared, including
            ' their sign.
            Dim cantidadLinea As Decimal = CDec(fila("Cantidad"))
            Dim nroLinea As Integer = fila("NroLinea")
            Dim cantidadComparar As Decimal = ds_Entrada.Tables(tablaDetalle).AsEnumerable.Where(Function(r) r.Field(Of Integer)("NroLineaDoc") = nroLinea _
                                                                                                        AndAlso r.Field(Of String)("CodArticulo") = fila("CodArticulo")) _
                                                                                                            .Sum(Function(r) r.Field(Of Decimal)("Cantidad"))
            ' Pinto la fila del grid
            Dim colorFila As Color = If(cantidadLinea = cantidadComparar, Color.LightGreen, Color.Orange)
            ' A line with no detail rows sums to zero, so it is green only when its own Cantidad
            ' is zero.
            PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLinea, colorFila)
        Next
    End Sub

    ''' <summary>
    ''' Finds the grid rows whose flag cell is True and whose NroLinea equals numeroLinea, and sets
    ''' the back color of only the campoColor cell in each of them.
    ''' </summary>
    Private Sub PintarFilaEnGrid(campoFiltro As String, campoColor As String, numeroLinea As Integer, colorCelda As Color)
        ' The flag cell's value is converted to Boolean under late binding, and AndAlso skips the
        ' NroLinea test for rows that are not flagged.
        Dim rows As DataGridViewRow() =
                     Grd_Articulos.Rows.OfType(Of DataGridViewRow).Where(Function(fila) fila.Cells(campoFiltro).Value AndAlso CInt(fila.Cells("NroLinea").Value) = numeroLinea) _
                                                                .Select(Function(fila) fila).ToArray
        For Each fila In rows
            fila.Cells(campoColor).Style.BackColor = colorCelda
        Next

    End Sub


    ''' <summary>
    ''' A header click can sort the grid, so the colors are recomputed afterwards. Matching is done
    ''' by NroLinea, not by row position.
    ''' </summary>
    Private Sub Grd_articulos_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Articulos.ColumnHeaderMouseClick
        ' Pinto las columnas especiales, para identificar los articulos que requieren informacion como ubicaciones, Seriales y lotes
        PintarCeldasEspeciales()
    End Sub

    ''' <summary>
    ''' RowPostPaint fires after each row is painted, so a full recoloring pass runs once for every
    ''' row that is painted.
    ''' </summary>
    Private Sub grd_articulos_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles Grd_Articulos.RowPostPaint
        PintarCeldasEspeciales()
    End Sub

    ''' <summary>
    ''' Timer1 acts as a one-shot: its first tick hides the banner and stops it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for ten seconds and Exito shows a green banner for five; any
    ''' other Tipo changes nothing. The parameter Mensaje hides the banner control of the same name,
    ''' so the control is reached through Me.Mensaje.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
                Exit Select
            Case Globales.TipoMensaje.Exito 'Menasje operacion normal
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
                Exit Select
        End Select

    End Sub
End Class
