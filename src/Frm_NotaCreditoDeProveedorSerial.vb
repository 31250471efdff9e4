''' <summary>
''' Lets the user choose which serial/IMEI units from a supplier invoice line go onto a supplier
''' credit note line, and writes that choice into the parent credit note form's dataset. On load it
''' fetches the invoice line's serials from the web service and pre-checks those already in
''' DatosSerialDocumento. It then binds the grid and shows how many units are checked. Saving either
''' replaces the SERIAL rows of an existing line (ModoEdicion) or first has the parent validate and
''' add the article, then writes the same rows. Both save paths renumber the whole SERIAL table and
''' set the parent's ContinuaAgregarSeriales flag. The caller must set Lbl_CodArticulo, the line
''' numbers, the Art_ flags and DatosSerialDocumento before the form loads, since Load and
''' DarFormato read them.
''' </summary>
Public Class Frm_NotaCreditoDeProveedorSerial
    ''' <summary>
    ''' Line number of the article in the parent's LINE table; it is used to match both the SERIAL
    ''' rows and the LINE row on save.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Line of the source supplier invoice, passed to the serial lookup and to AgregarArticulo.
    ''' </summary>
    Public NroLineaDocBase As Integer = -1

    ''' <summary>
    ''' Art_Serilizado and Art_IMEI only decide whether DarFormato shows the Serial and IMEI
    ''' columns.
    ''' </summary>
    Public Art_Serilizado As Boolean = False
    Public Art_IMEI As Boolean = False

    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Replaced on Load; its first table must carry Checked, Serial and IMEI columns, which every
    ''' method here reads.
    ''' </summary>
    Public DatosSerial As New DataSet
    ''' <summary>
    ''' Serials already on this document line; Load checks an invoice serial only when both its
    ''' Serial and IMEI match one of these rows.
    ''' </summary>
    Public DatosSerialDocumento As New DataTable
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_NotaCreditoDeProveedorSerial_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reads the invoice number from the parent form's default instance, so the parent must
        ' already hold it.
        DatosSerial = Globales.Ws.GetListaSeriales_FacturaProveedorByNumDoc(Lbl_CodArticulo.Text, Frm_NotaCreditoDeProveedor.Txt_Factura.Text, NroLineaDocBase)

        ' Pre-checking runs only when the service returned rows and the caller supplied document
        ' serials; otherwise all rows keep the Checked value the service sent.
        If DatosSerial.Tables.Count > 0 AndAlso DatosSerial.Tables(0).Rows.Count > 0 AndAlso DatosSerialDocumento.Rows.Count > 0 Then
            ' VB string = treats Nothing and "" as equal, so a document row with IMEI Nothing
            ' matches an invoice row with IMEI "".
            Dim ListaSerialDoc = DatosSerialDocumento.AsEnumerable.Select(Function(r) New With {.Serial = r.Field(Of String)("Serial"), .IMEI = r.Field(Of String)("IMEI")}).ToList
            For Each Row As DataRow In DatosSerial.Tables(0).Rows
                Dim StrSerial As String = Row.Field(Of String)("Serial")
                Dim StrIMEI As String = Row.Field(Of String)("IMEI")
                If ListaSerialDoc.Any(Function(x) x.Serial = StrSerial _
                                AndAlso x.IMEI = StrIMEI) Then
                    Row("Checked") = True

                End If
            Next
        End If

        Grd_Seriales.DataSource = DatosSerial.Tables(0)
        Globales.FormatearGrid(Grd_Seriales)

        DarFormato()


        Txt_Filtro.Focus()
        ' Counts checked rows in the whole table, not only the filtered view, with no decimals:
        ' three checked rows give "3".
        Txt_Cantidad.Text = FormatNumber(DatosSerial.Tables(0).AsEnumerable.Where(Function(x) x.Field(Of Boolean)("Checked")).Count, 0)

    End Sub

    Private Sub Frm_NotaCreditoDeProveedorSerial_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub


    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        Try

            If ModoEdicion = True Then

                ' Removing this article's earlier SERIAL rows first means saving the same line
                ' again replaces its serials instead of duplicating them.
                Dim Rows() As DataRow = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If Rows.Length > 0 Then
                    For Each Row As DataRow In Rows
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Rows.Remove(Row)
                    Next
                End If
                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                ' String.Format turns True into "True", giving the expression "Checked = True",
                ' which the DataTable parser reads as a boolean.
                Dim RowsAdd() As DataRow = DatosSerial.Tables(0).Select(String.Format("Checked = {0}", True))

                ' Numbering restarts per save, so three checked units get NroLineaSerial 1, 2 and
                ' 3.
                Dim NroLineaSerial As Integer = 0
                For Each Row As DataRow In RowsAdd
                    NroLineaSerial += 1
                    Dim rowNew As DataRow = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").NewRow
                    rowNew("NumDoc") = Frm_NotaCreditoDeProveedor.Txt_NumDocumento.Text
                    ' Placeholder; the renumbering loop below overwrites it.
                    rowNew("NroLinea") = 0
                    rowNew("NroLineaDoc") = NroLineaDoc
                    rowNew("NroLineaSerial") = NroLineaSerial
                    rowNew("CodArticulo") = Lbl_CodArticulo.Text
                    rowNew("Serial") = Row("Serial")
                    rowNew("IMEI") = Row("IMEI")
                    Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Rows.Add(rowNew)
                Next

                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                ' Renumbers every SERIAL row of every article in table order: two rows of another
                ' article followed by three new rows become 1 to 5.
                Dim NroLinea As Integer = 0
                For Each RowSerial As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Rows
                    NroLinea += 1
                    RowSerial("NroLinea") = NroLinea
                Next
                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()


                'Actualizar linea
                Dim RowLine As DataRow = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                ' Both quantities take the checked count parsed back from the text; First throws
                ' when no LINE row matches, which the Catch below reports.
                RowLine.Item("CantSeriales") = CDec(Txt_Cantidad.Text)
                RowLine.Item("Cantidad") = CDec(Txt_Cantidad.Text)
                ' Quantity in the base unit: 3 units with FactorUM 12 give 36.
                RowLine.Item("CantidadXUndMed") = RowLine.Item("Cantidad") * CDec(RowLine.Item("FactorUM"))
                ' Recomputes the parent's totals after the line's quantity changed.
                Frm_NotaCreditoDeProveedor.TotalizarLineas()

            Else
                ' The count must reach the parent's quantity box before validation, because
                ' ValidarArticuloAgregar and AgregarArticulo run on the parent form.
                Frm_NotaCreditoDeProveedor.Txt_Cantidad.Text = CDec(Txt_Cantidad.Text)
                ' Any result other than "0" leaves this form open with nothing written.
                If Frm_NotaCreditoDeProveedor.ValidarArticuloAgregar = "0" Then
                    Dim resp As String = ""

                    'agrego articulo a la grilla
                    resp = Frm_NotaCreditoDeProveedor.AgregarArticulo(NroLineaDocBase)

                    ' "0" means the article was added; any other text is shown both in the red
                    ' banner and in a message box, and the form stays open.
                    If resp = "0" Then
                        Dim Rows() As DataRow = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                        If Rows.Length > 0 Then
                            For Each Row As DataRow In Rows
                                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Rows.Remove(Row)
                            Next
                        End If
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                        Dim RowsAdd() As DataRow = DatosSerial.Tables(0).Select(String.Format("Checked = {0}", True))

                        Dim NroLineaSerial As Integer = 0
                        For Each Row As DataRow In RowsAdd
                            NroLineaSerial += 1
                            Dim rowNew As DataRow = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").NewRow
                            rowNew("NumDoc") = Frm_NotaCreditoDeProveedor.Txt_NumDocumento.Text
                            rowNew("NroLinea") = 0
                            rowNew("NroLineaDoc") = NroLineaDoc
                            rowNew("NroLineaSerial") = NroLineaSerial
                            rowNew("CodArticulo") = Lbl_CodArticulo.Text
                            rowNew("Serial") = Row("Serial")
                            rowNew("IMEI") = Row("IMEI")
                            Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Rows.Add(rowNew)
                        Next

                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                        Dim NroLinea As Integer = 0
                        For Each RowSerial As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("SERIAL").Rows
                            NroLinea += 1
                            RowSerial("NroLinea") = NroLinea
                        Next
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                    Else
                        MensajeLocal(resp, Globales.TipoMensaje.Advertencia)
                        MsgBox(resp)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If

            End If

            ' The parent reads this flag to learn that serials were saved; Cancel sets it False.
            Frm_NotaCreditoDeProveedor.ContinuaAgregarSeriales = True

            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            ' Any exception, from First, CDec or a DataTable call, is shown and the form stays
            ' open.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_NotaCreditoDeProveedor.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Hides and locks every column, then exposes Checked as the only editable one and shows Serial
    ''' and IMEI per the Art_ flags.
    ''' </summary>
    Private Sub DarFormato()
        Grd_Seriales.DataSource = DatosSerial.Tables(0)

        For i = 0 To Grd_Seriales.ColumnCount - 1
            Grd_Seriales.Columns(i).Visible = False
            Grd_Seriales.Columns(i).ReadOnly = True
        Next
        Grd_Seriales.Columns("Checked").ReadOnly = False
        Grd_Seriales.Columns("Checked").Visible = True

        Grd_Seriales.Columns("Serial").Visible = Art_Serilizado
        Grd_Seriales.Columns("IMEI").Visible = Art_IMEI

        Grd_Seriales.Columns("Serial").HeaderText = "Serial"
        Grd_Seriales.Columns("IMEI").HeaderText = "IMEI"

        Grd_Seriales.Columns("Serial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Seriales.Columns("IMEI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Seriales.Columns("Serial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Grd_Seriales.Columns("IMEI").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Restarting the timer on each keystroke means Buscar runs only once the timer's interval
    ''' passes with no further typing.
    ''' </summary>
    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        ' Stopping first makes each pause in typing trigger a single search.
        TimerSearch.Stop()
        Buscar()
    End Sub

    ''' <summary>
    ''' Applies the filter as a RowFilter on the default view, so the underlying rows and their
    ''' Checked values stay intact while hidden.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim filtro As String
            filtro = Txt_Filtro.Text.Trim.ToLower

            ' Contains("") is true for every row, so an empty filter matches any non-empty table
            ' and the view filter is cleared.
            Dim Query = From row As DataRow In DatosSerial.Tables(0).AsEnumerable
                    Where row.Field(Of String)("Serial").ToLower.Contains(filtro) _
                    Or row.Field(Of String)("IMEI").ToLower.Contains(filtro)

            If Query.Any Then
                ' The grid stays bound to DatosSerial and its default view shows only the matching rows.
                DatosSerial.Tables(0).DefaultView.RowFilter = If(filtro = "", "", String.Format("Serial LIKE '*{0}*' OR IMEI LIKE '*{0}*'", EscaparLike(filtro)))
            Else
                ' With no match, the view shows no rows and the column layout stays in place.
                DatosSerial.Tables(0).DefaultView.RowFilter = "1 = 0"
            End If
            Grd_Seriales.Update()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Globales.msg_app_error)
        End Try

    End Sub

    ''' <summary>
    ''' Wraps *, %, [ and ] in brackets so they match literally in LIKE and doubles single quotes:
    ''' "a*b'c" becomes "a[*]b''c".
    ''' </summary>
    Private Function EscaparLike(valor As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In valor
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Committing at once pushes a checkbox toggle into the DataRow right away, so the count below
    ''' includes that click.
    ''' </summary>
    Private Sub Grd_Seriales_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Seriales.CurrentCellDirtyStateChanged
        If Grd_Seriales.IsCurrentCellDirty Then
            Me.Grd_Seriales.CommitEdit(DataGridViewDataErrorContexts.Commit)

            Txt_Cantidad.Text = FormatNumber(DatosSerial.Tables(0).AsEnumerable.Where(Function(x) x.Field(Of Boolean)("Checked")).Count, 0)

        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the Checked header toggles the rows in the grid (only those passing the
    ''' filter): if all are checked it unchecks them, otherwise it checks them all.
    ''' </summary>
    Private Sub Grd_Seriales_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Seriales.ColumnHeaderMouseDoubleClick
        If Grd_Seriales.Columns(e.ColumnIndex).Name = "Checked" Then

            Dim lstRows = Grd_Seriales.Rows.OfType(Of DataGridViewRow).Select(Function(Row) Row).ToArray

            If lstRows.All(Function(c) c.Cells("Checked").Value = True) Then
                For Each Row In lstRows
                    Row.Cells("Checked").Value = False
                Next
            Else
                For Each Row In lstRows
                    Row.Cells("Checked").Value = True
                Next
            End If


            ' Moves the current cell to a neighbouring column and back, choosing the direction so
            ' the index stays within 0 to Columns.Count - 1.
            If sender.CurrentCell IsNot Nothing Then
                If sender.CurrentCell.ColumnIndex = 0 Then
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                ElseIf sender.CurrentCell.ColumnIndex = sender.Columns.Count - 1 Then
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                Else
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                End If
            End If


            Grd_Seriales.Refresh()
            Grd_Seriales.Update()
            Txt_Filtro.Select()
            Grd_Seriales.Select()


            ' Recounts from the table, so checked rows hidden by the filter are still included.
            Txt_Cantidad.Text = FormatNumber(DatosSerial.Tables(0).AsEnumerable.Where(Function(x) x.Field(Of Boolean)("Checked")).Count, 0)

        End If

    End Sub

    ''' <summary>
    ''' This and the other click handlers call AcceptChanges, which marks every DatosSerial row
    ''' unchanged; save and count read Checked values, not row states.
    ''' </summary>
    Private Sub Grd_Seriales_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Seriales.CellClick
        DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Seriales.CellContentClick
        DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Seriales.CellContentDoubleClick
        DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Seriales.CellDoubleClick
        DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Seriales.CellValueChanged
        DatosSerial.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Hides the banner once Timer1 elapses and stops it so it fires once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show in red for 10 seconds and successes in green for 5 seconds; any other Tipo
    ''' leaves the banner as it is.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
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
