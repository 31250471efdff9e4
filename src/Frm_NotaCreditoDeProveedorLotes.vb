''' <summary>
''' Captures the lots (number, quantity and expiration date) for one article line of a supplier
''' credit note and writes them back into the shared dataset of the default
''' Frm_NotaCreditoDeProveedor instance. The caller fills DatosLotes, NroLineaDoc, FactorUM and the
''' flags before showing the form, because the grid binding and every save depend on them. Lots
''' accumulate only in DatosLotes while the form is open. On save, edit mode replaces the line's
''' rows in LOTES and updates the existing LINE row. Otherwise the article is first added through
''' the parent form and then its lots are copied. ContinuaAgregarSeriales tells the parent whether
''' the user saved or cancelled.
''' </summary>
Public Class Frm_NotaCreditoDeProveedorLotes

    ''' <summary>
    ''' Document line the lots belong to; used both to find the LINE row (by NroLinea) and the LOTES
    ''' rows (by NroLineaDoc).
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Passed to the parent's AgregarArticulo when a new article line is created.
    ''' </summary>
    Public NroLineaDocBase As Integer = -1
    ''' <summary>
    ''' Units per unit of measure; lot quantities are multiplied by it to get base units, e.g. 3
    ''' boxes × 12 = 36.
    ''' </summary>
    Public FactorUM As Integer = 1
    Public Shared ContinuarAgregarArticulo As Boolean = False
    ''' <summary>
    ''' Chooses decimal or whole-number entry for the quantity box and the format of its reset
    ''' value.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    ''' <summary>
    ''' True when editing a line already in the note, so Guardar updates that line instead of adding
    ''' a new article.
    ''' </summary>
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Working copy of the lots; its columns must match the parent's LOTES table because its rows
    ''' are imported there.
    ''' </summary>
    Public DatosLotes As New DataTable

    Private Sub Frm_NotaCreditoDeProveedorLotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Lotes)
        DarFormato()
        Txt_NroLote.Focus()

        ' Shows the starting total of any lots passed in; an empty table sums to 0.
        Dim Total As Decimal = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(Total, ConfigPOS.Interfaces.NumDecimalesCantidad)

    End Sub

    Private Sub Frm_NotaCreditoDeProveedorLotes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposes the form as soon as closing starts, so this instance cannot be shown again.
        MyBase.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion = True Then
                ' Finds the lots already stored for this article and document line so they can be
                ' replaced rather than duplicated.
                Dim dr_Del As DataRow() = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                'eliminar los registros de la linea que se está actualizando
                If dr_Del.Length > 0 Then
                    For Each R As DataRow In dr_Del
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Rows.Remove(R)
                    Next
                End If
                ' Commits row states for the whole parent dataset, not only LOTES.
                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                'agregar todos los lotes capturados para el articulo 
                For Each item As DataRow In DatosLotes.Rows
                    ' ImportRow copies each row, since a DataRow cannot belong to two tables at
                    ' once.
                    Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").ImportRow(item)
                Next
                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                'renumerar lineas
                Dim NumLinea As Integer = 0
                ' NroLinea is renumbered 1..n over every LOTES row in table order, across all
                ' articles, so removals and appends leave no gaps.
                For Each itm As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Rows
                    NumLinea += 1
                    itm.Item("NroLinea") = NumLinea
                Next
                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                'Actualizar el detalle APD actualizando la cantidad = sumatoria de lotes
                Dim drDetalle = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First

                ' Joins the lot numbers with "/" in entry order, e.g. lots A1, B2 and C3 give
                ' "A1/B2/C3"; no lots gives an empty string.
                Dim Lotes As String = ""
                For i = 0 To DatosLotes.Rows.Count - 1
                    If i = 0 Then
                        Lotes += String.Format("{0}", DatosLotes.Rows(i)("Lote"))
                    Else
                        Lotes += String.Format("/{0}", DatosLotes.Rows(i)("Lote"))
                    End If
                Next
                drDetalle.Item("Lote") = Lotes
                ' The line quantity is parsed back from the formatted total text, so it equals the
                ' sum of the lot quantities at the displayed precision.
                drDetalle.Item("Cantidad") = CDec(Txt_CantidadTotal.Text)
                ' Base-unit quantity from the line's own FactorUM, e.g. Cantidad 3 with FactorUM
                ' 12 stores 36.
                drDetalle.Item("CantidadXUndMed") = drDetalle.Item("Cantidad") * CDec(drDetalle.Item("FactorUM"))

                'Aqui agregamos la validacion para claose de tienda
                If Frm_NotaCreditoDeProveedor.Txt_Factura.Text = "" Then
                    ' The pending quantity is reset to the total only when no invoice is entered
                    ' on the parent; otherwise it is left unchanged.
                    drDetalle.Item("CantPendiente") = CDec(Txt_CantidadTotal.Text)
                End If

                'Procedemos a recalcular totales de las lineas
                Frm_NotaCreditoDeProveedor.TotalizarLineas()

            Else

                '3o Agregamos la cantidad de lotes a la cantidad del detalle NC
                Frm_NotaCreditoDeProveedor.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)

                'Existe ? lo agregamos
                If Frm_NotaCreditoDeProveedor.ValidarArticuloAgregar() = "0" Then
                    ' AgregarArticulo returns "0" on success and an error message otherwise; the
                    ' message is shown both in the banner and in a dialog.
                    Dim MensajeErrorAgr As String = ""
                    ' Quantity was copied into the parent's Txt_Cantidad just before, so the new
                    ' line is created with the sum of the lots.
                    MensajeErrorAgr = Frm_NotaCreditoDeProveedor.AgregarArticulo(NroLineaDocBase)
                    If MensajeErrorAgr = "0" Then

                        'pasar todos los lotes agregados a la lista de importacion de lotes / liberar memoria
                        'Antes de agregar lista la Cantidad total debe igual en el detalle con respecto a los lotes...!!!

                        Dim drDetalle = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First

                        ' The LINE lookup above expects a row with NroLinea equal to NroLineaDoc
                        ' after the article is added; First throws if none exists, and the error
                        ' is shown by the outer Catch.
                        Dim Lotes As String = ""
                        For i = 0 To DatosLotes.Rows.Count - 1
                            If i = 0 Then
                                Lotes += String.Format("{0}", DatosLotes.Rows(i)("Lote"))
                            Else
                                Lotes += String.Format("/{0}", DatosLotes.Rows(i)("Lote"))
                            End If
                        Next
                        drDetalle.Item("Lote") = Lotes


                        'agregar lotes a la lista
                        'initial + apd
                        'Limpiar initial
                        '=========================================
                        Dim dr_Del As DataRow() = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                        'eliminar los registros de la linea que se está actualizando
                        If dr_Del.Length > 0 Then
                            For Each R As DataRow In dr_Del
                                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Rows.Remove(R)
                            Next
                        End If
                        ' Existing rows for this line are cleared first so that saving again does
                        ' not leave duplicate lots.
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                        'agregar todos los lotes capturados para el articulo 
                        For Each item As DataRow In DatosLotes.Rows
                            ' Unlike the edit path, no AcceptChanges runs between import and
                            ' renumbering; the commit after renumbering covers both.
                            Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").ImportRow(item)
                        Next

                        'renumerar lineas
                        Dim NumLinea As Integer = 0
                        For Each item As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Rows
                            NumLinea += 1
                            item.Item("NroLinea") = NumLinea
                        Next
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                    Else
                        ' The form stays open with its lots intact so the user can correct and
                        ' retry.
                        MensajeLocal(MensajeErrorAgr, Globales.TipoMensaje.Advertencia)
                        MsgBox(MensajeErrorAgr)
                        Exit Sub
                    End If
                Else
                    ' A failed article validation exits quietly, leaves the form open and does not
                    ' set ContinuaAgregarSeriales.
                    Exit Sub
                End If

            End If

            'al AgregarArticulo se vuelve a llamar al FormNetaCredito, dependiendo de la bandera FomularioTemplateCargado
            'se toma la desiconde. al importar lotes a la tabla definitiva se debe actualizar el numero de linea en importar lote,
            Frm_NotaCreditoDeProveedor.ContinuaAgregarSeriales = True
            ' Only reached after a successful save in either mode, so the flag set just above is
            ' True only then.
            Close()
            MyBase.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancel signals the parent not to continue and discards the lots captured here.
        Frm_NotaCreditoDeProveedor.ContinuaAgregarSeriales = False
        Me.Close()
        MyBase.Dispose()
    End Sub

    Private Sub DarFormato()

        ' Binding generates the grid columns from DatosLotes, so Lote, Cantidad, FechaExpiracion
        ' and NroLineaLote must exist there.
        Grd_Lotes.DataSource = DatosLotes

        ' All columns are hidden first, then only the three user-facing ones are shown;
        ' NroLineaLote stays hidden but still holds the value Eliminar reads.
        For i = 0 To Grd_Lotes.ColumnCount - 1
            Grd_Lotes.Columns(i).Visible = False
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
        ' Uses the same decimal count as the total box, e.g. 2 gives the "N2" format.
        Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Format = "d"

        Grd_Lotes.Columns("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub Txt_NroLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NroLote.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the lot number moves to the date; Enter in the quantity adds the lot,
            ' allowing keyboard-only entry.
            Dtp_FechaExpiracion.Focus()
            Dtp_FechaExpiracion.PerformLayout()
        End If

    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' Keystroke filtering runs before the Enter check, choosing decimal or whole-number input
        ' from PermiteDecimales.
        If PermiteDecimales Then SoloNum(sender, e) Else SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If

    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click

        Try
            'numero de lote vacio
            If Len(Trim(Txt_NroLote.Text)) = 0 Then
                ' An empty or blank-only lot number is rejected, but a non-blank one is stored
                ' untrimmed.
                MensajeLocal("Debe introducir un número de lote", Globales.TipoMensaje.Advertencia)
                Return
            End If

            'comprobar lote no agregado  ==> error
            If ComprobarLoteAgregado(Txt_NroLote.Text) = True Then
                ' Duplicate check is an exact, case-sensitive match on the text as typed; the
                ' inputs are cleared before the warning is shown.
                LimpiarControlesNotaCreditoDeProveedor()
                MensajeLocal("El número de lote ya está agregado", Globales.TipoMensaje.Advertencia)
                Return
            End If

            'cantidad no definida ==> error no agregado
            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Return
            End If

            'cantidad es 0
            If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                ' Rejects zero, negatives and anything below 0.000001, e.g. 0.0000005.
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Return
            End If

            'cantidad mayor a existencia ==> error no agregado
            If CDec(Txt_Existencia.Text) < CDec(Txt_Cantidad.Text) * FactorUM Then
                ' Stock is compared in base units and for this lot alone, e.g. stock 30 with 3 ×
                ' FactorUM 12 = 36 is rejected.
                MensajeLocal("La cantidad a agregar es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                Return
            End If


            ' Every field the parent's LOTES table needs is filled here.
            Dim NewLote As DataRow = DatosLotes.NewRow

            NewLote("NumDoc") = Frm_NotaCreditoDeProveedor.Txt_NumDocumento.Text
            ' NroLinea starts at 0 and gets its real value when the lots are renumbered on save.
            NewLote("NroLinea") = 0
            NewLote("NroLineaDoc") = NroLineaDoc
            ' Stays unique only because Eliminar renumbers the remaining lots to 1..n.
            NewLote("NroLineaLote") = DatosLotes.Rows.Count + 1
            NewLote("CodArticulo") = Lbl_CodArticulo.Text
            NewLote("Lote") = Txt_NroLote.Text
            NewLote("Cantidad") = CDec(Txt_Cantidad.Text)
            NewLote("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            ' Only the date part of the picker is stored, dropping the time.
            NewLote("FechaExpiracion") = Dtp_FechaExpiracion.Value.Date

            DatosLotes.Rows.Add(NewLote)

            ' A total recomputed from all rows keeps the box consistent after adds and deletes.
            Dim Total As Decimal = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(Total, ConfigPOS.Interfaces.NumDecimalesCantidad)

            LimpiarControlesNotaCreditoDeProveedor()

        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControlesNotaCreditoDeProveedor()
        End Try

    End Sub

    Private Sub LimpiarControlesNotaCreditoDeProveedor()
        Txt_NroLote.Text = ""
        Dtp_FechaExpiracion.Value = Date.Now
        ' Resets quantity to 0 formatted with 2 decimals, or none when decimals are not allowed.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales, 2, 0))
        Txt_NroLote.Focus()
    End Sub

    Private Function ComprobarLoteAgregado(ByVal Lote As String) As Boolean

        ' Same exact string comparison as Agregar's duplicate rule.
        Dim vec = (From P As DataRow In DatosLotes.AsEnumerable() Where P.Field(Of String)("Lote") = Lote)
        If vec.Count > 0 Then Return True Else Return False
    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        Try
            Dim dr As DataGridViewRow

            ' With an empty grid nothing is removed and only a warning is shown.
            If Grd_Lotes.Rows.Count > 0 Then
                Try
                    ' If reading the current row throws, the first grid row is deleted instead.
                    dr = Grd_Lotes.CurrentRow
                Catch ex As Exception
                    dr = Grd_Lotes.Rows(0)
                End Try
                ' Matches the hidden NroLineaLote cell against the table; First throws when no row
                ' matches, caught below.
                Dim drEli = DatosLotes.Select(String.Format("NroLineaLote='{0}'", dr.Cells("NroLineaLote").Value)).First
                DatosLotes.Rows.Remove(drEli)
                DatosLotes.GetChanges()


                'renumerar lineas
                Dim NumLinea As Integer = 0
                For Each itm As DataRow In DatosLotes.Rows
                    NumLinea += 1
                    ' Keeps NroLineaLote contiguous, e.g. lots 1,2,3 with 2 deleted become 1,2, so
                    ' the next add gets 3.
                    itm.Item("NroLineaLote") = NumLinea
                Next
                DatosLotes.GetChanges()


                Dim TotalLotes As Decimal = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(TotalLotes, ConfigPOS.Interfaces.NumDecimalesCantidad)

            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Runs for both branches, committing removals and renumbering in the working table.
            DatosLotes.AcceptChanges()
            Txt_NroLote.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hides the message banner once the interval set by MensajeLocal elapses; stopping makes
        ' it fire only once per message.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show red for 10 seconds and successes green for 5; any other Tipo leaves the banner
    ''' untouched.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                ' Interval is set before Start, so each new message restarts the countdown with
                ' its own duration.
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje OK
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub


    Private Sub Btn_BucarLote_Click(sender As Object, e As EventArgs) Handles Btn_BucarLote.Click

        ' Opens the search dialog modally with a case key that selects lot search; nothing from
        ' its result is read back here.
        Dim Buscar As New Frm_Busqueda
        With Buscar
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA"
            .Text = "Buscar Lotes"
            .Lbl_Buscar.Text = "Numero de Lote"
            .TopMost = True
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With

    End Sub

End Class
