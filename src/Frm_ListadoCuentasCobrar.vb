' Lists credit invoices that are still awaiting collection in a grid, filtered by cash register or
' by client RIF, by an optional date range and by seller, and totals the bolívar and USD amounts.
' On load the form fills the combos, resets the controls and binds a default listing. The Aceptar
' button validates the choices, queries into `datos`, binds and formats the grid, then
' AplicarFiltros swaps in a seller-filtered DataView over the same table and total sums whatever
' rows are visible. `datos` is shared by the query, the filter and the print path, and `loaded`
' holds back the resize and seller handlers until Load has bound the grid.
Imports System.Globalization

Public Class Frm_ListadoCuentasCobrar
    ''' <summary>
    ''' Holds the DataSet from the latest query. AplicarFiltros always builds its view from
    ''' Tables(0), and Btn_Imprimir copies it whole when the grid is not bound to a DataView.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' Assigned only in the specific-range branch of Btn_Aceptar_Click; the all-dates queries still
    ''' pass them, together with a False flag.
    ''' </summary>
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Working copies of the picker values, compared for order before any query runs.
    ''' </summary>
    Dim fecha1 As Date, fecha2 As Date
    ''' <summary>
    ''' Stays False until the end of Load. Setting SelectedIndex in LlenarCombo raises
    ''' SelectedIndexChanged, and Resize can fire during construction, so both handlers check this
    ''' flag and skip filtering and formatting while the grid has no columns yet.
    ''' </summary>
    Dim loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click

        ' This counts the rows of the current view, so a seller filter that matches nothing also
        ' blocks printing.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The splash opened here is closed at the end through CerrarSplashRobusto, and any error
        ' from that close is ignored.
        Show_Progress(msg_loading, 30)
        ' The report data and report name are set before ReportsLaunch is shown.
        Data_Reporte = Nothing
        Reporte = "ListadoVentasPorCobrar"

        Dim table As DataTable
        Dim Datos_Temporal As New DataSet

        ' After AplicarFiltros the source is a DataView; after Load or LimpiarControles it is the
        ' raw DataTable.
        Dim data = Data_Auditoria.DataSource
        Dim NameDataSource As String = data.GetType.Name

        ' ToTable keeps only the rows that pass the view's RowFilter and names the new table
        ' "Table", so the report shows the same rows as the screen. Otherwise the whole unfiltered
        ' `datos` is copied.
        If data.GetType.Name = "DataView" Then
            table = New DataTable
            table = CType(data, DataView).ToTable("Table")

            Datos_Temporal.Tables.Add(table)
        Else
            Datos_Temporal = datos.Copy
        End If

        ' Copying gives the report its own snapshot, which is not affected when the next query
        ' clears `datos.Tables`.
        Data_Reporte = Datos_Temporal.Copy
        ' An open report window is closed and shown again instead of being brought forward, so it
        ' opens with the data just set.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        Try
            'Cerrar splash de carga 
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub


    Private Sub Frm_Auditoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both pickers start on today, and DateHasta cannot move past today.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today

        ' With this flag on, neither picker can go below the configured date. A value that cannot
        ' be converted makes Convert.ToDateTime throw here.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)

        End If
        ' The combos are filled before LimpiarControles so it can select the first register.
        ' `loaded` is still False, so the seller combo's change event does not filter yet.
        LlenarCombo()
        LimpiarControles()
        FormatearGrid(Data_Auditoria)
        ' The grid must be bound to a table that has the named columns before DarFormato runs,
        ' because DarFormato looks every column up by name.
        datos = Ws.GetListadoFacturasCreditoPorCobrar("", "", True, "1900-01-01", "1900-01-01")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        loaded = True
    End Sub
    Private Sub LlenarCombo()
        Try
            Dim ds1 As New DataSet
            Dim ds2 As New DataSet
            ds1 = Ws.GetCajaSelectAll
            Dim dr As DataRow = ds1.Tables(0).NewRow
            dr.Item("CodCaja") = "TODAS"
            dr.Item("NomCaja") = "TODAS"
            ' InsertAt(…, 0) keeps the catch-all row first whatever order the returned rows have.
            ' Its other columns are left at their defaults.
            ds1.Tables(0).Rows.InsertAt(dr, 0)
            cbo_caja.DataSource = ds1.Tables(0)
            cbo_caja.DisplayMember = Trim(ds1.Tables(0).Columns("NomCaja").ColumnName)
            cbo_caja.ValueMember = Trim(ds1.Tables(0).Columns("CodCaja").ColumnName)
            ' In register mode this selection sends "TODAS" as the register code in Btn_Aceptar's
            ' query.
            cbo_caja.SelectedIndex = 0

            'Vendedores
            ds2 = Ws.GetVendedorSapB1All
            Dim dr2 As DataRow = ds2.Tables(0).NewRow
            dr2.Item("CodigoVendedor") = "TODOS"
            dr2.Item("NombreVendedor") = "TODOS"

            ds2.Tables(0).Rows.InsertAt(dr2, 0)
            Cbo_Vendedor.DataSource = ds2.Tables(0)
            Cbo_Vendedor.DisplayMember = Trim(ds2.Tables(0).Columns("NombreVendedor").ColumnName)
            Cbo_Vendedor.ValueMember = Trim(ds2.Tables(0).Columns("CodigoVendedor").ColumnName)
            ' This raises SelectedIndexChanged, and the `loaded` guard makes that a no-op during
            ' Load.
            Cbo_Vendedor.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to its default state: specific dates set to today, search by register on
    ''' the first entry, client inputs off and totals at zero. It then rebinds the grid to the
    ''' default listing. Load, the Salir button and the no-results path of Btn_Aceptar all use it.
    ''' </summary>
    Private Sub LimpiarControles()
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Data_Auditoria.DataSource = Nothing
        Rb_FechaEspec.Checked = True
        Rb_FechaTodas.Checked = False
        Rd_Caja.Checked = True
        Rd_cliente.Checked = False
        ' The guard matters when LlenarCombo failed and left the combo empty, because selecting
        ' index 0 of an empty list throws.
        If cbo_caja.Items.Count > 0 Then cbo_caja.SelectedIndex = 0
        Cmb_Prefijo.SelectedIndex = -1
        cbo_caja.Enabled = True
        Cmb_Prefijo.Enabled = False
        Txt_RifCliente.Enabled = False
        Btn_Busqueda.Enabled = False
        Txt_RifCliente.Text = ""
        ' FormatNumber uses the current culture, while total() formats with fixed es-VE and en-US
        ' cultures.
        Txt_Total.Text = FormatNumber(0, 2)
        Txt_TotalOM.Text = FormatNumber(0, 2)
        Txt_Restante.Text = FormatNumber(0, 2)
        Txt_RestanteOM.Text = FormatNumber(0, 2)
        FormatearGrid(Data_Auditoria)
        datos = Ws.GetListadoFacturasCreditoPorCobrar("", "", True, "1900-01-01", "1900-01-01")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    ''' <summary>
    ''' Salir resets the filters and grid; it does not close the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' The checks run in order, and each failure shows a banner through MensajeLocal and returns
    ''' before `datos` is touched. After a successful query, any exception is shown in a message
    ''' box.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Try

            'Validaciones de componentes.
            If Rb_FechaEspec.Checked = False And Rb_FechaTodas.Checked = False Then
                MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Rb_FechaEspec.Checked = True Then
                fecha1 = DateDesde.Value
                fecha2 = DateHasta.Value
                fechadesde = fecha1
                fechahasta = fecha2

                ' Equal dates pass and give a one-day range.
                If fecha1 > fecha2 Then
                    MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            If Rd_Caja.Checked = False And Rd_cliente.Checked = False Then
                MensajeLocal("Debe seleccionar un método de busqueda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' In register mode the combo's text must be non-empty. Client mode sets SelectedIndex
            ' to -1, which empties that text, but this check does not apply there.
            If Rd_Caja.Checked = True And cbo_caja.Text = "" Then
                MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' Only the RIF text is required; the prefix may be blank.
            If Rd_cliente.Checked = True And Txt_RifCliente.Text = "" Then
                MensajeLocal("Debe seleccionar un cliente", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim ValorCampos As Boolean = (Rd_cliente.Checked = True)

                ' With prefix "V" and text "12345678" this gives "V-12345678", and with no prefix
                ' it gives "-12345678". It is built in both modes but used only by the two client
                ' cases.
                Dim rifCompleto As String = Cmb_Prefijo.Text + "-" + Txt_RifCliente.Text

                ' Drops the previous result just before the new query.
                If datos.Tables.Count > 0 Then
                    datos.Tables.Clear()
                End If

                ' Select Case True runs the first Case whose expression is True. The third
                ' argument is True only for the specific-range cases, and the register cases pass
                ' cbo_caja.SelectedValue (the CodCaja column).
                Select Case True
                    Case (Rd_Caja.Checked = True And Rb_FechaTodas.Checked = True)
                        datos = Ws.GetListadoFacturasCreditoPorCobrar("", cbo_caja.SelectedValue, False, fechadesde, fechahasta)
                    Case (Rd_cliente.Checked = True And Rb_FechaTodas.Checked = True)
                        datos = Ws.GetListadoFacturasCreditoPorCobrar(rifCompleto, "", False, fechadesde, fechahasta)
                    Case (Rd_Caja.Checked = True And Rb_FechaEspec.Checked = True)
                        datos = Ws.GetListadoFacturasCreditoPorCobrar("", cbo_caja.SelectedValue, True, fechadesde, fechahasta)
                    Case (Rd_cliente.Checked = True And Rb_FechaEspec.Checked = True)
                        datos = Ws.GetListadoFacturasCreditoPorCobrar(rifCompleto, "", True, fechadesde, fechahasta)
                End Select

                ' On an empty result the whole form is reset, which re-queries the default listing
                ' and zeroes the totals, before the message is shown.
                If datos.Tables(0).Rows.Count = 0 Then
                    LimpiarControles()
                    MessageBox.Show("No se han encontrado registros", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' The order matters: bind and format the raw table, let AplicarFiltros rebind to a
                ' filtered view of it, then total over the rows that view leaves visible.
                Data_Auditoria.DataSource = datos.Tables(0)
                DarFormato()
                AplicarFiltros()
                total()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub
    ''' <summary>
    ''' Hides every column, then shows a fixed set. NumFactura and NombreVendedorPOS get header text
    ''' but stay hidden. Any column name the result lacks raises an exception in the caller.
    ''' </summary>
    Private Sub DarFormato()

        'Formatear grid y mostrar datos.
        For I = 0 To Data_Auditoria.Columns.Count - 1
            Data_Auditoria.Columns(I).Visible = False
        Next

        Me.Data_Auditoria.Columns("NumTicketFiscal").Visible = True
        Me.Data_Auditoria.Columns("FechaFactura").Visible = True
        Me.Data_Auditoria.Columns("NomCaja").Visible = True
        Me.Data_Auditoria.Columns("CodCliente").Visible = True
        Me.Data_Auditoria.Columns("NomCliente").Visible = True
        Me.Data_Auditoria.Columns("Telefono").Visible = True
        Me.Data_Auditoria.Columns("Direccion").Visible = True
        Me.Data_Auditoria.Columns("NombreVendedorSAP").Visible = True
        Me.Data_Auditoria.Columns("SubTotal").Visible = True
        Me.Data_Auditoria.Columns("MontoDescuentoLinea").Visible = True
        Me.Data_Auditoria.Columns("MontoDescuentoFidel").Visible = True
        Me.Data_Auditoria.Columns("MontoDescuento").Visible = True
        Me.Data_Auditoria.Columns("MontoImpuesto").Visible = True
        Me.Data_Auditoria.Columns("Retencion").Visible = True
        Me.Data_Auditoria.Columns("Total").Visible = True
        Me.Data_Auditoria.Columns("TotalUSD").Visible = True
        Me.Data_Auditoria.Columns("TasaUSD").Visible = True
        Me.Data_Auditoria.Columns("Restante").Visible = True
        Me.Data_Auditoria.Columns("RestanteUSD").Visible = True

        Me.Data_Auditoria.Columns("NumFactura").HeaderText = "N. Factura"
        Me.Data_Auditoria.Columns("NumTicketFiscal").HeaderText = "N. Ticket Fiscal"
        Me.Data_Auditoria.Columns("FechaFactura").HeaderText = "Fecha"
        Me.Data_Auditoria.Columns("NomCaja").HeaderText = "Nombre Caja"
        Me.Data_Auditoria.Columns("CodCliente").HeaderText = "Cédula"
        Me.Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre Cliente"
        Me.Data_Auditoria.Columns("Telefono").HeaderText = "Teléfono"
        Me.Data_Auditoria.Columns("Direccion").HeaderText = "Dirección"
        Me.Data_Auditoria.Columns("NombreVendedorPOS").HeaderText = "Nombre Vendedor"
        Me.Data_Auditoria.Columns("NombreVendedorSAP").HeaderText = "Nombre Vendedor"
        Me.Data_Auditoria.Columns("SubTotal").HeaderText = "SubTotal"
        Me.Data_Auditoria.Columns("MontoDescuentoLinea").HeaderText = "Dcto.en Art."
        Me.Data_Auditoria.Columns("MontoDescuentoFidel").HeaderText = "Dcto. Fidel."
        Me.Data_Auditoria.Columns("MontoDescuento").HeaderText = "Total Dcto."
        Me.Data_Auditoria.Columns("MontoImpuesto").HeaderText = "Monto Impuesto"
        Me.Data_Auditoria.Columns("Retencion").HeaderText = "Monto Retención"
        Me.Data_Auditoria.Columns("Total").HeaderText = "Total"
        Me.Data_Auditoria.Columns("TotalUSD").HeaderText = "Total USD"
        Me.Data_Auditoria.Columns("TasaUSD").HeaderText = "Tasa USD"
        Me.Data_Auditoria.Columns("Restante").HeaderText = "Restante"
        Me.Data_Auditoria.Columns("RestanteUSD").HeaderText = "Restante USD"


        Me.Data_Auditoria.Columns("NomCliente").Width = 300


        Me.Data_Auditoria.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("MontoDescuentoLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("TotalUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Restante").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("RestanteUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Bolívar columns use VenezuelaFormat and the USD columns use en-US, where "C2" turns
        ' 1234.5 into "$1,234.50". The three discount columns use "C" with no precision, so the
        ' provider's default currency decimals apply.
        Me.Data_Auditoria.Columns("SubTotal").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("MontoDescuentoLinea").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("Retencion").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("TotalUSD").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Me.Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Me.Data_Auditoria.Columns("Restante").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Me.Data_Auditoria.Columns("RestanteUSD").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")

        ' FechaFactura has no FormatProvider set, so "d" gives the short date pattern of the
        ' current culture.
        Me.Data_Auditoria.Columns("FechaFactura").DefaultCellStyle.Format = "d"
        Me.Data_Auditoria.Columns("SubTotal").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("MontoDescuentoLinea").DefaultCellStyle.Format = "C"
        Me.Data_Auditoria.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "C"
        Me.Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Format = "C"
        Me.Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("Retencion").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("Total").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("TotalUSD").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("Restante").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("RestanteUSD").DefaultCellStyle.Format = "C2"

        ' Sums the widths of the visible columns. For example, if they total 1800 and the grid is
        ' 1500 wide, NomCliente stays fixed at 300 and the grid scrolls. If the grid were 2000
        ' wide, NomCliente would fill the extra 200. The Resize handler re-runs this check.
        Dim GridWidth As Integer = Data_Auditoria.Columns.OfType(Of DataGridViewColumn).Where(Function(Column) Column.Visible).[Select](Function(Column) Column).Sum(Function(c) c.Width)
        If Data_Auditoria.Width > GridWidth Then
            Me.Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Me.Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Data_Auditoria.Columns("NomCliente").Width = 300
        End If

    End Sub
    ''' <summary>
    ''' Walks the grid's rows, which after AplicarFiltros are only the rows the seller filter
    ''' leaves. Each cell's bound value goes through RemCurSymbol and CDec before it is added, so
    ''' one value that cannot convert aborts the whole sum.
    ''' </summary>
    Private Sub total()
        Dim TRIBUTO As Decimal = 0
        Dim TRIBUTOOM As Decimal = 0
        Dim Restante As Decimal = 0
        Dim RestanteOM As Decimal = 0
        Dim indice As Integer
        For indice = 0 To Data_Auditoria.RowCount - 1
            'Sumatoria de tributos
            TRIBUTO += CDec(RemCurSymbol(Data_Auditoria.Rows(indice).Cells("Total").Value()))
            TRIBUTOOM += CDec(RemCurSymbol(Data_Auditoria.Rows(indice).Cells("TotalUSD").Value()))

            Restante += CDec(RemCurSymbol(Data_Auditoria.Rows(indice).Cells("Restante").Value()))
            RestanteOM += CDec(RemCurSymbol(Data_Auditoria.Rows(indice).Cells("RestanteUSD").Value()))
        Next
        ' Bolívar sums are shown in es-VE currency format and USD sums in en-US, matching the grid
        ' columns.
        Txt_Total.Text = String.Format(New CultureInfo("es-VE"), "{0:C2}", TRIBUTO)
        Txt_TotalOM.Text = String.Format(New CultureInfo("en-US"), "{0:C2}", TRIBUTOOM)

        Txt_Restante.Text = String.Format(New CultureInfo("es-VE"), "{0:C2}", Restante)
        Txt_RestanteOM.Text = String.Format(New CultureInfo("en-US"), "{0:C2}", RestanteOM)
    End Sub

    ''' <summary>
    ''' Enter moves focus to DateDesde, the first step of the keyboard chain register → DateDesde →
    ''' DateHasta → Aceptar.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            Me.DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' PerformClick runs the full validation and query, just as a mouse click would.
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' The parameter Mensaje hides the banner control of the same name, hence Me.Mensaje.
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds; any other
    ''' Tipo shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Int32)
        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia
                '(Error)
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                '(Bien)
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
    ''' The timer stops on its first tick, so each message is hidden once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The search form is shown modeless, so this handler returns at once without reading any
    ''' choice back.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim BuscarCliente As New Frm_Busqueda
        BuscarCliente.StartPosition = FormStartPosition.CenterScreen
        BuscarCliente.Caso = "BUSCARCLIENTEVENTASPORCOBRAR"
        BuscarCliente.Text = "Buscar cliente"
        BuscarCliente.Lbl_Buscar.Text = "Código/Nombre"
        BuscarCliente.Show()
        BuscarCliente.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Entering specific-range mode re-enables both pickers and resets them to today.
    ''' </summary>
    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Rb_FechaEspec.Checked = True Then
            DateDesde.Enabled = True
            DateHasta.Enabled = True
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
        End If
    End Sub

    ''' <summary>
    ''' The pickers are disabled and reset. In this mode Btn_Aceptar does not copy them into
    ''' fechadesde or fechahasta.
    ''' </summary>
    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Rb_FechaTodas.Checked = True Then
            DateDesde.Enabled = False
            DateHasta.Enabled = False
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
        End If
    End Sub

    ''' <summary>
    ''' Client mode clears the register selection and turns on the prefix, the RIF box and the
    ''' search button with empty text.
    ''' </summary>
    Private Sub Rd_cliente_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_cliente.CheckedChanged
        If Rd_cliente.Checked = True Then
            cbo_caja.Enabled = False
            cbo_caja.SelectedIndex = -1
            Cmb_Prefijo.Enabled = True
            Txt_RifCliente.Enabled = True
            Btn_Busqueda.Enabled = True
            Txt_RifCliente.Text = ""
            lbl_nomcliente.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The Items.Count guard protects the index-0 selection when the register combo is empty.
    ''' </summary>
    Private Sub Rd_Caja_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_Caja.CheckedChanged
        If Rd_Caja.Checked = True Then
            cbo_caja.Enabled = True
            If cbo_caja.Items.Count > 0 Then cbo_caja.SelectedIndex = 0
            Cmb_Prefijo.Enabled = False
            Txt_RifCliente.Enabled = False
            Btn_Busqueda.Enabled = False
            Txt_RifCliente.Text = ""
            lbl_nomcliente.Text = ""
        End If
    End Sub

    Private Sub Txt_RifCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_RifCliente.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    ''' <summary>
    ''' Formatting runs again on resize so NomCliente's fill-or-fixed choice follows the new grid
    ''' width. Errors are ignored, and nothing runs before Load completes.
    ''' </summary>
    Private Sub Frm_ListadoCuentasCobrar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If (loaded) Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a new DataView over `datos.Tables(0)` on every call, so filters never stack. An empty
    ''' filter string leaves every row visible. If `datos` has no table, the exception is shown in a
    ''' message box.
    ''' </summary>
    Private Sub AplicarFiltros()
        Try
            Dim Filtrocliente As New DataView
            Dim FiltroArticulo As String = String.Empty
            Filtrocliente.Table = datos.Tables(0)
            Dim NombreVendedor As String = ""
            Dim Filtro = ""

            If Cbo_Vendedor.SelectedIndex > 0 Then
                NombreVendedor = Cbo_Vendedor.SelectedValue
                ' Compared by equality, so only quotes are doubled.
                If NombreVendedor.Contains("'") Then
                    NombreVendedor = NombreVendedor.Replace("'", "''")
                End If
                Filtro += String.Format(" CodigoVendedorSAP = '{0}'", NombreVendedor)
            End If
            Filtrocliente.RowFilter = Filtro
            'La data que se usa para mostrar el reporte se carga en el global datos 
            Data_Auditoria.DataSource = Filtrocliente
            Data_Auditoria.Update()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

    End Sub

    ''' <summary>
    ''' Changing the seller filters the rows already loaded and recomputes the totals without a new
    ''' query.
    ''' </summary>
    Private Sub Cbo_Vendedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Vendedor.SelectedIndexChanged
        If (loaded) Then
            AplicarFiltros()
            total()
        End If
    End Sub

    ''' <summary>
    ''' Re-filters the loaded rows only when `loaded` is set; totals are not recomputed here.
    ''' </summary>
    Private Sub Cbo_Ciudad_SelectedIndexChanged(sender As Object, e As EventArgs)
        If (loaded) Then
            AplicarFiltros()
        End If
    End Sub

    ''' <summary>
    ''' Same guarded re-filter as the handler above, also without recomputing totals.
    ''' </summary>
    Private Sub Cbo_ZonaVenta_SelectedIndexChanged(sender As Object, e As EventArgs)
        If (loaded) Then
            AplicarFiltros()
        End If
    End Sub

End Class
