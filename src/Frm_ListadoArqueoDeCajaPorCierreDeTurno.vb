''' <summary>
''' Lists shift-closing cash counts that a web service returns, shows the payment detail of the
''' selected closing, and sends either view to the report viewer. On load the combos are filled and
''' Consultar runs with a 1900-01-01 date pair and empty filters. Btn_Aceptar checks the date range
''' and reruns Consultar with the user's filters. Consultar keeps the whole result in DatosCabecera
''' and binds its first table to Grd_Cierres. Each selection change filters the second table of that
''' same DataSet into Grd_CierresDetalle. The Moneda field, read by both formatting methods, picks
''' the number culture used for the amounts.
''' </summary>
Public Class Frm_ListadoArqueoDeCajaPorCierreDeTurno
    ''' <summary>
    ''' Holds the whole service result: table 0 feeds Grd_Cierres, and table 1 holds the detail rows
    ''' that the selection handler filters by closing. Each Consultar call replaces it, and the
    ''' summary print copies it.
    ''' </summary>
    Dim DatosCabecera As New DataSet()
    Dim FechaInicio, FechaFinal As Date
    ''' <summary>
    ''' Read by DarFormato and DarFormatoLinea to choose the culture for amounts. The combo offers
    ''' "Bs", "USD" and "EUR", and any text other than USD, EUR or COP falls to VenezuelaFormat.
    ''' </summary>
    Public Moneda As String
    ''' <summary>
    ''' Built by Btn_Aceptar as "Desde " plus the start picker's text plus " Hasta " plus the end
    ''' picker's text. Nothing else in this class reads it.
    ''' </summary>
    Public Periodo As String
    ''' <summary>
    ''' Last filter values sent by Btn_Aceptar. CodCaja can be the value of the "TODAS" row that
    ''' LlenarComboCaja puts first.
    ''' </summary>
    Dim CodCaja, CodCajero As String
    ''' <summary>
    ''' Trimmed text of Txt_Turno, or an empty string when that text is blank.
    ''' </summary>
    Dim NumTurno As String
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' The check uses the grid's row count, so a grid left empty after a failed query also
        ' stops the print here.
        If Grd_Cierres.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Return
        End If

        ' The progress display opens before the report data is built. The closing call at the end
        ' is wrapped so that an error there cannot escape the handler.
        Show_Progress(msg_loading, 30)

        ' Cleared first, so any index other than 0 or 1 reaches the viewer with no data. The combo
        ' offers only 0 (Resumido) and 1 (Detallado).
        Data_Reporte = Nothing
        Select Case Cbo_FormatoReporte.SelectedIndex
            Case 0

                ' Summary format: DataSet.Copy duplicates structure and data, so the report gets
                ' the full loaded result detached from the DataSet the grids are bound to.
                Dim _DATACABECERA As DataSet = DatosCabecera.Copy
                Reporte = "Listado_DenominacionesCierreTurno"
                Data_Reporte = _DATACABECERA.Copy()

            Case 1

                Dim _Fila As Integer
                ' With one row that row is used. Otherwise the row of the grid's current cell is
                ' used, so the user picks the closing by selecting it.
                If Grd_Cierres.Rows.Count = 1 Then
                    _Fila = 0
                Else
                    _Fila = Grd_Cierres.CurrentCell.RowIndex
                End If
                Reporte = "CIERRE"
                Dim DtsDatosCabeceraAux As New DataSet
                ' Detailed format: the chosen row's CodApertura and CodCaja cell values are passed
                ' to Ws.GetCierreCajaSelect, and a copy of the DataSet it returns becomes the
                ' report data. Those columns must exist in table 0 even though DarFormato hides
                ' them.
                Data_Reporte = Ws.GetCierreCajaSelect(Grd_Cierres.Rows(_Fila).Cells("CodApertura").Value, Grd_Cierres.Rows(_Fila).Cells("CodCaja").Value, Grd_Cierres.Rows(_Fila).Cells("CodApertura").Value).Copy()

        End Select
        ' An open viewer is closed and shown again, so each print shows it anew after Reporte and
        ' Data_Reporte have been set above.
        If Not (ReportsLaunch.Created = True) Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Any error from closing the progress display is swallowed.
        Try : CerrarSplashRobusto() : Catch : End Try
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Starts at "0", the same turn value the initial Consultar call sends.
        Txt_Turno.Text = "0"
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Only the end date is capped at today. The start date can still be later than the end
        ' date, which Btn_Aceptar rejects.
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT = True Then
            ' Convert.ToDateTime throws if ConfigPOS.FechaFiltroSENIAT cannot be read as a date,
            ' and Load has no Try here. When the flag is set, neither picker can go below that
            ' date.
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        Call LlenarComboCaja()
        Call LlenarComboMoneda()
        Call LlenarComboFormatoReporte()
        Call LlenarComboFormatoVista()
        Moneda = cmb_Moneda.Text
        ' The first load uses fixed arguments: both dates 1900-01-01, empty cashier, register and
        ' currency, turn "0", filtering by closing date.
        Consultar(CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "0", True)

    End Sub
    ''' <summary>
    ''' Builds an in-memory table of Display/Value pairs. Index 0 "Resumido" and index 1 "Detallado"
    ''' are the two cases Btn_Imprimir switches on by SelectedIndex, so the row order matters.
    ''' </summary>
    Private Sub LlenarComboFormatoReporte()
        Dim _Ds As New DataSet()
        _Ds.Tables.Add()
        _Ds.Tables(0).Columns.Add("Display", GetType(String))
        _Ds.Tables(0).Columns.Add("Value", GetType(String))
        _Ds.Tables(0).Rows.Add({"Resumido", "0"})
        _Ds.Tables(0).Rows.Add({"Detallado", "1"})
        Cbo_FormatoReporte.DataSource = _Ds.Tables(0)
        Cbo_FormatoReporte.DisplayMember = Trim(_Ds.Tables(0).Columns("Display").ColumnName)
        Cbo_FormatoReporte.ValueMember = Trim(_Ds.Tables(0).Columns("Value").ColumnName)
        Cbo_FormatoReporte.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same two rows as the report combo. DarFormatoLinea reads its SelectedIndex, and index 1
    ''' shows the Teorico, Arqueo and Diferencia columns.
    ''' </summary>
    Private Sub LlenarComboFormatoVista()
        Dim _Ds As New DataSet()
        _Ds.Tables.Add()
        _Ds.Tables(0).Columns.Add("Display", GetType(String))
        _Ds.Tables(0).Columns.Add("Value", GetType(String))
        _Ds.Tables(0).Rows.Add({"Resumido", "0"})
        _Ds.Tables(0).Rows.Add({"Detallado", "1"})
        Cbo_FormatoVista.DataSource = _Ds.Tables(0)
        Cbo_FormatoVista.DisplayMember = Trim(_Ds.Tables(0).Columns("Display").ColumnName)
        Cbo_FormatoVista.ValueMember = Trim(_Ds.Tables(0).Columns("Value").ColumnName)
        Cbo_FormatoVista.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Clone copies only the schema, so the "TODAS" row is added first and ends up at index 0,
    ''' ahead of the imported service rows. Rows.Add with an array fills columns in order, so the
    ''' returned table's first two columns receive "TODAS". Its NomCaja and CodCaja columns are then
    ''' bound as display and value.
    ''' </summary>
    Private Sub LlenarComboCaja()
        Dim Ds As New DataSet()
        Ds = Ws.GetCajaSelectAll()
        Dim DsAux As New DataSet()
        DsAux = Ds.Clone
        DsAux.Tables(0).Rows.Add({"TODAS", "TODAS"})
        For Each obj In Ds.Tables(0).Rows

            ' ImportRow copies each service row into DsAux, since a row cannot be added to a table
            ' it does not belong to.
            DsAux.Tables(0).ImportRow(obj)

        Next
        Cbo_Caja.DataSource = DsAux.Tables(0)
        Cbo_Caja.DisplayMember = Trim(DsAux.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(DsAux.Tables(0).Columns("CodCaja").ColumnName)
        ' Index 0 selects the "TODAS" row, so the default register filter is that row's CodCaja
        ' value.
        Cbo_Caja.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Items are added without clearing, so a second call would list each currency twice. Index 0
    ''' makes "Bs" the starting value of Moneda.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.Items.Add("EUR")

        cmb_Moneda.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Resets dates, register and user filter, then repeats the initial load. Txt_Turno, cmb_Moneda
    ''' and the Moneda field stay as they were, so the reloaded grid keeps the last currency
    ''' formatting.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Cbo_Caja.SelectedIndex = 0
        Txt_IdUsuario.Text = ""
        Lbl_nombre.Text = ""
        Call Consultar(CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "0", True)

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try
            FechaInicio = DateDesde.Value
            FechaFinal = DateHasta.Value
            ' The check happens before any state changes, so a rejected range leaves the fields
            ' and the grid untouched.
            If FechaInicio > FechaFinal Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The previous results are dropped only after validation, so an invalid date range
            ' leaves DatosCabecera matching the grid.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If
            ' A blank or whitespace-only turn becomes an empty string. Other text is trimmed, so "
            ' 12 " becomes "12".
            NumTurno = If(String.IsNullOrWhiteSpace(Txt_Turno.Text), "", Txt_Turno.Text).Trim

            Moneda = cmb_Moneda.Text
            CodCajero = Txt_IdUsuario.Text
            ' SelectedValue comes from the bound CodCaja column, so picking the first row sends
            ' the "TODAS" row's value.
            CodCaja = Cbo_Caja.SelectedValue
            Periodo = "Desde " + DateDesde.Text + " Hasta " + DateHasta.Text

            ' The closing-date radio button decides whether the range is applied by closing date,
            ' through the PorFechaCierre argument.
            Consultar(FechaInicio, FechaFinal, CodCajero, CodCaja, Moneda, NumTurno, rb_FechaCierre.Checked)
        Catch ex As Exception
            MsgBox("Error: " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Errors are shown in a message. On failure the grid is emptied. The
    ''' parameters hide the fields of the same names, and those fields are left unchanged.
    ''' </summary>
    Private Sub Consultar(FechaDesde As Date, FechaHasta As Date, CodCajero As String, CodCaja As String, Moneda As String, NumTurno As String, PorFechaCierre As Boolean)
        Try
            ' DatosCabecera is replaced before the grid is rebound, so a SelectionChanged raised
            ' during binding filters the new table 1 rather than the previous one.
            DatosCabecera = Ws.GetListadoCierreDeTurnoFormaPago(FechaDesde, FechaHasta, CodCajero, CodCaja, Moneda, NumTurno, PorFechaCierre)

            ' If the result has no tables, Tables(0) throws and the Catch below empties the grid.
            Grd_Cierres.DataSource = DatosCabecera.Tables(0)
            Grd_Cierres.Update()
            ' DarFormato runs after FormatearGrid, so its visibility, headers and formats are the
            ' last applied.
            FormatearGrid(Grd_Cierres)
            DarFormato()
            PosicionarCursorEnGrilla()

        Catch ex As Exception
            MsgBox("Error: " + ex.Message)
            ' If the failure came after the service call, DatosCabecera already holds the new
            ' result while the grid shows nothing.
            Grd_Cierres.DataSource = Nothing
        End Try
    End Sub
    Private Sub PosicionarCursorEnGrilla()

        Grd_Cierres.Focus()
        Grd_Cierres.Select()

    End Sub
    ''' <summary>
    ''' The trailing numbers on the lines below give the intended display order of the shown
    ''' columns.
    ''' </summary>
    Private Sub DarFormato()
        ' Every column is hidden first and only the listed ones are shown again. Each named column
        ' must exist in the returned table. A missing name gives Nothing and an exception, which
        ' Consultar reports before emptying the grid.
        Dim CantidadColumnas As Integer = Grd_Cierres.ColumnCount - 1
        For i = 0 To CantidadColumnas

            Grd_Cierres.Columns(i).Visible = False

        Next

        Grd_Cierres.Columns("FechaCierre").Visible = True '0
        Grd_Cierres.Columns("NCorteX").Visible = True '1 
        Grd_Cierres.Columns("NomCaja").Visible = True '2
        Grd_Cierres.Columns("CodVendedorPOS").Visible = True '3    
        Grd_Cierres.Columns("NonCajero").Visible = True '4 
        Grd_Cierres.Columns("Comentario").Visible = True '5
        Grd_Cierres.Columns("Facturas").Visible = True  '6  
        Grd_Cierres.Columns("FacturaDeContado").Visible = True '7
        Grd_Cierres.Columns("FacturasCredito").Visible = True  '8
        Grd_Cierres.Columns("Notas").Visible = True '9
        Grd_Cierres.Columns("TasaDeCambio").Visible = True  '10
        Grd_Cierres.Columns("IGTF").Visible = True '11
        Grd_Cierres.Columns("FondoDeCaja").Visible = True  '12
        Grd_Cierres.Columns("Retenciones").Visible = True  '13
        Grd_Cierres.Columns("Sobrante").Visible = True '14
        Grd_Cierres.Columns("TotalTeorico").Visible = True  '15
        Grd_Cierres.Columns("TotalArqueado").Visible = True '16
        Grd_Cierres.Columns("TotalDiferencia").Visible = True  '17
        Grd_Cierres.Columns("TotalCierre").Visible = True  '18


        Grd_Cierres.Columns("FechaCierre").HeaderText = "Fecha" '0
        Grd_Cierres.Columns("NCorteX").HeaderText = "Nro.Turno"    '1  
        Grd_Cierres.Columns("NomCaja").HeaderText = "Caja" '2
        Grd_Cierres.Columns("CodVendedorPOS").HeaderText = "Cod.Cajero"   '3
        Grd_Cierres.Columns("NonCajero").HeaderText = "Cajero" '4
        Grd_Cierres.Columns("Comentario").HeaderText = "Comentario" '5
        Grd_Cierres.Columns("Facturas").HeaderText = "Nro.Facturas"   '6
        Grd_Cierres.Columns("FacturaDeContado").HeaderText = "Nro.Fact.De Contado" '7
        Grd_Cierres.Columns("FacturasCredito").HeaderText = "Nro.Fact.A Credito"   '8
        Grd_Cierres.Columns("Notas").HeaderText = "Nro.Notas de Credito"  '9
        Grd_Cierres.Columns("TasaDeCambio").HeaderText = "Tasa de Cambio"   '10 
        Grd_Cierres.Columns("IGTF").HeaderText = "IGTF"  '11
        Grd_Cierres.Columns("FondoDeCaja").HeaderText = "Monto de Apertura" '12
        Grd_Cierres.Columns("Retenciones").HeaderText = "Retencion"  '13
        Grd_Cierres.Columns("Sobrante").HeaderText = "Sobrante" '14
        Grd_Cierres.Columns("TotalTeorico").HeaderText = "Teorico"   '15
        Grd_Cierres.Columns("TotalArqueado").HeaderText = "Arqueado" '16
        Grd_Cierres.Columns("TotalDiferencia").HeaderText = "Diferencia"  '17
        Grd_Cierres.Columns("TotalCierre").HeaderText = "Total Cierre" '18


        ' "d" is the short date pattern. "N0" shows counts with group separators and no decimals,
        ' so 1234 becomes "1,234" under en-US. TasaDeCambio gets "C2" with no FormatProvider set
        ' in this method.
        Grd_Cierres.Columns("FechaCierre").DefaultCellStyle.Format = "d" '0
        Grd_Cierres.Columns("Facturas").DefaultCellStyle.Format = "N0" '6
        Grd_Cierres.Columns("FacturaDeContado").DefaultCellStyle.Format = "N0" '7
        Grd_Cierres.Columns("FacturasCredito").DefaultCellStyle.Format = "N0" '8
        Grd_Cierres.Columns("Notas").DefaultCellStyle.Format = "N0" '9
        Grd_Cierres.Columns("TasaDeCambio").DefaultCellStyle.Format = "C2" '10



        ' Only the eight amount columns, from IGTF through TotalCierre, get a currency culture.
        ' With "C2" under en-US, 1234.5 shows as "$1,234.50". The same value under fr-FR uses a
        ' space for grouping, a comma for decimals and a trailing euro sign.
        If Moneda = "USD" Then

            Grd_Cierres.Columns("IGTF").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '11
            Grd_Cierres.Columns("FondoDeCaja").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '12
            Grd_Cierres.Columns("Retenciones").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '13
            Grd_Cierres.Columns("Sobrante").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '14
            Grd_Cierres.Columns("TotalTeorico").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '15
            Grd_Cierres.Columns("TotalArqueado").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '16
            Grd_Cierres.Columns("TotalDiferencia").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '17
            Grd_Cierres.Columns("TotalCierre").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")  '18

        ElseIf Moneda = "EUR" Then

            Grd_Cierres.Columns("IGTF").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '11
            Grd_Cierres.Columns("FondoDeCaja").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '12
            Grd_Cierres.Columns("Retenciones").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '13
            Grd_Cierres.Columns("Sobrante").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '14
            Grd_Cierres.Columns("TotalTeorico").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '15
            Grd_Cierres.Columns("TotalArqueado").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '16
            Grd_Cierres.Columns("TotalDiferencia").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '17
            Grd_Cierres.Columns("TotalCierre").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")  '18

        ElseIf Moneda = "COP" Then

            Grd_Cierres.Columns("IGTF").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '11
            Grd_Cierres.Columns("FondoDeCaja").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '12
            Grd_Cierres.Columns("Retenciones").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '13
            Grd_Cierres.Columns("Sobrante").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '14
            Grd_Cierres.Columns("TotalTeorico").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '15
            Grd_Cierres.Columns("TotalArqueado").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '16
            Grd_Cierres.Columns("TotalDiferencia").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '17
            Grd_Cierres.Columns("TotalCierre").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")  '18

        Else

            ' Every other Moneda value, including "Bs" and the empty string, uses the shared
            ' VenezuelaFormat provider.
            Grd_Cierres.Columns("IGTF").DefaultCellStyle.FormatProvider = VenezuelaFormat  '11
            Grd_Cierres.Columns("FondoDeCaja").DefaultCellStyle.FormatProvider = VenezuelaFormat  '12
            Grd_Cierres.Columns("Retenciones").DefaultCellStyle.FormatProvider = VenezuelaFormat  '13
            Grd_Cierres.Columns("Sobrante").DefaultCellStyle.FormatProvider = VenezuelaFormat  '14
            Grd_Cierres.Columns("TotalTeorico").DefaultCellStyle.FormatProvider = VenezuelaFormat  '15
            Grd_Cierres.Columns("TotalArqueado").DefaultCellStyle.FormatProvider = VenezuelaFormat  '16
            Grd_Cierres.Columns("TotalDiferencia").DefaultCellStyle.FormatProvider = VenezuelaFormat  '17
            Grd_Cierres.Columns("TotalCierre").DefaultCellStyle.FormatProvider = VenezuelaFormat  '18

        End If


        ' "C2" shows two decimals with the currency symbol of the provider chosen above, so each
        ' currency shows its own symbol and separators.
        Grd_Cierres.Columns("IGTF").DefaultCellStyle.Format = "C2"  '11
        Grd_Cierres.Columns("FondoDeCaja").DefaultCellStyle.Format = "C2"  '12
        Grd_Cierres.Columns("Retenciones").DefaultCellStyle.Format = "C2"  '13
        Grd_Cierres.Columns("Sobrante").DefaultCellStyle.Format = "C2"  '14
        Grd_Cierres.Columns("TotalTeorico").DefaultCellStyle.Format = "C2"  '15
        Grd_Cierres.Columns("TotalArqueado").DefaultCellStyle.Format = "C2"  '16
        Grd_Cierres.Columns("TotalDiferencia").DefaultCellStyle.Format = "C2"  '17
        Grd_Cierres.Columns("TotalCierre").DefaultCellStyle.Format = "C2"  '18


        Grd_Cierres.Columns("FechaCierre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '0
        Grd_Cierres.Columns("NCorteX").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '1
        Grd_Cierres.Columns("Facturas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '6
        Grd_Cierres.Columns("FacturaDeContado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '7
        Grd_Cierres.Columns("FacturasCredito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '8
        Grd_Cierres.Columns("Notas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '9
        Grd_Cierres.Columns("TasaDeCambio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '10
        Grd_Cierres.Columns("IGTF").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '11
        Grd_Cierres.Columns("FondoDeCaja").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '12
        Grd_Cierres.Columns("Retenciones").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '13
        Grd_Cierres.Columns("Sobrante").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '14
        Grd_Cierres.Columns("TotalTeorico").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '15
        Grd_Cierres.Columns("TotalArqueado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '16
        Grd_Cierres.Columns("TotalDiferencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '17
        Grd_Cierres.Columns("TotalCierre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '18
        ' The width is set to 200 before the check, so Comentario counts as 200 in the
        ' visible-width sum below.
        Grd_Cierres.Columns("Comentario").Width = 200

        ' If the visible columns are wider than the grid, Comentario stays at a fixed 200 and the
        ' grid scrolls sideways. Otherwise Fill stretches Comentario over the spare space. For
        ' example, visible widths totalling 1500 in a 1200-wide grid keep the fixed width.
        If (From Col As DataGridViewColumn In Grd_Cierres.Columns.OfType(Of DataGridViewColumn)()
            Where Col.Visible
            Select Col.Width).Sum > Grd_Cierres.Width Then
            Grd_Cierres.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Cierres.Columns("Comentario").Width = 200
        Else
            Grd_Cierres.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End If

    End Sub
    ''' <summary>
    ''' Only Advertencia (red panel, 10 seconds) and Exito (green panel, 5 seconds) are handled. Any
    ''' other Tipo value shows nothing. Timer1_Tick hides the panel once the interval has passed.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Tipo=1 Advertencia
        'Tipo=2 Informativo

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
    ''' Stopping the timer makes each message a one-shot display. A new call to MensajeLocal starts
    ''' it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Grd_Promos_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_Cierres.SelectionChanged

        Dim _Dt As New DataTable()
        ' The clone is made first inside the Try so the Catch can bind an empty table with the
        ' same columns. This lets DarFormatoLinea still find every column it names.
        Try
            _Dt = DatosCabecera.Tables(1).Clone
            ' With no current cell, CurrentCell is Nothing and this line throws into the Catch,
            ' which shows an empty detail grid.
            Dim w As Integer = Grd_Cierres.CurrentCell.RowIndex
            _Dt.Clear()
            ' Values are quoted as strings in the filter. NroCierre 15, CodApertura 7 and CodCaja
            ' C01 give "NroCierre='15' and CodApertura = '7' and CodCaja = 'C01'". CopyToDataTable
            ' throws when no row matches, so a closing without detail also takes the Catch path.
            _Dt = DatosCabecera.Tables(1).Select(String.Format("NroCierre='{0}' and CodApertura = '{1}' and CodCaja = '{2}'", Grd_Cierres.Rows(w).Cells("NroCierre").Value, Grd_Cierres.Rows(w).Cells("CodApertura").Value, Grd_Cierres.Rows(w).Cells("CodCaja").Value)).CopyToDataTable.Copy
            Grd_CierresDetalle.DataSource = _Dt
            FormatearGrid(Grd_CierresDetalle)
            DarFormatoLinea()
        Catch
            ' The inner Catch swallows everything. When table 1 is missing, the Clone above failed
            ' and _Dt has no columns, so DarFormatoLinea throws here and the detail grid is left
            ' bound to an empty table.
            Try
                FormatearGrid(Grd_CierresDetalle)
                _Dt.Clear()
                Grd_CierresDetalle.DataSource = _Dt
                DarFormatoLinea()
            Catch
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' All columns are hidden first and only the named ones are shown again. Each named column must
    ''' exist in the bound table, otherwise this method throws.
    ''' </summary>
    Public Sub DarFormatoLinea()

        Dim CantidadColumnas As Integer = Grd_CierresDetalle.ColumnCount - 1
        For i = 0 To CantidadColumnas

            Grd_CierresDetalle.Columns(i).Visible = False

        Next


        ' Index 1 (Detallado) shows the national-currency Teorico, Arqueo and Diferencia columns.
        ' Index 0 shows only the OM columns next to FormaPago and TasaDeCambio.
        Dim TipoVisualizacion As Integer = Cbo_FormatoVista.SelectedIndex

        '0
        Grd_CierresDetalle.Columns("TasaDeCambio").Visible = True
        Grd_CierresDetalle.Columns("FormaPago").Visible = True

        'Formato Resumido Moneda Nacional
        '1
        Grd_CierresDetalle.Columns("Teorico").Visible = If(TipoVisualizacion = 1, True, False)
        '2
        Grd_CierresDetalle.Columns("Arqueo").Visible = If(TipoVisualizacion = 1, True, False)
        '3
        Grd_CierresDetalle.Columns("Diferencia").Visible = If(TipoVisualizacion = 1, True, False)
        '4
        Grd_CierresDetalle.Columns("TeoricoOM").Visible = True
        '5
        Grd_CierresDetalle.Columns("ArqueoOM").Visible = True
        '6
        Grd_CierresDetalle.Columns("DiferenciaOM").Visible = True
        '7
        Grd_CierresDetalle.Columns("VueltosOM").Visible = True


        Grd_CierresDetalle.Columns("FormaPago").HeaderText = "Medio de Pago" '1
        Grd_CierresDetalle.Columns("TasaDeCambio").HeaderText = "Tasa de Cambio" '1
        Grd_CierresDetalle.Columns("Teorico").HeaderText = "Recaudado" '2
        Grd_CierresDetalle.Columns("Arqueo").HeaderText = "Declarado" '3
        Grd_CierresDetalle.Columns("Diferencia").HeaderText = "Diferencia" '4
        Grd_CierresDetalle.Columns("Vueltos").HeaderText = "Vueltos" '7
        Grd_CierresDetalle.Columns("TeoricoOM").HeaderText = "Recaudado OM" '5
        Grd_CierresDetalle.Columns("ArqueoOM").HeaderText = "Declarado OM" '6
        Grd_CierresDetalle.Columns("DiferenciaOM").HeaderText = "Diferencia OM" '7
        Grd_CierresDetalle.Columns("VueltosOM").HeaderText = "Vueltos OM" '7

        ' The national-currency columns follow Moneda at column level, the same way DarFormato
        ' handles the amount columns.
        If Moneda = "USD" Then
            Grd_CierresDetalle.Columns("Teorico").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            Grd_CierresDetalle.Columns("Arqueo").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            Grd_CierresDetalle.Columns("Diferencia").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            Grd_CierresDetalle.Columns("Vueltos").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
        ElseIf Moneda = "EUR" Then
            Grd_CierresDetalle.Columns("Teorico").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
            Grd_CierresDetalle.Columns("Arqueo").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
            Grd_CierresDetalle.Columns("Diferencia").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
            Grd_CierresDetalle.Columns("Vueltos").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
        ElseIf Moneda = "COP" Then
            Grd_CierresDetalle.Columns("Teorico").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
            Grd_CierresDetalle.Columns("Arqueo").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
            Grd_CierresDetalle.Columns("Diferencia").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
            Grd_CierresDetalle.Columns("Vueltos").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
        Else
            Grd_CierresDetalle.Columns("Teorico").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Grd_CierresDetalle.Columns("Arqueo").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Grd_CierresDetalle.Columns("Diferencia").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Grd_CierresDetalle.Columns("Vueltos").DefaultCellStyle.FormatProvider = VenezuelaFormat
        End If

        ' The OM columns get their culture per row, from the payment method name. A cell style
        ' overrides the column's default style, while Format "C2" is still taken from the column.
        ' The placeholder new row and rows with a null FormaPago are skipped.
        For Each Fila As DataGridViewRow In Grd_CierresDetalle.Rows()

            If Not Fila.IsNewRow Then

                Dim _Row As Object = Fila.Cells("FormaPago").Value

                If _Row IsNot Nothing AndAlso Not IsDBNull(_Row) Then

                    ' Both sides are upper-cased, so the match ignores case. For example,
                    ' "transferencia usd" uses en-US. Any name that is not listed uses
                    ' VenezuelaFormat.
                    Select Case _Row.ToString().ToUpper()

                        Case "Dolares".ToUpper(), "Transferencia USD".ToUpper(), "Transferencia Merchant".ToUpper(), "Cashea".ToUpper()


                            Fila.Cells("TeoricoOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
                            Fila.Cells("ArqueoOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
                            Fila.Cells("DiferenciaOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
                            Fila.Cells("VueltosOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")

                        Case "Euros".ToUpper()

                            Fila.Cells("TeoricoOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
                            Fila.Cells("ArqueoOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
                            Fila.Cells("DiferenciaOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")
                            Fila.Cells("VueltosOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("fr-FR")

                        Case "Pesos".ToUpper()

                            Fila.Cells("TeoricoOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
                            Fila.Cells("ArqueoOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
                            Fila.Cells("DiferenciaOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
                            Fila.Cells("VueltosOM").Style.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")

                        Case Else

                            Fila.Cells("TeoricoOM").Style.FormatProvider = VenezuelaFormat
                            Fila.Cells("ArqueoOM").Style.FormatProvider = VenezuelaFormat
                            Fila.Cells("DiferenciaOM").Style.FormatProvider = VenezuelaFormat
                            Fila.Cells("VueltosOM").Style.FormatProvider = VenezuelaFormat

                    End Select

                End If

            End If
        Next

        ' "C2" gives two decimals with the symbol of each column's or cell's provider.
        ' TasaDeCambio and the OM columns have no column-level provider set here.
        Grd_CierresDetalle.Columns("TasaDeCambio").DefaultCellStyle.Format = "C2" '11
        Grd_CierresDetalle.Columns("Teorico").DefaultCellStyle.Format = "C2" '2
        Grd_CierresDetalle.Columns("Arqueo").DefaultCellStyle.Format = "C2" '3
        Grd_CierresDetalle.Columns("Diferencia").DefaultCellStyle.Format = "C2" '4
        Grd_CierresDetalle.Columns("Vueltos").DefaultCellStyle.Format = "C2"  '7
        Grd_CierresDetalle.Columns("TeoricoOM").DefaultCellStyle.Format = "C2" '5
        Grd_CierresDetalle.Columns("ArqueoOM").DefaultCellStyle.Format = "C2" '6
        Grd_CierresDetalle.Columns("DiferenciaOM").DefaultCellStyle.Format = "C2" '7
        Grd_CierresDetalle.Columns("VueltosOM").DefaultCellStyle.Format = "C2" '7

        Grd_CierresDetalle.Columns("TasaDeCambio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '11
        Grd_CierresDetalle.Columns("Teorico").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '2
        Grd_CierresDetalle.Columns("Arqueo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '3
        Grd_CierresDetalle.Columns("Diferencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '4
        Grd_CierresDetalle.Columns("Vueltos").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '4
        Grd_CierresDetalle.Columns("TeoricoOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '5
        Grd_CierresDetalle.Columns("ArqueoOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '6
        Grd_CierresDetalle.Columns("DiferenciaOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '7
        Grd_CierresDetalle.Columns("VueltosOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '7

        ' FormaPago takes the grid's spare width, while the other shown columns keep their sizes.
        Grd_CierresDetalle.Columns("FormaPago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' The search form is opened with Show, not ShowDialog, so this handler returns at once and
    ''' reads nothing from it. Caso tells that form which search to run.
    ''' </summary>
    Private Sub Btn_BuscarUsuario_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUsuario.Click

        Dim Frm_Busqueda As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "USUARIO_LISTADO_ARQUEOS", .Text = "Buscar Usuario"}
        Frm_Busqueda.Lbl_Buscar.Text = "Id/Nombre"

        Frm_Busqueda.Show()
        ' Focus is set after Show, since a control only takes focus once its form is visible.
        Frm_Busqueda.Txt_Filtro.Focus()

    End Sub

    ''' <summary>
    ''' Only clears the user filter. The grid changes when Btn_Aceptar next runs with an empty
    ''' CodCajero.
    ''' </summary>
    Private Sub Btn_QuitarFiltroUsuario_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroUsuario.Click
        Txt_IdUsuario.Text = ""
        Lbl_nombre.Text = ""
    End Sub
End Class
