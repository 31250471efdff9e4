' Lets the user list sales and returns for one article or for an article group and category,
' filtered by till, date range and currency, then shows totals and sends the data to a report.
' Load fills the filter combos and binds an empty query result so the grid has its columns.
' Btn_Aceptar checks the filters, queries again, formats the grid and sums the totals. The DataSet
' in datos holds the grid table and the retentions table read by Totalizar and the print button.
' Moneda, set on Load and on each search, chooses the number format in both DarFormato and
' Totalizar.
Imports System.Data.SqlClient
Imports Globales
Imports InterconectadosLib

Public Class Frm_ListaVentasPorArticulo

    ''' <summary>
    ''' Set to True in Load; until then the Resize handler skips DarFormato, which would fail before
    ''' the grid is bound.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Result of the last query: Tables(0) feeds the grid and the line sums, Tables(1) the
    ''' retention total, and a copy goes to the report.
    ''' </summary>
    Private datos As New DataSet
    ''' <summary>
    ''' fecha1 and fecha2 get the picker values, and the same values are copied here before being
    ''' passed to the query.
    ''' </summary>
    Private fechadesde As Date
    Private fechahasta As Date
    Private fecha1 As Date
    Private fecha2 As Date
    ''' <summary>
    ''' Public article code sent to the report by the print button; the radio handlers and Btn_Salir
    ''' reset it to an empty string.
    ''' </summary>
    Public CodArticulo As String = ""
    ''' <summary>
    ''' Captured on Load and on each search, not when the combo changes, so formatting follows the
    ''' currency of the last query.
    ''' </summary>
    Public Moneda As String = ""

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click

        ' Printing needs at least one bound row; the empty result bound on Load or reset has none,
        ' so it stops here.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado Ventas por Articulo"
        If Me.Txt_CodArticulo.Text <> "" Then
            ' A typed article code selects the public CodArticulo field; otherwise the shown group
            ' name labels the report.
            ReportsLaunch.Articulo = CodArticulo
        Else
            ReportsLaunch.Articulo = Cbo_GrupoArt.Text
        End If
        ' Copy keeps the report's data apart from datos, so a later search or reset can't alter
        ' what the report shows.
        Data_Reporte = datos.Copy
        ' The report reads a table named "Table", so the copy's "Table1" takes that name; datos
        ' must hold a table named "Table1".
        Data_Reporte.Tables("Table1").TableName = "Table"
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ' Articulo is saved before Close and put back before Show so the reopened form gets
            ' the value just set.
            Dim ArticuloReporte = ReportsLaunch.Articulo
            ReportsLaunch.Close()
            ReportsLaunch.Articulo = ArticuloReporte
            ReportsLaunch.Show()
        End If
        ' The error from closing the splash screen is swallowed so the print click always ends
        ' normally.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Setup order matters: Loaded becomes True before the combos are filled, and Moneda is
        ' read only after LlenarComboMoneda selects "Bs".
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date can't pass today; when FiltroSENIAT is on, neither date can go before the
        ' configured FechaFiltroSENIAT.
        DateHasta.MaxDate = Date.Today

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
        ' Empty filters and 1900 dates give a result whose columns DarFormato expects, so the grid
        ' is laid out before any real search.
        datos = Ws.GetListadoVentasPorArticulo("", "1900-01-01", "1900-01-01", "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    Private Sub LlenarComboMoneda()
        ' Index 0 is "Bs", so every currency format below starts with VenezuelaFormat until "USD"
        ' is chosen and a search runs.
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub LlenarCombo()
        Dim Cajas As New DataSet
        Cajas = Ws.GetCajaSelectAll
        Dim Cajas2 As New DataSet
        ' Clone copies only the schema, so the "TODAS" row added next lands at index 0 ahead of
        ' the imported tills; its text fills the first two columns in schema order.
        Cajas2 = Cajas.Clone
        Cajas2.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each Row As Object In Cajas.Tables(0).Rows
            Cajas2.Tables(0).ImportRow(Row)
        Next
        Cbo_Caja.DataSource = Cajas2.Tables(0)
        Cbo_Caja.DisplayMember = Trim(Cajas2.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(Cajas2.Tables(0).Columns("CodCaja").ColumnName)
        ' No till is preselected, so Cbo_Caja.Text stays empty and Btn_Aceptar refuses to search
        ' until one is picked.
        Cbo_Caja.SelectedIndex = -1
    End Sub

    Private Sub LlenarComboGrupos()
        Dim Datos As New DataSet
        Datos = Ws.GetGrupoArticuloSAPB1All
        Dim Datos2 As New DataSet
        Datos2 = Datos.Clone
        Datos2.Tables(0).Rows.Add("TODOS", "TODOS")
        For Each Row As Object In Datos.Tables(0).Rows
            Datos2.Tables(0).ImportRow(Row)
        Next
        Cbo_GrupoArt.DataSource = Datos2.Tables(0)
        Cbo_GrupoArt.DisplayMember = Trim(Datos2.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(Datos2.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboCategoria()
        Dim Datos As New DataSet
        Datos = Ws.GetCategoriasAll
        Dim Datos2 As New DataSet
        Datos2 = Datos.Clone
        ' A "TODAS" row heads the category list and stays selected, so a group search runs over
        ' all categories unless one is picked.
        Datos2.Tables(0).Rows.Add("TODAS", "TODAS")
        For Each Row As Object In Datos.Tables(0).Rows
            Datos2.Tables(0).ImportRow(Row)
        Next
        Cbo_Categoria.DataSource = Datos2.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(Datos2.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(Datos2.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0
    End Sub

    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click

        ' Resets the filters instead of closing the form, then binds the empty result again so the
        ' grid keeps its column layout.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        Rd_grupo.Checked = False
        Rd_articulo.Checked = False
        Txt_CodArticulo.Text = ""
        txt_tventas.Text = ""
        CodArticulo = ""
        ' Clearing the till text makes Btn_Aceptar ask for a till again before the next search.
        Cbo_Caja.Text = ""
        Cbo_GrupoArt.Text = ""
        txt_tventas.Text = 0
        Txt_tdev.Text = 0
        Txt_ttrans.Text = 0
        datos = Ws.GetListadoVentasPorArticulo("", "1900-01-01", "1900-01-01", "", "", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click

        Dim CodCaja As String
        ' Checks run in order and each failure shows a red message and ends: till chosen, start
        ' date not after end date, a mode picked, then that mode's input filled.
        If Cbo_Caja.Text = "" Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Exit Sub
        Else

            fecha1 = DateDesde.Value
            fecha2 = DateHasta.Value
            fechadesde = fecha1
            fechahasta = fecha2
            ' Dates are compared with their time part, so the same day with an earlier end time is
            ' also refused.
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

            Moneda = cmb_Moneda.Text
            ' SelectedValue is the till code from ValueMember; an empty string is sent when
            ' nothing is bound to the selection.
            CodCaja = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
            ' This local hides the public CodArticulo field, so the query gets the trimmed text
            ' box value while printing still reads the field.
            Dim CodArticulo As String = ""
            Dim CodGrupoArt As String = ""
            Dim CodCategoria As String = ""
            ' Only one mode sends filters: a group search sends group and category with an empty
            ' article code, and an article search sends only the code.
            If Rd_grupo.Checked = True Then
                CodGrupoArt = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
                CodCategoria = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
            Else
                CodArticulo = Trim(Txt_CodArticulo.Text)
            End If

            ' Clearing the old tables first drops the grid's previous rows before datos is
            ' replaced by the new result.
            If datos.Tables.Count > 0 Then
                datos.Tables.Clear()
            End If
            datos = Ws.GetListadoVentasPorArticulo(CodCaja, fechadesde, fechahasta, Moneda, CodArticulo, CodGrupoArt, CodCategoria)
            Data_Auditoria.DataSource = datos.Tables(0)
            ' Rebinding builds new columns with default layout, so DarFormato must run after every
            ' bind; Totalizar then reads the bound table.
            DarFormato()
            Data_Auditoria.Focus()
            Data_Auditoria.Select()
            Totalizar()

        End If

    End Sub

    Private Sub DarFormato()

        ' Every column is hidden first, so any column not named below, including new ones from the
        ' query, stays out of view.
        For F = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(F).Visible = False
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
        Data_Auditoria.Columns("Costo").Visible = True
        Data_Auditoria.Columns("TipoDoc").Visible = True
        Data_Auditoria.Columns("NomMarca").Visible = True
        Data_Auditoria.Columns("NomDepartamento").Visible = True
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True
        Data_Auditoria.Columns("NomSubgrupo").Visible = True
        Data_Auditoria.Columns("Molecula").Visible = True
        Data_Auditoria.Columns("Fabricante").Visible = True
        Data_Auditoria.Columns("Procedencia").Visible = True
        Data_Auditoria.Columns("Ubicacion").Visible = True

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
        Data_Auditoria.Columns("Costo").HeaderText = "Costo"
        Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"
        Data_Auditoria.Columns("NomDepartamento").HeaderText = "Departamento"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo"
        Data_Auditoria.Columns("NomSubgrupo").HeaderText = "Sub-Grupo"
        Data_Auditoria.Columns("Molecula").HeaderText = "Molecula"
        Data_Auditoria.Columns("Fabricante").HeaderText = "Fabricante"
        Data_Auditoria.Columns("Procedencia").HeaderText = "Procedencia"
        Data_Auditoria.Columns("Ubicacion").HeaderText = "Ubicacion"

        ' TipoDoc leads the layout at index 0 and the money columns close it, up to TotalLinea at
        ' 26; ArtUMVenta and TotalCantidadXUndMed get a place but stay hidden.
        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 0
        Data_Auditoria.Columns("Fecha").DisplayIndex = 1
        Data_Auditoria.Columns("NumDoc").DisplayIndex = 2
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 3
        Data_Auditoria.Columns("NomArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("NomDepartamento").DisplayIndex = 5
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 6
        Data_Auditoria.Columns("NomSubgrupo").DisplayIndex = 7
        Data_Auditoria.Columns("NomMarca").DisplayIndex = 8
        Data_Auditoria.Columns("Molecula").DisplayIndex = 9
        Data_Auditoria.Columns("Fabricante").DisplayIndex = 10
        Data_Auditoria.Columns("Procedencia").DisplayIndex = 11
        Data_Auditoria.Columns("Ubicacion").DisplayIndex = 12
        Data_Auditoria.Columns("CodCliente").DisplayIndex = 13
        Data_Auditoria.Columns("NomCliente").DisplayIndex = 14
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 15
        Data_Auditoria.Columns("ArtUMVenta").DisplayIndex = 16
        Data_Auditoria.Columns("TotalCantidadXUndMed").DisplayIndex = 17
        Data_Auditoria.Columns("Costo").DisplayIndex = 18
        Data_Auditoria.Columns("Precio").DisplayIndex = 19
        Data_Auditoria.Columns("PrecioDespDesc").DisplayIndex = 20
        Data_Auditoria.Columns("PrecioConIva").DisplayIndex = 21
        Data_Auditoria.Columns("SubTotalLinea").DisplayIndex = 22
        Data_Auditoria.Columns("TotalDescuento").DisplayIndex = 23
        Data_Auditoria.Columns("BaseImponible").DisplayIndex = 24
        Data_Auditoria.Columns("MontoImpuesto").DisplayIndex = 25
        Data_Auditoria.Columns("TotalLinea").DisplayIndex = 26

        Data_Auditoria.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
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


        ' "d" is the short date pattern and "N2" two decimals with group separators, both in the
        ' current culture.
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Costo").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        ' With "USD" the en-US culture supplies the currency symbol and separators; any other
        ' value, such as "Bs", uses VenezuelaFormat.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Costo").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        ' "C2" prints currency with two decimals using the provider set above, so one amount
        ' prints with the symbol of the chosen currency.
        Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioDespDesc").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("PrecioConIva").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("SubTotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalDescuento").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns("Costo").DefaultCellStyle.Format = "C2"

        Data_Auditoria.Columns("NomCliente").Width = 150
        Data_Auditoria.Columns("NomArticulo").Width = 200

        ' When the visible columns are wider than the grid, NomArticulo keeps a fixed 200 width
        ' and the grid scrolls; otherwise Fill lets it take the slack.
        If Data_Auditoria.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NomArticulo").Width = 200
        Else
            Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub

    Private Sub Totalizar()

        Dim Total As Decimal = 0
        Dim TotaldevC As Decimal = 0
        Dim Transacciones As New DataTable

        Transacciones = Data_Auditoria.DataSource
        ' Lines with TipoDoc "FA" add to sales and "NC" to returns, by TotalCantidadXUndMed; other
        ' types count in neither.
        Total = Transacciones.AsEnumerable().Where(Function(t) t.Field(Of String)("TipoDoc") = "FA").Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed"))
        TotaldevC = Transacciones.AsEnumerable().Where(Function(t) t.Field(Of String)("TipoDoc") = "NC").Sum(Function(t) t.Field(Of Decimal)("TotalCantidadXUndMed"))
        txt_tventas.Text = FormatNumber(Total, 2)
        Txt_tdev.Text = FormatNumber(TotaldevC, 2)
        ' Net is sales less returns, for example 10 sold and 3 returned give 7.00.
        Txt_ttrans.Text = FormatNumber(Total + (TotaldevC * -1), 2)

        Dim Tsubtotal As Decimal = 0
        Dim TotDescuento As Decimal = 0
        Dim TBaseImp As Decimal = 0
        Dim TImpuesto As Decimal = 0
        Dim TRet As Decimal = 0
        Dim TNeto As Decimal = 0

        Dim DtResumen As DataTable = datos.Tables(0)
        ' The result must hold at least two tables; the second supplies TotalRetenciones, which
        ' lies outside the line totals.
        Dim DtRetenciones As DataTable = datos.Tables(1)

        ' Field(Of Decimal) throws on a null cell, so these columns must be filled in every row of
        ' the result.
        Tsubtotal = DtResumen.AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("SubTotalLinea"))
        TotDescuento = DtResumen.AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalDescuento"))
        TBaseImp = DtResumen.AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("BaseImponible"))
        TImpuesto = DtResumen.AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuesto"))
        TRet = DtRetenciones.AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalRetenciones"))
        TNeto = DtResumen.AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLinea"))

        ' Each total uses the same culture choice as the grid columns, so the boxes and the grid
        ' show one currency format.
        txt_SubTotal.Text = Tsubtotal.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_Descuento.Text = TotDescuento.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_bi.Text = TBaseImp.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_impuesto.Text = TImpuesto.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Ret.Text = TRet.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_total.Text = TNeto.ToString("C2", If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

    End Sub

    ''' <summary>
    ''' Enter moves focus to the start date and is marked handled so it does nothing else.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Advertencia shows white text on a red banner for 10 seconds and Exito on green for 5; any
    ''' other Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Restarting the timer for each message means a new message gets its full time
                ' even when one is already shown.
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito  'Informativo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub

    ''' <summary>
    ''' Stopping on the first tick makes the timer one-shot, so the banner hides once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_Busqueda_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim Frm As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen,
                                             .Caso = "BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO",
                                             .Text = "Buscar producto"}
        Frm.Lbl_Buscar.Text = "Código/Nombre"
        ' Show is non-modal, so this method ends immediately and reads nothing back from the
        ' search form; Caso tells that form which search to run.
        Frm.Show()

        Frm.Txt_Filtro.Focus()
    End Sub

    Private Sub Rd_articulo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rd_articulo.CheckedChanged
        ' Article mode clears the saved code and the group choice, so no group filter from an
        ' earlier choice remains.
        If Rd_articulo.Checked Then
            CodArticulo = ""
            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_Categoria.Enabled = False
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub

    Private Sub Rd_grupo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rd_grupo.CheckedChanged
        ' Group mode clears the typed code and the public field, so printing then falls back to
        ' the group name.
        If Rd_grupo.Checked Then
            Txt_CodArticulo.Enabled = False
            Cbo_GrupoArt.Enabled = True
            Cbo_Categoria.Enabled = True
            Txt_CodArticulo.Text = ""
            CodArticulo = ""
            Btn_Busqueda.Enabled = False
        End If
    End Sub

    Private Sub Frm_ListaVentasProducto_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        ' Resizing reruns the layout so the NomArticulo fill rule uses the new grid width; errors,
        ' such as a column missing from the bound table, are swallowed.
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
