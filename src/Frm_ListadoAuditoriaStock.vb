''' <summary>
''' Windows form that lists stock audit movements for one article code, date range and warehouse,
''' returned by the web service `Ws`, and shows them in `Data_Auditoria` with a running balance and
''' summary totals. The form loads the warehouse list and an initial result during `Load`. "Aceptar"
''' then starts an asynchronous query tagged with a fresh `Guid`, and the completion handler accepts
''' only the result whose tag matches. The returned `DataSet` is shared through `datos`: its first
''' table feeds the grid, and cell 2 of the first row of its second table is the opening stock used
''' by both `DarFormato` and `SumarValores`. `DarFormato` needs the grid columns to exist, so it
''' runs after a data source has been bound.
''' </summary>
Public Class Frm_ListadoAuditoriaStock
    Private datos As New DataSet
    Public CodArticulo As String
    Private fechadesde As Date
    Private fechahasta As Date
    Private fecha1 As Date
    Private fecha2 As Date
    Private CodigoAlmacen As String
    Private Almacenes As New DataSet
    ''' <summary>
    ''' Tag of the most recent asynchronous request; the completion handler compares each result's
    ''' `UserState` against it.
    ''' </summary>
    Private consultaActual As Guid

#Region "Variables"
    Public str_Periodo As String
    ''' <summary>
    ''' Stays `False` until `Load` has bound data, so the `Resize` handler does not format columns
    ''' that do not yet exist.
    ''' </summary>
    Private Loaded As Boolean = False
#End Region

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Builds the public period text from the two pickers' displayed text, alongside the report
        ' data set below.
        str_Periodo = "Desde " & DateDesde.Text & " hasta " & DateHasta.Text
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' The report works on a copy, so later reloads that clear `datos` do not alter the data
        ' already passed on.
        Data_Reporte = datos.Copy()
        Reporte = "Auditoria Stock"
        ' An already open report window is closed and shown again rather than just brought
        ' forward.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Splash-closing errors are swallowed so a failure there never stops the print path.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

#Region "Propiedades Formulario"
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today
        ' When the configured filter is on, neither picker can go earlier than the configured
        ' date, which is converted from the configuration value.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        LlenarAlmacenes()
        CodigoAlmacen = Cmb_Alm.SelectedValue
        ' The initial query passes an empty article code and `01-01-1900` for both dates; binding
        ' its first table gives `DarFormato` the named columns it expects.
        datos = Ws.GetAuditoriaStockNew("", "01-01-1900", "01-01-1900", CodigoAlmacen)
        Data_Auditoria.DataSource = datos.Tables(0)
        ' Set only after binding, so `Resize` events raised while the form is being built skip
        ' formatting.
        Loaded = True
        DarFormato()
    End Sub
    ''' <summary>
    ''' Returns the form to its starting state: today's dates, an empty code, the same initial query
    ''' as `Load`, and zeroed total boxes.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Txt_CodArticulo.Text = ""
        ' Clearing the tables and unbinding the grid before requerying avoids the grid holding a
        ' table from the discarded set.
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing

        CodigoAlmacen = Cmb_Alm.SelectedValue
        datos = Ws.GetAuditoriaStockNew("", "01-01-1900", "01-01-1900", CodigoAlmacen)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

        txt_inicial.Text = 0
        Txt_Entrada.Text = 0
        Txt_vendido.Text = 0
        txt_vh.Text = 0
        txt_nh.Text = 0
        Txt_dev.Text = 0
        Txt_existencia.Text = 0
    End Sub
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        ' Equal dates pass; only a start date later than the end date is rejected with a timed
        ' banner.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha Hasta no debe ser mayor que la fecha Desde", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        CargarListadoAuditoriaStockAsincrono()
    End Sub
    Private Sub CargarListadoAuditoriaStockAsincrono()

        CodigoAlmacen = Cmb_Alm.SelectedValue
        ' A new `Guid` per request lets a slow earlier response be recognised and dropped if the
        ' user queries again before it arrives.
        consultaActual = Guid.NewGuid
        ' Removing before adding keeps exactly one subscription, so one completion never runs the
        ' handler twice even after repeated clicks.
        RemoveHandler Ws.GetAuditoriaStockNewCompleted, AddressOf CargarListadoAuditoriaStock
        AddHandler Ws.GetAuditoriaStockNewCompleted, AddressOf CargarListadoAuditoriaStock
        Ws.GetAuditoriaStockNewAsync(Txt_CodArticulo.Text, fecha1, fecha2, CodigoAlmacen, consultaActual)
    End Sub

    ''' <summary>
    ''' On any failure the splash is closed and the error is shown, and the grid and totals stay as they were.
    ''' </summary>
    Private Sub CargarListadoAuditoriaStock(sender As Object, E As Servicio.GetAuditoriaStockNewCompletedEventArgs)
        ' Results of a query that is no longer the latest one are ignored.
        If Not consultaActual.Equals(E.UserState) Then Exit Sub
        Try
            ' Reading `Result` throws if the service call failed, which sends control to the
            ' `Catch` block before `datos` is touched.
            Dim resultado = E.Result
            ' Earlier result tables are cleared before the new result fills datos.
            If datos.Tables.Count > 0 Then datos.Tables.Clear()
            datos = resultado
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            ' The report copy is refreshed here too, so printing right after a query uses the new
            ' result.
            Data_Reporte = datos.Copy
            Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()
            datos.GetChanges()

            ' Must come after `DarFormato`, because the totals read grid cells from the newly
            ' bound rows.
            SumarValores()  ' Se usa para sumar los valores del Grid
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Unsubscribes after handling, whether or not it succeeded; the next query subscribes
        ' again.
        RemoveHandler Ws.GetAuditoriaStockNewCompleted, AddressOf CargarListadoAuditoriaStock
    End Sub
    ''' <summary>
    ''' Computes the totals boxes from the grid's `TipoDoc`, `Entrada` and `Salida` cells plus the
    ''' opening stock in `datos.Tables(1)`. Each `+=` on a text box relies on VB's late conversion
    ''' of the text to a number. Example: rows FA (Salida 3), NC (Entrada 1) and another type
    ''' (Entrada 5), with opening stock 10, give Entrada 5, Vendido 0, NC 1, SalVenta 3-1=2,
    ''' Existencia 10+5-0-2=13.
    ''' </summary>
    Sub SumarValores()
        Dim Salidas As Decimal = 0
        Dim Notas As Decimal = 0
        Txt_Entrada.Text = 0
        Txt_vendido.Text = 0
        Txt_ncredito.Text = 0
        Txt_SalVenta.Text = 0
        For fila As Integer = 0 To Data_Auditoria.Rows.Count - 1
            ' `Entrada` counts inflows of every document type except NC.
            If Data_Auditoria.Rows(fila).Cells("TipoDoc").Value <> "NC" Then
                Txt_Entrada.Text += CDec(Data_Auditoria.Rows(fila).Cells("Entrada").Value)
            End If
        Next
        For fila As Integer = 0 To Data_Auditoria.Rows.Count - 1
            ' `Vendido` counts outflows of every document type except FA.
            If Data_Auditoria.Rows(fila).Cells("TipoDoc").Value <> "FA" Then
                Txt_vendido.Text += CDec(Data_Auditoria.Rows(fila).Cells("Salida").Value)
            End If
        Next

        For fila As Integer = 0 To Data_Auditoria.Rows.Count - 1
            If Data_Auditoria.Rows(fila).Cells("TipoDoc").Value = "NC" Then
                Txt_ncredito.Text += CDec(Data_Auditoria.Rows(fila).Cells("Entrada").Value)
            End If
        Next
        ' FA outflows and NC inflows are gathered separately to produce the net sales figure
        ' below.
        For fila As Integer = 0 To Data_Auditoria.Rows.Count - 1
            If Data_Auditoria.Rows(fila).Cells("TipoDoc").Value = "FA" Then
                Salidas += CDec(Data_Auditoria.Rows(fila).Cells("Salida").Value)
            End If
        Next
        For fila As Integer = 0 To Data_Auditoria.Rows.Count - 1
            If Data_Auditoria.Rows(fila).Cells("TipoDoc").Value = "NC" Then
                Notas += CDec(Data_Auditoria.Rows(fila).Cells("Entrada").Value)
            End If
        Next
        Txt_SalVenta.Text = FormatNumber(Salidas - Notas, 2)
        ' An opening stock of zero is shown as a plain 0; any other value is shown with two
        ' decimals.
        If CDec(datos.Tables(1).Rows(0).Item(2)) = 0 Then
            txt_inicial.Text = 0
        Else
            txt_inicial.Text = FormatNumber(datos.Tables(1).Rows(0).Item(2), 2)
        End If

        ' The stock figure is computed from the already formatted text boxes parsed back to
        ' `Decimal`, so it reflects exactly the numbers on screen.
        Txt_existencia.Text = FormatNumber(CDec(txt_inicial.Text) + CDec(Txt_Entrada.Text) - CDec(Txt_vendido.Text) - CDec(Txt_SalVenta.Text), 2)


    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Hides every column and then shows, titles, orders and formats a fixed set by name, then
    ''' recomputes the `Balance` column. Any missing column or missing second table raises an
    ''' exception, which is shown in a message box and ends the method early. It runs after every
    ''' load and on each resize after `Load`.
    ''' </summary>
    Sub DarFormato()
        Try
            For columna As Integer = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(columna).Visible = False
            Next
            '================== Columnas visibles ================
            Data_Auditoria.Columns("DocDate").Visible = True
            Data_Auditoria.Columns("TipoDoc").Visible = True
            Data_Auditoria.Columns("DocNum").Visible = True
            Data_Auditoria.Columns("ItemCode").Visible = True
            Data_Auditoria.Columns("Dscription").Visible = True
            Data_Auditoria.Columns("Entrada").Visible = True
            Data_Auditoria.Columns("Salida").Visible = True
            Data_Auditoria.Columns("Balance").Visible = True
            Data_Auditoria.Columns("WhsCodeHome").Visible = True
            Data_Auditoria.Columns("WhsCodeDest").Visible = True
            Data_Auditoria.Columns("Comentario").Visible = True
            Data_Auditoria.Columns("Hora").Visible = True
            '================== Nombres Columnas ================
            Data_Auditoria.Columns("DocDate").HeaderText = "Fecha"
            Data_Auditoria.Columns("TipoDoc").HeaderText = "Tipo Doc."
            Data_Auditoria.Columns("DocNum").HeaderText = "Nro.Documento"
            Data_Auditoria.Columns("ItemCode").HeaderText = "Codigo"
            Data_Auditoria.Columns("Dscription").HeaderText = "Descripcion"
            Data_Auditoria.Columns("Entrada").HeaderText = "Entrada"
            Data_Auditoria.Columns("Salida").HeaderText = "Salida"
            Data_Auditoria.Columns("Balance").HeaderText = "Balance"
            Data_Auditoria.Columns("Comentario").HeaderText = "Comentario"
            Data_Auditoria.Columns("WhsCodeHome").HeaderText = "Almacen"
            Data_Auditoria.Columns("WhsCodeDest").HeaderText = "Almacen Destino"
            Data_Auditoria.Columns("Hora").HeaderText = "Hora"
            '================== Indice columnas ================
            Data_Auditoria.Columns("DocDate").DisplayIndex = 0
            Data_Auditoria.Columns("Hora").DisplayIndex = 1
            Data_Auditoria.Columns("TipoDoc").DisplayIndex = 2
            Data_Auditoria.Columns("DocNum").DisplayIndex = 3
            Data_Auditoria.Columns("ItemCode").DisplayIndex = 4
            Data_Auditoria.Columns("Dscription").DisplayIndex = 5
            Data_Auditoria.Columns("Entrada").DisplayIndex = 6
            Data_Auditoria.Columns("Salida").DisplayIndex = 7
            Data_Auditoria.Columns("Balance").DisplayIndex = 8
            Data_Auditoria.Columns("Comentario").DisplayIndex = 9
            Data_Auditoria.Columns("WhsCodeHome").DisplayIndex = 10
            Data_Auditoria.Columns("WhsCodeDest").DisplayIndex = 11
            '================== Tamaño columnas ================
            Data_Auditoria.Columns("Dscription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Entrada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Salida").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Balance").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("DocDate").DefaultCellStyle.Format = "d"
            Data_Auditoria.Columns("Hora").DefaultCellStyle.Format = "t"
            Data_Auditoria.Columns("Entrada").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("Salida").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("Balance").DefaultCellStyle.Format = "N2"
            ' Columnas Ocultas/Visibles
            If ConfigPOS.Interfaces.ReporteInvPorMarca Then
                Data_Auditoria.Columns("NomMarca").Visible = True
                Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"
                ' With brand reporting enabled, `NomMarca` takes display index 6, and the grid
                ' shifts the columns already at that index and after it one place to the right.
                Data_Auditoria.Columns("NomMarca").DisplayIndex = 6
            End If

            Data_Auditoria.Columns("Comentario").Width = 150
            Data_Auditoria.Columns("Dscription").Width = 200
            ' If the visible columns' combined width exceeds the grid width, the description
            ' column is fixed at 200 so the grid scrolls horizontally; otherwise it fills the
            ' spare space.
            If (From Col In Data_Auditoria.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible Select Col.Width).Sum() > Data_Auditoria.Width Then
                Data_Auditoria.Columns("Dscription").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Data_Auditoria.Columns("Dscription").Width = 200
            Else
                Data_Auditoria.Columns("Dscription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If


            '=====================================================================================================
            '========================   Añadir Balance y Saldo    ================================================
            '=====================================================================================================
            Dim inicial As Decimal = Nothing
            ' The opening stock is rounded to two decimals before it seeds the running balance.
            inicial = FormatNumber(datos.Tables(1).Rows(0).Item(2), 2)
            ' Running balance in grid order: opening 10, row 0 with in 5 and out 2 gives 13, then
            ' row 1 with out 4 gives 9. Because each row reads the previous row's cell, sorting
            ' the grid changes the results on the next recompute.
            For x As Integer = 0 To Data_Auditoria.Rows.Count - 1
                If x = 0 Then
                    Data_Auditoria.Rows(x).Cells("Balance").Value = inicial + CDec(Data_Auditoria.Rows(x).Cells("Entrada").Value) - CDec(Data_Auditoria.Rows(x).Cells("Salida").Value)
                Else
                    Data_Auditoria.Rows(x).Cells("Balance").Value = CDec(Data_Auditoria.Rows(x - 1).Cells("Balance").Value) + CDec(Data_Auditoria.Rows(x).Cells("Entrada").Value) - CDec(Data_Auditoria.Rows(x).Cells("Salida").Value)

                End If

            Next

            '=====================================================================================================
            '========================   Finalizar Balance y Saldo    ================================================
            '=====================================================================================================

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        ' Enter moves focus from the start date to the end date; Enter on the end date or the code
        ' box runs the query.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub Btn_busqueda_Click(sender As Object, e As EventArgs) Handles Btn_busqueda.Click
        ' The search form is shown non-modally, so this handler returns without waiting for a
        ' selection.
        Dim f As New Frm_Busqueda()
        f.StartPosition = FormStartPosition.CenterScreen
        f.Caso = "BUSCARPRODUCTOAUDITORIA"
        f.Text = "Buscar producto"
        f.Lbl_Buscar.Text = "Código/Nombre"
        f.Show()
        f.Txt_Filtro.Focus()
    End Sub

    Private Sub Txt_CodArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub


#End Region

#Region "MENSAJE LOCALES"
    ''' <summary>
    ''' Shows a coloured banner, red for `Advertencia` and green for `Exito`, that `Timer1` hides
    ''' after 5000 ms; any other `Tipo` value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito 'MENSAJE OK
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        ' Stopping on the first tick makes the timer a one-shot hide.
        Me.Timer1.Stop()
    End Sub

#End Region

    Private Sub Frm_ListadoAuditoriaStock_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Formatting errors during resizing are swallowed.
        Try
            If Me.Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LlenarAlmacenes()
        ' Fills the combo from the first table of the warehouse service result, showing
        ' `NombreAlmacen` and using `CodigoAlmacen` as the value.
        Almacenes = Ws.GetAlmacenesAll()
        Cmb_Alm.DataSource = Almacenes.Tables(0)
        Cmb_Alm.DisplayMember = Trim(Almacenes.Tables(0).Columns("NombreAlmacen").ColumnName)
        Cmb_Alm.ValueMember = Trim(Almacenes.Tables(0).Columns("CodigoAlmacen").ColumnName)
    End Sub

    Private Sub cmb_alm_selectedindexchange(sender As Object, e As EventArgs) Handles Cmb_Alm.SelectedIndexChanged
        Dim idx = Cmb_Alm.SelectedIndex
        ' The index is range-checked because `SelectedIndex` is -1 when nothing is selected, and
        ' it may be outside the rows while the data source is being bound.
        If idx >= 0 AndAlso idx < Almacenes.Tables(0).Rows.Count Then
            CodigoAlmacen = Almacenes.Tables(0).Rows(idx)("CodigoAlmacen")
        End If
    End Sub
End Class
