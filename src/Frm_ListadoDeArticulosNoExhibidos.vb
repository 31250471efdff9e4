''' <summary>
''' Lists articles returned by a web service call for a date range, shows them in a grid and passes
''' a copy of the data to a shared report viewer for printing. Every query goes through CargarDatos,
''' which replaces DatosListado, binds its first table to the grid and reapplies column formatting
''' through DarFormato. On load and on the exit button, both date pickers reset to today and the
''' query uses a fixed 1900-01-01 range; the accept button instead queries the chosen range after
''' checking its order. Once Loaded is set, resizing reformats the grid, and validation messages
''' appear in a colored panel that a timer hides after five seconds.
''' </summary>
Public Class Frm_ListadoDeArticulosNoExhibidos
    ''' <summary>
    ''' Reassigned on every CargarDatos call, so it always holds the latest successful query result.
    ''' </summary>
    Private DatosListado As New DataSet
    ''' <summary>
    ''' False until Load runs, so Resize events raised before then skip DarFormato on an unbound
    ''' grid.
    ''' </summary>
    Private Loaded As Boolean = False
    '//==================================
    '// Imprimir Listado
    '//==================================

    Private Sub Imprimir()
        Try
            ' An empty grid returns here before the progress display is shown, so there is nothing
            ' to close.
            If Grd_Articulos.Rows.Count = 0 Then
                MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Call Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            Reporte = "Reporte de Artículos no Exhibidos"

            ' The viewer gets a copy, so later reloads or grid edits do not alter the data already
            ' handed to it.
            Data_Reporte = DatosListado.Copy
            If ReportsLaunch.Created = False Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
            ' Closing the splash has its own Try, so a failure there is ignored and never reaches
            ' the outer error message.
            Try : Call CerrarSplashRobusto() : Catch SplashEx As Exception : End Try
        Catch ex As Exception
            ' On the error path the splash is also closed quietly before the error dialog appears.
            Try : Call CerrarSplashRobusto() : Catch : End Try
            MsgBox(String.Format("Error en Imprimir: {0}", ex.Message), MsgBoxStyle.Critical)
        End Try
    End Sub

    '//==================================
    '// Start 
    '//==================================
    Private Sub Frm_ListadoDeArticulosNoExhibidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaded = True
        '

        DateDesde.Value = Today
        DateHasta.Value = Today
        ' Limiting MaxDate to today keeps either picker from selecting a future date.
        DateDesde.MaxDate = Today
        DateHasta.MaxDate = Today
        Call FormatearGrid(Grd_Articulos)

        ' The first query ignores the pickers and uses the fixed 1900-01-01 date for both ends.
        CargarDatos(CDate("1900-01-01"), CDate("1900-01-01"))

    End Sub

    Private Sub Frm_ListadoDeArticulosNoExhibidos_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Loaded = True Then DarFormato()
        Catch ex As Exception
            '-- Sin Importancia
        End Try
    End Sub

    '//==================================
    '// Carga de Datos
    '//==================================
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Dim FechaI, FechaF As Date

        FechaI = DateDesde.Value
        FechaF = DateHasta.Value

        ' Equal dates pass this check, and only a start after the end is rejected, shown in the
        ' message panel instead of a dialog.
        If FechaI > FechaF Then
            Call MensajeLocal("La fecha inicial no puede ser mayor que la fecha final", Globales.TipoMensaje.Advertencia) : Exit Sub
        End If

        CargarDatos(FechaI, FechaF)

    End Sub

    Private Sub CargarDatos(ByVal FechaI As Date, ByVal FechaF As Date)
        Try
            ' If the call throws, the catch runs before either assignment, so the previous data
            ' and grid contents remain.
            DatosListado = Ws.Get_ReporteDeArticulosNoExhibidos(FechaI, FechaF)
            ' Only the first table is bound, while Imprimir passes the whole DataSet.
            Grd_Articulos.DataSource = DatosListado.Tables(0)
            ' Binding a new source can regenerate columns, so formatting is reapplied after each
            ' load.
            DarFormato()
        Catch ex As Exception
            MsgBox(String.Format("Error en CargarDatos: {0}", ex.Message), MsgBoxStyle.Critical)

        End Try
    End Sub

    '//==================================
    '// Dar Formato al Grid en la Carga
    '//==================================
    Private Sub DarFormato()
        Try

            ' Every column is hidden first, so any extra column in the result stays out of view
            ' and only the six named below show.
            For I As Integer = 0 To Grd_Articulos.Columns.Count - 1
                Grd_Articulos.Columns(I).Visible = False
            Next

            ' A lookup by name throws if the result lacks that column, and the Catch reports it,
            ' leaving the later formatting steps unapplied.
            Grd_Articulos.Columns.Item("Fecha").Visible = True
            Grd_Articulos.Columns.Item("Hora").Visible = True
            Grd_Articulos.Columns.Item("CodArticulo").Visible = True
            Grd_Articulos.Columns.Item("CodeBar").Visible = True
            Grd_Articulos.Columns.Item("NomArticulo").Visible = True
            Grd_Articulos.Columns.Item("Cantidad").Visible = True

            Grd_Articulos.Columns.Item("Fecha").DisplayIndex = 0
            Grd_Articulos.Columns.Item("Hora").DisplayIndex = 1
            Grd_Articulos.Columns.Item("CodArticulo").DisplayIndex = 2
            Grd_Articulos.Columns.Item("CodeBar").DisplayIndex = 3
            Grd_Articulos.Columns.Item("NomArticulo").DisplayIndex = 4
            Grd_Articulos.Columns.Item("Cantidad").DisplayIndex = 5

            Grd_Articulos.Columns.Item("Fecha").HeaderText = "Fecha"
            Grd_Articulos.Columns.Item("Hora").HeaderText = "Hora"
            Grd_Articulos.Columns.Item("CodArticulo").HeaderText = "Cod. Artículo"
            Grd_Articulos.Columns.Item("CodeBar").HeaderText = "Cod. Barra"
            Grd_Articulos.Columns.Item("NomArticulo").HeaderText = "Artículo"
            Grd_Articulos.Columns.Item("Cantidad").HeaderText = "Cantidad"

            Grd_Articulos.Columns.Item("Hora").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Articulos.Columns.Item("Fecha").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns.Item("CodArticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns.Item("CodeBar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Articulos.Columns.Item("NomArticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Grd_Articulos.Columns.Item("Fecha").DefaultCellStyle.Format = "d"
            ' The decimal count comes from configuration, so a setting of 2 gives format "N2" and
            ' a quantity of 5 displays as 5.00.
            Grd_Articulos.Columns.Item("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            '
            Grd_Articulos.Columns.Item("NomArticulo").Width = 300
            ' Sums the widths of visible columns after NomArticulo is set to 300. With a grid 800
            ' wide and visible columns totalling 900, the name column stays fixed at 300; with a
            ' total of 700, Fill stretches it into the spare width.
            If (From Col As DataGridViewColumn In Grd_Articulos.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible Select Col.Width).Sum > Grd_Articulos.Width Then
                Grd_Articulos.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Grd_Articulos.Columns.Item("NomArticulo").Width = 300
            Else
                Grd_Articulos.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

        Catch ex As Exception
            MsgBox(String.Format("Error en DarFormato: {0}", ex.Message), MsgBoxStyle.Critical)
        End Try
    End Sub

    '//==================================
    '// Salir
    '//==================================
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        ' Despite its name, this button does not close the form; it resets both pickers and
        ' reloads with the same fixed range used at load.
        DateDesde.Value = Today
        DateHasta.Value = Today

        CargarDatos(CDate("1900-01-01"), CDate("1900-01-01"))
    End Sub

    '//==================================
    '// Imprimir
    '//==================================
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        Call Imprimir()
    End Sub

    ''' <summary>
    ''' Muestra el Mensaje en el Sistema
    ''' </summary>
    ''' <param name="Mensaje">Mensaje a Mostrar</param>
    ''' <param name="Tipo">Tipo de Mensaje 1 = Error //  2 = Ok </param>
    ''' <remarks></remarks>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo values other than the two handled cases leave the panel unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia '-- ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito '-- Guardado
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping on the first tick makes the timer fire once, until MensajeLocal starts it
        ' again.
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub
End Class
