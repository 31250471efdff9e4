''' <summary>
''' Audit of serials and IMEIs: every movement of an article's serials between two dates, shown
''' in the grid and printed through ReportsLaunch.
''' </summary>
Public Class Frm_ListadoAuditoriaDeSeriales
    ''' <summary>
    ''' Last service result. Printing copies every table in it to Data_Reporte, and Btn_Salir
    ''' empties it.
    ''' </summary>
    Private datos As New DataSet

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' AllowUserToAddRows is off, so a count of 0 really means no data.
        If Grd_Seriales.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado Auditoria de Seriales"
        ' Copy gives the report its own tables and rows, so clearing datos afterwards with
        ' Btn_Salir does not empty what the report received.
        Data_Reporte = datos.Copy
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        ' Any failure while closing the splash is ignored, so a print request never ends in an
        ' error at this point.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_ListadoAuditoriaDeSeriales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Seriales)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Txt_CodArticulo.Focus()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        datos.Tables.Clear()
        Grd_Seriales.DataSource = Nothing
        Txt_CodArticulo.Text = ""
        Txt_Serial.Text = ""
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' Either an article code or a serial is enough to search; only when both are blank after
        ' trimming is the request refused.
        If Trim(Txt_CodArticulo.Text).Length = 0 And Trim(Txt_Serial.Text).Length = 0 Then
            MensajeLocal("Debe indicar un articulo o un serial", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If DateDesde.Value.Date > DateHasta.Value.Date Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' A blank field is sent as an empty string. Taking .Date drops the time of day, so both
        ' bounds are midnight of the chosen days.
        datos = Ws.GetReporteAuditoriaSerialArticulo(Trim(Txt_CodArticulo.Text), Trim(Txt_Serial.Text), DateDesde.Value.Date, DateHasta.Value.Date)
        ' The grid shows only the first table, while printing passes every table in datos.
        Grd_Seriales.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub DarFormato()
        ' Serial and IMEI show only when the matching ConfigPOS option is on.
        If Grd_Seriales.Columns.Contains("Serial") Then Grd_Seriales.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
        If Grd_Seriales.Columns.Contains("Imei") Then Grd_Seriales.Columns("Imei").Visible = ConfigPOS.VentArticIMEI
        If Grd_Seriales.Columns.Contains("NomArticulo") Then Grd_Seriales.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Btn_BuscarArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArticulo.Click
        ' A new search dialog is built on each click and shown modally, so this form waits until
        ' it closes.
        Dim FormularioBusquedaArticulos As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES",
            .Text = "Buscar Articulo"
        }
        FormularioBusquedaArticulos.Lbl_Buscar.Text = "Codigo/Descripción"
        FormularioBusquedaArticulos.Txt_Filtro.Focus()
        FormularioBusquedaArticulos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows a banner in the Mensaje panel, red for a warning and green for success, and Timer1
    ''' hides it. A Tipo matching neither case shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' The interval is in milliseconds, so 5000 keeps the banner up for five seconds.
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Exito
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
    ''' A single tick hides the banner and stops the timer, so it does not keep firing.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
