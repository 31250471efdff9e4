Imports ClosedXML.Excel
Imports DevComponents.DotNetBar
Imports ExcelDataReader

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Eventos"

    Private Sub ProcesarArticulosEspeciales(campoTablaLinea As String, campoCeldaGrid As String, tablaDetalle As String)
        ' The column name is pasted into the filter, so it must name a boolean column of LINE;
        ' rows holding null in it are not selected.
        Dim lineasSeleccionadas = DatosFactProveedor.Tables("LINE").Select($"{campoTablaLinea} = True")
        For Each filaLinea In lineasSeleccionadas
            ' Obtener el número de línea desde el renglón
            Dim numeroLinea As Integer = CInt(filaLinea("NroLinea"))

            ' Grouped mode expects one detail row per unit; otherwise the line's own Serial field
            ' decides the colour.
            If Globales.ConfigPOS.AgruparArtSerializados Then
                ' Contar seriales por `NroLineaDoc` y `CodArticulo` en la tabla de detalle
                Dim cantidadArticulos As Decimal = CDec(filaLinea("Cantidad"))
                ' Returns carry negative quantities, so -3 still needs 3 serial rows.
                If cantidadArticulos < 0 Then
                    ' Si la cantidad es negativa, valor a positivo
                    cantidadArticulos = cantidadArticulos * -1
                End If
                ' A count is always whole, so a fractional quantity such as 2.5 never turns green.
                Dim cantidadSeriales = DatosFactProveedor.Tables(tablaDetalle).AsEnumerable.
                                    Count(Function(r) r.Field(Of Integer)("NroLineaDoc") = numeroLinea AndAlso
                                                      r.Field(Of String)("CodArticulo") = filaLinea("CodArticulo"))
                ' Comparar la cantidad si son la misma entonces verdes hay todos los seriales, caso contrario poner narajas
                Dim color As Color = If(cantidadArticulos = cantidadSeriales, Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, numeroLinea, color)
            Else
                ' No se agrupa por artículos serializados, se pintará en verde si el campo que le corresponde a este tipo de artículos tiene contenido
                Dim color As Color = If(Not String.IsNullOrEmpty(filaLinea("Serial").ToString.Trim), Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, numeroLinea, color)
            End If

        Next
    End Sub

    ''' <summary>
    ''' No sign change here, so for a line of -2 the detail quantities must also add up to -2.
    ''' </summary>
    Private Sub ProcesarArticulosPorCantidad(campoTablaLinea As String, campoCeldaGrid As String, tablaDetalle As String)
        Dim lineasSeleccionadas = DatosFactProveedor.Tables("LINE").Select($"{campoTablaLinea} = True")
        For Each filaLinea In lineasSeleccionadas
            ' Obtener el número de línea y la cantidad desde la línea
            Dim cantidadEsperada As Decimal = CDec(filaLinea("Cantidad"))
            Dim numeroLinea As Integer = CInt(filaLinea("NroLinea"))
            ' Sumar las cantidades asignadas en tablaDetalle para esta línea y artículo
            Dim cantidadAsignada = DatosFactProveedor.Tables(tablaDetalle).AsEnumerable.
                               Where(Function(r)
                                         Dim nroLineaDoc = r.Field(Of Integer)("NroLineaDoc")
                                         Dim codArticulo = r.Field(Of String)("CodArticulo")
                                         ' Validar si es de la misma línea y del mismo artículo de la línea
                                         Return nroLineaDoc = numeroLinea AndAlso codArticulo = filaLinea("CodArticulo")
                                     End Function).
                               Sum(Function(r) r.Field(Of Decimal)("Cantidad"))

            ' Determinar si la cantidad asignada coincide con la esperada
            Dim color As Color = If(cantidadEsperada = cantidadAsignada, Color.LightGreen, Color.Orange)
            PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, numeroLinea, color)
        Next
    End Sub

    ''' <summary>
    ''' Only cells of rows whose filter cell is true and whose NroLinea matches are coloured; the
    ''' NroLinea cell must hold a number.
    ''' </summary>
    Private Sub PintarFilaEnGrid(campoFiltro As String, campoColor As String, numeroLinea As Integer, color As Color)
        ' Filtrar las filas en el DataGridView que corresponden al número de línea y que tienen el campo filtro marcado
        For Each fila As DataGridViewRow In Grd_Articulos.Rows.OfType(Of DataGridViewRow).
            Where(Function(f) CBool(f.Cells(campoFiltro).Value) AndAlso CInt(f.Cells("NroLinea").Value) = numeroLinea).ToArray
            fila.Cells(campoColor).Style.BackColor = color
        Next
    End Sub
    ''' <summary>
    ''' Sorting reorders the rows, so the colours are applied again.
    ''' </summary>
    Private Sub Grd_articulos_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Articulos.ColumnHeaderMouseClick
        PintarCeldasEspeciales()
    End Sub

    Private Sub grd_articulos_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles Grd_Articulos.RowPostPaint
        PintarCeldasEspeciales()
    End Sub

#End Region

    ''' <summary>
    ''' Stopping here makes each message hide only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Tipo 1 shows red for 10 seconds, Tipo 2 green for 5; any other value changes nothing. The
    ''' parameter hides the field, hence Me.Mensaje.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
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

End Class
