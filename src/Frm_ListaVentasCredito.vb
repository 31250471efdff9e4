''' <summary>
''' Lists credit-sale documents in a header grid and shows the item lines of the selected one in a
''' second grid, with data fetched through Ws. Load fills the filter combos and binds Ws results for
''' empty filters, so both grids have the named columns that DarFormato and DarFormatoLinea index
''' before any search runs. The accept button validates the filters, reloads the header, reformats
''' it and recomputes the totals, and each change of header selection reloads the lines. Moneda is
''' the shared state: it picks the number culture in both formatters and in total, and the currency
''' for line queries, so it must be set before they run. Printing copies the header data into
''' Data_Reporte and reopens ReportsLaunch.
''' </summary>
Public Class Frm_ListaVentasCredito
    ''' <summary>
    ''' Header result set; it is replaced on every search, so the report gets a copy of it rather
    ''' than a reference.
    ''' </summary>
    Dim DatosCabecera As New DataSet
    ''' <summary>
    ''' Line result set for the selected header row; it is replaced on every selection change.
    ''' </summary>
    Dim DatosLinea As New DataSet

    ''' <summary>
    ''' fechadesde and fechahasta are what is sent to Ws; fecha1 and fecha2 hold the same picker
    ''' values and are used only for the range check.
    ''' </summary>
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Currency of the last search, "Bs" or "USD". It is read by DarFormato, DarFormatoLinea, total
    ''' and the line query, so changing the combo has no effect until the next search.
    ''' </summary>
    Public Moneda As String

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click
        ' An empty grid means there is nothing to print, so the report is never opened with an
        ' empty header set.
        If Grd_VentasHDR.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            Call Show_Progress(Msg_Loading, 30)

            'PASAR PARAMETROS AL REPORTE
            Data_Reporte = Nothing

            Reporte = "Listado_Ventas_a_Credito"
            ' Copy gives the report its own data and schema, so a later search that replaces
            ' DatosCabecera does not change what the open report shows.
            Data_Reporte = Me.DatosCabecera.Copy
            '------------------------------------------
            'MOSTRAR FORMULARIO

            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
            Try
                ' A failure while closing the splash is ignored, so it cannot stop the report,
                ' which is already shown.
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' Both pickers start on today, and the end date cannot go past today, so a range never
        ' includes future dates.
        DateHasta.MaxDate = Date.Today

        ' When the filter flag is on, neither picker can go below the configured date.
        ' Convert.ToDateTime throws if that value cannot be parsed, which would stop the Load.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If


        ' The combos must be filled first: LlenarComboMoneda selects index 0, so Moneda is "Bs"
        ' here before DarFormato reads it.
        Call LlenarComboCaja()
        Call LlenarComboVendedor()
        Call LlenarComboMoneda()
        Moneda = cmb_Moneda.Text
        FormatearGrid(Grd_VentasHDR)
        ' Empty filters with 1900-01-01 dates fetch a result whose columns exist, because
        ' DarFormato looks up every column by name and fails if the bound table lacks one.
        DatosCabecera = Ws.GetListadoFacturasCreditoCabecera("", CDate("1900-01-01"), CDate("1900-01-01"), "Bs", "", "")
        Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        FormatearGrid(Grd_VentasLINE)
        ' Empty arguments bind the line grid to a table with the columns DarFormatoLinea needs
        ' before any header row is selected.
        DatosLinea = Ws.GetDetallesVentasCredito("", "", "", "", "")
        Grd_VentasLINE.DataSource = DatosLinea.Tables(0)
        DarFormatoLinea()

        PosicionarCursorEnGrilla()


    End Sub

    ''' <summary>
    ''' The Caja filter gets a "TODAS" row at the top, followed by every box returned by Ws.
    ''' </summary>
    Private Sub LlenarComboCaja()
        Dim dts As New DataSet
        dts = Ws.GetCajaSelectAll

        Dim dtsDestino As New DataSet
        ' Clone copies only the schema, so the "TODAS" row is added before the imported rows and
        ' ends up at index 0.
        dtsDestino = dts.Clone()
        ' The two values go into the table's first two columns in order. Rows.Add throws if the
        ' table has fewer than two columns.
        dtsDestino.Tables(0).Rows.Add("TODAS", "TODAS")

        For Each row In dts.Tables(0).Rows
            'Insertar Rows
            dtsDestino.Tables(0).ImportRow(row)
        Next

        Cbo_Caja.DataSource = dtsDestino.Tables(0)
        Cbo_Caja.DisplayMember = Trim(dtsDestino.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(dtsDestino.Tables(0).Columns("CodCaja").ColumnName)
        ' Index 0 is the "TODAS" row, so "TODAS" is passed as SelectedValue unless the user picks
        ' a specific box.
        Cbo_Caja.SelectedIndex = 0

    End Sub

    Private Sub LlenarComboVendedor()
        Dim dtsVendedor As New DataSet
        dtsVendedor = Ws.GetVendedorSapB1All()

        Dim FilaNueva As DataRow = dtsVendedor.Tables(0).NewRow()
        FilaNueva("CodigoVendedor") = "TODOS"
        FilaNueva("NombreVendedor") = "TODOS"
        dtsVendedor.Tables(0).Rows.InsertAt(FilaNueva, 0)

        Cbo_Vendedores.DataSource = dtsVendedor.Tables(0)
        Cbo_Vendedores.DisplayMember = Trim(dtsVendedor.Tables(0).Columns("NombreVendedor").ColumnName)
        Cbo_Vendedores.ValueMember = Trim(dtsVendedor.Tables(0).Columns("CodigoVendedor").ColumnName)
        Cbo_Vendedores.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Items are fixed strings, and DarFormato, DarFormatoLinea and total compare Moneda with "USD"
    ''' exactly, so a new currency text would be formatted like "Bs".
    ''' </summary>
    Private Sub LlenarComboMoneda()

        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Despite the name, this resets the filters and grids to their loaded state and does not close
    ''' the form. Moneda and the currency combo are kept, so DarFormato formats with the currency of
    ''' the last search.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Cbo_Caja.Text = ""
        Cbo_Caja.Text = ""
        Grd_VentasHDR.DataSource = Nothing
        ' The totals are reset to zero with a comma decimal separator.
        txt_bi.Text = "0,00"
        txt_total.Text = "0,00"
        TextBox1.Text = "0,00"
        FormatearGrid(Grd_VentasHDR)
        DatosCabecera = Ws.GetListadoFacturasCreditoCabecera("", CDate("1900-01-01"), CDate("1900-01-01"), "Bs", "", "")
        Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
        DarFormato()


        FormatearGrid(Grd_VentasLINE)
        DatosLinea = Ws.GetDetallesVentasCredito("", "", "", "", "")
        Grd_VentasLINE.DataSource = DatosLinea.Tables(0)
        DarFormatoLinea()

        PosicionarCursorEnGrilla()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        Call BuscarReistros()
    End Sub

    ''' <summary>
    ''' Runs the header search and refreshes the grid, its formatting, the totals and the focus. Any
    ''' exception is shown in a message box instead of being raised.
    ''' </summary>
    Sub BuscarReistros()
        Try
            ' The previous result is cleared before validation, so a failed validation leaves the
            ' grid bound to an emptied set.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If

            ' The Caja combo starts on "TODAS", so this check only fails if the text was blanked,
            ' for example by the reset button.
            If Cbo_Caja.Text = "" Then
                Call MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If cmb_Moneda.Text = "" Then
                Call MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            fecha1 = DateDesde.Value
            fecha2 = DateHasta.Value

            fechadesde = fecha1
            fechahasta = fecha2

            ' A reversed range is rejected. Equal dates pass, for example today to today.
            If fecha1 > fecha2 Then
                Call MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Moneda must be updated before DarFormato and total so the grid cells and the totals
            ' use the currency that was searched.
            Moneda = cmb_Moneda.Text

            DatosCabecera = Ws.GetListadoFacturasCreditoCabecera(Cbo_Caja.SelectedValue, fechadesde, fechahasta, cmb_Moneda.Text, txt_cedula.Text, Cbo_Vendedores.SelectedValue)
            Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
            Grd_VentasHDR.Update()
            Call DarFormato()
            Call total()
            Call PosicionarCursorEnGrilla()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub PosicionarCursorEnGrilla()
        Grd_VentasHDR.Focus()
        Grd_VentasHDR.Select()
    End Sub

    ''' <summary>
    ''' Every column is hidden first, so only the listed columns show and any extra column from Ws
    ''' stays hidden.
    ''' </summary>
    Private Sub DarFormato()

        For i = 0 To Grd_VentasHDR.ColumnCount - 1
            Grd_VentasHDR.Columns(i).Visible = False
        Next


        Grd_VentasHDR.Columns("TIPO").Visible = True
        Grd_VentasHDR.Columns("NumTicketFiscal").Visible = True
        Grd_VentasHDR.Columns("Fecha").Visible = True
        Grd_VentasHDR.Columns("CodCliente").Visible = True
        Grd_VentasHDR.Columns("NomCliente").Visible = True
        Grd_VentasHDR.Columns("Telefono").Visible = True
        Grd_VentasHDR.Columns("NombreVendedorPOS").Visible = True
        Grd_VentasHDR.Columns("NombreVendedorSAP").Visible = True
        Grd_VentasHDR.Columns("SubTotal").Visible = True
        Grd_VentasHDR.Columns("MontoDescuentoLinea").Visible = True
        Grd_VentasHDR.Columns("MontoDescuentoFidel").Visible = True
        Grd_VentasHDR.Columns("MontoDescuento").Visible = True
        Grd_VentasHDR.Columns("MontoImpuesto").Visible = True
        Grd_VentasHDR.Columns("Total").Visible = True
        Grd_VentasHDR.Columns("NomCaja").Visible = True
        ' "Total" is made visible a second time here, which has no further effect.
        Grd_VentasHDR.Columns("Total").Visible = True
        Grd_VentasHDR.Columns("MontoSinAplicar").Visible = True
        Grd_VentasHDR.Columns("FacturaAfectada").Visible = True
        Grd_VentasHDR.Columns("StatusAnulado").Visible = True
        Grd_VentasHDR.Columns("StatusCobro").Visible = True
        Grd_VentasHDR.Columns("Hora").Visible = True
        Grd_VentasHDR.Columns("Retencion").Visible = True



        ' DisplayIndex moves Hora to position 4 and Retencion to 13, and the other visible columns
        ' shift around them.
        Grd_VentasHDR.Columns("Hora").DisplayIndex = 4
        Grd_VentasHDR.Columns("Retencion").DisplayIndex = 13

        Grd_VentasHDR.Columns("TIPO").HeaderText = "Tipo Doc."
        Grd_VentasHDR.Columns("NumTicketFiscal").HeaderText = "Num.Factura"
        Grd_VentasHDR.Columns("Fecha").HeaderText = "Fecha"
        Grd_VentasHDR.Columns("Hora").HeaderText = "Hora"
        Grd_VentasHDR.Columns("CodCliente").HeaderText = "Cédula/Rif"
        Grd_VentasHDR.Columns("NomCliente").HeaderText = "Nombre"
        Grd_VentasHDR.Columns("Telefono").HeaderText = "Telefono"
        Grd_VentasHDR.Columns("NombreVendedorPOS").HeaderText = "Cajero"
        Grd_VentasHDR.Columns("NombreVendedorSAP").HeaderText = "Vendedor"
        Grd_VentasHDR.Columns("SubTotal").HeaderText = "SubTotal"
        Grd_VentasHDR.Columns("MontoDescuentoLinea").HeaderText = "Dcto.en Art."
        Grd_VentasHDR.Columns("MontoDescuentoFidel").HeaderText = "Dcto. Fidel."
        Grd_VentasHDR.Columns("MontoDescuento").HeaderText = "Total Dcto."
        Grd_VentasHDR.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Grd_VentasHDR.Columns("Retencion").HeaderText = "Retención"
        Grd_VentasHDR.Columns("Total").HeaderText = "Total"
        Grd_VentasHDR.Columns("NomCaja").HeaderText = "Caja"
        Grd_VentasHDR.Columns("MontoSinAplicar").HeaderText = "Monto Por Cobrar"
        Grd_VentasHDR.Columns("FacturaAfectada").HeaderText = "Fact.Afectada"
        Grd_VentasHDR.Columns("StatusAnulado").HeaderText = "Anulado"
        Grd_VentasHDR.Columns("StatusCobro").HeaderText = "Status Cobro"

        Grd_VentasHDR.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoDescuentoLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoSinAplicar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' For "USD", the "C" format below shows en-US currency. For any other value,
        ' VenezuelaFormat supplies the symbol and separators.
        Grd_VentasHDR.Columns("SubTotal").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoDescuentoLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("Retencion").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoSinAplicar").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        ' Fecha and Hora get no FormatProvider, so "d" and "t" use the current culture's short
        ' date and short time.
        Grd_VentasHDR.Columns("Fecha").DefaultCellStyle.Format = "d"
        Grd_VentasHDR.Columns("Hora").DefaultCellStyle.Format = "t"
        Grd_VentasHDR.Columns("SubTotal").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("MontoDescuentoLinea").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("MontoDescuento").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("MontoImpuesto").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("Retencion").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("Total").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("MontoSinAplicar").DefaultCellStyle.Format = "C"


    End Sub


    ''' <summary>
    ''' Sums the Total, Subtotal and MontoImpuesto cells of the visible rows into the three text
    ''' boxes. Decimal set to Nothing starts at 0, so an empty grid shows zero.
    ''' </summary>
    Private Sub total()
        Dim suma As Decimal = Nothing
        Dim suma_subtotal As Decimal = Nothing
        Dim suma_impuesto As Decimal = Nothing

        With Grd_VentasHDR
            For i As Integer = 0 To .RowCount - 1 Step 1
                ' Each cell value goes through RemCurSymbol before being added, so the totals
                ' depend on that function returning a number for every row.
                suma += RemCurSymbol(.Rows(i).Cells("Total").Value)
                suma_subtotal += RemCurSymbol(.Rows(i).Cells("Subtotal").Value)
                suma_impuesto += RemCurSymbol(.Rows(i).Cells("MontoImpuesto").Value)
            Next
        End With

        ' Example: Totals of 100 and 50.5 give 150.5, shown as "$150.50" for USD. Other currencies
        ' use the current culture's "C2" rather than VenezuelaFormat.
        If Moneda = "USD" Then
            txt_bi.Text = suma_subtotal.ToString("C2", Globalization.CultureInfo.GetCultureInfo("en-US"))
            TextBox1.Text = suma_impuesto.ToString("C2", Globalization.CultureInfo.GetCultureInfo("en-US"))
            txt_total.Text = suma.ToString("C2", Globalization.CultureInfo.GetCultureInfo("en-US"))
        Else
            txt_bi.Text = suma_subtotal.ToString("C2")
            TextBox1.Text = suma_impuesto.ToString("C2")
            txt_total.Text = suma.ToString("C2")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus through Caja, then Desde, then Hasta, then runs the search. Handled stops
    ''' the key from also going to the control.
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
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows Mensaje as a timed banner. Tipo is an Integer compared with the Globales.TipoMensaje
    ''' values, and any other value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Rojo Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                ' A warning stays for 10 seconds and a success message for 5, after which
                ' Timer1_Tick hides it.
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Verde
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' The timer is stopped on its first tick, so each message is hidden once and the timer
        ' waits for the next MensajeLocal.
        Timer1.Stop()
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The search form is opened without waiting for it (Show), so no result is read here.
    ''' txt_cedula is only used when the next search runs.
    ''' </summary>
    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click
        Dim Form_Search As New Frm_Busqueda
        With Form_Search
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_CLIENTAVENTACREDITO"
            .Text = "Buscar clientes"
            .Lbl_Buscar.Text = "Cedula/Descripción"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    Private Sub Btn_QuitarFiltroCliente_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroCliente.Click
        ' Clears the client filter, so the next search sends an empty string as the client
        ' argument.
        txt_cedula.Text = ""

    End Sub

    ''' <summary>
    ''' Loads the lines of the selected header row, including during rebinding in a search. Any
    ''' error, such as CurrentCell being Nothing after the grid is cleared, is ignored and the line
    ''' grid is left as it was.
    ''' </summary>
    Private Sub Grd_VentasHDR_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_VentasHDR.SelectionChanged

        Try
            Dim fila As Integer = Grd_VentasHDR.CurrentCell.RowIndex
            If DatosLinea.Tables.Count > 0 Then
                DatosLinea.Tables.Clear()
            End If

            ' "FA" in any case queries as "FA", and every other type, including an empty one,
            ' queries as "NC".
            If UCase(Grd_VentasHDR.Rows(fila).Cells("Tipo").Value) = "FA" Then
                ' NumDoc, CodCaja and CodApertura are read from hidden columns, so DarFormato must
                ' only hide them, never remove them.
                DatosLinea = Ws.GetDetallesVentasCredito(Grd_VentasHDR.Rows(fila).Cells("NumDoc").Value, Grd_VentasHDR.Rows(fila).Cells("CodCaja").Value, Grd_VentasHDR.Rows(fila).Cells("CodApertura").Value, "FA", Moneda)
            Else
                DatosLinea = Ws.GetDetallesVentasCredito(Grd_VentasHDR.Rows(fila).Cells("NumDoc").Value, Grd_VentasHDR.Rows(fila).Cells("CodCaja").Value, Grd_VentasHDR.Rows(fila).Cells("CodApertura").Value, "NC", Moneda)
            End If

            Grd_VentasLINE.DataSource = DatosLinea.Tables(0)
            ' Formatting is reapplied after each rebind because a new DataSource replaces the
            ' grid's columns.
            FormatearGrid(Grd_VentasLINE)
            DarFormatoLinea()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Formats the line grid. It looks up columns by name, so every listed column must be present
    ''' in the table returned by GetDetallesVentasCredito.
    ''' </summary>
    Sub DarFormatoLinea()
        Grd_VentasLINE.Columns("NumDoc").Visible = False
        Grd_VentasLINE.Columns("ArtFactorUM").Visible = False


        ' Unit-of-measure columns are shown only when the POS is set to sell by unit of measure,
        ' and the DisplayIndex sequence below still reserves positions 4 and 5 for them.
        If ConfigPOS.VentaPorUndMed = True Then
            Grd_VentasLINE.Columns("ArtUMVenta").Visible = True
            Grd_VentasLINE.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Grd_VentasLINE.Columns("ArtUMVenta").Visible = False
            Grd_VentasLINE.Columns("TotalCantidadXUndMed").Visible = False
        End If

        Grd_VentasLINE.Columns("CodArticulo").HeaderText = "Cod.articulo"
        Grd_VentasLINE.Columns("Descripcion").HeaderText = "Descripcion"
        Grd_VentasLINE.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_VentasLINE.Columns("Precio").HeaderText = "Precio"
        Grd_VentasLINE.Columns("PorcDescuento").HeaderText = "% Descuento"
        Grd_VentasLINE.Columns("MontoDescuento").HeaderText = "Monto descuento"
        Grd_VentasLINE.Columns("MontoImpuesto").HeaderText = "Monto impuesto"
        Grd_VentasLINE.Columns("TotalLinea").HeaderText = "Total linea"
        Grd_VentasLINE.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Grd_VentasLINE.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        ' Money columns follow Moneda, as in DarFormato. Quantities and discount percentages use
        ' "N2" from the current culture.
        Grd_VentasLINE.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasLINE.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasLINE.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasLINE.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_VentasLINE.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        Grd_VentasLINE.Columns("Precio").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("PorcDescuento").DefaultCellStyle.Format = "N2"
        Grd_VentasLINE.Columns("MontoDescuento").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("MontoImpuesto").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.Format = "C"

        Grd_VentasLINE.Columns("CodArticulo").DisplayIndex = 1
        Grd_VentasLINE.Columns("Descripcion").DisplayIndex = 2
        Grd_VentasLINE.Columns("Cantidad").DisplayIndex = 3
        Grd_VentasLINE.Columns("ArtUMVenta").DisplayIndex = 4
        Grd_VentasLINE.Columns("TotalCantidadXUndMed").DisplayIndex = 5
        Grd_VentasLINE.Columns("Precio").DisplayIndex = 6
        Grd_VentasLINE.Columns("PorcDescuento").DisplayIndex = 7
        Grd_VentasLINE.Columns("MontoDescuento").DisplayIndex = 8
        Grd_VentasLINE.Columns("MontoImpuesto").DisplayIndex = 9
        Grd_VentasLINE.Columns("TotalLinea").DisplayIndex = 10
        Grd_VentasLINE.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Descripcion takes up whatever width the other columns leave.
        Grd_VentasLINE.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

End Class
