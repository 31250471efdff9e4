''' <summary>
''' Lists one customer's invoices and credit notes over a date range, shows the lines of the
''' selected document, and sums the totals. A search calls Ws.GetListadoReporteVentasPorCliente with
''' the dates, the cédula and the chosen currency. Table 0 of the result feeds grdDatos and most
''' totals, table 1 is what gets printed, and table 2 supplies the retentions. Selecting a header
''' row fetches that document's lines into Grd_linea through
''' Ws.GetListadoReporteVentasPorClienteLine. Moneda is read at load and at each search, and it
''' picks en-US formatting for "USD" and VenezuelaFormat otherwise, so DarFormato and
''' DarFormatoLinea must run again after every rebind.
''' </summary>
Public Class Frm_ListaFacturasClientes
    ''' <summary>
    ''' Header result set, indexed by position: table 0 is bound to grdDatos and summed, table 1 is
    ''' copied for printing, and table 2 holds the retention amounts that Totalizar reads.
    ''' </summary>
    Dim DatosCabecera As DataSet = New DataSet
    ''' <summary>
    ''' Lines of the selected header row; it is replaced on every selection change, and Grd_linea is
    ''' rebound to its table 0 each time.
    ''' </summary>
    Dim DatosFacturaLinea As DataSet = New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Either "Bs" or "USD" from cmb_Moneda; it is sent to both web service calls and chooses the
    ''' culture used to format every amount.
    ''' </summary>
    Public Moneda As String

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ' Tables(1) is read below, so nothing is printed unless a search has filled the grid.
        If grdDatos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical)
            Exit Sub
        End If


        ' VB names are case-insensitive, so these assign the form's fechadesde and fechahasta
        ' fields.
        FechaDesde = DateDesde.Value
        FechaHasta = DateHasta.Value

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing

        Globales.Reporte = "Listado facturas por cliente"

        Dim tabla As New DataTable
        Dim Ds As DataSet = New DataSet

        ' The printed data comes from table 1, not from the table 0 that is shown on screen; the
        ' copy is renamed "Table" before it is handed to the report.
        tabla = DatosCabecera.Tables(1).Copy

        tabla.TableName = "Table"

        Ds.Tables.Add(tabla)

        Data_Reporte = Ds.Copy

        ' An already created report window is closed and reopened, so it picks up the new
        ' Data_Reporte instead of keeping the old one.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If


        ' Any failure while closing the progress splash is ignored, so the report stays open.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(grdDatos)
        FormatearGrid(Grd_linea)
        ' Loaded is set before the grids are bound, so a Resize during the rest of the load can
        ' call DarFormato early; the Resize handler swallows the resulting errors.
        Loaded = True

        DateDesde.Value = Today
        DateHasta.Value = Today

        ' When the SENIAT filter is on, neither picker can go earlier than the configured date.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        '-- Cargar combo Moneda
        LlenarComboMoneda()
        ' LlenarComboMoneda selects index 0, so Moneda starts as "Bs".
        Moneda = cmb_Moneda.Text


        ' This runs with a fixed date and empty filters so the grids get their columns at startup;
        ' DarFormato and DarFormatoLinea index columns by name and throw if any are missing.
        DatosCabecera = Ws.GetListadoReporteVentasPorCliente(CDate("1999-01-01"), CDate("1999-01-01"), "", "")
        grdDatos.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        DatosFacturaLinea = Ws.GetListadoReporteVentasPorClienteLine("", "", "", "", "")
        Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
        DarFormatoLinea()


    End Sub
    ''' <summary>
    ''' Item order matters: index 0 ("Bs") is the default currency.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Me.cmb_Moneda.Items.Add("Bs")
        Me.cmb_Moneda.Items.Add("USD")
        Me.cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        ' The old results are cleared before validation, so a rejected search leaves the grid
        ' empty.
        If DatosCabecera.Tables.Count > 0 Then
            DatosCabecera.Clear()
        End If

        fechadesde = DateDesde.Value
        fechahasta = DateHasta.Value

        ' Equal dates pass, which allows a single-day search.
        If fechadesde > fechahasta Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", vbCritical)
            Exit Sub
        End If

        If txt_cedula.Text = "" Then
            MsgBox("Debe indicar un número de cédula", vbCritical)
            txt_cedula.Focus()
            Exit Sub
        End If
        ' Moneda is read here, so grid formatting, totals and the line lookups in SelectionChanged
        ' all use the currency of the last search, even if the combo changes later.
        Moneda = cmb_Moneda.Text
        DatosCabecera = Ws.GetListadoReporteVentasPorCliente(fechadesde, fechahasta, txt_cedula.Text, Moneda)
        grdDatos.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        ' Totalizar reads tables 0 and 2, so the service result must contain at least three
        ' tables.
        Totalizar()

    End Sub


    ''' <summary>
    ''' Focuses both pickers and then compares their values; it returns False and shows a local
    ''' banner when the start is later than the end.
    ''' </summary>
    Private Function ValidarFechaMayor() As Boolean
        DateDesde.Focus()
        DateHasta.Focus()
        If DateDesde.Value > DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", 16)
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Guards the Resize handler so DarFormato only runs after the form has started loading.
    ''' </summary>
    Private Loaded As Boolean = False
    Public Sub DarFormato()
        ' The key columns stay in the row data even though they are hidden, because
        ' grdDatos_SelectionChanged reads NumDoc, CodCaja and CodApertura to fetch the lines.
        grdDatos.Columns("NumDoc").Visible = False
        grdDatos.Columns("CodCaja").Visible = False
        grdDatos.Columns("CodApertura").Visible = False
        grdDatos.Columns("TotalDespDescuentos").Visible = False
        grdDatos.Columns("ExentoLine").Visible = False

        grdDatos.Columns("NumDoc").HeaderText = "Nro.Factura"
        grdDatos.Columns("NumTicketFiscal").HeaderText = "Nro.Factura"
        grdDatos.Columns("fecha").HeaderText = "Fecha"
        grdDatos.Columns("CodCliente").HeaderText = "Cod.cliente"
        grdDatos.Columns("NomCliente").HeaderText = "Nombre"
        grdDatos.Columns("Direccion").HeaderText = "Dirección"
        grdDatos.Columns("Telefono").HeaderText = "Telefono"
        grdDatos.Columns("SubTotal").HeaderText = "Sub Total"
        grdDatos.Columns("MontoDescuentoArt").HeaderText = "Dcto.en Art."
        grdDatos.Columns("MontoDescuentoFidel").HeaderText = "Dcto.Fidelizacion"
        grdDatos.Columns("MontoDescuento").HeaderText = "Total Dcto."
        grdDatos.Columns("BaseImponible").HeaderText = "Base imponible"
        grdDatos.Columns("MontoImpuesto").HeaderText = "Monto impuesto"
        grdDatos.Columns("Exento").HeaderText = "Exento"
        grdDatos.Columns("Total").HeaderText = "Total"
        grdDatos.Columns("NomCaja").HeaderText = "Caja"

        ' With "c" formatting the provider decides the currency symbol and separators: USD uses
        ' the en-US culture, and anything else, including "Bs", uses VenezuelaFormat.
        grdDatos.Columns("SubTotal").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("MontoDescuentoArt").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("Exento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        grdDatos.Columns("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        grdDatos.Columns("fecha").DefaultCellStyle.Format = "d"
        grdDatos.Columns("SubTotal").DefaultCellStyle.Format = "c"
        grdDatos.Columns("MontoDescuentoArt").DefaultCellStyle.Format = "c"
        grdDatos.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "c"
        grdDatos.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        grdDatos.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        grdDatos.Columns("Exento").DefaultCellStyle.Format = "c"
        grdDatos.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        grdDatos.Columns("Total").DefaultCellStyle.Format = "c"
        ' Tipo is moved to the first display position; grdDatos_SelectionChanged reads it to tell
        ' invoices from credit notes.
        grdDatos.Columns("Tipo").DisplayIndex = 0

        grdDatos.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("MontoDescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("Exento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grdDatos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        '-- Ajuste de columnas
        grdDatos.Columns("NomCliente").Width = 100

        ' Adds up the widths of only the visible columns, so hidden key columns do not count
        ' toward the space that is used.
        Dim WidthGrilla As Integer = grdDatos.Columns().OfType(Of DataGridViewColumn).Where(Function(Column) Column.Visible).Select(Function(Column) Column).Sum(Function(c) c.Width)


        ' Example: if the grid is 900 wide and the visible columns sum to 750, NomCliente is set
        ' to Fill and takes the extra 150. If the columns already fill the grid or sum to 0,
        ' NomCliente goes back to a fixed width of 100.
        If grdDatos.Width > WidthGrilla And WidthGrilla > 0 Then
            grdDatos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            grdDatos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            grdDatos.Columns("NomCliente").Width = 100
        End If

    End Sub

    Public Sub DarFormatoLinea()

        Grd_linea.Columns("NumDoc").Visible = False
        Grd_linea.Columns("ArtFactorUM").Visible = False
        ' Unit-of-measure columns are shown only when sales by unit of measure are enabled in
        ' ConfigPOS.
        If ConfigPOS.VentaPorUndMed = True Then
            Grd_linea.Columns("ArtUMVenta").Visible = True
            Grd_linea.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Grd_linea.Columns("ArtUMVenta").Visible = False
            Grd_linea.Columns("TotalCantidadXUndMed").Visible = False
        End If
        Grd_linea.Columns("CodArticulo").HeaderText = "Cod.articulo"
        Grd_linea.Columns("Descripcion").HeaderText = "Descripcion"
        Grd_linea.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_linea.Columns("Precio").HeaderText = "Precio"
        Grd_linea.Columns("PorcDescuento").HeaderText = "% Descuento"
        Grd_linea.Columns("MontoDescuento").HeaderText = "Monto descuento"
        Grd_linea.Columns("MontoImpuesto").HeaderText = "Monto impuesto"
        Grd_linea.Columns("TotalLinea").HeaderText = "Total linea"
        Grd_linea.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Grd_linea.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"


        ' Same currency rule as in DarFormato: en-US for "USD", VenezuelaFormat otherwise.
        Grd_linea.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_linea.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Grd_linea.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("Precio").DefaultCellStyle.Format = "c"
        Grd_linea.Columns("PorcDescuento").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        ' Display positions start at 1; columns not listed here keep whatever positions are left.
        Grd_linea.Columns("CodArticulo").DisplayIndex = 1
        Grd_linea.Columns("Descripcion").DisplayIndex = 2
        Grd_linea.Columns("Cantidad").DisplayIndex = 3
        Grd_linea.Columns("ArtUMVenta").DisplayIndex = 4
        Grd_linea.Columns("TotalCantidadXUndMed").DisplayIndex = 5
        Grd_linea.Columns("Precio").DisplayIndex = 6
        Grd_linea.Columns("PorcDescuento").DisplayIndex = 7
        Grd_linea.Columns("MontoDescuento").DisplayIndex = 8

        Grd_linea.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Descripcion absorbs the remaining width of the lines grid.
        Grd_linea.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
    Private Sub Totalizar()

        Dim SubTotal As Decimal = 0
        Dim TotalDescuento As Decimal = 0
        Dim TotalBI As Decimal = 0
        Dim TotalImpuesto As Decimal = 0
        Dim TotalRetenciones As Decimal = 0
        Dim TotalVentas As Decimal = 0


        ' Field(Of Decimal) throws on DBNull, so every summed column must be non-null in each row.
        ' An empty table gives totals of 0.
        SubTotal = (From S In DatosCabecera.Tables(0) Select S.Field(Of Decimal)("SubTotal")).Sum
        ' The discount total adds three columns per row. Example: 10 + 5 + 2 gives 17 for that
        ' row.
        TotalDescuento = (From S In DatosCabecera.Tables(0) Select S.Field(Of Decimal)("MontoDescuento") + S.Field(Of Decimal)("MontoDescuentoFidel") + S.Field(Of Decimal)("MontoDescuentoFormPago")).Sum
        ' The tax base shown comes from TotalDespDescuentos, not from the BaseImponible column.
        TotalBI = (From S In DatosCabecera.Tables(0) Select S.Field(Of Decimal)("TotalDespDescuentos")).Sum
        TotalImpuesto = (From S In DatosCabecera.Tables(0) Select S.Field(Of Decimal)("MontoImpuesto")).Sum
        Dim TotalLineaExento = (From S In DatosCabecera.Tables(0) Select S.Field(Of Decimal)("ExentoLine")).Sum
        ' Retentions come from table 2 of the same result, not from the header rows.
        TotalRetenciones = (From S In DatosCabecera.Tables(2) Select S.Field(Of Decimal)("TotalRetenciones")).Sum
        TotalVentas = (From S In DatosCabecera.Tables(0) Select S.Field(Of Decimal)("Total")).Sum

        txt_SubTotal.Text = SubTotal.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_Descuento.Text = TotalDescuento.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_bi.Text = TotalBI.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_impuesto.Text = TotalImpuesto.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Ret.Text = TotalRetenciones.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_total.Text = TotalVentas.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' The amount collected is sales minus retentions. Example: a total of 1000 with 75 in
        ' retentions shows 925.
        Txt_TotalCobrado.Text = (TotalVentas - TotalRetenciones).ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

    End Sub
    Private Sub PosicionarCursorEnGrilla()
        grdDatos.Focus()
        grdDatos.Select()
    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter moves focus from DateDesde to DateHasta and then runs the search, so a query
            ' can be made from the keyboard alone.
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Me.Mensaje is the banner control, while the bare Mensaje is the text parameter. Any Tipo
    ''' other than Advertencia or Exito does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Mensaje: Texto que contiene el mensaje

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Warnings use a 10-second timer interval and successes use 5 seconds; Start
                ' restarts the timer if it is already running.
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

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub grdDatos_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdDatos.SelectionChanged
        Try
            Dim Row As Integer

            Try
                ' CurrentCell is Nothing when no cell is selected. The catch then falls back to
                ' row 0, or clears the lines grid if there are no rows.
                Row = grdDatos.CurrentCell.RowIndex
            Catch ex As Exception
                If grdDatos.RowCount > 0 Then
                    Row = 0
                Else
                    DatosFacturaLinea.Clear()
                    Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
                    Exit Sub
                End If
            End Try

            If DatosFacturaLinea.Tables.Count > 0 Then
                DatosFacturaLinea.Clear()
            End If
            ' The Tipo comparison ignores case. "FACTURA" asks for lines of type "FA", and every
            ' other type is treated as a credit note ("NC").
            If UCase(grdDatos.Rows(Row).Cells("Tipo").Value) = "FACTURA" Then
                DatosFacturaLinea = Ws.GetListadoReporteVentasPorClienteLine(grdDatos.Rows(Row).Cells("NumDoc").Value, grdDatos.Rows(Row).Cells("CodCaja").Value, grdDatos.Rows(Row).Cells("CodApertura").Value, Moneda, "FA")
            Else
                DatosFacturaLinea = Ws.GetListadoReporteVentasPorClienteLine(grdDatos.Rows(Row).Cells("NumDoc").Value, grdDatos.Rows(Row).Cells("CodCaja").Value, grdDatos.Rows(Row).Cells("CodApertura").Value, Moneda, "NC")
            End If


            Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
            DarFormatoLinea()

        Catch
        End Try




    End Sub
    ''' <summary>
    ''' Despite its name, this resets the form instead of closing it: it clears the filters and
    ''' reloads both grids the same way Load does.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Today
        DateHasta.Value = Today
        txt_cedula.Text = ""
        DatosCabecera.Tables.Clear()
        DatosFacturaLinea.Clear()
        Lbl_nombre.Text = ""

        DatosCabecera = Ws.GetListadoReporteVentasPorCliente(CDate("1999-01-01"), CDate("1999-01-01"), "", "")
        grdDatos.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        DatosFacturaLinea = Ws.GetListadoReporteVentasPorClienteLine("", "", "", "", "")
        Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
        DarFormatoLinea()

    End Sub

    Private Sub Btn_Busqueda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Busqueda.Click
        Dim Frm_Busq As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "BUSCARCLIENTEFACTURA", .Text = "Buscar clientes"}
        Frm_Busq.Lbl_Buscar.Text = "Cedula/Descripción"
        ' The search form is opened modeless, so this returns at once without reading a selected
        ' customer.
        Frm_Busq.Show()
        Frm_Busq.Txt_Filtro.Focus()
    End Sub

    Private Sub Frm_ListaFacturasClientes_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Try
            ' Column widths are recomputed on resize so NomCliente can switch between Fill and a
            ' fixed width. Errors are ignored.
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
