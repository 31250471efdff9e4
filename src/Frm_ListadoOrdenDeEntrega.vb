' Lists órdenes de entrega filtered by date range, caja and invoicing status in a header grid, and
' shows the lines of the selected header row in a detail grid. The Aceptar button starts the
' header query asynchronously, and CargarListado stores the result in DsOrdenEntrega, binds its
' HDR table and formats it. Selecting a header row fetches that row's lines synchronously, keyed
' by its NumDocumento, CodCaja and CodApertura cells. DsOrdenEntrega is the state shared by
' querying, binding and printing. Both grids are formatted again on every reload and, once Load
' has set Loaded, on every resize.
Imports NORVALOR_ComponentesVisuales
Imports System.Drawing.Printing

Public Class Frm_ListadoOrdenDeEntrega
    ''' <summary>
    ''' Holds the current header result; its HDR table is bound to Grd_Documentos, and
    ''' Btn_Imprimir_Click hands a copy of it to the report.
    ''' </summary>
    Private DsOrdenEntrega As DataSet = New DataSet
    Private fechadesde As Date
    Private fechahasta As Date
    ''' <summary>
    ''' Set during Load so that Resize does not format grids before they have been set up.
    ''' </summary>
    Private Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Me.Grd_Documentos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The progress splash opened here is closed by CerrarSplashRobusto at the end of this
        ' handler.
        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Listado Orden de Entrega"

        ' Copy gives the report its own DataSet, so later clears or reloads of DsOrdenEntrega do
        ' not change the data being printed.
        Data_Reporte = DsOrdenEntrega.Copy

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ' An already open ReportsLaunch is closed and shown again so it picks up the new
            ' Reporte and Data_Reporte values.
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub


    Private Sub Frm_ListadoOrdenDeEntrega_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call FormatearGrid(Me.Grd_Documentos)
            Call FormatearGrid(Me.Grd_Detalles)

            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
            Loaded = True


            ' When the filter is on, neither picker accepts a date earlier than
            ' ConfigPOS.FechaFiltroSENIAT.
            If ConfigPOS.FiltroSENIAT Then
                DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
                DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            End If
            LlenarComboEstatus()
            LlenarComboCaja()

            ' Runs a fixed query (both dates 1900-01-01, empty caja, status "2", the TODAS value)
            ' so that DsOrdenEntrega has an HDR table for DarFormato to bind and format when the
            ' form opens.
            ConsultarListado("1900-01-01", "1900-01-01", "", "2")
            Call DarFormato()

            Dim _Datos As New DataSet
            ' Empty keys are passed so the detail grid receives a table whose columns
            ' DarformatoLinea can hide, rename and arrange.
            _Datos = Ws.GetOrdenEntregaLineSeleccion("", "", "")
            Grd_Detalles.DataSource = _Datos.Tables(0)

            DarformatoLinea()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LlenarComboEstatus()
        Dim dt As New DataTable
        dt.Columns.Add("Value", GetType(String))
        dt.Columns.Add("Display", GetType(String))

        ' Value "2" is the TODAS entry; "0" and "1" separate orders that are not yet invoiced from
        ' invoiced ones, and the Value column is what Btn_Aceptar_Click passes as Estatus.
        dt.Rows.Add("2", "TODAS")
        dt.Rows.Add("0", "Por facturar")
        dt.Rows.Add("1", "facturadas")

        Cbo_Estatus.DataSource = dt
        Cbo_Estatus.DisplayMember = Trim(dt.Columns("Display").ColumnName)
        Cbo_Estatus.ValueMember = Trim(dt.Columns("Value").ColumnName)
        Cbo_Estatus.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboCaja()
        Dim Ds As New DataSet
        Ds = Ws.GetCajaSelectAll

        ' A TODAS row is inserted at index 0 with both name and code set to "TODAS", so choosing
        ' it sends the literal "TODAS" as CodCaja.
        Dim filaCaja As DataRow = Ds.Tables(0).NewRow()
        filaCaja("NomCaja") = "TODAS"
        filaCaja("CodCaja") = "TODAS"

        Ds.Tables(0).Rows.InsertAt(filaCaja, 0)

        Cbo_Caja.DataSource = Ds.Tables(0)
        Cbo_Caja.DisplayMember = Trim(Ds.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(Ds.Tables(0).Columns("CodCaja").ColumnName)
        Cbo_Caja.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Resets the form instead of closing it: today's dates, the first caja and status entries, and
    ''' the same fixed header and detail queries that Load runs.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DsOrdenEntrega.Tables.Clear()
        Cbo_Caja.SelectedIndex = 0
        Cbo_Estatus.SelectedIndex = 0

        ConsultarListado("1900-01-01", "1900-01-01", "", "2")
        Call DarFormato()

        Dim _Datos As New DataSet
        _Datos = Ws.GetOrdenEntregaLineSeleccion("", "", "")
        Grd_Detalles.DataSource = _Datos.Tables(0)

        DarformatoLinea()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' The grids are reset before the date check, so an invalid range still leaves them showing
        ' the fixed initial query.
        LimpiarDataSet()

        ' Example: from 10 May to 3 May shows the red warning and no query is started.
        If DateDesde.Value > DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
        Else
            Show_Progress(msg_loading, 30)
            ConsultarListadoAsincrono(DateDesde.Value, DateHasta.Value, Cbo_Caja.SelectedValue, Cbo_Estatus.SelectedValue)
        End If
    End Sub
    ''' <summary>
    ''' Unbinds both grids, reloads the fixed initial header and empty detail data, then removes the
    ''' tables from DsOrdenEntrega.
    ''' </summary>
    Private Sub LimpiarDataSet()
        Grd_Documentos.DataSource = Nothing
        Grd_Detalles.DataSource = Nothing
        ConsultarListado("1900-01-01", "1900-01-01", "", "2")
        Call DarFormato()

        Dim _Datos As New DataSet
        _Datos = Ws.GetOrdenEntregaLineSeleccion("", "", "")
        Grd_Detalles.DataSource = _Datos.Tables(0)

        DarformatoLinea()

        If DsOrdenEntrega.Tables.Count > 0 Then
            DsOrdenEntrega.Tables.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Synchronous; errors are shown in a message, and DsOrdenEntrega then keeps its previous value.
    ''' </summary>
    Private Sub ConsultarListado(sFechaDesde As Date, sFechaHasta As Date, CodCaja As String, Estatus As String)
        Try

            DsOrdenEntrega = Ws.GetListadoOrdenEntregaGeneral(sFechaDesde, sFechaHasta, CodCaja, Estatus)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub ConsultarListadoAsincrono(sFechaDesde As Date, sFechaHasta As Date, CodCaja As String, Estatus As String)
        Try

            ' The new Guid is passed as the call's user state.
            Ws.GetListadoOrdenEntregaGeneralAsync(sFechaDesde, sFechaHasta, CodCaja, Estatus, Guid.NewGuid())
            ' The handler is added for each call and CargarListado removes it after running, so
            ' each completion runs CargarListado once; skipping the removal would make later
            ' completions run it several times.
            AddHandler Ws.GetListadoOrdenEntregaGeneralCompleted, AddressOf CargarListado

        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub CargarListado(sender As Object, E As BELRINIA.Servicio.GetListadoOrdenEntregaGeneralCompletedEventArgs)
        Try
            ' Reading Result throws when the asynchronous call failed, which sends control to the
            ' Catch below, where the splash is closed and the error is shown.
            DsOrdenEntrega = E.Result

            Try
                CerrarSplashRobusto()
            Catch
            End Try

            Me.Grd_Documentos.DataSource = DsOrdenEntrega.Tables("HDR")
            Call DarFormato()
            Call PosicionarCursorEnGrilla()
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Placed outside the Try so the handler is detached on both the success path and the error
        ' path.
        RemoveHandler Ws.GetListadoOrdenEntregaGeneralCompleted, AddressOf CargarListado
    End Sub

    Private Sub DarFormato()
        ' The grid is bound before the null check, so a result without an HDR table leaves the
        ' grid unbound and unformatted.
        Me.Grd_Documentos.DataSource = Me.DsOrdenEntrega.Tables("HDR")
        If Me.DsOrdenEntrega.Tables("HDR") Is Nothing Then Exit Sub

        ' All columns are hidden first, and then 13 named columns are shown. NumDocumento, CodCaja
        ' and CodApertura stay hidden but must exist, because the selection handler reads them.
        For i = 0 To Grd_Documentos.ColumnCount - 1 Step 1
            Grd_Documentos.Columns(i).Visible = False
        Next
        Grd_Documentos.Columns("NumTicketFiscal").Visible = True
        Grd_Documentos.Columns("Fecha").Visible = True
        Grd_Documentos.Columns("Rif").Visible = True
        Grd_Documentos.Columns("NomCliente").Visible = True
        Grd_Documentos.Columns("Direccion").Visible = True
        Grd_Documentos.Columns("Telefono").Visible = True
        Grd_Documentos.Columns("NombreVendedorSAP").Visible = True
        Grd_Documentos.Columns("NombreVendedorPOS").Visible = True
        Grd_Documentos.Columns("Comentario").Visible = True
        Grd_Documentos.Columns("TotalPiezas").Visible = True
        Grd_Documentos.Columns("Estatus").Visible = True
        Grd_Documentos.Columns("NumTicketFiscalFactura").Visible = True
        Grd_Documentos.Columns("FechaFactura").Visible = True

        Grd_Documentos.Columns("NumTicketFiscal").HeaderText = "Num. Doc."
        Grd_Documentos.Columns("Fecha").HeaderText = "Fecha"
        Grd_Documentos.Columns("Rif").HeaderText = "Cod. Cliente"
        Grd_Documentos.Columns("NomCliente").HeaderText = "Nombre Cliente"
        Grd_Documentos.Columns("NombreVendedorSAP").HeaderText = "Vendedor"
        Grd_Documentos.Columns("NombreVendedorPOS").HeaderText = "Cajero"
        Grd_Documentos.Columns("TotalPiezas").HeaderText = "Total Piezas"
        Grd_Documentos.Columns("NumTicketFiscalFactura").HeaderText = "Num.Factura"
        Grd_Documentos.Columns("FechaFactura").HeaderText = "Fecha Factura"

        Grd_Documentos.Columns("Fecha").DefaultCellStyle.Format = "d"
        Grd_Documentos.Columns("FechaFactura").DefaultCellStyle.Format = "d"

        ' Example: with NumDecimalesCantidad = 3 the format is "n3", so 1234.5 is shown with three
        ' decimals and group separators.
        Grd_Documentos.Columns("TotalPiezas").DefaultCellStyle.Format =
                    String.Format("n{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Documentos.Columns("TotalPiezas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Sums the widths of the visible columns to decide whether NomCliente should take up the
        ' leftover width.
        Dim TotalAnchoColumnas As Integer = (From Column In Grd_Documentos.Columns.OfType(Of DataGridViewColumn)()
                                             Where Column.Visible
                                             Select Column).Sum(Function(c) c.Width)

        ' Example: a grid 900 wide with visible columns totalling 800 sets NomCliente to Fill; at
        ' 800 or more NomCliente is fixed at 100 and the grid scrolls sideways.
        If Me.Grd_Documentos.Width > TotalAnchoColumnas Then
            Me.Grd_Documentos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Me.Grd_Documentos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Grd_Documentos.Columns("NomCliente").Width = 100
        End If

    End Sub

    Private Sub PosicionarCursorEnGrilla()
        Grd_Documentos.Focus()
        Grd_Documentos.Select()
    End Sub

    ''' <summary>
    ''' Enter moves focus through Cbo_Caja, DateDesde and DateHasta, and on DateHasta it clicks
    ''' Aceptar; setting Handled stops the key being processed further by the control.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Tipo is compared with Globales.TipoMensaje values: Advertencia shows a red bar with a 1000
    ''' ms timer, Exito a green bar with a 5000 ms timer, and any other value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 1000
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

    Private Sub Cbo_Caja_KeyDown(sender As Object, e As KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the detail grid for the current row. When there is no current cell or a key cell is
    ''' missing, the exception is swallowed and the detail grid keeps its previous content.
    ''' </summary>
    Private Sub Grd_Documentos_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_Documentos.SelectionChanged
        Try
            Dim _Datos As New DataSet
            Dim indice As Integer
            indice = Grd_Documentos.CurrentCell.RowIndex

            If _Datos.Tables.Count > 0 Then
                _Datos.Tables.Clear()
            End If

            ' The detail query is keyed by the hidden NumDocumento, CodCaja and CodApertura cells
            ' of the selected header row.
            _Datos = Ws.GetOrdenEntregaLineSeleccion(Grd_Documentos.Rows(indice).Cells("NumDocumento").Value, Grd_Documentos.Rows(indice).Cells("CodCaja").Value, Grd_Documentos.Rows(indice).Cells("CodApertura").Value)
            Grd_Detalles.DataSource = _Datos.Tables(0)


            DarformatoLinea()

            Dim Data As New DataSet
            If Data.Tables.Count > 0 Then
                Data.Tables.Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides every detail column and shows five fixed ones, plus ArtUMVenta and
    ''' TotalCantidadXUndMed only when ConfigPOS.VentaPorUndMed is set. Every named column must
    ''' exist in the bound table.
    ''' </summary>
    Private Sub DarformatoLinea()
        For i = 0 To Grd_Detalles.ColumnCount - 1 Step 1
            Grd_Detalles.Columns(i).Visible = False
        Next
        Grd_Detalles.Columns("CodArticulo").Visible = True
        Grd_Detalles.Columns("CodBarra").Visible = True
        Grd_Detalles.Columns("Descripcion").Visible = True
        Grd_Detalles.Columns("Cantidad").Visible = True
        Grd_Detalles.Columns("CodigoAlmacen").Visible = True

        If ConfigPOS.VentaPorUndMed Then
            Grd_Detalles.Columns("ArtUMVenta").Visible = True
            Grd_Detalles.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Grd_Detalles.Columns("ArtUMVenta").Visible = False
            Grd_Detalles.Columns("TotalCantidadXUndMed").Visible = False
        End If

        Grd_Detalles.Columns("CodBarra").HeaderText = "Cód. Barra"
        Grd_Detalles.Columns("CodArticulo").HeaderText = "Cód Artículo"
        Grd_Detalles.Columns("Descripcion").HeaderText = "Descripción"
        Grd_Detalles.Columns("CodigoAlmacen").HeaderText = "Almacen"
        Grd_Detalles.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Detalles.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Grd_Detalles.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"


        ' DisplayIndex values start at 1 and CodigoAlmacen is given none, so its position depends
        ' on where the other columns are moved.
        Grd_Detalles.Columns("CodArticulo").DisplayIndex = 1
        Grd_Detalles.Columns("CodBarra").DisplayIndex = 2
        Grd_Detalles.Columns("Descripcion").DisplayIndex = 3
        Grd_Detalles.Columns("Cantidad").DisplayIndex = 4
        Grd_Detalles.Columns("ArtUMVenta").DisplayIndex = 5
        Grd_Detalles.Columns("TotalCantidadXUndMed").DisplayIndex = 6

        Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Detalles.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Detalles.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Quantities are always shown with two decimals here, unlike TotalPiezas in the header
        ' grid, which follows NumDecimalesCantidad.
        Grd_Detalles.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_Detalles.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"


        Dim TotalAnchoColumnas As Integer = (From Column In Me.Grd_Detalles.Columns.OfType(Of DataGridViewColumn)()
                                             Where Column.Visible
                                             Select Column).Sum(Function(c) c.Width)
        ' The same width test as in DarFormato, this time with a fixed width of 230 for
        ' Descripcion when the visible columns already fill the grid.
        If Me.Grd_Detalles.Width > TotalAnchoColumnas Then
            Me.Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Me.Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Grd_Detalles.Columns("Descripcion").Width = 230
        End If
    End Sub

    Private Sub Frm_ListadoOrdenDeEntrega_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Formatting errors during resizing, such as detail columns that are not present yet,
            ' are ignored.
            If Loaded Then
                DarFormato()
                DarformatoLinea()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
