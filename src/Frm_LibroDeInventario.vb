''' <summary>
''' A Windows form for browsing the inventory book. The user picks a warehouse and a date range, the
''' form asks the web service `Ws` for the data without blocking, and it shows the returned DataSet
''' in `Data_Auditoria` with headers, number formats and alignment. On load, the warehouse combo is
''' filled and `GetLibrodeInventario` is called synchronously with both dates set to 01-01-1900, so
''' the grid has columns to format before any search. The shared `datos` field flows through every
''' step: Accept clears it, the completion handler replaces it, Resize reformats it and Print copies
''' it into `Data_Reporte`.
''' </summary>
Public Class Frm_LibroDeInventario

    ''' <summary>
    ''' Backs the grid, and `DarFormato` always reads `Tables(0)`. It is replaced by Load and by
    ''' each completed request, and emptied by Salir and by Accept.
    ''' </summary>
    Dim datos As New DataSet
    Dim fecha1 As Date
    Dim fecha2 As Date
    Dim CodigoAlmacen As String
    Private Almacenes As New DataSet
    Public str_Periodo As String
    ''' <summary>
    ''' Sum of the visible column widths, measured once in Load. `DarFormato` compares it with the
    ''' grid width to decide whether the description column fills the leftover space.
    ''' </summary>
    Dim AnchoColumnasGrillaPrincipal As Integer
    ''' <summary>
    ''' Set only after Load has bound `datos`. Resize can fire earlier, and formatting then would
    ''' touch columns that do not exist yet.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' An empty grid, for example after Salir, blocks printing before any report state is
        ' touched.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Libro de Inventario"
        ' The copy gives the report its own snapshot, so a later clear or reload of `datos` does
        ' not change what is printed.
        Data_Reporte = datos.Copy
        ' An already-created report window is closed and shown again, so it opens on the new
        ' `Data_Reporte` rather than keeping the previous report.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        Try

            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today


        ' With the filter on, neither date picker can go earlier than the configured date. Only
        ' `DateHasta` is capped at today; the Accept check keeps `DateDesde` from passing it.
        If (ConfigPOS.FiltroSENIAT) Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' The combo must be filled before `SelectedValue` is read on the next line.
        Call LlenarAlmacenes()
        CodigoAlmacen = Cmb_Alm.SelectedValue
        datos = Ws.GetLibrodeInventario("01-01-1900", "01-01-1900", CodigoAlmacen)
        Data_Auditoria.DataSource = datos.Tables(0)
        Loaded = True
        ' This first call runs with the width sum still 0, so it takes the else branch and fixes
        ' `NomArticulo` at 200 px. It also hides `Almacen`, so that column is left out of the sum
        ' below.
        DarFormato()
        Dim I As Integer

        For I = 0 To Data_Auditoria.ColumnCount - 1
            If Data_Auditoria.Columns(I).Visible = True Then

                AnchoColumnasGrillaPrincipal += Data_Auditoria.Columns(I).Width
            End If
        Next

        ' Now the sum is known, so the fill rule can choose properly. Example: visible columns
        ' total 1400 px and the grid is 1600 px wide, so `NomArticulo` switches to Fill; on a 1200
        ' px grid it stays at 200 px.
        DarFormato()
    End Sub
    Private Sub LlenarAlmacenes()
        Almacenes = Ws.GetAlmacenesAll()
        Cmb_Alm.DataSource = Almacenes.Tables(0)
        ' `Columns.Item` throws if the service table lacks either column name.
        Cmb_Alm.DisplayMember = Trim(Almacenes.Tables(0).Columns.Item("NombreAlmacen").ColumnName)
        Cmb_Alm.ValueMember = Trim(Almacenes.Tables(0).Columns.Item("CodigoAlmacen").ColumnName)
        Try
            ' An empty warehouse table makes this throw. The exception is swallowed and no
            ' warehouse is selected, so Accept then reports that one must be chosen.
            Cmb_Alm.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the screen rather than closing the form. With no tables left, Resize skips formatting
    ''' and Print refuses the empty grid.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' Equal dates pass, so a single-day range is allowed.
        If (fecha1 > fecha2) Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Tipo_Mensaje.Falla)
            Return
        End If

        If IsNothing(Cmb_Alm.SelectedValue) Then
            MensajeLocal("Debe seleccionar un almacen", Tipo_Mensaje.Falla)
            Return
        End If

        ' The old result is dropped before the request. A Resize while waiting then sees zero
        ' tables and does nothing.
        If datos.Tables.Count > 0 Then datos.Tables.Clear()


        Show_Progress("Cargando libro de inventario", 30)

        Try
            Ws.Timeout = 2000000
            ' Disabled so a second request cannot start while one is pending. Only
            ' `CargarLibrodeInventario` turns it back on.
            Btn_Aceptar.Enabled = False
            CargarLibrodeInventarioAsincrono()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebinds `datos.Tables(0)` and restyles it on every call. A missing table or column throws,
    ''' and the full exception text is shown in a message box. Quantity columns use N2, so 1234.5
    ''' shows with two decimals. Cost columns use C2 through `VenezuelaFormat`, and `Fecha` uses the
    ''' short date pattern.
    ''' </summary>
    Private Sub DarFormato()
        Try
            Data_Auditoria.DataSource = datos.Tables(0)
            Data_Auditoria.Columns.Item("Almacen").Visible = False
            Data_Auditoria.Columns.Item("Fecha").HeaderText = "Fecha"
            Data_Auditoria.Columns.Item("Almacen").HeaderText = "Almacen"
            Data_Auditoria.Columns.Item("CodArticulo").HeaderText = "CodArticulo"
            Data_Auditoria.Columns.Item("NomArticulo").HeaderText = "Descripción"
            Data_Auditoria.Columns.Item("Cantidad_Ini").HeaderText = "Existencia Inicial"
            Data_Auditoria.Columns.Item("Costo_Ini").HeaderText = "Costo"
            Data_Auditoria.Columns.Item("CostoTotal_Ini").HeaderText = "Costo Total"
            Data_Auditoria.Columns.Item("Cantidad_Ent").HeaderText = "Cantidad Entrante"
            Data_Auditoria.Columns.Item("Costo_Ent").HeaderText = "Costo"
            Data_Auditoria.Columns.Item("CostoTotal_Ent").HeaderText = "Costo Total"
            Data_Auditoria.Columns.Item("Cantidad_Sal").HeaderText = "Cantidad Saliente"
            Data_Auditoria.Columns.Item("Costo_Sal").HeaderText = "Precio Unitario"
            Data_Auditoria.Columns.Item("CostoTotal_Sal").HeaderText = "Total"
            Data_Auditoria.Columns.Item("Cantidad_Fin").HeaderText = "Existencia Final"
            Data_Auditoria.Columns.Item("Costo_Fin").HeaderText = "Costo"
            Data_Auditoria.Columns.Item("CostoTotal_Fin").HeaderText = "Costo Total"

            Data_Auditoria.Columns.Item("Costo_Ini").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("CostoTotal_Ini").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("Costo_Ent").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("CostoTotal_Ent").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("Costo_Sal").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("CostoTotal_Sal").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("Costo_Fin").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns.Item("CostoTotal_Fin").DefaultCellStyle.FormatProvider = VenezuelaFormat

            Data_Auditoria.Columns.Item("Fecha").DefaultCellStyle.Format = "d"

            Data_Auditoria.Columns.Item("Cantidad_Ini").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns.Item("Costo_Ini").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns.Item("CostoTotal_Ini").DefaultCellStyle.Format = "C2"

            Data_Auditoria.Columns.Item("Cantidad_Ent").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns.Item("Costo_Ent").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns.Item("CostoTotal_Ent").DefaultCellStyle.Format = "C2"

            Data_Auditoria.Columns.Item("Cantidad_Sal").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns.Item("Costo_Sal").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns.Item("CostoTotal_Sal").DefaultCellStyle.Format = "C2"

            Data_Auditoria.Columns.Item("Cantidad_Fin").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns.Item("Costo_Fin").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns.Item("CostoTotal_Fin").DefaultCellStyle.Format = "C2"


            Data_Auditoria.Columns.Item("Cantidad_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("Costo_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("CostoTotal_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("Cantidad_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Data_Auditoria.Columns.Item("Costo_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("CostoTotal_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("Cantidad_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("Costo_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("CostoTotal_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Data_Auditoria.Columns.Item("Cantidad_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("Costo_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns.Item("CostoTotal_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Fill is used only when the width sum has been measured (greater than 0) and the grid
            ' is wider than it. Otherwise the column gets a fixed width.
            If Data_Auditoria.Width > AnchoColumnasGrillaPrincipal And AnchoColumnasGrillaPrincipal > 0 Then
                Data_Auditoria.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Data_Auditoria.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Data_Auditoria.Columns.Item("NomArticulo").Width = 200
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Reads the warehouse again at request time. A new Guid is passed as the per-call state
    ''' object.
    ''' </summary>
    Private Sub CargarLibrodeInventarioAsincrono()
        CodigoAlmacen = Cmb_Alm.SelectedValue
        Ws.GetLibrodeInventarioAsync(fecha1, fecha2, CodigoAlmacen, Guid.NewGuid)

        ' Attached once per request. The handler removes itself when it finishes, so repeated
        ' searches do not stack handlers and run the completion more than once.
        AddHandler Ws.GetLibrodeInventarioCompleted, AddressOf CargarLibrodeInventario
    End Sub

    Private Sub CargarLibrodeInventario(ByVal sender As System.Object,
   ByVal E As Servicio.GetLibrodeInventarioCompletedEventArgs)
        Try
            ' Result throws if the call failed or was cancelled. The rest of this block is then
            ' skipped, the grid is emptied and a failure message is shown.
            datos = E.Result
            ' The splash is closed before rebinding, so the grid becomes visible as soon as it is
            ' filled.
            Try
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try
            ' Keeps the report data in step with the latest result, even though Print takes its
            ' own copy from `datos`.
            Data_Reporte = datos.Copy

            Data_Auditoria.DataSource = datos.Tables(0)
            Call DarFormato()
            datos.GetChanges()
        Catch ex As Exception
            Data_Auditoria.DataSource = Nothing
            MensajeLocal("No se pudo cargar el libro de inventario", Tipo_Mensaje.Falla)
        End Try

        ' Runs after both success and failure, so the user can always search again once the
        ' request completes.
        Btn_Aceptar.Enabled = True
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
        ' Detaching here pairs with the `AddHandler` in `CargarLibrodeInventarioAsincrono`.
        RemoveHandler Ws.GetLibrodeInventarioCompleted, AddressOf CargarLibrodeInventario

    End Sub

    ''' <summary>
    ''' Reformatting on each resize lets the fill-or-fixed choice for `NomArticulo` follow the new
    ''' grid width.
    ''' </summary>
    Private Sub Frm_LibroDeInventario_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try

            If (Loaded) AndAlso datos.Tables.Count > 0 Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves the focus forward, from the start date to the end date and then to Accept.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' `PerformClick` runs the same validation and request path as a mouse click.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows a banner that hides itself: failures are red for 10 seconds and successes green for 5
    ''' seconds. Any other `Tipo` value leaves the banner untouched.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Tipo_Mensaje.Falla
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Tipo_Mensaje.Correcto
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
    ''' Stopping the timer makes it one-shot, so the banner hides once per message until
    ''' `MensajeLocal` starts the timer again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
