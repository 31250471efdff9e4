''' <summary>
''' Loads overdue credit invoices from the Ws service into the Data_Auditoria grid, sums bolívar
''' (es-VE) and USD amounts for the rows on screen, and passes those rows to the report viewer. Load
''' sets the date limits, fills the salesperson combo, runs a first Consultar and DarFormato, and
''' only then sets loaded. Btn_Aceptar checks the date range and builds the client id. It then calls
''' Consultar to replace datos and bind its first table, DarFormato to lay out the columns,
''' AplicarFiltros to wrap that table in a salesperson DataView, and total to sum the rows left
''' visible. The field datos holds the last raw result, and the grid's DataSource is either that
''' table or a DataView over it. Btn_Imprimir copies whichever of the two the grid shows into
''' Data_Reporte.
''' </summary>
Public Class Frm_ListadoFacturasPlazoVencido
    ''' <summary>
    ''' Holds the last DataSet returned by Consultar. Its Tables(0) is what AplicarFiltros filters
    ''' and what Btn_Imprimir copies whole when the grid is not bound to a DataView.
    ''' </summary>
    Dim datos As DataSet = New DataSet

    ''' <summary>
    ''' These are assigned only when Rb_FechaEspec is checked. With Rb_FechaTodas they keep their
    ''' previous values (DateTime.MinValue before any search) and are still passed to Consultar
    ''' alongside FechaEspec False.
    ''' </summary>
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime

    ''' <summary>
    ''' Stays False until the end of Load, so the Resize and Cbo_Vendedor handlers do nothing while
    ''' the form is still being built.
    ''' </summary>
    Dim loaded As Boolean = False
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Counts grid rows, so after a salesperson filter only the filtered rows count; an empty
        ' filter result also blocks printing.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        ' Data_Reporte and Reporte are shared with ReportsLaunch, which reads the report name and
        ' its data from them.
        Data_Reporte = Nothing

        Reporte = "ListadoFacturaPlazoPagoVencido"

        Dim Data_ReportAux As DataSet = New DataSet

        Dim origenDatos As Object = Data_Auditoria.DataSource

        Dim NombreClase As String = origenDatos.GetType().Name

        ' A DataView is bound once AplicarFiltros has run. ToTable copies only the rows that pass
        ' its RowFilter into a table named "Table", so the report matches the grid. Otherwise the
        ' whole unfiltered datos is copied.
        If origenDatos.GetType().Name = "DataView" Then
            Dim dtVista As DataTable = New DataTable
            dtVista = DirectCast(origenDatos, DataView).ToTable("Table").Copy
            Data_ReportAux.Tables.Add(dtVista)
        Else
            Data_ReportAux = datos.Copy
        End If

        ' The report gets its own copy, so a later Consultar or filter change does not alter data
        ' the viewer already holds.
        Data_Reporte = Data_ReportAux.Copy

        ' An already created viewer is closed and shown again so that it opens with the new
        ' Data_Reporte.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' A failure while closing the splash is swallowed so that it cannot abort printing after
        ' the viewer is up.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Frm_ListadoFacturasPlazoVencido_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.DateDesde.Value = Date.Today
        Me.DateHasta.Value = Date.Today

        ' The end date cannot be in the future. When FiltroSENIAT is on, neither picker can go
        ' earlier than the configured FechaFiltroSENIAT.
        Me.DateHasta.MaxDate = Date.Today
        If Globales.ConfigPOS.FiltroSENIAT Then
            Me.DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            Me.DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' LimpiarControles binds an initial result and formats the grid. LlenarCombo sets
        ' SelectedIndex 0 while loaded is still False, so that selection does not trigger
        ' AplicarFiltros.
        LimpiarControles()

        LlenarCombo()

        FormatearGrid(Data_Auditoria)

        ' Passes cliente empty, FechaEspec True and both dates at 1900-01-01. DarFormato, called
        ' next, needs the columns of whatever table this returns.
        Consultar("", True, CDate("1900-01-01"), CDate("1900-01-01"))

        DarFormato()

        loaded = True

    End Sub

    Private Sub LlenarCombo()

        Try
            Dim dst_Pro As New DataSet
            dst_Pro = Ws.GetVendedorSapB1All
            Dim dr As DataRow = dst_Pro.Tables(0).NewRow()
            dr("CodigoVendedor") = "TODOS"
            dr("NombreVendedor") = "TODOS"
            dst_Pro.Tables(0).Rows.InsertAt(dr, 0)
            Me.Cbo_Vendedor.DataSource = dst_Pro.Tables(0)
            ' Trim over ColumnName simply yields "NombreVendedor" and "CodigoVendedor" as the
            ' display and value members.
            Me.Cbo_Vendedor.DisplayMember = Trim(dst_Pro.Tables(0).Columns("NombreVendedor").ColumnName)
            Me.Cbo_Vendedor.ValueMember = Trim(dst_Pro.Tables(0).Columns("CodigoVendedor").ColumnName)
            Me.Cbo_Vendedor.SelectedIndex = 0


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

    End Sub

    ''' <summary>
    ''' Unchecks both date options, so Btn_Aceptar refuses to search until one is chosen again. It
    ''' also reloads the initial result, leaving the grid bound to the raw table.
    ''' </summary>
    Private Sub LimpiarControles()
        Try

            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today

            Me.Data_Auditoria.DataSource = Nothing

            Me.Rb_FechaEspec.Checked = False
            Me.Rb_FechaTodas.Checked = False
            ' SelectedIndex -1 empties the prefix, which is the first part of the client id built
            ' in Btn_Aceptar.
            Me.Cmb_Prefijo.SelectedIndex = -1

            Me.Cmb_Prefijo.Enabled = True
            Me.Txt_RifCliente.Enabled = True
            Me.Txt_RifCliente.Text = ""

            ' Totals restart at 0.00 because the grid is about to hold a fresh, unfiltered result.
            Me.Txt_Total.Text = FormatNumber(0, 2)
            Me.Txt_TotalOM.Text = FormatNumber(0, 2)
            Me.Txt_Restante.Text = FormatNumber(0, 2)
            Me.Txt_RestanteOM.Text = FormatNumber(0, 2)

            FormatearGrid(Data_Auditoria)

            ' The grid is rebound to Tables(0) directly, so any salesperson DataView is dropped
            ' even though Cbo_Vendedor keeps its selection.
            Consultar("", True, CDate("1900-01-01"), CDate("1900-01-01"))

            DarFormato()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        ' The exit button resets the form instead of closing it.
        LimpiarControles()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try
            If Rb_FechaEspec.Checked = False And Rb_FechaTodas.Checked = False Then
                MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Rb_FechaEspec.Checked = True Then

                fechadesde = Me.DateDesde.Value
                fechahasta = Me.DateHasta.Value

                ' Example: from the 10th to the 5th of the same month shows the warning and skips
                ' the query, leaving the grid as it was.
                If fechadesde > fechahasta Then
                    MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            ' Empties the previous result before the new query, although Consultar assigns a new
            ' DataSet to datos anyway.
            If datos.Tables.Count > 0 Then
                datos.Tables.Clear()
            End If

            Dim cliente As String
            cliente = ""

            ' With no number the search covers all clients. Otherwise prefix and number are joined
            ' with a hyphen, e.g. prefix "P" and "123" give "P-123"; an empty prefix gives "-123".
            If Txt_RifCliente.Text = "" Then
                cliente = ""

            Else
                cliente = Me.Cmb_Prefijo.Text + "-" + Txt_RifCliente.Text
            End If

            ' Order matters. Consultar rebinds the raw table, DarFormato needs its columns,
            ' AplicarFiltros reapplies the salesperson filter, and total sums the rows left
            ' visible. Any exception here is reported with a message.
            Consultar(cliente, Rb_FechaEspec.Checked, fechadesde, fechahasta)

            DarFormato()

            AplicarFiltros()

            total()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces datos with the service result and binds its first table straight to the grid. This
    ''' discards any DataView set by AplicarFiltros, which is why callers filter again afterwards.
    ''' </summary>
    Private Sub Consultar(ByVal cliente As String, FechaEspec As Boolean, fechadesde As DateTime, fechahasta As DateTime)
        datos = Ws.GetListadoFacturasCreditoPlazoVencido(cliente, FechaEspec, fechadesde, fechahasta)

        Data_Auditoria.DataSource = datos.Tables(0)

    End Sub

    ''' <summary>
    ''' Hides every column, then re-shows a fixed list by name. Each listed name must exist in the
    ''' bound table, or the lookup raises an exception that reaches the caller.
    ''' </summary>
    Private Sub DarFormato()
        Dim cont As Integer
        For cont = 0 To Data_Auditoria.Columns.Count - 1
            Data_Auditoria.Columns(cont).Visible = False
        Next

        Data_Auditoria.Columns("NumTicketFiscal").Visible = True

        Data_Auditoria.Columns("FechaFactura").Visible = True
        Data_Auditoria.Columns("NomCaja").Visible = True

        Data_Auditoria.Columns("CodCliente").Visible = True
        Data_Auditoria.Columns("NomCliente").Visible = True
        Data_Auditoria.Columns("Telefono").Visible = True
        Data_Auditoria.Columns("Direccion").Visible = True

        Data_Auditoria.Columns("NombreVendedorSAP").Visible = True

        Data_Auditoria.Columns("SubTotal").Visible = True
        Data_Auditoria.Columns("MontoDescuentoLinea").Visible = True
        Data_Auditoria.Columns("MontoDescuentoFidel").Visible = True
        Data_Auditoria.Columns("MontoDescuento").Visible = True
        Data_Auditoria.Columns("MontoImpuesto").Visible = True
        Data_Auditoria.Columns("Retencion").Visible = True
        Data_Auditoria.Columns("Total").Visible = True
        Data_Auditoria.Columns("TotalUSD").Visible = True
        Data_Auditoria.Columns("TasaUSD").Visible = True
        Data_Auditoria.Columns("Pendiente").Visible = True
        Data_Auditoria.Columns("PendienteUSD").Visible = True

        Data_Auditoria.Columns("CantDiasCredito").Visible = True
        Data_Auditoria.Columns("FechaVencimiento").Visible = True
        Data_Auditoria.Columns("DiasRetrazo").Visible = True

        'RENOMBRAR CABECERAS
        Data_Auditoria.Columns("NumFactura").HeaderText = "N. Factura"
        Data_Auditoria.Columns("NumTicketFiscal").HeaderText = "N. Ticket Fiscal"
        Data_Auditoria.Columns("FechaFactura").HeaderText = "Fecha"
        Data_Auditoria.Columns("NomCaja").HeaderText = "Nombre Caja"

        Data_Auditoria.Columns("CodCliente").HeaderText = "Cédula"
        Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre Cliente"
        Data_Auditoria.Columns("Telefono").HeaderText = "Teléfono"
        Data_Auditoria.Columns("Direccion").HeaderText = "Dirección"

        Data_Auditoria.Columns("NombreVendedorPOS").HeaderText = "Nombre Vendedor"
        Data_Auditoria.Columns("NombreVendedorSAP").HeaderText = "Nombre Vendedor"

        Data_Auditoria.Columns("SubTotal").HeaderText = "SubTotal"
        Data_Auditoria.Columns("MontoDescuentoLinea").HeaderText = "Dcto.en Art."
        Data_Auditoria.Columns("MontoDescuentoFidel").HeaderText = "Dcto. Fidel."
        Data_Auditoria.Columns("MontoDescuento").HeaderText = "Total Dcto."
        Data_Auditoria.Columns("MontoImpuesto").HeaderText = "Monto Impuesto"
        Data_Auditoria.Columns("Retencion").HeaderText = "Monto Retención"
        Data_Auditoria.Columns("Total").HeaderText = "Total"
        Data_Auditoria.Columns("TotalUSD").HeaderText = "Total USD"
        Data_Auditoria.Columns("TasaUSD").HeaderText = "Tasa USD"
        Data_Auditoria.Columns("Pendiente").HeaderText = "Pendiente"
        Data_Auditoria.Columns("PendienteUSD").HeaderText = "Pendiente USD"


        Data_Auditoria.Columns("CantDiasCredito").HeaderText = "Dias de Credito"
        Data_Auditoria.Columns("FechaVencimiento").HeaderText = "Fecha de Vencimiento"
        Data_Auditoria.Columns("DiasRetrazo").HeaderText = "Dias de Retrazo"

        'AJUSTAR ANCHO
        Data_Auditoria.Columns("NomCliente").Width = 300

        'ALINEAR DATOS
        Data_Auditoria.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoDescuentoLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Pendiente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PendienteUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("CantDiasCredito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DiasRetrazo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Bolívar amounts use VenezuelaFormat and the USD columns use en-US, so the "C2" format
        ' below renders each one with its own currency symbol and separators.
        Data_Auditoria.Columns("SubTotal").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("MontoDescuentoLinea").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("Retencion").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("TotalUSD").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Data_Auditoria.Columns("Pendiente").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Data_Auditoria.Columns("PendienteUSD").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")


        ' "d" shows only the short date, in the cell's culture, without the time.
        Data_Auditoria.Columns("FechaFactura").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"

        ' "N0" shows day counts as whole numbers with group separators.
        Data_Auditoria.Columns("CantDiasCredito").DefaultCellStyle.Format = "N0"
        Data_Auditoria.Columns("DiasRetrazo").DefaultCellStyle.Format = "N0"

        Data_Auditoria.Columns("SubTotal").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoDescuentoLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Retencion").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Total").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalUSD").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Pendiente").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PendienteUSD").DefaultCellStyle.Format = "C2"

        ' Sums the widths of the visible columns only. Example: a grid 1200 wide with visible
        ' columns totalling 1000 lets NomCliente fill the spare 200; otherwise it stays at 300 and
        ' the grid scrolls.
        Dim totalColumnsWidth = Data_Auditoria.Columns().OfType(Of DataGridViewColumn)().Where(Function(Column) Column.Visible).[Select](Function(Column) Column).Sum(Function(c) c.Width)

        If Data_Auditoria.Width > totalColumnsWidth Then
            Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomCliente").Width = 300
        End If

    End Sub

    ''' <summary>
    ''' Adds the Total, TotalUSD, Pendiente and PendienteUSD cell values over every grid row. When a
    ''' DataView is bound, only filtered rows are summed. Each value goes through CStr and
    ''' RemCurSymbol before CDec.
    ''' </summary>
    Private Sub total()

        ' Nothing for a Decimal is 0, so each sum starts at zero.
        Dim Total_BSF As Decimal = Nothing
        Dim Total_USD As Decimal = Nothing

        Dim TotalR_BSF As Decimal = Nothing
        Dim TotalR_USD As Decimal = Nothing


        For Item As Integer = 0 To Data_Auditoria.RowCount - 1

            Total_BSF = Total_BSF + CDec(RemCurSymbol(CStr(Data_Auditoria.Rows(Item).Cells("Total").Value)))
            Total_USD = Total_USD + CDec(RemCurSymbol(CStr(Data_Auditoria.Rows(Item).Cells("TotalUSD").Value)))


            TotalR_BSF = TotalR_BSF + CDec(RemCurSymbol(CStr(Data_Auditoria.Rows(Item).Cells("Pendiente").Value)))
            TotalR_USD = TotalR_USD + CDec(RemCurSymbol(CStr(Data_Auditoria.Rows(Item).Cells("PendienteUSD").Value)))

        Next

        ' Bolívar totals are written in es-VE currency format and USD totals in en-US, matching
        ' the currencies of the grid's columns.
        Txt_Total.Text =
        String.Format(New Globalization.CultureInfo("es-VE"), "{0:C2}", Total_BSF)

        Txt_TotalOM.Text =
      String.Format(New Globalization.CultureInfo("en-US"), "{0:C2}", Total_USD)

        Txt_Restante.Text =
       String.Format(New Globalization.CultureInfo("es-VE"), "{0:C2}", TotalR_BSF)

        Txt_RestanteOM.Text =
      String.Format(New Globalization.CultureInfo("en-US"), "{0:C2}", TotalR_USD)


    End Sub

    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter chains the date fields: DateDesde moves focus to DateHasta, and DateHasta triggers the
    ''' search.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()

        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            ' PerformClick goes through the same validation as a mouse click on Btn_Aceptar.
            Me.Btn_Aceptar.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Shows the Mensaje banner: red for Advertencia, hidden after 10000 ms, and green for Exito,
    ''' hidden after 5000 ms. Any other Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Dim Tiempo As Integer

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' Mensajes de error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Tiempo = 10000
                Timer1.Interval = Tiempo
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' Mensajes informativos
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Tiempo = 5000
                Timer1.Interval = Tiempo
                Timer1.Start()
        End Select

    End Sub


    ''' <summary>
    ''' Stopping on the first tick makes each message a one-shot display until MensajeLocal starts
    ''' the timer again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The search form is opened with Show, so this method returns at once and reads nothing back
    ''' from it. Caso tells Frm_Busqueda which search to run.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click

        Dim Frm_Busq As New Frm_Busqueda

        Frm_Busq.StartPosition = FormStartPosition.CenterScreen

        Frm_Busq.Caso = "BUSCAR_CLIENTE_FACTURAS_VENCIDAS"
        Frm_Busq.Text = "Buscar cliente"
        Frm_Busq.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Busq.Show()
        Frm_Busq.Txt_Filtro.Focus()


    End Sub

    ''' <summary>
    ''' Choosing a specific range enables both pickers and resets them to today.
    ''' </summary>
    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged

        If Rb_FechaEspec.Checked = True Then
            Me.DateDesde.Enabled = True
            Me.DateHasta.Enabled = True
            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today
        End If

    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged

        ' "All dates" disables the pickers. Btn_Aceptar then skips the range check and leaves
        ' fechadesde and fechahasta as they were.
        If Rb_FechaTodas.Checked = True Then
            Me.DateDesde.Enabled = False
            Me.DateHasta.Enabled = False
            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today
        End If

    End Sub

    Private Sub Txt_RifCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_RifCliente.KeyDown

        ' Key filtering for the client number is delegated to SoloNumEntero.
        SoloNumEntero(sender, e)

    End Sub

    ''' <summary>
    ''' After Load, every resize recomputes the layout so the NomCliente fill decision follows the
    ''' new grid width. Errors here are ignored.
    ''' </summary>
    Private Sub Frm_ListadoFacturasPlazoVencido_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a new DataView over datos.Tables(0) on every call and binds it to the grid. An empty
    ''' RowFilter shows every row.
    ''' </summary>
    Private Sub AplicarFiltros()
        Try
            Dim dvConsulta As DataView = New DataView
            Dim sortExpression As String
            sortExpression = String.Empty

            dvConsulta.Table = datos.Tables(0)

            Dim cond As String = ""
            Dim cadenaFiltro As String = ""


            If Cbo_Vendedor.SelectedIndex > 0 Then
                Dim dato_buscado As String = CStr(Cbo_Vendedor.SelectedValue)

                ' The value goes inside a quoted RowFilter literal compared by equality, so only
                ' quotes are doubled.
                If dato_buscado.Contains("'") Then
                    dato_buscado = dato_buscado.Replace("'", "''")
                End If

                ' Example: a code O'Neil becomes the filter CodigoVendedorSAP = 'O''Neil'.
                cadenaFiltro += String.Format(" CodigoVendedorSAP = '{0}'", dato_buscado)

            End If

            dvConsulta.RowFilter = cadenaFiltro

            ' Binding the DataView is what Btn_Imprimir later detects, so that it prints only the
            ' filtered rows.
            Me.Data_Auditoria.DataSource = dvConsulta
            Me.Data_Auditoria.Update()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Cbo_Vendedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Vendedor.SelectedIndexChanged

        ' Until Load finishes this does nothing. After that, each selection refilters the current
        ' datos without a new query and then recalculates the totals.
        If loaded Then
            AplicarFiltros()
            Try
                total()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Clears only the client fields; the grid keeps its current rows until the next search.
    ''' </summary>
    Private Sub Btn_LimpiarCliente_Click(sender As Object, e As EventArgs) Handles Btn_LimpiarCliente.Click
        Me.Cmb_Prefijo.SelectedIndex = -1
        Me.Cmb_Prefijo.Enabled = True
        Me.Txt_RifCliente.Enabled = True
        Me.Txt_RifCliente.Text = ""
    End Sub

End Class
