''' <summary>
''' Lets the user choose which withholding codes of one kind (ISLR or RRMM) apply to a client or a
''' supplier, and writes the choice back into a DataSet held by the client or supplier form. Caso
''' picks the kind and the owner form, and TipoContribuyente narrows the ISLR catalogue; both must
''' be set before the form loads, because Load reads them. Load fetches the catalogue into
''' DatosBusqueda, ticks the codes the owner already has, and binds the grid. Typing in Txt_Filtro
''' rebinds the grid to a filtered view of that same table. Aceptar replaces all of the owner's rows
''' of that kind with the ticked catalogue rows, restoring a snapshot if anything throws.
''' </summary>
Public Class Frm_ClienteSelectorRetenciones

    ''' <summary>
    ''' Full catalogue for the current Caso. Buscar only wraps its first table in a DataView, so
    ''' filtering never removes rows from it, and ticks made through the view land in these same
    ''' rows.
    ''' </summary>
    Dim DatosBusqueda As DataSet = New DataSet
    ''' <summary>
    ''' Only "ISLR", "ISLR_PROVEEDOR", "RRMM" and "RRMM_PROVEEDOR" are handled. Any other value
    ''' leaves DatosBusqueda empty and the grid unbound, so the filter guard and the RowCount check
    ''' in Aceptar both do nothing.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Passed to the catalogue query only in the ISLR cases; the RRMM cases send an empty string
    ''' instead.
    ''' </summary>
    Public TipoContribuyente As String = ""
    Dim loaded As Boolean = False

#Region "Form Load/Key Down"

    ''' <summary>
    ''' Escape closes without writing anything back, and F2 runs the same path as clicking Aceptar.
    ''' </summary>
    Private Sub Frm_ClienteSelectorRetenciones_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode

            Case Keys.Escape

                Close()

            Case Keys.F2

                Me.Btn_Aceptar.PerformClick()

        End Select
        ' Any key pressed while Ctrl and Alt are both held moves keyboard focus into the grid.
        If e.Control And e.Alt Then
            Me.Grd_Busqueda.Focus()
            Me.Grd_Busqueda.Select()
        End If

    End Sub

    Private Sub Frm_ClienteSelectorRetenciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Iniciar el timer 
        Timer1.Enabled = True
        ' A 100 ms one-shot tick lets the form finish showing before Timer1_Tick puts focus in the
        ' filter box.
        Timer1.Interval = 100
        Timer1.Start()  'Lanzar timer 

        'Formatear el Grid
        FormatearGrid(Grd_Busqueda)

        loaded = True

        ' The four branches differ only in the retention kind requested and in which owner DataSet
        ' supplies the codes already assigned.
        Select Case Caso
            Case "ISLR"
                DatosBusqueda = Ws.GetRetencionAllByTipoRet("ISLR", TipoContribuyente)
                ' Collects the ISLR codes the client already has. If the client holds ISLR codes A
                ' and B, every catalogue row whose CodRetencion is A or B gets Checked = True
                ' below.
                Dim CodigosISLRCliente As List(Of String) = Frm_Clientes.DatosRetencionesCliente.Tables(0).AsEnumerable().Where(Function(row1) row1.Field(Of String)("Tipo") = "ISLR").Select(Function(row1) row1.Field(Of String)("CodRetencion")).ToList
                For Each row As DataRow In (From r In DatosBusqueda.Tables(0) Where CodigosISLRCliente.Contains(r.Field(Of String)("CodRetencion")) Select r)
                    row.SetField("Checked", True)
                Next
                ' Accepting changes makes the pre-ticked state the baseline of the table, so those
                ' ticks are not left pending as edits.
                DatosBusqueda.AcceptChanges()
                Me.Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
                DarFormato()
            Case "ISLR_PROVEEDOR"
                ' Supplier variant: the same query, but the assigned codes come from
                ' Frm_Proveedor's DataSet.
                DatosBusqueda = Ws.GetRetencionAllByTipoRet("ISLR", TipoContribuyente)
                Dim CodigosISLRProveedor As List(Of String) = Frm_Proveedor.DatosRetencionesProveedor.Tables(0).AsEnumerable().Where(Function(row1) row1.Field(Of String)("Tipo") = "ISLR").Select(Function(row1) row1.Field(Of String)("CodRetencion")).ToList
                For Each row As DataRow In (From r In DatosBusqueda.Tables(0) Where CodigosISLRProveedor.Contains(r.Field(Of String)("CodRetencion")) Select r)
                    row.SetField("Checked", True)
                Next
                DatosBusqueda.AcceptChanges()
                Me.Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
                DarFormato()
            Case "RRMM"
                ' RRMM codes are requested without a contributor type, so TipoContribuyente has no
                ' effect here.
                DatosBusqueda = Ws.GetRetencionAllByTipoRet("RRMM", "")
                Dim CodigosRRMMCliente As List(Of String) = Frm_Clientes.DatosRetencionesCliente.Tables(0).AsEnumerable().Where(Function(row1) row1.Field(Of String)("Tipo") = "RRMM").Select(Function(row1) row1.Field(Of String)("CodRetencion")).ToList
                For Each row As DataRow In (From r In DatosBusqueda.Tables(0) Where CodigosRRMMCliente.Contains(r.Field(Of String)("CodRetencion")) Select r)
                    row.SetField("Checked", True)
                Next
                DatosBusqueda.AcceptChanges()
                Me.Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
                DarFormato()
            Case "RRMM_PROVEEDOR"
                DatosBusqueda = Ws.GetRetencionAllByTipoRet("RRMM", "")
                Dim CodigosRRMMProveedor As List(Of String) = Frm_Proveedor.DatosRetencionesProveedor.Tables(0).AsEnumerable().Where(Function(row1) row1.Field(Of String)("Tipo") = "RRMM").Select(Function(row1) row1.Field(Of String)("CodRetencion")).ToList
                For Each row As DataRow In (From r In DatosBusqueda.Tables(0) Where CodigosRRMMProveedor.Contains(r.Field(Of String)("CodRetencion")) Select r)
                    row.SetField("Checked", True)
                Next
                DatosBusqueda.AcceptChanges()
                Me.Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)
                DarFormato()
        End Select

        ' Clears the selection the grid makes on the first row when it binds, so no row looks
        ' chosen at start.
        Grd_Busqueda.ClearSelection()

    End Sub

    ''' <summary>
    ''' Hides every column and makes it read-only, then shows a fixed subset, so Checked is the only
    ''' column the user can edit. The name lookups expect the catalogue table to contain all of
    ''' these columns.
    ''' </summary>
    Private Sub DarFormato()
        Select Case Caso
            Case "ISLR", "ISLR_PROVEEDOR"

                For i = 0 To Grd_Busqueda.ColumnCount - 1
                    Grd_Busqueda.Columns(i).Visible = False
                    Grd_Busqueda.Columns(i).ReadOnly = True
                Next

                Grd_Busqueda.Columns("Checked").ReadOnly = False
                Grd_Busqueda.Columns("Checked").Visible = True
                Grd_Busqueda.Columns("CodRetencion").Visible = True
                Grd_Busqueda.Columns("Nombre").Visible = True
                Grd_Busqueda.Columns("Tipo").Visible = True
                Grd_Busqueda.Columns("Porcentaje").Visible = True
                Grd_Busqueda.Columns("BaseMinima").Visible = True
                Grd_Busqueda.Columns("Sustraendo").Visible = True
                Grd_Busqueda.Columns("PorcBaseImponible").Visible = True

                Grd_Busqueda.Columns("Checked").HeaderText = "Sel."
                Grd_Busqueda.Columns("CodRetencion").HeaderText = "Código"
                Grd_Busqueda.Columns("Nombre").HeaderText = "Descripción"
                Grd_Busqueda.Columns("Tipo").HeaderText = "Tipo"
                Grd_Busqueda.Columns("TipoContribuyente").HeaderText = "Tipo Contribuyente"
                Grd_Busqueda.Columns("Porcentaje").HeaderText = "% Ret."
                Grd_Busqueda.Columns("BaseMinima").HeaderText = "Base Minima"
                Grd_Busqueda.Columns("Sustraendo").HeaderText = "Sustraendo"
                Grd_Busqueda.Columns("PorcBaseImponible").HeaderText = "% Base Imponible"

                ' Combined with the "C2" format below, these two columns display as currency with
                ' two decimals, using the symbol and separators of VenezuelaFormat.
                Grd_Busqueda.Columns("BaseMinima").DefaultCellStyle.FormatProvider = VenezuelaFormat
                Grd_Busqueda.Columns("Sustraendo").DefaultCellStyle.FormatProvider = VenezuelaFormat

                ' "N2" shows the percentage columns as plain numbers with two decimals and no
                ' currency symbol.
                Grd_Busqueda.Columns("Porcentaje").DefaultCellStyle.Format = "N2"
                Grd_Busqueda.Columns("BaseMinima").DefaultCellStyle.Format = "C2"
                Grd_Busqueda.Columns("Sustraendo").DefaultCellStyle.Format = "C2"
                Grd_Busqueda.Columns("PorcBaseImponible").DefaultCellStyle.Format = "N2"

                Grd_Busqueda.Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grd_Busqueda.Columns("BaseMinima").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grd_Busqueda.Columns("Sustraendo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grd_Busqueda.Columns("PorcBaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                Grd_Busqueda.Columns("Checked").Width = 60
                Grd_Busqueda.Columns("CodRetencion").Width = 70
                Grd_Busqueda.Columns("Porcentaje").Width = 60
                Grd_Busqueda.Columns("Tipo").Width = 60

                Grd_Busqueda.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' RRMM shows only selection, code, name, type and percentage. BaseMinima, Sustraendo
            ' and PorcBaseImponible still get headers and formats but stay hidden.
            Case "RRMM", "RRMM_PROVEEDOR"

                For i = 0 To Grd_Busqueda.ColumnCount - 1
                    Grd_Busqueda.Columns(i).Visible = False
                    Grd_Busqueda.Columns(i).ReadOnly = True
                Next

                Grd_Busqueda.Columns("Checked").ReadOnly = False
                Grd_Busqueda.Columns("Checked").Visible = True
                Grd_Busqueda.Columns("CodRetencion").Visible = True
                Grd_Busqueda.Columns("Nombre").Visible = True
                Grd_Busqueda.Columns("Tipo").Visible = True
                Grd_Busqueda.Columns("Porcentaje").Visible = True

                Grd_Busqueda.Columns("Checked").HeaderText = "Sel."
                Grd_Busqueda.Columns("CodRetencion").HeaderText = "Código"
                Grd_Busqueda.Columns("Nombre").HeaderText = "Descripción"
                Grd_Busqueda.Columns("Tipo").HeaderText = "Tipo"
                Grd_Busqueda.Columns("TipoContribuyente").HeaderText = "Tipo Contribuyente"
                Grd_Busqueda.Columns("Porcentaje").HeaderText = "% Ret."
                Grd_Busqueda.Columns("BaseMinima").HeaderText = "Base Minima"
                Grd_Busqueda.Columns("Sustraendo").HeaderText = "Sustraendo"
                Grd_Busqueda.Columns("PorcBaseImponible").HeaderText = "% Base Imponible"

                Grd_Busqueda.Columns("BaseMinima").DefaultCellStyle.FormatProvider = VenezuelaFormat
                Grd_Busqueda.Columns("Sustraendo").DefaultCellStyle.FormatProvider = VenezuelaFormat

                Grd_Busqueda.Columns("Porcentaje").DefaultCellStyle.Format = "N2"
                Grd_Busqueda.Columns("BaseMinima").DefaultCellStyle.Format = "C2"
                Grd_Busqueda.Columns("Sustraendo").DefaultCellStyle.Format = "C2"
                Grd_Busqueda.Columns("PorcBaseImponible").DefaultCellStyle.Format = "N2"

                Grd_Busqueda.Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grd_Busqueda.Columns("BaseMinima").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grd_Busqueda.Columns("Sustraendo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Grd_Busqueda.Columns("PorcBaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                Grd_Busqueda.Columns("Checked").Width = 60
                Grd_Busqueda.Columns("CodRetencion").Width = 70
                Grd_Busqueda.Columns("Porcentaje").Width = 60
                Grd_Busqueda.Columns("Tipo").Width = 60

                Grd_Busqueda.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End Select

    End Sub

    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged

        ' Skips filtering when no catalogue was loaded (unknown Caso) or when it has no rows.
        If DatosBusqueda.Tables.Count > 0 AndAlso DatosBusqueda.Tables(0).Rows.Count > 0 Then
            Buscar()
        End If

    End Sub

    ''' <summary>
    ''' Builds a fresh DataView over the catalogue table on every keystroke and binds the grid to
    ''' it. The underlying table keeps every row, which is what lets Aceptar rebind the full table
    ''' later.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim DV As New DataView
            Dim RowFilter As String = String.Empty

            DV.Table = DatosBusqueda.Tables(0)

            Dim Filtro As String = Me.Txt_Filtro.Text
            ' Text containing LIKE wildcard characters or a single quote goes through
            ' EscapeLikeValueWildcards before it is placed inside the quoted LIKE patterns.
            If Filtro.Contains("*") Or Filtro.Contains("%") Or Filtro.Contains("[") Or Filtro.Contains("]") Then
                Filtro = EscapeLikeValueWildcards(Filtro)
            ElseIf Filtro.Contains("'") Then
                Filtro = EscapeLikeValueWildcards(Filtro)
            End If

            '#######################################################################
            'Agregar las columnas que van a ser filtradas
            '#######################################################################

            RowFilter = "CodRetencion LIKE '%" & Filtro & "%' or Nombre LIKE '%" & Filtro & "%'"
            '#######################################################################

            DV.RowFilter = RowFilter
            ' After this rebinding, the grid holds only matching rows. Typing "01" keeps rows
            ' whose code or name contains "01" anywhere, because each side of the pattern has a %.
            Grd_Busqueda.DataSource = DV
            Grd_Busqueda.Update()

        Catch ex As Exception
            ' Errors such as an invalid filter expression are shown in a message box rather than
            ' thrown, and the grid keeps its previous binding.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' A checkbox click stays an uncommitted edit until the cell loses focus. Committing at once
    ''' pushes the new value into the bound Checked field, so the header toggle and Aceptar read the
    ''' click just made.
    ''' </summary>
    Private Sub Grd_Busqueda_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd_Busqueda.CurrentCellDirtyStateChanged

        If Grd_Busqueda.IsCurrentCellDirty Then
            Grd_Busqueda.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the Checked header toggles every row currently in the grid. If all are
    ''' ticked, all become unticked; otherwise all become ticked. With a filter active, only the
    ''' visible rows change. For example, with 3 rows and 2 ticked, all 3 become ticked, and a
    ''' second double-click clears all 3.
    ''' </summary>
    Private Sub Grd_Busqueda_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Busqueda.ColumnHeaderMouseDoubleClick
        Select Case Grd_Busqueda.Columns(e.ColumnIndex).Name
            Case "Checked"

                Dim Rows As DataGridViewRow() = (From Row As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow)() Select Row).ToArray

                If Rows.All(Function(c) c.Cells("Checked").Value = True) Then
                    For Each Row As DataGridViewRow In Rows
                        Row.Cells("Checked").Value = False
                    Next
                Else
                    For Each Row As DataGridViewRow In Rows
                        Row.Cells("Checked").Value = True
                    Next
                End If

                ' Moving the current cell one column away and straight back refreshes the cell the
                ' user was on so it shows the new value. Column 0 steps right, the last column
                ' steps left, and any other column steps right, so the step never leaves the
                ' column range. Nothing happens when there is no current cell.
                If sender.CurrentCell Is Nothing Then
                ElseIf sender.CurrentCell.ColumnIndex = 0 Then
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                ElseIf sender.CurrentCell.ColumnIndex = sender.Columns.Count - 1 Then
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                Else
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                    sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                End If

                Grd_Busqueda.Refresh()
                Grd_Busqueda.Update()

                ' Selecting the filter box and then the grid moves focus away and back, ending
                ' with the grid focused.
                Txt_Filtro.Select()
                Grd_Busqueda.Select()

        End Select

    End Sub

#End Region

#Region "Forms Commands (Btns, MenuItems, ToolStripItems, ContextMenus)"

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        ' When the filter matches nothing, RowCount is zero, so Aceptar changes no owner data and
        ' the form stays open.
        If Grd_Busqueda.RowCount = 0 Then Exit Sub

        ' Snapshot holder used by each branch's Catch to put the owner's DataSet back.
        Dim DatosRetencionesCopy As DataSet = New DataSet

        ' Binding the whole table again lets the loops below see checked rows the filter hides.
        Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

        Select Case Caso
            Case "ISLR"
                Try
                    ' The full copy is taken before any row is removed, so the Catch can restore
                    ' the exact previous contents.
                    DatosRetencionesCopy = Frm_Clientes.DatosRetencionesCliente.Copy()

                    ' Select returns a separate array, so rows can be removed from the collection
                    ' while looping over it. Only rows of this kind go; for example, a client
                    ' holding ISLR A, B and RRMM X who ends up with A and C ticked is left with
                    ' RRMM X, ISLR A and ISLR C.
                    For Each row2 As DataRow In Frm_Clientes.DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}'", "ISLR"))
                        Frm_Clientes.DatosRetencionesCliente.Tables(0).Rows.Remove(row2)
                    Next

                    ' Commits the removals before the new rows are added. The added rows stay in
                    ' the Added state, because nothing accepts changes after them.
                    Frm_Clientes.DatosRetencionesCliente.AcceptChanges()

                    ' The filter was cleared above, so Grd_Busqueda.Rows holds every row and a
                    ' checked row hidden by the filter is written back too.
                    For Each Row As DataGridViewRow In (From r As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow)() Where r.Cells("Checked").Value = True Select r).ToArray

                        Dim newRow As DataRow = Frm_Clientes.DatosRetencionesCliente.Tables(0).NewRow()

                        ' The new rows carry an empty client key; the catalogue fields are copied
                        ' from the grid cells.
                        newRow("CodCliente") = ""
                        newRow("CodRetencion") = Row.Cells("CodRetencion").Value
                        newRow("Nombre") = Row.Cells("Nombre").Value
                        newRow("Tipo") = Row.Cells("Tipo").Value
                        newRow("TipoContribuyente") = Row.Cells("TipoContribuyente").Value
                        newRow("Porcentaje") = Row.Cells("Porcentaje").Value
                        newRow("BaseMinima") = Row.Cells("BaseMinima").Value
                        newRow("Sustraendo") = Row.Cells("Sustraendo").Value
                        newRow("PorcBaseImponible") = Row.Cells("PorcBaseImponible").Value

                        Frm_Clientes.DatosRetencionesCliente.Tables(0).Rows.Add(newRow)
                    Next

                Catch ex As Exception
                    ' Any exception swaps the owner's DataSet reference for a copy of the
                    ' snapshot, which undoes both the removals and any rows already added.
                    Frm_Clientes.DatosRetencionesCliente = DatosRetencionesCopy.Copy
                End Try
            ' Same replace-all steps as the client ISLR branch, applied to the supplier's DataSet.
            Case "ISLR_PROVEEDOR"
                Try
                    DatosRetencionesCopy = Frm_Proveedor.DatosRetencionesProveedor.Copy()

                    For Each row2 As DataRow In Frm_Proveedor.DatosRetencionesProveedor.Tables(0).Select(String.Format("Tipo = '{0}'", "ISLR"))
                        Frm_Proveedor.DatosRetencionesProveedor.Tables(0).Rows.Remove(row2)
                    Next

                    Frm_Proveedor.DatosRetencionesProveedor.AcceptChanges()

                    For Each Row As DataGridViewRow In (From r As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow)() Where r.Cells("Checked").Value = True Select r).ToArray

                        Dim newRow As DataRow = Frm_Proveedor.DatosRetencionesProveedor.Tables(0).NewRow()

                        ' Supplier rows carry an empty Id_Proveedor where client rows carry
                        ' CodCliente.
                        newRow("Id_Proveedor") = ""
                        newRow("CodRetencion") = Row.Cells("CodRetencion").Value
                        newRow("Nombre") = Row.Cells("Nombre").Value
                        newRow("Tipo") = Row.Cells("Tipo").Value
                        newRow("TipoContribuyente") = Row.Cells("TipoContribuyente").Value
                        newRow("Porcentaje") = Row.Cells("Porcentaje").Value
                        newRow("BaseMinima") = Row.Cells("BaseMinima").Value
                        newRow("Sustraendo") = Row.Cells("Sustraendo").Value
                        newRow("PorcBaseImponible") = Row.Cells("PorcBaseImponible").Value

                        Frm_Proveedor.DatosRetencionesProveedor.Tables(0).Rows.Add(newRow)

                    Next

                Catch ex As Exception
                    Frm_Proveedor.DatosRetencionesProveedor = DatosRetencionesCopy.Copy
                End Try
            ' RRMM on the client's DataSet: removes only the RRMM rows, so the client's ISLR rows
            ' are kept.
            Case "RRMM"
                Try
                    DatosRetencionesCopy = Frm_Clientes.DatosRetencionesCliente.Copy()

                    For Each row2 As DataRow In Frm_Clientes.DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}'", "RRMM"))
                        Frm_Clientes.DatosRetencionesCliente.Tables(0).Rows.Remove(row2)
                    Next

                    Frm_Clientes.DatosRetencionesCliente.AcceptChanges()

                    For Each Row As DataGridViewRow In (From r As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow)() Where r.Cells("Checked").Value = True Select r).ToArray

                        Dim newRow As DataRow = Frm_Clientes.DatosRetencionesCliente.Tables(0).NewRow()

                        newRow("CodCliente") = ""
                        newRow("CodRetencion") = Row.Cells("CodRetencion").Value
                        newRow("Nombre") = Row.Cells("Nombre").Value
                        newRow("Tipo") = Row.Cells("Tipo").Value
                        newRow("TipoContribuyente") = Row.Cells("TipoContribuyente").Value
                        newRow("Porcentaje") = Row.Cells("Porcentaje").Value
                        newRow("BaseMinima") = Row.Cells("BaseMinima").Value
                        newRow("Sustraendo") = Row.Cells("Sustraendo").Value
                        newRow("PorcBaseImponible") = Row.Cells("PorcBaseImponible").Value

                        Frm_Clientes.DatosRetencionesCliente.Tables(0).Rows.Add(newRow)
                    Next

                Catch ex As Exception
                    Frm_Clientes.DatosRetencionesCliente = DatosRetencionesCopy.Copy
                End Try
            ' RRMM on the supplier's DataSet, again leaving the supplier's ISLR rows untouched.
            Case "RRMM_PROVEEDOR"
                Try
                    DatosRetencionesCopy = Frm_Proveedor.DatosRetencionesProveedor.Copy()

                    For Each row2 As DataRow In Frm_Proveedor.DatosRetencionesProveedor.Tables(0).Select(String.Format("Tipo = '{0}'", "RRMM"))
                        Frm_Proveedor.DatosRetencionesProveedor.Tables(0).Rows.Remove(row2)
                    Next

                    Frm_Proveedor.DatosRetencionesProveedor.AcceptChanges()

                    For Each Row As DataGridViewRow In (From r As DataGridViewRow In Grd_Busqueda.Rows.OfType(Of DataGridViewRow)() Where r.Cells("Checked").Value = True Select r).ToArray

                        Dim newRow As DataRow = Frm_Proveedor.DatosRetencionesProveedor.Tables(0).NewRow()

                        newRow("Id_Proveedor") = ""
                        newRow("CodRetencion") = Row.Cells("CodRetencion").Value
                        newRow("Nombre") = Row.Cells("Nombre").Value
                        newRow("Tipo") = Row.Cells("Tipo").Value
                        newRow("TipoContribuyente") = Row.Cells("TipoContribuyente").Value
                        newRow("Porcentaje") = Row.Cells("Porcentaje").Value
                        newRow("BaseMinima") = Row.Cells("BaseMinima").Value
                        newRow("Sustraendo") = Row.Cells("Sustraendo").Value
                        newRow("PorcBaseImponible") = Row.Cells("PorcBaseImponible").Value

                        Frm_Proveedor.DatosRetencionesProveedor.Tables(0).Rows.Add(newRow)

                    Next

                Catch ex As Exception
                    Frm_Proveedor.DatosRetencionesProveedor = DatosRetencionesCopy.Copy
                End Try
        End Select

        ' Reached whether the write-back succeeded or was rolled back, since each branch catches
        ' its own exceptions.
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Closes without touching either owner DataSet. The ticks made in Load and by the user exist
    ''' only in DatosBusqueda, which is discarded with the form.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The timer is stopped first so this runs once; focus then lands in the filter box, ready for
    ''' typing.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()               'Detener timer
        Me.Select()
        Me.Txt_Filtro.Focus()       'Poner el foco en un control del formulario
    End Sub
#End Region

End Class
