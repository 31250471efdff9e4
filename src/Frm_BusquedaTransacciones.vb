''' <summary>
''' A search dialog that lists one kind of document, filters the list as the user types, and hands
''' the chosen document back. The public Caso must be set before the form loads. Load uses it to
''' pick the Ws call that fills DatosBusqueda and to set which grid columns show. Buscar then
''' rebuilds the grid from that cached data, matching on document number and on the status combo.
''' TimerSearch delays typed filters, and Loaded keeps early combo events from searching. On accept,
''' pasar either puts the document in the shared Ds_GBusqueda or calls a method on the calling form,
''' then clears Caso and closes.
''' </summary>
Public Class Frm_BusquedaTransacciones

    ''' <summary>
    ''' Holds the full result fetched once in Load; Buscar always filters from its Tables(0) and
    ''' binds a copy, so this table keeps every row no matter how many searches run.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    ''' <summary>
    ''' Selects the document kind; it is compared exactly, with case, in Load, Buscar and pasar.
    ''' With a value none of them lists, Load fetches nothing, and the first Buscar call fails on
    ''' Tables(0) of the empty DataSet, so an error message is shown and Loaded stays False.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Turns True only after the first Buscar in Load finishes. Before that, the combo's
    ''' SelectedIndexChanged, fired when LlenarComboEstatus sets its index, must not search an empty
    ''' DataSet.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Form-level shortcuts. F2 clicks the accept button, so it runs the same pasar path as a
    ''' click. F3 clears the filter, which through TextChanged starts a delayed search that shows
    ''' every status-matching row. Escape closes without returning a document.
    ''' </summary>
    Private Sub Frm_BusquedaTransacciones_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case 113 'F2
                Btn_Aceptar.PerformClick()

            Case 114 'F3
                Txt_Filtro.Text = ""
                Txt_Filtro.Focus()

            Case Keys.Escape 'Escape
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Order matters here. The combo is filled before any data exists, and the grid is bound to the
    ''' raw table so its columns exist before they are looked up by name. Buscar then applies the
    ''' default filter, and only then is Loaded set.
    ''' </summary>
    Private Sub Frm_BusquedaTransacciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Exceptions during setup are reported here. A column name missing from the returned
        ' table stops the setup at that line, and Loaded then stays False, so later status changes
        ' do not search.
        Try

            ' Sets the combo to Abiertos while Loaded is still False, so the change event it
            ' raises does not search yet.
            LlenarComboEstatus()

            Me.Txt_Filtro.Focus()
            FormatearGrid(Grd_Busqueda)

            Select Case Caso
                Case "ORDEN"

                    DatosBusqueda = Ws.GetBuscarOrdenSelectAll()
                    ' Binding the raw table creates one grid column per returned field, which the
                    ' name lookups below need; a name the service does not return throws and ends
                    ' setup.
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    ' Hides every column first, so only the ones named below show, whatever extra
                    ' fields the service adds.
                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("NombreProvedor").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").Visible = True
                    Grd_Busqueda.Columns.Item("Referencia").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayAnulado").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").Visible = True
                    Grd_Busqueda.Columns.Item("NomAlmacen").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("NombreProvedor").HeaderText = "Proveedor"
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").HeaderText = "Fecha de Contabilización"
                    Grd_Busqueda.Columns.Item("Referencia").HeaderText = "Referencia"
                    Grd_Busqueda.Columns.Item("DisplayAnulado").HeaderText = "Estaus"
                    Grd_Busqueda.Columns.Item("DocPreliminar").HeaderText = "Preliminar"
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").HeaderText = "Estaus Documento"
                    Grd_Busqueda.Columns.Item("NomAlmacen").HeaderText = "Almacen"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"

                    ' A fixed width for the supplier name; the other columns keep the sizing they
                    ' already have.
                    Grd_Busqueda.Columns.Item("NombreProvedor").Width = 200

                    ' "d" is the short date pattern of the current culture; it affects only cells
                    ' whose values are dates.
                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").DefaultCellStyle.Format = "d"

                ' Same column layout as the ORDEN case; only the Ws call that fills DatosBusqueda
                ' differs.
                Case "ENTRADA"
                    DatosBusqueda = Ws.GetBuscarEntradaSelectAll()
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("NombreProvedor").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").Visible = True
                    Grd_Busqueda.Columns.Item("Referencia").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayAnulado").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").Visible = True
                    Grd_Busqueda.Columns.Item("NomAlmacen").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("NombreProvedor").HeaderText = "Proveedor"
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").HeaderText = "Fecha de Contabilización"
                    Grd_Busqueda.Columns.Item("Referencia").HeaderText = "Referencia"
                    Grd_Busqueda.Columns.Item("DisplayAnulado").HeaderText = "Estaus"
                    Grd_Busqueda.Columns.Item("DocPreliminar").HeaderText = "Preliminar"
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").HeaderText = "Estaus Documento"
                    Grd_Busqueda.Columns.Item("NomAlmacen").HeaderText = "Almacen"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"

                    Grd_Busqueda.Columns.Item("NombreProvedor").Width = 200

                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").DefaultCellStyle.Format = "d"

                ' Same column layout as the ORDEN case, filled from the supplier invoice call.
                Case "FACTURA_DE_PROVEEDOR"
                    DatosBusqueda = Ws.GetBuscarFacturaProveedorSelectAll()
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("NombreProvedor").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").Visible = True
                    Grd_Busqueda.Columns.Item("Referencia").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayAnulado").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").Visible = True
                    Grd_Busqueda.Columns.Item("NomAlmacen").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("NombreProvedor").HeaderText = "Proveedor"
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").HeaderText = "Fecha de Contabilización"
                    Grd_Busqueda.Columns.Item("Referencia").HeaderText = "Referencia"
                    Grd_Busqueda.Columns.Item("DisplayAnulado").HeaderText = "Estaus"
                    Grd_Busqueda.Columns.Item("DocPreliminar").HeaderText = "Preliminar"
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").HeaderText = "Estaus Documento"
                    Grd_Busqueda.Columns.Item("NomAlmacen").HeaderText = "Almacen"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"

                    Grd_Busqueda.Columns.Item("NombreProvedor").Width = 200

                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").DefaultCellStyle.Format = "d"

                ' Same column layout as the ORDEN case, filled from the supplier credit note call.
                Case "NOTA_CREDITO_DE_PROVEEDOR"
                    DatosBusqueda = Ws.GetBuscarNotaCreditoProveedorSelectAll()
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("NombreProvedor").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").Visible = True
                    Grd_Busqueda.Columns.Item("Referencia").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayAnulado").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").Visible = True
                    Grd_Busqueda.Columns.Item("NomAlmacen").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("NombreProvedor").HeaderText = "Proveedor"
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").HeaderText = "Fecha de Contabilización"
                    Grd_Busqueda.Columns.Item("Referencia").HeaderText = "Referencia"
                    Grd_Busqueda.Columns.Item("DisplayAnulado").HeaderText = "Estaus"
                    Grd_Busqueda.Columns.Item("DocPreliminar").HeaderText = "Preliminar"
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").HeaderText = "Estaus Documento"
                    Grd_Busqueda.Columns.Item("NomAlmacen").HeaderText = "Almacen"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"

                    Grd_Busqueda.Columns.Item("NombreProvedor").Width = 200

                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").DefaultCellStyle.Format = "d"

                ' No supplier column here. Tipo is shown instead and set to Fill, so it takes the
                ' width the other visible columns leave.
                Case "BUSCARAJUSTEINVENTARIO"
                    DatosBusqueda = Ws.GetAjusteInventarioAll()
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").Visible = True
                    Grd_Busqueda.Columns.Item("Referencia").Visible = True
                    Grd_Busqueda.Columns.Item("Tipo").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").Visible = True
                    Grd_Busqueda.Columns.Item("NomAlmacen").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").HeaderText = "Fecha de Contabilización"
                    Grd_Busqueda.Columns.Item("Referencia").HeaderText = "Referencia"
                    Grd_Busqueda.Columns.Item("Tipo").HeaderText = "Tipo de Documneto"
                    Grd_Busqueda.Columns.Item("DocPreliminar").HeaderText = "Preliminar"
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").HeaderText = "Estaus Documento"
                    Grd_Busqueda.Columns.Item("NomAlmacen").HeaderText = "Almacen"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"

                    Grd_Busqueda.Columns.Item("Tipo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").DefaultCellStyle.Format = "d"

                Case "BUSCAR_TRASLADO_MERCANCIA"

                    ' The list is limited by whatever text is in Txt_CodSucOrigen on the
                    ' Frm_TrasladoMercancia default instance when this dialog loads, so that form
                    ' must have filled it before opening the search.
                    Dim SucOrigen As String = Frm_TrasladoMercancia.Txt_CodSucOrigen.Text
                    DatosBusqueda = Ws.GetTrasladoMercanciaSelectAll(SucOrigen)
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").Visible = True
                    Grd_Busqueda.Columns.Item("CodAlmOrigen").Visible = False
                    Grd_Busqueda.Columns.Item("NomAlmOrigen").Visible = True
                    Grd_Busqueda.Columns.Item("CodSucursalDestino").Visible = False
                    Grd_Busqueda.Columns.Item("NomSucursalDestino").Visible = True
                    Grd_Busqueda.Columns.Item("CodAlmDestino").Visible = False
                    Grd_Busqueda.Columns.Item("NomAlmDestino").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").HeaderText = "Fecha de Contabilización"
                    Grd_Busqueda.Columns.Item("CodAlmOrigen").HeaderText = "Cód.Alm.Origen"
                    Grd_Busqueda.Columns.Item("NomAlmOrigen").HeaderText = "Alm. Origen"
                    Grd_Busqueda.Columns.Item("CodSucursalDestino").HeaderText = "Cód.Suc.Destino"
                    Grd_Busqueda.Columns.Item("NomSucursalDestino").HeaderText = "Sucursal Destino"
                    Grd_Busqueda.Columns.Item("CodAlmDestino").HeaderText = "Cód.Alm.Destino"
                    Grd_Busqueda.Columns.Item("NomAlmDestino").HeaderText = "Alm. Destino"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"

                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"
                    Grd_Busqueda.Columns.Item("FechaContabilizacion").DefaultCellStyle.Format = "d"

                    ' The destination branch name fills the leftover width, since no column here
                    ' has a fixed width.
                    Grd_Busqueda.Columns.Item("NomSucursalDestino").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA"
                    ' The value passed to the service is the Txt_CodSucOrigen text of the
                    ' Frm_SolicitudTrasladoMercancia default instance, read at load time.
                    Dim SucDestino As String = Frm_SolicitudTrasladoMercancia.Txt_CodSucOrigen.Text
                    DatosBusqueda = Ws.GetSolicitudTrasladoMercanciaSelectAll(SucDestino)
                    Grd_Busqueda.DataSource = DatosBusqueda.Tables(0)

                    For i = 0 To Grd_Busqueda.Columns.Count - 1
                        Grd_Busqueda.Columns.Item(i).Visible = False
                    Next

                    Grd_Busqueda.Columns.Item("NumDoc").Visible = True
                    Grd_Busqueda.Columns.Item("FechaCreacion").Visible = True
                    Grd_Busqueda.Columns.Item("NomSucursalDestino").Visible = True
                    Grd_Busqueda.Columns.Item("NomUsuario").Visible = True
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").Visible = True

                    Grd_Busqueda.Columns.Item("NumDoc").HeaderText = "Num.Doc."
                    Grd_Busqueda.Columns.Item("FechaCreacion").HeaderText = "Fecha de Creación"
                    Grd_Busqueda.Columns.Item("NomSucursalDestino").HeaderText = "Suc. Destino Solicitud"
                    Grd_Busqueda.Columns.Item("NomUsuario").HeaderText = "Ususario"
                    Grd_Busqueda.Columns.Item("DisplayDocStatus").HeaderText = "Estaus Documento"

                    Grd_Busqueda.Columns.Item("FechaCreacion").DefaultCellStyle.Format = "d"

                    ' Only five columns show in this case, so the destination name fills the rest
                    ' of the row.
                    Grd_Busqueda.Columns.Item("NomSucursalDestino").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End Select

            ' The first search runs with an empty filter and the combo at Abiertos, so the grid
            ' opens showing only rows whose DocStatus is "O".
            Call Buscar()
            Loaded = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

    End Sub

    Private Sub LlenarComboEstatus()
        Dim dt = New DataTable()
        dt.Columns.Add("Display", GetType(String))
        dt.Columns.Add("Value", GetType(String))

        dt.Rows.Add("Todos", "T")
        dt.Rows.Add("Abiertos", "O")
        dt.Rows.Add("Cerrados", "C")

        Me.Cbo_Estatus.DataSource = dt
        Me.Cbo_Estatus.DisplayMember = Trim(dt.Columns.Item("Display").ColumnName)
        Me.Cbo_Estatus.ValueMember = Trim(dt.Columns.Item("Value").ColumnName)
        ' Index 1 is Abiertos, so the status filter is on from the start.
        Me.Cbo_Estatus.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Does not close the dialog. It clears the filter, which through TextChanged reruns the
    ''' search, and the chosen status still applies.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Txt_Filtro.Text = ""
        Me.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Restarting the timer on every keystroke means Buscar runs once, after typing pauses for the
    ''' timer's interval, instead of once per character.
    ''' </summary>
    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub

    ''' <summary>
    ''' Stopping first makes each pause produce a single search, since the timer would otherwise
    ''' keep ticking.
    ''' </summary>
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub

    ''' <summary>
    ''' The filter is trimmed and lowercased, and a row is kept when its lowercased NumDoc contains
    ''' it. For example, " 12 " becomes "12", and NumDoc "OC-0123" lowers to "oc-0123" and is kept.
    ''' An empty filter keeps every row, because Contains with an empty string is true. The status
    ''' test is then added on top of this. A null NumDoc or DocStatus throws inside the query, and
    ''' the message box below reports it.
    ''' </summary>
    Private Sub Buscar()
        Dim _String As String
        Try
            _String = Me.Txt_Filtro.Text.Trim.ToLower

            ' Starts as every row. It is kept as is only when Caso matches none of the cases
            ' below, and then the whole table is bound.
            Dim dataRow As IEnumerable(Of DataRow) = DatosBusqueda.Tables(0).AsEnumerable

            Select Case Caso
                Case "ORDEN"
                    ' All seven cases build the same query, so each table from Ws must have NumDoc
                    ' and, once a status is chosen, DocStatus as string columns.
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        ' SelectedValue is the Value column of the chosen row; for example,
                        ' Cerrados gives "C", and only rows with DocStatus "C" stay.
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If
                Case "ENTRADA"
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If
                Case "FACTURA_DE_PROVEEDOR"
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If
                Case "NOTA_CREDITO_DE_PROVEEDOR"
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If
                Case "BUSCARAJUSTEINVENTARIO"
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If
                Case "BUSCAR_TRASLADO_MERCANCIA"
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA"
                    dataRow = DatosBusqueda.Tables(0).AsEnumerable.Where(Function(row) row.Field(Of String)("NumDoc").ToLower.Contains(_String))
                    If Me.Cbo_Estatus.SelectedIndex > 0 Then
                        Dim Estatus As String = Cbo_Estatus.SelectedValue
                        dataRow = dataRow.Where(Function(row) row.Field(Of String)("DocStatus") = Estatus)
                    End If

            End Select

            ' The queries are lazy and run here. CopyToDataTable throws on an empty sequence, so
            ' with no match the grid gets a Clone instead: the same schema with no rows, which
            ' keeps the grid's columns and shows an empty list.
            If dataRow.Any Then
                ' Binds a new table built from the matching rows, leaving DatosBusqueda untouched
                ' so the next search starts from all the rows again.
                Grd_Busqueda.DataSource = dataRow.CopyToDataTable
            Else
                Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone
            End If

            Me.Grd_Busqueda.Update()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

    End Sub

    ''' <summary>
    ''' The F2 key and a double-click on a row reach pasar by this same route.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        pasar()
    End Sub

    ''' <summary>
    ''' Acts on the row of the grid's current cell, so on the filtered copy shown. Its NumDoc picks
    ''' the document. ORDEN, ENTRADA, FACTURA_DE_PROVEEDOR and NOTA_CREDITO_DE_PROVEEDOR fetch it
    ''' into the shared Ds_GBusqueda for the caller to read after the dialog closes. The three
    ''' remaining cases call a search method on the default instance of the calling form directly.
    ''' Caso is then cleared, so the dialog needs it set again before the next use.
    ''' </summary>
    Private Sub pasar()
        ' An empty result, including the Clone bound when nothing matched, has no row to pass, so
        ' nothing is returned and the dialog stays open.
        If Grd_Busqueda.RowCount = 0 Then
            Exit Sub
        End If
        Dim val As Double

        ' The row index is stored in a Double and converted back when used to index Rows; it is
        ' always a whole number.
        val = Grd_Busqueda.CurrentCell.RowIndex

        Select Case Caso

            Case "ORDEN"
                Ds_GBusqueda = Ws.GetOrdenById(Trim(Grd_Busqueda.Rows(val).Cells("NumDoc").Value))

            Case "ENTRADA"
                Ds_GBusqueda = Ws.GetEntradaById(Trim(Grd_Busqueda.Rows(val).Cells("NumDoc").Value))

            Case "FACTURA_DE_PROVEEDOR"
                Ds_GBusqueda = Ws.GetFacturaProveedorById(Trim(Grd_Busqueda.Rows(val).Cells("NumDoc").Value))

            Case "NOTA_CREDITO_DE_PROVEEDOR"
                Ds_GBusqueda = Ws.GetNotaCreditoProveedorById(Trim(Grd_Busqueda.Rows(val).Cells("NumDoc").Value))

            Case "BUSCARAJUSTEINVENTARIO"
                ' Unlike the other cases, NumDoc is passed without Trim.
                Frm_AjusteInventario.BuscarAjuste(Grd_Busqueda.Rows(val).Cells("NumDoc").Value)

            Case "BUSCAR_TRASLADO_MERCANCIA"
                Frm_TrasladoMercancia.BuscarTraslado(Trim(Grd_Busqueda.Rows(val).Cells("NumDoc").Value))

            Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA"
                Frm_SolicitudTrasladoMercancia.BuscarSolicitudTraslado(Trim(Grd_Busqueda.Rows(val).Cells("NumDoc").Value))

        End Select

        'Limpio las Opciones
        Caso = ""

        ' Closing returns control to the caller, which for the first four cases reads
        ' Ds_GBusqueda.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Header double-clicks have a RowIndex of -1 and are ignored. Caso is uppercased here, and
    ''' only "XXXXXXX" skips pasar, so every loading case accepts the row on double-click.
    ''' </summary>
    Private Sub Grd_Busqueda_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Busqueda.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Select Case UCase(Caso)
            Case "XXXXXXX"

            Case Else
                pasar()
        End Select
    End Sub

    ''' <summary>
    ''' For Caso "XXXXXXX", a cell edit is committed as soon as it turns dirty, so a checkbox change
    ''' reaches the cell value at once instead of waiting for the cell to lose focus.
    ''' </summary>
    Private Sub Grd_Busqueda_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Busqueda.CurrentCellDirtyStateChanged
        Select Case UCase(Caso)
            Case "XXXXXXX"
                If Grd_Busqueda.IsCurrentCellDirty Then
                    Grd_Busqueda.CommitEdit(DataGridViewDataErrorContexts.Commit)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' For Caso "XXXXXXX", a double-click on the Checked header toggles every row. If all rows are
    ''' already checked they are all unchecked, and otherwise all are checked. The current cell is
    ''' then moved one column over and back, so the grid leaves the cell it was editing and repaints
    ''' the new values. sender is typed Object, so these member calls are resolved at run time.
    ''' </summary>
    Private Sub Grd_Busqueda_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Busqueda.ColumnHeaderMouseDoubleClick
        Select Case UCase(Caso)
            Case "XXXXXXX"
                If Grd_Busqueda.Columns(e.ColumnIndex).Name = "Checked" Then
                    Dim rows = Grd_Busqueda.Rows.OfType(Of DataGridViewRow).Select(Function(Row) Row).ToArray
                    ' Comparing with True makes a row whose Checked value is not True count as
                    ' unchecked, so a mixed grid ends up fully checked.
                    If rows.All(Function(c) c.Cells("Checked").Value = True) Then
                        For Each Row In rows
                            Row.Cells("Checked").Value = False
                        Next
                    Else
                        For Each Row In rows
                            Row.Cells("Checked").Value = True
                        Next
                    End If

                    ' At the first column the move goes right and back, and at the last it goes
                    ' left and back, so the temporary column index always stays inside the grid.
                    If sender.CurrentCell.ColumnIndex = 0 Then
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)

                    ElseIf sender.CurrentCell.ColumnIndex = (sender.column.count - 1) Then
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)

                    Else
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                    End If


                    Grd_Busqueda.Refresh()
                    Grd_Busqueda.Update()
                    ' Moving focus to the filter box and back to the grid ends any edit still open
                    ' on the grid.
                    Txt_Filtro.Select()
                    Grd_Busqueda.Select()

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Changing the status reruns the search at once, with no timer, but only after Load has
    ''' finished; before that, Loaded is False. Buscar reports its own errors, so the empty Catch
    ''' here only covers the call itself.
    ''' </summary>
    Private Sub Cbo_Estatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Estatus.SelectedIndexChanged
        Try

            If Loaded Then
                Buscar()
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
