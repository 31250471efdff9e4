' Lists retention vouchers returned by GetComprobantesRetencionPorReintegro in a grid, lets the
' user tick rows, and sends the ticked rows either to create a refund request or to annul them.
' Load sets Loaded, prepares the grid and calls Consultar, which replaces Datos, rebinds the grid
' and runs DarFormato; Resize reruns DarFormato only after Load. Both buttons filter
' Datos.Tables(0) on Checked = True, send a copy named "Table" together with Usuario, and on reply
' "0" show a green banner and reload. MensajeLocal shows the banner, and Timer1 hides it after
' five seconds.
Imports RALLANO_WS

Public Class Frm_SolicitudReintegroRetenciones
    ''' <summary>
    ''' Holds the last query result; Consultar replaces it, and both buttons read ticks from
    ''' Tables(0), so checkbox edits must reach this table through the binding.
    ''' </summary>
    Dim Datos As New DataSet
    ''' <summary>
    ''' Set in Load before the first query; the Resize handler skips DarFormato until then.
    ''' </summary>
    Dim Loaded As Boolean = False
    Private Sub Frm_SolicitudReintegroRetenciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        FormatearGrid(Grd_Datos)
        Consultar()
    End Sub
    Private Sub Consultar()
        Try
            ' Replacing Datos discards any ticks, which is how Cancelar resets the form; if the
            ' call throws, Datos and the grid keep their previous contents.
            Datos = Ws.GetComprobantesRetencionPorReintegro
            Grd_Datos.DataSource = Datos.Tables(0)
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DarFormato()
        ' An empty DataSet leaves the grid untouched; any listed column missing from Tables(0)
        ' makes the name lookups below throw.
        If Datos.Tables.Count > 0 Then
            Grd_Datos.DataSource = Datos.Tables(0)
            ' Everything is hidden and locked first, so any extra column the query returns stays
            ' hidden and only the columns listed below appear.
            For I As Integer = 0 To Grd_Datos.Columns.Count - 1
                Grd_Datos.Columns(I).Visible = False
                Grd_Datos.Columns(I).ReadOnly = True
            Next

            ' Checked is the only editable column, so the tick is the only thing a user can
            ' change.
            Grd_Datos.Columns("Checked").ReadOnly = False

            Grd_Datos.Columns("Checked").Visible = True
            Grd_Datos.Columns("TipoDoc").Visible = True
            Grd_Datos.Columns("NumTicketFiscal").Visible = True
            Grd_Datos.Columns("FechaDoc").Visible = True
            Grd_Datos.Columns("CodCliente").Visible = True
            Grd_Datos.Columns("NomCliente").Visible = True
            Grd_Datos.Columns("Telefono").Visible = True
            Grd_Datos.Columns("CuentaBanco").Visible = True
            Grd_Datos.Columns("Retencion").Visible = True
            Grd_Datos.Columns("MontoRetencionADevolver").Visible = True
            Grd_Datos.Columns("Comprobante").Visible = True
            Grd_Datos.Columns("FechaRegComprobante").Visible = True
            Grd_Datos.Columns("FechaComprobante").Visible = True


            ' Moves Checked to the first visual position whatever its place in the table; the
            ' header handler's ColumnIndex tests still use the underlying index.
            Grd_Datos.Columns("Checked").DisplayIndex = 0

            Grd_Datos.Columns("Checked").HeaderText = "Check"
            Grd_Datos.Columns("TipoDoc").HeaderText = "Tipo Doc."
            Grd_Datos.Columns("NumTicketFiscal").HeaderText = "Nro. Documento"
            Grd_Datos.Columns("FechaDoc").HeaderText = "Fecha Doc."
            Grd_Datos.Columns("CodCliente").HeaderText = "Rif"
            Grd_Datos.Columns("NomCliente").HeaderText = "Nombre"
            Grd_Datos.Columns("Telefono").HeaderText = "Telefono"
            Grd_Datos.Columns("CuentaBanco").HeaderText = "Nro.Cuenta"
            Grd_Datos.Columns("Retencion").HeaderText = "Retencion Doc."
            Grd_Datos.Columns("MontoRetencionADevolver").HeaderText = "Monto Ret. Reintegrar"
            Grd_Datos.Columns("Comprobante").HeaderText = "Comprobante"
            Grd_Datos.Columns("FechaRegComprobante").HeaderText = "Fecha Registro"
            Grd_Datos.Columns("FechaComprobante").HeaderText = "Fecha Comprobante"

            ' Both money columns format "C2" through VenezuelaFormat, so the currency symbol and
            ' separators come from that provider rather than the machine culture.
            Grd_Datos.Columns("Retencion").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Grd_Datos.Columns("MontoRetencionADevolver").DefaultCellStyle.FormatProvider = VenezuelaFormat

            Grd_Datos.Columns("Retencion").DefaultCellStyle.Format = "C2"
            Grd_Datos.Columns("MontoRetencionADevolver").DefaultCellStyle.Format = "C2"
            Grd_Datos.Columns("FechaDoc").DefaultCellStyle.Format = "d"
            Grd_Datos.Columns("FechaRegComprobante").DefaultCellStyle.Format = "d"
            Grd_Datos.Columns("FechaComprobante").DefaultCellStyle.Format = "d"
            Grd_Datos.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Datos.Columns("MontoRetencionADevolver").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' ColumnHeader sizing keeps these columns at least as wide as their header text.
            Grd_Datos.Columns("Retencion").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            Grd_Datos.Columns("MontoRetencionADevolver").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader


            ' Sums the widths of visible columns only; the Select is an identity step.
            Dim TotalColumnWidth As Integer = Grd_Datos.Columns.OfType(Of DataGridViewColumn)() _
                                           .Where(Function(Column) Column.Visible) _
                                           .Select(Function(Column) Column) _
                                           .Sum(Function(c) c.Width)

            ' Example: grid 1200 wide with visible columns totalling 1000, so NomCliente fills the
            ' spare 200; grid 900 wide, so NomCliente is fixed at 300 and the grid scrolls
            ' horizontally.
            If Grd_Datos.Width > TotalColumnWidth Then
                Grd_Datos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Grd_Datos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Grd_Datos.Columns("NomCliente").Width = 300
            End If
        End If
    End Sub
    ''' <summary>
    ''' Commits the checkbox edit at once, so the tick reaches the bound DataTable while the cell
    ''' still has focus; otherwise the Select in the buttons would miss it.
    ''' </summary>
    Private Sub Grd_Precios_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles Grd_Datos.CurrentCellDirtyStateChanged
        If Grd_Datos.IsCurrentCellDirty Then
            Grd_Datos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    Private Sub Grd_Datos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grd_Datos.ColumnHeaderMouseClick
        Try
            Dim Id_Column As Integer = e.ColumnIndex
            If Grd_Datos.Columns(e.ColumnIndex).Name = "Checked" Then
                Dim Rows = Grd_Datos.Rows.OfType(Of DataGridViewRow).Select(Function(Row) Row).ToArray
                ' Row 0 decides the toggle: if it is unticked, every row is
                ' ticked, otherwise every row is cleared. With no rows, or a DBNull in row 0, the
                ' lookup throws and the empty Catch ends the handler.
                If Not CBool(Grd_Datos.Rows(0).Cells(Id_Column).Value) Then
                    For Each Row In Rows
                        Row.Cells("Checked").Value = True
                    Next
                Else
                    For Each Row In Rows
                        Row.Cells("Checked").Value = False
                    Next
                End If
                ' Moving the current cell to a neighbour and back ends any edit in progress, so
                ' the cell repaints with the new value; the direction avoids stepping past the
                ' first or last column, and a missing CurrentCell throws into the empty Catch.
                If sender.CurrentCell.ColumnIndex = 0 Then
                    sender.CurrentCell = sender.Item(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender.Item(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                ElseIf sender.CurrentCell.ColumnIndex = sender.Columns.Count - 1 Then
                    sender.CurrentCell = sender.Item(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender.Item(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                Else
                    sender.CurrentCell = sender.Item(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender.Item(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                End If
                Grd_Datos.Refresh()
                Grd_Datos.Update()
                Grd_Datos.Select()
                Grd_Datos.EndEdit()
            End If
        Catch
        End Try
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            Dim DtCommit As New DataTable, Resp As String = ""
            ' AcceptChanges commits pending row edits in Datos before the Checked filter runs.
            DtCommit.Reset()
            Datos.AcceptChanges()
            ' Formats to "Checked = True"; rows whose Checked is DBNull or False do not match.
            Dim Sel() As DataRow = Datos.Tables(0).Select(String.Format("Checked = {0}", True))
            If Sel.Length > 0 Then
                ' CopyToDataTable throws on an empty sequence, hence the Clone branch, which gives
                ' an empty table with the same columns for ValidarGuardar to reject.
                DtCommit = Sel.CopyToDataTable
            Else
                DtCommit = Datos.Tables(0).Clone()
            End If
            ' XML serialization of a DataTable fails when its TableName is empty, so the copy is
            ' always sent under the fixed name "Table".
            DtCommit.TableName = "Table"
            ' ValidarGuardar has already shown its own message, so any reply other than "0" just
            ' stops here.
            Resp = ValidarGuardar(DtCommit)
            If Resp <> "0" Then
                Exit Sub
            End If
            ' Reply "0" means success; any other string is treated as error text and shown in both
            ' the banner and a message box.
            Resp = Ws.CrearSolicitudReintegroRetencionIVA(DtCommit, Usuario)
            If Resp = "0" Then
                MensajeLocal("Guardado con exito", Globales.TipoMensaje.Exito)
                ' Reloading clears all ticks, so rows that were just saved are not sent again.
                Consultar()
            Else
                MensajeLocal(String.Format("Error Actualizando registros:{0}", Resp), Globales.TipoMensaje.Advertencia)
                MsgBox(String.Format("Error Actualizando registros:{0}", Resp))
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "0" when the table may be sent and "1" otherwise; each rejection, including an
    ''' exception, shows its own message box first.
    ''' </summary>
    Private Function ValidarGuardar(ByVal Dt As DataTable) As String
        Try
            If Dt.Rows.Count <= 0 Then
                MsgBox("No se ha seleccionado una retencion para procesar")
                ValidarGuardar = "1"
                Exit Function
            End If

            ' AndAlso binds tighter than OrElse, so a row fails when CuentaBanco is null or an
            ' empty string; "   " still passes because nothing is trimmed, and a non-string column
            ' throws into the Catch.
            If Dt.AsEnumerable().Any(Function(row) row.IsNull("CuentaBanco") OrElse row.Field(Of String)("CuentaBanco") IsNot Nothing AndAlso row.Field(Of String)("CuentaBanco") = String.Empty) Then
                MsgBox("Existen registros con clientes sin un Nro de Cuenta")
                ValidarGuardar = "1"
                Exit Function
            End If


            ValidarGuardar = "0"
        Catch ex As Exception
            MsgBox(ex.Message)
            ValidarGuardar = "1"
        End Try
    End Function
    Private Sub Frm_SolicitudReintegroRetenciones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form as it closes, so it cannot be shown again afterwards.
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' A Tipo matching neither case does nothing; each call restarts Timer1, so a new message gets
    ''' its own full five seconds.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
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

    ''' <summary>
    ''' Acts as a one-shot timer: the first tick hides the banner and stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    Private Sub Frm_SolicitudReintegroRetenciones_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                ' Errors here are swallowed so that resizing never raises a message box.
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancelling only reloads from the query and discards all ticks; nothing is sent.
        Consultar()
    End Sub

    Private Sub Grd_Precios_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Datos.CellContentClick
        If Grd_Datos.Columns(e.ColumnIndex).Name = "Checked" Then
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            ' Writes the cell's value back onto itself and ends the edit, so the tick is committed
            ' to the row; clicks on the header row (RowIndex -1) are ignored.
            Dim Valor = Grd_Datos.Item("Checked", e.RowIndex).Value
            Grd_Datos.Item("Checked", e.RowIndex).Value = Valor
            Grd_Datos.EndEdit()
        End If
    End Sub

    Private Sub Grd_Precios_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Datos.CellValueChanged
        If Grd_Datos.Columns(e.ColumnIndex).Name = "Checked" Then
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            ' The cell is not set to its own value here: Mono's grid raises this event again even for an unchanged
            ' value, so that line recursed without end (where the value is unchanged it did nothing).
        End If
    End Sub

    ''' <summary>
    ''' Unlike Guardar, this skips ValidarGuardar, so rows without a bank account can be annulled;
    ''' an empty selection stops before CopyToDataTable, and a confirmation is required.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click
        Try
            Dim DtCommit As New DataTable, Resp As String = ""
            DtCommit.Reset()
            Datos.AcceptChanges()
            Dim sel() As DataRow = Datos.Tables(0).Select(String.Format("Checked = {0}", True))
            If sel.Length = 0 Then
                MsgBox("No tiene ningún comprobante seleccionado, por favor verifique.", MsgBoxStyle.Information)
                Exit Sub
            Else

                Dim Opcion As DialogResult = MessageBox.Show("¿Confirma que desea anular los comprobantes seleccionados?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Any answer other than Yes leaves Datos ticked and sends nothing.
                If Opcion = Windows.Forms.DialogResult.Yes Then
                    DtCommit = sel.CopyToDataTable()
                    DtCommit.TableName = "Table"
                    Resp = Ws.AnularSolicitudReintegroRetencionIVA(DtCommit, Usuario)
                    If Resp = "0" Then
                        MensajeLocal("Anulado con exito", Globales.TipoMensaje.Exito)
                        Consultar()
                    Else
                        MensajeLocal(String.Format("Error anulando registros:{0}", Resp), Globales.TipoMensaje.Advertencia)
                        MsgBox(String.Format("Error anulando registros:{0}", Resp))
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
