''' <summary>
''' Collects lots (lot number, quantity, expiry date) for one article line of a transfer held by
''' Frm_TrasladoMercancia, keeping them in DatosLotes and showing their summed Cantidad in
''' Txt_CantidadTotal as rows are added or removed. Btn_Guardar writes the lots into the owner's
''' DatosTraslados "LOTES" table. In edit mode it replaces the line's existing lots and recomputes
''' the LINE row's quantity and totals. Otherwise it first has the owner validate and add the
''' article with the summed quantity, then attaches the lots. The caller sets DatosLotes,
''' NroLineaDoc, FactorUM, PermiteDecimales and ModoEdicion before showing the form, and reads
''' ContinuaAgregarSeriales afterwards to learn whether the user saved or cancelled.
''' </summary>
Public Class Frm_TrasladoMercanciaLotesNegativo


    ''' <summary>
    ''' Ties every lot row and the LINE lookup in Btn_Guardar to one document line; it keeps -1
    ''' until the caller assigns the real line number.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Converts a lot quantity into CantidadXUndMed and scales it for the stock check; for example,
    ''' 3 units with factor 12 need an existence of at least 36.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Selects the keystroke filter for Txt_Cantidad and whether the reset quantity shows 2
    ''' decimals or 0.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    ''' <summary>
    ''' True means the article line already exists in LINE and saving only replaces its lots and
    ''' totals; false means saving adds the article first.
    ''' </summary>
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Must contain the columns NumDoc, NroLinea, NroLineaDoc, NroLineaLote, CodArticulo, Lote,
    ''' Cantidad (Decimal), CantidadXUndMed and FechaExpiracion, because Btn_Agregar fills them and
    ''' the grid and sums read them.
    ''' </summary>
    Public DatosLotes As New DataTable
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_TrasladoMercanciaLotesNegativo_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormatearGrid(Grd_Lotes)
        DarFormato()
        Txt_NroLote.Enabled = False
        Txt_NroLote.Focus()
        ' Preloaded lots (edit mode) show their current total at once; an empty table sums to 0.
        Dim CantidadTotal As Decimal
        CantidadTotal = DatosLotes.AsEnumerable().Sum(Function(T) T.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_TrasladoMercanciaLotesNegativo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion = True Then
                'Eliminar los lotes guardados con el ID del articulo y el numero de linea
                Dim FilasLotes() As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If FilasLotes.Length > 0 Then
                    For Each Fila In FilasLotes
                        Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Rows.Remove(Fila)
                    Next
                End If
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                'Agregar nuevamente los lotes del datatable
                For Each Fila As DataRow In DatosLotes.Rows
                    Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").ImportRow(Fila)
                Next
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                'Actualizar nro de linea de los lotes
                Dim nl As Integer = 0
                ' NroLinea is renumbered 1..n over every LOTES row of the document, not just this
                ' article, because imported rows are appended at the end.
                For Each Fila As DataRow In Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Rows
                    nl = nl + 1
                    Fila("NroLinea") = nl
                Next
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                'Imputar y recalcular precios de la linea
                Dim FilaLinea As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                Dim Lote As String = ""
                ' The line's Lote becomes the lot numbers joined by "/", e.g. A1, B2, C3 give
                ' "A1/B2/C3"; with no lots it becomes empty.
                For i As Integer = 0 To DatosLotes.Rows.Count - 1 Step 1
                    If i = 0 Then
                        Lote = Lote + String.Format("{0}", DatosLotes.Rows(i).Item("Lote"))
                    Else
                        Lote = Lote + String.Format("/{0}", DatosLotes.Rows(i).Item("Lote"))
                    End If
                Next
                FilaLinea("Lote") = Lote
                ' The quantity comes from the displayed total and the factor from the line itself;
                ' a total of 5 with a line FactorUM of 12 gives CantidadXUndMed 60 and Total =
                ' Costo × 5.
                FilaLinea("Cantidad") = CDec(Txt_CantidadTotal.Text)
                FilaLinea("CantidadXUndMed") = FilaLinea("Cantidad") * CDec(FilaLinea("FactorUM"))
                FilaLinea("Total") = FilaLinea("Costo") * FilaLinea("Cantidad")
                FilaLinea("TotalUsd") = FilaLinea("CostoUsd") * FilaLinea("Cantidad")
                'Se recalcula el total de las lineas
                Frm_TrasladoMercancia.TotalizarLineas()
            Else
                'Agregar los lotes al articulo agregado al traslado
                Frm_TrasladoMercancia.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)
                ' Both owner calls return "0" on success; any other string is a message for the
                ' user.
                If Frm_TrasladoMercancia.ValidarArticuloAgregar() = "0" Then
                    Dim RespuestaSQl As String = ""
                    RespuestaSQl = Frm_TrasladoMercancia.AgregarArticulo()
                    If RespuestaSQl = "0" Then
                        ' This lookup finds the new line only if NroLineaDoc equals the line
                        ' number AgregarArticulo gave it.
                        Dim FilaLinea As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                        Dim Lote As String = ""
                        For i As Integer = 0 To DatosLotes.Rows.Count - 1 Step 1
                            If i = 0 Then
                                Lote = Lote + String.Format("{0}", DatosLotes.Rows(i).Item("Lote"))
                            Else
                                Lote = Lote + String.Format("/{0}", DatosLotes.Rows(i).Item("Lote"))
                            End If
                        Next
                        FilaLinea("Lote") = Lote
                        'Eliminar los lotes guardados con el ID del articulo y el numero de linea
                        Dim FilasLotes() As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                        If FilasLotes.Length > 0 Then
                            For Each Fila In FilasLotes
                                Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Rows.Remove(Fila)
                            Next
                        End If
                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                        'Agregar nuevamente los lotes del datatable
                        For Each Fila As DataRow In DatosLotes.Rows
                            Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").ImportRow(Fila)
                        Next
                        'Actualizar nro de linea de los lotes
                        Dim nl As Integer = 0
                        For Each Fila As DataRow In Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Rows
                            nl = nl + 1
                            Fila("NroLinea") = nl
                        Next
                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                    Else
                        ' On failure the message appears in the banner and a box, and the jump
                        ' leaves the dialog open with its lots intact.
                        MensajeLocal(RespuestaSQl, Globales.TipoMensaje.Advertencia)
                        MsgBox(RespuestaSQl)
                        GoTo SalirGuardarExit
                    End If
                Else
' A failed validation also ends here, so nothing is written and the form stays open.
SalirGuardarExit:
                    Exit Sub
                End If
            End If
            ' Set only after the lots are written; the owner reads it to decide how to continue.
            Frm_TrasladoMercancia.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancelling writes nothing from DatosLotes to the owner and reports false.
        Frm_TrasladoMercancia.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        ' Binding first creates the grid columns from DatosLotes; all are then hidden except Lote,
        ' Cantidad and FechaExpiracion.
        Grd_Lotes.DataSource = DatosLotes
        For I = 0 To Grd_Lotes.ColumnCount - 1 Step 1
            Grd_Lotes.Columns(I).Visible = False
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
        ' Quantities use the configured cantidad decimals, e.g. "N2" when NumDecimalesCantidad is
        ' 2; dates use the short date pattern.
        Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Format = "d"
        Grd_Lotes.Columns("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    Private Sub Txt_NroLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NroLote.KeyDown
        ' Enter in the lot box moves on to the expiry date instead of being handled by the text
        ' box.
        If e.KeyCode = Keys.[Return] Then
            e.Handled = True
            Dtp_FechaExpiracion.Focus()
            Dtp_FechaExpiracion.PerformLayout()
        End If
    End Sub
    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' The key filter runs before the Enter check, so Enter in the quantity box submits the lot
        ' through Btn_Agregar.
        If PermiteDecimales = True Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If
        If e.KeyCode = Keys.[Return] Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            ' Checks run in order and stop at the first failure: lot present, lot not already
            ' listed, quantity present, quantity positive, quantity within stock.
            If Len(Trim(Txt_NroLote.Text)) = 0 Then
                MensajeLocal("Debe introducir un número de lote", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf ComprobarLoteAgregado(Txt_NroLote.Text) = True Then
                LimpiarControles()
                MensajeLocal("El número de lote ya está agregado", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf CDec(Txt_Existencia.Text) < (CDec(Txt_Cantidad.Text) * FactorUM) Then
                MensajeLocal("La cantidad a agregar es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            'Agregar el lote al datable
            Dim Fila As DataRow = DatosLotes.NewRow()
            Fila("NumDoc") = Frm_TrasladoMercancia.Txt_NumDocumento.Text
            ' Left at 0 here; Btn_Guardar renumbers NroLinea across the whole LOTES table.
            Fila("NroLinea") = 0
            Fila("NroLineaDoc") = NroLineaDoc
            ' Gives 1..n while lots are added; Btn_Eliminar renumbers after deletions so these
            ' values stay unique for its lookup.
            Fila("NroLineaLote") = DatosLotes.Rows.Count + 1
            Fila("CodArticulo") = Lbl_CodArticulo.Text
            Fila("Lote") = Txt_NroLote.Text
            Fila("Cantidad") = CDec(Txt_Cantidad.Text)
            Fila("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            Fila("FechaExpiracion") = Dtp_FechaExpiracion.Value.Date
            DatosLotes.Rows.Add(Fila)
            'Sumar la cantidad de los lotes
            Dim CantidadTotal As Decimal = DatosLotes.AsEnumerable().Sum(Function(T) T.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)
            'Limpiar controles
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
        ' The quantity box resets to 0 or 0.00 depending on PermiteDecimales.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales = True, 2, 0))
        Txt_NroLote.Focus()
    End Sub

    Private Function ComprobarLoteAgregado(Lote As String) As Boolean
        ' Matches the lot text exactly as typed, with no trimming, so " A1" and "A1" count as
        ' different lots.
        If (From filas In DatosLotes.AsEnumerable() Where filas.Field(Of String)("Lote") = Lote).Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Lotes.Rows.Count > 0 Then
                Dim dgv As DataGridViewRow
                Dim MiFila As DataRow
                Try
                    ' Falls back to the first grid row if reading CurrentRow throws.
                    dgv = Grd_Lotes.CurrentRow 'Seleccionamos la fila actual
                Catch ex As Exception
                    dgv = Grd_Lotes.Rows(0) 'Seleccionamos el primer registro
                End Try
                'Tomo los valores de la fila a eliminar
                MiFila = DatosLotes.Select(String.Format("NroLineaLote='{0}'", dgv.Cells("NroLineaLote").Value)).First
                DatosLotes.Rows.Remove(MiFila)
                DatosLotes.GetChanges()
                'Actualizar el numero de linea del grid
                Dim nl As Integer = 0
                ' Renumbering keeps NroLineaLote contiguous: deleting lot 2 of 1,2,3 leaves 1,2,
                ' and the next lot added gets 3 with no clash.
                For Each Fila As DataRow In DatosLotes.Rows
                    nl = nl + 1
                    Fila("NroLineaLote") = nl
                Next
                DatosLotes.GetChanges()
                'Sumar la cantidad de los lotes
                Dim CantidadTotal As Decimal = DatosLotes.AsEnumerable().Sum(Function(T) T.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Commits the removal and renumbering so DatosLotes carries no pending row states when
            ' imported on save.
            DatosLotes.AcceptChanges()
            Txt_NroLote.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the message banner once the interval set by MensajeLocal elapses, and stops the
        ' timer so it fires only once.
        Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds; any other
    ''' Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer) 'Tipo 1 Error, 2 Satisfactorio
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito  'Satisfactorio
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
        ' Opens the shared search form modally under the lots-for-negative-transfer case key,
        ' topmost above this dialog; nothing is read back after ShowDialog returns.
        Dim Filtro As New Frm_Busqueda

        Filtro.StartPosition = FormStartPosition.CenterScreen
        Filtro.Caso = "BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO"
        Filtro.Text = "Buscar Lotes"
        Filtro.Lbl_Buscar.Text = "Numero de Lote"
        Filtro.TopMost = True
        Filtro.Txt_Filtro.Focus()
        Filtro.ShowDialog()
    End Sub
End Class
