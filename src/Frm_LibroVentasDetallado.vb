''' <summary>
''' Loads a detailed sales book from a web service for a date range, shows chosen columns of it in a
''' grid, and passes a copy of the loaded data to a shared report viewer for printing. On load, the
''' form sets up the branch selector and the date limits. Aceptar fills the form-level `datos`
''' DataSet and reads the current IVA rate. Imprimir copies that same DataSet into the global report
''' slot, so Aceptar must run first; Imprimir only checks that the grid has rows. Validation
''' messages appear in a banner that Timer1 hides after a delay.
''' </summary>
Public Class Frm_LibroVentasDetallado
    ''' <summary>
    ''' Holds the last fetched result: Aceptar replaces it, Salir clears its tables and Imprimir
    ''' copies it for the report.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde, fechahasta As Date
    ''' <summary>
    ''' Set from the tax list on each Aceptar; this form never reads it.
    ''' </summary>
    Public tasaactualiva As Decimal
    ''' <summary>
    ''' Sent to the service as the branch filter; it changes only in consolidated mode, otherwise it
    ''' keeps its current value, empty by default.
    ''' </summary>
    Public CodSucursal As String = ""
    Public NomSucursal As String = ""
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' The guard checks the grid, not `datos`, so an empty search result also blocks printing.
        If Data_Auditoria.Rows.Count = 0 Then MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical) : Exit Sub
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Libro ventas detallado"
        ' The report gets its own copy, so later changes to `datos` do not reach it.
        Data_Reporte = datos.Copy
        ' If the viewer is already open, it is closed and shown again as a fresh window instead of
        ' reusing the open one.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Any error while closing the splash is ignored so the print click finishes quietly.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without consolidated reporting, the branch selector is hidden and Aceptar never reads
        ' it.
        If Not ConfigPOS.ReporteConsolidado Then
            Cbo_Sucursal.Visible = False
            Label12.Visible = False
        End If
        LlenarComboSucursales()
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date cannot be in the future; the start date has no upper limit here, but
        ' Aceptar rejects a start that falls after the end.
        DateHasta.MaxDate = Date.Today

        ' The configured filter date becomes the earliest date either picker can select.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
    End Sub

    Private Sub LlenarComboSucursales()
        Dim Sucursales As New DataSet
        Sucursales = Ws.GetSucursalesAll
        Cbo_Sucursal.DataSource = Sucursales.Tables(0)
        Cbo_Sucursal.DisplayMember = Trim(Sucursales.Tables(0).Columns("NomSucursal").ColumnName)
        Cbo_Sucursal.ValueMember = Trim(Sucursales.Tables(0).Columns("BPLId").ColumnName)
        ' The service must return at least one branch, because selecting index 0 of an empty list
        ' throws.
        Cbo_Sucursal.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resets the dates and empties the data and the grid while leaving the form open.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' Old tables are dropped before the range check, so a rejected search still discards the
        ' previous data.
        If datos.Tables.Count > 0 Then datos.Tables.Clear()
        fechadesde = DateDesde.Value : fechahasta = DateHasta.Value
        ' For example, from the 10th to the 5th shows the warning and stops with no service call.
        If fechadesde > fechahasta Then MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia) : Exit Sub

        If ConfigPOS.ReporteConsolidado Then
            If Cbo_Sucursal.SelectedIndex < 0 Then MensajeLocal("Debe seleccionar una sucursal", Globales.TipoMensaje.Advertencia) : Exit Sub
            CodSucursal = Cbo_Sucursal.SelectedValue
            NomSucursal = Cbo_Sucursal.Text
        End If

        Show_Progress("Cargando libro de ventas detallado", 30)
        Try
            datos = Ws.GetLibrodeVentasDetallado(DateDesde.Value, DateHasta.Value, CodSucursal)
            Dim impuestos As DataSet = Ws.GetImpuestosSAPB1All
            ' Every row is scanned with no exit, so when several rows have code IVA, the last
            ' one's rate wins.
            For f As Integer = 0 To impuestos.Tables("table").Rows.Count - 1
                If impuestos.Tables("table").Rows(f).Item("CodigoImpuesto") = "IVA" Then
                    tasaactualiva = impuestos.Tables("table").Rows(f).Item("PorcImpuesto")
                End If
            Next
            Data_Auditoria.DataSource = datos.Tables(0)
            ' Every column is hidden first, then only the nine report columns below are shown.
            For i As Integer = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(i).Visible = False
            Next
            Data_Auditoria.Columns("Fecha").Visible = True
            Data_Auditoria.Columns("Rif").Visible = True
            Data_Auditoria.Columns("NomCliente").Visible = True
            Data_Auditoria.Columns("TipoContribuyente").Visible = True
            Data_Auditoria.Columns("TipoDoc").Visible = True
            Data_Auditoria.Columns("NCorteZ").Visible = True
            Data_Auditoria.Columns("SerialImpresoraFiscal").Visible = True
            Data_Auditoria.Columns("NumDocFiscal").Visible = True
            Data_Auditoria.Columns("TipoTrans").Visible = True

            Data_Auditoria.Columns("Fecha").HeaderText = "Fecha factura"
            Data_Auditoria.Columns("Rif").HeaderText = "Rif"
            Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre cliente"
            Data_Auditoria.Columns("TipoContribuyente").HeaderText = "Contribuyente"
            Data_Auditoria.Columns("TipoDoc").HeaderText = "Tipo documento"
            Data_Auditoria.Columns("NCorteZ").HeaderText = "Nro. reporte Z"
            Data_Auditoria.Columns("SerialImpresoraFiscal").HeaderText = "Nro. maquina fiscal"
            Data_Auditoria.Columns("NumDocFiscal").HeaderText = "Nro. ticket fiscal"
            Data_Auditoria.Columns("TipoTrans").HeaderText = "Tipo operación"

            ' These columns share whatever width the fixed-size columns leave.
            Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("TipoContribuyente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("TipoDoc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("NCorteZ").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("SerialImpresoraFiscal").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' "d" shows the short date pattern of the current culture.
            Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Catch ex As Exception
            ' The full exception is shown, and the splash is still closed afterwards.
            MsgBox(ex.ToString)
        End Try
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        ' Enter in the start date moves focus on to the end date.
        If e.KeyCode = Keys.Return Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Return Then
            e.Handled = True
            ' Enter in the end date runs the search.
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds; any other
    ''' type does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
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
    ''' The timer works one-shot: the first tick hides the banner and stops it until the next
    ''' message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
