' Lists credit-invoice payments for a cash register, date range, currency, customer ID and seller,
' with a header grid of invoices and a detail grid of the payments for the selected invoice. Load
' and Btn_Salir bind both grids to results fetched with blank filters, so the formatting routines
' have columns to work on. Btn_Aceptar, or Enter on DateHasta, runs BuscarReistros, which
' validates the filters, stores them in fields and requeries the header, and each header selection
' change requeries the detail with keys read from hidden columns of the current row. Btn_Imprimir
' reuses the stored filters, not the current control values, to fetch the report data and open
' ReportsLaunch.
Imports System.Globalization

Public Class Frm_ListadoAbonosFactCredito
    ''' <summary>
    ''' Header result set; it is replaced by each query and bound to Grd_VentasHDR through its first
    ''' table.
    ''' </summary>
    Dim DatosCabecera As New DataSet
    Dim DatosLinea As New DataSet
    ''' <summary>
    ''' Filter dates of the last accepted search, which Btn_Imprimir sends; until a search passes
    ''' validation they keep the Date default.
    ''' </summary>
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Raw picker values that BuscarReistros reads before the range check; they are copied to
    ''' fechadesde and fechahasta only once the check passes.
    ''' </summary>
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Currency text from cmb_Moneda; DarFormato picks the number culture from it, and it changes
    ''' only on load and on an accepted search, so changing the combo alone does not reformat the
    ''' grid.
    ''' </summary>
    Public Moneda As String
    ''' <summary>
    ''' Cedula, Codcaja and CodVendedor hold the remaining filters of the last accepted search, and
    ''' Btn_Imprimir sends them unchanged.
    ''' </summary>
    Private Cedula As String
    Private Codcaja As String
    Private CodVendedor As String

    ''' <summary>
    ''' Se imprime el listado de las facturas de crédito
    ''' </summary>

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Only the header grid's row count is checked; the report data is fetched again below
        ' rather than taken from the grid.
        If Grd_VentasHDR.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            Show_Progress(msg_loading, 30)
            Dim ds As New DataSet

            ' Uses the stored filter fields, so a report printed after editing the controls
            ' without pressing Aceptar reflects the previous search.
            ds = Ws.GetListadoAbonosFacturasCreditoReporte(Codcaja, fechadesde, fechahasta, Moneda, Cedula, CodVendedor)

            ' Reporte and Data_Reporte are set before ReportsLaunch is shown, and Copy gives the
            ' report a data set separate from ds.
            Data_Reporte = Nothing
            Reporte = "Listado_Abonos_FacturaCredito"
            Data_Reporte = ds.Copy
            'Se abre el formulario del reporte
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()

            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
            ' Closing the splash may fail, and any error is ignored so that the report form stays
            ' open.
            Try
                CerrarSplashRobusto()
            Catch
                ' No action on error.
            End Try
        End If
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Value is set to today before MaxDate, so the picker value is never above the new
        ' maximum.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today
        ' With the filter active, both pickers refuse dates before the configured date, which must
        ' convert with Convert.ToDateTime or the load throws.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)

        End If
        ' The combos are filled before the first query; LlenarComboMoneda selects index 0, so
        ' Moneda starts as "Bs".
        LlenarComboCaja()
        LlenarComboVendedor()
        LlenarComboMoneda()
        Moneda = cmb_Moneda.Text
        'se coloca en formato el grid
        FormatearGrid(Grd_VentasHDR)
        ' The blank filters and fixed date only serve to bind a table, so that DarFormato can find
        ' its named columns; DarFormato throws if any of them is missing.
        DatosCabecera = Ws.GetListadoAbonosFacturasCreditoCabecera("", CDate("1900-01-01"), CDate("1900-01-01"), "Bs", "", "")
        Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        ' The detail grid gets the same treatment, because DarFormatoLinea needs the columns of a
        ' bound table before any header row is selected.
        FormatearGrid(Grd_VentasLINE)
        DatosLinea = Ws.GetDetallesAbonosVentasCredito("", "", "", "")
        Grd_VentasLINE.DataSource = DatosLinea.Tables(0)
        DarFormatoLinea()
        PosicionarCursorEnGrilla()
    End Sub

    ''' <summary>
    ''' Builds the register list with a "TODAS" entry first: Clone copies only the schema, the extra
    ''' row is added, and then every service row is imported after it.
    ''' </summary>
    Private Sub LlenarComboCaja()
        Dim dtsAreas As New DataSet

        dtsAreas = Ws.GetCajaSelectAll()
        Dim dtsAux As New DataSet
        dtsAux = dtsAreas.Clone
        ' The object array fills columns by position, so the first two columns of the register
        ' table receive "TODAS"; NomCaja and CodCaja need to be those two for the entry to display
        ' and carry that value.
        dtsAux.Tables(0).Rows.Add(New Object() {"TODAS", "TODAS"})
        For Each rowdata In dtsAreas.Tables(0).Rows
            dtsAux.Tables(0).ImportRow(rowdata)
        Next
        ' SelectedValue later yields CodCaja, so choosing the first entry sends the text "TODAS"
        ' as the register filter.
        Cbo_Caja.DataSource = dtsAux.Tables(0)
        Cbo_Caja.DisplayMember = Trim(dtsAux.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(dtsAux.Tables(0).Columns("CodCaja").ColumnName)
        Cbo_Caja.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboVendedor()
        Dim ds As New DataSet

        ds = Ws.GetVendedorSapB1All()

        Dim dr As DataRow = ds.Tables(0).NewRow
        dr("CodigoVendedor") = "TODOS"
        dr("NombreVendedor") = "TODOS"
        ds.Tables(0).Rows.InsertAt(dr, 0)

        Cbo_Vendedores.DataSource = ds.Tables(0)
        Cbo_Vendedores.DisplayMember = Trim(ds.Tables(0).Columns("NombreVendedor").ColumnName)
        Cbo_Vendedores.ValueMember = Trim(ds.Tables(0).Columns("CodigoVendedor").ColumnName)
        Cbo_Vendedores.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fixed list; index 0 makes "Bs" the default, and DarFormato treats any value other than "USD"
    ''' with VenezuelaFormat.
    ''' </summary>
    Private Sub LlenarComboMoneda()

        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")

        cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resets the pickers and rebinds both grids the same way Load does; the stored filter fields
    ''' and Moneda keep the last accepted search, so Btn_Imprimir still uses them.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Cbo_Caja.Text = ""
        Cbo_Caja.Text = ""
        ' Unbinding first lets FormatearGrid run on an empty grid before the new table is bound.
        Grd_VentasHDR.DataSource = Nothing
        'se coloca en formato el grid
        FormatearGrid(Grd_VentasHDR)
        DatosCabecera = Ws.GetListadoAbonosFacturasCreditoCabecera("", CDate("1900-01-01"), CDate("1900-01-01"), "Bs", "", "")
        Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        FormatearGrid(Grd_VentasLINE)
        DatosLinea = Ws.GetDetallesAbonosVentasCredito("", "", "", "")
        Grd_VentasLINE.DataSource = DatosLinea.Tables(0)
        DarFormatoLinea()
        PosicionarCursorEnGrilla()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        BuscarReistros()
    End Sub

    ''' <summary>
    ''' Validates the filters, then stores them in the fields and requeries the header; any
    ''' exception is shown in a message box, and the grid keeps its current binding.
    ''' </summary>
    Sub BuscarReistros()
        Try
            ' The previous tables are detached from DatosCabecera before validation, so a rejected
            ' search leaves the data set empty while the grid stays bound to the old table object
            ' until a query succeeds.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If
            ' Text is checked rather than SelectedValue, so any nonblank text passes this check.
            If Cbo_Caja.Text = "" Then
                MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If cmb_Moneda.Text = "" Then
                MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' For example, a start date one day after the end date fails the check below, and
            ' neither the fields nor the grid change.
            fecha1 = DateDesde.Value
            fecha2 = DateHasta.Value

            ' These are assigned after the range check. A rejected range keeps the dates that
            ' Btn_Imprimir sends.
            If fecha1 > fecha2 Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' From here on the search is accepted, and these fields feed both this query and later
            ' prints.
            fechadesde = fecha1
            fechahasta = fecha2
            Moneda = cmb_Moneda.Text
            Cedula = txt_cedula.Text
            Codcaja = Cbo_Caja.SelectedValue
            CodVendedor = Cbo_Vendedores.SelectedValue
            ' Replaces DatosCabecera with the service result and binds its first table; DarFormato
            ' runs after binding because it addresses columns of that table by name.
            DatosCabecera = Ws.GetListadoAbonosFacturasCreditoCabecera(Codcaja, fechadesde, fechahasta, Moneda, Cedula, CodVendedor)
            Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
            Grd_VentasHDR.Update()
            'se coloca en formato el grid
            DarFormato()
            PosicionarCursorEnGrilla()
        Catch ex As Exception
            MsgBox("Error: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Focus and Select leave the keyboard on the header grid, so arrow keys move the selection and
    ''' trigger the detail reload.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()
        Grd_VentasHDR.Focus()
        Grd_VentasHDR.Select()


    End Sub

    ''' <summary>
    ''' Hides every column first, then shows and labels only the named ones, so service columns such
    ''' as NumDoc and CodApertura stay hidden but remain readable by the selection handler.
    ''' </summary>
    Private Sub DarFormato()

        For i = 0 To Grd_VentasHDR.ColumnCount - 1
            Grd_VentasHDR.Columns(i).Visible = False
        Next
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
        Grd_VentasHDR.Columns("Total").Visible = True
        Grd_VentasHDR.Columns("MontoSinAplicar").Visible = True
        Grd_VentasHDR.Columns("FacturaAfectada").Visible = True
        Grd_VentasHDR.Columns("StatusAnulado").Visible = True
        Grd_VentasHDR.Columns("StatusCobro").Visible = True
        Grd_VentasHDR.Columns("Hora").Visible = True
        Grd_VentasHDR.Columns("Retencion").Visible = True
        ' DisplayIndex changes only the on-screen order; the columns keep their position in the
        ' data table.
        Grd_VentasHDR.Columns("Hora").DisplayIndex = 3
        Grd_VentasHDR.Columns("Retencion").DisplayIndex = 12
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

        '/////////////// ALINEACION A LA DERECHA
        Grd_VentasHDR.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoDescuentoLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("MontoSinAplicar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The culture depends on Moneda at formatting time: with "USD", en-US is used, so 1234.5
        ' with format "C" shows as $1,234.50; otherwise VenezuelaFormat supplies the symbols.
        Grd_VentasHDR.Columns("SubTotal").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoDescuentoLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("Retencion").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_VentasHDR.Columns("MontoSinAplicar").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        ' "d" and "t" are the short date and short time patterns of the cell culture.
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
    ''' Enter moves from DateDesde to DateHasta, and Handled stops the picker from processing the
    ''' key further.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the end date runs the search through Btn_Aceptar, which is the last step of the
    ''' Cbo_Caja, DateDesde, DateHasta chain.
    ''' </summary>
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub


    ''' <summary>
    ''' Tipo is compared with Globales.TipoMensaje values, and a value matching neither case shows
    ''' nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        '===========================================================
        'Notifica Mensaje
        'Recibe Mensaje al que hay que notificar y tipo
        '1. ERROR
        '2. OK
        'Llamado por: Cualquier función que llame a mensaje.
        '===========================================================
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia    '==============================================    'Notifica fallo en pantalla
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Timer1 hides the banner after 10 seconds for warnings and after 5 seconds for
                ' success; Timer1_Tick stops it, so it fires once.
                Timer1.Enabled = True
                Timer1.Interval = 10000                                '10 segundos
                Timer1.Start()                                            'Inicia la cuenta

            Case Globales.TipoMensaje.Exito    '==============================================    'Notifica Operación OK
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000                                    '5 segundos
                Timer1.Start()                                            'Inicia la cuenta

        End Select
    End Sub

    ''' <summary>
    ''' Hides the banner and stops the timer, so it does not tick again until MensajeLocal restarts
    ''' it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()                                                     'Detiene la Cuenta
    End Sub

    ''' <summary>
    ''' Enter on the register combo jumps to the start date, which is the first step of the Enter
    ''' chain.
    ''' </summary>
    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles Cbo_Caja.KeyDown
        '===========================================================
        'PUBLICO: Eventos del Formulario para Navegar con ENTER y DESPLAZ+ENTER
        'Recibe evento del teclado y del objeto que lanzó el evento
        'Llamado por: Los controles del formulario que necesitan este evento.
        '===========================================================
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the customer search with Caso set for this listing; Show is non-modal, so this method
    ''' returns right away and reads nothing from the search form.
    ''' </summary>
    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click
        Dim f As New Frm_Busqueda
        f.StartPosition = FormStartPosition.CenterScreen
        f.Caso = "BUSCAR_CLIENTE_ABONOSFACTURA"
        f.Text = "Buscar clientes"
        f.Lbl_Buscar.Text = "Cedula/Descripción"

        f.Show()
        f.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Blanking the ID removes the customer filter for the next search only; the stored Cedula
    ''' keeps the last accepted value until then.
    ''' </summary>
    Private Sub Btn_QuitarFiltroCliente_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroCliente.Click

        txt_cedula.Text = ""

    End Sub

    ''' <summary>
    ''' Runs on every change of the header's current cell, and it can also fire when a new table is
    ''' bound during load or a search.
    ''' </summary>
    Private Sub Grd_VentasHDR_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_VentasHDR.SelectionChanged
        Try
            Dim Fila As Integer
            ' CurrentCell is Nothing when the grid has no current row; the line grid is then
            ' emptied. Any error from the service or from DarFormatoLinea also empties it and is shown.
            If Grd_VentasHDR.CurrentCell Is Nothing Then
                LimpiarLineas()
                Exit Sub
            End If
            ' The detail keys come from this row's NumDoc, CodCaja, CodApertura and RefFactCredito
            ' cells, which DarFormato hides; each value is passed as read, so the service gets
            ' whatever the cell holds.
            Fila = Grd_VentasHDR.CurrentCell.RowIndex
            If DatosLinea.Tables.Count > 0 Then
                DatosLinea.Tables.Clear()
            End If
            DatosLinea = Ws.GetDetallesAbonosVentasCredito(Grd_VentasHDR.Rows(Fila).Cells("NumDoc").Value, Grd_VentasHDR.Rows(Fila).Cells("CodCaja").Value,
                                                           Grd_VentasHDR.Rows(Fila).Cells("CodApertura").Value, Grd_VentasHDR.Rows(Fila).Cells("RefFactCredito").Value)

            Grd_VentasLINE.DataSource = DatosLinea.Tables(0)
            ' Here FormatearGrid runs after binding, and DarFormatoLinea then relabels the columns
            ' of the new table.
            FormatearGrid(Grd_VentasLINE)
            DarFormatoLinea()
        Catch ex As Exception
            LimpiarLineas()
            MsgBox("Error: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the rows of the bound detail table but keeps the table and its columns, so the
    ''' formatting stays in place; if the source is not a DataTable, nothing happens.
    ''' </summary>
    Private Sub LimpiarLineas()
        Dim tabla As DataTable = TryCast(Grd_VentasLINE.DataSource, DataTable)
        If tabla IsNot Nothing Then
            tabla.Rows.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Unlike DarFormato, this hides only the named columns, so any other column the service
    ''' returns stays visible.
    ''' </summary>
    Sub DarFormatoLinea()
        Grd_VentasLINE.Columns("CodigoVendedorPOS").Visible = False
        Grd_VentasLINE.Columns("NFactura").Visible = False
        Grd_VentasLINE.Columns("RefFactCredito").Visible = False
        Grd_VentasLINE.Columns("TasaEUR").Visible = False
        Grd_VentasLINE.Columns("TasaCOP").Visible = False
        Grd_VentasLINE.Columns("TotalDeuda").Visible = False
        Grd_VentasLINE.Columns("MontoSinAplicar").Visible = False
        Grd_VentasLINE.Columns("Hora").Visible = False

        Grd_VentasLINE.Columns("NroRecibo").HeaderText = "Nro. Recibo"
        Grd_VentasLINE.Columns("NroCobro").HeaderText = "Nro. Cobro"
        Grd_VentasLINE.Columns("Fecha").HeaderText = "Fecha"
        Grd_VentasLINE.Columns("Hora").HeaderText = "Hora"
        Grd_VentasLINE.Columns("NomCaja").HeaderText = "Caja"
        Grd_VentasLINE.Columns("NumFactFiscal").HeaderText = "Num.Factura"
        Grd_VentasLINE.Columns("TotalDeuda").HeaderText = "Deuda"
        Grd_VentasLINE.Columns("TotalAbonado").HeaderText = "Monto Abonado"
        Grd_VentasLINE.Columns("MontoSinAplicar").HeaderText = "Por Cobrar"

        'LINEA AGREGADOS ... 08/02/2023
        Grd_VentasLINE.Columns("TotalDeudaUSD").HeaderText = "Deuda USD"
        Grd_VentasLINE.Columns("TotalAbonadoUSD").HeaderText = "Monto Abonado USD"
        Grd_VentasLINE.Columns("MontoSinAplicarUSD").HeaderText = "Por Cobrar USD"
        Grd_VentasLINE.Columns("TasaUsd").HeaderText = "Tasa Usd Cobro"
        Grd_VentasLINE.Columns("TotalFactOriginal").HeaderText = "Total Orig. Fact."
        Grd_VentasLINE.Columns("TasaUsdFact").HeaderText = "Tasa Usd Fact."
        Grd_VentasLINE.Columns("Diferencial").HeaderText = "Diferencial"

        ' The USD columns always use en-US whatever Moneda holds, while the Bs columns keep the
        ' grid's default culture.
        Grd_VentasLINE.Columns("TotalDeudaUSD").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_VentasLINE.Columns("TotalAbonadoUSD").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_VentasLINE.Columns("MontoSinAplicarUSD").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")


        Grd_VentasLINE.Columns("Fecha").DefaultCellStyle.Format = "d"
        Grd_VentasLINE.Columns("Hora").DefaultCellStyle.Format = "t"

        Grd_VentasLINE.Columns("TotalDeuda").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("TotalAbonado").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("MontoSinAplicar").DefaultCellStyle.Format = "C"

        'LINEA AGREGADOS ... 08/02/2023
        Grd_VentasLINE.Columns("TotalDeudaUSD").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("TotalAbonadoUSD").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("MontoSinAplicarUSD").DefaultCellStyle.Format = "C"
        ' Rates and the difference also use "C", so they appear with the currency symbol and
        ' decimals of the default culture.
        Grd_VentasLINE.Columns("TasaUsd").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("TotalFactOriginal").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("TasaUsdFact").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("Diferencial").DefaultCellStyle.Format = "C"


        Grd_VentasLINE.Columns("TotalDeuda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalAbonado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("MontoSinAplicar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'LINEA AGREGADA ... 08/02/2023
        Grd_VentasLINE.Columns("TotalDeudaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalAbonadoUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("MontoSinAplicarUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TasaUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalFactOriginal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TasaUsdFact").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("Diferencial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub

End Class
