' Shows an inventory book for one warehouse and date range in a grid, and hands a copy of it to a
' shared report viewer for printing. On load the form fills the warehouse combo, runs a
' synchronous query with fixed literal dates, and formats the grid. Aceptar checks the range and
' the warehouse, then starts an asynchronous web-service call whose completion handler rebinds and
' reformats the grid. The DataSet field datos is shared by all these paths, and DarFormato reads
' its first table by column name, so a table must be bound before formatting.
Imports System.Drawing.Printing
Imports System.Threading

Public Class Frm_LibroDeInventarioCalendario
#Region "DECLARACION DE VARIABLES"
    ''' <summary>
    ''' Holds the latest result: Salir clears its tables, Aceptar clears them before a new query,
    ''' and the completion handler replaces the whole object with the service result.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' Set from the pickers in Btn_Aceptar_Click and read by CargarLibrodeInventarioAsincrono, so
    ''' they must be assigned before the call starts.
    ''' </summary>
    Dim fecha1, fecha2 As Date
    Dim CodigoAlmacen As String
    Dim Almacenes As New DataSet
    Public str_Periodo As String
#End Region

    ''' <summary>
    ''' Printing goes through shared state: Reporte names the report, Data_Reporte gets a copy of
    ''' datos, and then ReportsLaunch is shown; an existing viewer is closed and shown again rather
    ''' than only shown.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' The guard counts the grid's rows, not datos, so an empty result or a grid cleared by
        ' Salir stops here before any progress display appears.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Libro de Inventario por Calendario"
        ' DataSet.Copy gives the report its own structure and rows, so a later Salir or new query
        ' that clears datos does not empty the report data.
        Data_Reporte = datos.Copy

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sum of the widths of the visible columns, taken once during Load. It stays zero until the
    ''' load loop runs, which sends the first DarFormato call into the fixed-width branch.
    ''' </summary>
    Private AnchoColumnasGrillaPrincipal As Integer
    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today
        ' With the SENIAT filter on, both pickers' earliest selectable date comes from
        ' configuration.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        LlenarAlmacenes()


        CodigoAlmacen = Cmb_Alm.SelectedValue

        ' This query binds a real first table before DarFormato and the width loop, which both
        ' look up columns by name and would fail without one.
        datos = Ws.GetLibrodeInventarioByParametros("01-01-1900", "01-01-1900", CodigoAlmacen)

        Data_Auditoria.DataSource = datos.Tables(0)

        ' Set before formatting so that Resize events from now on reformat the grid.
        Loaded = True
        ' This first call sees a zero sum and fixes the description at 200 wide; the loop then
        ' adds up visible widths including that 200, and the second call can pick Fill. Example:
        ' visible columns sum to 1100, so a 1200-wide grid fills, and a 900-wide grid keeps 200.
        DarFormato()

        For index As Integer = 0 To Data_Auditoria.ColumnCount - 1
            If Data_Auditoria.Columns(index).Visible Then AnchoColumnasGrillaPrincipal += Data_Auditoria.Columns(index).Width
        Next

        DarFormato()
    End Sub

    ''' <summary>
    ''' Binds the combo to the first table of the warehouse list, showing NombreAlmacen and using
    ''' CodigoAlmacen as the value. On an empty list, setting index 0 throws, the Catch swallows it,
    ''' and SelectedValue stays Nothing, so Aceptar refuses to query.
    ''' </summary>
    Private Sub LlenarAlmacenes()
        Almacenes = Ws.GetAlmacenesAll
        Cmb_Alm.DataSource = Almacenes.Tables(0)
        Cmb_Alm.DisplayMember = Trim(Almacenes.Tables(0).Columns("NombreAlmacen").ColumnName)
        Cmb_Alm.ValueMember = Trim(Almacenes.Tables(0).Columns("CodigoAlmacen").ColumnName)
        Try
            Cmb_Alm.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the pickers and the result without closing the form; afterwards datos has no tables,
    ''' so Resize skips formatting and Imprimir finds no rows.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today

        DateHasta.Value = Date.Today

        datos.Tables.Clear()

        Data_Auditoria.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' The date order and the warehouse are checked before anything is cleared, so a rejected click
    ''' keeps the current result on screen.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If IsNothing(Cmb_Alm.SelectedValue) Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' With no tables, the Resize check skips DarFormato while the call is pending.
        If datos.Tables.Count > 0 Then datos.Tables.Clear()

        Show_Progress("Cargando libro de inventario", 30)

        Try
            Ws.Timeout = 2000000
            ' Re-enabled only in the completion handler, so a second query cannot start while one
            ' is pending with its handler attached.
            Btn_Aceptar.Enabled = False

            CargarLibrodeInventarioAsincrono()

        Catch ex As Exception
        End Try

        ' The async start returns without waiting, so the splash is closed right away here; the
        ' completion handler closes it again.
        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the first table of datos, then sets headers, the VenezuelaFormat provider on cost
    ''' columns, N2 for quantities, C2 for costs, d for the date, and right alignment. A missing
    ''' column throws, and the Catch shows the full exception text. Called twice from Load, from the
    ''' completion handler and from Resize.
    ''' </summary>
    Private Sub DarFormato()
        Try
            Data_Auditoria.DataSource = datos.Tables(0)
            Data_Auditoria.Columns("Almacen").Visible = False
            Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
            Data_Auditoria.Columns("Almacen").HeaderText = "Almacen"
            Data_Auditoria.Columns("CodArticulo").HeaderText = "CodArticulo"
            Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
            Data_Auditoria.Columns("Cantidad_Ini").HeaderText = "Existencia Inicial"
            Data_Auditoria.Columns("Costo_Ini").HeaderText = "Costo"
            Data_Auditoria.Columns("CostoTotal_Ini").HeaderText = "Costo Total"
            Data_Auditoria.Columns("Cantidad_Ent").HeaderText = "Cantidad Entrante"
            Data_Auditoria.Columns("Costo_Ent").HeaderText = "Costo"
            Data_Auditoria.Columns("CostoTotal_Ent").HeaderText = "Costo Total"
            Data_Auditoria.Columns("Cantidad_Sal").HeaderText = "Cantidad Saliente"
            Data_Auditoria.Columns("Costo_Sal").HeaderText = "Precio Unitario"
            Data_Auditoria.Columns("CostoTotal_Sal").HeaderText = "Total"
            Data_Auditoria.Columns("Cantidad_Fin").HeaderText = "Existencia Final"
            Data_Auditoria.Columns("Costo_Fin").HeaderText = "Costo"
            Data_Auditoria.Columns("CostoTotal_Fin").HeaderText = "Costo Total"

            Data_Auditoria.Columns("Costo_Ini").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("CostoTotal_Ini").DefaultCellStyle.FormatProvider = VenezuelaFormat

            Data_Auditoria.Columns("Costo_Ent").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("CostoTotal_Ent").DefaultCellStyle.FormatProvider = VenezuelaFormat

            Data_Auditoria.Columns("Costo_Sal").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("CostoTotal_Sal").DefaultCellStyle.FormatProvider = VenezuelaFormat

            Data_Auditoria.Columns("Costo_Fin").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("CostoTotal_Fin").DefaultCellStyle.FormatProvider = VenezuelaFormat

            Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
            Data_Auditoria.Columns("Cantidad_Ini").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("Costo_Ini").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("CostoTotal_Ini").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("Cantidad_Ent").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("Costo_Ent").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("CostoTotal_Ent").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("Cantidad_Sal").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("Costo_Sal").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("CostoTotal_Sal").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("Cantidad_Fin").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("Costo_Fin").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("CostoTotal_Fin").DefaultCellStyle.Format = "C2"

            Data_Auditoria.Columns("Cantidad_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Costo_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("CostoTotal_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Cantidad_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Costo_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("CostoTotal_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Cantidad_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Costo_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("CostoTotal_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Cantidad_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Costo_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("CostoTotal_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Both conditions are needed: a zero sum, as on the first Load call, would otherwise
            ' make any width count as wider.
            If Data_Auditoria.Width > AnchoColumnasGrillaPrincipal And AnchoColumnasGrillaPrincipal > 0 Then
                'Establecemos el valor de fill automaticamente sólo al campo descripción
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Data_Auditoria.Columns("NomArticulo").Width = 200
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#Region "ASINCRONO"
    ''' <summary>
    ''' The warehouse is read again from the combo at request time, and each request carries a new
    ''' Guid as user state. The completion handler is attached after the call starts and detaches
    ''' itself when it finishes, so each click adds it once and removes it once.
    ''' </summary>
    Private Sub CargarLibrodeInventarioAsincrono()
        CodigoAlmacen = Cmb_Alm.SelectedValue
        Ws.GetLibrodeInventarioByParametrosAsync(fecha1, fecha2, CodigoAlmacen, Guid.NewGuid())

        AddHandler Ws.GetLibrodeInventarioByParametrosCompleted, AddressOf CargarLibrodeInventario
    End Sub
    ''' <summary>
    ''' On success it replaces datos, refreshes the report copy, rebinds and reformats; on failure
    ''' it clears the grid. Either way it re-enables Aceptar and closes the splash.
    ''' </summary>
    Private Sub CargarLibrodeInventario(ByVal sender As Object, ByVal E As Servicio.GetLibrodeInventarioByParametrosCompletedEventArgs)
        Try
            ' E.Result throws if the call failed or was cancelled. The Catch then unbinds the grid
            ' and shows the error.
            datos = E.Result
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            Data_Reporte = datos.Copy
            Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()
            datos.GetChanges()
        Catch ex As Exception
            Data_Auditoria.DataSource = Nothing
            MensajeLocal("No se pudo cargar el libro de inventario: " & ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
        ' Outside the Try, so the button comes back after both success and failure.
        Btn_Aceptar.Enabled = True

        Try
            CerrarSplashRobusto()
        Catch
        End Try
        ' Detaching keeps a later request from running this handler twice for one completion.
        RemoveHandler Ws.GetLibrodeInventarioByParametrosCompleted, AddressOf CargarLibrodeInventario
    End Sub
#End Region
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Reapplies formatting so the Fill or fixed-width choice is recomputed from the new grid width
    ''' against the sum taken at load; the Loaded and table checks skip it during startup and after
    ''' a clear.
    ''' </summary>
    Private Sub Frm_LibroDeInventarioCalendario_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded = True AndAlso datos.Tables.Count > 0 Then DarFormato()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the start date to the end date; Handled stops further handling of the key.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the end date runs the same path as clicking Aceptar, validation included.
    ''' </summary>
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    'En el Sub general, mostramos el mensaje, primero pasándole al frm un color que en caso del Label este debe tener
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            'Tipo 1:Significa Error, se muestra en Rojo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
                'Tipo 2:Es sólo un mensaje de Advertencia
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

    'Bloquea el Tiempo de salida del Mensaje 
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping the timer on its first tick makes each message hide exactly once until
        ' MensajeLocal starts it again.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
