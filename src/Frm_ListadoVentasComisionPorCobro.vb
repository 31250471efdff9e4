' Windows Forms screen that lists sales commissions earned per collection receipt, filtered by
' date range, seller and currency. It shows a header grid of receipt rows and a line grid with the
' items of the selected document. BuscarReistros validates the filters, saves them in fields and
' loads the header rows from Globales.Ws. The SelectionChanged handler then loads the detail lines
' for the current header row, and Totalizar fills the total boxes. Printing fetches the header
' again with the saved filters and opens ReportsLaunch. Load and Btn_Salir bind both grids to
' results of placeholder queries before the formatting methods run, because those methods look up
' columns by name.
Imports System.Globalization
Imports NORVALOR_ComponentesVisuales.Funciones
Imports System.Data.SqlClient
Public Class Frm_ListadoVentasComisionPorCobro

    ''' <summary>
    ''' Header result set. Each query replaces it, and Totalizar reads its first table.
    ''' </summary>
    Dim DatosCabecera As New DataSet
    ''' <summary>
    ''' Detail result for the current header row, replaced on every selection change.
    ''' </summary>
    Dim DatosLinea As New DataSet
    ''' <summary>
    ''' fechadesde and fechahasta keep Date's default value until BuscarReistros first gets past its
    ''' currency check.
    ''' </summary>
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Set in Load from the combo and again on each accepted query. DarFormato, DarFormatoLinea,
    ''' Totalizar, detail loading and printing read this value, not the combo.
    ''' </summary>
    Public Moneda As String
    Dim CodVendedor As String
    ''' <summary>
    ''' Set at the very start of Load; the Resize handler reformats the grids only when it is True.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' The only guard is the header grid's row count; it does not check whether a query has run.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ''Valida que no se intente Imprimir si no hay ningun Rango permitido
        If Grd_VentasHDR.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Return
        End If

        ' Shows the progress indicator before the service call; the splash is closed at the end of
        ' the method.
        Globales.Show_Progress(Globales.msg_loading, 30)
        Dim System As New DataSet

        ' The report is fetched again from the service with the filters saved by the last valid
        ' Consultar, not with what the controls show now.
        System = Globales.Ws.GetReporteComisionPorCobroCabecera(fechadesde, fechahasta, CodVendedor, Moneda)


        ' Data_Reporte receives a DataSet.Copy, so later changes to the local set do not reach the
        ' shared global. Reporte and Data_Reporte are both set before the report form is shown.
        Globales.Data_Reporte = Nothing

        Globales.Reporte = "ListadoComisionesPorCobro"

        Globales.Data_Reporte = System.Copy

        ' An existing report form is closed and shown again, so its default instance is re-created
        ' with the new data instead of being brought to the front unchanged.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' A failure while closing the splash is ignored, so the report stays open.
        Try
            Globales.CerrarSplashRobusto()
        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Order matters: pickers and their limits come first, then the combos, then Moneda, which
    ''' needs the filled currency combo. After that each grid is bound and only then formatted.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' Only the end date is capped at today. The start date is kept below the end date by the
        ' check in BuscarReistros, not by the picker.
        DateHasta.MaxDate = Date.Today

        ' With the filter flag on, neither picker can go before the configured date.
        ' Convert.ToDateTime throws if that value cannot be parsed, and this ends Load.
        If Globales.ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
        End If

        LlenarComboVendedor()
        LlenarComboMoneda()

        ' LlenarComboMoneda selects index 0 just before this, so Moneda starts as "Bs".
        Moneda = cmb_Moneda.Text

        Globales.FormatearGrid(Grd_VentasHDR)
        ' A 1900-01-01 range with an empty seller is queried only to get the header column layout.
        ' DarFormato indexes columns such as Tipo and CodApertura by name, and a missing one makes
        ' Columns return Nothing and the property set throw.
        DatosCabecera = Globales.Ws.GetReporteComisionPorCobroCabecera("1900-01-01", "1900-01-01", "", "Bs")

        Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)

        DarFormato()

        Globales.FormatearGrid(Grd_VentasLINE)
        ' Every argument is "0", including the currency, to get the detail column layout for
        ' DarFormatoLinea.
        DatosLinea = Globales.Ws.GetReporteComisionPorCobroDetalle("0", "0", "0", "0")

        Grd_VentasLINE.DataSource = DatosLinea.Tables(0)

        DarFormatoLinea()

        PosicionarCursorEnGrilla()
    End Sub

    Private Sub LlenarComboVendedor()
        Dim ds As New DataSet
        ds = Globales.Ws.GetVendedorSapB1All()

        ' NewRow comes from the same table, so the added row has the service's schema. The table
        ' must contain both CodigoVendedor and NombreVendedor.
        Dim row As DataRow = ds.Tables(0).NewRow()
        row("CodigoVendedor") = "TODOS"
        row("NombreVendedor") = "TODOS"

        ds.Tables(0).Rows.InsertAt(row, 0)

        Cbo_Vendedores.DataSource = ds.Tables(0)
        Cbo_Vendedores.DisplayMember = Trim(ds.Tables(0).Columns.Item("NombreVendedor").ColumnName)
        Cbo_Vendedores.ValueMember = Trim(ds.Tables(0).Columns.Item("CodigoVendedor").ColumnName)
        Cbo_Vendedores.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Appends without clearing, so calling this again would duplicate the entries. Load calls it
    ''' once.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resets the dates and rebinds both grids to placeholder results, as Load does. The currency
    ''' combo, Moneda, the saved filters and the total text boxes keep their values.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        Grd_VentasHDR.DataSource = Nothing
        Globales.FormatearGrid(Grd_VentasHDR)
        DatosCabecera = Globales.Ws.GetReporteComisionPorCobroCabecera("1900-01-01", "1900-01-01", "", "Bs")

        Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)

        DarFormato()

        Globales.FormatearGrid(Grd_VentasLINE)
        DatosLinea = Globales.Ws.GetReporteComisionPorCobroDetalle("0", "0", "0", "0")

        Grd_VentasLINE.DataSource = DatosLinea.Tables(0)

        DarFormatoLinea()

        PosicionarCursorEnGrilla()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        BuscarReistros()
    End Sub

    ''' <summary>
    ''' Runs the header query from the current controls. Validation messages use the MensajeLocal
    ''' banner, while exceptions go to a message box.
    ''' </summary>
    Sub BuscarReistros()
        Try


            ' Old tables are removed before validation. After a rejected query, DatosCabecera has
            ' no tables until the next successful one, while the grid stays bound to the removed
            ' table.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If

            If cmb_Moneda.Text = "" Then
                MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The dates are saved before they are compared. A rejected range such as 10/05 to
            ' 01/05 stays in fechadesde and fechahasta, while Moneda and CodVendedor keep their
            ' previous values.
            fechadesde = DateDesde.Value

            fechahasta = DateHasta.Value

            If fechadesde > fechahasta Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Moneda = cmb_Moneda.Text
            ' SelectedValue is an Object and is converted implicitly to String here.
            CodVendedor = Cbo_Vendedores.SelectedValue

            DatosCabecera = Globales.Ws.GetReporteComisionPorCobroCabecera(fechadesde, fechahasta, CodVendedor, Moneda)

            ' Binding a new table regenerates the columns, so DarFormato must run after this.
            ' Totalizar comes last and reads the same DatosCabecera.
            Grd_VentasHDR.DataSource = DatosCabecera.Tables(0)
            Grd_VentasHDR.Update()

            DarFormato()

            PosicionarCursorEnGrilla()

            Totalizar()

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

    End Sub

    Private Sub PosicionarCursorEnGrilla()

        Grd_VentasHDR.Focus()
        Grd_VentasHDR.Select()

    End Sub

    ''' <summary>
    ''' Hides every column, then shows a fixed set. CodApertura stays hidden but must be present,
    ''' because SelectionChanged reads it from the grid cell to load the detail.
    ''' </summary>
    Private Sub DarFormato()

        For i = 0 To Grd_VentasHDR.ColumnCount - 1
            Grd_VentasHDR.Columns(i).Visible = False
        Next

        Grd_VentasHDR.Columns("Tipo").Visible = True
        Grd_VentasHDR.Columns("NumDocPOS").Visible = True
        Grd_VentasHDR.Columns("NDOC").Visible = True
        Grd_VentasHDR.Columns("Fechafactura").Visible = True
        Grd_VentasHDR.Columns("CodCliente").Visible = True
        Grd_VentasHDR.Columns("NomCliente").Visible = True
        Grd_VentasHDR.Columns("NombreVendedorSAP").Visible = True
        Grd_VentasHDR.Columns("TotalFactura").Visible = True
        Grd_VentasHDR.Columns("Comision_total").Visible = True
        Grd_VentasHDR.Columns("Nrorecibo").Visible = True
        Grd_VentasHDR.Columns("Fecha").Visible = True
        Grd_VentasHDR.Columns("Totalabonado").Visible = True
        Grd_VentasHDR.Columns("comision").Visible = True
        Grd_VentasHDR.Columns("CodApertura").Visible = False

        Grd_VentasHDR.Columns("Tipo").HeaderText = "Tipo"
        Grd_VentasHDR.Columns("NumDocPOS").HeaderText = "Num. Doc. POS"
        Grd_VentasHDR.Columns("NDOC").HeaderText = "Num. Documento"
        Grd_VentasHDR.Columns("Fechafactura").HeaderText = "Fecha. Documento"
        Grd_VentasHDR.Columns("CodCliente").HeaderText = "Cédula/Rif"
        Grd_VentasHDR.Columns("NomCliente").HeaderText = "Nombre"
        Grd_VentasHDR.Columns("NombreVendedorSAP").HeaderText = "Vendedor"
        Grd_VentasHDR.Columns("TotalFactura").HeaderText = "Total Documento"
        Grd_VentasHDR.Columns("Comision_total").HeaderText = "Comision Total"
        Grd_VentasHDR.Columns("Nrorecibo").HeaderText = "Nro. Recibo de Cobro"
        Grd_VentasHDR.Columns("Fecha").HeaderText = "Fecha del Cobro"
        Grd_VentasHDR.Columns("Totalabonado").HeaderText = "Monto del Cobro"
        Grd_VentasHDR.Columns("comision").HeaderText = "Comision Generada"

        Grd_VentasHDR.Columns("TotalFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Comision_total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Nrorecibo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Fecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("Totalabonado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("comision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasHDR.Columns("CodApertura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Only USD sets a provider here; for "Bs" this method leaves the providers as they are.
        ' The "C" format below then uses whichever provider the column has.
        If Moneda = "USD" Then
            Grd_VentasHDR.Columns("TotalFactura").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_VentasHDR.Columns("Totalabonado").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_VentasHDR.Columns("Comision_total").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_VentasHDR.Columns("comision").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        End If

        Grd_VentasHDR.Columns("Fechafactura").DefaultCellStyle.Format = "d"
        Grd_VentasHDR.Columns("Fecha").DefaultCellStyle.Format = "d"
        Grd_VentasHDR.Columns("TotalFactura").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("Totalabonado").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("Comision_total").DefaultCellStyle.Format = "C"
        Grd_VentasHDR.Columns("comision").DefaultCellStyle.Format = "C"
        ' If the visible columns are wider than the grid, NomCliente is fixed at 100 so the grid
        ' scrolls. For example, 1200 px of columns in a 1000 px grid gives the fixed width;
        ' otherwise NomCliente fills the remaining space.
        If Grd_VentasHDR.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Grd_VentasHDR.Width Then
            Grd_VentasHDR.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_VentasHDR.Columns("NomCliente").Width = 100
        Else
            Grd_VentasHDR.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        End If

    End Sub

    ''' <summary>
    ''' Fills the four total boxes from DatosCabecera, so it must run after the header query. An
    ''' empty table gives zero in every box.
    ''' </summary>
    Private Sub Totalizar()


        Dim TotalDoc As Decimal = 0
        Dim TotalCobro As Decimal = 0
        Dim TotalComision As Decimal = 0
        Dim TotalComisionGenerada As Decimal = 0

        ' Document totals and total commissions are taken once per document (Tipo, NumDocPOS,
        ' CodApertura), while receipt amounts add every row. Field(Of Decimal) throws on a null cell, and that
        ' exception ends in the message box of BuscarReistros.
        Dim DistintosTotales = From S In DatosCabecera.Tables(0) Group S By Tipo = S.Field(Of Object)("Tipo"), NumDocPOS = S.Field(Of Object)("NumDocPOS"), CodApertura = S.Field(Of Object)("CodApertura") Into G = Group Select SumaTotalDocumento = G.First().Field(Of Decimal)("TotalFactura")
        Dim DistintosTotalesMontoCobro = From S In DatosCabecera.Tables(0) Select SumaMontoCobro = S.Field(Of Decimal)("Totalabonado")
        Dim DistintosTotalesComisiones = From S In DatosCabecera.Tables(0) Group S By Tipo = S.Field(Of Object)("Tipo"), NumDocPOS = S.Field(Of Object)("NumDocPOS"), CodApertura = S.Field(Of Object)("CodApertura") Into G = Group Select SumaComisiones = G.First().Field(Of Decimal)("Comision_total")
        Dim DistintosTotalesComisionesGenerada = From S In DatosCabecera.Tables(0) Select SumaComisionGenerada = S.Field(Of Decimal)("comision")

        ' Example: one document with two receipt rows, each with TotalFactura 100, Totalabonado 40
        ' and 60. This gives TotalDoc 100, taken from the first row of the group, and TotalCobro
        ' 100, from 40 + 60.
        TotalDoc = DistintosTotales.Sum()
        TotalCobro = DistintosTotalesMontoCobro.Sum()
        TotalComision = DistintosTotalesComisiones.Sum()
        TotalComisionGenerada = DistintosTotalesComisionesGenerada.Sum()

        ' "C2" always shows two decimals, using en-US for USD and Globales.VenezuelaFormat for any
        ' other currency text.
        txt_TotalDocumento.Text = TotalDoc.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_TotalMontoCobro.Text = TotalCobro.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_TotalComisiones.Text = TotalComision.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
        txt_TotalComisionGenerada.Text = TotalComisionGenerada.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat))
    End Sub

    ''' <summary>
    ''' Enter on the start date moves focus to the end date instead of being processed by the
    ''' picker.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the end date runs the query through the Aceptar button, so a search can be done
    ''' from the keyboard alone.
    ''' </summary>
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows a colored banner that Timer1 hides: red for 10 seconds on Advertencia, green for 5
    ''' seconds on Exito. Any other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  ''Advertencia color rojo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito  ''Exitoso color verde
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
    ''' Stopping the timer makes each banner hide once rather than every interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs)
        Dim Buscar As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "BUSCAR_CLIENTE_ABONOSFACTURA", .Text = "Buscar clientes"}
        Buscar.Lbl_Buscar.Text = "Cedula/Descripción"
        Buscar.Show()
        Buscar.Txt_Filtro.Focus()
    End Sub

    Private Sub Grd_VentasHDR_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_VentasHDR.SelectionChanged

        ' Moneda keeps the currency of the last valid Consultar; the combo is read only if none is set.
        ' DarFormato, DarFormatoLinea and printing all read Moneda.
        If String.IsNullOrEmpty(Moneda) Then Moneda = cmb_Moneda.Text

        ' The detail query uses the current row's Tipo, NumDocPOS and CodApertura plus the saved
        ' Moneda, so the lines follow the header row under the cursor.
        Try
            ' With no current cell this throws. The Catch below then empties the line grid.
            Dim i As Integer = Grd_VentasHDR.CurrentCell.RowIndex

            ' Old detail tables are dropped before the call. If the call fails, the Catch clears
            ' whatever table the line grid is still bound to.
            If DatosLinea.Tables.Count > 0 Then
                DatosLinea.Tables.Clear()
            End If

            DatosLinea = Globales.Ws.GetReporteComisionPorCobroDetalle(Grd_VentasHDR.Rows(i).Cells("TIPO").Value, Grd_VentasHDR.Rows(i).Cells("NumDocPOS").Value, Grd_VentasHDR.Rows(i).Cells("CodApertura").Value, Moneda)

            ' Binding comes before FormatearGrid and DarFormatoLinea because the new table brings
            ' new columns that must be formatted again.
            Grd_VentasLINE.DataSource = DatosLinea.Tables(0)

            Globales.FormatearGrid(Grd_VentasLINE)

            DarFormatoLinea()

        Catch ex As Exception
            ' The message box appears only when a current cell exists. A selection change with no
            ' current cell, such as during rebinding, just empties the lines silently.
            Dim Lineas As DataTable = TryCast(Grd_VentasLINE.DataSource, DataTable)
            If Lineas IsNot Nothing Then Lineas.Rows.Clear()
            If Grd_VentasHDR.CurrentCell IsNot Nothing Then MsgBox("Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike DarFormato, this does not hide every column first, so columns not named here keep
    ''' their current visibility. TotalCantidadXUndMed, SubTotalLinea and Descuentos are formatted
    ''' even when not shown, so they must exist in the detail result.
    ''' </summary>
    Sub DarFormatoLinea()

        Grd_VentasLINE.Columns("Tipo").Visible = False
        Grd_VentasLINE.Columns("NDOC").Visible = True
        Grd_VentasLINE.Columns("Codarticulo").Visible = True
        Grd_VentasLINE.Columns("Descripcion").Visible = True
        Grd_VentasLINE.Columns("Nomgrparticulo").Visible = True
        Grd_VentasLINE.Columns("Cantidad").Visible = True
        Grd_VentasLINE.Columns("TotalLinea").Visible = True
        Grd_VentasLINE.Columns("PorcComision").Visible = True
        Grd_VentasLINE.Columns("Comision").Visible = True

        Grd_VentasLINE.Columns("Tipo").HeaderText = "Tipo. Documento"
        Grd_VentasLINE.Columns("NDOC").HeaderText = "Nro. Documento"
        Grd_VentasLINE.Columns("Codarticulo").HeaderText = "Codarticulo"
        Grd_VentasLINE.Columns("Descripcion").HeaderText = "Descripcion"
        Grd_VentasLINE.Columns("Nomgrparticulo").HeaderText = "Grupo de Articulo"
        Grd_VentasLINE.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_VentasLINE.Columns("TotalLinea").HeaderText = "TotalLinea"
        Grd_VentasLINE.Columns("PorcComision").HeaderText = "Porc. Comision"
        Grd_VentasLINE.Columns("Comision").HeaderText = "Comision"

        ' The unit-of-measure columns are shown only when selling by unit of measure; otherwise
        ' their visibility is left unchanged.
        If Globales.ConfigPOS.VentaPorUndMed = True Then
            Grd_VentasLINE.Columns("UMVenta").Visible = True
            Grd_VentasLINE.Columns("TotalCantidadXUndMed").Visible = True
            Grd_VentasLINE.Columns("UMAlmacen").Visible = True

            Grd_VentasLINE.Columns("UMVenta").HeaderText = "U.M. Venta"
            Grd_VentasLINE.Columns("UMAlmacen").HeaderText = "U.M. Almacen"
            Grd_VentasLINE.Columns("UMVenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Grd_VentasLINE.Columns("UMAlmacen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End If


        ' Amount columns get en-US for USD and Globales.VenezuelaFormat otherwise, matching the
        ' culture Totalizar uses for the totals.
        If Moneda = "USD" Then
            Grd_VentasLINE.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_VentasLINE.Columns("Descuentos").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_VentasLINE.Columns("Comision").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Else
            Grd_VentasLINE.Columns("SubTotalLinea").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Grd_VentasLINE.Columns("Descuentos").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Grd_VentasLINE.Columns("Comision").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        End If

        Grd_VentasLINE.Columns("Tipo").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("NDOC").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("Codarticulo").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("Nomgrparticulo").DefaultCellStyle.Format = "C"
        ' The quantity decimals come from configuration. For example, a setting of 3 builds "N3",
        ' which shows three decimal places.
        Grd_VentasLINE.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_VentasLINE.Columns("TotalCantidadXUndMed").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_VentasLINE.Columns("SubTotalLinea").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("Descuentos").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.Format = "C"
        Grd_VentasLINE.Columns("PorcComision").DefaultCellStyle.Format = "N2"
        Grd_VentasLINE.Columns("Comision").DefaultCellStyle.Format = "C"


        Grd_VentasLINE.Columns("NDOC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_VentasLINE.Columns("Codarticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_VentasLINE.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalCantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("SubTotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("Descuentos").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("PorcComision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_VentasLINE.Columns("Comision").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Same width rule as DarFormato: Descripcion is fixed at 200 when the visible columns
        ' overflow the grid, and fills the grid otherwise.
        If Grd_VentasLINE.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Grd_VentasLINE.Width Then
            Grd_VentasLINE.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_VentasLINE.Columns("Descripcion").Width = 200
        Else
            Grd_VentasLINE.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        End If




    End Sub

    ''' <summary>
    ''' Reapplies both formats, so the fixed-or-fill choice for NomCliente and Descripcion follows
    ''' the new width. Any exception, such as from a grid not yet bound, is ignored.
    ''' </summary>
    Private Sub Frm_ListadoVentasComisionPorCobro_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Try
            If Loaded = True Then
                DarFormato()
                DarFormatoLinea()
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
