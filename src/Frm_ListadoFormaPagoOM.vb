''' <summary>
''' Lets the user filter foreign-currency payments by register, payment method, IGTF sub-method,
''' currency and date range, then shows them in a grid, totals them and hands them to a report. On
''' load and on Btn_Salir, the web service is queried with 1900-01-01 dates and empty filters, and
''' that result is bound so the grid has columns before any search. Btn_Aceptar runs the real query.
''' The field datos holds the latest result: its table at index 1 feeds the grid, and a copy goes to
''' Globales.Data_Reporte for printing. DarFormato and both totals address grid columns by position
''' 0 to 10, so they must run after each rebinding.
''' </summary>
Public Class Frm_ListadoFormaPagoOM
    Dim datos As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date

    ''' <summary>
    ''' Printing is refused when the grid is empty. Otherwise a copy of datos is handed over, so
    ''' clearing datos later does not change what the report received. If the report form already
    ''' exists it is closed and shown again, so a new instance opens with the current Data_Reporte
    ''' and Reporte values.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If Me.Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Globales.Show_Progress(Globales.msg_loading, 30)

        Globales.Data_Reporte = Nothing
        Globales.Data_Reporte = Me.datos.Copy
        Globales.Reporte = "PagosOtrasMonedas"
        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If

        ' Closing the splash is wrapped in Try with an empty Catch, so a failure there does not
        ' abort the print after the report form is already open.
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date cannot be in the future. Both pickers start at today.
        DateHasta.MaxDate = Date.Today

        'FILTRO DE FECHA SENIAT
        If Globales.ConfigPOS.FiltroSENIAT = True Then
            ' With the SENIAT filter on, neither picker can go earlier than the configured date.
            ' Convert.ToDateTime throws if that setting cannot be parsed as a date.
            DateDesde.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
        End If
        'FIN

        llenarcombo()
        ' Item order matters: "IGTF" must stay at index 4, because Cbo_fpago_SelectedIndexChanged
        ' and Cbo_fpago_KeyDown test that position rather than the text.
        Cbo_fpago.Items.Add("TODAS")
        Cbo_fpago.Items.Add("Efectivo OM")
        Cbo_fpago.Items.Add("Transferencia OM")
        Cbo_fpago.Items.Add("Tarjeta OM")
        Cbo_fpago.Items.Add("IGTF")

        Cbo_FpagoIGTF.Items.Add("TODAS")
        Cbo_FpagoIGTF.Items.Add("Efectivo OM")
        Cbo_FpagoIGTF.Items.Add("Transferencia OM")
        Cbo_FpagoIGTF.Items.Add("Tarjeta OM")

        Cbo_TipoMoneda.Items.Add("TODAS")
        Cbo_TipoMoneda.Items.Add("DOLARES")
        Cbo_TipoMoneda.Items.Add("EUROS")
        If Globales.ConfigPOS.Interfaces.VisibleCOP Then
            Cbo_TipoMoneda.Items.Add("PESOS")
        Else
            Txt_COP.Visible = False
            Label1.Visible = False
            ' When pesos are hidden, the bolivar total label and box move to fixed coordinates.
            Label8.Location = New Point(883, 601)
            Txt_bs.Location = New Point(955, 598)

        End If


        ' Setting Cbo_fpago to index 0 raises its SelectedIndexChanged handler, which resets and
        ' disables Cbo_FpagoIGTF. Its items must therefore already be added above. Setting
        ' cbo_nombre raises its handler, which selects the same index in cbo_caja.
        Cbo_fpago.SelectedIndex = 0
        cbo_nombre.SelectedIndex = 0
        Cbo_TipoMoneda.SelectedIndex = 0
        Cbo_FpagoIGTF.SelectedIndex = 0

        datos = Globales.Ws.ConsultarPagosOtrasMonedas(CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(1)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Both combos get "TODAS" at index 0, then one entry per register row: column 0 goes to
    ''' cbo_caja and column 1 to cbo_nombre. Index i therefore means the same register in both,
    ''' which cbo_nombre_SelectedIndexChanged relies on.
    ''' </summary>
    Private Sub llenarcombo()
        Dim dtcajas As New DataSet
        dtcajas = Globales.Ws.GetCajaSelectAll()
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        For i As Integer = 0 To dtcajas.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(dtcajas.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(dtcajas.Tables(0).Rows(i).Item(1))
        Next
    End Sub

    ''' <summary>
    ''' Clears the search instead of closing the form. The filters return to today and all
    ''' registers, and the grid is rebound to the placeholder query so DarFormato still finds its
    ''' columns.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        cbo_nombre.SelectedIndex = 0
        Txt_USD.Text = "0,00"
        Txt_EUR.Text = "0,00"
        Txt_COP.Text = "0,00"
        Txt_bs.Text = "0,00"
        datos = Globales.Ws.ConsultarPagosOtrasMonedas(CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(1)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' Example: from the 10th to the 5th shows the red banner, and no query runs.
        If fecha2 < fecha1 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If (datos.Tables.Count > 0) Then datos.Tables.Clear()


        ' Each "TODAS" choice becomes an empty string, which is passed to the service as no filter
        ' for that field.
        Dim CajaSeleccionada As String = ObtenerCajaSeleccionada()
        Dim FormaPago As String = ObtenerFormaPago()
        Dim TipoMoneda As String = ObtenerTipoMoneda()
        Dim FormaPagoIGTF As String = ObtenerFormaPagoIGTF()

        datos = Globales.Ws.ConsultarPagosOtrasMonedas(fecha1, fecha2, CajaSeleccionada, FormaPago, TipoMoneda, FormaPagoIGTF)


        ' The report copy is refreshed here too, so printing uses the last search even without
        ' reopening the form.
        Globales.Data_Reporte = Me.datos.Copy

        Data_Auditoria.DataSource = datos.Tables(1)
        DarFormato()
        ' Both totals read the grid rows just bound, not datos.
        totalizarUSD()
        totalizarBs()
    End Sub

    ''' <summary>
    ''' Uses Text rather than the selected item, so any other text in the box is passed through
    ''' unchanged.
    ''' </summary>
    Private Function ObtenerCajaSeleccionada() As String
        If cbo_caja.Text = "TODAS" Then
            Return ""
        End If
        Return cbo_caja.Text
    End Function

    Private Function ObtenerFormaPago() As String
        If Cbo_fpago.Text = "TODAS" Then
            Return ""
        End If
        Return Cbo_fpago.Text
    End Function
    Private Function ObtenerFormaPagoIGTF() As String
        If Cbo_FpagoIGTF.Text = "TODAS" Then
            Return ""
        End If
        Return Cbo_FpagoIGTF.Text
    End Function
    Private Function ObtenerTipoMoneda() As String
        If Cbo_TipoMoneda.Text = "TODAS" Then
            Return ""
        End If
        Return Cbo_TipoMoneda.Text
    End Function
    ''' <summary>
    ''' Columns are addressed by position, so the bound table needs at least 11 columns in this
    ''' order. The amount, rate and foreign-amount columns use N2 (two decimals, group separators)
    ''' and are right-aligned.
    ''' </summary>
    Sub DarFormato()
        Data_Auditoria.Columns(0).HeaderText = "Fecha"
        Data_Auditoria.Columns(1).HeaderText = "Nom.caja"
        Data_Auditoria.Columns(2).HeaderText = "Corte Z"
        Data_Auditoria.Columns(3).HeaderText = "Nro.factura"
        Data_Auditoria.Columns(4).HeaderText = "Monto factura"
        Data_Auditoria.Columns(5).HeaderText = "Forma de pago"
        Data_Auditoria.Columns(6).HeaderText = "Tasa cambio"
        Data_Auditoria.Columns(7).HeaderText = "Monto.OM"
        Data_Auditoria.Columns(8).HeaderText = "Nombre banco"
        Data_Auditoria.Columns(9).HeaderText = "Nro.transaccion OM"
        Data_Auditoria.Columns(10).HeaderText = "Moneda"

        Data_Auditoria.Columns(4).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(6).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(7).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Groups rows by the currency in column 7's sibling, column 10. Column 7 is added to the
    ''' foreign-amount total and column 4 to the invoice-amount total for that currency. A blank
    ''' currency is counted as dollars, and any other text is counted nowhere. Example: rows
    ''' (DOLARES, 10, 400), ("", 5, 200), (EUROS, 3, 130) give USD 15 and 600, and EUR 3 and 130.
    ''' </summary>
    Private Sub totalizarUSD()
        Dim USD As Decimal = 0
        Dim EUR As Decimal = 0
        Dim cop As Decimal = 0


        Dim UsdBs As Decimal = 0
        Dim EurBs As Decimal = 0
        Dim CopBs As Decimal = 0
        For i As Integer = 0 To Me.Data_Auditoria.RowCount - 1
            If Me.Data_Auditoria.Rows(i).Cells(10).Value = "DOLARES" Or Me.Data_Auditoria.Rows(i).Cells(10).Value = "" Then
                USD = USD + Val(Me.Data_Auditoria.Rows(i).Cells(7).Value)

                UsdBs = UsdBs + Val(Me.Data_Auditoria.Rows(i).Cells(4).Value)

            ElseIf Me.Data_Auditoria.Rows(i).Cells(10).Value = "EUROS" Then
                EUR = EUR + Val(Me.Data_Auditoria.Rows(i).Cells(7).Value)

                EurBs = EurBs + Val(Me.Data_Auditoria.Rows(i).Cells(4).Value)
            ElseIf Me.Data_Auditoria.Rows(i).Cells(10).Value = "PESOS" Then
                cop = cop + Val(Me.Data_Auditoria.Rows(i).Cells(7).Value)

                CopBs = CopBs + Val(Me.Data_Auditoria.Rows(i).Cells(4).Value)
            End If
        Next

        Txt_USD.Text = FormatNumber(USD, 2)
        Txt_EUR.Text = FormatNumber(EUR, 2)
        Txt_COP.Text = FormatNumber(cop, 2)

        Txt_usdBS.Text = FormatNumber(UsdBs, 2)
        Txt_eurBS.Text = FormatNumber(EurBs, 2)
        Txt_copBS.Text = FormatNumber(CopBs, 2)
    End Sub

    ''' <summary>
    ''' Sums column 4 over every row whatever the currency. Txt_bs therefore also includes rows that
    ''' totalizarUSD skips for having an unknown currency.
    ''' </summary>
    Private Sub totalizarBs()
        Dim Bs As Decimal = 0
        For i As Integer = 0 To Me.Data_Auditoria.RowCount - 1

                Bs = Bs + Val(Me.Data_Auditoria.Rows(i).Cells(4).Value)

        Next

        Txt_bs.Text = FormatNumber(Bs, 2)
    End Sub

    ''' <summary>
    ''' Enter moves along a fixed chain: register or name, then payment method, then IGTF method
    ''' only when index 4 is selected, then currency, from date, to date, and finally a search.
    ''' Setting Handled stops the control's own Enter handling.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Cbo_fpago.Focus()
            Cbo_fpago.DroppedDown = True


        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()

        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the end date runs the search, the same as clicking Btn_Aceptar.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Cbo_fpago.Focus()
            Cbo_fpago.DroppedDown = True


        End If
    End Sub

    Private Sub Cbo_fpago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_fpago.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Cbo_fpago.SelectedIndex = 4 Then
                e.Handled = True
                Cbo_FpagoIGTF.Focus()
                Cbo_FpagoIGTF.DroppedDown = True

            Else
                e.Handled = True
                Cbo_TipoMoneda.Focus()
                Cbo_TipoMoneda.DroppedDown = True

            End If
        End If
    End Sub

    Private Sub Cbo_TipoMoneda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_TipoMoneda.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()

        End If
    End Sub

    Private Sub Cbo_FpagoIGTF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_FpagoIGTF.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Cbo_TipoMoneda.Focus()
            Cbo_TipoMoneda.DroppedDown = True


        End If
    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Choosing a name selects the register at the same index, whose text
        ' ObtenerCajaSeleccionada sends to the service.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    Private Sub Data_Auditoria_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub

    Private Sub Cbo_fpago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_fpago.SelectedIndexChanged
        ' The IGTF sub-filter is usable only when "IGTF" is chosen. Otherwise it is reset to
        ' "TODAS", so ObtenerFormaPagoIGTF returns an empty string and no stale sub-filter is
        ' sent.
        If Cbo_fpago.SelectedIndex = 4 Then
            Cbo_FpagoIGTF.Enabled = True
        Else
            Cbo_FpagoIGTF.SelectedIndex = 0
            Cbo_FpagoIGTF.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the banner in red for Advertencia (10 seconds) or green for Exito (5 seconds), then
    ''' lets Timer1 hide it. Any other Tipo value changes nothing. Calling it again while a message
    ''' is showing restarts the countdown with the new interval.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  'ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'EXITO
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping on the first tick makes the timer one-shot: each message hides once, after its
        ' interval.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
