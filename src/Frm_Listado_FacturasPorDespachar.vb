''' <summary>
''' Windows form that lists invoices still waiting to be dispatched, filtered by a date range (or
''' all dates) and by cash register, with a detail grid for the selected invoice. On load it formats
''' both grids, limits the date pickers, fills the register combo and calls LimpiarControles, which
''' runs a first query. Btn_Aceptar validates the filters and calls ConsultarFacturas, which binds
''' the header grid and loads the first row's details; changing the selection reloads details
''' through ConsultarDetalle. Printing fetches report data into the shared Data_Reporte and Reporte
''' and reopens ReportsLaunch. Validation and error text appears in a colored banner that Timer1
''' hides.
''' </summary>
Public Class Frm_Listado_FacturasPorDespachar

    ''' <summary>
    ''' Replaced as a whole by each ConsultarFacturas call and used as the header grid's data
    ''' source.
    ''' </summary>
    Dim DatosCabeceras As New DataSet
    ''' <summary>
    ''' Replaced by each ConsultarDetalle call and bound to the detail grid.
    ''' </summary>
    Dim DatosDetalles As New DataSet
    ''' <summary>
    ''' Copied from the pickers just before validation; ConsultarFacturas has parameters of the same
    ''' names that shadow these fields.
    ''' </summary>
    Dim FechaDesde As Date
    Dim FechaHasta As Date
    ''' <summary>
    ''' Set only at the end of Load, so Resize does not format the grids before the first query has
    ''' bound their named columns.
    ''' </summary>
    Dim loaded As Boolean = False


    Private Sub Btn_Imprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Checks rows already in the grid, but the report below is fetched again from the current
        ' filter controls, so it can differ from what is displayed.
        If Grd_Facturas.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The splash opened here is closed in the Finally block, which also runs on the Exit Sub
        ' after a bad date range.
        Show_Progress(msg_loading, 30)
        Try
        Data_Reporte = Nothing
        Reporte = "Listado_FacturasSinDespachar"

        Dim CodCajaVariable = ""
        ' With no selected value the register code becomes an empty string.
        If IsNothing(cbo_caja.SelectedValue) Then
            CodCajaVariable = ""
        Else
            CodCajaVariable = cbo_caja.SelectedValue
        End If

        FechaDesde = DateDesde.Value
        FechaHasta = DateHasta.Value

        ' The From/To order is checked only in specific-date mode; in all-dates mode the dates are
        ' sent but the first argument is False.
        If Rb_FechaEspec.Checked Then
            If FechaDesde > FechaHasta Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If


        Data_Reporte = Ws.GetReporteListadoFacturasSinDespachar(Rb_FechaEspec.Checked, FechaDesde, FechaHasta, CodCajaVariable)


        ' An already created viewer is closed before Show, so it is opened again rather than only
        ' brought forward.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Finally
            ' Any error while closing the splash is swallowed. The outer Try has no Catch, so a
            ' service failure still reaches the caller after the splash closes.
            Try
                CerrarSplashRobusto()
            Catch
            End Try
        End Try


    End Sub


    Private Sub Frm_Listado_FacturasPorDespachar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Facturas)
        FormatearGrid(Grd_Detalles)

        DateDesde.Value = DateTime.Today
        DateHasta.Value = DateTime.Today

        ' SE EVALUA EL CONFIGPOS APROPIADO
        DateHasta.MaxDate = System.DateTime.Today
        ' When the filter is on, the configured date becomes the earliest date either picker
        ' accepts, and DateHasta cannot go past today.
        If ConfigPOS.FiltroSENIAT Then

            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' The combo must be filled first: LimpiarControles selects index 0 only when items exist,
        ' then runs the first query, after which loaded enables resize formatting.
        LlenarCombo()
        LimpiarControles()
        loaded = True

    End Sub

    Private Sub Frm_ListadoCuentasCobrar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Formatting is reapplied on resize because the Fill-or-fixed choice depends on the
            ' grid's current width. Errors are ignored.
            If loaded = True Then
                DarFormato()
                DarformatoDetalle()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub LlenarCombo()

        Try
            Dim ds As New DataSet
            ds = Ws.GetCajaSelectAll

            Dim fila As DataRow
            ' A synthetic "TODAS" row is inserted at position 0, so SelectedIndex 0 selects it and
            ' its code goes to the service like any other register code.
            fila = ds.Tables(0).NewRow

            fila("CodCaja") = "TODAS"
            fila("NomCaja") = "TODAS"
            ds.Tables(0).Rows.InsertAt(fila, 0)

            cbo_caja.DataSource = ds.Tables(0)
            cbo_caja.DisplayMember = Trim(ds.Tables(0).Columns("NomCaja").ColumnName)
            cbo_caja.ValueMember = Trim(ds.Tables(0).Columns("CodCaja").ColumnName)
            cbo_caja.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        ' This button resets the filters and reruns the initial query; it does not close the form.
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()

        DateDesde.Value = DateTime.Today
        DateHasta.Value = DateTime.Today
        ' Checking this button fires Rb_FechaEspec_CheckedChanged, which re-enables the pickers.
        Rb_FechaEspec.Checked = True
        Rb_FechaTodas.Checked = False
        If cbo_caja.Items.Count > 0 Then cbo_caja.SelectedIndex = 0
        ' Runs a date-filtered query for the single day 1900-01-01 with an empty register code,
        ' which binds and formats both grids with the service's columns.
        ConsultarFacturas(True, CDate("1900-01-01"), CDate("1900-01-01"), "")

    End Sub

    Private Sub Rb_FechaEspec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Rb_FechaEspec.Checked = True Then
            DateDesde.Enabled = True
            DateHasta.Enabled = True
            ' Each mode switch resets both dates to today.
            DateDesde.Value = DateTime.Today
            DateHasta.Value = DateTime.Today
        End If
    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Rb_FechaTodas.Checked = True Then
            ' Pickers are disabled because the service receives False for date filtering in this
            ' mode.
            DateDesde.Enabled = False
            DateHasta.Enabled = False
            DateDesde.Value = DateTime.Today
            DateHasta.Value = DateTime.Today
        End If
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        Try
            Dim CodCajaVariable = ""

            ' Clears the previous result's tables before the new query replaces the dataset.
            If DatosCabeceras.Tables.Count > 0 Then
                DatosCabeceras.Tables.Clear()
            End If

            ' Both radio buttons unchecked means no date mode is chosen.
            If Rb_FechaEspec.Checked = False And Rb_FechaTodas.Checked = False Then
                MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value
            If Rb_FechaEspec.Checked = True Then
                If FechaDesde > FechaHasta Then
                    MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            ' Index -1 means nothing is selected, for example when the combo failed to load.
            If cbo_caja.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If IsNothing(cbo_caja.SelectedValue) Then
                CodCajaVariable = ""
            Else
                CodCajaVariable = cbo_caja.SelectedValue
            End If

            ConsultarFacturas(Rb_FechaEspec.Checked, FechaDesde, FechaHasta, CodCajaVariable)


            ' Focus moves to the results so the keyboard can navigate invoices at once.
            Grd_Facturas.Focus()
            Grd_Facturas.Select()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub ConsultarFacturas(ByVal FiltrarFecha As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodCaja As String)

        DatosCabeceras = Ws.GetListadoFacturasSinDespachar(FiltrarFecha, FechaDesde, FechaHasta, CodCaja)

        ' Binding can raise SelectionChanged, which also loads details. The explicit call below
        ' loads the first row's details once the columns are formatted.
        Grd_Facturas.DataSource = DatosCabeceras.Tables(0)

        DarFormato()

        If Grd_Facturas.RowCount > 0 Then
            ConsultarDetalle(Grd_Facturas.Rows(0).Cells("NumFactura").Value, Grd_Facturas.Rows(0).Cells("CodApertura").Value, Grd_Facturas.Rows(0).Cells("CodCaja").Value)
        Else
            ' An empty grid still queries details with empty keys, so the detail grid is rebound
            ' and keeps its columns.
            ConsultarDetalle("", "", "")
        End If

        ' The row count is converted implicitly to text; twelve rows show "12".
        txt_TotalFacturasPorDespachar.Text = Grd_Facturas.RowCount

    End Sub

    Private Sub Grd_Facturas_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd_Facturas.SelectionChanged
        Try
            Dim Row As Integer
            ' CurrentCell is Nothing when the grid is empty or being rebound. The resulting
            ' exception falls back to row 0 when rows exist, or -1 when none do.
            Try
                Row = Grd_Facturas.CurrentCell.RowIndex
            Catch ex As Exception
                If Grd_Facturas.Rows.Count > 0 Then
                    Row = 0
                Else
                    Row = -1
                End If

            End Try


            If DatosDetalles.Tables.Count > 0 Then
                DatosDetalles.Tables.Clear()
            End If
            If Row = -1 Then
                ConsultarDetalle("", "", "")
            Else
                ConsultarDetalle(Grd_Facturas.Rows(Row).Cells("NumFactura").Value, Grd_Facturas.Rows(Row).Cells("CodApertura").Value, Grd_Facturas.Rows(Row).Cells("CodCaja").Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ConsultarDetalle(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String)

        ' The three values from the header row are the keys for this invoice's detail lines.
        DatosDetalles = Ws.GetListadoFacturasSinDespacharDetalles(NumFactura, CodApertura, CodCaja)
        Grd_Detalles.DataSource = DatosDetalles.Tables(0)

        DarformatoDetalle()


    End Sub

    Private Sub DarFormato()

        Dim i As Integer
        ' Every column is hidden first, so any extra column the service returns stays hidden; only
        ' the ones listed below are shown.
        For i = 0 To Grd_Facturas.Columns.Count - 1
            Grd_Facturas.Columns.Item(i).Visible = False
        Next

        Grd_Facturas.Columns("NumTicketFiscal").Visible = True
        Grd_Facturas.Columns("FechaFactura").Visible = True
        Grd_Facturas.Columns("Hora").Visible = True
        Grd_Facturas.Columns("CodCliente").Visible = True
        Grd_Facturas.Columns("NomCliente").Visible = True
        Grd_Facturas.Columns("Direccion").Visible = True
        Grd_Facturas.Columns("Telefono").Visible = True
        Grd_Facturas.Columns("Comentario").Visible = True
        Grd_Facturas.Columns("NomCaja").Visible = True

        Grd_Facturas.Columns("NumTicketFiscal").HeaderText = "Num. Factura"
        Grd_Facturas.Columns("FechaFactura").HeaderText = "Facha"
        Grd_Facturas.Columns("Hora").HeaderText = "Hora"
        Grd_Facturas.Columns("CodCliente").HeaderText = "RIF/Cédula"
        Grd_Facturas.Columns("NomCliente").HeaderText = "Nombre/Razón Social"
        Grd_Facturas.Columns("Direccion").HeaderText = "Dirección"
        Grd_Facturas.Columns("Telefono").HeaderText = "Telefono"
        Grd_Facturas.Columns("Comentario").HeaderText = "Comentario"
        Grd_Facturas.Columns("NomCaja").HeaderText = "Caja"

        Grd_Facturas.Columns("FechaFactura").DefaultCellStyle.Format = "d"
        Grd_Facturas.Columns("Hora").DefaultCellStyle.Format = "t"


        ' Width sum of visible columns. Example: grid 900 wide and visible columns totaling 800
        ' makes NomCliente fill the spare 100; a total of 1000 fixes it at 300 and the grid
        ' scrolls.
        Dim AnchoColumnas = Grd_Facturas.Columns.OfType(Of DataGridViewColumn)().Where(Function(Column) Column.Visible).[Select](Function(Column) Column).Sum(Function(c) c.Width)

        If Grd_Facturas.Width > AnchoColumnas Then
            Grd_Facturas.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Grd_Facturas.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Facturas.Columns("NomCliente").Width = 300
        End If


    End Sub

    Private Sub DarformatoDetalle()
        Dim i As Integer
        For i = 0 To Grd_Detalles.Columns.Count - 1
            Grd_Detalles.Columns.Item(i).Visible = False
        Next


        Grd_Detalles.Columns("CodArticulo").Visible = True
        Grd_Detalles.Columns("Descripcion").Visible = True
        Grd_Detalles.Columns("Cantidad").Visible = True
        Grd_Detalles.Columns("CantidadPiezasDevueltas").Visible = True
        Grd_Detalles.Columns("CantidadDespachada").Visible = True
        ' The Serial and IMEI columns appear only when the configuration enables serialized or
        ' IMEI sales.
        Grd_Detalles.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
        Grd_Detalles.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI

        Grd_Detalles.Columns("CodArticulo").HeaderText = "Cod.Artículo"
        Grd_Detalles.Columns("Descripcion").HeaderText = "Descripción"
        Grd_Detalles.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Detalles.Columns("CantidadPiezasDevueltas").HeaderText = "Cantidad Devuelta"
        Grd_Detalles.Columns("CantidadDespachada").HeaderText = "Cantidad Despachada"
        Grd_Detalles.Columns("Serial").HeaderText = "Serial"
        Grd_Detalles.Columns("IMEI").HeaderText = "IMEI"

        Grd_Detalles.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Detalles.Columns("CantidadPiezasDevueltas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Detalles.Columns("CantidadDespachada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The decimal count comes from configuration. Example: 2 gives "N2", so 1234.5 shows with
        ' two decimals and group separators in the current culture.
        Grd_Detalles.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Detalles.Columns("CantidadPiezasDevueltas").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Detalles.Columns("CantidadDespachada").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)


        ' Same fill-or-fixed rule as DarFormato, applied to Descripcion.
        Dim AnchoColumnas = Grd_Detalles.Columns.OfType(Of DataGridViewColumn)().Where(Function(Column) Column.Visible).[Select](Function(Column) Column).Sum(Function(c) c.Width)

        If Grd_Detalles.Width > AnchoColumnas Then
            Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Detalles.Columns("Descripcion").Width = 300
        End If

    End Sub

    ''' <summary>
    ''' Values other than Advertencia and Exito do nothing. Me.Mensaje is the banner control, not
    ''' the parameter of the same name.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Warnings stay 10 seconds and successes 5; Start restarts the countdown if a
                ' banner is already showing.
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

    ''' <summary>
    ''' The first tick hides the banner and stops the timer, so each message is shown once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
