' Lists credit notes for a date range, a register and a currency, with a master grid of notes and
' a detail grid of the lines of the selected note. On Load, and again on reset or before each
' search, a synchronous query with fixed 1900-01-01 dates and empty register and currency fills
' dsListadoNC, giving DarFormato a ListadoNC table whose columns it can name. Accept validates the
' inputs and starts an asynchronous query, and CargarListado binds, formats and totals the result.
' The currency in Moneda, fixed at Load and at each Accept, decides whether amounts are shown with
' en-US or VenezuelaFormat. Printing hands a copy of dsListadoNC to the report window through the
' shared Reporte and Data_Reporte values.
Imports System.Globalization
Imports DevComponents.DotNetBar
Public Class Frm_ListaNotasCredito

    ''' <summary>
    ''' Holds the ListadoNC table. Each query replaces the whole DataSet, and DarFormato,
    ''' TotalizarVentas, CalcularNumeroOperaciones and printing all read it.
    ''' </summary>
    Private dsListadoNC As New DataSet
    Private fechadesde As DateTime
    Private fechahasta As DateTime
    ''' <summary>
    ''' Dates as yyyy-MM-dd strings. Only ValidarFechaMayor writes them, and only when the range is
    ''' valid. Accept turns them back into dates with CDate.
    ''' </summary>
    Private sFechaDesde As String
    Private sFechaHasta As String
    ''' <summary>
    ''' Either "Bs" or "USD", copied from Cmb_Moneda only at Load and on Accept. Changing the combo
    ''' alone does not reformat anything, and a Resize reformats with the last accepted value.
    ''' </summary>
    Public Moneda As String
    ''' <summary>
    ''' Load sets this before it fills the combos and grids. Resize checks it so it does not format
    ''' grids while the form is still being built.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' An empty grid stops here with a message. Otherwise the report name and a copy of the current
    ''' data go into the shared Reporte and Data_Reporte before the report window opens.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If (GridListadoNC.Rows.Count = 0) Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "NotasCreditoGeneral"
        ' Copy keeps the report data separate from dsListadoNC, whose tables Salir and Accept
        ' later clear.
        Data_Reporte = dsListadoNC.Copy()
        ' An open report window is closed and shown again, so My.Forms gives a new instance that
        ' opens after the new report values are set.
        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If
        ' Any failure while closing the splash is ignored, so printing never fails on that step.
        Try
            CerrarSplashRobusto()
        Catch : End Try
    End Sub


    ''' <summary>
    ''' The order matters here. Moneda has to be read from the combo, which LlenarComboMoneda has
    ''' set to "Bs", before DarFormato picks the number format. The sentinel query has to run before
    ''' DarFormato names its columns.
    ''' </summary>
    Private Sub Frm_ListaNotasCredito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(GridListadoNC)
        FormatearGrid(GrdLineasNC)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Loaded = True
        ' When this filter is on, neither picker can go below the configured date, so earlier
        ' notes cannot be requested.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        LlenarCombo()
        LlenarComboMoneda()
        Moneda = Cmb_Moneda.Text
        ConsultarListado(CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        DarFormato()

        '-------------------------------------------------------------------------------------------------------
        Dim dsListadoDetalleNC As New DataSet
        ' Empty keys load a line table only so DarformatoLinea has columns to hide, rename and
        ' order.
        dsListadoDetalleNC = Ws.GetNotaCreditoLineSeleccionNew1("", "", "", "")
        GrdLineasNC.DataSource = dsListadoDetalleNC.Tables(0)
        DarformatoLinea()
        '----------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Both combos start with "TODAS" at index 0, then get one item per register row: column 0 into
    ''' cbo_caja and column 1 into cbo_nombre. Register row k therefore sits at index k+1 in both
    ''' lists, which is what cbo_nombre_SelectedIndexChanged relies on.
    ''' </summary>
    Private Sub LlenarCombo()

        Dim dsc As New DataSet
        dsc = Ws.GetCajaSelectAll
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        For i As Integer = 0 To dsc.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(dsc.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(dsc.Tables(0).Rows(i).Item(1))
        Next
    End Sub

    ''' <summary>
    ''' Index 0 ("Bs") selects VenezuelaFormat in the formatting code, and "USD" selects en-US.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")
        Cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' This resets the form instead of closing it. It clears the grids and dates, reloads the
    ''' sentinel data, and reapplies formats and totals.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        dsListadoNC.Tables.Clear()
        GridListadoNC.DataSource = Nothing
        ' Only the name text is cleared here; cbo_caja keeps whatever it had.
        cbo_nombre.Text = ""
        GrdLineasNC.DataSource = Nothing
        ' TotalizarVentas at the end of this method rewrites these boxes from whatever the
        ' sentinel query returned.
        Txt_BaseImponible.Text = FormatNumber(0, 2)
        Txt_Impuesto.Text = FormatNumber(0, 2)
        Txt_Total.Text = FormatNumber(0, 2)
        ConsultarListado(CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        '-------------------------------------------------------------------------------------------------------
        Dim dsListadoDetalleNC As New DataSet
        dsListadoDetalleNC = Ws.GetNotaCreditoLineSeleccionNew1("", "", "", "")
        GrdLineasNC.DataSource = dsListadoDetalleNC.Tables(0)
        DarformatoLinea()
        '----------------------------------------------------------------------------
        DarFormato()
        TotalizarVentas()
        CalcularNumeroOperaciones()
    End Sub

    ''' <summary>
    ''' The grids are reset before validation, so a rejected search still leaves an empty view.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        LimpiarDataSet()

        ' AndAlso short-circuits, so the dates are checked only after a register is chosen.
        ' ValidarFechaMayor is also where sFechaDesde and sFechaHasta are set, so the CDate calls
        ' below only run after those strings are set.
        If Me.ValidarCampoCaja() AndAlso Me.ValidarFechaMayor() Then
            Moneda = Cmb_Moneda.Text
            ' The progress splash opened here is closed in CargarListado.
            Show_Progress(msg_loading, 30)
            ConsultarListadoAsincrono(CDate(sFechaDesde), CDate(sFechaHasta), Me.ObtenerCajaSeleccionada(), Moneda)
        End If
    End Sub

    ''' <summary>
    ''' The grids are rebound to the sentinel tables first, and then dsListadoNC's tables are
    ''' removed. dsListadoNC stays empty until CargarListado puts the new result in it.
    ''' </summary>
    Private Sub LimpiarDataSet()
        GridListadoNC.DataSource = Nothing
        GrdLineasNC.DataSource = Nothing
        ConsultarListado(CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        DarFormato()
        '-------------------------------------------------------------------------------------------------------
        Dim dsListadoDetalleNC As New DataSet
        dsListadoDetalleNC = Ws.GetNotaCreditoLineSeleccionNew1("", "", "", "")
        GrdLineasNC.DataSource = dsListadoDetalleNC.Tables(0)
        DarformatoLinea()
        '----------------------------------------------------------------------------
        If (dsListadoNC.Tables.Count > 0) Then
            dsListadoNC.Tables.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only an empty or blank entry fails. "TODAS" passes and becomes an empty code in
    ''' ObtenerCajaSeleccionada.
    ''' </summary>
    Private Function ValidarCampoCaja() As Boolean
        If (String.IsNullOrWhiteSpace(cbo_caja.Text)) Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Return False
        End If
        Return True
    End Function

    Private Function ValidarFechaMayor() As Boolean
        DateDesde.Focus()
        DateHasta.Focus()
        ' Equal dates pass, so a one-day search uses the same day in both pickers. A rejected
        ' range leaves the previous date strings in place.
        If (DateDesde.Value > DateHasta.Value) Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return False
        Else
            sFechaDesde = DateDesde.Value.ToString("yyyy-MM-dd")
            sFechaHasta = DateHasta.Value.ToString("yyyy-MM-dd")
            Return True
        End If
    End Function

    ''' <summary>
    ''' "TODAS" becomes an empty code, the same value the sentinel queries send. Any other text,
    ''' including typed text that is not in the list, is sent as it is.
    ''' </summary>
    Private Function ObtenerCajaSeleccionada() As String
        If Not cbo_caja.Text = "TODAS" Then
            Return cbo_caja.Text
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The date parameters hide the string fields of the same names. Any exception is swallowed, so
    ''' dsListadoNC keeps its earlier contents.
    ''' </summary>
    Private Sub ConsultarListado(ByVal sFechaDesde As Date, ByVal sFechaHasta As Date, ByVal CodCaja As String, ByVal Moneda As String)   ' Funcionó en modo Sincrono
        Try
            dsListadoNC = Ws.ConsultarNotasCreditoGenerales(sFechaDesde, sFechaHasta, CodCaja, Moneda)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each call passes a new Guid as its user state. The completion handler is attached after the
    ''' call starts and is detached again inside CargarListado once that call completes.
    ''' </summary>
    Private Sub ConsultarListadoAsincrono(ByVal sFechaDesde As Date, ByVal sFechaHasta As Date, ByVal CodCaja As String, ByVal Moneda As String)
        Try
            Ws.ConsultarNotasCreditoGeneralesAsync(sFechaDesde, sFechaHasta, CodCaja, Moneda, Guid.NewGuid)
            AddHandler Ws.ConsultarNotasCreditoGeneralesCompleted, AddressOf CargarListado
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the asynchronous query completes. On success it follows this order: close the
    ''' splash, bind ListadoNC, format, total, count, then focus the grid. The handler is removed
    ''' afterwards whether the call worked or not.
    ''' </summary>
    Private Sub CargarListado(ByVal sender As Object, ByVal E As Servicio.ConsultarNotasCreditoGeneralesCompletedEventArgs)
        Try
            ' E.Result rethrows a failed or cancelled call. The Catch then skips everything below,
            ' closes the splash and shows the call's error, and dsListadoNC keeps its previous
            ' contents.
            dsListadoNC = E.Result
            Try
                CerrarSplashRobusto()
            Catch : End Try
            GridListadoNC.DataSource = dsListadoNC.Tables("ListadoNC")
            DarFormato()
            TotalizarVentas()
            CalcularNumeroOperaciones()
            PosicionarCursorEnGrilla()
        Catch ex As Exception
            Try : CerrarSplashRobusto() : Catch : End Try
            ' A message appears only for an error from the call itself. A failure during binding
            ' or formatting just closes the splash.
            If E.Error IsNot Nothing Then
                MsgBox(E.Error.Message, MsgBoxStyle.Critical)
            End If
        End Try
        RemoveHandler Ws.ConsultarNotasCreditoGeneralesCompleted, AddressOf CargarListado
    End Sub

    ''' <summary>
    ''' Rebinds the grid to ListadoNC, hides every column, then shows a fixed set plus MontoIGTF and
    ''' Motivo when configured. Documento, Vendedor and FacturaAfectada get headers or positions but
    ''' stay hidden. Every column named here must exist in the table, because a missing name returns
    ''' Nothing and the next property access throws.
    ''' </summary>
    Private Sub DarFormato()
        GridListadoNC.DataSource = dsListadoNC.Tables("ListadoNC")
        For i = 0 To GridListadoNC.ColumnCount - 1
            GridListadoNC.Columns(i).Visible = False
        Next
        GridListadoNC.Columns("TicketFiscal").Visible = True
        GridListadoNC.Columns("Fecha").Visible = True
        GridListadoNC.Columns("CodigoCliente").Visible = True
        GridListadoNC.Columns("NombreCliente").Visible = True
        GridListadoNC.Columns("Subtotal").Visible = True
        GridListadoNC.Columns("MontoDescuentoArt").Visible = True
        GridListadoNC.Columns("MontoDescuentoFidel").Visible = True
        GridListadoNC.Columns("MontoDescuento").Visible = True
        GridListadoNC.Columns("BaseImponible").Visible = True
        GridListadoNC.Columns("Total").Visible = True
        GridListadoNC.Columns("Impuesto").Visible = True
        GridListadoNC.Columns("TicketFiscalAfectada").Visible = True
        GridListadoNC.Columns("NombreCaja").Visible = True
        ' The IGTF column appears only when the company setting enables it. Its header, position
        ' and format are still applied below either way.
        If ConfigEmpresa.IGTF Then
            GridListadoNC.Columns("MontoIGTF").Visible = True
        End If
        If ConfigPOS.Modulos.NotaCredito.ManejaMotivoNC Then
            GridListadoNC.Columns("Motivo").Visible = True
        End If


        GridListadoNC.Columns("Documento").HeaderText = "Num. Doc."
        GridListadoNC.Columns("TicketFiscal").HeaderText = "Num. Doc."
        GridListadoNC.Columns("Fecha").HeaderText = "Fecha"
        GridListadoNC.Columns("CodigoCliente").HeaderText = "Cod. Cliente"
        GridListadoNC.Columns("NombreCliente").HeaderText = "Nombre Cliente"
        GridListadoNC.Columns("Vendedor").HeaderText = "Vendedor"
        GridListadoNC.Columns("Subtotal").HeaderText = "Subtotal"
        GridListadoNC.Columns("MontoDescuentoArt").HeaderText = "Dcto.en Art."
        GridListadoNC.Columns("MontoDescuentoFidel").HeaderText = "Dcto. Fidel."
        GridListadoNC.Columns("MontoDescuento").HeaderText = "Total Dcto."
        GridListadoNC.Columns("BaseImponible").HeaderText = "Base Imponible"
        GridListadoNC.Columns("Total").HeaderText = "Total"
        GridListadoNC.Columns("Impuesto").HeaderText = "Impuesto"
        GridListadoNC.Columns("TicketFiscalAfectada").HeaderText = "FacturaAfectada"
        GridListadoNC.Columns("NombreCaja").HeaderText = "Nombre caja"
        GridListadoNC.Columns("MontoIGTF").HeaderText = "IGTF"

        GridListadoNC.Columns("Documento").DisplayIndex = 0
        GridListadoNC.Columns("TicketFiscal").DisplayIndex = 1
        GridListadoNC.Columns("Fecha").DisplayIndex = 2
        GridListadoNC.Columns("CodigoCliente").DisplayIndex = 3
        GridListadoNC.Columns("NombreCliente").DisplayIndex = 4
        GridListadoNC.Columns("Vendedor").DisplayIndex = 5
        GridListadoNC.Columns("Subtotal").DisplayIndex = 6
        GridListadoNC.Columns("MontoDescuentoArt").DisplayIndex = 7
        GridListadoNC.Columns("MontoDescuentoFidel").DisplayIndex = 8
        GridListadoNC.Columns("MontoDescuento").DisplayIndex = 9
        GridListadoNC.Columns("BaseImponible").DisplayIndex = 10
        GridListadoNC.Columns("Impuesto").DisplayIndex = 11
        GridListadoNC.Columns("Total").DisplayIndex = 12
        GridListadoNC.Columns("MontoIGTF").DisplayIndex = 13
        GridListadoNC.Columns("FacturaAfectada").DisplayIndex = 14
        GridListadoNC.Columns("TicketFiscalAfectada").DisplayIndex = 15
        GridListadoNC.Columns("NombreCaja").DisplayIndex = 16
        GridListadoNC.Columns("Motivo").DisplayIndex = 17

        ' "d" with no provider set uses the short date pattern of the current culture.
        GridListadoNC.Columns("Fecha").DefaultCellStyle.Format = "d"
        ' "c" below takes its symbol and separators from this provider, so the same Decimal shows
        ' with US conventions for USD and with VenezuelaFormat otherwise.
        GridListadoNC.Columns("Subtotal").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("MontoDescuentoArt").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("Impuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GridListadoNC.Columns("MontoIGTF").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        GridListadoNC.Columns("Subtotal").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("MontoDescuentoArt").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("Total").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("Impuesto").DefaultCellStyle.Format = "c"
        GridListadoNC.Columns("MontoIGTF").DefaultCellStyle.Format = "c"

        GridListadoNC.Columns("Subtotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("MontoDescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("Impuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GridListadoNC.Columns("MontoIGTF").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Adds up the widths of the visible columns. For example, if they total 900 px in a 1000
        ' px grid, NombreCliente is set to fill the spare width; if they total 1100 px, it is
        ' fixed at 100 px.
        Dim SumanchoColumnas As Integer
        Dim visi = From Column As DataGridViewColumn In GridListadoNC.Columns.OfType(Of DataGridViewColumn)()
                   Where Column.Visible
                   Select Column

        SumanchoColumnas = visi.Sum(Function(c) c.Width)

        If GridListadoNC.Width > SumanchoColumnas Then
            GridListadoNC.Columns("NombreCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            GridListadoNC.Columns("NombreCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            GridListadoNC.Columns("NombreCliente").Width = 100
        End If


    End Sub

    ''' <summary>
    ''' Sums six Decimal columns over all ListadoNC rows; an empty table gives 0 for each. Field(Of
    ''' Decimal) throws on a DBNull cell. Exento is totalled even though the grid never shows that
    ''' column.
    ''' </summary>
    Private Sub TotalizarVentas()
        Dim Subtotal, Descuento, Exento, Base, Impuesto, Total As Decimal
        Subtotal = dsListadoNC.Tables("ListadoNC").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Subtotal"))
        Descuento = dsListadoNC.Tables("ListadoNC").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("MontoDescuento"))
        Exento = dsListadoNC.Tables("ListadoNC").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Exento"))
        Base = dsListadoNC.Tables("ListadoNC").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("BaseImponible"))
        Impuesto = dsListadoNC.Tables("ListadoNC").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Impuesto"))
        Total = dsListadoNC.Tables("ListadoNC").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Total"))
        ' "C2" always shows two decimals, in the currency format that matches Moneda.
        Txt_SubTotal.Text = Subtotal.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Descuento.Text = Descuento.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Exento.Text = Exento.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_BaseImponible.Text = Base.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Impuesto.Text = Impuesto.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Total.Text = Total.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

        Me.Txt_SubTotal.TextAlign = HorizontalAlignment.Right
        Me.Txt_Descuento.TextAlign = HorizontalAlignment.Right
        Me.Txt_Exento.TextAlign = HorizontalAlignment.Right
        Me.Txt_BaseImponible.TextAlign = HorizontalAlignment.Right
        Me.Txt_Impuesto.TextAlign = HorizontalAlignment.Right
        Me.Txt_Total.TextAlign = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' Counts the rows in ListadoNC, not the rows visible in the grid, and the Integer is converted
    ''' to text when assigned.
    ''' </summary>
    Private Sub CalcularNumeroOperaciones()
        Dim total As Integer
        total = dsListadoNC.Tables("ListadoNC").Rows.Count
        Txt_NroOperaciones.Text = total
        Me.Txt_NroOperaciones.TextAlign = HorizontalAlignment.Right
    End Sub

    Private Sub PosicionarCursorEnGrilla()
        GridListadoNC.Focus()
        GridListadoNC.Select()
    End Sub

    ''' <summary>
    ''' Enter moves through the search fields in order: register, start date, end date, then Accept.
    ''' e.Handled stops the key from being processed further.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_caja.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the last field runs the search as if Accept had been clicked.
    ''' </summary>
    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' A warning shows on red for 1 second, and a success message on green for 5 seconds. Any other
    ''' Tipo value does nothing. Timer1_Tick hides the banner on its first tick.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  '*** Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 1000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito  '*** Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_nombre.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Loads the lines of the selected note, using the current row's Documento, CodigoCaja and
    ''' CodApertura cells (columns DarFormato keeps hidden) together with Moneda. When there is no
    ''' current cell, such as in an empty grid, the exception is caught and the detail grid keeps
    ''' its previous lines.
    ''' </summary>
    Private Sub gridConsultaVentas(sender As Object, e As EventArgs) Handles GridListadoNC.SelectionChanged
        Try

            '-------------------------------------------------------------------------------------------------------
            Dim dsListadoDetalleNC As New DataSet
            Dim indexFila As Integer
            indexFila = GridListadoNC.CurrentCell.RowIndex

            If dsListadoDetalleNC.Tables.Count > 0 Then
                dsListadoDetalleNC.Tables.Clear()
            End If

            dsListadoDetalleNC = Ws.GetNotaCreditoLineSeleccionNew1(GridListadoNC.Rows(indexFila).Cells("Documento").Value, GridListadoNC.Rows(indexFila).Cells("CodigoCaja").Value, GridListadoNC.Rows(indexFila).Cells("CodApertura").Value, Moneda)
            GrdLineasNC.DataSource = dsListadoDetalleNC.Tables(0)
            DarformatoLinea()


            Dim DsLineas As New DataSet
            If DsLineas.Tables.Count > 0 Then
                DsLineas.Tables.Clear()
            End If
            '----------------------------------------------------------------------------

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows a fixed set of line columns, plus the two unit-of-measure columns only when
    ''' VentaPorUndMed is on. Those two columns must exist in every line table, because they are
    ''' renamed and ordered in either case.
    ''' </summary>
    Private Sub DarformatoLinea()

        For i = 0 To GrdLineasNC.ColumnCount - 1
            GrdLineasNC.Columns(i).Visible = False
        Next
        GrdLineasNC.Columns("CodBarra").Visible = True
        GrdLineasNC.Columns("Descripcion").Visible = True
        GrdLineasNC.Columns("Cantidad").Visible = True
        GrdLineasNC.Columns("Precio").Visible = True
        GrdLineasNC.Columns("TotalLinea").Visible = True
        GrdLineasNC.Columns("CodArticulo").Visible = True
        GrdLineasNC.Columns("MontoDescuento").Visible = True
        GrdLineasNC.Columns("MontoImpuesto").Visible = True
        GrdLineasNC.Columns("PorcImpuesto").Visible = True
        If ConfigPOS.VentaPorUndMed = True Then
            GrdLineasNC.Columns("ArtUMVenta").Visible = True
            GrdLineasNC.Columns("TotalCantidadXUndMed").Visible = True
        Else
            GrdLineasNC.Columns("ArtUMVenta").Visible = False
            GrdLineasNC.Columns("TotalCantidadXUndMed").Visible = False
        End If

        GrdLineasNC.Columns("CodBarra").HeaderText = "Cód. Barra"
        GrdLineasNC.Columns("CodArticulo").HeaderText = "Cód Artículo"
        GrdLineasNC.Columns("Descripcion").HeaderText = "Descripción"
        GrdLineasNC.Columns("Cantidad").HeaderText = "Cantidad"
        GrdLineasNC.Columns("Precio").HeaderText = "Precio"
        GrdLineasNC.Columns("TotalLinea").HeaderText = "SubTotal"
        GrdLineasNC.Columns("MontoDescuento").HeaderText = "Descuento"
        GrdLineasNC.Columns("MontoImpuesto").HeaderText = "Monto Impuesto"
        GrdLineasNC.Columns("PorcImpuesto").HeaderText = "% Impuesto"
        GrdLineasNC.Columns("ArtUMVenta").HeaderText = "UM Venta"
        GrdLineasNC.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"

        ' Positions start at 1. Hidden columns fill the other positions.
        GrdLineasNC.Columns("CodArticulo").DisplayIndex = 1
        GrdLineasNC.Columns("CodBarra").DisplayIndex = 2
        GrdLineasNC.Columns("Descripcion").DisplayIndex = 3
        GrdLineasNC.Columns("Cantidad").DisplayIndex = 4
        GrdLineasNC.Columns("ArtUMVenta").DisplayIndex = 5
        GrdLineasNC.Columns("TotalCantidadXUndMed").DisplayIndex = 6
        GrdLineasNC.Columns("Precio").DisplayIndex = 7
        GrdLineasNC.Columns("TotalLinea").DisplayIndex = 8
        GrdLineasNC.Columns("MontoDescuento").DisplayIndex = 9
        GrdLineasNC.Columns("PorcImpuesto").DisplayIndex = 10
        GrdLineasNC.Columns("MontoImpuesto").DisplayIndex = 11

        GrdLineasNC.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        GrdLineasNC.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdLineasNC.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdLineasNC.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdLineasNC.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdLineasNC.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdLineasNC.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdLineasNC.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Quantities and percentages use "N2" with no provider, so they follow the current culture
        ' rather than Moneda.
        GrdLineasNC.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        GrdLineasNC.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        GrdLineasNC.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"
        GrdLineasNC.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GrdLineasNC.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GrdLineasNC.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GrdLineasNC.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        GrdLineasNC.Columns("Precio").DefaultCellStyle.Format = "c"
        GrdLineasNC.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        GrdLineasNC.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        GrdLineasNC.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"

        Dim Sumancho As Integer
        Dim visi = From Column As DataGridViewColumn In GrdLineasNC.Columns.OfType(Of DataGridViewColumn)()
                   Where Column.Visible
                   Select Column

        Sumancho = visi.Sum(Function(c) c.Width)

        ' Same width check as in DarFormato: Descripcion fills the spare width when the visible
        ' columns are narrower than the grid, and otherwise it is fixed at 230 px.
        If GrdLineasNC.Width > Sumancho Then
            GrdLineasNC.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            GrdLineasNC.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            GrdLineasNC.Columns("Descripcion").Width = 230
        End If

    End Sub
    ''' <summary>
    ''' Works only because LlenarCombo fills both lists in the same order. A name typed outside the
    ''' list gives index -1, which clears the register selection.
    ''' </summary>
    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    ''' <summary>
    ''' Reapplies both formats so the fill-or-fixed column widths follow the new size. Any failure,
    ''' such as when a grid has no bound table, is ignored.
    ''' </summary>
    Private Sub Frm_ListaNotasCredito_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
                DarformatoLinea()
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
