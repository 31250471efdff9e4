''' <summary>
''' Lets the user browse a system audit log by date range and action type, fetched from the Ws
''' service as a DataSet and bound to the Data_Auditoria grid. Load fills the action combo, then
''' binds a fixed date pair so DarFormato, which looks up grid columns by name, has columns to
''' format. Btn_Aceptar queries with the chosen range and action, and Btn_Salir resets to the fixed
''' pair. The datos field is shared: each query replaces it, and printing copies it into
''' Data_Reporte before opening ReportsLaunch. Warnings appear in a colored panel that Timer1 hides
''' again.
''' </summary>
Public Class Frm_AuditoriaSistema
    Dim datos As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date

    Private Sub Btn_AuditoriaSistema_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date can't pass today; when the SENIAT filter is on, both pickers also get the
        ' configured date as their lower bound.
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        llenarcombo()
        ' Index 0 is the "TODAS" entry that llenarcombo adds first, so llenarcombo must run before
        ' this line even if the service returns no action types.
        cbo_nombre.SelectedIndex = 0

        ' The same fixed date is passed as both bounds, with every action type.
        datos = Ws.GetAuditoriaSistema("1999-01-01", "1999-01-01", "TODAS")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    Private Sub llenarcombo()
        Dim dat As New DataSet
        dat = Ws.GetAuditoriaSistemaTipoAccionALL
        cbo_nombre.Items.Add("TODAS")
        ' Only the first column of each returned row becomes an item, and that item text is later
        ' sent back as the action filter.
        For i As Integer = 0 To dat.Tables(0).Rows.Count - 1
            cbo_nombre.Items.Add(dat.Tables(0).Rows(i).Item(0))
        Next
    End Sub
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos = Ws.GetAuditoriaSistema("1999-01-01", "1999-01-01", "TODAS")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = Me.DateDesde.Value
        fecha2 = Me.DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        ' The range is rejected before any query, so datos and the grid keep the previous result.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        ' "TODAS" asks for every action type; any other combo text is passed as the action type
        ' filter.
        If cbo_nombre.Text = "TODAS" Then
            datos = Ws.GetAuditoriaSistema(fechadesde, fechahasta, "TODAS")
        Else
            datos = Ws.GetAuditoriaSistema(fechadesde, fechahasta, cbo_nombre.Text)
        End If

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    Private Sub DarFormato()

        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("Accion").HeaderText = "Accion"
        Data_Auditoria.Columns("IdUsuario").HeaderText = "Usuario Solicitante"
        Data_Auditoria.Columns("AprobadoPor").HeaderText = "Aprobado Por"
        Data_Auditoria.Columns("TipoAccion").HeaderText = "Tipo de Accion"
        Data_Auditoria.Columns("Modulo").HeaderText = "Modulo"


        ' With a single action type requested, the TipoAccion column is hidden.
        If cbo_nombre.Text <> "TODAS" Then
            Data_Auditoria.Columns("TipoAccion").Visible = False
        End If

        ' "d" is the short-date format, so only the date part of Fecha is shown.
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Accion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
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
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the end date runs the same query as clicking Btn_Aceptar.
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo is compared with Globales.TipoMensaje values, and any other value shows nothing.
        ' Warnings stay red for 10 seconds and successes green for 5, until the first Timer1 tick
        ' hides the panel.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                'Notificacion
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' The check counts grid rows, but the report is built from a copy of datos.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Auditoria de Sistema"
        Data_Reporte = datos.Copy
        ' An open ReportsLaunch is closed and shown again rather than reused.
        If Not ReportsLaunch.Created Then ReportsLaunch.Show() Else ReportsLaunch.Close() : ReportsLaunch.Show()
        Try
            ' Any error from closing the splash is swallowed, so the print action still completes.
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub


End Class
