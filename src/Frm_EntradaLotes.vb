''' <summary>
''' Collects the lots of one article line of a goods-entry document in DatosLotes, shown in
''' Grd_Lotes with a running total, and writes them into the LINE and LOTES tables of
''' Frm_EntradaDeMercancia.ds_Entrada on save. Btn_Agregar_Click validates and appends a lot, and
''' Btn_Eliminar_Click removes one and renumbers the rest; both refresh Txt_CantidadTotal.
''' ModoEdicion picks the save path: editing replaces the stored lots and recomputes the existing
''' line, while a new entry first asks for the unit cost in Frm_Monto, then adds the article through
''' the main form and attaches the lots. The caller must set the public fields and supply a
''' DatosLotes table that has the lot columns before showing the form. Afterwards it reads
''' ContinuaAgregarSeriales: True only when a save finished, False on cancel.
''' </summary>
Public Class Frm_EntradaLotes

    ''' <summary>
    ''' Number of the LINE row that these lots belong to; every lot row carries it as NroLineaDoc
    ''' and the save looks the LINE row up by it, so the caller must replace the default -1.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Multiplier from the entry unit to CantidadXUndMed; for example, 3 units with a factor of 12
    ''' store 36.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Chooses the keystroke filter for the quantity box and the number of decimals it resets to.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    Public ModoEdicion As Boolean = False
    Public DatosLotes As New DataTable
    ''' <summary>
    ''' Shared flag that the save resets before opening Frm_Monto; the new-article path goes on only
    ''' if it is True once that dialog closes.
    ''' </summary>
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_EntradaLotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Lotes)
        DarFormato()
        Txt_NroLote.Focus()
        ' Sum over the lots the caller passed in, so a reopened line shows its stored total; an
        ' empty table gives 0. A null Cantidad would make Field(Of Decimal) throw.
        Dim total As Decimal = DatosLotes.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(total, ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_EntradaLotes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MyBase.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If Me.ModoEdicion Then
                ' Edit path: the old lots of this article and line are removed before the edited
                ' set is imported, so editing never duplicates lots.
                Dim dr() As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                If dr.Length > 0 Then
                    For Each d As DataRow In dr
                        Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Rows.Remove(d)
                    Next
                End If

                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                For Each t As DataRow In DatosLotes.Rows
                    Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").ImportRow(t)
                Next

                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                Dim nrolinea As Integer = 0

                ' NroLinea is renumbered across the whole LOTES table, all articles included,
                ' giving 1..N in table order.
                For Each t As DataRow In Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Rows
                    nrolinea += 1
                    t("NroLinea") = nrolinea
                Next

                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                ' LINE is matched on NroLinea, while LOTES uses NroLineaDoc for the same number.
                ' First throws when no line matches, and the outer Catch shows that message.
                Dim FilaLinea As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First

                Dim lote As String = ""

                ' Joins lot numbers with slashes, e.g. A1, B2, C3 becomes "A1/B2/C3"; with no lots
                ' the line's Lote becomes empty.
                For n = 0 To DatosLotes.Rows.Count - 1
                    If n = 0 Then
                        lote &= String.Format("{0}", DatosLotes.Rows(n)("Lote"))
                    Else
                        lote &= String.Format("/{0}", DatosLotes.Rows(n)("Lote"))
                    End If
                Next

                FilaLinea("Lote") = lote
                ' Quantity is the sum of the stored lot quantities, without the display rounding of
                ' NumDecimalesCantidad.
                FilaLinea("Cantidad") = DatosLotes.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                ' Uses the factor stored on the LINE row, not the FactorUM field of this form.
                FilaLinea("CantidadXUndMed") = FilaLinea("Cantidad") * CDec(FilaLinea("FactorUM"))

                If Frm_EntradaDeMercancia.Txt_Orden.Text <> "" Then
                End If

                ' Line totals in both currencies are recomputed from the unit cost; for example,
                ' 2.50 × 4 gives 10.00.
                FilaLinea("TotalBs") = FilaLinea("CostoUnitarioTotalBs") * FilaLinea("Cantidad")
                FilaLinea("TotalOM") = FilaLinea("CostoUnitarioTotalOM") * FilaLinea("Cantidad")

                Frm_EntradaDeMercancia.TotalizarLineas()
            Else
                ContinuarAgregarArticulo = False

                Dim fmon As New Frm_Monto With {.Caso = "COSTO_ENTRADA_MERCANCIA", .StartPosition = FormStartPosition.CenterScreen, .TopMost = True}
                ' The dialog title follows the currency chosen on the main form.
                fmon.Text = If(Frm_EntradaDeMercancia.Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs")
                fmon.txt_filtro.MaxLength = 15
                fmon.Lbl_nombre.Text = "Costo Unid."
                fmon.Lbl_Codigo.Text = Lbl_CodArticulo.Text
                fmon.Lbl_Descripcion.Text = Lbl_NomArticulo.Text
                fmon.PermiteDecimal = True
                ' CDec throws on an empty or non-numeric cost box; the outer Catch reports it.
                fmon.txt_filtro.Text = FormatNumber(CDec(Frm_EntradaDeMercancia.Txt_Costo.Text), 2)
                fmon.Fila = -1
                fmon.BringToFront()
                fmon.txt_filtro.SelectAll()
                fmon.txt_filtro.Focus()
                fmon.ShowDialog()

                If Not ContinuarAgregarArticulo Then
                    Exit Sub
                End If

                ' The quantity handed to the main form is parsed back from the formatted total, so
                ' it carries the NumDecimalesCantidad rounding, e.g. a lot of 1.255 with 2
                ' decimals passes 1.26, while the edit path sums the stored values.
                Frm_EntradaDeMercancia.Txt_Cantidad.Text = CStr(CDec(Txt_CantidadTotal.Text))

                ' Both validation and insertion report success as the string "0"; any other text
                ' is an error message shown to the user.
                If Frm_EntradaDeMercancia.ValidarArticuloAgregar() = "0" Then
                    Dim Resultado As String = ""
                    Resultado = Frm_EntradaDeMercancia.AgregarArticulo()

                    If Resultado = "0" Then
                        ' Relies on the new line having been given the number in NroLineaDoc,
                        ' since the lookup uses it.
                        Dim last As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First

                        Dim lote As String = ""

                        For n = 0 To DatosLotes.Rows.Count - 1
                            If n = 0 Then
                                lote &= String.Format("{0}", DatosLotes.Rows(n)("Lote"))
                            Else
                                lote &= String.Format("/{0}", DatosLotes.Rows(n)("Lote"))
                            End If
                        Next

                        last("Lote") = lote

                        Dim dr() As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                        If dr.Length > 0 Then
                            For Each d As DataRow In dr
                                Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Rows.Remove(d)
                            Next
                        End If

                        Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                        For Each t As DataRow In DatosLotes.Rows
                            Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").ImportRow(t)
                        Next

                        Dim nrolinea As Integer = 0

                        For Each t As DataRow In Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Rows
                            nrolinea += 1
                            t("NroLinea") = nrolinea
                        Next

                        Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()
                    Else
                        MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resultado)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If

            End If

            ' Reached only after a completed save, because every failure branch above exits first.
            Frm_EntradaDeMercancia.ContinuaAgregarSeriales = True

            Me.Close()
            MyBase.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_EntradaDeMercancia.ContinuaAgregarSeriales = False
        Me.Close()
        MyBase.Dispose()
    End Sub

    Private Sub DarFormato()
        ' Binding shows every DataTable column, so all of them are hidden and then only lot,
        ' quantity and expiry are shown again; the table must have these three columns.
        Grd_Lotes.DataSource = DatosLotes

        For n = 0 To Grd_Lotes.ColumnCount - 1
            Grd_Lotes.Columns(n).Visible = False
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

        Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Format = "d"

        Grd_Lotes.Columns("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Txt_NroLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NroLote.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter moves on to the expiry date, so the keyboard flow is lot, date, quantity, then
            ' Enter in the quantity box to add.
            Dtp_FechaExpiracion.Focus()
            Dtp_FechaExpiracion.PerformLayout()
        End If
    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' Keystrokes are filtered as decimal or integer input according to PermiteDecimales before
        ' Enter is handled.
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            If Len(Trim(Txt_NroLote.Text)) = 0 Then
                MensajeLocal("Debe introducir un número de lote", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Lot numbers must be unique within this line; the duplicate clears the inputs before
            ' warning.
            If ComprobarLoteAgregado(Txt_NroLote.Text) Then
                LimpiarControlesEntrada()
                MensajeLocal("El número de lote ya está agregado", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Rejects zero, negatives and anything below 0.000001, e.g. 0.0000005.
            If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 1 / 1000000 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim dr As DataRow = DatosLotes.NewRow

            dr("NumDoc") = Frm_EntradaDeMercancia.Txt_NumDocumento.Text
            dr("NroLinea") = 0
            dr("NroLineaDoc") = NroLineaDoc
            ' NroLineaLote stays 1..n because deletion renumbers; Btn_Eliminar_Click finds the row
            ' to remove by this number.
            dr("NroLineaLote") = DatosLotes.Rows.Count + 1
            dr("CodArticulo") = Lbl_CodArticulo.Text
            dr("Lote") = Txt_NroLote.Text
            dr("Cantidad") = CDec(Txt_Cantidad.Text)
            dr("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            ' Only the date part is kept; the time of day is dropped.
            dr("FechaExpiracion") = Dtp_FechaExpiracion.Value.Date

            DatosLotes.Rows.Add(dr)
            Dim total As Decimal = DatosLotes.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(total, ConfigPOS.Interfaces.NumDecimalesCantidad)
            LimpiarControlesEntrada()
        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControlesEntrada()
        End Try
    End Sub

    Private Sub LimpiarControlesEntrada()
        Txt_NroLote.Text = ""
        Dtp_FechaExpiracion.Value = Date.Now
        ' Resets the quantity to "0" or "0.00" depending on PermiteDecimales, and focus returns to
        ' the lot box for the next entry.
        Txt_Cantidad.Text = FormatNumber(0, If(Me.PermiteDecimales, 2, 0))
        Txt_NroLote.Focus()
    End Sub

    Private Function ComprobarLoteAgregado(Lote As String) As Boolean
        ' The check compares the text as typed, untrimmed, so "A1" and "A1 " count as different
        ' lots.
        Return DatosLotes.AsEnumerable.Where(Function(b) b.Field(Of String)("Lote") = Lote).Count > 0
    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Lotes.Rows.Count > 0 Then
                Dim fil As DataGridViewRow

                Try
                    ' If reading the current row fails, the first row is removed instead.
                    fil = Grd_Lotes.CurrentRow
                Catch ex As Exception
                    fil = Grd_Lotes.Rows(0)
                End Try

                ' First throws if no lot has that number; the outer Catch shows the message.
                Dim dr As DataRow = DatosLotes.Select(String.Format("NroLineaLote='{0}'", fil.Cells("NroLineaLote").Value)).First

                DatosLotes.Rows.Remove(dr)
                DatosLotes.GetChanges()

                Dim nrolinea As Integer = 0

                ' Renumbering closes the gap, e.g. removing lot 2 of 1, 2, 3 leaves 1, 2.
                For Each t As DataRow In DatosLotes.Rows
                    nrolinea += 1
                    t("NroLineaLote") = nrolinea
                Next

                DatosLotes.GetChanges()

                Dim total As Decimal = DatosLotes.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(total, ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If

            ' Commits the removal and renumbering so the table carries no pending changes back to
            ' the save.
            DatosLotes.AcceptChanges()
            Txt_NroLote.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a banner: warnings red for 10 seconds, success green for 5 seconds; other types show
    ''' nothing. Timer1_Tick hides the banner and stops the timer on its first tick.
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
