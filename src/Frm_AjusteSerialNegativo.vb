''' <summary>
''' Lets the user choose which available serial/IMEI units of one article go onto a line of the
''' inventory adjustment held by Frm_AjusteInventario. On load it asks Ws for the units available
''' for the article code and warehouse, ticks those already in DatosSerialDocumento, and binds them
''' to a grid whose tick count is kept in Txt_Cantidad. Saving either rewrites the SERIAL rows and
''' quantities of an existing line (ModoEdicion) or first adds the article through
''' Frm_AjusteInventario and then writes its SERIAL rows. The caller must set Lbl_CodArticulo,
''' NroLineaDoc, the column flags and DatosSerialDocumento before the form loads, and reads the
''' outcome from Frm_AjusteInventario.ContinuaAgregarSeriales.
''' </summary>
Public Class Frm_AjusteSerialNegativo
    ''' <summary>
    ''' Document line this form works on; it filters the SERIAL rows and finds the LINE row on save,
    ''' and stays -1 unless the caller assigns it.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Shows or hides the Serial column in DarFormato.
    ''' </summary>
    Public Art_Serilizado As Boolean = False
    ''' <summary>
    ''' Shows or hides the IMEI column in DarFormato.
    ''' </summary>
    Public Art_IMEI As Boolean = False
    ''' <summary>
    ''' True takes the edit branch of Btn_Guardar_Click, which updates an existing LINE row; False
    ''' adds the article first.
    ''' </summary>
    Public ModoEdicion As Boolean = False
    Public Shared ContinuarAgregarArticulo As Boolean = False
    ''' <summary>
    ''' Tables(0) is the grid's data, including the Checked column that every count and the save
    ''' read.
    ''' </summary>
    Dim DatosSerial As New DataSet
    ''' <summary>
    ''' Serial/IMEI pairs already on the document; read only on load to pre-tick matching rows.
    ''' </summary>
    Public DatosSerialDocumento As New DataTable
    Private Sub Frm_AjusteSerialNegativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses the article code label and the adjustment form's warehouse, so both must be filled
        ' before the form is shown.
        Me.DatosSerial = Ws.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticulo(Me.Lbl_CodArticulo.Text, Frm_AjusteInventario.Txt_CodAlmacen.Text)

        ' Pre-ticking runs only when the service returned rows and the document already has
        ' serials for this article.
        If (Me.DatosSerial.Tables.Count > 0) AndAlso (Me.DatosSerial.Tables(0).Rows.Count > 0) AndAlso (Me.DatosSerialDocumento.Rows.Count > 0) Then
            ' Projects the document rows into a list of Serial/IMEI pairs so that each available
            ' row can be matched against it.
            Dim TablaSerial = (From r In Me.DatosSerialDocumento
                               Select New With {
                                   .Serial = r.Field(Of String)("Serial"),
                                   .IMEI = r.Field(Of String)("IMEI")
                               }).ToList()

            For Each R As DataRow In DatosSerial.Tables(0).Rows
                Dim SerialActual As String = R.Field(Of String)("Serial")
                Dim IMEIActual As String = R.Field(Of String)("IMEI")
                ' A row is ticked only when both values match; for example, with (S1, I1) on the
                ' document, the row (S1, I1) is ticked and (S1, I2) is not.
                Dim EstaEnDocumento = TablaSerial.Any(Function(x) x.Serial = SerialActual AndAlso x.IMEI = IMEIActual)

                If (EstaEnDocumento) Then
                    R("Checked") = True
                End If
            Next
        End If

        Grd_Seriales.DataSource = DatosSerial.Tables(0)
        Call FormatearGrid(Grd_Seriales)
        Call DarFormato()
        Me.Txt_Filtro.Focus()

        ' The count of ticked rows becomes the quantity that Btn_Guardar_Click later writes to the
        ' line.
        Me.Txt_Cantidad.Text = FormatNumber((From x In DatosSerial.Tables(0) Where x.Field(Of Boolean)("Checked") Select x).Count, 0)
    End Sub
    Private Sub Frm_AjusteSerialNegativo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        Try
            If Me.ModoEdicion Then
                ' Drops this article's existing SERIAL rows for the line, so saving again replaces
                ' its serials instead of duplicating them.
                Dim rowsSERIAL As DataRow() = Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Me.Lbl_CodArticulo.Text, Me.NroLineaDoc))
                If rowsSERIAL.Length > 0 Then
                    For Each r As DataRow In rowsSERIAL
                        Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows.Remove(r)
                    Next
                End If

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' Guardo las lineas de Seriales
                Dim SeriaAdd As Integer = 0
                ' The format gives the filter "Checked = True", and it runs on the table rather
                ' than the grid view, so rows hidden by Buscar still count if ticked.
                For Each r As DataRow In DatosSerial.Tables(0).Select(String.Format("Checked = {0}", True))
                    SeriaAdd += 1
                    Dim NewRow As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").NewRow
                    NewRow("NumDoc") = Frm_AjusteInventario.Txt_NumDocumento.Text
                    ' Zero is a placeholder; the loop below renumbers every row.
                    NewRow("NroLinea") = 0
                    NewRow("NroLineaDoc") = Me.NroLineaDoc
                    ' NroLineaSerial runs 1..n over the ticked rows of this line only.
                    NewRow("NroLineaSerial") = SeriaAdd
                    NewRow("CodArticulo") = Me.Lbl_CodArticulo.Text
                    NewRow("Serial") = r("Serial")
                    NewRow("IMEI") = r("IMEI")
                    Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows.Add(NewRow)
                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                Dim i As Integer = 0
                ' Renumbers NroLinea across the whole SERIAL table in table order; for example,
                ' two rows of another line plus three new ones become 1 to 5.
                For Each row As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows
                    i += 1
                    row("NroLinea") = i
                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' First throws when no LINE row has this code and NroLinea; the Catch below then
                ' shows the message and the form stays open.
                Dim LineaDoc As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Me.Lbl_CodArticulo.Text, Me.NroLineaDoc)).First
                LineaDoc("CantSeriales") = CDec(Me.Txt_Cantidad.Text)

                LineaDoc("Cantidad") = CDec(Me.Txt_Cantidad.Text)
                ' Quantity in base units, for example 3 serials with FactorUM 12 gives 36.
                LineaDoc("CantidadXUndMed") = LineaDoc("Cantidad") * CDec(LineaDoc("FactorUM"))

                LineaDoc("Total") = LineaDoc("Costo") * LineaDoc("Cantidad")
                LineaDoc("TotalUsd") = LineaDoc("CostoUsd") * LineaDoc("Cantidad")

                ' Recomputes the document totals after this line's Total and TotalUsd changed.
                Frm_AjusteInventario.TotalizarLineas()
            Else
                ' The count is handed to the adjustment form before it validates and adds the
                ' article.
                Frm_AjusteInventario.Txt_Cantidad.Text = CDec(Me.Txt_Cantidad.Text)
                ' Continues only when validation returns "0"; any other result returns with this
                ' form still open.
                If Frm_AjusteInventario.ValidarArticuloAgregar = "0" Then
                    Dim msgAlert As String = ""
                    ' AgregarArticulo returns "0" on success; any other text is shown both in the
                    ' banner and in a message box, and the form stays open.
                    msgAlert = Frm_AjusteInventario.AgregarArticulo()
                    If msgAlert = "0" Then
                        Dim rowsSERIAL As DataRow() = Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Me.Lbl_CodArticulo.Text, Me.NroLineaDoc))
                        If rowsSERIAL.Length > 0 Then
                            For Each r As DataRow In rowsSERIAL
                                Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows.Remove(r)
                            Next
                        End If

                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                        ' Guardo las lineas de Seriales
                        Dim SeriaAdd As Integer = 0
                        For Each r As DataRow In DatosSerial.Tables(0).Select(String.Format("Checked = {0}", True))
                            SeriaAdd += 1
                            Dim NewRow As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").NewRow
                            NewRow("NumDoc") = Frm_AjusteInventario.Txt_NumDocumento.Text
                            NewRow("NroLinea") = 0
                            NewRow("NroLineaDoc") = Me.NroLineaDoc
                            NewRow("NroLineaSerial") = SeriaAdd
                            NewRow("CodArticulo") = Me.Lbl_CodArticulo.Text
                            NewRow("Serial") = r("Serial")
                            NewRow("IMEI") = r("IMEI")
                            Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows.Add(NewRow)
                        Next

                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                        Dim i As Integer = 0
                        For Each row As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows
                            i += 1
                            row("NroLinea") = i
                        Next
                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                    Else
                        Call MensajeLocal(msgAlert, Globales.TipoMensaje.Advertencia)
                        MsgBox(msgAlert)
                        Return
                    End If
                Else
                    Return
                End If
            End If

            ' Tells the adjustment form that serials were saved; Btn_Cancelar_Click sets it to
            ' False.
            Frm_AjusteInventario.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            ' Any failure, such as a missing LINE row or a non-numeric Txt_Cantidad, lands here
            ' and leaves the form open.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        Frm_AjusteInventario.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Hides every column and makes it read-only, then exposes only Checked as editable, with
    ''' Serial and IMEI visible according to the flags; the table must have all three columns.
    ''' </summary>
    Private Sub DarFormato()
        Grd_Seriales.DataSource = DatosSerial.Tables(0)

        For i As Integer = 0 To (Me.Grd_Seriales.ColumnCount - 1)
            Me.Grd_Seriales.Columns(i).Visible = False
            Me.Grd_Seriales.Columns(i).ReadOnly = True
        Next
        Me.Grd_Seriales.Columns("Checked").ReadOnly = False
        Me.Grd_Seriales.Columns("Checked").Visible = True
        Me.Grd_Seriales.Columns("Serial").Visible = Art_Serilizado
        Me.Grd_Seriales.Columns("IMEI").Visible = Art_IMEI
        Me.Grd_Seriales.Columns("Serial").HeaderText = "Serial"
        Me.Grd_Seriales.Columns("IMEI").HeaderText = "IMEI"
        Me.Grd_Seriales.Columns("Serial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Seriales.Columns("IMEI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_Seriales.Columns("Serial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Grd_Seriales.Columns("IMEI").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub Txt_Filtro_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_Filtro.KeyUp
        Call Buscar()
    End Sub

    ''' <summary>
    ''' Filters through a new DataView over the same table, so ticks made while filtered still land
    ''' in the rows that the save reads.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim dv As New DataView
            Dim strFiltroFinal As String = String.Empty
            dv.Table = DatosSerial.Tables(0)
            Dim strFiltro As String = Txt_Filtro.Text
            ' Text with wildcard characters or quotes goes through EscapeLikeValueWildcards before
            ' it is placed in the LIKE pattern.
            If (strFiltro.Contains("*") Or strFiltro.Contains("%") Or strFiltro.Contains("[") Or strFiltro.Contains("]")) Then  ' cadena a evaluar contiene caracteres especiales wildcard que deben ser escapados
                strFiltro = EscapeLikeValueWildcards(strFiltro)
            End If

            If strFiltro.Contains("'") Then ' la cadena a evaluar contiene comillas simples las cuales son escapadas doblando las comillas simples
                strFiltro = EscapeLikeValueWildcards(strFiltro)
            End If

            ' Typing 12 gives "Serial LIKE '%12%' OR IMEI LIKE '%12%'", matching either column
            ' anywhere in the value.
            strFiltroFinal = "Serial" + " LIKE '%" + strFiltro + "%' " + _
                        "OR " + "IMEI" + " LIKE '%" + strFiltro + "%'"

            dv.RowFilter = strFiltroFinal
            Grd_Seriales.DataSource = dv
            Grd_Seriales.Update()
        Catch ex As Exception
            ' An invalid filter expression is reported here and leaves the grid as it was.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub


    ''' <summary>
    ''' A checkbox edit stays pending until the cell is left; committing it at once pushes the value
    ''' into the table so that the count reflects the click.
    ''' </summary>
    Private Sub Grd_Seriales_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Seriales.CurrentCellDirtyStateChanged
        If Grd_Seriales.IsCurrentCellDirty Then
            Grd_Seriales.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Me.Txt_Cantidad.Text = FormatNumber((From x In DatosSerial.Tables(0) Where x.Field(Of Boolean)("Checked") Select x).Count, 0)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the Checked header unticks all grid rows if every one is ticked, and
    ''' otherwise ticks them all; under a filter only the visible rows change.
    ''' </summary>
    Private Sub Grd_Seriales_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Seriales.ColumnHeaderMouseDoubleClick
        If (Grd_Seriales.Columns(e.ColumnIndex).Name = "Checked") Then
            Dim rows As DataGridViewRow() = Grd_Seriales.Rows.OfType(Of DataGridViewRow)().Select(Function(Row) Row).ToArray()

            If rows.All(Function(c) c.Cells("Checked").Value = True) Then
                For Each c As DataGridViewRow In rows
                    c.Cells("Checked").Value = False
                Next
            Else
                For Each c As DataGridViewRow In rows
                    c.Cells("Checked").Value = True
                Next
            End If


            ' Moving the current cell to a neighbour and back ends any edit on it, so the new
            ' value shows there too; the neighbour chosen always exists: right from column 0, left
            ' from the last column.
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
            Grd_Seriales.Refresh()
            Grd_Seriales.Update()

            ' Moves focus off the grid and back to it after the bulk change.
            Me.Txt_Filtro.Select()
            Me.Grd_Seriales.Select()

            ' Recounts from the table, so ticks on rows hidden by the filter are still included.
            Me.Txt_Cantidad.Text = FormatNumber((From x In DatosSerial.Tables(0) Where x.Field(Of Boolean)("Checked") Select x).Count, 0)
        End If
    End Sub

    ''' <summary>
    ''' Hides the banner once the interval that MensajeLocal set has passed.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.[Stop]()
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds; any other
    ''' type shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                ' Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
                Exit Select
            Case Globales.TipoMensaje.Exito
                ' Exito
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

    ''' <summary>
    ''' This handler and the four below each call AcceptChanges, marking every DatosSerial row
    ''' Unchanged after each grid click or value change.
    ''' </summary>
    Private Sub Grd_Seriales_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Seriales.CellClick
        Me.DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Seriales.CellContentClick
        Me.DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Seriales.CellContentDoubleClick
        Me.DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Seriales.CellDoubleClick
        Me.DatosSerial.AcceptChanges()
    End Sub

    Private Sub Grd_Seriales_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Seriales.CellValueChanged
        Me.DatosSerial.AcceptChanges()
    End Sub


End Class
