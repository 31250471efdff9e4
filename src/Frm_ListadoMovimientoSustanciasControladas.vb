' Queries a web service for the movement of controlled-sale articles over a date range and article
' group, shows the rows in a grid, and hands a copy to a report form for printing. On load, the
' group combo is filled and an initial call with fixed arguments binds a first table, so
' DarFormato has columns to hide, show and size. Accept validates the input, clears the old
' tables, starts an asynchronous request and subscribes a completion handler. That handler
' replaces datos, reformats the grid, re-enables Accept and unsubscribes itself. Load, resize and
' completion all reuse DarFormato.
Imports BELRINIA.Servicio

Public Class Frm_ListadoMovimientoSustanciasControladas
    Private datos As New DataSet
    Private FechaInicio As DateTime
    Private FechaFinal As DateTime
    Private GrpArticulo As String
    Public str_Periodo As String

    Private AnchoColumnasGrillaPrincipal As Integer
    Private Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click
        If Grd_Reporte.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If


        Globales.Show_Progress(msg_loading, 30)


        Data_Reporte = Nothing
        Reporte = "Listado Movimiento Sustancias Controladas"
        ' Copy gives the report its own dataset, so a later Tables.Clear from Btn_Salir or Accept
        ' does not empty what is being printed.
        Data_Reporte = datos.Copy

        ' An open ReportsLaunch is closed and shown again, so it opens anew after Data_Reporte and
        ' Reporte have been set above.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Errors from closing the progress splash are ignored so printing never fails at this last
        ' step.
        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Order matters: Loaded becomes true only once datos has a table, so Resize cannot format
        ' an unbound grid.
        FormatearGrid(Grd_Reporte)
        DateDesde.Value = Now.Date
        DateHasta.Value = Now.Date
        ' MaxDate keeps the end date from going past today; with FiltroSENIAT both pickers also
        ' get a lower bound from the configuration.
        DateHasta.MaxDate = Now.Date

        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        LlenarGrupoArticulos()
        GrpArticulo = Cbo_GrpArticulo.SelectedValue
        datos = Ws.GetReporteArticulosVentaControlada(CDate("01-01-1900"), CDate("01-01-1900"), "xxxx")
        Grd_Reporte.DataSource = datos.Tables(0)
        Loaded = True
        ' This first pass runs while AnchoColumnasGrillaPrincipal is 0, so NomArticulo gets the
        ' fixed width of 200.
        DarFormato()

        ' The widths of the visible columns are summed once, fixed width included. If they total
        ' 900 and the grid is 1000 wide, the second DarFormato lets NomArticulo fill the space.
        ' The sum is not recomputed on resize.
        For i As Integer = 0 To Grd_Reporte.ColumnCount - 1
            If Grd_Reporte.Columns(i).Visible = True Then
                AnchoColumnasGrillaPrincipal += Grd_Reporte.Columns(i).Width
            End If
        Next

        DarFormato()
    End Sub

    Private Sub LlenarGrupoArticulos()
        Dim d As New DataSet

        d = Ws.GetGruposArticulosVentaControlada

        Dim row As DataRow = d.Tables(0).NewRow
        row("id") = "TODOS"
        row("Descripcion") = "TODOS"
        d.Tables(0).Rows.InsertAt(row, 0)

        Cbo_GrpArticulo.DataSource = d.Tables(0)
        Cbo_GrpArticulo.DisplayMember = Trim(d.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrpArticulo.ValueMember = Trim(d.Tables(0).Columns("id").ColumnName)
        Try
            Cbo_GrpArticulo.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing the tables makes Resize skip DarFormato, because Tables.Count is 0. The empty grid
    ''' also makes Print refuse with its message.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Now.Date
        DateHasta.Value = Now.Date
        datos.Tables.Clear()
        Grd_Reporte.DataSource = Nothing
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        FechaInicio = DateDesde.Value
        FechaFinal = DateHasta.Value

        If FechaInicio > FechaFinal Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' SelectedValue is Nothing when no combo item is selected, so no request is sent without a
        ' group.
        If IsNothing(Cbo_GrpArticulo.SelectedValue) Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The tables are cleared only after validation, so a rejected query keeps the previous data.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        Show_Progress("Cargando reporte", 30)
        ' str_Periodo is public and holds the period text, built from the short-date form of both
        ' bounds.
        str_Periodo = "Desde " & FechaInicio.ToShortDateString & " hasta " & FechaFinal.ToShortDateString

        Try
            Ws.Timeout = 2000000
            ' Accept stays disabled until the completion handler re-enables it. This keeps one
            ' request in flight and one handler subscription at a time.
            Btn_Aceptar.Enabled = False
            CargarLibrodeInventarioAsincrono()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebinds datos.Tables(0), hides every column, then shows only the listed ones. GrpArticulo
    ''' gets a header but stays hidden. A missing column raises an exception, which is shown in a
    ''' message box.
    ''' </summary>
    Private Sub DarFormato()
        Try
            Grd_Reporte.DataSource = datos.Tables(0)

            For Each columns As DataGridViewColumn In Grd_Reporte.Columns
                columns.Visible = False
            Next

            Dim columnas As New List(Of String)
            columnas.Add("Fecha")
            columnas.Add("CodArticulo")
            columnas.Add("NomArticulo")
            columnas.Add("NomGrpArticulo")
            columnas.Add("CodCliente")
            columnas.Add("NomCliente")
            columnas.Add("Cantidad_Ini")
            columnas.Add("Cantidad_Ent")
            columnas.Add("Cantidad_Sal")
            columnas.Add("Cantidad_Fin")


            For i As Integer = 0 To columnas.Count - 1
                Grd_Reporte.Columns(columnas(i)).Visible = True
            Next

            Grd_Reporte.Columns("Fecha").HeaderText = "Fecha"
            Grd_Reporte.Columns("CodArticulo").HeaderText = "CodArticulo"
            Grd_Reporte.Columns("NomArticulo").HeaderText = "Descripción"
            Grd_Reporte.Columns("GrpArticulo").HeaderText = "Cod.Grp.Articulo"
            Grd_Reporte.Columns("NomGrpArticulo").HeaderText = "Grp.Articulo"
            Grd_Reporte.Columns("CodCliente").HeaderText = "Rif/Cedula"
            Grd_Reporte.Columns("NomCliente").HeaderText = "Nombre"
            Grd_Reporte.Columns("Cantidad_Ini").HeaderText = "Existencia Inicial"
            Grd_Reporte.Columns("Cantidad_Ent").HeaderText = "Cantidad Entrante"
            Grd_Reporte.Columns("Cantidad_Sal").HeaderText = "Cantidad Saliente"
            Grd_Reporte.Columns("Cantidad_Fin").HeaderText = "Existencia Final"

            Grd_Reporte.Columns("Fecha").DefaultCellStyle.Format = "g"

            ' With NumDecimalesCantidad = 2 the format is "N2", so 1234.5 displays as 1,234.50
            ' with group separators.
            Grd_Reporte.Columns("Cantidad_Ini").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            Grd_Reporte.Columns("Cantidad_Ent").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            Grd_Reporte.Columns("Cantidad_Sal").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            Grd_Reporte.Columns("Cantidad_Fin").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

            Grd_Reporte.Columns("Cantidad_Ini").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Reporte.Columns("Cantidad_Ent").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Reporte.Columns("Cantidad_Sal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Reporte.Columns("Cantidad_Fin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Fill is used only when the grid is wider than the measured columns and a measurement
            ' exists; otherwise NomArticulo is fixed at 200 pixels.
            If Grd_Reporte.Width > AnchoColumnasGrillaPrincipal And AnchoColumnasGrillaPrincipal > 0 Then
                Grd_Reporte.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Grd_Reporte.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Grd_Reporte.Columns("NomArticulo").Width = 200
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub CargarLibrodeInventarioAsincrono()
        GrpArticulo = Cbo_GrpArticulo.SelectedValue
        ' The completion event is raised later, after this method returns to the message loop, so
        ' subscribing right after starting the call still receives it. A new Guid marks each
        ' call's state.
        Ws.GetReporteArticulosVentaControladaAsync(FechaInicio, FechaFinal, GrpArticulo, Guid.NewGuid)
        AddHandler Ws.GetReporteArticulosVentaControladaCompleted, AddressOf CargarReporteArticulosVentaControlada
    End Sub

    Private Sub CargarReporteArticulosVentaControlada(sender As Object, E As GetReporteArticulosVentaControladaCompletedEventArgs)
        Try
            ' Reading E.Result throws when the call failed. The exception is caught below and
            ' shown as a warning banner.
            datos = E.Result

            Try
                CerrarSplashRobusto()
            Catch
            End Try


            ' Data_Reporte is refreshed so Print always sends the latest result.
            Data_Reporte = datos.Copy
            Grd_Reporte.DataSource = datos.Tables(0)
            DarFormato()
            datos.GetChanges()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)

        End Try

        ' Re-enabling, closing the splash and unsubscribing run whether or not the result loaded.
        ' Without RemoveHandler, each later request would add another handler and the grid would
        ' be reloaded several times.
        Btn_Aceptar.Enabled = True

        Try
            CerrarSplashRobusto()
        Catch
        End Try

        RemoveHandler Ws.GetReporteArticulosVentaControladaCompleted, AddressOf CargarReporteArticulosVentaControlada


    End Sub

    Private Sub Frm_ListadoMovimientoSustanciasControladas_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded AndAlso datos.Tables.Count > 0 Then
                DarFormato()
            End If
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
    ''' Enter moves from DateDesde to DateHasta, and from DateHasta it presses Accept, so a query
    ''' can be run from the keyboard alone.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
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

    ''' <summary>
    ''' A warning shows a red banner for 10 seconds and success a green one for 5 seconds. Any other
    ''' Tipo shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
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
    ''' The timer is stopped on its first tick, so each banner hides once and stays hidden until the
    ''' next message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
