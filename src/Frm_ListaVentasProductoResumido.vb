' Shows a summarised list of product sales for a chosen till, date range and currency, filtered
' either by one article or by an article group and category, and can send the result to a report.
' Form load fills the filter combos and binds an empty result so the grid already has its named
' columns. Btn_Aceptar validates the filters, fetches rows into datos, binds them, formats the
' grid with DarFormato and fills the total boxes with Totalizar. The field datos is shared by the
' grid, Totalizar and Btn_Imprimir, and the field Moneda picks the number culture used by both
' DarFormato and Totalizar.
Imports DevComponents.DotNetBar.Validator
Imports System.Globalization
Public Class Frm_ListaVentasProductoResumido
    ''' <summary>
    ''' Stays False until the load handler has set up the date pickers, so the Resize handler does
    ''' not run DarFormato before then.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Latest result set; it is replaced on each query, read by Totalizar for the money totals and
    ''' copied into Data_Reporte when printing.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' fechadesde and fechahasta always receive the same values as fecha1 and fecha2 in
    ''' Btn_Aceptar; fechadesde and fechahasta are the ones passed to the query.
    ''' </summary>
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Public so other code can set it; Btn_Imprimir reads it as the report article, and the radio
    ''' handlers reset it to an empty string.
    ''' </summary>
    Public CodArticulo As String = ""
    Public Moneda As String = ""
    ''' <summary>
    ''' Sends the current result to ReportsLaunch. Articulo takes the chosen article code when the
    ''' code box has text, otherwise the group combo's displayed text.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' With no grid rows, the method shows an error and stops before any progress display or
        ' report setup.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing

        Reporte = "Listado Ventas Por Producto Resumido"
        If Txt_CodArticulo.Text <> "" Then 'si se selecciono un articulo
            ReportsLaunch.Articulo = CodArticulo
        Else 'si se esta seleccionando por grupos de articulo
            ReportsLaunch.Articulo = Cbo_GrupoArt.Text
        End If

        ' A copy is handed over, so later changes to datos, such as the clear in Btn_Aceptar, do
        ' not alter the report's data.
        Data_Reporte = datos.Copy

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ' Articulo is read before Close and assigned again after it, so the value set above is
            ' still there when the form is shown again.
            Dim ArticuloReporte = ReportsLaunch.Articulo
            ReportsLaunch.Close()
            ReportsLaunch.Articulo = ArticuloReporte
            ReportsLaunch.Show()
        End If
        ' Any error from closing the splash is discarded so that printing still ends normally.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Load order matters: the date limits come first, the combos must be filled before Moneda is
    ''' read from cmb_Moneda, and the grid must be bound before DarFormato looks up columns by name.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Neither date can go past today. When the SENIAT filter is on in ConfigPOS, neither can
        ' go before its configured date.
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = ConfigPOS.FechaFiltroSENIAT
            DateHasta.MinDate = ConfigPOS.FechaFiltroSENIAT
        End If
        Loaded = True

        LlenarComboMoneda()
        LlenarCombo()
        LlenarComboGrupos()
        LlenarComboCategoria()
        ' Index 0 was just selected in LlenarComboMoneda, so Moneda starts as "Bs" and money
        ' columns use VenezuelaFormat until USD is chosen.
        Moneda = cmb_Moneda.Text

        ' Empty filters and a 1900-01-01 range are sent only so a table comes back. Binding it
        ' gives the grid the named columns that DarFormato and Totalizar expect.
        datos = Ws.GetListadoVentasPorProductoResumido("", CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    ''' <summary>
    ''' "Bs" is added first so it becomes the default. DarFormato and Totalizar only compare against
    ''' "USD", so any other value is formatted the Venezuelan way.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds the till list with a "TODAS" row first. Clone copies only the schema, so the
    ''' placeholder row is added to an empty table, and the server rows follow through ImportRow.
    ''' </summary>
    Private Sub LlenarCombo()
        Dim dts As New DataSet
        dts = Ws.GetCajaSelectAll
        Dim dtt As New DataSet
        dtt = dts.Clone()
        ' The two values are placed in column order, so the table from GetCajaSelectAll must hold
        ' exactly two columns matching these positions.
        dtt.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each rows In dts.Tables(0).Rows
            dtt.Tables(0).ImportRow(rows)
        Next
        Cbo_Caja.DataSource = dtt.Tables(0)

        Cbo_Caja.DisplayMember = Trim(dtt.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(dtt.Tables(0).Columns("CodCaja").ColumnName)

        ' Selecting index 0 makes "TODAS" the default, and its value "TODAS" is what Btn_Aceptar
        ' sends as Caja.
        Cbo_Caja.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboGrupos()
        Dim dts As New DataSet
        dts = Ws.GetGrupoArticuloSAPB1All
        Dim dtt As New DataSet
        dtt = dts.Clone()
        dtt.Tables(0).Rows.Add("TODOS", "TODOS")
        For Each rows In dts.Tables(0).Rows
            dtt.Tables(0).ImportRow(rows)
        Next
        Cbo_GrupoArt.DataSource = dtt.Tables(0)

        Cbo_GrupoArt.DisplayMember = Trim(dtt.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(dtt.Tables(0).Columns("id").ColumnName)

        Cbo_GrupoArt.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same placeholder-first pattern for categories, with "TODAS" first and the NombreCategoria
    ''' and IdCategoria columns.
    ''' </summary>
    Private Sub LlenarComboCategoria()
        Dim dts As New DataSet
        dts = Ws.GetCategoriasAll
        Dim dtt As New DataSet
        dtt = dts.Clone()
        dtt.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each rows In dts.Tables(0).Rows
            dtt.Tables(0).ImportRow(rows)
        Next
        Cbo_Categoria.DataSource = dtt.Tables(0)

        Cbo_Categoria.DisplayMember = Trim(dtt.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(dtt.Tables(0).Columns("IdCategoria").ColumnName)

        Cbo_Categoria.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Returns the form to its start state: clears filters, radios, the article code and the
    ''' quantity totals, then rebinds the empty query result. Moneda is not reset, so the grid keeps
    ''' the last currency's formatting.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Clearing the tables of the old DataSet before rebinding means no table from the previous
        ' result stays attached to the grid.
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

        ' Same empty query as in Load, so DarFormato below still finds every named column.
        datos = Ws.GetListadoVentasPorProductoResumido("", CDate("1900-01-01"), CDate("1900-01-01"), "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Validation runs in a fixed order: a till, then a start date not after the end date, then a
    ''' chosen mode with its group or article filled. The first check that fails shows a warning and
    ''' stops without querying.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Dim Caja$

        If Cbo_Caja.Text = "" Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2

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
        If Rd_articulo.Checked = True Then
            If Txt_CodArticulo.Text = "" Then
                MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ' Moneda is refreshed before the query so that DarFormato and Totalizar, called below,
        ' format for the currency that was requested.
        Moneda = cmb_Moneda.Text

        ' IIf evaluates both branches, and a missing selection becomes an empty string. Choosing
        ' "TODAS" sends the literal "TODAS".
        Caja = IIf(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
        ' This local hides the public CodArticulo field, so the field keeps its value while this
        ' method only uses the trimmed text from the code box.
        Dim CodArticulo As String = ""
        Dim GrupoArt As String = ""
        Dim Categoria As String = ""
        ' Group mode sends the group and category and leaves the article empty. Article mode sends
        ' only the code, so the two filters are never sent together.
        If Rd_grupo.Checked Then
            GrupoArt = IIf(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
            Categoria = IIf(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
        Else
            CodArticulo = Trim(Txt_CodArticulo.Text)
        End If


        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        ' The grid is rebound and formatted before Totalizar, because Totalizar reads the
        ' quantities from the grid's DataSource.
        datos = Ws.GetListadoVentasPorProductoResumido(Caja, fechadesde, fechahasta, Moneda, CodArticulo, GrupoArt, Categoria)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        Data_Auditoria.Focus()
        Data_Auditoria.Select()

        Totalizar()


    End Sub

    ''' <summary>
    ''' Hides every column and then shows a fixed set, so any other column the query returns stays
    ''' hidden. Display order, alignment and number formats are set by column name.
    ''' </summary>
    Private Sub DarFormato()
        For i As Integer = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("NomArticulo").Visible = True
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
        ' NomMarca starts hidden and is shown only when ConfigPOS.Interfaces.ReporteInvPorMarca is
        ' on.
        Data_Auditoria.Columns("NomMarca").Visible = False
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True

        If ConfigPOS.Interfaces.ReporteInvPorMarca Then
            Data_Auditoria.Columns("NomMarca").Visible = True
        End If

        ' The unit-of-measure columns are shown or hidden together, based on
        ' ConfigPOS.VentaPorUndMed.
        If ConfigPOS.VentaPorUndMed Then
            Data_Auditoria.Columns("ArtUMVenta").Visible = True
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Data_Auditoria.Columns("ArtUMVenta").Visible = False
            Data_Auditoria.Columns("TotalCantidadXUndMed").Visible = False
        End If

        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Producto"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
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

        'Movemos Columnas
        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 2
        Data_Auditoria.Columns("NomArticulo").DisplayIndex = 3
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("NomMarca").DisplayIndex = 5

        Data_Auditoria.Columns("Cantidad").DisplayIndex = 6
        Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 7
        Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 8
        Data_Auditoria.Columns("Precio").DisplayIndex = 9
        Data_Auditoria.Columns("PrecioDespDesc").DisplayIndex = 10
        Data_Auditoria.Columns("PrecioConIva").DisplayIndex = 11
        Data_Auditoria.Columns("SubTotalLinea").DisplayIndex = 12
        Data_Auditoria.Columns("TotalDescuento").DisplayIndex = 13
        Data_Auditoria.Columns("BaseImponible").DisplayIndex = 14
        Data_Auditoria.Columns("MontoImpuesto").DisplayIndex = 15
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 16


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


        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        ' The culture provides the currency symbol and separators for the "C2" format set below.
        ' USD uses en-US, and every other value uses VenezuelaFormat.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "C2"
        ' NomArticulo is set to 200 before the check so its width counts in the sum. If the
        ' visible columns need more room than the grid has, it stays fixed at 200 and the grid
        ' scrolls. Otherwise Fill lets it take up the spare width.
        Data_Auditoria.Columns("NomArticulo").Width = 200
        If Data_Auditoria.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 200
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub
    ''' <summary>
    ''' Works out two kinds of totals: quantity totals by document type, and money totals over every
    ''' row whatever its type.
    ''' </summary>
    Private Sub Totalizar()
        Dim TotalVenta As Decimal = 0
        Dim TotalDevolucion As Decimal = 0


        Dim Data As DataTable = New DataTable
        ' This is the same table bound in Btn_Aceptar, so it matches datos.Tables(0), which is
        ' used further down.
        Data = Data_Auditoria.DataSource

        ' Only rows with TipoDoc "FA" count as sales. Their TotalCantidadXUndMed values are
        ' summed, so rows of 5 and 2 give 7.
        Dim TotalVendidas = From t In Data _
                    Where t.Field(Of String)("TipoDoc") = "FA" _
                Select totalcantidadxundmed = t.Field(Of Decimal)("TotalCantidadXUndMed")
        TotalVenta = TotalVendidas.Sum()

        ' Rows with TipoDoc "NC" are summed and then multiplied by -1. If an NC row holds -3,
        ' TotalDevolucion becomes 3, and Txt_ttrans shows 7 - 3 = 4.
        Dim TotalDevueltas = From t In Data _
                    Where t.Field(Of String)("TipoDoc") = "NC" _
                Select totalcantidadxundmed = t.Field(Of Decimal)("TotalCantidadXUndMed")
        TotalDevolucion = TotalDevueltas.Sum() * -1


        txt_tventas.Text = FormatNumber(TotalVenta, 2)
        Txt_tdev.Text = FormatNumber(TotalDevolucion, 2)
        Txt_ttrans.Text = FormatNumber(TotalVenta - TotalDevolucion, 2)

        Dim TotalSubTotal As Decimal = 0
        Dim TotalDesc As Decimal = 0
        Dim TotalImp As Decimal = 0
        Dim TotalRet As Decimal = 0
        Dim TotalBi As Decimal = 0
        Dim TotalDoc As Decimal = 0

        ' The money totals include both FA and NC rows, so any amounts on the NC rows are added in
        ' as they are stored.
        Dim results = datos.Tables(0)
        TotalSubTotal = (From S In results
                Select S.Field(Of Decimal)("SubTotalLinea")).Sum()
        TotalDesc = (From S In results
                Select S.Field(Of Decimal)("TotalDescuento")).Sum()
        TotalBi = (From S In results
                Select S.Field(Of Decimal)("BaseImponible")).Sum()
        TotalImp = (From S In results
                Select S.Field(Of Decimal)("MontoImpuesto")).Sum()
        ' TotalRet is always 0 here, so Txt_Ret always shows a zero amount in the chosen currency.
        TotalRet = 0
        TotalDoc = (From S In results
                Select S.Field(Of Decimal)("TotalLinea")).Sum()


        ' Uses the same culture choice as DarFormato, so the totals match the grid's currency
        ' formatting.
        txt_SubTotal.Text = TotalSubTotal.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_Descuento.Text = TotalDesc.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_bi.Text = TotalBi.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_impuesto.Text = TotalImp.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Ret.Text = TotalRet.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_total.Text = TotalDoc.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))


    End Sub

    ''' <summary>
    ''' Pressing Enter moves the focus to the start date. Setting Handled stops any other handling
    ''' of that key.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter moves the focus from the start date to the end date, continuing the keyboard
    ''' path through the filters.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows a banner in the Mensaje panel: red for Advertencia and green for Exito. The banner
    ''' hides itself after 10 s or 5 s. A Tipo matching neither case shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Start restarts the countdown, so a new message replaces the old one and gets its
                ' full display time.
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
    ''' Acts as a one-shot timer: the first tick hides the banner and stops the timer until
    ''' MensajeLocal starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Opens Frm_Busqueda without waiting for it. The Caso value tells that form which search to
    ''' run, and this method does not read any result itself.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim Frm_Busqueda As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO",
            .Text = "Buscar producto"
        }
        Frm_Busqueda.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Busqueda.Show()
        Frm_Busqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Runs only when article mode becomes checked. It clears the group selection and the
    ''' CodArticulo field but keeps the typed code in Txt_CodArticulo.
    ''' </summary>
    Private Sub Rd_articulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd_articulo.CheckedChanged
        If Rd_articulo.Checked = True Then
            CodArticulo = ""
            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_Categoria.Enabled = False
            ' Index -1 leaves the group combo blank while it is disabled.
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Group mode clears both the code box and the CodArticulo field, so Btn_Imprimir then takes
    ''' the article from the group combo text.
    ''' </summary>
    Private Sub Rd_grupo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd_grupo.CheckedChanged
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
    ''' Runs DarFormato again so that NomArticulo switches between fixed and Fill width as the
    ''' grid's width changes. Any exception is discarded, so a resize cannot interrupt the form.
    ''' </summary>
    Private Sub Frm_ListaVentasProducto_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
