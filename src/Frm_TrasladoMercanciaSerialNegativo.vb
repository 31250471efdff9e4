' Lets the user pick which serial/IMEI units of one article, available in the origin warehouse, go
' onto a line of the parent transfer form, then writes them into that form's SERIAL table. Load
' fetches the available units, pre-checks those already on the line and formats the grid; each
' checkbox change recounts the picks into Txt_Cantidad. Saving in edit mode replaces the line's
' serial rows and recalculates its LINE row. Otherwise it first has the parent validate and add
' the article, then writes the serials. Both save paths renumber every SERIAL row and set the
' parent's ContinuaAgregarSeriales flag, which Cancel sets to False.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports ClosedXML
Imports ClosedXML.Excel
Public Class Frm_TrasladoMercanciaSerialNegativo

    Public Shared ContinuarAgregarArticulo As Boolean = False
    ''' <summary>
    ''' Document line these serials belong to; it is stored as NroLineaDoc on each SERIAL row and
    ''' looked up as NroLinea in the LINE table.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Together with Art_IMEI, decides in DarFormato whether the Serial and IMEI columns are shown.
    ''' </summary>
    Public Art_Serilizado As Boolean = False
    Public Art_IMEI As Boolean = False
    ''' <summary>
    ''' Chooses the Save path: True replaces serials on an existing line, False adds the article
    ''' first.
    ''' </summary>
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Table 0 must have Serial, IMEI and a Boolean Checked column, since filtering, counting and
    ''' saving all read them.
    ''' </summary>
    Dim DatosSerial As New DataSet
    ''' <summary>
    ''' Serials already on this line, supplied by the caller; Load uses them only to pre-check
    ''' matching grid rows.
    ''' </summary>
    Public DatosSerialDocumento As New DataTable
    Private Sub Frm_TrasladoMercanciaSerialNegativo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Available units are fetched for the article code and the parent's origin warehouse code.
        DatosSerial = Ws.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticulo(Lbl_CodArticulo.Text, Frm_TrasladoMercancia.Txt_CodAlmOrigen.Text)

        If DatosSerial.Tables.Count > 0 Then
            If DatosSerial.Tables(0).Rows.Count > 0 Then
                If DatosSerialDocumento.Rows.Count > 0 Then

                    ' A row counts as already chosen only when both Serial and IMEI match; VB
                    ' string equality treats Nothing as empty, so two rows with no IMEI match on
                    ' Serial alone.
                    Dim ListaSerial = (From r As DataRow In DatosSerialDocumento Select Serial = r.Field(Of String)("Serial"), IMEI = r.Field(Of String)("IMEI")).ToList()
                    For Each row As DataRow In DatosSerial.Tables(0).Rows
                        Dim SerialFila As String = row.Field(Of String)("Serial")
                        Dim IMEIFila As String = row.Field(Of String)("IMEI")
                        If ListaSerial.Any(Function(x) x.Serial = SerialFila AndAlso x.IMEI = IMEIFila) Then
                            row("Checked") = True
                        End If
                    Next
                End If
            End If

        End If

        Grd_Seriales.DataSource = DatosSerial.Tables(0)

        FormatearGrid(Grd_Seriales)
        DarFormato()
        Txt_Filtro.Focus()
        ' Initial count reflects the pre-checked rows, for example three matches give "3".
        Txt_Cantidad.Text = FormatNumber((From x In DatosSerial.Tables(0) Where x.Field(Of Boolean)("Checked")).Count, 0)


    End Sub

    Private Sub Frm_TrasladoMercanciaSerialNegativo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try

            If ModoEdicion Then

                ' Existing serials for this article and line are removed so saving replaces them
                ' rather than appending duplicates.
                Dim SerialesAnteriores As DataRow() = Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If SerialesAnteriores.Length > 0 Then
                    For Each itemrow As DataRow In SerialesAnteriores
                        Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Rows.Remove(itemrow)
                    Next
                End If
                ' AcceptChanges affects every table of the parent dataset and leaves all its rows
                ' Unchanged.
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                Dim TotalCantidadSerial As Integer = 0
                ' Formatting True gives "Checked = True", which the DataTable expression parser
                ' reads as a Boolean literal.
                Dim ListSerialBy As DataRow() = DatosSerial.Tables(0).Select(String.Format("Checked = {0}", True))
                For Each itemrow As DataRow In ListSerialBy
                    TotalCantidadSerial += 1
                    Dim NewRow As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").NewRow
                    NewRow.Item("NumDoc") = Frm_TrasladoMercancia.Txt_NumDocumento.Text
                    ' A placeholder of 0; the real value is assigned by the renumbering loop
                    ' below.
                    NewRow.Item("NroLinea") = 0
                    NewRow.Item("NroLineaDoc") = NroLineaDoc
                    ' Numbers the serials 1 to n within this line, in the order Select returns
                    ' them.
                    NewRow.Item("NroLineaSerial") = TotalCantidadSerial
                    NewRow.Item("CodArticulo") = Lbl_CodArticulo.Text
                    NewRow.Item("Serial") = itemrow.Item("Serial")
                    NewRow.Item("IMEI") = itemrow.Item("IMEI")
                    Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Rows.Add(NewRow)
                Next
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                Dim CounterLineaSerial As Integer = 0
                ' Renumbers the whole SERIAL table, not just this article. For example, if the
                ' table holds two rows of another line and three new rows appended after them,
                ' NroLinea becomes 1 to 5.
                For Each itemrow As DataRow In Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Rows
                    CounterLineaSerial += 1
                    itemrow.Item("NroLinea") = CounterLineaSerial
                Next
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                ' First throws when no LINE row has this NroLinea; the Catch shows the message and
                ' the dialog stays open.
                Dim TotalRowAct As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                TotalRowAct.Item("CantSeriales") = CDec(Txt_Cantidad.Text)
                TotalRowAct.Item("Cantidad") = CDec(Txt_Cantidad.Text)
                ' Quantity in the unit of measure is Cantidad times FactorUM, for example 3 × 12 =
                ' 36.
                TotalRowAct.Item("CantidadXUndMed") = TotalRowAct.Item("Cantidad") * CDec(TotalRowAct.Item("FactorUM"))
                TotalRowAct.Item("Total") = TotalRowAct.Item("Costo") * TotalRowAct.Item("Cantidad")
                TotalRowAct.Item("TotalUsd") = TotalRowAct.Item("CostoUsd") * TotalRowAct.Item("Cantidad")
                ' After this line's figures change, the parent recomputes its document totals.
                Frm_TrasladoMercancia.TotalizarLineas()
            Else
                ' The picked count is handed to the parent before validation, so the article is
                ' added with that quantity.
                Frm_TrasladoMercancia.Txt_Cantidad.Text = CDec(Txt_Cantidad.Text)

                ' "0" means the article passed validation; any other result returns with this
                ' dialog still open.
                If Frm_TrasladoMercancia.ValidarArticuloAgregar = "0" Then
                    Dim msg As String = ""
                    msg = Frm_TrasladoMercancia.AgregarArticulo()

                    If msg = "0" Then

                        ' The replacement is keyed on NroLineaDoc exactly as the caller set it.
                        Dim SerialesAnteriores As DataRow() = Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                        If SerialesAnteriores.Length > 0 Then
                            For Each itemrow As DataRow In SerialesAnteriores
                                Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Rows.Remove(itemrow)
                            Next
                        End If
                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                        Dim TotalCantidadSerial As Integer = 0
                        Dim ListSerialBy As DataRow() = DatosSerial.Tables(0).Select(String.Format("Checked = {0}", True))
                        For Each itemrow As DataRow In ListSerialBy
                            TotalCantidadSerial += 1
                            Dim NewRow As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").NewRow
                            NewRow.Item("NumDoc") = Frm_TrasladoMercancia.Txt_NumDocumento.Text
                            NewRow.Item("NroLinea") = 0
                            NewRow.Item("NroLineaDoc") = NroLineaDoc
                            NewRow.Item("NroLineaSerial") = TotalCantidadSerial
                            NewRow.Item("CodArticulo") = Lbl_CodArticulo.Text
                            NewRow.Item("Serial") = itemrow.Item("Serial")
                            NewRow.Item("IMEI") = itemrow.Item("IMEI")
                            Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Rows.Add(NewRow)
                        Next
                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                        Dim CounterLineaSerial As Integer = 0
                        For Each itemrow As DataRow In Frm_TrasladoMercancia.DatosTraslados.Tables("SERIAL").Rows
                            CounterLineaSerial += 1
                            itemrow.Item("NroLinea") = CounterLineaSerial
                        Next
                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                    Else
                        ' A failed add is shown both in the local banner and in a message box.
                        MensajeLocal(msg, Globales.TipoMensaje.Advertencia)
                        MsgBox(msg)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' Tells the parent the serials were accepted; Cancel sets the same flag to False.
            Frm_TrasladoMercancia.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_TrasladoMercancia.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        ' Every column is first hidden and made read-only, so only Checked can be edited. Serial
        ' and IMEI are shown only if their flags are set; the Serial, IMEI and Checked columns
        ' must exist.
        Grd_Seriales.DataSource = DatosSerial.Tables(0)


        For x = 0 To Grd_Seriales.ColumnCount - 1
            Grd_Seriales.Columns(x).Visible = False
            Grd_Seriales.Columns(x).ReadOnly = True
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

    Private Sub Txt_Filtro_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_Filtro.KeyUp
        Buscar()
    End Sub

    ''' <summary>
    ''' Filters rows whose Serial or IMEI contains the typed text, for example "12" keeps any row
    ''' with "12" anywhere in either field. The grid is bound to a DataView over DatosSerial, so
    ''' checks still land in the underlying table. Counts are taken from that full table, including
    ''' rows the filter hides.
    ''' </summary>
    Private Sub Buscar()

        Try
            Dim Filtro As String = String.Empty

            Dim Dv As New DataView
            Dv.Table = DatosSerial.Tables(0)
            Dim FilterTemp As String = Txt_Filtro.Text
            ' Characters with meaning in a LIKE pattern, and single quotes below, are passed
            ' through EscapeLikeValueWildcards before being placed inside the quoted pattern.
            If FilterTemp.Contains("*") Or FilterTemp.Contains("%") Or FilterTemp.Contains("[") Or FilterTemp.Contains("]") Then
                FilterTemp = EscapeLikeValueWildcards(FilterTemp)
            End If

            If FilterTemp.Contains("'") Then
                FilterTemp = EscapeLikeValueWildcards(FilterTemp)
            End If

            Filtro = "Serial LIKE '%" & FilterTemp & "%' OR IMEI LIKE '%" & FilterTemp & "%'"

            Dv.RowFilter = Filtro
            Grd_Seriales.DataSource = Dv
            Grd_Seriales.Update()

        Catch ex As Exception
            ' An invalid filter expression is reported instead of being thrown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Grd_Seriales_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Seriales.CurrentCellDirtyStateChanged
        If Grd_Seriales.IsCurrentCellDirty Then
            ' A checkbox edit stays pending until the cell is left; committing it here pushes the
            ' value into the row so the count updates on each click.
            Grd_Seriales.CommitEdit(DataGridViewDataErrorContexts.Commit)

            Txt_Cantidad.Text = FormatNumber((From x In DatosSerial.Tables(0) Where x.Field(Of Boolean)("Checked")).Count, 0)

        End If
    End Sub

    Private Sub Grd_Seriales_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Seriales.ColumnHeaderMouseDoubleClick
        ' Double-clicking the Checked header unchecks every row shown when all are already
        ' checked, and otherwise checks them all. Only rows in the current, possibly filtered,
        ' view change.
        If (Grd_Seriales.Columns(e.ColumnIndex).Name = "Checked") Then
            Dim Rows As DataGridViewRow() = Grd_Seriales.Rows.OfType(Of DataGridViewRow).Select(Function(Row) Row).ToArray()

            If (Rows.All(Function(c) c.Cells("Checked").Value = True)) Then
                For Each item As DataGridViewRow In Rows
                    item.Cells("Checked").Value = False
                Next
            Else
                For Each item As DataGridViewRow In Rows
                    item.Cells("Checked").Value = True
                Next
            End If

            ' Moving the current cell one column over and back makes the grid leave and re-enter
            ' it. The direction depends on whether it sits in the first or last column, so the
            ' index stays in range.
            If (sender.CurrentCell Is Nothing) Then
            ElseIf (sender.CurrentCell.ColumnIndex = 0) Then
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
            ElseIf (sender.CurrentCell.ColumnIndex = sender.Columns.Count - 1) Then
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
            Else
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
            End If

            Grd_Seriales.Refresh()
            Grd_Seriales.Update()
            Txt_Filtro.Select()
            Grd_Seriales.Select()

            ' The count is taken from the full table, so checked rows hidden by the filter are
            ' included.
            Txt_Cantidad.Text = FormatNumber((From x In DatosSerial.Tables(0) Where x.Field(Of Boolean)("Checked")).Count, 0)

        End If
    End Sub

    ''' <summary>
    ''' One-shot: the banner is hidden and the timer stopped after a single interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Warnings show a red banner for 10 seconds and successes a green one for 5; any other Tipo
    ''' value leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                'Tiempo de Ejecucion del mensaje: 10 segundo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                'Tiempo de Ejecucion del mensaje: 5 segundo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub


    Private Sub Grd_Seriales_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Seriales.CellClick
        ' Each click or value change in the grid marks all rows of DatosSerial Unchanged, so the
        ' dataset never holds pending row states.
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
End Class
