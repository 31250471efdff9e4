''' <summary>
''' Lists register closures for a date range, currency and payment condition, shows them in the grid
''' with a total, and passes a copy to the report viewer. On load, the combos are filled and a
''' placeholder query binds the result columns so DarFormato can style them. Btn_Aceptar checks the
''' dates and picks one of three service queries from the caja combo's text. It binds table 0 to the
''' grid and reads the total from table 1. The shared fields datos and Moneda carry each query's
''' result and currency into formatting, totalling and printing.
''' </summary>
Public Class Frm_ListaCierreAgrupado
    ''' <summary>
    ''' Last query result: table 0 feeds the grid, table 1 row 0 feeds Totalizar, and the whole set
    ''' is copied for printing.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde, fechahasta, fecha1, fecha2 As Date
    ''' <summary>
    ''' Holds the combo value: "2" all, "0" cash, "1" credit, "3" advance.
    ''' </summary>
    Dim TipoCondicionPago As String

    ''' <summary>
    ''' "Bs", "USD" or "EUR"; sent to the service and used by DarFormato and Totalizar to choose
    ''' number formatting.
    ''' </summary>
    Public Moneda As String = ""
    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Checks the grid's rows, so printing needs at least one displayed row.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' Only "AGRUPADO" selects the grouped layout; "TODAS" and any single caja share the other
        ' layout.
        If Cbo_Caja.Text = "TODAS" Then
            Reporte = "Listado Cierre Todas"
        ElseIf Cbo_Caja.Text = "AGRUPADO" Then
            Reporte = "Listado Cierre Agrupado"
        Else
            Reporte = "Listado Cierre Todas"
        End If

        ' Copy gives the report its own DataSet, so clearing datos.Tables in a later Btn_Aceptar
        ' does not empty it.
        Data_Reporte = datos.Copy

        ' An already created viewer is closed and shown again, rather than only brought forward.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Any error while closing the progress splash is ignored, so printing is not interrupted.
        Try
            CerrarSplashRobusto()
        Catch
        End Try
        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub


    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Stops the end date from going past today.
        DateHasta.MaxDate = Date.Today
        ' When the filter is on, neither picker can go before the configured date;
        ' Convert.ToDateTime throws if that value cannot be parsed.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        ' The combos must be filled first, because Moneda is read from cmb_Moneda and DarFormato
        ' reads Cbo_Caja.Text.
        LlenarComboMoneda()
        LlenarComboCondicionPago()
        Llenarcombo()
        Moneda = cmb_Moneda.Text
        ' Placeholder range and empty currency, used only to bind a table whose named columns
        ' DarFormato expects.
        datos = Ws.GetListadoCierresTodas("01-01-1900", "01-01-1900", "", "0")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.Items.Add("EUR")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboCondicionPago()
        Dim dsCondicionPago As New DataSet
        dsCondicionPago.Tables.Add()
        dsCondicionPago.Tables(0).Columns.Add("Display", GetType(String))
        dsCondicionPago.Tables(0).Columns.Add("Value", GetType(String))
        dsCondicionPago.Tables(0).Rows.Add(New Object() {"Todos", "2"})
        dsCondicionPago.Tables(0).Rows.Add(New Object() {"Contado", "0"})
        dsCondicionPago.Tables(0).Rows.Add(New Object() {"A Crédito", "1"})
        ' The advance option appears only when the balance-in-favour module is enabled.
        If ConfigPOS.Modulos.ManejaSaldoAfavor Then
            dsCondicionPago.Tables(0).Rows.Add(New Object() {"Anticipo", "3"})
        End If
        Me.Cbo_CondicionPago.DataSource = dsCondicionPago.Tables(0)
        Me.Cbo_CondicionPago.DisplayMember = Trim(dsCondicionPago.Tables(0).Columns("Display").ColumnName)
        Me.Cbo_CondicionPago.ValueMember = Trim(dsCondicionPago.Tables(0).Columns("Value").ColumnName)
        Me.Cbo_CondicionPago.SelectedIndex = 0
    End Sub

    Private Sub Llenarcombo()
        Dim data As New DataSet
        data = Ws.GetCajaSelectAll
        Dim ndata As New DataSet
        ' Clone copies the schema without rows, so the two synthetic entries come before the real
        ' cajas; each has equal name and code, so column order does not matter.
        ndata = data.Clone()
        ndata.Tables(0).Rows.Add(New Object() {"TODAS", "TODAS"})
        ndata.Tables(0).Rows.Add(New Object() {"AGRUPADO", "AGRUPADO"})
        For Each cuenta As Object In data.Tables(0).Rows
            ndata.Tables(0).ImportRow(cuenta)
        Next
        Me.Cbo_Caja.DataSource = ndata.Tables(0)
        Me.Cbo_Caja.DisplayMember = Trim(ndata.Tables(0).Columns("NomCaja").ColumnName)
        Me.Cbo_Caja.ValueMember = Trim(ndata.Tables(0).Columns("CodCaja").ColumnName)
        ' With nothing selected, Text is empty and SelectedValue is Nothing, so Btn_Aceptar calls
        ' GetListadoCierres with CodCaja "".
        Me.Cbo_Caja.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Resets the dates, grid and total to the load state rather than closing the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos = Ws.GetListadoCierresTodas("01-01-1900", "01-01-1900", "", "0")
        Data_Auditoria.DataSource = datos.Tables(0)
        txt_bi.Text = "0"
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        ' The check runs after both pairs are stored. For example, 10th to 5th shows the message
        ' and leaves datos with its tables cleared.
        If fecha1 > fecha2 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Moneda = cmb_Moneda.Text

        ' The combo value is used as the condition code, falling back to "2" (all) when nothing is
        ' selected.
        TipoCondicionPago = If(IsNothing(Cbo_CondicionPago.SelectedValue), "2", Cbo_CondicionPago.SelectedValue)

        Dim CodCaja As String = ""
        CodCaja = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)

        ' The branch uses the display text; the synthetic rows have value equal to text, while a
        ' real caja sends its CodCaja.
        If Cbo_Caja.Text = "AGRUPADO" Then
            datos = Ws.GetListadoCierresAgrupadoCajas(fechadesde, fechahasta, Moneda, TipoCondicionPago)
        ElseIf Cbo_Caja.Text = "TODAS" Then
            datos = Ws.GetListadoCierresTodas(fechadesde, fechahasta, Moneda, TipoCondicionPago)
        Else
            datos = Ws.GetListadoCierres(CodCaja, fechadesde, fechahasta, Moneda, TipoCondicionPago)
        End If

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Totalizar()

    End Sub

    Private Sub DarFormato()
        Me.Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Me.Data_Auditoria.Columns("NomCaja").HeaderText = "Caja"
        ' The caja and Z-cut columns are hidden only in grouped mode.
        Me.Data_Auditoria.Columns("NomCaja").Visible = If(Cbo_Caja.Text <> "AGRUPADO", True, False)
        Me.Data_Auditoria.Columns("TipoCobro").HeaderText = "Medio de Pago"
        Me.Data_Auditoria.Columns("FormadePago").HeaderText = "Forma de Pago"
        Me.Data_Auditoria.Columns("NombreBanco").HeaderText = "Banco"
        Me.Data_Auditoria.Columns("NCorteZ").HeaderText = "Corte Z"
        Me.Data_Auditoria.Columns("NCorteZ").Visible = If(Cbo_Caja.Text <> "AGRUPADO", True, False)
        Me.Data_Auditoria.Columns("Monto").HeaderText = "Monto"
        Me.Data_Auditoria.Columns("MontoITF").HeaderText = "Comision Bancaria"
        ' The culture chosen here decides the currency symbol and separators that the "C2" format
        ' applies below.
        Select Case Moneda
            Case "USD"
                Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
                Me.Data_Auditoria.Columns("MontoITF").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            Case "EUR"
                Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
                Me.Data_Auditoria.Columns("MontoITF").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
            Case Else
                Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
                Me.Data_Auditoria.Columns("MontoITF").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        End Select

        Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("MontoITF").DefaultCellStyle.Format = "C2"
        Me.Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("MontoITF").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Fecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns("NomCaja").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns("TipoCobro").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns("NCorteZ").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns("MontoITF").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Shows the total from row 0 of table 1 to three decimals in the selected currency's culture.
    ''' If that table, row or value is missing, the exception is swallowed and the zero set on the
    ''' first line stays. Example: 1234.5 in USD gives "$1,234.500".
    ''' </summary>
    Private Sub Totalizar()
        Try
            txt_bi.Text = FormatNumber(0, 3)
            Dim MontoSuma As Decimal = datos.Tables(1).Rows(0)("Monto")
            Dim Monto_temp = FormatNumber(MontoSuma, 3).Replace(".", ",")
            Select Case Moneda
                Case "USD"
                    txt_bi.Text = String.Format(New Globalization.CultureInfo("en-US"), "{0:C3}", MontoSuma)
                Case "EUR"
                    txt_bi.Text = String.Format(New Globalization.CultureInfo("fr-FR"), "{0:C3}", MontoSuma)
                Case Else
                    txt_bi.Text = String.Format(Globales.VenezuelaFormat, "{0:C3}", MontoSuma)
            End Select
            txt_bi.Text.Replace(",", ".")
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
    ''' Enter moves focus from caja to start date, to end date, then runs the query; Handled
    ''' suppresses the control's default Enter handling.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Goes through Btn_Aceptar_Click, so keyboard and mouse use the same validation and
            ' query path.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub
End Class
