''' <summary>
''' A dialog that collects lot numbers, quantities and expiry dates for one article line of an
''' inventory adjustment into DatosLotes, then copies them into the LOTES and LINE tables of
''' Frm_AjusteInventario.DatosAjuste. The public fields, DatosLotes and Lbl_CodArticulo are read by
''' Load, Btn_Agregar and Btn_Guardar, so they must hold their values before the form loads. Every
''' add or delete recomputes the running total shown in Txt_CantidadTotal. On save, edit mode
''' replaces the lots of an existing line and recalculates that line. Otherwise the total goes to
''' the adjustment form, which validates and adds the article before the lots are copied.
''' ContinuaAgregarSeriales is set to True on a successful save and to False on cancel.
''' </summary>
Public Class Frm_AjusteLotesPositivo

    ''' <summary>
    ''' Filters LOTES and LINE rows in Btn_Guardar and is stamped on each new lot row; if no LINE
    ''' row has this NroLinea, First throws and the Catch shows the message.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Used only for a lot's CantidadXUndMed in Btn_Agregar; edit-mode saving uses the LINE row's
    ''' own FactorUM column instead.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Chooses the key filter for Txt_Cantidad and whether LimpiarControles resets it to 2 or 0
    ''' decimals.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    Public Shared ContinuarAgregarArticulo As Boolean = False
    Public ModoEdicion As Boolean = False
    Public DatosLotes As New DataTable
    Private Sub Frm_AjusteLotesPositivo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Globales.FormatearGrid(Grd_Lotes)
        DarFormato()

        Txt_NroLote.Focus()

        ' The sum of an empty table is 0; lots of 2.5 and 1.25 at two decimals display as 3.75.
        ' Field(Of Decimal) requires Cantidad to be a non-null Decimal.
        Dim dblSumaCantidad As Decimal = DatosLotes.AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(dblSumaCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)

    End Sub

    Private Sub Frm_AjusteLotesPositivo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' After Dispose the instance cannot be shown again, so each use needs a new form with its
        ' fields set afresh.
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion Then
                ' Selects the old lots of this article and document line, so after the import the
                ' line holds exactly the rows in DatosLotes.
                Dim RowLote() As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If RowLote.Length > 0 Then
                    For Each R As DataRow In RowLote
                        Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows.Remove(R)
                    Next
                End If

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                For Each R As DataRow In DatosLotes.Rows
                    ' ImportRow copies values by column name along with the row state; NroLinea
                    ' arrives as the 0 that Btn_Agregar stored.
                    Frm_AjusteInventario.DatosAjuste.Tables("LOTES").ImportRow(R)
                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                ' Renumbers NroLinea across every LOTES row of every article, not only this line.
                ' Three existing lots plus two new ones become 1 to 5.
                Dim nlinea As Integer = 0
                For Each Rt As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows
                    nlinea += 1
                    Rt("NroLinea") = nlinea
                Next
                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' The LINE row is matched on NroLinea equal to NroLineaDoc, the same key the lot
                ' rows carry.
                Dim rL As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First

                ' Joins the lot numbers with slashes; lots A1, B2 and C3 give "A1/B2/C3", and an
                ' empty table gives an empty string.
                Dim ListLotes As String = ""
                For cL = 0 To DatosLotes.Rows.Count - 1
                    If cL = 0 Then
                        ListLotes += String.Format("{0}", DatosLotes.Rows(cL).Item("Lote"))
                    Else
                        ListLotes += String.Format("/{0}", DatosLotes.Rows(cL).Item("Lote"))
                    End If
                Next

                rL.Item("Lote") = ListLotes
                ' The sum of the lot quantities, without the display rounding of
                ' NumDecimalesCantidad.
                rL.Item("Cantidad") = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                ' Both totals are computed from the new quantity before TotalizarLineas runs, so
                ' it reads the updated row. With a quantity of 3.75 and FactorUM 12,
                ' CantidadXUndMed is 45.
                rL.Item("CantidadXUndMed") = rL.Item("Cantidad") * CDec(rL.Item("FactorUM"))
                rL.Item("Total") = rL.Item("Costo") * rL.Item("Cantidad")
                rL.Item("TotalUsd") = rL.Item("CostoUsd") * rL.Item("Cantidad")
                Frm_AjusteInventario.TotalizarLineas()

            Else

                ' CDec parses the formatted total back from the text box. The quantity is placed
                ' on the adjustment form before ValidarArticuloAgregar and AgregarArticulo run.
                ' Both return "0" on success and a message otherwise.
                Frm_AjusteInventario.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)
                If Frm_AjusteInventario.ValidarArticuloAgregar = "0" Then
                    Dim Resul As String = ""
                    Resul = Frm_AjusteInventario.AgregarArticulo()
                    If Resul = "0" Then
                        ' Finds the row AgregarArticulo just created, so NroLineaDoc must equal
                        ' the NroLinea given to that row.
                        Dim rL As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                        Dim ListLotes As String = ""
                        For cL = 0 To DatosLotes.Rows.Count - 1
                            If cL = 0 Then
                                ListLotes += String.Format("{0}", DatosLotes.Rows(cL).Item("Lote"))
                            Else
                                ListLotes += String.Format("/{0}", DatosLotes.Rows(cL).Item("Lote"))
                            End If
                        Next

                        rL.Item("Lote") = ListLotes
                        ' Unlike edit mode, this branch leaves the line's quantity and totals as
                        ' AgregarArticulo set them and only replaces the lots.
                        Dim RowLote() As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                        If RowLote.Length > 0 Then
                            For Each R As DataRow In RowLote
                                Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows.Remove(R)
                            Next
                        End If

                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                        For Each R As DataRow In DatosLotes.Rows
                            Frm_AjusteInventario.DatosAjuste.Tables("LOTES").ImportRow(R)
                        Next
                        Dim nlinea As Integer = 0
                        For Each Rt As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Rows
                            nlinea += 1
                            Rt("NroLinea") = nlinea
                        Next
                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                    Else
                        ' The form stays open, and the LOTES rows are not touched.
                        MensajeLocal(Resul, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resul)
                        Exit Sub
                    End If
                Else
                    ' A failed validation leaves the form open without writing anything.
                    Exit Sub
                End If
            End If
            ' Reached only on a successful save in either mode.
            Frm_AjusteInventario.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()

        Catch Ex As Exception
            MsgBox(Ex.Message)

        End Try
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_AjusteInventario.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub DarFormato()
        ' Binding the table itself makes rows added or removed in DatosLotes appear in the grid at
        ' once. All columns are hidden first so that only the three named ones show.
        Grd_Lotes.DataSource = DatosLotes

        For C As Integer = 0 To Grd_Lotes.ColumnCount - 1
            Grd_Lotes.Columns(C).Visible = False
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

        ' The cell format follows the same decimal count as Txt_CantidadTotal.
        Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Format = "d"

        Grd_Lotes.Columns("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub Txt_NroLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NroLote.KeyDown
        ' Enter moves to the expiry date instead of reaching the form.
        If e.KeyCode = Keys.Return Then
            e.Handled = True
            Me.Dtp_FechaExpiracion.Focus()
            Me.Dtp_FechaExpiracion.PerformLayout()

        End If
    End Sub
    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        If PermiteDecimales Then
            ' The Globales filters screen the key first; Enter then adds the lot through
            ' Btn_Agregar.
            Globales.SoloNum(sender, e)
        Else
            Globales.SoloNumEntero(sender, e)
        End If
        If e.KeyCode = Keys.Return Then
            e.Handled = True
            Me.Btn_Agregar.PerformClick()

        End If
    End Sub
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try

            If Len(Trim(Txt_NroLote.Text)) = 0 Then
                MensajeLocal("Debe introducir un número de lote", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' A repeated lot number clears all inputs, quantity included, before the warning
            ' shows.
            If ComprobarLoteAgregado(Txt_NroLote.Text) Then
                LimpiarControles()
                MensajeLocal("El número de lote ya está agregado", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' A non-numeric entry makes CDec throw, and the Catch reports it and clears the
            ' inputs. Any value under 0.000001 is rejected, including negatives, so 0.0000005
            ' fails.
            If CDec(Txt_Cantidad.Text) = 0 Or CDbl(CDec(Txt_Cantidad.Text)) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim rowN As DataRow = DatosLotes.NewRow()
            rowN("NumDoc") = Frm_AjusteInventario.Txt_NumDocumento.Text
            rowN("NroLinea") = 0
            rowN("NroLineaDoc") = NroLineaDoc
            ' Count + 1 stays unique because Btn_Eliminar renumbers the rows consecutively;
            ' deletion looks rows up by this value. NroLinea 0 is replaced when saving.
            rowN("NroLineaLote") = DatosLotes.Rows.Count + 1
            rowN("CodArticulo") = Lbl_CodArticulo.Text
            rowN("Lote") = Txt_NroLote.Text
            rowN("Cantidad") = CDec(Txt_Cantidad.Text)
            rowN("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            ' Only the date part is kept; the picker's time of day is dropped.
            rowN("FechaExpiracion") = Dtp_FechaExpiracion.Value.Date
            DatosLotes.Rows.Add(rowN)

            Dim dblSumaCantidad As Decimal = DatosLotes.AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(dblSumaCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)

            LimpiarControles()

        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControles()
        End Try
    End Sub
    Private Sub LimpiarControles()
        Txt_NroLote.Text = ""
        Dtp_FechaExpiracion.Value = Date.Now
        ' Gives "0.00" or "0" depending on PermiteDecimales.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales = True, 2, 0))
        Txt_NroLote.Focus()

    End Sub
    Private Function ComprobarLoteAgregado(ByVal Lote As String) As Boolean
        Return If(DatosLotes.AsEnumerable().Where(Function(Fila) Fila.Field(Of String)("Lote") = Lote).Count() > 0, True, False)
    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Lotes.Rows.Count > 0 Then
                Dim rowCurrente As DataGridViewRow
                Try
                    ' CurrentRow can be Nothing when no row is selected; the first row is then
                    ' taken.
                    rowCurrente = If(Grd_Lotes.CurrentRow, Grd_Lotes.Rows(0))

                Catch ex As Exception
                    rowCurrente = Grd_Lotes.Rows(0)

                End Try

                ' The quoted value is converted by the filter expression to the column's type.
                ' First throws if no row matches.
                Dim rowDelete As DataRow = DatosLotes.Select(String.Format("NroLineaLote='{0}'", rowCurrente.Cells("NroLineaLote").Value)).First
                DatosLotes.Rows.Remove(rowDelete)
                DatosLotes.GetChanges()

                'Renumerando líneas
                Dim nLn As Integer = 0
                ' Keeps NroLineaLote at 1..n. Deleting lot 2 of 1, 2, 3 leaves 1, 2, and the next
                ' add gets 3.
                For Each R As DataRow In DatosLotes.Rows
                    nLn += 1
                    R("NroLineaLote") = nLn
                Next
                DatosLotes.GetChanges()

                Dim dblSumaCantidad As Decimal = DatosLotes.AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(dblSumaCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)

            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If

            ' Runs on both branches, committing the removal and renumbering in DatosLotes.
            DatosLotes.AcceptChanges()
            Txt_NroLote.Focus()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the banner once the interval set in MensajeLocal has passed.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings stay in red for 10 seconds and successes in green for 5. Any other Tipo changes
        ' nothing, and a new message restarts the timer.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White

                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White

                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub
End Class
