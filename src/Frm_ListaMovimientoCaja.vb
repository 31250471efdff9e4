''' <summary>
''' A Windows form that lists cash-register movements fetched from the web service Ws, filtered by
''' date range, register, currency, payment condition, seller, user id and shift, and shows them in
''' the Data_Auditoria grid with a running total. On load and on reset, the grid is bound to a query
''' for the fixed date pair 01-01-1900, before any real search is made. A search stores the chosen
''' currency in Moneda before DarFormato and Totalizar run, because both pick the number culture
''' from it. The shared datos DataSet is replaced by each search and reset, and printing hands a
''' copy of it to the ReportsLaunch window.
''' </summary>
Public Class Frm_ListaMovimientoCaja

    ''' <summary>
    ''' Current result set bound to the grid; searches and resets replace it, and Btn_Imprimir_Click
    ''' copies it.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' The date range actually sent to the service, taken from fecha1 and fecha2 in
    ''' Btn_Aceptar_Click.
    ''' </summary>
    Dim fechadesde, fechahasta As Date
    Dim fecha1, fecha2 As Date
    ''' <summary>
    ''' Read by DarFormato and Totalizar: "USD" selects en-US formatting, "EUR" selects fr-FR, and
    ''' anything else selects VenezuelaFormat.
    ''' </summary>
    Public Moneda As String = "" 'variable global para llevar el estado de la moneda en que se esta dando el reporte
    Dim TipoCondicionPago As String 'Variable global para llevar el estado de la condicion de pago
    Dim CodVendedor As String

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Nothing is printed for an empty grid, so the report window is never opened without rows.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Return
        End If
        Globales.Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' The report name differs when the all-registers entry "TODAS" is selected.
        If Cbo_Caja.Text = "TODAS" Then
            Reporte = "Listado Movimiento Caja Todas"
        Else
            Reporte = "Listado Movimiento Caja"
        End If

        ' DataSet.Copy gives the report its own data, so a later search that clears datos does not
        ' change what was handed over.
        Data_Reporte = datos.Copy
        ' An already open report window is closed and shown again, so the default instance is
        ' created anew for the current Reporte and Data_Reporte.
        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If
        ' Any exception while closing the splash is swallowed, so it cannot stop the print flow.
        Try

            CerrarSplashRobusto()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The seller filter is hidden when the configuration does not handle a collecting seller.
        If ConfigPOS.ManejaVendedorCobro = False Then
            Label9.Visible = False
            Cbo_Vendedores.Visible = False
        End If

        Call FormatearGrid(Data_Auditoria)
        DateDesde.Value = System.DateTime.Today
        DateHasta.Value = System.DateTime.Today
        DateHasta.MaxDate = System.DateTime.Today
        ' With the SENIAT filter on, neither picker can go before the configured date, and
        ' DateHasta can never pass today.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' The combos are filled first, because Moneda is read from cmb_Moneda.Text, which
        ' LlenarComboMoneda sets to index 0 ("Bs").
        LlenarComboMoneda()
        Llenarcombo()
        LlenarComboCondicionPago()
        LlenarComboVendedor()
        LlenarComboFormatoReporte()
        Moneda = cmb_Moneda.Text
        ' Initial query with a fixed date pair, condition "2" (all), and shift "-1" (no shift
        ' filter).
        datos = Ws.GetListadoMovimientosCajaTodas("01-01-1900", "01-01-1900", "", "2", "", "", "-1")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    ''' <summary>
    ''' Builds an in-memory Display/Value table so the combo can show text and carry a code; index 0
    ''' ("Agrupado", "0") is preselected.
    ''' </summary>
    Private Sub LlenarComboFormatoReporte()
        Dim DatosCombo As New DataSet

        DatosCombo.Tables.Add()

        DatosCombo.Tables(0).Columns.Add("Display", GetType(String))
        DatosCombo.Tables(0).Columns.Add("Value", GetType(String))

        DatosCombo.Tables(0).Rows.Add("Agrupado", "0")
        DatosCombo.Tables(0).Rows.Add("Detallado", "1")

        Cbo_FormatoReporte.DataSource = DatosCombo.Tables(0)
        Cbo_FormatoReporte.DisplayMember = Trim(DatosCombo.Tables(0).Columns("Display").ColumnName)
        Cbo_FormatoReporte.ValueMember = Trim(DatosCombo.Tables(0).Columns("Value").ColumnName)
        Cbo_FormatoReporte.SelectedIndex = 0

    End Sub
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.Items.Add("EUR")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Values sent as the payment condition: "2" all, "0" cash, "1" credit, and "3" advance, which
    ''' is offered only when the favor-balance module is on. "2" matches the fallback in
    ''' Btn_Aceptar_Click.
    ''' </summary>
    Private Sub LlenarComboCondicionPago()

        Dim DatosCombo As New DataSet

        DatosCombo.Tables.Add()

        DatosCombo.Tables(0).Columns.Add("Display", GetType(String))
        DatosCombo.Tables(0).Columns.Add("Value", GetType(String))

        DatosCombo.Tables(0).Rows.Add("Todos", "2")
        DatosCombo.Tables(0).Rows.Add("Contado", "0")
        DatosCombo.Tables(0).Rows.Add("A Crédito", "1")
        If ConfigPOS.Modulos.ManejaSaldoAfavor Then
            DatosCombo.Tables(0).Rows.Add("Anticipo", "3")
        End If

        Cbo_CondicionPago.DataSource = DatosCombo.Tables(0)
        Cbo_CondicionPago.DisplayMember = Trim(DatosCombo.Tables(0).Columns("Display").ColumnName)
        Cbo_CondicionPago.ValueMember = Trim(DatosCombo.Tables(0).Columns("Value").ColumnName)
        Cbo_CondicionPago.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Clones the schema of the register list, adds "TODAS" first, then imports each register, so
    ''' "TODAS" is always index 0 and is selected by default.
    ''' </summary>
    Private Sub Llenarcombo()
        Dim Dataux As New DataSet
        Dataux = Ws.GetCajaSelectAll
        Dim datos As New DataSet
        datos = Dataux.Clone
        ' The values are positional, so they fill the first two columns of the service's table.
        datos.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each auxrow As DataRow In Dataux.Tables(0).Rows
            datos.Tables(0).ImportRow(auxrow)
        Next

        Cbo_Caja.DataSource = datos.Tables(0)
        Cbo_Caja.DisplayMember = Trim(datos.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(datos.Tables(0).Columns("CodCaja").ColumnName)
        Cbo_Caja.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboVendedor()
        Dim datos As New DataSet
        datos = Ws.GetVendedorSapB1All
        Dim fila As DataRow = datos.Tables(0).NewRow()
        fila("CodigoVendedor") = "TODOS"
        fila("NombreVendedor") = "TODOS"
        datos.Tables(0).Rows.InsertAt(fila, 0)

        Cbo_Vendedores.DataSource = datos.Tables(0)
        Cbo_Vendedores.DisplayMember = Trim(datos.Tables(0).Columns("NombreVendedor").ColumnName)
        Cbo_Vendedores.ValueMember = Trim(datos.Tables(0).Columns("CodigoVendedor").ColumnName)
        Cbo_Vendedores.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Resets every filter combo and date to its default, reloads the fixed 01-01-1900 query and
    ''' zeroes the total; the form stays open.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = System.DateTime.Today
        DateHasta.Value = System.DateTime.Today
        Cbo_Caja.SelectedIndex = 0
        Cbo_CondicionPago.SelectedIndex = 0
        Cbo_Vendedores.SelectedIndex = 0
        cmb_Moneda.SelectedIndex = 0
        Cbo_FormatoReporte.SelectedIndex = 0
        Moneda = cmb_Moneda.Text
        datos = Ws.GetListadoMovimientosCajaTodas("01-01-1900", "01-01-1900", "", "2", "", "", "-1")
        Data_Auditoria.DataSource = datos.Tables(0)
        txt_bi.Text = FormatNumber(0, 2)

        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        ' An empty register text means nothing usable is selected, so the search stops here.
        If Cbo_Caja.Text = "" Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Return
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2

        ' Example: from 10th to 5th shows a red warning and sends no query.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return
        End If

        ' The old tables are dropped before datos is replaced with the service result.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        Moneda = cmb_Moneda.Text
        Dim Caja As String = ""
        ' SelectedValue can be Nothing while a combo is unbound; the fallbacks are "2" (all
        ' conditions) and an empty register or seller code.
        TipoCondicionPago = If(IsNothing(Cbo_CondicionPago.SelectedValue), "2", Cbo_CondicionPago.SelectedValue)

        Caja = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
        CodVendedor = If(IsNothing(Cbo_Vendedores.SelectedValue), "", Cbo_Vendedores.SelectedValue)

        ' A blank or whitespace-only shift becomes "-1"; for example, "  " gives "-1" and " 7 "
        ' gives "7".
        Dim intTurno As String = Txt_Turno.Text.Trim()
        If String.IsNullOrWhiteSpace(intTurno) Then
            intTurno = "-1"
        End If

        ' "TODAS" routes to the all-registers call, which takes no register code; any other
        ' selection sends the CodCaja value.
        If Cbo_Caja.Text = "TODAS" Then
            datos = Ws.GetListadoMovimientosCajaTodas(fechadesde, fechahasta, Moneda, TipoCondicionPago, CodVendedor, Txt_IdUsuario.Text, intTurno)
        Else
            datos = Ws.GetListadoMovimientosCaja(Caja, fechadesde, fechahasta, Moneda, TipoCondicionPago, CodVendedor, Txt_IdUsuario.Text, intTurno)
        End If

        ' DarFormato runs before Totalizar, and both rely on Moneda having just been set above.
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Totalizar()
    End Sub

    ''' <summary>
    ''' Hides every column, then shows and styles the ones named below; each named column must exist
    ''' in the bound table or the lookup throws.
    ''' </summary>
    Private Sub DarFormato()
        For i As Integer = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("NomCaja").Visible = True
        Data_Auditoria.Columns("Vendedor").Visible = True
        Data_Auditoria.Columns("Cliente").Visible = True
        Data_Auditoria.Columns("NFactura").Visible = True
        Data_Auditoria.Columns("TipoCobro").Visible = True
        Data_Auditoria.Columns("FormadePago").Visible = True
        Data_Auditoria.Columns("NombreBanco").Visible = True
        Data_Auditoria.Columns("NCorteZ").Visible = True
        Data_Auditoria.Columns("CodVendedorFactura").Visible = False
        ' The collecting-seller column follows the same configuration flag that hides the seller
        ' filter on load.
        Data_Auditoria.Columns("VendedorCobro").Visible = ConfigPOS.ManejaVendedorCobro
        Data_Auditoria.Columns("NTransaccion").Visible = True
        Data_Auditoria.Columns("Monto").Visible = True
        Data_Auditoria.Columns("MontoITF").Visible = True

        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("NomCaja").HeaderText = "Caja"
        Data_Auditoria.Columns("Vendedor").HeaderText = "Vendedor"
        Data_Auditoria.Columns("Cliente").HeaderText = "Cliente"
        Data_Auditoria.Columns("NFactura").HeaderText = "Factura"
        Data_Auditoria.Columns("TipoCobro").HeaderText = "Medio de Pago"
        Data_Auditoria.Columns("FormadePago").HeaderText = "Forma Pago"
        Data_Auditoria.Columns("NombreBanco").HeaderText = "Banco"
        Data_Auditoria.Columns("NCorteZ").HeaderText = "Corte Z"
        Data_Auditoria.Columns("NTransaccion").HeaderText = "N° Transacción"
        Data_Auditoria.Columns("Monto").HeaderText = "Monto"
        Data_Auditoria.Columns("MontoITF").HeaderText = "Comision Bancaria"
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoITF").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("NomCaja").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("Vendedor").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("Cliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("NFactura").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("TipoCobro").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("NombreBanco").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("NCorteZ").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("MontoITF").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' The culture only sets symbols and separators; the amounts are not converted between
        ' currencies.
        If Moneda = "USD" Then
            Data_Auditoria.Columns("Monto").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            Data_Auditoria.Columns("MontoITF").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        ElseIf Moneda = "EUR" Then
            Data_Auditoria.Columns("Monto").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")
            Data_Auditoria.Columns("MontoITF").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")
        Else
            Data_Auditoria.Columns("Monto").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("MontoITF").DefaultCellStyle.FormatProvider = VenezuelaFormat
        End If
        ' "C2" is currency with two decimals in the chosen culture, and "d" is the short date of
        ' the current culture.
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoITF").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
    End Sub

    ''' <summary>
    ''' Sums Monto as Decimal over the bound table and shows it in the culture of Moneda. Example:
    ''' 100.50 and 25.25 give 125.75, shown as "$125.75" for USD or "125,75 €" for EUR.
    ''' </summary>
    Private Sub Totalizar()
        Try
            txt_bi.Text = FormatNumber(0, 2)
            Dim Monto As Decimal = 0
            Dim dt As New DataTable
            ' Field(Of Decimal) throws on a DBNull or non-Decimal Monto; the Catch then leaves the
            ' zero written just above.
            Monto = CType(Data_Auditoria.DataSource, DataTable).AsEnumerable.Sum(Function(t) t.Field(Of Decimal)("Monto"))
            If Moneda = "USD" Then
                txt_bi.Text = String.Format(New Globalization.CultureInfo("en-US"), "{0:C2}", Monto)
            ElseIf Moneda = "EUR" Then
                txt_bi.Text = String.Format(New Globalization.CultureInfo("fr-FR"), "{0:C2}", Monto)
            Else
                txt_bi.Text = String.Format(VenezuelaFormat, "{0:C2}", Monto)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbo_caja_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along the chain Cbo_Caja, DateDesde, DateHasta, and from DateHasta runs
    ''' the search.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' PerformClick runs the same validation and query as clicking Btn_Aceptar.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Warnings show a red banner for 10 seconds and successes a green one for 5 seconds; any other
    ''' Tipo value shows nothing.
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
    ''' The first tick hides the banner and stops the timer, so each message hides only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' This handler, not cbo_caja_KeyDown, is wired to Cbo_Caja.KeyDown.
    ''' </summary>
    Private Sub cbo_nombre_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the search form non-modally with case "USUARIO_LISTADO_MOV_CAJA"; Show returns at
    ''' once, so this method reads no result back.
    ''' </summary>
    Private Sub Btn_BuscarUsuario_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUsuario.Click
        Dim Buscar As New Frm_Busqueda
        With Buscar
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "USUARIO_LISTADO_MOV_CAJA"
            .Text = "Buscar Usuario"
            .Lbl_Buscar.Text = "Id/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Clearing the id removes the user filter, since the empty Txt_IdUsuario text is passed to the
    ''' service on the next search.
    ''' </summary>
    Private Sub Btn_QuitarFiltroUsuario_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroUsuario.Click
        Txt_IdUsuario.Text = ""
        Lbl_nombre.Text = ""
    End Sub

End Class
