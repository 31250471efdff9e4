' Windows form that queries a web service for discounted sales over a date range and shows them in
' a master grid of invoices and a detail grid of that invoice's lines. Accept reads the filters
' (dates, till, discount type, currency), fills the shared DataSet datos, formats the header grid
' and totals the amounts; changing the selected invoice filters datos.Tables(2) into
' DatosFacturaLinea for the detail grid. The Moneda field picks the culture used for every
' currency column and total, so it must be set before the formatting and totalling methods run.
' Print copies datos into Globales for the report form.
Imports System.Data.SqlClient


Public Class Frm_ListaFactDescuento
    Dim dsListadoDescuento As New DataSet
    Dim DatosFacturaLinea As New DataSet
    ''' <summary>
    ''' Shared result set from ConsultarVentasConDescuento: the "VentasDescuento" table feeds the
    ''' header grid and totals, Tables(2) holds invoice lines keyed by NumFactura, CodCaja and
    ''' CodApertura, and Tables(3) holds the TotalRetenciones values.
    ''' </summary>
    Dim datos As New DataSet
    Dim datos1 As New DataSet
    Dim Fechadesde As Date
    Dim Fechahasta As Date
    Dim sFechaDesde As String
    Dim sFechaHasta As String
    Dim fecha1 As Date     'DESDE
    Dim fecha2 As Date     'HASTA
    ''' <summary>
    ''' Read by the formatting and totalling methods: "USD" selects the en-US culture, any other
    ''' value selects Globales.VenezuelaFormat.
    ''' </summary>
    Public Moneda As String


    ''' <summary>
    ''' Set at the start of Load so the Resize handler does not format grids before Load has run.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click

        ' Printing needs at least one header row; an empty grid stops here before any global
        ' report state is touched.
        If (GrdDescuento.Rows.Count = 0) Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Globales.Show_Progress(Globales.msg_loading, 30)
        Globales.Data_Reporte = Nothing ' inicializa el dataset
        Globales.Reporte = "VentasDescuento"


        ' DataSet.Copy copies structure and rows, so later queries that replace datos do not alter
        ' the data handed to the report.
        Globales.Data_Reporte = datos.Copy

        ' An already created report window is closed and shown again rather than only brought
        ' forward.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Errors while closing the splash are ignored so they cannot interrupt printing.
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaded = True
        FormatearGrid(GrdDescuento)
        FormatearGrid(Grd_linea)
        ' If the SENIAT filter sets a MinDate later than today, the DateTimePicker raises Value up
        ' to that MinDate.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        Llenarcombo()

        LlenarComboMoneda()

        Moneda = cmb_Moneda.Text

        ' Called with a fixed past date and blank filters so the header grid is bound and its
        ' columns exist before DarFormatoCabecera names them.
        datos = Ws.ConsultarVentasConDescuento(CDate("1999-01-01"), CDate("1999-01-01"), "", "", "")

        GrdDescuento.DataSource = datos.Tables(1)

        DarFormatoCabecera()

        PosicionarCursorEnGrilla()

        ' The line grid is bound from a separate service call here; later refreshes build it from
        ' datos.Tables(2) instead.
        datos1 = Globales.Ws.GetFacturaLineReporteDescto("", "", "")
        Grd_linea.DataSource = datos1.Tables(0)
        DarformatoDetalle()


    End Sub

    ''' <summary>
    ''' Loads the tills into Cbo_Caja with an extra first row whose name and code are both "TODAS",
    ''' so that code is what ObtenerCajaSeleccionada returns when nothing else is chosen.
    ''' </summary>
    Private Sub Llenarcombo()

        Dim dataset As New DataSet
        dataset = Ws.GetCajaSelectAll()

        Dim row = dataset.Tables(0).NewRow
        row("NomCaja") = "TODAS"
        row("CodCaja") = "TODAS"

        ' InsertAt(row, 0) places the "TODAS" row at index 0, which SelectedIndex = 0 then
        ' selects.
        dataset.Tables(0).Rows.InsertAt(row, 0)

        Cbo_Caja.DataSource = dataset.Tables(0)

        Cbo_Caja.DisplayMember = Trim(dataset.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(dataset.Tables(0).Columns("CodCaja").ColumnName)

        Cbo_Caja.SelectedIndex = 0

    End Sub

    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")

        ' Index 0 makes "Bs" the default currency, so the first formatting at load uses
        ' VenezuelaFormat.
        cmb_Moneda.SelectedIndex = 0

    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        ' The grids are emptied before the dates are checked, so a rejected range still leaves
        ' both grids blank.
        LimpiarDataSet()

        fecha1 = DateDesde.Value   ' Desde
        fecha2 = DateHasta.Value   ' Hasta

        ' Equal dates pass, so a single-day range such as today to today is valid.
        If fecha1 > fecha2 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        Else

            Dim caja As String = ObtenerCajaSeleccionada()
            Dim TipoDescuento As String = ObtenerTipoDescuento()
            ' Moneda is refreshed before the query and formatting so a currency change on the
            ' combo takes effect only when Accept is pressed.
            Moneda = cmb_Moneda.Text

            datos = Ws.ConsultarVentasConDescuento(fecha1, fecha2, caja, TipoDescuento, Moneda)

            ' Binding regenerates the grid columns, so DarFormatoCabecera has to run after this
            ' line and before the totals are shown.
            GrdDescuento.DataSource = datos.Tables("VentasDescuento")

            DarFormatoCabecera()

            TotalizarDcto()

        End If


    End Sub

    ''' <summary>
    ''' Empties both grids while keeping their columns: the header grid is rebound to a fresh query
    ''' result, and the detail grid to an empty copy of the structure of datos.Tables(2).
    ''' </summary>
    Private Sub LimpiarDataSet()

        GrdDescuento.DataSource = Nothing
        Grd_linea.DataSource = Nothing
        datos = Ws.ConsultarVentasConDescuento(CDate("1999-01-01"), CDate("1999-01-01"), "", "", "")
        GrdDescuento.DataSource = datos.Tables("VentasDescuento")


        ' Reset removes all tables, so the copied table added next becomes Tables(0), the index
        ' the grid binding uses.
        DatosFacturaLinea.Reset()

        Dim dttmp As New DataTable
        dttmp = datos.Tables(2).Copy
        ' Copy brings the rows along, Clear removes them, leaving only the column layout.
        dttmp.Clear()

        DatosFacturaLinea.Tables.Add(dttmp)
        Grd_linea.DataSource = DatosFacturaLinea.Tables(0)

    End Sub

    ''' <summary>
    ''' Returns False and shows an error banner when Desde is after Hasta; on success stores both
    ''' dates as yyyy-MM-dd strings in sFechaDesde and sFechaHasta.
    ''' </summary>
    Private Function ValidarFechaMayor() As Boolean

        DateDesde.Focus()
        DateHasta.Focus()
        If DateDesde.Value > DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", 16)
            Return False
        Else
            sFechaDesde = DateDesde.Value.ToString("yyyy-MM-dd")
            sFechaHasta = DateHasta.Value.ToString("yyyy-MM-dd")
            Return True
        End If

    End Function

    ''' <summary>
    ''' Returns the ValueMember (CodCaja) of the selected till, which is "TODAS" for the inserted
    ''' first row.
    ''' </summary>
    Private Function ObtenerCajaSeleccionada() As String
        Return CStr(Cbo_Caja.SelectedValue)
    End Function

    ''' <summary>
    ''' Maps the checked radio button to a one-letter code, checking line, total, promotion and
    ''' loyalty in that order; with none checked it returns an empty string.
    ''' </summary>
    Private Function ObtenerTipoDescuento() As String
        If rd_linea.Checked = True Then
            Return "L"
        ElseIf rd_total.Checked = True Then
            Return "T"
        ElseIf rd_Promo.Checked = True Then
            Return "P"
        ElseIf rd_Fidel.Checked = True Then
            Return "F"
        Else : Return ""
        End If

    End Function

    ''' <summary>
    ''' Shows only the listed header columns with Spanish captions, currency formats in the culture
    ''' chosen by Moneda, right alignment for numbers, and stretches NomCliente to absorb spare grid
    ''' width. Every named column must exist in the bound table, or the lookup fails.
    ''' </summary>
    Public Sub DarFormatoCabecera()
        Dim countColumnVisible As Integer
        ' Hiding all columns first means any extra column returned by the service stays hidden
        ' unless listed below.
        For X = 0 To GrdDescuento.ColumnCount - 1
            GrdDescuento.Columns(X).Visible = False
        Next

        GrdDescuento.Columns("TipoDescuento").Visible = True
        GrdDescuento.Columns("NumTicketFiscal").Visible = True
        GrdDescuento.Columns("Fecha").Visible = True
        GrdDescuento.Columns("NomCaja").Visible = True
        GrdDescuento.Columns("CodCliente").Visible = True
        GrdDescuento.Columns("NomCliente").Visible = True
        GrdDescuento.Columns("SubTotal").Visible = True
        GrdDescuento.Columns("PorcentajeDescuento").Visible = True
        GrdDescuento.Columns("MontoDescuentoArt").Visible = True
        GrdDescuento.Columns("MontoDescuentoFidel").Visible = True
        GrdDescuento.Columns("MontoDescuento").Visible = True
        GrdDescuento.Columns("BaseImponible").Visible = True
        GrdDescuento.Columns("Exento").Visible = True
        GrdDescuento.Columns("MontoImpuesto").Visible = True
        GrdDescuento.Columns("Total").Visible = True
        GrdDescuento.Columns("Comentario").Visible = True



        GrdDescuento.Columns("TipoDescuento").HeaderText = "Tipo desc."
        GrdDescuento.Columns("NumTicketFiscal").HeaderText = "Nro.factura"
        GrdDescuento.Columns("Fecha").HeaderText = "Fecha factura"
        GrdDescuento.Columns("NomCaja").HeaderText = "Nom.caja"
        GrdDescuento.Columns("CodCliente").HeaderText = "Cliente"
        GrdDescuento.Columns("NomCliente").HeaderText = "Nombre cliente"
        GrdDescuento.Columns("SubTotal").HeaderText = "Subtotal"

        GrdDescuento.Columns("PorcentajeDescuento").HeaderText = "% Desc."
        GrdDescuento.Columns("MontoDescuentoArt").HeaderText = "Dcto.en Art."
        GrdDescuento.Columns("MontoDescuentoFidel").HeaderText = "Dcto.Fidelizacion"
        GrdDescuento.Columns("MontoDescuento").HeaderText = "Total Dcto."
        GrdDescuento.Columns("BaseImponible").HeaderText = "Base imponible"
        GrdDescuento.Columns("Exento").HeaderText = "Exento"
        GrdDescuento.Columns("MontoImpuesto").HeaderText = "Monto impuesto"
        GrdDescuento.Columns("Total").HeaderText = "Total"

        GrdDescuento.Columns("Fecha").DefaultCellStyle.Format = "d"
        GrdDescuento.Columns("PorcentajeDescuento").DefaultCellStyle.Format = "N2"

        ' The provider supplies the symbol and separators for the "c" format set below: with
        ' Moneda "USD" a value of 1234.5 shows in en-US form as $1,234.50.
        GrdDescuento.Columns("SubTotal").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("MontoDescuentoArt").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("MontoDescuentoFidel").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("Exento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        GrdDescuento.Columns("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)

        GrdDescuento.Columns("SubTotal").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("MontoDescuentoArt").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("MontoDescuentoFidel").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("Exento").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        GrdDescuento.Columns("Total").DefaultCellStyle.Format = "c"

        GrdDescuento.Columns("PorcentajeDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("MontoDescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("MontoDescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("Exento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        GrdDescuento.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' NomCliente is reset to its base width before summing, so repeated calls (for example on
        ' every Resize) do not keep adding the difference.
        GrdDescuento.Columns("NomCliente").Width = 100

        ' Sum of the widths of the visible columns only, including NomCliente at 100.
        countColumnVisible = (From Column In GrdDescuento.Columns.OfType(Of DataGridViewColumn)()
                             Where Column.Visible
                             Select Column).Sum(Function(c) c.Width)

        ' Example: grid width 1200 and visible columns totalling 1000 give Diferencia 200, so
        ' NomCliente becomes 300 and the visible columns fill the grid exactly; if the columns are
        ' already wider, NomCliente stays at 100.
        If GrdDescuento.Width > countColumnVisible And countColumnVisible > 0 Then
            Dim Diferencia As Integer = GrdDescuento.Width - countColumnVisible
            GrdDescuento.Columns("NomCliente").Width = 100 + Diferencia
        Else
            GrdDescuento.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            GrdDescuento.Columns("NomCliente").Width = 100
        End If

    End Sub

    ''' <summary>
    ''' Sets captions, visibility, formats, display order and alignment of the invoice-line grid;
    ''' the named columns must exist in the bound table, and the currency columns use the culture
    ''' chosen by Moneda.
    ''' </summary>
    Public Sub DarformatoDetalle()

        Grd_linea.Columns("CodArticulo").HeaderText = "Cod.articulo"
        Grd_linea.Columns("Descripcion").HeaderText = "Descripcion"
        Grd_linea.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_linea.Columns("Precio").HeaderText = "Precio"
        Grd_linea.Columns("Porcdescuento").HeaderText = "% descuento"
        Grd_linea.Columns("Montodescuento").HeaderText = "Decuento"
        Grd_linea.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Grd_linea.Columns("TotalLinea").HeaderText = "SubTotal"
        Grd_linea.Columns("PorcDescPro").HeaderText = "% desc. Promo."
        Grd_linea.Columns("AutorizaDesc").HeaderText = "Autorizado por"

        Grd_linea.Columns("ArtUMVenta").HeaderText = "UM Venta"
        Grd_linea.Columns("TotalCantidadXUndMed").HeaderText = "Cantidad x UM"

        Grd_linea.Columns("MontoImpuesto").Visible = False
        Grd_linea.Columns("TotalLinea").Visible = False
        Grd_linea.Columns("NumFactura").Visible = False
        Grd_linea.Columns("CodCaja").Visible = False
        Grd_linea.Columns("ArtFactorUM").Visible = False
        Grd_linea.Columns("CodApertura").Visible = False

        ' The unit-of-measure columns are shown only when the POS is configured to sell by unit of
        ' measure.
        If ConfigPOS.VentaPorUndMed Then
            Grd_linea.Columns("ArtUMVenta").Visible = True
            Grd_linea.Columns("TotalCantidadXUndMed").Visible = True
        Else
            Grd_linea.Columns("ArtUMVenta").Visible = False
            Grd_linea.Columns("TotalCantidadXUndMed").Visible = False
        End If

        Grd_linea.Columns("Precio").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_linea.Columns("Montodescuento").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.FormatProvider = If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)

        Grd_linea.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("Precio").DefaultCellStyle.Format = "c"
        Grd_linea.Columns("Porcdescuento").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("Montodescuento").DefaultCellStyle.Format = "c"

        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        Grd_linea.Columns("PorcDescPro").DefaultCellStyle.Format = "N2"

        ' Display indexes start at 1, so the ordering is applied from the second display position
        ' onward.
        Grd_linea.Columns("CodArticulo").DisplayIndex = 1
        Grd_linea.Columns("Descripcion").DisplayIndex = 2
        Grd_linea.Columns("Cantidad").DisplayIndex = 3
        Grd_linea.Columns("ArtUMVenta").DisplayIndex = 4
        Grd_linea.Columns("TotalCantidadXUndMed").DisplayIndex = 5
        Grd_linea.Columns("Precio").DisplayIndex = 6
        Grd_linea.Columns("Porcdescuento").DisplayIndex = 7
        Grd_linea.Columns("Montodescuento").DisplayIndex = 8
        Grd_linea.Columns("CodPromocion").DisplayIndex = 9
        Grd_linea.Columns("PorcDescPro").DisplayIndex = 10
        Grd_linea.Columns("AutorizaDesc").DisplayIndex = 11

        Grd_linea.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Porcdescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Montodescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("PorcDescPro").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Fill makes Descripcion take whatever width the other columns leave.
        Grd_linea.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill   ' la más ancha



    End Sub

    ''' <summary>
    ''' Sums the header amounts of the "VentasDescuento" table and the retentions of Tables(3), and
    ''' writes them as two-decimal currency in the culture chosen by Moneda. An empty table sums to
    ''' 0; a null cell in any summed column makes Field(Of Decimal) throw.
    ''' </summary>
    Private Sub TotalizarDcto()

        Dim SubTotal As Decimal = 0
        Dim TotalDescuentos As Decimal = 0
        Dim TotalBaseImponible As Decimal = 0
        Dim TotalImpuesto As Decimal = 0
        Dim TotalExento As Decimal = 0
        Dim Totalretencion As Decimal = 0
        Dim TotalCobrado As Decimal = 0


        SubTotal = (From S In datos.Tables("VentasDescuento") Select S.Field(Of Decimal)("SubTotal")).Sum()
        TotalDescuentos = (From S In datos.Tables("VentasDescuento") Select S.Field(Of Decimal)("MontoDescuento")).Sum()
        TotalBaseImponible = (From S In datos.Tables("VentasDescuento") Select S.Field(Of Decimal)("BaseImponible")).Sum()
        TotalImpuesto = (From S In datos.Tables("VentasDescuento") Select S.Field(Of Decimal)("MontoImpuesto")).Sum()
        TotalExento = (From S In datos.Tables("VentasDescuento") Select S.Field(Of Decimal)("Exento")).Sum()
        ' Retentions come from Tables(3) rather than the header table, so they are totalled across
        ' that table's rows independently of the header grid.
        Totalretencion = (From S In datos.Tables(3) Select S.Field(Of Decimal)("TotalRetenciones")).Sum()
        TotalCobrado = (From S In datos.Tables("VentasDescuento") Select S.Field(Of Decimal)("Total")).Sum()

        txt_SubTotal.Text = SubTotal.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_Descuento.Text = TotalDescuentos.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_bi.Text = TotalBaseImponible.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_impuesto.Text = TotalImpuesto.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        Txt_Ret.Text = Totalretencion.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_total.Text = TotalCobrado.ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        ' Collected amount is total minus retentions: a Total of 1000.00 with 30.00 retained shows
        ' 970.00.
        Txt_TotalCobrado.Text = (TotalCobrado - Totalretencion).ToString("C2", If(Moneda = "USD", System.Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))

    End Sub

    ''' <summary>
    ''' Sums the UNIDADESVENDIDAS column of the first table in dsListadoDescuento into a local
    ''' value; a null cell in that column makes Field(Of Decimal) throw.
    ''' </summary>
    Private Sub ObtenerTotalUnidadesVendidas()
        Dim UNIDADESVENDIDAS As Decimal
        UNIDADESVENDIDAS = (From drFila In dsListadoDescuento.Tables(0) Select drFila.Field(Of Decimal)("UNIDADESVENDIDAS")).Sum()
    End Sub

    ''' <summary>
    ''' Puts keyboard focus on the header grid so arrow keys move through invoices at once.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()
        GrdDescuento.Focus()
        GrdDescuento.Select()
    End Sub

    ''' <summary>
    ''' Enter moves from Desde to Hasta; marking the key handled stops the control's own processing
    ''' of it.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on Hasta runs the Accept click, completing the till, Desde, Hasta keyboard chain.
    ''' </summary>
    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the Mensaje panel with the text in Etiqueta, red for errors and green for
    ''' confirmations, and starts Timer1 with 10 or 5 seconds; any Tipo other than those two cases
    ''' changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case TipoMsg.Err ' 1
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case TipoMsg.Confirm '2
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    ''' <summary>
    ''' Enter on the till combo moves focus to Desde, the first step of the keyboard chain.
    ''' </summary>
    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the detail grid each time the header selection changes, copying only the lines of
    ''' datos.Tables(2) that match the selected invoice's NumFactura, CodCaja and CodApertura.
    ''' </summary>
    Private Sub GridConsultaVentasDescuento(sender As Object, e As EventArgs) Handles GrdDescuento.SelectionChanged

        Try
            If datos.Tables.Count > 0 Then
                ' When the first table of datos has no rows, the else branch loads the detail
                ' table from the service instead of filtering.
                If datos.Tables(0).Rows.Count > 0 Then

                    DatosFacturaLinea.Reset()

                    Dim dttmp As New DataTable
                    dttmp = datos.Tables(2).Copy
                    dttmp.Clear()

                    DatosFacturaLinea.Tables.Add(dttmp)

                    ' CurrentCell is Nothing while the grid has no current cell; the resulting
                    ' exception is caught below and ignored.
                    Dim ind As Integer = GrdDescuento.CurrentCell.RowIndex

                    ' The three key values are placed inside quotes in a DataTable.Select
                    ' expression, so they are matched as text.
                    Dim drs() As DataRow = datos.Tables(2).Select(String.Format("NumFactura ='{0}' and CodCaja ='{1}' and CodApertura='{2}'", GrdDescuento.Rows(ind).Cells("NumFactura").Value, GrdDescuento.Rows(ind).Cells("Codcaja").Value, GrdDescuento.Rows(ind).Cells("CodApertura").Value))


                    If drs.Length > 0 Then

                        For Each dr As DataRow In drs
                            ' ImportRow copies each match into the empty clone, leaving
                            ' datos.Tables(2) unchanged for the next selection.
                            DatosFacturaLinea.Tables(0).ImportRow(dr)
                        Next
                    End If

                    Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
                    DarformatoDetalle()

                Else

                    ' This assignment replaces DatosFacturaLinea with the service's DataSet rather
                    ' than refilling the existing one.
                    DatosFacturaLinea = Globales.Ws.GetFacturaLineReporteDescto("", "", "")
                    Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
                    DarformatoDetalle()

                End If

            End If

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Re-applies both grid layouts on resize so NomCliente keeps filling the header grid's new
    ''' width; before Load has run nothing happens, and errors are ignored.
    ''' </summary>
    Private Sub Frm_ListaFactDescuento_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        Try
            If Loaded Then
                DarFormatoCabecera()
                DarformatoDetalle()
            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
