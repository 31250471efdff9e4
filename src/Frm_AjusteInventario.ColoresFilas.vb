Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marca verde las filas del grid que ya fueron seleccionados los artículos que requerian seriales
    ''' </summary>
    ''' <param name="campoTablaLinea">Campo del DataTable LINE que indica si el articulo requiere o no número de serie</param>
    ''' <param name="campoCeldaGrid">Campo de las celdas del dgv a los cuales se les asignara el color si el articulo requiere seriales</param>
    Private Sub ProcesarArticulosEspeciales(ByVal campoTablaLinea As String, ByVal campoCeldaGrid As String, ByVal tablaDetalle As String)

        ' Only the LINE rows whose flag column is true are coloured. Rows that are not flagged
        ' keep their current colour.
        Dim drLineas() As DataRow = DatosAjuste.Tables("LINE").Select(String.Format("{0} = True", campoTablaLinea))

        For Each drLinea As DataRow In drLineas

            Dim numeroLinea As Integer = drLinea.Item("NroLinea")

            If Globales.ConfigPOS.AgruparArtSerializados Then

                Dim cantidadArticulos As Decimal = drLinea.Item("Cantidad")

                ' Lines with a negative quantity are compared by absolute value because the serial
                ' count is never negative. For example, a quantity of -3 with 3 serial rows turns
                ' green.
                If cantidadArticulos < 0 Then
                    cantidadArticulos *= -1
                End If

                ' Counts one detail row per serial, matched by both line number and article code,
                ' so rows from another line with the same article are ignored.
                Dim cantidadSeriales As Integer = (From s In DatosAjuste.Tables(tablaDetalle)
                                                   Where s.Field(Of Integer)("NroLineaDoc") = numeroLinea AndAlso
                                                        s.Field(Of String)("CodArticulo") = drLinea.Item("CodArticulo")).Count

                Dim colorCelda As System.Drawing.Color = If(cantidadArticulos = cantidadSeriales, System.Drawing.Color.LightGreen, System.Drawing.Color.Orange)

                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, numeroLinea, colorCelda)

            Else

                ' Without grouping, each line holds one serial, and a value made only of spaces
                ' still counts as missing.
                Dim colorCelda As System.Drawing.Color = If(Not String.IsNullOrEmpty(drLinea.Item("Serial").ToString().Trim()), System.Drawing.Color.LightGreen, System.Drawing.Color.Orange)

                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, numeroLinea, colorCelda)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Marca verde las filas del grid que ya fueron seleccionados los artículos que requerian ingreso por cantidad
    ''' </summary>
    ''' <param name="campoTablaLinea">Campo del DataTable LINE que indica si el articulo requiere o no ingreso por cantidad</param>
    ''' <param name="campoCeldaGrid">Campo de las celdas del dgv a los cuales se les asignara el color si el articulo requiere ingreso por cantidad</param>
    Private Sub ProcesarArticulosPorCantidad(ByVal campoTablaLinea As String, ByVal campoCeldaGrid As String, ByVal tablaDetalle As String)

        Dim drLineas() As DataRow = DatosAjuste.Tables("LINE").Select(String.Format("{0} = True", campoTablaLinea))

        For Each drLinea As DataRow In drLineas

            Dim cantidad As Decimal = drLinea.Item("Cantidad")
            Dim numeroLinea As Integer = drLinea.Item("NroLinea")

            ' The sum is compared without taking the absolute value, so the detail quantities must
            ' carry the same sign as the line. If no detail rows match, the sum is 0, so a
            ' zero-quantity line turns green. For example, a quantity of 5 with details of 2 and 3
            ' turns green.
            Dim cantidadSumar As Decimal = (From r In DatosAjuste.Tables(tablaDetalle)
                                            Where r.Field(Of Integer)("NroLineaDoc") = numeroLinea AndAlso
                                                r.Field(Of String)("CodArticulo") = drLinea.Item("CodArticulo")).Sum(Function(r) r.Field(Of Decimal)("Cantidad"))

            Dim colorCelda As System.Drawing.Color = If(cantidad = cantidadSumar, System.Drawing.Color.LightGreen, System.Drawing.Color.Orange)

            PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, numeroLinea, colorCelda)

        Next

    End Sub

    Private Sub PintarFilaEnGrid(ByVal campoFiltro As String, ByVal campoColor As String, ByVal numeroLinea As Integer, ByVal color As System.Drawing.Color)

        ' Every grid row with the flag set and the same NroLinea gets the colour.
        Dim rowsDgv As DataGridViewRow() = Grd_Articulos.Rows.OfType(Of DataGridViewRow) _
                                                             .Where(Function(fila) CBool(fila.Cells(campoFiltro).Value) AndAlso CInt(fila.Cells("NroLinea").Value) = numeroLinea) _
                                                             .Select(Function(fila) fila) _
                                                             .ToArray()

        For index As Integer = 0 To rowsDgv.Length - 1
            rowsDgv(index).Cells(campoColor).Style.BackColor = color
        Next

    End Sub

    Private Sub Grd_articulos_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Articulos.ColumnHeaderMouseClick
        PintarCeldasEspeciales()
    End Sub

    Private Sub grd_articulos_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles Grd_Articulos.RowPostPaint
        PintarCeldasEspeciales()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer runs only once: the first tick hides the bar and stops it.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    '-> Notifica un mensaje al usuario mediante la barra de estado del formulario
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Analiza si es un mensaje de error TIPO =1 y proceda en consecuencia
        Select Case Tipo
            ' Tipo 1 (error) stays visible for 10 seconds and Tipo 2 (success) for 5. Any other
            ' value leaves the bar unchanged.
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = System.Drawing.Color.White
                ' A new message restarts the countdown, so it stays visible for the full period.
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    '<- Notifica un mensaje al usuario mediante la barra de estado del formulario

End Class
