' Lists product sales lines for a cash register and date range, shows them in the Data_Auditoria
' grid, totals them into the footer boxes and hands a copy to ReportsLaunch for printing. Load
' fills the currency, register, group and category combos and binds a query with empty filters and
' 1900-01-01 dates, so the grid has its named columns before DarFormato runs. Btn_Aceptar
' validates the filters, re-queries into datos, reformats and calls Totalizar, in that order.
' Btn_Salir rebinds the same initial query. Moneda, taken from cmb_Moneda, picks the culture for
' the money columns and footer totals.
Imports System.Globalization
Public Class Frm_ListaVentasProducto

    ''' <summary>
    ''' Prints whatever datos holds. If ReportsLaunch is already open, it is closed and shown again
    ''' so it reloads. Articulo is saved before Close and assigned again afterwards, so the reopened
    ''' form still gets the value set above.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' An empty grid stops here, before the progress splash is shown, so no splash is left
        ' open.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '------------------------- Creación de objeto reporte y llenado con la dataTable --------------------------

        Call Show_Progress(msg_loading, 30)
        ' Data_Reporte is cleared before the copy is taken, so the report never sees an earlier
        ' result.
        Data_Reporte = Nothing
        Reporte = "Listado Ventas Por Producto"

        ' With a code typed, the report shows that code. Otherwise it shows the group's display
        ' text, which is empty after article mode has cleared the group selection.
        If Txt_CodArticulo.Text <> "" Then
            ReportsLaunch.Articulo = Trim(Txt_CodArticulo.Text)
        Else
            ReportsLaunch.Articulo = Cbo_GrupoArt.Text
        End If

        ' DataSet.Copy copies both schema and rows. A later datos.Tables.Clear in Btn_Aceptar or
        ' Btn_Salir therefore does not empty the data the report is showing.
        Data_Reporte = datos.Copy()

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            Dim ArticuloReporte = ReportsLaunch.Articulo
            ReportsLaunch.Close()
            ReportsLaunch.Articulo = ArticuloReporte
            ReportsLaunch.Show()
        End If

        ' Any exception while closing the splash is swallowed, so the report window that was just
        ' shown stays up.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The Resize handler calls DarFormato only once this is True. Resize can fire while the form
    ''' is being built, before the grid has the columns that DarFormato looks up by name.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' The order matters. Moneda must be read from cmb_Moneda after LlenarComboMoneda selects "Bs",
    ''' and before DarFormato chooses the money culture.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Future dates cannot be picked for the end of the range.
        DateHasta.MaxDate = Date.Today
        ' When the FiltroSENIAT setting is on, neither picker can go before FechaFiltroSENIAT.
        ' Searches then cannot reach earlier sales.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        Loaded = True
        LlenarComboMoneda()
        LlenarCombo()
        LlenarComboGrupos()
        LlenarComboCategoria()
        Moneda = cmb_Moneda.Text
        ' Empty filters and placeholder dates are passed only to get a bound table with the
        ' expected columns, so DarFormato can find them by name.
        datos = Ws.GetListadoVentasPorProducto("", "1900-01-01", "1900-01-01", "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Holds the result that is bound to the grid. Btn_Aceptar and Btn_Salir replace it, Totalizar
    ''' sums it and Btn_Imprimir copies it.
    ''' </summary>
    Dim datos As New DataSet

    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Clones the schema of the register list, adds a "TODAS" row first and then imports the
    ''' service rows. Index 0 is therefore the all-registers choice, and its value "TODAS" is what
    ''' Btn_Aceptar sends as the register filter.
    ''' </summary>
    Private Sub LlenarCombo()
        Dim x As New DataSet
        x = Ws.GetCajaSelectAll
        Dim y As New DataSet
        y = x.Clone
        ' Rows.Add fills columns by position, so this assumes the table's first two columns are
        ' the value and display ones.
        y.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each z In x.Tables(0).Rows
            y.Tables(0).ImportRow(z)
        Next
        Cbo_Caja.DataSource = y.Tables(0)
        Cbo_Caja.DisplayMember = Trim(y.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(y.Tables(0).Columns("CodCaja").ColumnName)
        Cbo_Caja.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboGrupos()

        Dim x As New DataSet
        x = Ws.GetGrupoArticuloSAPB1All
        Dim y As New DataSet
        y = x.Clone
        y.Tables(0).Rows.Add("TODOS", "TODOS")
        For Each z In x.Tables(0).Rows
            y.Tables(0).ImportRow(z)
        Next
        Cbo_GrupoArt.DataSource = y.Tables(0)
        Cbo_GrupoArt.DisplayMember = Trim(y.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(y.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Same pattern, with "TODAS" first. In group mode that value is sent as the category filter.
    ''' </summary>
    Private Sub LlenarComboCategoria()
        Dim x As New DataSet
        x = Ws.GetCategoriasAll
        Dim y As New DataSet
        y = x.Clone
        y.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each z In x.Tables(0).Rows
            y.Tables(0).ImportRow(z)
        Next
        Cbo_Categoria.DataSource = y.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(y.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(y.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Despite its name, this resets the screen instead of closing it. Dates, radio buttons, the
    ''' article code and the totals boxes are cleared, then the initial empty query is bound again.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Tables are cleared before the grid's binding is dropped. The next line then releases the
        ' grid's reference to the old table.
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        Rd_grupo.Checked = False
        Rd_articulo.Checked = False
        Txt_CodArticulo.Text = ""
        txt_tventas.Text = ""
        CodArticulo = ""
        Cbo_Caja.Text = ""
        Cbo_GrupoArt.Text = ""
        txt_tventas.Text = 0
        Txt_tdev.Text = 0
        Txt_ttrans.Text = 0
        ' Rebinding the placeholder query restores the columns that DarFormato needs.
        datos = Ws.GetListadoVentasPorProducto("", "1900-01-01", "1900-01-01", "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' fecha1/fecha2 and fechadesde/fechahasta both receive the picker values in Btn_Aceptar. Only
    ''' fechadesde and fechahasta reach the service.
    ''' </summary>
    Dim fechadesde, fechahasta As Date
    ''' <summary>
    ''' Public, so other forms can read or set it. Here it is only cleared when the mode changes or
    ''' the screen is reset.
    ''' </summary>
    Public CodArticulo As String = ""
    Dim fecha1, fecha2 As Date
    ''' <summary>
    ''' Public and read by DarFormato and Totalizar. "USD" selects en-US formatting, and any other
    ''' value selects Globales.VenezuelaFormat.
    ''' </summary>
    Public Moneda As String = ""

    ''' <summary>
    ''' Checks run in this order: register chosen, dates in order, a mode chosen, and the selection
    ''' for that mode present. Each failure shows the red banner for 10 seconds and returns before
    ''' datos is touched.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        If Cbo_Caja.Text = "" Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        fechadesde = fecha1
        fechahasta = fecha2

        ' Both values come straight from the pickers, so a start date later than the end date is
        ' rejected here rather than sent to the service.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Rd_grupo.Checked = False And Rd_articulo.Checked = False Then
            MensajeLocal("Debe seleccionar un articulo o grupo de articulos", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Rd_grupo.Checked = True Then
            If Cbo_GrupoArt.Text = "" Then
                MensajeLocal("Debe seleccionar un grupo de articulos", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        Dim ArticuloValue As String
        Dim GrupoArticuloValue As String

        If Rd_articulo.Checked = True Then
            If Txt_CodArticulo.Text = "" Then
                MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ' Moneda is refreshed only here. A currency change therefore affects the grid and the
        ' totals after the next accepted search, not immediately.
        Moneda = cmb_Moneda.Text

        ' A null SelectedValue becomes "". With the first row selected, the value is "TODAS".
        Dim CajaValue As String = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
        ArticuloValue = ""
        GrupoArticuloValue = ""
        Dim CategoriaValue As String = ""

        ' Group mode sends the group and category and leaves the article empty. Article mode sends
        ' only the trimmed code. For example, a typed " A1 " gives ArticuloValue "A1",
        ' GrupoArticuloValue "" and CategoriaValue "".
        If Rd_grupo.Checked = True Then
            GrupoArticuloValue = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
            CategoriaValue = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
        Else
            ArticuloValue = Trim(Txt_CodArticulo.Text)
        End If

        ' Cleared only once every check has passed, so a rejected search leaves datos matching
        ' the grid, and printing still copies what is shown.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        datos = Ws.GetListadoVentasPorProducto(CajaValue, fechadesde, fechahasta, Moneda, ArticuloValue, GrupoArticuloValue, CategoriaValue)

        ' The new table is bound before DarFormato, because DarFormato works on the grid's current
        ' columns.
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Data_Auditoria.Focus()
        Data_Auditoria.Select()
        ' Runs last because it reads the grid's DataSource as a DataTable and sums
        ' datos.Tables(0). Both are the table bound just above.
        Totalizar()

    End Sub
    ''' <summary>
    ''' Hides every column, then shows a fixed set by name, with headers, display order, alignment
    ''' and formats. NomMarca is shown only when ReporteInvPorMarca is on, and ArtUMVenta and
    ''' TotalCantidadXUndMed only when VentaPorUndMed is on. Any bound table missing one of these
    ''' names makes a lookup fail.
    ''' </summary>
    Private Sub DarFormato()

        ' Hiding everything first means columns the service adds beyond the listed ones stay
        ' hidden.
        For i = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("NumDoc").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("NomArticulo").Visible = True
        Data_Auditoria.Columns("CodCliente").Visible = True
        Data_Auditoria.Columns("NomCliente").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("Precio").Visible = True
        Data_Auditoria.Columns("PrecioDespDesc").Visible = True
        Data_Auditoria.Columns("PrecioConIva").Visible = True
        Data_Auditoria.Columns("SubTotalLinea").Visible = True
        Data_Auditoria.Columns("TotalDescuento").Visible = True
        Data_Auditoria.Columns("BaseImponible").Visible = True
        Data_Auditoria.Columns("MontoImpuesto").Visible = True
        Data_Auditoria.Columns("TotalLinea").Visible = True
        Data_Auditoria.Columns("TipoDoc").Visible = True
        Data_Auditoria.Columns("NomMarca").Visible = False
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True

        If ConfigPOS.Interfaces.ReporteInvPorMarca Then
            Data_Auditoria.Columns("NomMarca").Visible = True
        End If

        If ConfigPOS.VentaPorUndMed Then
            Data_Auditoria.Columns("ArtUMVenta").Visible = True
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Data_Auditoria.Columns("ArtUMVenta").Visible = False
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = False
        End If

        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("NumDoc").HeaderText = "Nro. Factura"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Producto"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
        Data_Auditoria.Columns("CodCliente").HeaderText = "Cod. Cliente"
        Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre Cliente"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("Precio").HeaderText = "Precio"
        Data_Auditoria.Columns("PrecioDespDesc").HeaderText = "Precio Con Desc."
        Data_Auditoria.Columns("PrecioConIva").HeaderText = "Precio Con Iva"
        Data_Auditoria.Columns("SubTotalLinea").HeaderText = "SubTotal"
        Data_Auditoria.Columns("TotalDescuento").HeaderText = "Descuento"
        Data_Auditoria.Columns("BaseImponible").HeaderText = "Base Imponible"
        Data_Auditoria.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "Total"
        Data_Auditoria.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Data_Auditoria.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo"
        Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"

        ' Display order is set for hidden columns too, so TipoDoc always comes first and
        ' TotalLinea last among those shown.
        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("NumDoc").DisplayIndex = 2
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 3
        Data_Auditoria.Columns("NomArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 5
        Data_Auditoria.Columns("NomMarca").DisplayIndex = 6
        Data_Auditoria.Columns("CodCliente").DisplayIndex = 7
        Data_Auditoria.Columns("NomCliente").DisplayIndex = 8
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 9
        Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 10
        Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 11
        Data_Auditoria.Columns("Precio").DisplayIndex = 12
        Data_Auditoria.Columns("PrecioDespDesc").DisplayIndex = 13
        Data_Auditoria.Columns("PrecioConIva").DisplayIndex = 14
        Data_Auditoria.Columns("SubTotalLinea").DisplayIndex = 15
        Data_Auditoria.Columns("TotalDescuento").DisplayIndex = 16
        Data_Auditoria.Columns("BaseImponible").DisplayIndex = 17
        Data_Auditoria.Columns("MontoImpuesto").DisplayIndex = 18
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 19

        'ALINEAR DERECHA
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        'FORMATEAR FECHAS
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        ' Quantities use N2 under the current culture. Only the money columns below switch culture
        ' with Moneda.
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        'FORMATEAR MONTOS
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        ' C2 takes its currency symbol and separators from the provider set above.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "C2"


        Data_Auditoria.Columns("NomCliente").Width = 150
        Data_Auditoria.Columns("NomArticulo").Width = 200

        ' If the visible columns together are wider than the grid, NomArticulo is fixed at 200 and
        ' the grid scrolls sideways. Otherwise it fills the spare width. For example, visible
        ' widths adding up to 1300 in a 1000-wide grid keep it fixed, while a total of 800 lets it
        ' fill.
        If Data_Auditoria.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 200
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub

    ''' <summary>
    ''' The sales and returns boxes sum TotalCantidadXUndMed, not money, for FA and NC rows. The
    ''' money footer sums every row of datos whatever its TipoDoc. Field(Of Decimal) cannot hold
    ''' DBNull, so these columns must not contain nulls.
    ''' </summary>
    Private Sub Totalizar()
        Dim TotalVenta As Decimal
        TotalVenta = 0
        Dim Totaldev As Decimal
        Totaldev = 0
        Dim MiTabla As New DataTable
        ' DirectCast requires the grid's DataSource to be a DataTable, which holds because callers
        ' bind datos.Tables(0).
        Dim dt As DataTable = DirectCast(Me.Data_Auditoria.DataSource,  _
                DataTable)
        ' TipoDoc is matched exactly, so rows with other codes, or with a different case or extra
        ' spaces, count in neither the sales nor the returns box.
        Dim resultado = From t In dt Where t.Field(Of String)("TipoDoc") = "FA" _
                        Select t.Field(Of Decimal)("TotalCantidadXUndMed")
        TotalVenta = resultado.Sum()
        Dim resultadoNC = From t In dt Where t.Field(Of String)("TipoDoc") = "NC" Select t.Field(Of Decimal)("TotalCantidadXUndMed")
        ' The NC sum is negated before display. For example, FA rows of 10 and 5 and an NC row of
        ' -3 give sales 15, returns 3 and net 12.
        Totaldev = resultadoNC.Sum() * -1

        txt_tventas.Text = FormatNumber(TotalVenta, 2)
        Txt_tdev.Text = FormatNumber(Totaldev, 2)
        Txt_ttrans.Text = FormatNumber(TotalVenta - Totaldev, 2)

        'FOOTER
        Dim SUBTOTAL As Decimal = 0.0
        Dim Desc As Decimal = 0.0
        Dim BI As Decimal = 0.0
        Dim IMP As Decimal = 0.0
        Dim RET As Decimal = 0.0
        Dim TOTAL As Decimal = 0.0

        ' These footer sums include NC rows with their stored sign, so returns reduce the totals
        ' only if their amounts are stored as negative values.
        SUBTOTAL = (From s In datos.Tables(0) Select s.Field(Of Decimal)("SubTotalLinea")).Sum
        Desc = (From s In datos.Tables(0) Select s.Field(Of Decimal)("TotalDescuento")).Sum
        BI = (From s In datos.Tables(0) Select s.Field(Of Decimal)("BaseImponible")).Sum
        IMP = (From s In datos.Tables(0) Select s.Field(Of Decimal)("MontoImpuesto")).Sum
        ' RET is always zero here, so Txt_Ret always shows zero in the chosen currency format.
        RET = 0
        TOTAL = (From s In datos.Tables(0) Select s.Field(Of Decimal)("TotalLinea")).Sum

        ' Each footer amount uses the same culture rule as the money columns in DarFormato, so the
        ' grid and the footer match.
        txt_SubTotal.Text = SUBTOTAL.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_Descuento.Text = Desc.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_bi.Text = BI.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_impuesto.Text = IMP.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        Txt_Ret.Text = RET.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_total.Text = TOTAL.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
    End Sub

    ''' <summary>
    ''' Enter is marked as handled and moves focus to the start date.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus on to the end date.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Tipo is compared with the Globales.TipoMensaje values. A warning shows a red banner for 10
    ''' seconds, success shows green for 5 seconds, and any other value does nothing. Restarting
    ''' Timer1 means a newer message gets the full interval.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Message_Critic
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Message_Ok   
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
    ''' The tick is one-shot: it hides the banner and stops the timer until MensajeLocal starts it
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Opens the product search with the case key "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO". Show
    ''' is non-modal, so this handler returns at once and reads no selection itself.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim x As New Frm_Busqueda
        x.StartPosition = FormStartPosition.CenterScreen
        x.Caso = "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO"
        x.Text = "Buscar producto"
        x.Lbl_Buscar.Text = "Código/Nombre"
        x.Show()
        x.Txt_Filtro.Focus()
    End Sub


    ''' <summary>
    ''' Article mode disables the group and category combos and clears the group selection to index
    ''' -1. The category combo keeps its selection, but Btn_Aceptar ignores it in this mode.
    ''' </summary>
    Private Sub Rd_articulo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_articulo.CheckedChanged
        If Rd_articulo.Checked = True Then
            CodArticulo = ""
            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_Categoria.Enabled = False
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Group mode clears the typed code and disables the search button. Btn_Aceptar then sends only
    ''' the group and category.
    ''' </summary>
    Private Sub Rd_grupo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_grupo.CheckedChanged
        If Rd_grupo.Checked = True Then
            Txt_CodArticulo.Enabled = False
            Cbo_GrupoArt.Enabled = True
            Cbo_Categoria.Enabled = True
            Txt_CodArticulo.Text = ""
            CodArticulo = ""
            Btn_Busqueda.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reformatting on resize recomputes whether NomArticulo fills the grid or stays fixed at 200
    ''' for the new width. Exceptions are swallowed so a failed lookup during resizing does not
    ''' interrupt the user.
    ''' </summary>
    Private Sub Frm_ListaVentasProducto_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
