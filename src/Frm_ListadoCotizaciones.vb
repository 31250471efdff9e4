' Lists quotations for a date range and till in a master grid, shows the lines of the selected
' quotation in a detail grid, totals the listing and sends it to a report. Every listing query
' goes through Globales.Ws and lands in dsListadoVentas. Its Tables(1) feeds the master grid and
' the totals, while its Tables(0) feeds the highest-total box. Btn_Aceptar_Click first empties the
' grids with LimpiarDataSet, then validates the till and dates and stores the range and till in
' fields. It then queries and runs PrepararGrillaPrincipal, TotalizarVentas, ObtenerFacturaMasAlta
' and PosicionarCursorEnGrilla in that order. Printing reuses the stored range and till rather
' than the current control values, and every rebind of the detail grid is followed by
' darformatoLinea.
Imports BELRINIA.Globales
Imports System.Windows.Forms
Imports System.Object
Imports DevComponents.DotNetBar

Public Class Frm_ListadoCotizaciones
    ''' <summary>
    ''' Holds the result of the last listing query and is replaced, not merged, by every
    ''' GetListadoCotizaciones call. Code below indexes Tables(0) and Tables(1), so the set must
    ''' hold at least two tables before PrepararGrillaPrincipal or TotalizarVentas run.
    ''' </summary>
    Dim dsListadoVentas As New DataSet
    ''' <summary>
    ''' Set in Btn_Aceptar_Click once the dates pass validation, even if the query that follows
    ''' fails, and read again by Btn_Imprimir_Click. Before any query they keep the default Date
    ''' value.
    ''' </summary>
    Dim fechadesde, fechahasta As Date
    ' Till code of the last query, read again by Btn_Imprimir_Click. Until a query runs it is
    ' the empty code for all tills.
    Dim CajaConsulta As String = ""
    Dim Loaded As Boolean = False
    Public Moneda As String
    ''' <summary>
    ''' Builds the report from a fresh service call using the stored range and till, not from the
    ''' grid rows. The grid only decides whether there is anything to print.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click


        If GridCotizaciones.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The Finally below closes the splash on every path. There is no Catch, so an error from
        ' the report call still reaches the caller after the splash is closed.
        Globales.Show_Progress(msg_loading, 30)
        Try
            ' Cleared first, so if the service call throws, no report data from an earlier print
            ' is left in the global.
            Globales.Data_Reporte = Nothing
            ' The till code is the one of the last query, like the date range. The "TODAS" row was
            ' stored as an empty code.
            Dim Caja As String = CajaConsulta

            Globales.Reporte = "Listado Cotizaciones"
            Globales.Data_Reporte = Globales.Ws.GetListadoCotizacionesReporte(fechadesde, fechahasta, Caja)

            ' If the report form already exists, it is closed and shown again, so a new window
            ' opens for the new report data instead of leaving the old one on screen.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
        Finally
            ' Any error while closing the progress splash is ignored.
            Try
                CerrarSplashRobusto()
            Catch
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Binding order matters here. The detail grid gets a table before darformatoLinea runs,
    ''' because that method finds columns by name. The master grid is bound to Tables(0) and given
    ''' two headers, then PrepararGrillaPrincipal rebinds it to Tables(1).
    ''' </summary>
    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Loaded = True

        Globales.FormatearGrid(GridCotizaciones)
        Globales.FormatearGrid(GridDetallesCotizacion)

        LlenarComboCaja()

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        dsListadoVentas = Globales.Ws.GetListadoCotizaciones(Date.Today, Date.Today, "00000")
        Dim Ds As New DataSet

        Ds = Globales.Ws.GetCotizacionLineSeleccionNew("1", "1", "1")
        Me.GridDetallesCotizacion.DataSource = Ds.Tables(0)
        darformatoLinea()

        GridCotizaciones.DataSource = dsListadoVentas.Tables(0)

        ' These headers apply to the Tables(0) columns only. Rebinding to Tables(1) regenerates
        ' the columns, and PrepararGrillaPrincipal sets the headers again.
        GridCotizaciones.Columns(0).HeaderText = "Tipo documento"
        GridCotizaciones.Columns(1).HeaderText = "Num. Doc."

        PrepararGrillaPrincipal()

    End Sub


#Region "Consultar"

    ''' <summary>
    ''' Inserts a "TODAS" row at index 0 of the till table returned by the service, with that text
    ''' as both name and code, and selects it. The combo therefore opens on all tills, and
    ''' Btn_Aceptar_Click recognises the row by its code.
    ''' </summary>
    Private Sub LlenarComboCaja()

        Dim Ds As New DataSet

        Ds = Globales.Ws.GetCajaSelectAll

        Dim e As DataRow = Ds.Tables(0).NewRow
        e.Item("NomCaja") = "TODAS"
        e.Item("CodCaja") = "TODAS"
        Ds.Tables(0).Rows.InsertAt(e, 0)

        Me.Cbo_Caja.DataSource = Ds.Tables(0)
        Me.Cbo_Caja.DisplayMember = Trim(Ds.Tables(0).Columns("NomCaja").ColumnName)
        Me.Cbo_Caja.ValueMember = Trim(Ds.Tables(0).Columns("CodCaja").ColumnName)
        Me.Cbo_Caja.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Resets the form instead of closing it. Dates go back to today, the combo back to TODAS and
    ''' the total to zero, then both grids are rebound to the results of fixed-argument queries and
    ''' reformatted. Txt_TotalUsd, Txt_TotalMasAlto and the range and till stored for printing keep
    ''' their last values.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        dsListadoVentas.Tables.Clear()
        GridCotizaciones.DataSource = Nothing
        ' Index 0 is the TODAS row inserted by LlenarComboCaja.
        Cbo_Caja.SelectedIndex = 0
        GridDetallesCotizacion.DataSource = Nothing

        Me.Txt_Total.Text = FormatNumber(0, 2)
        ' PrepararGrillaPrincipal below binds the master grid to Tables(1) of this result, so the
        ' result must carry at least two tables with the column layout that method indexes.
        dsListadoVentas = Globales.Ws.GetListadoCotizaciones(CDate("1900-01-01"), CDate("1900-01-01"), "00000")

        Dim Ds As New DataSet

        Ds = Globales.Ws.GetCotizacionLineSeleccionNew("1", "1", "1")
        Me.GridDetallesCotizacion.DataSource = Ds.Tables(0)
        darformatoLinea()
        PrepararGrillaPrincipal()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click


        
        ' Runs before validation, so a rejected till or date range still leaves both grids
        ' emptied, while the total boxes keep their previous text.
        LimpiarDataSet()

        If Cbo_Caja.SelectedValue Is Nothing Then
            MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
            Return
        End If

        ' Equal dates pass, so a one-day query is allowed; only a start after the end is rejected.
        If Me.DateDesde.Value > Me.DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        fechadesde = Me.DateDesde.Value
        fechahasta = Me.DateHasta.Value

        ' The TODAS row becomes an empty code, which is also kept in CajaConsulta for printing;
        ' any other row passes its CodCaja unchanged. For example, choosing TODAS queries with ""
        ' and a later print also uses "".
        Dim Caja As String = If(Cbo_Caja.SelectedValue = "TODAS", "", Cbo_Caja.SelectedValue)
        CajaConsulta = Caja


        ' On failure nothing else runs; ConsultarVentas shows the error.
        Dim Exito As Boolean = ConsultarVentas(fechadesde, fechahasta, Caja)

        ' Each step uses the new result: the grid binds Tables(1), the totals sum the same table,
        ' the highest total reads Tables(0), and focus moves to the grid last. On failure the
        ' grids stay as LimpiarDataSet left them and the total boxes are not updated.
        If Exito Then
            PrepararGrillaPrincipal()
            TotalizarVentas()
            ObtenerFacturaMasAlta()
            PosicionarCursorEnGrilla()
        End If

    End Sub
    ''' <summary>
    ''' Empties the view before a new query by binding both grids to fixed-argument query results,
    ''' formatting them, and then removing every table from dsListadoVentas. Once this returns the
    ''' set has no tables, so nothing may index dsListadoVentas.Tables until ConsultarVentas
    ''' replaces the set.
    ''' </summary>
    Private Sub LimpiarDataSet()
        GridCotizaciones.DataSource = Nothing
        GridDetallesCotizacion.DataSource = Nothing

        dsListadoVentas = Globales.Ws.GetListadoCotizaciones(CDate("1900-01-01"), CDate("1900-01-01"), "00000")

        Dim Ds As New DataSet

        Ds = Globales.Ws.GetCotizacionLineSeleccionNew("1", "1", "1")
        Me.GridDetallesCotizacion.DataSource = Ds.Tables(0)
        darformatoLinea()

        ' Same binding sequence as the Load handler: Tables(0) first so the header lines have
        ' columns, then PrepararGrillaPrincipal rebinds to Tables(1).
        GridCotizaciones.DataSource = dsListadoVentas.Tables(0)

        GridCotizaciones.Columns(0).HeaderText = "Tipo documento"
        GridCotizaciones.Columns(1).HeaderText = "Num. Doc."

        PrepararGrillaPrincipal()


        ' The grid still refers to the DataTable object it was bound to, so its configured columns
        ' stay in place; only the set loses its tables.
        If dsListadoVentas.Tables.Count > 0 Then
            dsListadoVentas.Tables.Clear()
        End If

    End Sub
    ''' <summary>
    ''' The parameters shadow the fields of the same names, so this function queries with what it is
    ''' given and never writes fechadesde or fechahasta. On success dsListadoVentas is replaced and
    ''' True returned. On failure the set keeps what it held, which after LimpiarDataSet is no
    ''' tables, and the service message is shown as a warning.
    ''' </summary>
    Private Function ConsultarVentas(fechadesde As Date, fechahasta As Date, CodCaja As String) As Boolean
        Try
            dsListadoVentas = Globales.Ws.GetListadoCotizaciones(fechadesde, fechahasta, CodCaja)
            Return True
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rebinding to Tables(1) regenerates the columns, which are then hidden, named, formatted and
    ''' ordered by position. Tables(1) needs at least 20 columns because index 19 is used; with
    ''' fewer, the first missing index throws.
    ''' </summary>
    Private Sub PrepararGrillaPrincipal()
        Me.GridCotizaciones.DataSource = dsListadoVentas.Tables(1)
        Me.GridCotizaciones.Columns(0).Visible = False
        Me.GridCotizaciones.Columns(2).Visible = False

        Me.GridCotizaciones.Columns(12).Visible = False
        Me.GridCotizaciones.Columns(13).Visible = False
        Me.GridCotizaciones.Columns(14).Visible = False
        Me.GridCotizaciones.Columns(15).Visible = False
        Me.GridCotizaciones.Columns(16).Visible = False
        Me.GridCotizaciones.Columns(18).Visible = False
        Me.GridCotizaciones.Columns(17).Visible = False

        ' Headers are also set on the hidden columns 0, 2 and 12 to 15; they only show if those
        ' columns are made visible.
        Me.GridCotizaciones.Columns(0).HeaderText = "Tipo documento"
        Me.GridCotizaciones.Columns(1).HeaderText = "Num. Doc."
        Me.GridCotizaciones.Columns(2).HeaderText = "Ticket Fiscal"
        Me.GridCotizaciones.Columns(3).HeaderText = "Fecha"
        Me.GridCotizaciones.Columns(4).HeaderText = "Cod. Cliente"
        Me.GridCotizaciones.Columns(5).HeaderText = "Nom. Cliente"
        Me.GridCotizaciones.Columns(6).HeaderText = "Vendedor"
        Me.GridCotizaciones.Columns(7).HeaderText = "Subtotal"
        Me.GridCotizaciones.Columns(8).HeaderText = "Descuento"
        Me.GridCotizaciones.Columns(9).HeaderText = "Base imponible"
        Me.GridCotizaciones.Columns(10).HeaderText = "Impuesto"
        Me.GridCotizaciones.Columns(11).HeaderText = "Total"
        Me.GridCotizaciones.Columns(12).HeaderText = "Factura afectada"
        Me.GridCotizaciones.Columns(13).HeaderText = "Doc. Aplicado"
        Me.GridCotizaciones.Columns(14).HeaderText = "Cód. caja"
        Me.GridCotizaciones.Columns(15).HeaderText = "Nombre caja"
        Me.GridCotizaciones.Columns(19).HeaderText = "Total USD"

        ' "c" uses the current culture's currency symbol for the local amounts, while the USD
        ' column 19 uses "N2", which has no symbol.
        Me.GridCotizaciones.Columns(3).DefaultCellStyle.Format = "d"
        Me.GridCotizaciones.Columns(7).DefaultCellStyle.Format = "c"
        Me.GridCotizaciones.Columns(8).DefaultCellStyle.Format = "c"
        Me.GridCotizaciones.Columns(9).DefaultCellStyle.Format = "c"
        Me.GridCotizaciones.Columns(10).DefaultCellStyle.Format = "c"
        Me.GridCotizaciones.Columns(11).DefaultCellStyle.Format = "c"
        Me.GridCotizaciones.Columns(19).DefaultCellStyle.Format = "N2"
        'ordenar
        Me.GridCotizaciones.Columns(0).DisplayIndex = 0
        ' Column 19 takes display slot 11, so the USD total sits right after Total, ahead of the
        ' hidden columns 12 to 15.
        Me.GridCotizaciones.Columns(1).DisplayIndex = 1
        Me.GridCotizaciones.Columns(3).DisplayIndex = 2
        Me.GridCotizaciones.Columns(4).DisplayIndex = 3
        Me.GridCotizaciones.Columns(5).DisplayIndex = 4
        Me.GridCotizaciones.Columns(6).DisplayIndex = 5
        Me.GridCotizaciones.Columns(7).DisplayIndex = 6
        Me.GridCotizaciones.Columns(8).DisplayIndex = 7
        Me.GridCotizaciones.Columns(9).DisplayIndex = 8
        Me.GridCotizaciones.Columns(10).DisplayIndex = 9
        Me.GridCotizaciones.Columns(11).DisplayIndex = 10
        Me.GridCotizaciones.Columns(19).DisplayIndex = 11
        Me.GridCotizaciones.Columns(12).DisplayIndex = 12
        Me.GridCotizaciones.Columns(13).DisplayIndex = 13
        Me.GridCotizaciones.Columns(14).DisplayIndex = 14
        Me.GridCotizaciones.Columns(15).DisplayIndex = 15

        ' Only the client name column absorbs the leftover width.
        Me.GridCotizaciones.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.GridCotizaciones.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.GridCotizaciones.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.GridCotizaciones.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.GridCotizaciones.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.GridCotizaciones.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.GridCotizaciones.Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' Sums Tables(1) row by row, the same table the grid shows. Each cell goes through ToString
    ''' and then CDec, so a DBNull cell becomes an empty string and CDec throws; that error is not
    ''' caught here.
    ''' </summary>
    Private Sub TotalizarVentas()
        Dim total As Decimal = 0
        Dim totalusd As Decimal = 0
        Dim BaseImp As Decimal = 0
        Dim MontoImp As Decimal = 0
        Dim Descuento As Decimal = 0

        For i = 0 To dsListadoVentas.Tables(1).Rows.Count - 1
            Descuento = Descuento + CDec(dsListadoVentas.Tables(1).Rows(i)("MontoDescuento").ToString)
            BaseImp = BaseImp + CDec(dsListadoVentas.Tables(1).Rows(i)("BaseImponible").ToString)
            MontoImp = MontoImp + CDec(dsListadoVentas.Tables(1).Rows(i)("MontoImpuesto").ToString)

            total = total + CDec(dsListadoVentas.Tables(1).Rows(i)("Total").ToString)
            totalusd = totalusd + CDec(dsListadoVentas.Tables(1).Rows(i)("TotalUSD").ToString)
        Next

        ' The local total uses "C2" with the culture's currency symbol, while the USD box gets a
        ' literal "$ " before "N2". For example, a USD sum of 1234.5 shows as "$ 1,234.50" in a
        ' culture that groups digits with commas.
        Me.Txt_Total.Text = total.ToString("C2")
        Me.Txt_Total.TextAlign = HorizontalAlignment.Right


        Me.Txt_TotalUsd.Text = "$ " & totalusd.ToString("N2")
        Me.Txt_TotalUsd.TextAlign = HorizontalAlignment.Right
    End Sub
    ''' <summary>
    ''' Reads Tables(0), not the Tables(1) shown in the grid. An empty table makes Max throw, and
    ''' that error, like a null Total, is swallowed and clears the text.
    ''' </summary>
    Private Sub ObtenerFacturaMasAlta()

        Try
            ' Field(Of Decimal) also throws if Total holds another type, and the Catch handles
            ' that the same way. Example: totals 100, 250.75 and 80 give 250.75, shown with "C2".
            Dim Max As Decimal = (From drFila In dsListadoVentas.Tables(0)
                             Select drFila.Field(Of Decimal)("Total")).Max()


            Me.Txt_TotalMasAlto.Text = Max.ToString("C2")
            Me.Txt_TotalMasAlto.TextAlign = HorizontalAlignment.Right
        Catch ex As Exception
            Me.Txt_TotalMasAlto.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Called last after a query so that keyboard input goes to the listing.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()
        GridCotizaciones.Focus()
        GridCotizaciones.Select()
    End Sub

#End Region

#Region "KeyDowns varios"

    ''' <summary>
    ''' Enter walks the inputs in the order till, start date, end date, and on the end date it runs
    ''' the query.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles Cbo_Caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking the key handled stops the control from also acting on Enter.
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

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' PerformClick goes through Btn_Aceptar_Click, so the same validation applies as for a
            ' mouse click.
            Btn_Aceptar.PerformClick()
        End If
    End Sub


#End Region

#Region "Mensajes y barras de estado"
    ''' <summary>
    ''' Shows Mensaje as a coloured banner with the text in Etiqueta, and starts Timer1 to hide it.
    ''' Warnings are red and success messages green; any other Tipo value leaves the banner
    ''' untouched.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Interval is in milliseconds, so a warning stays for 10 seconds and a success
                ' message for 5.
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Stopping here means each message produces one tick, which hides the banner.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub
#End Region

#Region "Detalles"
    ''' <summary>
    ''' Fires on every selection change, including while the grid is rebound and CurrentCell is
    ''' Nothing. Any error is swallowed and the detail grid's lines are cleared. The line query
    ''' uses cells 1, 14 and 18 of the selected row.
    ''' </summary>
    Private Sub gridConsultaVentas(sender As Object, e As EventArgs) Handles GridCotizaciones.SelectionChanged
        Try


            Dim Ds As New DataSet
            Dim fila As Integer = GridCotizaciones.CurrentCell.RowIndex


            If Ds.Tables.Count > 0 Then
                Ds.Tables.Clear()
            End If
            ' Cells are read by position in the Tables(1) layout, not by name, so moving columns
            ' in that table changes which values reach the line query.
            Ds = Globales.Ws.GetCotizacionLineSeleccionNew(GridCotizaciones.Rows(fila).Cells(1).Value, GridCotizaciones.Rows(fila).Cells(14).Value, GridCotizaciones.Rows(fila).Cells(18).Value)
            Me.GridDetallesCotizacion.DataSource = Ds.Tables(0)
            darformatoLinea()
        Catch ex As Exception
            ' Only the rows are removed, so the bound table keeps its columns and the layout set
            ' by darformatoLinea stays in place.
            Dim Lineas As DataTable = TryCast(GridDetallesCotizacion.DataSource, DataTable)
            If Lineas IsNot Nothing Then Lineas.Rows.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first 16 columns of the bound line table, then shows and styles the named ones.
    ''' Every name used here must exist in the table or the lookup throws. PrecioUSD, TotalLineaUSD
    ''' and PorcImpuesto are styled but never made visible, so they appear only if they sit past
    ''' index 15.
    ''' </summary>
    Private Sub darformatoLinea()

        ' Requires at least 16 columns; columns past index 15 keep whatever visibility the grid
        ' gave them.
        For i As Integer = 0 To 15
            GridDetallesCotizacion.Columns(i).Visible = False
        Next


        Me.GridDetallesCotizacion.Columns("CodBarra").Visible = True
        Me.GridDetallesCotizacion.Columns("Descripcion").Visible = True
        Me.GridDetallesCotizacion.Columns("Cantidad").Visible = True
        Me.GridDetallesCotizacion.Columns("Precio").Visible = True
        Me.GridDetallesCotizacion.Columns("TotalLinea").Visible = True
        Me.GridDetallesCotizacion.Columns("CodArticulo").Visible = True
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").Visible = True
        Me.GridDetallesCotizacion.Columns("PorcDescuento").Visible = True
        Me.GridDetallesCotizacion.Columns("MontoDescuento").Visible = True

        Me.GridDetallesCotizacion.Columns("CodBarra").HeaderText = "Cód. Barra"
        Me.GridDetallesCotizacion.Columns("CodArticulo").HeaderText = "Código SAP"
        Me.GridDetallesCotizacion.Columns("Descripcion").HeaderText = "Descripción"
        Me.GridDetallesCotizacion.Columns("Cantidad").HeaderText = "Cantidad"
        Me.GridDetallesCotizacion.Columns("Precio").HeaderText = "Precio"
        Me.GridDetallesCotizacion.Columns("TotalLinea").HeaderText = "SubTotal"
        Me.GridDetallesCotizacion.Columns("PrecioUSD").HeaderText = "Precio USD"
        Me.GridDetallesCotizacion.Columns("TotalLineaUSD").HeaderText = "SubTotal USD"

        Me.GridDetallesCotizacion.Columns("MontoDescuento").HeaderText = "Descuento"
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Me.GridDetallesCotizacion.Columns("PorcDescuento").HeaderText = "% Desc"

        Me.GridDetallesCotizacion.Columns("CodArticulo").DisplayIndex = 1
        Me.GridDetallesCotizacion.Columns("CodBarra").DisplayIndex = 2
        Me.GridDetallesCotizacion.Columns("Descripcion").DisplayIndex = 3
        Me.GridDetallesCotizacion.Columns("Cantidad").DisplayIndex = 4
        Me.GridDetallesCotizacion.Columns("Precio").DisplayIndex = 5
        Me.GridDetallesCotizacion.Columns("PrecioUSD").DisplayIndex = 6
        Me.GridDetallesCotizacion.Columns("PorcDescuento").DisplayIndex = 7
        Me.GridDetallesCotizacion.Columns("MontoDescuento").DisplayIndex = 8
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").DisplayIndex = 9
        Me.GridDetallesCotizacion.Columns("TotalLinea").DisplayIndex = 10
        Me.GridDetallesCotizacion.Columns("TotalLineaUSD").DisplayIndex = 11


        Me.GridDetallesCotizacion.Columns("Descripcion").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("Cantidad").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("Precio").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("TotalLinea").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("PrecioUSD").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("TotalLineaUSD").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("CodBarra").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("CodArticulo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("PorcImpuesto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft


        Me.GridDetallesCotizacion.Columns("CodBarra").Width = 100
        Me.GridDetallesCotizacion.Columns("Descripcion").Width = 320
        Me.GridDetallesCotizacion.Columns("Cantidad").Width = 80
        Me.GridDetallesCotizacion.Columns("Precio").Width = 120
        Me.GridDetallesCotizacion.Columns("TotalLinea").Width = 120
        Me.GridDetallesCotizacion.Columns("PrecioUSD").Width = 120
        Me.GridDetallesCotizacion.Columns("TotalLineaUSD").Width = 120
        Me.GridDetallesCotizacion.Columns("CodArticulo").Width = 100
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").Width = 100

        Me.GridDetallesCotizacion.Columns("PorcDescuento").Width = 80
        Me.GridDetallesCotizacion.Columns("MontoDescuento").Width = 100


        Me.GridDetallesCotizacion.Columns("CodBarra").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("PrecioUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("TotalLineaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("CodArticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.GridDetallesCotizacion.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        ' Cantidad keeps three decimals and PorcDescuento two, with digit grouping. For example,
        ' 1234.5 shows as "1,234.500" in Cantidad, and 12 shows as "12.00" in PorcDescuento.
        Me.GridDetallesCotizacion.Columns("Cantidad").DefaultCellStyle.Format = "##,###,###,##0.000"
        Me.GridDetallesCotizacion.Columns("Precio").DefaultCellStyle.Format = "c"
        Me.GridDetallesCotizacion.Columns("TotalLinea").DefaultCellStyle.Format = "c"
        Me.GridDetallesCotizacion.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        Me.GridDetallesCotizacion.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Me.GridDetallesCotizacion.Columns("PorcDescuento").DefaultCellStyle.Format = "##,###,###,##0.00"
        Me.GridDetallesCotizacion.Columns("PrecioUSD").DefaultCellStyle.Format = "N2"
        Me.GridDetallesCotizacion.Columns("TotalLineaUSD").DefaultCellStyle.Format = "N2"
    End Sub


#End Region


   
End Class
