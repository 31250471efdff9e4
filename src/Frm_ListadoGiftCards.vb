''' <summary>
''' Lists gift cards fetched from a web service, filtered by client, status and assignment, and can
''' send the list to a report window. Load fills the two filter combos and runs Consultar with a
''' fixed client code and "2" for both filters; Aceptar re-queries with the current filters, and
''' Salir resets the filters and repeats the initial query. Consultar replaces the shared
''' DatosListado, rebinds the grid and calls DarFormato, which styles columns by name. The Loaded
''' flag keeps Resize from reformatting before Load has run, and printing copies DatosListado into
''' the shared report variables before showing ReportsLaunch.
''' </summary>
Public Class Frm_ListadoGiftCards

    ''' <summary>
    ''' Holds the latest service result; Consultar clears and replaces it, and Btn_Imprimir_Click
    ''' copies it for the report.
    ''' </summary>
    Dim DatosListado As New DataSet
    ''' <summary>
    ''' Set to True at the start of Load; Resize reformats the grid only after that.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click

        If Me.Grd_GiftCards.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado_GiftCards"
        ' Copy gives the report its own DataSet, so a later Consultar that clears DatosListado
        ' does not empty the report's data.
        Data_Reporte = Me.DatosListado.Copy

        ' Closing any open report window before Show makes it open anew rather than reuse the one
        ' already on screen.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If

        ' Any error while closing the progress splash is ignored so printing still completes.
        Try
            CerrarSplashRobusto()        '' Finaliza la barra de progreso
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Loaded = True

        LlenarCombos()
        Consultar("XOXOXOX", "2", "2")
    End Sub

    Private Sub LlenarCombos()

        Try
            ' Llenar Cbo Estatus
            Dim dtEstatus As New DataTable
            dtEstatus.TableName = "Estatus"
            dtEstatus.Columns.Add("Value", GetType(System.String))
            dtEstatus.Columns.Add("Display", GetType(System.String))

            ' Value "2" stands for no filter, and "1" or "0" select one state; SelectedValue
            ' passes these strings unchanged to Consultar.
            dtEstatus.Rows.Add("2", "Todos")
            dtEstatus.Rows.Add("1", "Activa")
            dtEstatus.Rows.Add("0", "Bloqueada")

            Cbo_Estatus.DataSource = dtEstatus
            Cbo_Estatus.DisplayMember = Trim(dtEstatus.Columns("Display").ColumnName)
            Cbo_Estatus.ValueMember = Trim(dtEstatus.Columns("Value").ColumnName)
            Cbo_Estatus.SelectedIndex = 0

            ' Llenar Cbo Asignada
            Dim DtAsignada As New DataTable
            DtAsignada.TableName = "Asignada"
            DtAsignada.Columns.Add("Value", GetType(System.String))
            DtAsignada.Columns.Add("Display", GetType(System.String))

            DtAsignada.Rows.Add("2", "Todas")
            DtAsignada.Rows.Add("1", "Asignada")
            DtAsignada.Rows.Add("0", "Sin Asignar")

            Cbo_Asignada.DataSource = DtAsignada
            Cbo_Asignada.DisplayMember = Trim(DtAsignada.Columns("Display").ColumnName)
            Cbo_Asignada.ValueMember = Trim(DtAsignada.Columns("Value").ColumnName)
            Cbo_Asignada.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        txt_cedula.Text = ""
        Lbl_nombre.Text = ""
        Cbo_Estatus.SelectedIndex = 0
        Cbo_Asignada.SelectedIndex = 0
        Consultar("XOXOXOX", "2", "2")
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        ' Consultar takes status before assignment, but it passes them to the service in the
        ' opposite order.
        Consultar(txt_cedula.Text, CStr(Cbo_Estatus.SelectedValue), CStr(Cbo_Asignada.SelectedValue))
    End Sub

    Sub Consultar(ByVal CodCliente As String, ByVal Estatus As String, ByVal Asignada As String)

        Try

            ' Clears the previous result before the service call replaces the reference.
            If DatosListado.Tables.Count > 0 Then DatosListado.Clear()

            DatosListado = Ws.GetReporteGiftCars(CodCliente, Asignada, Estatus)

            ' Only the first table is shown; if the service returns no table, this throws and the
            ' catch reports it.
            Me.Grd_GiftCards.DataSource = DatosListado.Tables(0)
            Me.Grd_GiftCards.Update()

            ' DarFormato looks up columns by fixed names, so a result missing any of them throws
            ' here and is shown by the same catch.
            FormatearGrid(Me.Grd_GiftCards)
            DarFormato()
            PosicionarCursorEnGrilla()

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub PosicionarCursorEnGrilla()
        Me.Grd_GiftCards.Focus()
        Me.Grd_GiftCards.Select()
    End Sub

    Private Sub DarFormato()

        Me.Grd_GiftCards.Columns("CodCliente").HeaderText = "Cedula/Rif"
        Me.Grd_GiftCards.Columns("NomCliente").HeaderText = "Nombre/Razón Social"
        Me.Grd_GiftCards.Columns("Telefono").HeaderText = "Telefono"
        Me.Grd_GiftCards.Columns("Correo").HeaderText = "Correo"
        Me.Grd_GiftCards.Columns("CodTarjeta").HeaderText = "Cod.Tarjeta"
        Me.Grd_GiftCards.Columns("Descripcion").HeaderText = "Descripción"
        Me.Grd_GiftCards.Columns("Saldo").HeaderText = "Saldo"
        Me.Grd_GiftCards.Columns("SaldoActual").HeaderText = "Saldo Actual"
        Me.Grd_GiftCards.Columns("FechaCreacion").HeaderText = "Fecha Creación"
        Me.Grd_GiftCards.Columns("FechaActivacion").HeaderText = "Fecha Activación"
        Me.Grd_GiftCards.Columns("FechaAnulacion").HeaderText = "Fecha Vencimiento"
        Me.Grd_GiftCards.Columns("Asignada").HeaderText = "Asignada"
        Me.Grd_GiftCards.Columns("Estado").HeaderText = "Estado"

        Me.Grd_GiftCards.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_GiftCards.Columns("SaldoActual").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' With en-US and "C2", a balance of 1234.5 displays as $1,234.50, whatever the machine
        ' culture.
        Me.Grd_GiftCards.Columns("Saldo").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Me.Grd_GiftCards.Columns("Saldo").DefaultCellStyle.Format = "C2"
        Me.Grd_GiftCards.Columns("SaldoActual").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Me.Grd_GiftCards.Columns("SaldoActual").DefaultCellStyle.Format = "C2"

        ' "d" is the short date pattern of the current culture, because these columns get no
        ' FormatProvider.
        Me.Grd_GiftCards.Columns("FechaCreacion").DefaultCellStyle.Format = "d"
        Me.Grd_GiftCards.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
        Me.Grd_GiftCards.Columns("FechaAnulacion").DefaultCellStyle.Format = "d"

        ' Descripcion is set to 200 before the visible widths are summed, so the check below
        ' counts it at that width.
        Me.Grd_GiftCards.Columns("Descripcion").Width = 200

        'Cambiar el valor Width de la última columna (normalmente el campo más largo y menos importante que ha de ser visible), Sólo si no se ven todas las columnas
        If Me.Grd_GiftCards.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible = True).Select(Function(Col) Col.Width).Sum > Me.Grd_GiftCards.Width Then
            ' Example: if visible columns sum to 1300 on a 1000-wide grid, Descripcion stays fixed
            ' at 200 and the grid scrolls; if they fit, Fill stretches it into the leftover space.
            Me.Grd_GiftCards.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Grd_GiftCards.Columns("Descripcion").Width = 200
        Else
            Me.Grd_GiftCards.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Any Tipo other than these two values leaves the message panel unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Warnings stay visible for 10 seconds and success messages for 5; Timer1_Tick
                ' hides the panel.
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping the timer makes each message hide once instead of on every interval.
        Timer1.Stop()
    End Sub

    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click

        ' Instancia un nuevo formulario
        Dim FrmBuscar As New Frm_Busqueda

        ' Define la posición del formulario usando la posición del formulario actual 
        FrmBuscar.StartPosition = FormStartPosition.CenterScreen

        ' Define parametro a pasar, para saber donde fue llamada esta ventana
        FrmBuscar.Caso = "BUSCAR_CLIENTE_LISTADO_GIFTCARDS"

        ' Define titulo de la ventana de consulta
        FrmBuscar.Text = "Buscar clientes"

        ' Define Label descripcion del contenido buscar
        FrmBuscar.Lbl_Buscar.Text = "Cedula/Descripción"

        ' Muestra el formulario de busquedas
        FrmBuscar.Show()
        ' Show is non-modal, so this method returns while the search window stays open; focus goes
        ' to its filter box.
        FrmBuscar.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_QuitarFiltroCliente_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroCliente.Click
        ' Only clears the client fields; the grid keeps its rows until the next Consultar.
        txt_cedula.Text = ""
        Lbl_nombre.Text = ""
    End Sub

    Private Sub Frm_ListadoGiftCards_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        Try
            ' Resize can fire during form creation, before the grid has columns; Loaded and the
            ' empty catch keep DarFormato from failing there.
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
