' Builds a sales-commission report grouped by article group. The user filters it by date range,
' article group, vendor and currency, and can print it. Every refresh runs Consultar, then
' DarFormato, then Totalizar, in that order. Consultar loads the web-service dataset into Datos
' and binds its first table to the grid. DarFormato lays out the grid columns that binding
' created. Totalizar sums the rows into the total boxes. Printing copies Datos into the shared
' Data_Reporte and opens ReportsLaunch, which shows the report named in Reporte.
Imports System.Globalization
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_ListaVentasComicionGrupoArticulo

    ''' <summary>
    ''' Result of the last query. Table 0 holds the line detail, which is bound to the grid and
    ''' summed in Totalizar. Table 1 supplies TotalRetenciones. Consultar replaces the whole object
    ''' rather than refilling it.
    ''' </summary>
    Public Datos As New DataSet
    ''' <summary>
    ''' Date bounds actually sent to the service. Only Btn_Aceptar_Click copies them from the
    ''' pickers; Load and Btn_Salir set both to 1 Jan 1990 instead.
    ''' </summary>
    Private FechaDesde As Date
    Private FechaHasta As Date
    ''' <summary>
    ''' Filled only when printing, and built from the stored bounds, not the pickers. After a load
    ''' with no accepted query it therefore reads 1990 for both dates.
    ''' </summary>
    Public str_Periodo As String
    ''' <summary>
    ''' Currency passed to the query and used by DarFormato. It is updated only after
    ''' ValidarConsultar succeeds, unlike Moneda below, which Btn_Aceptar_Click sets before
    ''' validating.
    ''' </summary>
    Public str_Moneda As String
    ''' <summary>
    ''' Set at the start of Load so Resize only reformats once the form's setup has begun.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Currency used by Totalizar to format the total boxes. If validation fails after switching Bs
    ''' to USD, Moneda is USD while str_Moneda and the grid stay Bs.
    ''' </summary>
    Public Moneda As String


    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Printing needs at least one grid row; otherwise the method warns and returns before
        ' touching the report globals.
        If Me.Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        str_Periodo = "Desde " + FechaDesde.ToShortDateString() + " Hasta " + FechaHasta.ToShortDateString()
        Call Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Reporte Comisiones Grupo Articulo"
        ' The report receives a copy, so later queries that replace or clear Datos do not change
        ' data already handed to ReportsLaunch.
        Data_Reporte = Datos.Copy
        ' An already created report window is closed and shown again so it reloads with the new
        ' Reporte and Data_Reporte instead of keeping old content.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        Try
            ' Closes the progress splash opened above; any failure there is ignored so printing is
            ' not interrupted.
            Call CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set before the first query, so a Resize during the rest of Load also calls
            ' DarFormato; failures there are swallowed by the Resize handler.
            Loaded = True
            FormatearGrid(Data_Auditoria)

            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today

            ' Only the end date is capped at today; the start date picker has no limit set here.
            DateHasta.MaxDate = Date.Today
            Call LlenarComboGrpArticulo()
            Call LlenarComboVendedor()
            ' The currency combo must be filled before Moneda and str_Moneda read its text, or
            ' both would be empty.
            Call LlenarComboMoneda()
            Moneda = Me.cmb_Moneda.Text
            ' The first query uses 1 Jan 1990 for both bounds, not the pickers' dates, which were
            ' just set to today.
            FechaDesde = New DateTime(1990, 1, 1)
            FechaHasta = New DateTime(1990, 1, 1)
            str_Moneda = cmb_Moneda.Text
            ' Consultar must run before DarFormato, because DarFormato looks up grid columns by
            ' name and those exist only after the table is bound.
            Consultar()
            DarFormato()

            Totalizar()

        Catch ex As Exception
            ' Errors from the combos, the service, column formatting or totals all end here as a
            ' plain message, and the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboGrpArticulo()
        Try
            Dim Data As New DataSet

            Data = Ws.GetGrupoArticuloSAPB1All()
            Dim row As DataRow = Data.Tables(0).NewRow()
            row("Descripcion") = "TODOS"
            row("id") = "TODOS"
            Data.Tables(0).Rows.InsertAt(row, 0)
            Me.Cbo_GrupoArt.DataSource = Data.Tables(0)
            Me.Cbo_GrupoArt.DisplayMember = Trim(Data.Tables(0).Columns("Descripcion").ColumnName) 'Text field 

            Me.Cbo_GrupoArt.ValueMember = Trim(Data.Tables(0).Columns("id").ColumnName)

            Me.Cbo_GrupoArt.SelectedIndex = 0

        Catch ex As Exception
            ' The original error is rewrapped with only its message kept; Load's handler then
            ' displays it.
            Throw New System.Exception("Error in llenarCombo: " & ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboVendedor()
        Dim Data As New DataSet
        Data = Ws.GetSapVendedoresAll()
        Dim row As DataRow = Data.Tables(0).NewRow()

        row("CodigoVendedor") = "Todos"
        row("NombreVendedor") = "Todos"
        row("Activo") = True
        row("FechaCreacion") = #1/1/1900#
        row("FechaModificacion") = #1/1/1900#
        row("Usuario") = ""
        row("PorcComision") = 0

        Data.Tables(0).Rows.InsertAt(row, 0)
        Me.cmb_vendedor.DataSource = Data.Tables(0)
        Me.cmb_vendedor.DisplayMember = Trim(Data.Tables(0).Columns("NombreVendedor").ColumnName) 'Text field 

        Me.cmb_vendedor.ValueMember = Trim(Data.Tables(0).Columns("CodigoVendedor").ColumnName)

        Me.cmb_vendedor.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboMoneda()
        ' Bs is the default at index 0. Any currency text other than exactly "USD" is formatted
        ' with VenezuelaFormat.
        Me.cmb_Moneda.Items.Add("Bs")
        Me.cmb_Moneda.Items.Add("USD")
        Me.cmb_Moneda.SelectedIndex = 0
    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        FechaDesde = New DateTime(1990, 1, 1)
        FechaHasta = New DateTime(1990, 1, 1)
        ' Both currency fields are refreshed from the combo here.
        str_Moneda = Me.cmb_Moneda.Text
        Moneda = Me.cmb_Moneda.Text
        cmb_vendedor.SelectedIndex = 0

        ' Clears the rows of the current dataset before Consultar replaces the object with a new
        ' one from the service.
        Datos.Clear()
        Consultar()
        DarFormato()
        Totalizar()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        Try
            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value
            Moneda = Me.cmb_Moneda.Text
            ' The query runs only when validation returns "0". On "1" the grid, str_Moneda and the
            ' totals are left as they were.
            If ValidarConsultar() = "0" Then
                str_Moneda = Me.cmb_Moneda.Text
                Consultar()
                DarFormato()
                ' Moves focus to the grid after a successful query so the results can be navigated
                ' by keyboard.
                Data_Auditoria.Focus()
                Data_Auditoria.Select()
                Totalizar()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "0" when the filters are usable and "1" otherwise. The checks run in order and stop
    ''' at the first failure, showing a timed red message and opening the offending combo. For
    ''' example, From 10/05 and To 01/05 fails on the dates before the vendor is checked.
    ''' </summary>
    Private Function ValidarConsultar() As String
        If FechaDesde > FechaHasta Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf Me.cmb_vendedor.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un vendedor", Globales.TipoMensaje.Advertencia)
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
        ' Empties the current instance's tables before it is discarded. Datos is then reassigned
        ' to whatever the service returns.
        If Datos.Tables.Count > 0 Then Datos.Tables.Clear()
        Dim codVendedor As String = If(IsNothing(cmb_vendedor.SelectedValue), "Todos", cmb_vendedor.SelectedValue)
        Dim GrpArticulo As String = If(IsNothing(Cbo_GrupoArt.SelectedValue), "Todos", Cbo_GrupoArt.SelectedValue)
        Datos = Ws.GetReporteComisionPorGrupoArticulo(FechaDesde, FechaHasta, GrpArticulo, codVendedor, str_Moneda)
        ' The grid is rebound only when the service returns at least one table; with none, the
        ' grid keeps its previous source.
        If Datos.Tables.Count > 0 Then
            Data_Auditoria.DataSource = Datos.Tables(0)
        End If
    End Sub

    ''' <summary>
    ''' Every column named below must exist in the bound table; a missing name causes an exception.
    ''' Callers other than Resize report it in a message box.
    ''' </summary>
    Private Sub DarFormato()


        ' All columns are hidden first so that any extra column the service adds stays invisible
        ' unless it is listed here.
        For i As Integer = 0 To Data_Auditoria.Columns.Count - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("NDoc").Visible = True
        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("NombreVendedorSAP").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("Descripcion").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("Precio").Visible = True
        Data_Auditoria.Columns("TotalLinea").Visible = True
        Data_Auditoria.Columns("DescuentoArt").Visible = True
        Data_Auditoria.Columns("DescuentoFidel").Visible = True
        Data_Auditoria.Columns("Descuento").Visible = True
        Data_Auditoria.Columns("BI").Visible = True
        Data_Auditoria.Columns("Impuesto").Visible = True
        Data_Auditoria.Columns("Total").Visible = True
        Data_Auditoria.Columns("Comision").Visible = True
        Data_Auditoria.Columns("PorcComision").Visible = True
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True
        ' The unit-of-measure columns are shown only when the point-of-sale configuration sells by
        ' unit of measure. They still get a display position and header either way.
        If ConfigPOS.VentaPorUndMed Then
            Data_Auditoria.Columns("ArtUMVenta").Visible = True
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Data_Auditoria.Columns("ArtUMVenta").Visible = False
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = False
        End If

        ' DisplayIndex sets the on-screen order independently of the column order in the returned
        ' table.
        Data_Auditoria.Columns("NDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 2
        Data_Auditoria.Columns("NombreVendedorSAP").DisplayIndex = 3
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("Descripcion").DisplayIndex = 5
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 6
        Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 7
        Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 8
        Data_Auditoria.Columns("Precio").DisplayIndex = 9
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 10
        Data_Auditoria.Columns("DescuentoArt").DisplayIndex = 11
        Data_Auditoria.Columns("DescuentoFidel").DisplayIndex = 12
        Data_Auditoria.Columns("Descuento").DisplayIndex = 13
        Data_Auditoria.Columns("BI").DisplayIndex = 14
        Data_Auditoria.Columns("Impuesto").DisplayIndex = 15
        Data_Auditoria.Columns("Total").DisplayIndex = 16
        Data_Auditoria.Columns("PorcComision").DisplayIndex = 17
        Data_Auditoria.Columns("Comision").DisplayIndex = 18


        Data_Auditoria.Columns("NDoc").HeaderText = "Num. Documento"
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("NombreVendedorSAP").HeaderText = "Nombre vendedor"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        Data_Auditoria.Columns("Descripcion").HeaderText = "Descripcion"
        Data_Auditoria.Columns("Precio").HeaderText = "Precio"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "Subtotal"
        Data_Auditoria.Columns("DescuentoArt").HeaderText = "Descuento Art."
        Data_Auditoria.Columns("DescuentoFidel").HeaderText = "Dcto. Fidel."
        Data_Auditoria.Columns("Descuento").HeaderText = "Total Descuento"
        Data_Auditoria.Columns("BI").HeaderText = "Base Imponible"
        Data_Auditoria.Columns("Impuesto").HeaderText = "Impuesto"
        Data_Auditoria.Columns("Total").HeaderText = "Total"
        Data_Auditoria.Columns("Comision").HeaderText = "Comision"
        Data_Auditoria.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo de Art."
        Data_Auditoria.Columns("PorcComision").HeaderText = "% Comision"
        Data_Auditoria.Columns("PorcImpuesto").Visible = False
        ' N2 shows two decimals with no currency symbol, used for quantities and the percentage.
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("PorcComision").DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Descuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("BI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Comision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PorcComision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The culture chosen here supplies the currency symbol and separators for the "c" format
        ' below. USD uses en-US, and every other currency uses VenezuelaFormat.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Descuento").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Impuesto").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Total").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BI").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Comision").DefaultCellStyle.FormatProvider = If((str_Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Descuento").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Total").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("BI").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Comision").DefaultCellStyle.Format = "c"


        ' Compares the summed widths of the visible columns with the grid width. For example, 1400
        ' pixels of columns in a 1200 pixel grid switches the three text columns to a fixed 200
        ' pixels so the grid scrolls horizontally. If the columns fit, those three columns fill
        ' the remaining space.
        If (From Col As DataGridViewColumn In Data_Auditoria.Columns Where Col.Visible Select Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomGrpArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None

            Data_Auditoria.Columns("NombreVendedorSAP").Width = 200
            Data_Auditoria.Columns("Descripcion").Width = 200
            Data_Auditoria.Columns("NomGrpArticulo").Width = 200

            Exit Sub
        Else
            Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("NomGrpArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    ''' <summary>
    ''' Requires Datos to hold at least two tables, with detail in table 0 and retentions in table
    ''' 1. Field(Of Decimal) needs non-null Decimal values in every summed column. An empty table
    ''' sums to zero.
    ''' </summary>
    Private Sub Totalizar()
        Dim SubTotal As Decimal = 0
        Dim Descuento As Decimal = 0
        Dim BI As Decimal = 0
        Dim Impuesto As Decimal = 0
        Dim Retencion As Decimal = 0
        Dim totalventas As Decimal = 0
        Dim totalcomision As Decimal = 0

        Dim Filas = Datos.Tables(0).AsEnumerable()

        SubTotal = Aggregate S In Filas Into Sum(S.Field(Of Decimal)("TotalLinea"))

        Descuento = Aggregate S In Filas Into Sum(S.Field(Of Decimal)("Descuento"))

        BI = Aggregate S In Filas Into Sum(S.Field(Of Decimal)("BI"))

        Impuesto = Aggregate S In Filas Into Sum(S.Field(Of Decimal)("Impuesto"))

        ' Retentions are summed from the second table, unlike the other figures, which all come
        ' from the detail rows.
        Retencion = Aggregate S In Datos.Tables(1) Into Sum(S.Field(Of Decimal)("TotalRetenciones"))

        totalventas = Aggregate s In Filas.AsEnumerable() Into Sum(s.Field(Of Decimal)("Total"))

        totalcomision = Aggregate s In Filas.AsEnumerable() Into Sum(s.Field(Of Decimal)("Comision"))

        ' Formatted with Moneda, not str_Moneda, so the totals follow the combo value read at the
        ' last Aceptar, even when validation failed.
        Me.txt_SubTotal.Text = SubTotal.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_Descuento.Text = Descuento.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_bi.Text = BI.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.txt_impuesto.Text = Impuesto.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_Ret.Text = Retencion.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_TotalVentas.Text = totalventas.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

        ' Amount collected equals total sales minus retentions; for example, 1000 in sales and 120
        ' in retentions show 880.
        Me.Txt_TotalCobrado.Text = (totalventas - Retencion).ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Me.Txt_TotalComision.Text = totalcomision.ToString("C2", If((Moneda = "USD"), System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

    End Sub

    ''' <summary>
    ''' Enter is marked handled so it does no further default processing, and focus moves to the
    ''' start date.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the start date moves to the end date, and Enter there runs the query,
            ' giving a keyboard path through the filters.
            DateHasta.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Shows a coloured message panel that Timer1 hides later. Warnings are red for 10 seconds and
    ''' successes green for 5 seconds; any other Tipo value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' The timer is stopped before restarting, so a new message gets its full interval
                ' instead of inheriting what was left from an earlier one.
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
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

    ''' <summary>
    ''' Runs once per message: it hides the panel and stops the timer, so the panel does not toggle
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' PerformClick goes through Btn_Aceptar_Click, so pressing Enter gets the same
            ' validation and error handling as the button.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the layout on every resize so the fit-or-scroll choice in DarFormato follows the
    ''' new grid width. Errors during resizing are ignored.
    ''' </summary>
    Private Sub Frm_ListaVentasComicionGrupoArticulo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
