''' <summary>
''' A Windows form that asks the web service `Ws` for payment serials in a date range, narrowed by
''' the customer ID box and optionally by denomination and currency, and shows them in the
''' Data_Auditoria grid. The field `datos` holds the latest result set. Every query path replaces
''' it, binds its first table to the grid and then calls DarFormato, which styles columns by
''' position. Load fills the combos and binds a first query on fixed dates, and Btn_Aceptar runs the
''' filtered query. Btn_Imprimir hands a copy of `datos` to the shared report viewer, and validation
''' failures appear through MensajeLocal's timed banner.
''' </summary>
Public Class Frm_ListadoSerialesPagosOM

    ''' <summary>
    ''' Shared by every query handler and by printing, which copies whatever this holds at that
    ''' moment.
    ''' </summary>
    Private datos As DataSet = New DataSet()
    ''' <summary>
    ''' The dates actually sent to the service, while fecha1 and fecha2 keep the raw picker values
    ''' used for validation.
    ''' </summary>
    Private fechadesde As Date
    Private fechahasta As Date
    Private fecha1 As Date
    Private fecha2 As Date

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ' The check is on the grid's rows, not on `datos`, so printing needs a bound table with at
        ' least one row.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' The report receives its own copy of the DataSet, so later queries that replace or clear
        ' `datos` do not change the report data.
        Data_Reporte = datos.Copy()
        Reporte = "Listado_Seriales_OM"

        ' If the viewer form already exists, it is closed and shown again rather than only shown.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' The splash is closed twice, and each attempt ignores any exception, so a failure to
        ' close it never aborts printing.
        Try
            CerrarSplashRobusto()
        Catch
        End Try
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Both pickers stop at today, and when the filter flag is on, both also start at the
        ' configured date.
        DateHasta.MaxDate = Date.Today

        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' Must run before cbo_nombre.SelectedIndex is set to 0, because it adds the "TODAS"
        ' entries that make index 0 valid in both combos.
        llenarcombo()

        Cbo_fpago.Items.Add("TODAS")
        Cbo_fpago.Items.Add("Efectivo OM")
        Cbo_fpago.Items.Add("Transferencia OM")
        Cbo_fpago.Items.Add("Tarjeta OM")
        Cbo_fpago.SelectedIndex = 0
        ' Setting this fires cbo_nombre_SelectedIndexChanged, which puts cbo_caja on index 0 as
        ' well.
        cbo_nombre.SelectedIndex = 0

        Cbo_moneda.Items.Add("USD")
        Cbo_moneda.Items.Add("EUR")
        If ConfigPOS.Interfaces.VisibleCOP Then : Cbo_moneda.Items.Add("COP") : End If

        ' An initial query on fixed dates binds a table, so the grid has the columns DarFormato
        ' indexes into.
        datos = Ws.GetConsultarSeriales("", "1900-01-01", "1900-01-01")

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub

    ''' <summary>
    ''' Fills both combos from the same rows, column 0 into cbo_caja and column 1 into cbo_nombre,
    ''' so index i in one matches index i in the other. cbo_nombre_SelectedIndexChanged depends on
    ''' this parallel order.
    ''' </summary>
    Private Sub llenarcombo()
        Dim mytable As DataTable

        Dim ds As DataSet = Ws.GetCajaSelectAll()
        mytable = ds.Tables(0)

        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")

        For I As Integer = 0 To mytable.Rows.Count - 1 Step 1
            cbo_caja.Items.Add(mytable.Rows(I)(0))
            cbo_nombre.Items.Add(mytable.Rows(I)(1))

        Next
    End Sub

    ''' <summary>
    ''' Resets the filters and reloads the grid instead of closing the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing

        cbo_nombre.SelectedIndex = 0
        Txt_OM.Text = 0
        Txt_bs.Text = 0
        ' Unchecking these boxes fires their CheckedChanged handlers, which clear and disable
        ' Txt_denominacion and Cbo_moneda, but only if the box was checked.
        Chk_denominacion.Checked = False
        Chk_moneda.Checked = False
        Txt_RifCliente.Text = ""

        ' Re-queries on fixed dates with an empty customer text, so the grid keeps its column
        ' layout for DarFormato.
        datos = Ws.GetConsultarSeriales("", "1999-01-01", "1999-01-01")

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Runs one of four queries chosen by the two checkboxes. Each of the first three exits after
    ''' binding, so the final binding is reached only when both boxes are unchecked.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' The start sent to the service is one day before the picked date: picking 10 to 12 sends
        ' 9 as the start and 12 as the end.
        fechadesde = fecha1.AddDays(-1)
        fechahasta = fecha2

        ' Validation uses the raw picker dates, not the shifted start.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' The tables are cleared before the checks below, so a failed check leaves `datos` without
        ' tables while the grid keeps its earlier binding.
        If Not datos.Tables.Count = 0 Then
            datos.Tables.Clear()
        End If

        If Chk_denominacion.Checked = True And Chk_moneda.Checked = False Then
            If Txt_denominacion.Text.Trim.Length = 0 Then
                MensajeLocal("Debe introducir una denominación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else
                datos = Ws.GetConsultarSerialesCodigoFechaMonto(Txt_RifCliente.Text, fechadesde, fechahasta, Txt_denominacion.Text)
                Data_Auditoria.DataSource = datos.Tables(0)
                DarFormato()
                Exit Sub
            End If
        End If
        If Chk_moneda.Checked = True And Chk_denominacion.Checked = False Then
            ' Both an unselected index and blank text count as no currency.
            If Cbo_moneda.SelectedIndex = -1 Then
                MensajeLocal("Debe seleccionar un tipo de moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If Cbo_moneda.Text.Trim.Length = 0 Then
                MensajeLocal("Debe seleccionar un tipo de moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else
                datos = Ws.GetConsultarSerialesCodigoFechaTipoMoneda(Txt_RifCliente.Text, fechadesde, fechahasta, Cbo_moneda.Text)
                Data_Auditoria.DataSource = datos.Tables(0)
                DarFormato()
                Exit Sub

            End If
        End If
        If Chk_denominacion.Checked = True And Chk_moneda.Checked = True Then
            If Txt_denominacion.Text.Trim.Length = 0 Then
                MensajeLocal("Debe introducir una denominación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If Cbo_moneda.SelectedIndex = -1 Then
                MensajeLocal("Debe seleccionar un tipo de moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If Cbo_moneda.Text.Trim.Length = 0 Then
                MensajeLocal("Debe seleccionar un tipo de moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else
                ' With both boxes checked, the denomination and currency filters are sent
                ' together.
                datos = Ws.GetConsultarSerialesCodigoFechaTipoMonedaDenominacion(Txt_RifCliente.Text, fechadesde, fechahasta, Cbo_moneda.Text, Txt_denominacion.Text)
                Data_Auditoria.DataSource = datos.Tables(0)
                DarFormato()
                Exit Sub

            End If
        End If


        If Chk_denominacion.Checked = False And Chk_moneda.Checked = False Then
            datos = Ws.GetConsultarSeriales(Txt_RifCliente.Text, fechadesde, fechahasta)

        End If

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    ''' <summary>
    ''' "TODAS" becomes an empty string, and any other entry is returned as its text.
    ''' </summary>
    Private Function ObtenerCajaSeleccionada() As String
        If cbo_caja.Text <> "TODAS" Then
            Return cbo_caja.Text
        Else
            Return ""
        End If
    End Function
    Private Function ObtenerFormaPago() As String
        If Cbo_fpago.Text <> "TODAS" Then
            Return Cbo_fpago.Text
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Styles columns purely by position 0 to 5, so every service result must have at least six
    ''' columns in this order. Column 4 fills the remaining width, and column 5 shows two decimals.
    ''' </summary>
    Public Sub DarFormato()

        Data_Auditoria.Columns(0).HeaderText = "Nro.factura"
        Data_Auditoria.Columns(1).HeaderText = "Nro. cobro"
        Data_Auditoria.Columns(2).HeaderText = "Fecha"
        Data_Auditoria.Columns(3).HeaderText = "Denominación"
        Data_Auditoria.Columns(4).HeaderText = "Serial"
        Data_Auditoria.Columns(5).HeaderText = "Monto"
        Data_Auditoria.Columns(5).DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' Total starts at zero, because Nothing for a Decimal is 0. Val reads each value of column
    ''' index 10 and gives 0 for text that does not start with a number, so cells "12.5" and "abc"
    ''' add up to 12.5, which is formatted to two decimals.
    ''' </summary>
    Private Sub totalizarUSD()
        Dim reg As Integer
        Dim Total As Decimal

        Total = Nothing
        For reg = 0 To Data_Auditoria.RowCount - 1
            Total = Total + Val(Data_Auditoria.Rows(reg).Cells(10).Value)
        Next reg
        Txt_OM.Text = FormatNumber(Total, 2)
    End Sub

    ''' <summary>
    ''' Works the same way as totalizarUSD, but sums column index 8 into Txt_bs.
    ''' </summary>
    Private Sub totalizarBs()
        Dim regBs As Integer
        Dim TotalBs As Decimal

        TotalBs = Nothing
        For regBs = 0 To Data_Auditoria.RowCount - 1

            TotalBs = TotalBs + Val(Data_Auditoria.Rows(regBs).Cells(8).Value)
        Next regBs
        Txt_bs.Text = FormatNumber(TotalBs, 2)
    End Sub

    ''' <summary>
    ''' Enter moves focus from the combo to the start date, then to the end date, and then runs
    ''' Btn_Aceptar.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the hidden code combo on the same row as the name combo, relying on llenarcombo's
    ''' parallel order. An index of -1 is passed through as well.
    ''' </summary>
    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub

    Private Sub Txt_RifCliente_TextChanged(sender As Object, e As EventArgs) Handles Txt_RifCliente.TextChanged

    End Sub

    ''' <summary>
    ''' Enter here runs the plain query with the pickers' Text values. It skips the one-day shift,
    ''' the date-order check and both checkbox filters applied by Btn_Aceptar.
    ''' </summary>
    Private Sub Txt_RifCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_RifCliente.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            datos = Ws.GetConsultarSeriales(Txt_RifCliente.Text, DateDesde.Text, DateHasta.Text)
            Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()
        End If
    End Sub
    Private Sub Chk_moneda_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_moneda.CheckedChanged
        ' Unchecking clears the currency selection that Btn_Aceptar checks, while checking only
        ' enables the combo and leaves it unselected.
        If Chk_moneda.Checked = False Then
            Cbo_moneda.SelectedIndex = -1
            Cbo_moneda.Enabled = False
        End If

        If Chk_moneda.Checked = True Then
            Cbo_moneda.Enabled = True
        End If
    End Sub

    Private Sub Txt_denominacion_TextChanged(sender As Object, e As EventArgs) Handles Txt_denominacion.TextChanged

    End Sub

    Private Sub Txt_denominacion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_denominacion.KeyPress

    End Sub
    Private Sub Txt_denominacion_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_denominacion.KeyDown
        ' SoloNum sees every key before Enter is marked as handled.
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    Private Sub Chk_denominacion_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_denominacion.CheckedChanged
        ' Unchecking clears the text, so a later recheck starts empty and fails Btn_Aceptar's
        ' denomination check until new text is typed.
        If Chk_denominacion.Checked = False Then
            Txt_denominacion.Text = ""
            Txt_denominacion.Enabled = False
        End If
        If Chk_denominacion.Checked = True Then
            Txt_denominacion.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows a colored banner that Timer1_Tick hides. Advertencia shows red for 10 seconds, Exito
    ''' shows green for 5, and any other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000 '--> 10 segundos
                Timer1.Start()

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000 '--> 5 segundos
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Stops the timer after hiding the banner, so each message produces only one tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
