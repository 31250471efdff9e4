Imports System.Globalization
Public Class Frm_ListaVentasComicionVendedores
    ''' <summary>
    ''' Replaced on every Consultar by the service result: table 0 holds the sale lines shown in the
    ''' grid, table 1 holds rows with TotalRetenciones that Totalizar sums.
    ''' </summary>
    Public Datos As New DataSet
    ''' <summary>
    ''' Bounds of the last query, not the live picker values; they change only in Load, Btn_Salir
    ''' and Btn_Aceptar.
    ''' </summary>
    Dim FechaDesde As Date
    Dim FechaHasta As Date
    ''' <summary>
    ''' Captured from cmb_Moneda before each query; DarFormato and Totalizar format amounts with
    ''' en-US only when it equals "USD", otherwise with VenezuelaFormat.
    ''' </summary>
    Public str_Periodo As String
    Public str_Moneda As String

    Private Sub Btn_Imprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Imprimir.Click
        ' An empty grid ends printing at once with an error box, so no empty report window is
        ' opened.
        If Me.Data_Auditoria.Rows.Count = 0 Then MsgBox("No existe ninguna información para imprimir", vbCritical) : Exit Sub
        ' The period is built from the dates of the last query, so it matches the data printed.
        str_Periodo = "Desde " + FechaDesde.ToShortDateString() + " Hasta " + FechaHasta.ToShortDateString()
        'Mostramos splash 
        Call Show_Progress(msg_loading, 30)

        'cargamos los datos en la variable Getlobal
        Data_Reporte = Nothing

        Reporte = "Reporte Comisiones Vendedores"
        ' Datos.Copy gives the report its own DataSet, so a later query that clears or replaces
        ' Datos does not change the data already handed over.
        Data_Reporte = Datos.Copy
        ' An existing report window is closed before showing again, so the one displayed is a new
        ' window rather than the one left open.
        If ReportsLaunch.Created() Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        Try
            ' A failure while closing the splash is ignored, so a report that opened fine is not
            ' followed by an error.
            CerrarSplashRobusto()
        Catch

        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Setting Loaded here lets the Resize handler start calling DarFormato; a resize
            ' before the grid has columns makes DarFormato throw, and that handler's empty Catch
            ' swallows it.
            Loaded = True
            FormatearGrid(Me.Data_Auditoria)
            Me.DateDesde.Value = Today
            Me.DateHasta.Value = Today
            ' End dates after today cannot be picked; DateDesde has no limit, but ValidarConsultar
            ' rejects a start later than the end.
            Me.DateHasta.MaxDate = Today
            ' Both combos are filled before the query because Consultar reads
            ' cmb_vendedor.SelectedValue and str_Moneda is taken from cmb_Moneda.Text, which is
            ' "Bs" at this point.
            LlenarComboVendedor()
            LlenarComboMoneda()
            FechaDesde = New Date(1990, 1, 1)
            FechaHasta = New Date(1990, 1, 1)
            str_Moneda = cmb_Moneda.Text
            Consultar()
            ' Order matters: Consultar binds the grid, DarFormato then addresses its columns by
            ' name, and Totalizar sums the freshly bound tables.
            Me.DarFormato()
            Me.Totalizar()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Consultar"
    Private Sub LlenarComboVendedor()
        Dim Vendedores As New DataSet
        Dim seleccion_todos As DataRow
        Vendedores = Ws.GetSapVendedoresAll
        seleccion_todos = Vendedores.Tables(0).NewRow
        seleccion_todos.Item("CodigoVendedor") = "Todos"
        seleccion_todos.Item("NombreVendedor") = "Todos"
        seleccion_todos.Item("Activo") = True
        seleccion_todos.Item("FechaCreacion") = New Date(1900, 1, 1)
        seleccion_todos.Item("FechaModificacion") = New Date(1900, 1, 1)
        seleccion_todos.Item("Usuario") = ""
        seleccion_todos.Item("PorcComision") = 0
        Vendedores.Tables(0).Rows.InsertAt(seleccion_todos, 0)
        cmb_vendedor.DataSource = Vendedores.Tables(0)
        cmb_vendedor.DisplayMember = Trim(Vendedores.Tables(0).Columns("NombreVendedor").ColumnName)
        cmb_vendedor.ValueMember = Trim(Vendedores.Tables(0).Columns("CodigoVendedor").ColumnName)
        cmb_vendedor.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Items are appended, so this must run once per form; "Bs" is the default, and only "USD"
    ''' switches the number culture.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Salir.Click
        Me.DateDesde.Value = Today
        Me.DateHasta.Value = Today
        FechaDesde = New Date(1990, 1, 1)
        FechaHasta = New Date(1990, 1, 1)
        str_Moneda = cmb_Moneda.Text
        Me.cmb_vendedor.SelectedIndex = 0
        Me.Datos.Clear()
        Consultar()
        Me.DarFormato()
        Me.Totalizar()
    End Sub
    ''' <summary>
    ''' Dates are copied from the pickers before validation because ValidarConsultar compares the
    ''' fields, not the controls.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Aceptar.Click
        Try
            FechaDesde = Me.DateDesde.Value
            FechaHasta = Me.DateHasta.Value
            ' "0" means every check passed; any other value leaves the grid and totals as they
            ' were.
            If Me.ValidarConsultar = "0" Then
                str_Moneda = cmb_Moneda.Text
                Consultar()
                Me.DarFormato()
                Me.Data_Auditoria.Focus()
                Me.Data_Auditoria.Select()
                Me.Totalizar()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks in order (date range, vendor, currency) and returns "1" at the first failure, after
    ''' showing the red banner and opening the offending drop-down. Example: Desde 10/05, Hasta
    ''' 09/05 fails the first check, so the vendor and currency checks are never reached.
    ''' </summary>
    Private Function ValidarConsultar() As String
        If FechaDesde > FechaHasta Then
            Me.MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf cmb_vendedor.SelectedIndex < 0 Then
            Me.MensajeLocal("Debe seleccionar un vendedor", Globales.TipoMensaje.Advertencia)
            cmb_vendedor.DroppedDown = True
            cmb_vendedor.Focus()
            Return "1"
        ElseIf cmb_Moneda.Text = "" Then
            Me.MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            cmb_Moneda.DroppedDown = True
            cmb_Moneda.Focus()
            Return "1"
        Else
            Return "0"
        End If
    End Function
    Private Sub Consultar()
        If Me.Datos.Tables.Count > 0 Then Me.Datos.Tables.Clear()
        Dim vendedor As String = IIf(IsNothing(cmb_vendedor.SelectedValue), "Todos", cmb_vendedor.SelectedValue)
        Me.Datos = Ws.GetReporteComisionPorVendedor(FechaDesde, FechaHasta, vendedor, str_Moneda)
        If Me.Datos.Tables.Count > 0 Then Me.Data_Auditoria.DataSource = Me.Datos.Tables(0)
    End Sub
    ''' <summary>
    ''' Hides every column, then shows the report's fixed set, orders it through DisplayIndex, sets
    ''' headers and applies number and currency formats. Every name used must exist in the bound
    ''' table, because a missing column name throws.
    ''' </summary>
    Private Sub DarFormato()
        For i As Integer = 0 To Me.Data_Auditoria.Columns.Count - 1
            Me.Data_Auditoria.Columns(i).Visible = False
        Next

        Me.Data_Auditoria.Columns("NDoc").Visible = True
        Me.Data_Auditoria.Columns("Fecha").Visible = True
        Me.Data_Auditoria.Columns("NombreVendedorSAP").Visible = True
        Me.Data_Auditoria.Columns("CodArticulo").Visible = True
        Me.Data_Auditoria.Columns("Descripcion").Visible = True
        Me.Data_Auditoria.Columns("Cantidad").Visible = True
        Me.Data_Auditoria.Columns("Precio").Visible = True
        Me.Data_Auditoria.Columns("TotalLinea").Visible = True
        Me.Data_Auditoria.Columns("DescuentoArt").Visible = True
        Me.Data_Auditoria.Columns("DescuentoFidel").Visible = True
        Me.Data_Auditoria.Columns("Descuento").Visible = True
        Me.Data_Auditoria.Columns("BI").Visible = True
        Me.Data_Auditoria.Columns("Impuesto").Visible = True
        Me.Data_Auditoria.Columns("Total").Visible = True
        Me.Data_Auditoria.Columns("Comision").Visible = True

        ' The unit-of-measure columns depend on the ConfigPOS.VentaPorUndMed setting. They still
        ' receive display positions 6 and 7 below when hidden, so the later columns keep fixed
        ' positions either way.
        If ConfigPOS.VentaPorUndMed Then
            Me.Data_Auditoria.Columns("ArtUMVenta").Visible = True
            Me.Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Me.Data_Auditoria.Columns("ArtUMVenta").Visible = False
            Me.Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = False
        End If

        Me.Data_Auditoria.Columns("NDoc").DisplayIndex = 0
        Me.Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Me.Data_Auditoria.Columns("NombreVendedorSAP").DisplayIndex = 2
        Me.Data_Auditoria.Columns("CodArticulo").DisplayIndex = 3
        Me.Data_Auditoria.Columns("Descripcion").DisplayIndex = 4
        Me.Data_Auditoria.Columns("Cantidad").DisplayIndex = 5
        Me.Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 6
        Me.Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 7
        Me.Data_Auditoria.Columns("Precio").DisplayIndex = 8
        Me.Data_Auditoria.Columns("TotalLinea").DisplayIndex = 9
        Me.Data_Auditoria.Columns("DescuentoArt").DisplayIndex = 10
        Me.Data_Auditoria.Columns("DescuentoFidel").DisplayIndex = 11
        Me.Data_Auditoria.Columns("Descuento").DisplayIndex = 12
        Me.Data_Auditoria.Columns("BI").DisplayIndex = 13
        Me.Data_Auditoria.Columns("Impuesto").DisplayIndex = 14
        Me.Data_Auditoria.Columns("Total").DisplayIndex = 15
        Me.Data_Auditoria.Columns("Comision").DisplayIndex = 16

        Me.Data_Auditoria.Columns("NDoc").HeaderText = "Num. Documento"
        Me.Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Me.Data_Auditoria.Columns("NombreVendedorSAP").HeaderText = "Nombre vendedor"
        Me.Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        Me.Data_Auditoria.Columns("Descripcion").HeaderText = "Descripcion"
        Me.Data_Auditoria.Columns("Precio").HeaderText = "Precio"
        Me.Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Me.Data_Auditoria.Columns("TotalLinea").HeaderText = "Subtotal"
        Me.Data_Auditoria.Columns("DescuentoArt").HeaderText = "Descuento Art."
        Me.Data_Auditoria.Columns("DescuentoFidel").HeaderText = "Dcto. Fidel."
        Me.Data_Auditoria.Columns("Descuento").HeaderText = "Total Descuento"
        Me.Data_Auditoria.Columns("BI").HeaderText = "Base Imponible"
        Me.Data_Auditoria.Columns("Impuesto").HeaderText = "Impuesto"
        Me.Data_Auditoria.Columns("Total").HeaderText = "Total"
        Me.Data_Auditoria.Columns("Comision").HeaderText = "Comision"
        Me.Data_Auditoria.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Me.Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"

        Me.Data_Auditoria.Columns("PorcImpuesto").Visible = False
        Me.Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Me.Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"

        'Alineación de datos 
        Me.Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Descuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("BI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("Comision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Each amount column takes its culture from the currency of the last query; with the "c"
        ' format set below, the symbol and separators come from this provider.
        Me.Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("Descuento").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("Impuesto").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("Total").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("BI").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Me.Data_Auditoria.Columns("Comision").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        'Formatear columnas de importes
        Me.Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("Descuento").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("Total").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("BI").DefaultCellStyle.Format = "c"
        Me.Data_Auditoria.Columns("Comision").DefaultCellStyle.Format = "c"

        ' Compares the total width of visible columns with the grid width. When they are wider,
        ' the two text columns are fixed at 200 px and the grid scrolls sideways; otherwise those
        ' columns fill the remaining space. Example: visible widths summing to 1300 in a 1000 px
        ' grid take the fixed-width branch.
        If Me.Data_Auditoria.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible = True).Select(Function(Col) Col.Width).Sum > Me.Data_Auditoria.Width Then
            Me.Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Data_Auditoria.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Data_Auditoria.Columns("NombreVendedorSAP").Width = 200
            Me.Data_Auditoria.Columns("Descripcion").Width = 200
        Else
            Me.Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Data_Auditoria.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    ''' <summary>
    ''' Sums amount columns of table 0 and retentions of table 1 into the total boxes. Field(Of
    ''' Decimal) throws on a DBNull cell, and a result with fewer than two tables makes the
    ''' Tables(1) access throw.
    ''' </summary>
    Private Sub Totalizar()
        Dim Subtotal As Decimal = 0, Dcto As Decimal = 0, Bi As Decimal = 0, Imp As Decimal = 0, Ret As Decimal = 0, Tventas As Decimal = 0, totComision As Decimal = 0

        ' The query is deferred, so each Sum below enumerates the rows of table 0 again.
        Dim rowsResultados = From S In Datos.Tables(0) Select S
        Subtotal = rowsResultados.Sum(Function(S) S.Field(Of Decimal)("TotalLinea"))
        Dcto = rowsResultados.Sum(Function(S) S.Field(Of Decimal)("Descuento"))
        Bi = rowsResultados.Sum(Function(S) S.Field(Of Decimal)("BI"))
        Imp = rowsResultados.Sum(Function(S) S.Field(Of Decimal)("Impuesto"))

        Dim rowsCobros = From S In Datos.Tables(1) Select S
        Ret = rowsCobros.Sum(Function(S) S.Field(Of Decimal)("TotalRetenciones"))

        'total Ventas
        Tventas = (From s In rowsResultados Select s.Field(Of Decimal)("Total")).Sum
        totComision = (From s In rowsResultados Select s.Field(Of Decimal)("Comision")).Sum

        ' "C2" always shows two decimals with the symbol and separators of the chosen culture.
        Me.txt_SubTotal.Text = Subtotal.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_Descuento.Text = Dcto.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_bi.Text = Bi.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_impuesto.Text = Imp.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Ret.Text = Ret.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_TotalVentas.Text = Tventas.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' Collected amount is sales minus retentions, e.g. Tventas 1000 and Ret 30 display as 970.
        Me.Txt_TotalCobrado.Text = (Tventas - Ret).ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_TotalComision.Text = (totComision).ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
    End Sub

    ''' <summary>
    ''' Enter moves focus from this combo to the start date.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter chains the fields: start date to end date, then from the end date it runs Aceptar.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateHasta.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows the banner red for Advertencia (10 s) or green for Exito (5 s); other Tipo values
    ''' change nothing. The timer is stopped before restarting, so a new message gets its full time
    ''' even when one is already showing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'mensaje de Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'mensaje de exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Stopping here makes the timer fire once per message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.Btn_Aceptar.PerformClick()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' False until Load begins, so resizes during form creation skip DarFormato.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Reformats on each resize so the width check in DarFormato is redone against the new grid
    ''' width; any error is swallowed.
    ''' </summary>
    Private Sub Frm_ListaVentasComicionVendedores_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                Me.DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
