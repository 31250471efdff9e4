' Shows a list of sales and their commissions, filtered by date range, courier and currency; it
' also totals the list and hands it to the shared report viewer. Load, Aceptar (or Enter from the
' end date) and Salir each run the same chain. Consultar replaces Datos from the web service,
' DarFormato lays out the grid columns, and Totalizar fills the summary boxes from Datos.
' FechaDesde, FechaHasta and str_Moneda are copied from the controls only by those three handlers,
' not as the controls change. So the grid formatting, the totals and the printed period follow
' those stored values. Validation problems appear in a coloured banner that a timer hides.
Imports DevComponents.DotNetBar
Public Class Frm_ListaVentasComicionRepartidores
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the last query result. Table 0 holds the sales rows bound to the grid, and table 1
    ''' holds the retentions that only Totalizar reads. The whole set is copied for printing.
    ''' </summary>
    Public Datos As New DataSet
    ''' <summary>
    ''' Dates of the last query. Load and Salir set both to 1 Jan 1990 instead of the picker values.
    ''' </summary>
    Private FechaDesde, FechaHasta As Date
    Public str_Periodo As String
    ''' <summary>
    ''' Currency of the last query ("Bs" or "USD"). DarFormato and Totalizar use en-US formatting
    ''' for "USD" and VenezuelaFormat for anything else.
    ''' </summary>
    Public str_Moneda As String
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Printing is refused when the grid has no rows, so an empty report is never opened from
        ' here.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The period is built from the dates of the last query, so it matches the data printed.
        str_Periodo = "Desde " + FechaDesde.ToShortDateString() + " Hasta " + FechaHasta.ToShortDateString()

        Show_Progress(msg_loading, 30)

        ' Data_Reporte and Reporte are shared with ReportsLaunch. It gets a copy, so later
        ' queries, which clear and replace Datos, don't change the data handed to an open report.
        Data_Reporte = Nothing
        Reporte = "Reporte Comisiones repartidores"
        Data_Reporte = Datos.Copy
        ' An existing viewer is closed before being shown again, rather than only brought forward.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Errors while closing the progress splash are ignored, so the report stays open.
        Try
            CerrarSplashRobusto()
        Catch : End Try
    End Sub

    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Any failure in the chain is shown as a message box, and the rest of the chain is
        ' skipped. Examples are a missing column in DarFormato or a missing table 1 in Totalizar.
        Try
            ' Set first, so Resize events raised from here on reformat the grid. Resize events
            ' before Load find it False and skip DarFormato, whose column lookups need a bound
            ' result.
            Loaded = True
            FormatearGrid(Data_Auditoria)
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
            ' The end date can't go past today.
            DateHasta.MaxDate = Date.Today

            LlenarComboRepartidor()
            LlenarComboMoneda()

            ' The first query uses 1 Jan 1990 for both ends, not today's picker values. DateDesde
            ' and DateHasta only feed the query when Aceptar is pressed.
            FechaDesde = New Date(1990, 1, 1)
            FechaHasta = New Date(1990, 1, 1)
            str_Moneda = cmb_Moneda.Text
            Consultar()
            DarFormato()
            Totalizar()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub LlenarComboRepartidor()
        Dim DatosRepartidores As New DataSet
        DatosRepartidores = Ws.GetRepartidoresAll


        Dim FilaTodos As DataRow = DatosRepartidores.Tables(0).NewRow
        FilaTodos("Codigo") = "Todos"
        FilaTodos("Nombre") = "Todos"
        FilaTodos("Bloqueado") = False
        FilaTodos("FechaCreacion") = New Date(1900, 1, 1)
        FilaTodos("FechaModificacion") = New Date(1900, 1, 1)
        FilaTodos("Usuario") = ""
        FilaTodos("PorcComision") = 0
        DatosRepartidores.Tables(0).Rows.InsertAt(FilaTodos, 0)


        ' Nombre is shown, and Codigo becomes SelectedValue, which Consultar passes as
        ' id_vendedor.
        Me.cmb_vendedor.DataSource = DatosRepartidores.Tables(0)
        Me.cmb_vendedor.DisplayMember = Trim(DatosRepartidores.Tables(0).Columns("Nombre").ColumnName) '--> Descripción
        Me.cmb_vendedor.ValueMember = Trim(DatosRepartidores.Tables(0).Columns("Codigo").ColumnName) '--> Código
        Me.cmb_vendedor.SelectedIndex = 0

    End Sub

    Private Sub LlenarComboMoneda()
        ' Bs is index 0 and so the default currency. Load calls this once; a second call would add
        ' the items again.
        Me.cmb_Moneda.Items.Add("Bs")
        Me.cmb_Moneda.Items.Add("USD")
        Me.cmb_Moneda.SelectedIndex = 0
    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        FechaDesde = New Date(1990, 1, 1)
        FechaHasta = New Date(1990, 1, 1)
        str_Moneda = cmb_Moneda.Text
        cmb_vendedor.SelectedIndex = 0
        Datos.Clear()
        Consultar()
        DarFormato()
        Totalizar()
    End Sub
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Try
            ' The dates are copied before validation, so a rejected query still leaves the new
            ' dates in FechaDesde and FechaHasta. The next print uses those dates.
            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value
            ' Only "0" runs the query and refreshes formatting and totals.
            If ValidarConsultar() = "0" Then
                str_Moneda = cmb_Moneda.Text
                Consultar()
                DarFormato()
                Data_Auditoria.Focus()
                Data_Auditoria.Select()
                Totalizar()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks in order and stops at the first failure, showing a red banner and returning "1". The
    ''' checks are: start after end (e.g. 10/05 to 01/05), no courier selected, and empty currency
    ''' text. The failing combo is dropped open and focused.
    ''' </summary>
    Private Function ValidarConsultar() As String
        If FechaDesde > FechaHasta Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf cmb_vendedor.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un repartidor", Globales.TipoMensaje.Advertencia)
            cmb_vendedor.DroppedDown = True
            cmb_vendedor.Focus()
            Return "1"
        ElseIf cmb_Moneda.Text = "" Then
            MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            cmb_Moneda.DroppedDown = True
            cmb_Moneda.Focus()
            Return "1"
        Else
            Return "0"
        End If
    End Function
    Private Sub Consultar()

        ' Tables are removed from the old set before it is replaced. Data_Reporte holds its own
        ' copy and is unaffected.
        If Datos.Tables.Count > 0 Then
            Datos.Tables.Clear()
        End If
        Dim id_vendedor As String = If(IsNothing(cmb_vendedor.SelectedValue), "Todos", cmb_vendedor.SelectedValue)

        Datos = Ws.GetReporteComisionPorRepartidor(FechaDesde, FechaHasta, id_vendedor, str_Moneda)

        ' The grid is rebound only when the service returns at least one table.
        If Datos.Tables.Count > 0 Then
            Data_Auditoria.DataSource = Datos.Tables(0)
        End If

    End Sub
    Private Sub DarFormato()
        ' Every column is hidden first, so any column the service adds stays hidden unless it is
        ' listed below.
        For i = 0 To Data_Auditoria.Columns.Count - 1
            Data_Auditoria.Columns(i).Visible = False
        Next
        Data_Auditoria.Columns("NDoc").Visible = True
        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("NombreVendedorSap").Visible = True
        Data_Auditoria.Columns("CodCliente").Visible = True
        Data_Auditoria.Columns("NomCliente").Visible = True
        Data_Auditoria.Columns("Direccion").Visible = True
        Data_Auditoria.Columns("Exento").Visible = True
        Data_Auditoria.Columns("TotalLinea").Visible = True
        Data_Auditoria.Columns("DescuentoArt").Visible = True
        Data_Auditoria.Columns("DescuentoFidel").Visible = True
        Data_Auditoria.Columns("Descuento").Visible = True
        Data_Auditoria.Columns("BI").Visible = True
        Data_Auditoria.Columns("Impuesto").Visible = True
        Data_Auditoria.Columns("Total").Visible = True
        Data_Auditoria.Columns("Comision").Visible = True

        ' Display indexes are assigned from 0 upward, so each assignment lands in its final slot.
        ' Precio gets slot 6 but stays hidden. Like every name used here, it must exist in the
        ' result; otherwise the lookup returns Nothing and the next member access throws.
        Data_Auditoria.Columns("NDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("CodCliente").DisplayIndex = 2
        Data_Auditoria.Columns("NomCliente").DisplayIndex = 3
        Data_Auditoria.Columns("Direccion").DisplayIndex = 4
        Data_Auditoria.Columns("NombreVendedorSap").DisplayIndex = 5
        Data_Auditoria.Columns("Precio").DisplayIndex = 6
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 7
        Data_Auditoria.Columns("DescuentoArt").DisplayIndex = 8
        Data_Auditoria.Columns("DescuentoFidel").DisplayIndex = 9
        Data_Auditoria.Columns("Descuento").DisplayIndex = 10
        Data_Auditoria.Columns("BI").DisplayIndex = 11
        Data_Auditoria.Columns("Impuesto").DisplayIndex = 12
        Data_Auditoria.Columns("Exento").DisplayIndex = 13
        Data_Auditoria.Columns("Total").DisplayIndex = 14
        Data_Auditoria.Columns("Comision").DisplayIndex = 15

        Data_Auditoria.Columns("NDoc").HeaderText = "Num. Documento"
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("NombreVendedorSap").HeaderText = "Nombre repartidor"
        Data_Auditoria.Columns("Exento").HeaderText = "Exento"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "Subtotal"
        Data_Auditoria.Columns("DescuentoArt").HeaderText = "Descuento Art."
        Data_Auditoria.Columns("DescuentoFidel").HeaderText = "Dcto. Fidel."
        Data_Auditoria.Columns("Descuento").HeaderText = "Total Descuento"
        Data_Auditoria.Columns("BI").HeaderText = "Base Imponible"
        Data_Auditoria.Columns("Impuesto").HeaderText = "Impuesto"
        Data_Auditoria.Columns("Total").HeaderText = "Total"
        Data_Auditoria.Columns("Comision").HeaderText = "Comision"
        Data_Auditoria.Columns("CodCliente").HeaderText = "Rif/Cedula"
        Data_Auditoria.Columns("NomCliente").HeaderText = "Cliente"
        Data_Auditoria.Columns("Direccion").HeaderText = "Direccion"
        Data_Auditoria.Columns("Exento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Descuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("BI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Comision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The provider follows the currency of the last query, en-US for "USD" and VenezuelaFormat
        ' otherwise. It works together with the "c" format set below.
        Data_Auditoria.Columns("Exento").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Descuento").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Impuesto").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Total").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BI").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Comision").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)


        Data_Auditoria.Columns("Exento").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Descuento").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Total").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("BI").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Comision").DefaultCellStyle.Format = "c"
        ' If the visible columns together are wider than the grid, four text columns stop
        ' auto-sizing and three get a fixed 200 pixels, so the grid scrolls sideways. Otherwise
        ' those three fill the leftover width. Resize reruns this check after load.
        If Data_Auditoria.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NombreVendedorSap").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("CodCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("Direccion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None

            Data_Auditoria.Columns("NombreVendedorSap").Width = 200
            Data_Auditoria.Columns("NomCliente").Width = 200
            Data_Auditoria.Columns("Direccion").Width = 200
        Else
            Data_Auditoria.Columns("NombreVendedorSap").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Direccion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    Private Sub Totalizar()
        Dim subtotal As Decimal = 0.0
        Dim Descuento As Decimal = 0.0
        Dim BaseImp As Decimal = 0.0
        Dim Impuestos As Decimal = 0.0
        Dim TotalRetencion As Decimal = 0.0
        Dim Total As Decimal = 0.0
        Dim Comision As Decimal = 0.0

        ' Requires table 0 with decimal columns TotalLinea, Descuento, BI, Impuesto, Total and
        ' Comision, and table 1 with TotalRetenciones. Field(Of Decimal) throws on a DBNull cell.
        ' Empty tables give zero sums.
        Dim ventas = From s In Datos.Tables(0)
        Dim retenciones = From s In Datos.Tables(1)
        subtotal = ventas.Sum(Function(S) S.Field(Of Decimal)("TotalLinea"))
        Descuento = ventas.Sum(Function(S) S.Field(Of Decimal)("Descuento"))
        BaseImp = ventas.Sum(Function(S) S.Field(Of Decimal)("BI"))
        Impuestos = ventas.Sum(Function(S) S.Field(Of Decimal)("Impuesto"))
        TotalRetencion = retenciones.Sum(Function(S) S.Field(Of Decimal)("TotalRetenciones"))

        Total = Aggregate s In ventas Into Sum(s.Field(Of Decimal)("Total"))
        Comision = Aggregate s In ventas Into Sum(s.Field(Of Decimal)("Comision"))

        ' Each box uses the same currency rule as the grid columns, with two decimals.
        Me.txt_SubTotal.Text = subtotal.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_Descuento.Text = Descuento.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_bi.Text = BaseImp.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_impuesto.Text = Impuestos.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Ret.Text = TotalRetencion.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_TotalVentas.Text = Total.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' The amount collected is the sales total minus retentions; e.g. Total 1000 and retentions
        ' 120 show 880.
        Me.Txt_TotalCobrado.Text = (Total - TotalRetencion).ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_TotalComision.Text = Comision.ToString("C2", If(str_Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))


    End Sub
    Private Sub cbo_caja_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        '===============================================
        '== Si se presiona ENTER pasa el foco al objeto
        '== siguiente Version 02-03-2011
        '===============================================
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub
    Private Sub DateDesde_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        ' Enter moves from the start date to the end date. From the end date, Enter runs Aceptar,
        ' so a query can be made from the keyboard.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo values other than Advertencia and Exito show nothing. The timer is stopped and
        ' restarted, so a new message gets its full time even if an older one was still showing:
        ' 10 s for warnings, 5 s for success.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje de Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje Informativo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer here makes the banner hide once per message instead of on every
        ' interval.
        Mensaje.Visible = 0
        Timer1.Stop()
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Dim Loaded As Boolean = False
    Private Sub Frm_ListaVentasComicionVendedores_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Try
            ' Layout errors during a resize are swallowed. A resize with an unexpected result set
            ' leaves the previous layout and shows no message.
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
