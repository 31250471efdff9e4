' A sales-listing form that queries a web service (Ws) for sales in a date range, filtered by cash
' box, currency, fiscal type, payment condition, cashier and shift, and shows them in a main grid
' with totals below. A click on Btn_Aceptar validates the filters, clears the grids and starts an
' asynchronous query. CargarListado receives the result into dsListadoVentas, lays out the grid
' and fills the total boxes. Selecting a row loads that document's item lines into data_linea1 and
' its payments into datalinea2. The shared state is dsListadoVentas, the date strings set by
' ValidarFechaMayor and the Moneda text, which picks en-US or VenezuelaFormat for every currency
' value.
Imports DevComponents.DotNetBar
Public Class Frm_ListaVentas
    ''' <summary>
    ''' Holds the current sales result. It is replaced by ConsultarVentas and CargarListado, and its
    ''' tables are cleared by LimpiarDataSet. TotalizarVentas, the grid layout and printing all read
    ''' its "ListadoVentas" table.
    ''' </summary>
    Private dsListadoVentas As New DataSet
    ''' <summary>
    ''' Holds the extra discount rows that TotalizarVentas fetches, which are added to the discount
    ''' total only for ranges starting before a fixed cutoff date.
    ''' </summary>
    Private dsListadoVentasDescuento As New DataSet
    Private fechadesde, fechahasta As Date
    ''' <summary>
    ''' Written only by ValidarFechaMayor, in yyyy-MM-dd form, and then read by the asynchronous
    ''' query and by TotalizarVentas. Those readers therefore see the last range that passed
    ''' validation.
    ''' </summary>
    Private sFechaDesde As String
    Private sFechaHasta As String
    ''' <summary>
    ''' Set just before printing to the text "Desde &lt;from&gt; hasta &lt;to&gt;" taken from the
    ''' two date inputs.
    ''' </summary>
    Public str_Periodo As String
    ''' <summary>
    ''' Sum of the widths of the visible main-grid columns, computed once at load.
    ''' AutoAjustarColumnas compares it with the grid width to decide whether NombreCliente fills
    ''' the leftover space.
    ''' </summary>
    Private AnchoColumnasGrillaPrincipal As Decimal
    Private AnchoColumnasGrillaLine As Decimal
    Private AnchoColumnasGrillaCobro As Decimal

    ''' <summary>
    ''' Guards the Resize handler so column fitting only runs once Load has started; Load sets it as
    ''' its first step.
    ''' </summary>
    Private Loaded As Boolean = False
    Private Tipo As String
    Private TipoCondicionPago As String

    ''' <summary>
    ''' Compared only with "USD": that value selects en-US formatting, and any other text selects
    ''' VenezuelaFormat. It is refreshed from cmb_Moneda on load and on each query.
    ''' </summary>
    Public Moneda As String

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Checks the grid's rows, not the dataset, so an unbound or empty grid blocks printing.
        If Me.gridListadoVentas.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        str_Periodo = "Desde " + DateDesde.Text + " hasta " + DateHasta.Text
        Globales.Show_Progress(msg_loading, 30)
        ' The report is driven by the shared Reporte name and Data_Reporte data. A copy of the
        ' dataset is handed over, so later clearing of dsListadoVentas by LimpiarDataSet does not
        ' empty the report's data.
        Data_Reporte = Nothing
        Reporte = "VentasGeneral"
        Data_Reporte = dsListadoVentas.Copy
        ' If the report form already exists it is closed and shown again, so it is opened afresh
        ' after Reporte and Data_Reporte are set.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' The progress splash shown above is closed here. Any failure while closing it is ignored
        ' so that the print action itself does not raise an error.
        Try
            Call CerrarSplashRobusto()
        Catch

        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set first, so any Resize raised while the grids are being built already runs
        ' AutoAjustarColumnas; that method swallows its own errors.
        Loaded = True
        ' The grids get their shared formatting before any data is bound. The combos are filled
        ' before Moneda is read, because Moneda depends on cmb_Moneda having a selected item.
        FormatearGrid(Me.gridListadoVentas)
        FormatearGrid(Me.data_linea1)
        FormatearGrid(Me.datalinea2)
        LlenarComboTipoFiscal()
        LlenarComboCondicionPago()
        LlenarComboMoneda()
        LlenarComboCaja()
        LlenarComboFormatoReporte()

        Moneda = cmb_Moneda.Text

        Me.DateDesde.Value = Date.Today()
        Me.DateHasta.Value = Date.Today()

        'Inicio:Establecer fecha inferior para el filtro del informe
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        'Fin

        ConsultarVentas(Date.Today(), Date.Today(), "00000", "", "1", "2", "", "-1")
        Dim ds_Detalle = New DataSet
        ' The detail grids are bound with fixed arguments so that their columns exist before
        ' darformatoLinea and DarFormatoCobro look them up by name. Those formatters throw if a
        ' named column is missing.
        ds_Detalle = Ws.GetDetalleListaVentasGeneral("1", "1", "1", "1", "")
        Me.data_linea1.DataSource = ds_Detalle.Tables(0)
        Call darformatoLinea()
        Dim ds_pago = New DataSet
        ds_pago = Ws.GetCobrosSeleccion("1", "1", "1900-01-01", "")
        Me.datalinea2.DataSource = ds_pago.Tables(0)
        Call DarFormatoCobro()

        Me.gridListadoVentas.DataSource = dsListadoVentas.Tables("ListadoVentas")

        ' The layout must run before the width loops, because the loops sum only the columns that
        ' the layout leaves visible.
        PrepararGrillaPrincipal()

        ' Adds up the visible column widths of each grid once. For example, three visible columns
        ' of 100, 230 and 80 give 410 for that grid; AutoAjustarColumnas later compares grid
        ' widths against these totals.
        For l As Integer = 0 To (gridListadoVentas.ColumnCount - 1)
            If gridListadoVentas.Columns(l).Visible Then
                AnchoColumnasGrillaPrincipal += gridListadoVentas.Columns(l).Width
            End If
        Next

        For l As Integer = 0 To (data_linea1.ColumnCount - 1)
            If data_linea1.Columns(l).Visible Then
                AnchoColumnasGrillaLine += data_linea1.Columns(l).Width
            End If
        Next

        For l As Integer = 0 To (datalinea2.ColumnCount - 1)
            If datalinea2.Columns(l).Visible Then
                AnchoColumnasGrillaCobro += datalinea2.Columns(l).Width
            End If
        Next

        AutoAjustarColumnas()
    End Sub

    ''' <summary>
    ''' Builds a two-row Display/Value table for the report-format combo: "Resumido" has value "0"
    ''' and "Detallado" has value "1". The first row is selected.
    ''' </summary>
    Private Sub LlenarComboFormatoReporte()
        Dim ds As New DataSet
        ds.Tables.Add()
        ds.Tables(0).Columns.Add("Display", GetType(String))
        ds.Tables(0).Columns.Add("Value", GetType(String))
        ds.Tables(0).Rows.Add("Resumido", "0")
        ds.Tables(0).Rows.Add("Detallado", "1")

        Cbo_FormatoReporte.DataSource = ds.Tables(0)
        Cbo_FormatoReporte.DisplayMember = Trim(ds.Tables(0).Columns("Display").ColumnName)
        Cbo_FormatoReporte.ValueMember = Trim(ds.Tables(0).Columns("Value").ColumnName)
        Cbo_FormatoReporte.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboCondicionPago()
        Dim ds As New DataSet
        ds.Tables.Add()
        ds.Tables(0).Columns.Add("Display", GetType(String))
        ds.Tables(0).Columns.Add("Value", GetType(String))
        ds.Tables(0).Rows.Add("Todos", "2")
        ds.Tables(0).Rows.Add("Contado", "0")
        ds.Tables(0).Rows.Add("A Crédito", "1")

        Cbo_CondicionPago.DataSource = ds.Tables(0)
        Cbo_CondicionPago.DisplayMember = Trim(ds.Tables(0).Columns("Display").ColumnName)
        Cbo_CondicionPago.ValueMember = Trim(ds.Tables(0).Columns("Value").ColumnName)
        Cbo_CondicionPago.SelectedIndex = 0
        If Not ConfigPOS.Modulos.ManejaFacturacionACredito Then
            Label15.Visible() = False
            Cbo_CondicionPago.Visible() = False
        End If
    End Sub


    Private Sub LlenarComboTipoFiscal()
        Dim ds As New DataSet
        ds.Tables.Add()
        ds.Tables(0).Columns.Add("Display", GetType(String))
        ds.Tables(0).Columns.Add("Value", GetType(String))
        ds.Tables(0).Rows.Add("Todos", "2")
        ds.Tables(0).Rows.Add("Fiscal", "0")
        ds.Tables(0).Rows.Add("No Fiscal", "1")

        Cbo_TipoFisacal.DataSource = ds.Tables(0)
        Cbo_TipoFisacal.DisplayMember = Trim(ds.Tables(0).Columns("Display").ColumnName)
        Cbo_TipoFisacal.ValueMember = Trim(ds.Tables(0).Columns("Value").ColumnName)
        Cbo_TipoFisacal.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Loads the cash boxes from the service and inserts a "TODAS" row at position 0, using it as
    ''' both name and code. ObtenerCajaSeleccionada turns that code into an empty string, which is
    ''' sent as the box filter.
    ''' </summary>
    Private Sub LlenarComboCaja()
        Dim ds As New DataSet
        ds = Ws.GetCajaSelectAll
        Dim drTodas = ds.Tables(0).NewRow()
        drTodas.Item("NomCaja") = "TODAS"
        drTodas.Item("CodCaja") = "TODAS"
        ds.Tables(0).Rows.InsertAt(drTodas, 0)

        Cbo_Caja.DataSource = ds.Tables(0)
        Cbo_Caja.DisplayMember = Trim(ds.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(ds.Tables(0).Columns("CodCaja").ColumnName)
        Cbo_Caja.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Only two currencies are offered. "Bs" is selected first, so a fresh form formats amounts
    ''' with VenezuelaFormat.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Despite its name, this handler resets the form instead of closing it. It sets the dates to
    ''' today, clears the filters, zeroes the totals in the current currency format and rebinds all
    ''' three grids with the same fixed base queries used at load.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        Me.DateDesde.Value = Date.Today()
        Me.DateHasta.Value = Date.Today()
        Me.dsListadoVentas.Tables.Clear()
        Me.gridListadoVentas.DataSource = Nothing
        Me.Cbo_Caja.Text = ""
        Me.data_linea1.DataSource = Nothing
        Me.datalinea2.DataSource = Nothing
        ' Each amount box shows 0 formatted as currency with two decimals, using the en-US culture
        ' when Moneda is "USD" and VenezuelaFormat otherwise.
        Me.Txt_SubTotal.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Descuento.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_BaseImponible.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Exento.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Impuesto.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Total.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Facturas.Text = 0
        Me.Txt_Articulos.Text = 0
        Me.Txt_MontoMasAlto.Text = 0D.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_SubTotal.TextAlign = HorizontalAlignment.Right
        Me.Txt_Descuento.TextAlign = HorizontalAlignment.Right
        Me.Txt_Exento.TextAlign = HorizontalAlignment.Right
        Me.Txt_BaseImponible.TextAlign = HorizontalAlignment.Right
        Me.Txt_Impuesto.TextAlign = HorizontalAlignment.Right
        Me.Txt_Total.TextAlign = HorizontalAlignment.Right

        ' Index 1 is "Fiscal" (value "0"). The fiscal combo is hidden again, and Ctrl+T can toggle
        ' it back.
        Me.Cbo_TipoFisacal.SelectedIndex = 1
        Me.Cbo_TipoFisacal.Visible = False
        Me.Lbl_TipoFiscal.Visible = False

        Txt_IdUsuario.Text = ""
        Lbl_nombre.Text = ""
        Txt_Turno.Text = ""

        Me.Cbo_CondicionPago.SelectedIndex = 0

        ' The same base query as at load refills dsListadoVentas, so PrepararGrillaPrincipal below
        ' still finds every column it names.
        ConsultarVentas("1900-01-01", "1900-01-01", "00000", "", "1", "2", "", "-1")

        Dim ds_Detalle = New DataSet
        ds_Detalle = Ws.GetDetalleListaVentasGeneral("1", "1", "1", "1", "")
        Me.data_linea1.DataSource = ds_Detalle.Tables(0)
        Call darformatoLinea()

        PrepararGrillaPrincipal()

        Dim ds_pago = New DataSet
        ds_pago = Ws.GetCobrosSeleccion("1", "1", "1900-01-01", "")
        Me.datalinea2.DataSource = ds_pago.Tables(0)
        Call DarFormatoCobro()
        AutoAjustarColumnas()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        ' Clearing runs before validation, so the old results disappear even when validation then
        ' fails.
        LimpiarDataSet()

        ' AndAlso stops at the first failed check. ValidarFechaMayor runs only after a box is
        ' chosen, and it also stores sFechaDesde and sFechaHasta, which the query below needs.
        If ValidarCampoCaja() AndAlso ValidarFechaMayor() Then
            Moneda = cmb_Moneda.Text
            Tipo = If(IsNothing(Cbo_TipoFisacal.SelectedValue), "2", Cbo_TipoFisacal.SelectedValue)
            TipoCondicionPago = If(IsNothing(Cbo_CondicionPago.SelectedValue), "2", Cbo_CondicionPago.SelectedValue)

            ' A blank shift box sends "-1" as the shift number.
            Dim NroTurno As String = Txt_Turno.Text.Trim()
            If String.IsNullOrWhiteSpace(NroTurno) Then
                NroTurno = "-1"
            End If

            ' The splash shown here stays open until CargarListado or the error path in
            ' ConsultarVentasAsincrono closes it.
            Globales.Show_Progress(msg_loading, 30)

            ConsultarVentasAsincrono(sFechaDesde, sFechaHasta, ObtenerCajaSeleccionada(), Moneda, Tipo, TipoCondicionPago, Txt_IdUsuario.Text, NroTurno)
        End If
    End Sub

    ''' <summary>
    ''' Unbinds all grids, reruns the fixed base queries so the grids keep their columns and layout,
    ''' and then clears the tables of dsListadoVentas. Until CargarListado replaces the dataset,
    ''' Tables("ListadoVentas") returns Nothing.
    ''' </summary>
    Private Sub LimpiarDataSet()
        Me.gridListadoVentas.DataSource = Nothing
        Me.data_linea1.DataSource = Nothing
        Me.datalinea2.DataSource = Nothing
        ConsultarVentas("1900-01-01", "1900-01-01", "00000", "", "1", "2", "", "-1")

        Dim ds_Detalle = New DataSet
        ds_Detalle = Ws.GetDetalleListaVentasGeneral("1", "1", "1", "1", "")
        Me.data_linea1.DataSource = ds_Detalle.Tables(0)
        Call darformatoLinea()

        Dim ds_pago = New DataSet
        ds_pago = Ws.GetCobrosSeleccion("1", "1", "1900-01-01", "")
        Me.datalinea2.DataSource = ds_pago.Tables(0)
        Call DarFormatoCobro()
        Me.gridListadoVentas.DataSource = dsListadoVentas.Tables("ListadoVentas")

        PrepararGrillaPrincipal()
        AutoAjustarColumnas()

        If dsListadoVentas.Tables.Count > 0 Then
            dsListadoVentas.Tables.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Fails when the box combo has no selected value or an empty one, and shows a red warning for
    ''' ten seconds through MensajeLocal.
    ''' </summary>
    Private Function ValidarCampoCaja() As Boolean
        If String.IsNullOrWhiteSpace(Cbo_Caja.SelectedValue) Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rejects a start date later than the end date. For example, a start of the 10th with an end
    ''' of the 5th fails, while equal dates pass. On success it stores both dates as yyyy-MM-dd
    ''' strings for the query and for TotalizarVentas.
    ''' </summary>
    Private Function ValidarFechaMayor() As Boolean
        DateDesde.Focus()
        DateHasta.Focus()

        If DateDesde.Value > DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return False
        Else
            sFechaDesde = DateDesde.Value.ToString("yyyy-MM-dd")
            sFechaHasta = DateHasta.Value.ToString("yyyy-MM-dd")
            Return True
        End If
    End Function

    Private Function ObtenerCajaSeleccionada() As String
        ' Maps the "TODAS" row inserted by LlenarComboCaja to an empty code. Any real box code is
        ' passed through unchanged.
        Return If(Cbo_Caja.SelectedValue = "TODAS", "", Cbo_Caja.SelectedValue)
    End Function

    ''' <summary>
    ''' Synchronous query that replaces dsListadoVentas. Any service exception is swallowed, which
    ''' leaves the previous dataset in place.
    ''' </summary>
    Private Sub ConsultarVentas(ByVal sFechaDesde As Date, ByVal sFechaHasta As Date,
                                ByVal CodCaja As String, ByVal Moneda As String,
                                ByVal TipoFiscal As String, ByVal CondicionPago As String,
                                ByVal Cajero As String, ByVal NroTurno As String)
        Try
            dsListadoVentas = Ws.ConsultarVentasGenerales(sFechaDesde, sFechaHasta, CodCaja,
                                                          Moneda, TipoFiscal, CondicionPago,
                                                          Cajero, NroTurno)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts the service call without blocking the form, passing a new Guid as the user state, and
    ''' attaches CargarListado to the completion event. CargarListado removes that handler when it
    ''' runs, so each query leaves no handler behind after it completes.
    ''' </summary>
    Private Sub ConsultarVentasAsincrono(ByVal sFechaDesde As Date, ByVal sFechaHasta As Date,
                                ByVal CodCaja As String, ByVal Moneda As String,
                                ByVal TipoFiscal As String, ByVal CondicionPago As String,
                                ByVal Cajero As String, ByVal NroTurno As String)
        Try
            'CAAS-34
            Ws.ConsultarVentasGeneralesAsync(sFechaDesde, sFechaHasta, CodCaja, Moneda, TipoFiscal, CondicionPago, Cajero, NroTurno, Guid.NewGuid())
            AddHandler Ws.ConsultarVentasGeneralesCompleted, AddressOf CargarListado
            'Fin CAAS-34
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the asynchronous query completes. It takes the result dataset, rebuilds the grid
    ''' layout and fills every total box. It always detaches itself at the end, whether loading
    ''' succeeded or failed.
    ''' </summary>
    Private Sub CargarListado(ByVal sender As Object, ByVal E As BELRINIA.Servicio.ConsultarVentasGeneralesCompletedEventArgs)
        Try
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            ' For the generated async event arguments, reading Result throws when the call failed.
            ' Control then jumps to the Catch block, which shows E.Error's message.
            dsListadoVentas = E.Result
            gridListadoVentas.DataSource = dsListadoVentas.Tables("ListadoVentas")

            PrepararGrillaPrincipal()

            ' Each step reads the new dsListadoVentas. AutoAjustarColumnas runs last, because
            ' PrepararGrillaPrincipal has just reset which columns are visible.
            TotalizarVentas()
            CalcularNumeroOperaciones()
            ObtenerTotalUnidadesVendidas()
            ObtenerFacturaMasAlta()
            PosicionarCursorEnGrilla()
            AutoAjustarColumnas()
        Catch ex As Exception
            If E.Error IsNot Nothing Then
                MsgBox(E.Error.Message, MsgBoxStyle.Critical)
            End If
        End Try
        'CAAS-34
        RemoveHandler Ws.ConsultarVentasGeneralesCompleted, AddressOf CargarListado
        'Fin CAAS-34
    End Sub

    ''' <summary>
    ''' Binds the main grid, then sets visibility, headers, display order, formats and alignment by
    ''' column name. Every name used here must exist in the bound table, or the lookup yields
    ''' Nothing and the assignment throws.
    ''' </summary>
    Private Sub PrepararGrillaPrincipal()
        Me.gridListadoVentas.DataSource = dsListadoVentas.Tables("ListadoVentas")

        ' Only these columns are shown. Documento, FacturaAfectada, Aplicada, CodigoCaja and
        ' CodApertura still get headers and positions but stay hidden. They keep their values, so
        ' gridConsultaVentas can read Documento, CodigoCaja and CodApertura from the selected row.
        Dim Columnas As New List(Of String) From {"Tipo", "TicketFiscal", "Fecha", "Hora", "CodigoCliente", "NombreCliente", "Cajero", "Vendedor",
                                  "SubTotal", "MontoDescuentoArt", "MontoDescuentoFidel", "MontoDescuentoFormPago", "MontoDescuento", "Exento",
                                  "BaseImponible", "MontoImpuesto", "Retencion", "Total", "TicketFiscalAfectada",
                                  "NombreCaja", "BaseIGTF", "MontoIGTF"}

        ' Hiding everything first means any extra column the service returns stays out of view.
        For Each columna As DataGridViewColumn In gridListadoVentas.Columns
            columna.Visible = False
        Next

        For Each nombre As String In Columnas
            gridListadoVentas.Columns(nombre).Visible = True
        Next

        ' The two IGTF columns are shown by the list above and hidden again when the company does
        ' not use IGTF.
        If (Not ConfigEmpresa.IGTF) Then
            gridListadoVentas.Columns("BaseIGTF").Visible = False
            gridListadoVentas.Columns("MontoIGTF").Visible = False
        End If

        gridListadoVentas.Columns("Tipo").HeaderText = "Tipo documento"
        gridListadoVentas.Columns("Documento").HeaderText = "Num. Doc."
        gridListadoVentas.Columns("TicketFiscal").HeaderText = "Ticket Fiscal"
        gridListadoVentas.Columns("Fecha").HeaderText = "Fecha"
        gridListadoVentas.Columns("Hora").HeaderText = "Hora"
        gridListadoVentas.Columns("CodigoCliente").HeaderText = "Cod. Cliente"
        gridListadoVentas.Columns("NombreCliente").HeaderText = "Nom. Cliente"
        gridListadoVentas.Columns("Vendedor").HeaderText = "Vendedor"
        gridListadoVentas.Columns("SubTotal").HeaderText = "Subtotal"
        gridListadoVentas.Columns("MontoDescuentoArt").HeaderText = "Dcto.en Art."
        gridListadoVentas.Columns("MontoDescuentoFidel").HeaderText = "Dcto.Fidelizacion"
        gridListadoVentas.Columns("MontoDescuentoFormPago").HeaderText = "Dcto.Forma Pago"
        gridListadoVentas.Columns("MontoDescuento").HeaderText = "Total Descuento"
        gridListadoVentas.Columns("Exento").HeaderText = "Exento"
        gridListadoVentas.Columns("BaseImponible").HeaderText = "Base imponible"
        gridListadoVentas.Columns("MontoImpuesto").HeaderText = "Impuesto"
        gridListadoVentas.Columns("Retencion").HeaderText = "Retención"
        gridListadoVentas.Columns("Total").HeaderText = "Total"
        gridListadoVentas.Columns("FacturaAfectada").HeaderText = "Factura afectada"
        gridListadoVentas.Columns("Aplicada").HeaderText = "Doc. Aplicado"
        gridListadoVentas.Columns("CodigoCaja").HeaderText = "Cód. caja"
        gridListadoVentas.Columns("NombreCaja").HeaderText = "Caja"
        gridListadoVentas.Columns("CodApertura").HeaderText = "CodApertura"
        gridListadoVentas.Columns("BaseIGTF").HeaderText = "Base IGTF"
        gridListadoVentas.Columns("MontoIGTF").HeaderText = "Monto IGTF"
        gridListadoVentas.Columns("TicketFiscalAfectada").HeaderText = "Factura afectada"


        ' Display indexes give the left-to-right order on screen regardless of the column order in
        ' the table, and they include the hidden columns.
        gridListadoVentas.Columns("Tipo").DisplayIndex = 0
        gridListadoVentas.Columns("Documento").DisplayIndex = 1
        gridListadoVentas.Columns("TicketFiscal").DisplayIndex = 2
        gridListadoVentas.Columns("Fecha").DisplayIndex = 3
        gridListadoVentas.Columns("Hora").DisplayIndex = 4
        gridListadoVentas.Columns("CodigoCliente").DisplayIndex = 5
        gridListadoVentas.Columns("NombreCliente").DisplayIndex = 6
        gridListadoVentas.Columns("Cajero").DisplayIndex = 7
        gridListadoVentas.Columns("Vendedor").DisplayIndex = 8
        gridListadoVentas.Columns("SubTotal").DisplayIndex = 9
        gridListadoVentas.Columns("MontoDescuentoArt").DisplayIndex = 10
        gridListadoVentas.Columns("MontoDescuentoFidel").DisplayIndex = 11
        gridListadoVentas.Columns("MontoDescuentoFormPago").DisplayIndex = 12
        gridListadoVentas.Columns("MontoDescuento").DisplayIndex = 13
        gridListadoVentas.Columns("Exento").DisplayIndex = 14
        gridListadoVentas.Columns("BaseImponible").DisplayIndex = 15
        gridListadoVentas.Columns("MontoImpuesto").DisplayIndex = 16
        gridListadoVentas.Columns("Retencion").DisplayIndex = 17
        gridListadoVentas.Columns("Total").DisplayIndex = 18
        gridListadoVentas.Columns("FacturaAfectada").DisplayIndex = 19
        gridListadoVentas.Columns("TicketFiscalAfectada").DisplayIndex = 20
        gridListadoVentas.Columns("Aplicada").DisplayIndex = 21
        gridListadoVentas.Columns("CodigoCaja").DisplayIndex = 22
        gridListadoVentas.Columns("NombreCaja").DisplayIndex = 23
        gridListadoVentas.Columns("CodApertura").DisplayIndex = 24
        gridListadoVentas.Columns("BaseIGTF").DisplayIndex = 25
        gridListadoVentas.Columns("MontoIGTF").DisplayIndex = 26

        gridListadoVentas.Columns("Fecha").DefaultCellStyle.Format = "d"
        gridListadoVentas.Columns("Hora").DefaultCellStyle.Format = "t"
        ' The "c" format below turns cell values into currency text using this provider: en-US for
        ' "USD", VenezuelaFormat otherwise. Because Moneda is read when this runs, the grid
        ' follows the currency of the last query.
        gridListadoVentas.Columns("SubTotal").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("MontoDescuentoArt").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("MontoDescuentoFormPago").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("Exento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("Retencion").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("BaseIGTF").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        gridListadoVentas.Columns("MontoIGTF").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        gridListadoVentas.Columns("SubTotal").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("MontoDescuentoArt").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("MontoDescuentoFormPago").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("Exento").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("Retencion").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("Total").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("BaseIGTF").DefaultCellStyle.Format = "c"
        gridListadoVentas.Columns("MontoIGTF").DefaultCellStyle.Format = "c"

        gridListadoVentas.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("MontoDescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("MontoDescuentoFormPago").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("Exento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("BaseIGTF").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoVentas.Columns("MontoIGTF").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Adds up the listing's amount columns with LINQ, fetches an extra discount set for the stored
    ''' date range and box, and writes every total as two-decimal currency. Each column must hold
    ''' non-null Decimal values, or Field(Of Decimal) throws.
    ''' </summary>
    Private Sub TotalizarVentas()
        Dim hrSubTotalsuma As Decimal = 0
        Dim hrDescuentosuma As Decimal = 0
        Dim hrDescuentosuma_nuevo As Decimal = 0
        Dim hrExentosuma As Decimal = 0
        Dim hrBaseImponiblesuma As Decimal = 0
        Dim hrImpuestosuma As Decimal = 0
        Dim hrTotalsuma As Decimal = 0

        hrSubTotalsuma = (From S In dsListadoVentas.Tables("ListadoVentas") Select S.Field(Of Decimal)("SubTotal")).Sum
        hrDescuentosuma = (From S In dsListadoVentas.Tables("ListadoVentas") Select S.Field(Of Decimal)("MontoDescuento")).Sum
        hrExentosuma = (From S In dsListadoVentas.Tables("ListadoVentas") Select S.Field(Of Decimal)("Exento")).Sum
        hrBaseImponiblesuma = (From S In dsListadoVentas.Tables("ListadoVentas") Select S.Field(Of Decimal)("BaseImponible")).Sum
        hrImpuestosuma = (From S In dsListadoVentas.Tables("ListadoVentas") Select S.Field(Of Decimal)("MontoImpuesto")).Sum
        hrTotalsuma = (From S In dsListadoVentas.Tables("ListadoVentas") Select S.Field(Of Decimal)("Total")).Sum

        ' Clears the previous discount tables before the dataset is replaced by the new service
        ' result.
        dsListadoVentasDescuento.Tables.Clear()

        ' Passes the raw box combo value, so the "TODAS" row sends "TODAS" here rather than the
        ' empty code used by the main query.
        dsListadoVentasDescuento = Ws.GetListadoFacturasTotalDescuento(sFechaDesde, sFechaHasta, Cbo_Caja.SelectedValue)

        hrDescuentosuma_nuevo = (From S In dsListadoVentasDescuento.Tables(0) Select S.Field(Of Decimal)("MontoDescuento")).Sum


        Dim fechaAPI As Date
        fechaAPI = Convert.ToDateTime("03-03-2020")

        ' For ranges starting before a fixed cutoff date, the extra discounts are added to the
        ' discount total and taken off the taxable base. For example, a listing discount of 10, an
        ' extra discount of 5 and a base of 200 show 15 and 185. From the cutoff on, they show 10
        ' and 200.
        If DateDesde.Value < fechaAPI Then

            Txt_Descuento.Text = (hrDescuentosuma + hrDescuentosuma_nuevo).ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
            Txt_BaseImponible.Text = (hrBaseImponiblesuma - (hrDescuentosuma + hrDescuentosuma_nuevo)).ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Else
            Txt_Descuento.Text = hrDescuentosuma.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
            Txt_BaseImponible.Text = hrBaseImponiblesuma.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        End If

        Txt_SubTotal.Text = hrSubTotalsuma.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Exento.Text = hrExentosuma.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Impuesto.Text = hrImpuestosuma.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Total.Text = hrTotalsuma.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

        Txt_SubTotal.TextAlign = HorizontalAlignment.Right
        Txt_Descuento.TextAlign = HorizontalAlignment.Right
        Txt_Exento.TextAlign = HorizontalAlignment.Right
        Txt_BaseImponible.TextAlign = HorizontalAlignment.Right
        Txt_Impuesto.TextAlign = HorizontalAlignment.Right
        Txt_Total.TextAlign = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' Counts only rows whose Total is above zero. Totals of 100, -20 and 0 give 1. Any error, such
    ''' as a missing table, leaves the box unchanged.
    ''' </summary>
    Private Sub CalcularNumeroOperaciones()
        Try
            Dim filas As Integer = dsListadoVentas.Tables("ListadoVentas").Select("Total > 0").Length
            Txt_Facturas.Text = filas
            Txt_Facturas.TextAlign = HorizontalAlignment.Right
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sums UNIDADESVENDIDAS across all rows. A whole sum such as 12 is shown with no decimals,
    ''' while 12.5 (Mod 1 gives 0.5) uses the configured quantity decimals.
    ''' </summary>
    Private Sub ObtenerTotalUnidadesVendidas()
        Dim Facturassuma As Decimal = (From drFila In dsListadoVentas.Tables("ListadoVentas") Select drFila.Field(Of Decimal)("UNIDADESVENDIDAS")).Sum
        Dim NumDecimales As Integer = 0
        If Facturassuma Mod 1 <> 0 Then
            NumDecimales = ConfigPOS.Interfaces.NumDecimalesCantidad
        End If

        Me.Txt_Articulos.Text = FormatNumber(Facturassuma, NumDecimales)
        Me.Txt_Articulos.TextAlign = HorizontalAlignment.Right
    End Sub

    Private Sub ObtenerFacturaMasAlta()
        Try
            ' An empty table gives 0, so the box does not keep the previous query's value.
            Dim MarginMax As Decimal = (From drFila In dsListadoVentas.Tables("ListadoVentas") Select drFila.Field(Of Decimal)("Total")).DefaultIfEmpty(0D).Max
            ' The largest single Total is formatted with the same currency rule used by the grid.
            If Moneda = "USD" Then
                Me.Txt_MontoMasAlto.Text = MarginMax.ToString("C2", Globalization.CultureInfo.GetCultureInfo("en-US"))
            Else
                Me.Txt_MontoMasAlto.Text = MarginMax.ToString("C2", VenezuelaFormat)
            End If
            Me.Txt_MontoMasAlto.TextAlign = HorizontalAlignment.Right
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Puts the keyboard focus on the results grid so the user can move through rows right after a
    ''' query. Each row change loads its details.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()
        gridListadoVentas.Focus()
        gridListadoVentas.Select()
    End Sub

    Private Sub cbo_caja_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows a coloured banner with the text and starts Timer1: red for ten seconds on Advertencia,
    ''' green for five seconds on Exito. Any other Tipo does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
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

    ''' <summary>
    ''' Fires once per message: the banner is hidden and the timer stopped, so it does not repeat
    ''' until MensajeLocal starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Enter in the box combo moves focus to the start date. From there, Enter moves to the end
    ''' date, and Enter on the end date presses Aceptar.
    ''' </summary>
    Private Sub cbo_nombre_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On each selection change, it reloads the item lines using the row's Documento, Tipo,
    ''' CodigoCaja and CodApertura, and the payments using Documento, CodigoCaja and Fecha, in the
    ''' current currency. When there is no current cell, reading RowIndex throws and the empty Catch
    ''' leaves both detail grids as they were.
    ''' </summary>
    Private Sub gridConsultaVentas(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridListadoVentas.SelectionChanged
        Try
            Dim ds_Detalle = New DataSet
            Dim _fila As Integer
            _fila = gridListadoVentas.CurrentCell.RowIndex
            If ds_Detalle.Tables.Count > 0 Then
                ds_Detalle.Tables.Clear()
            End If
            ds_Detalle = Ws.GetDetalleListaVentasGeneral(gridListadoVentas.Rows(_fila).Cells("Documento").Value, gridListadoVentas.Rows(_fila).Cells("Tipo").Value, gridListadoVentas.Rows(_fila).Cells("CodigoCaja").Value, gridListadoVentas.Rows(_fila).Cells("CodApertura").Value, Moneda)
            Me.data_linea1.DataSource = ds_Detalle.Tables(0)
            Call darformatoLinea()

            Dim ds_Cobros = New DataSet
            If ds_Cobros.Tables.Count > 0 Then
                ds_Cobros.Tables.Clear()
            End If
            ds_Cobros = Ws.GetCobrosSeleccion(gridListadoVentas.Rows(_fila).Cells("Documento").Value, gridListadoVentas.Rows(_fila).Cells("CodigoCaja").Value, gridListadoVentas.Rows(_fila).Cells("Fecha").Value, Moneda)
            Me.datalinea2.DataSource = ds_Cobros.Tables(0)
            Call DarFormatoCobro()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides every item-line column, then shows a fixed set. The unit-of-measure columns are shown
    ''' only when ConfigPOS.VentaPorUndMed is on. Headers, order, widths and formats are set by name
    ''' on hidden columns too, so every name must exist in the detail table.
    ''' </summary>
    Private Sub darformatoLinea()
        For n = 0 To data_linea1.ColumnCount - 1
            data_linea1.Columns(n).Visible = False
        Next
        data_linea1.Columns("CodBarra").Visible = True
        data_linea1.Columns("Descripcion").Visible = True
        data_linea1.Columns("Cantidad").Visible = True
        data_linea1.Columns("Precio").Visible = True
        data_linea1.Columns("TotalLinea").Visible = True
        data_linea1.Columns("CodArticulo").Visible = True
        data_linea1.Columns("MontoImpuesto").Visible = True
        data_linea1.Columns("PorcDescuento").Visible = True
        data_linea1.Columns("MontoDescuento").Visible = True
        If ConfigPOS.VentaPorUndMed Then
            data_linea1.Columns("ArtUMVenta").Visible = True
            data_linea1.Columns("TotalCantidadXUndMed").Visible = True
        End If
        data_linea1.Columns("CodBarra").HeaderText = "Cód. Barra"
        data_linea1.Columns("CodArticulo").HeaderText = "Código SAP"
        data_linea1.Columns("Descripcion").HeaderText = "Descripción"
        data_linea1.Columns("Cantidad").HeaderText = "Cantidad"
        data_linea1.Columns("ArtUMVenta").HeaderText = "UM Venta"
        data_linea1.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        data_linea1.Columns("Precio").HeaderText = "Precio"
        data_linea1.Columns("TotalLinea").HeaderText = "SubTotal"
        data_linea1.Columns("MontoDescuento").HeaderText = "Descuento"
        data_linea1.Columns("MontoImpuesto").HeaderText = "Impuesto"
        data_linea1.Columns("PorcDescuento").HeaderText = "% Desc"

        ' DisplayIndex 0 is not assigned here, so the column that ends up first is whichever one
        ' the grid leaves at that position.
        data_linea1.Columns("CodArticulo").DisplayIndex = 1
        data_linea1.Columns("CodBarra").DisplayIndex = 2
        data_linea1.Columns("Descripcion").DisplayIndex = 3
        data_linea1.Columns("Cantidad").DisplayIndex = 4
        data_linea1.Columns("ArtUMVenta").DisplayIndex = 5
        data_linea1.Columns("TotalCantidadXUndMed").DisplayIndex = 6
        data_linea1.Columns("Precio").DisplayIndex = 7
        data_linea1.Columns("PorcDescuento").DisplayIndex = 8
        data_linea1.Columns("MontoDescuento").DisplayIndex = 9
        data_linea1.Columns("MontoImpuesto").DisplayIndex = 10
        data_linea1.Columns("TotalLinea").DisplayIndex = 11

        data_linea1.Columns("Descripcion").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("Cantidad").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("ArtUMVenta").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("TotalCantidadXUndMed").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("Precio").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("TotalLinea").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("CodBarra").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("CodArticulo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("MontoImpuesto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("PorcImpuesto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft

        data_linea1.Columns("CodBarra").Width = 100
        data_linea1.Columns("Descripcion").Width = 230
        data_linea1.Columns("Cantidad").Width = 80
        data_linea1.Columns("ArtUMVenta").Width = 100
        data_linea1.Columns("TotalCantidadXUndMed").Width = 100
        data_linea1.Columns("Precio").Width = 120
        data_linea1.Columns("TotalLinea").Width = 120
        data_linea1.Columns("CodArticulo").Width = 100
        data_linea1.Columns("MontoImpuesto").Width = 120
        data_linea1.Columns("PorcDescuento").Width = 80
        data_linea1.Columns("MontoDescuento").Width = 100

        data_linea1.Columns("CodBarra").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        data_linea1.Columns("ArtUMVenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        data_linea1.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        data_linea1.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        data_linea1.Columns("CodArticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        data_linea1.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        data_linea1.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        data_linea1.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        ' Quantities use two-decimal numbers. Money columns use currency with the en-US or
        ' VenezuelaFormat provider chosen from Moneda.
        data_linea1.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        data_linea1.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        data_linea1.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        data_linea1.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        data_linea1.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        data_linea1.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        data_linea1.Columns("Precio").DefaultCellStyle.Format = "c"
        data_linea1.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        data_linea1.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        data_linea1.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        data_linea1.Columns("PorcDescuento").DefaultCellStyle.Format = "N2"
    End Sub

    ''' <summary>
    ''' Hides the box-name and payment-type columns of the payments grid, renames a few headers and
    ''' formats Monto as currency in the current currency. TipoCobro gets a header even though it
    ''' stays hidden.
    ''' </summary>
    Private Sub DarFormatoCobro()
        datalinea2.Columns("NomCaja").Visible = False
        datalinea2.Columns("TipoCobro").Visible = False
        datalinea2.Columns("NroCobro").HeaderText = "Nro Cobro"
        datalinea2.Columns("FormadePago").HeaderText = "Forma Pago"
        datalinea2.Columns("TipoCobro").HeaderText = "Tipo"
        datalinea2.Columns("NTransaccion").HeaderText = "Nro Autorización"
        datalinea2.Columns("Monto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        datalinea2.Columns("Monto").DefaultCellStyle.Format = "C"
        datalinea2.Columns("Fecha").DefaultCellStyle.Format = "d"
        datalinea2.Columns("FormadePago").Width = 170
    End Sub

    ''' <summary>
    ''' Refits the stretchable columns whenever the form is resized after loading. Errors, such as a
    ''' grid with no columns, are ignored.
    ''' </summary>
    Private Sub Frm_ListaVentas_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                AutoAjustarColumnas()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' For each grid, one column fills the remaining width when the grid is wider than the
    ''' visible-column total summed at load. Otherwise it returns to a fixed width. For example, a
    ''' main grid 900 wide against a total of 800 lets NombreCliente fill, while 700 sets it to 100.
    ''' </summary>
    Private Sub AutoAjustarColumnas()
        Try
            If gridListadoVentas.Width > AnchoColumnasGrillaPrincipal Then
                gridListadoVentas.Columns("NombreCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                gridListadoVentas.Columns("NombreCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                gridListadoVentas.Columns("NombreCliente").Width = 100
            End If

            If data_linea1.Width > AnchoColumnasGrillaLine Then
                data_linea1.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                data_linea1.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                data_linea1.Columns("Descripcion").Width = 230
            End If

            If datalinea2.Width > AnchoColumnasGrillaCobro Then
                datalinea2.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                datalinea2.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                datalinea2.Columns("FormadePago").Width = 170
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_ListaVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+T shows or hides the fiscal-type combo and its label together, but only when
        ' non-fiscal documents are enabled in ConfigPOS.
        If e.Control And e.KeyCode = Keys.T Then
            If ConfigPOS.ManejaDocNoFiscal Then
                Cbo_TipoFisacal.Visible = Not Cbo_TipoFisacal.Visible
                Lbl_TipoFiscal.Visible = Not Lbl_TipoFiscal.Visible
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the user search modelessly with the "USUARIO_LISTADO_VENTAS_GENERAL" case, so this
    ''' method returns at once and the form stays usable.
    ''' </summary>
    Private Sub Btn_BuscarUsuario_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUsuario.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "USUARIO_LISTADO_VENTAS_GENERAL"
        Frm.Text = "Buscar Usuario"
        Frm.Lbl_Buscar.Text = "Id/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Clearing Txt_IdUsuario removes the cashier filter, because Btn_Aceptar passes its text as
    ''' the cashier argument.
    ''' </summary>
    Private Sub Btn_QuitarFiltroUsuario_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroUsuario.Click
        Me.Txt_IdUsuario.Text = ""
        Lbl_nombre.Text = ""
    End Sub

End Class
