''' <summary>
''' Windows form that fetches detailed sales lines from the web service for a date range, a cash
''' register and a currency, shows them in a grid with a fixed column layout, sums them into summary
''' boxes, and hands a copy to a shared report viewer for printing. Every query goes through
''' Consultar, which replaces DatosListado, binds its first table to the grid and then runs
''' DarFormato and Totalizar in that order. Load, Aceptar and Salir each call Consultar. The Moneda
''' field, not Consultar's parameter, decides the culture that DarFormato and Totalizar use for
''' money, so it must be set before Consultar runs.
''' </summary>
Public Class Frm_ListaVentasDetalle

    ''' <summary>
    ''' Replaced on each Consultar; table 0 holds one row per sold line with the columns DarFormato
    ''' and Totalizar name, and table 1 is read only for TotalRetenciones.
    ''' </summary>
    Public DatosListado As New DataSet
    ''' <summary>
    ''' Set only when Aceptar passes validation, and Salir does not reset them, so the printed
    ''' period shows the last accepted range.
    ''' </summary>
    Dim FechaInicio As Date
    Dim FechaFinal As Date
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Built just before printing from FechaInicio and FechaFinal.
    ''' </summary>
    Public str_Periodo As String
    ''' <summary>
    ''' "USD" selects the en-US culture for money formatting; any other value selects
    ''' VenezuelaFormat.
    ''' </summary>
    Public Moneda As String


    ''' <summary>
    ''' Hands data to the report viewer through the shared Data_Reporte and Reporte variables, so
    ''' both must be set before ReportsLaunch is shown.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        If Grd_Reporte.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        str_Periodo = "Desde " & FechaInicio.ToShortDateString & " hasta " & FechaFinal.ToShortDateString

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "ListadoVentasDetallado"
        ' A copy is given because Aceptar clears the tables of the current DatosListado, which
        ' would empty the report's data if it held the same object.
        Data_Reporte = DatosListado.Copy

        ' An existing viewer is closed first, so the Show that follows opens a new default
        ' instance that starts from the variables just set.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Errors while closing the splash are swallowed so printing does not fail once the viewer
        ' is already open.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Combos are filled before Moneda is read, because LlenarComboMoneda is what selects "Bs". The
    ''' filter's MinDate is applied after Value is set to today. If the filter date is later than
    ''' today, the picker moves Value up to that date.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Reporte)
        LlenarComboMoneda()
        LlenarComboCaja()
        LlenarComboFormatoReporte()
        Moneda = cmb_Moneda.Text

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' The 1900-01-01 strings convert to Date. This first query binds the grid's columns, which
        ' DarFormato needs by name. The service decides what rows come back for this range and the
        ' blank filters.
        Consultar("1900-01-01", "1900-01-01", "", "")
    End Sub

    ''' <summary>
    ''' Inserts a "TODAS" row at index 0 with the same text in both columns, so choosing it sends
    ''' the literal "TODAS" as the register code. The service table must have NomCaja and CodCaja
    ''' columns.
    ''' </summary>
    Private Sub LlenarComboCaja()
        Dim ds As New DataSet
        Dim dr As DataRow

        ds = Ws.GetCajaSelectAll

        dr = ds.Tables(0).NewRow()
        dr("NomCaja") = "TODAS"
        dr("CodCaja") = "TODAS"
        ds.Tables(0).Rows.InsertAt(dr, 0)

        Cbo_Caja.DataSource = ds.Tables(0)
        Cbo_Caja.DisplayMember = Trim(ds.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(ds.Tables(0).Columns("CodCaja").ColumnName)

        Cbo_Caja.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' "Bs" is added first and selected, so it is the default currency.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Values are the strings "0" and "1", and "Agrupado" is preselected.
    ''' </summary>
    Private Sub LlenarComboFormatoReporte()
        Dim dt = New DataSet()
        dt.Tables.Add()
        dt.Tables(0).Columns.Add("Display", GetType(String))
        dt.Tables(0).Columns.Add("Value", GetType(String))

        dt.Tables(0).Rows.Add(New Object() {"Agrupado", "0"})
        dt.Tables(0).Rows.Add(New Object() {"Detallado", "1"})

        Cbo_FormatoReporte.DataSource = dt.Tables(0)
        Cbo_FormatoReporte.DisplayMember = Trim(dt.Tables(0).Columns("Display").ColumnName)
        Cbo_FormatoReporte.ValueMember = Trim(dt.Tables(0).Columns("Value").ColumnName)
        Cbo_FormatoReporte.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resets the dates and register and reruns the initial query. The currency combo and the
    ''' Moneda field keep their last values, so figures stay formatted in the last accepted
    ''' currency.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Cbo_Caja.SelectedIndex = 0
        Consultar("1900-01-01", "1900-01-01", "", "")
    End Sub

    ''' <summary>
    ''' The currency argument only goes to the service. Formatting reads the Moneda field. Binding
    ''' must come before DarFormato, which looks up columns by name and fails if a named one is
    ''' missing.
    ''' </summary>
    Private Sub Consultar(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodCaja As String, ByVal Moneda As String)
        DatosListado = Ws.ConsultarVentasDetalle(FechaDesde, FechaHasta, CodCaja, Moneda)
        Grd_Reporte.DataSource = DatosListado.Tables(0)

        DarFormato()
        Totalizar()
    End Sub

    ''' <summary>
    ''' Validates in order, register first and then the range. Either failure shows a red banner and
    ''' leaves the current data untouched.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        If Cbo_Caja.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If DateDesde.Value > DateHasta.Value Then
            MensajeLocal("La fecha desde no puede ser mayor que la fecha hasta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Cleared only once the dates pass, so a rejected range leaves DatosListado matching the
        ' grid, and printing still copies what is shown.
        If DatosListado.Tables.Count > 0 Then
            DatosListado.Tables.Clear()
        End If

        FechaInicio = DateDesde.Value
        FechaFinal = DateHasta.Value

        ' Updated before Consultar so the grid and totals are formatted in the newly chosen
        ' currency.
        Moneda = cmb_Moneda.Text

        ' SelectedValue is the CodCaja of the chosen row, or "TODAS" for the first row.
        Consultar(FechaInicio, FechaFinal, Cbo_Caja.SelectedValue, cmb_Moneda.Text)
    End Sub

    ''' <summary>
    ''' Hides every bound column, then shows a fixed set. TotalLineaDespDesc and
    ''' TotalLineaDespDescFidel are not in that set, so they stay hidden even though they get a
    ''' display position and a header below.
    ''' </summary>
    Private Sub DarFormato()
        Dim NumeroCols As Integer
        NumeroCols = Grd_Reporte.Columns.Count - 1

        'Ocultar todas las columnas
        For I = 0 To NumeroCols
            Grd_Reporte.Columns(I).Visible = False
        Next

        'HABILITAR COLUMNAS
        Grd_Reporte.Columns("TIPO").Visible = True
        Grd_Reporte.Columns("NumTicketFiscal").Visible = True
        Grd_Reporte.Columns("FechaDoc").Visible = True
        Grd_Reporte.Columns("NumDoc").Visible = True
        Grd_Reporte.Columns("CodCliente").Visible = True
        Grd_Reporte.Columns("NomCliente").Visible = True
        Grd_Reporte.Columns("Direccion").Visible = True
        Grd_Reporte.Columns("Telefono").Visible = True
        Grd_Reporte.Columns("CodigoVendedorSAP").Visible = True
        Grd_Reporte.Columns("NombreVendedorSAP").Visible = True
        Grd_Reporte.Columns("CodArticulo").Visible = True
        Grd_Reporte.Columns("Descripcion").Visible = True
        Grd_Reporte.Columns("Cantidad").Visible = True
        Grd_Reporte.Columns("ArtUMVenta").Visible = True
        Grd_Reporte.Columns("Precio").Visible = True
        Grd_Reporte.Columns("TotalLinea").Visible = True
        Grd_Reporte.Columns("MontoDescuento").Visible = True
        Grd_Reporte.Columns("PorcentajeDescFidel").Visible = True
        Grd_Reporte.Columns("MontoDescuentoFidel").Visible = True
        Grd_Reporte.Columns("PorcDescFormPago").Visible = True
        Grd_Reporte.Columns("MontoDescuentoFormPago").Visible = True
        Grd_Reporte.Columns("TotalDespDescuentos").Visible = True
        Grd_Reporte.Columns("BaseImponible").Visible = True
        Grd_Reporte.Columns("PorcImpuesto").Visible = True
        Grd_Reporte.Columns("MontoImpuesto").Visible = True
        Grd_Reporte.Columns("TotalLineaConImp").Visible = True
        Grd_Reporte.Columns("RetencionIVALinea").Visible = True

        ' Display order follows this list, not the data table: TIPO goes to position 0,
        ' NumTicketFiscal to 1, and so on.
        Dim Columnas As New List(Of String) From {"TIPO", "NumTicketFiscal", "FechaDoc", "NumDoc", "CodCliente", "NomCliente", "Direccion", "Telefono", "CodigoVendedorSAP", "NombreVendedorSAP", "CodArticulo", "Descripcion", "Cantidad", "ArtUMVenta", "Precio", "TotalLinea", "MontoDescuento", "TotalLineaDespDesc", "PorcentajeDescFidel", "MontoDescuentoFidel", "TotalLineaDespDescFidel", "PorcDescFormPago", "MontoDescuentoFormPago", "TotalDespDescuentos", "BaseImponible", "PorcImpuesto", "MontoImpuesto", "TotalLineaConImp", "RetencionIVALinea"}

        For I = 0 To Columnas.Count - 1
            Grd_Reporte.Columns(Columnas(I)).DisplayIndex = I
        Next

        Grd_Reporte.Columns("TIPO").HeaderText = "Tipo Doc."
        Grd_Reporte.Columns("NumDoc").HeaderText = "Nro.Doc.POS"
        Grd_Reporte.Columns("NumTicketFiscal").HeaderText = "Num.Documento"
        Grd_Reporte.Columns("FechaDoc").HeaderText = "Fecha Doc."
        Grd_Reporte.Columns("CodCliente").HeaderText = "Cedula/Rif"
        Grd_Reporte.Columns("NomCliente").HeaderText = "Nombre"
        Grd_Reporte.Columns("CodigoVendedorSAP").HeaderText = "Cod.Vendedor"
        Grd_Reporte.Columns("NombreVendedorSAP").HeaderText = "Vendedor"
        Grd_Reporte.Columns("CodArticulo").HeaderText = "Cod.Articulo"
        Grd_Reporte.Columns("Descripcion").HeaderText = "Descripcion"
        Grd_Reporte.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Reporte.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Grd_Reporte.Columns("Precio").HeaderText = "Precio"
        Grd_Reporte.Columns("TotalLinea").HeaderText = "SubTotal"
        Grd_Reporte.Columns("MontoDescuento").HeaderText = "Descuento"
        Grd_Reporte.Columns("TotalLineaDespDesc").HeaderText = "SubTotal 2"
        Grd_Reporte.Columns("PorcentajeDescFidel").HeaderText = "% Desc. Fidel."
        Grd_Reporte.Columns("MontoDescuentoFidel").HeaderText = "Descuento Fidel."
        Grd_Reporte.Columns("TotalLineaDespDescFidel").HeaderText = "SubTotal 3"
        Grd_Reporte.Columns("PorcDescFormPago").HeaderText = "% Desc. Forma Pago"
        Grd_Reporte.Columns("MontoDescuentoFormPago").HeaderText = "Descuento Forma Pago"
        Grd_Reporte.Columns("TotalDespDescuentos").HeaderText = "SubTotal Desp. Desc."
        Grd_Reporte.Columns("BaseImponible").HeaderText = "Base Imponible"
        Grd_Reporte.Columns("PorcImpuesto").HeaderText = "% Impuesto"
        Grd_Reporte.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Grd_Reporte.Columns("TotalLineaConImp").HeaderText = "Total"
        Grd_Reporte.Columns("RetencionIVALinea").HeaderText = "Retencion"

        Grd_Reporte.Columns("FechaDoc").DefaultCellStyle.Format = "d"
        ' The quantity decimals come from the configuration; for example, a setting of 3 gives the
        ' format "N3".
        Grd_Reporte.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Reporte.Columns("PorcDescFormPago").DefaultCellStyle.Format = "N2"
        Grd_Reporte.Columns("PorcentajeDescFidel").DefaultCellStyle.Format = "N2"
        Grd_Reporte.Columns("PorcDescFormPago").DefaultCellStyle.Format = "N2"
        Grd_Reporte.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"

        Grd_Reporte.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Reporte.Columns("PorcDescFormPago").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Reporte.Columns("PorcentajeDescFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Reporte.Columns("PorcDescFormPago").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Reporte.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Dim ColMoneda As New List(Of String) From {"Precio", "TotalLinea", "MontoDescuento", "TotalLineaDespDesc", "MontoDescuentoFidel", "TotalLineaDespDescFidel", "MontoDescuentoFormPago", "TotalDespDescuentos", "BaseImponible", "MontoImpuesto", "TotalLineaConImp", "RetencionIVALinea"}
        For Each ColVar In ColMoneda
            ' "C2" uses the chosen culture's currency symbol and separators with two decimals. For
            ' USD, 1234.5 shows as $1,234.50.
            Grd_Reporte.Columns(ColVar).DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

            Grd_Reporte.Columns(ColVar).DefaultCellStyle.Format = "C2"   'Se forma el formato a 2 decimales
            Grd_Reporte.Columns(ColVar).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        Grd_Reporte.Columns("NomCliente").Width = 120
        Grd_Reporte.Columns("Descripcion").Width = 150
    End Sub

    ''' <summary>
    ''' Sums table 0 per column. Field(Of Decimal) throws on DBNull, so every summed column must be
    ''' filled. Discounts add the three discount amounts of each line. Base imponible counts only
    ''' lines with PorcImpuesto above zero. Retentions come from table 1, not table 0.
    ''' </summary>
    Private Sub Totalizar()
        Dim SubTotal As Decimal = 0
        Dim Descuentos As Decimal = 0
        Dim BaseImponible As Decimal = 0
        Dim Impuesto As Decimal = 0
        Dim Retenciones As Decimal = 0
        Dim Total As Decimal = 0

        'SUBTOTAL
        SubTotal = (From S In DatosListado.Tables(0) Select S.Field(Of Decimal)("TotalLinea")).Sum
        'DESCUENTOS
        Descuentos = (From S In DatosListado.Tables(0) Select S.Field(Of Decimal)("MontoDescuento") + S.Field(Of Decimal)("MontoDescuentoFidel") + S.Field(Of Decimal)("MontoDescuentoFormPago")).Sum
        'BASE IMPONIBLE
        BaseImponible = (From S In DatosListado.Tables(0) Where S.Field(Of Decimal)("PorcImpuesto") > 0 Select S.Field(Of Decimal)("TotalDespDescuentos")).Sum
        'IMPUESTOS
        Impuesto = (From S In DatosListado.Tables(0) Select S.Field(Of Decimal)("MontoImpuesto")).Sum
        'EXENTO
        Dim Exento = (From S In DatosListado.Tables(0) Where S.Field(Of Decimal)("PorcImpuesto") = 0 Select S.Field(Of Decimal)("TotalDespDescuentos")).Sum

        'TOTAL RET
        Retenciones = (From S In DatosListado.Tables(1) Select S.Field(Of Decimal)("TotalRetenciones")).Sum
        ' The total is the sum of each line's stored TotalLineaConImp, not recomputed from the
        ' subtotal, discount and tax shown above.
        Total = (From S In DatosListado.Tables(0) Select S.Field(Of Decimal)("TotalLineaConImp")).Sum

        ' Every box uses the same culture choice as the grid's money columns.
        txt_SubTotal.Text = SubTotal.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_Descuento.Text = Descuentos.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_bi.Text = BaseImponible.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_impuesto.Text = Impuesto.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Ret.Text = Retenciones.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_total.Text = Total.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' The collected amount is the total minus retentions; for example, a total of 1000 with 50
        ' in retentions shows 950.
        Txt_TotalCobrado.Text = (Total - Retenciones).ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
    End Sub

    ''' <summary>
    ''' Enter moves focus to the end date instead of being passed to the picker.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the end date runs Aceptar, so a query can be made from the keyboard alone.
    ''' </summary>
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Only the warning and success types are handled. The warning shows red for 10 seconds and
    ''' success shows green for 5 seconds. Any other value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer) ' 1=Error 2=Satisfactorio 3=Aviso
        Select Case Tipo
            Case = Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case = Globales.TipoMensaje.Exito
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
    ''' Stopping the timer makes each banner hide once, after its interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
