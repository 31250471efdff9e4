''' <summary>
''' Shows the active promotions for an article in a grid and lets the user print them. The form's
''' Load handler and the exit button fill DatosCabecera by calling the web service with an empty
''' code. The accept button refills it with the trimmed code the user typed. DarFormato then hides
''' every column except seven and sets their headers and formats. Printing copies the current
''' DatosCabecera into the shared report data before opening ReportsLaunch. Warnings are shown on a
''' colored panel that Timer1 hides after a delay.
''' </summary>
Public Class Frm_ListadoPromocionesActivasPorArticulo

    ''' <summary>
    ''' Holds the last DataSet returned by the web service; the grid binds to its first table and
    ''' the print handler copies it.
    ''' </summary>
    Dim DatosCabecera As New DataSet
    ''' <summary>
    ''' Keeps the trimmed article code from the last accepted search.
    ''' </summary>
    Dim CodArticulo As String = ""
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ' An empty grid ends here, before any report state is touched.
        If Grd_Promos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Globales.Show_Progress(msg_loading, 30)
        ' The report name and a copy of the data are set before ReportsLaunch is shown. Because it
        ' is a copy, later searches do not change the data handed to the report.
        Data_Reporte = Nothing
        Reporte = "Listado_PromocionesActivasByArticulo"
        Data_Reporte = DatosCabecera.Copy

        ' If ReportsLaunch already exists, it is closed and shown again so it opens fresh.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Any error from closing the splash is swallowed so printing still finishes.
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormatearGrid(Me.Grd_Promos)
        ' Expects the result to have at least one table; Tables(0) fails otherwise.
        DatosCabecera = Ws.GetListadoPromocionesActivasByArticulo("")
        Grd_Promos.DataSource = DatosCabecera.Tables(0)
        DarFormato()
        PosicionarCursorEnGrilla()

    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        FormatearGrid(Me.Grd_Promos)
        ' Reloads the listing exactly as the Load handler does.
        DatosCabecera = Ws.GetListadoPromocionesActivasByArticulo("")
        Grd_Promos.DataSource = DatosCabecera.Tables(0)
        DarFormato()
        PosicionarCursorEnGrilla()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Try

            ' Blank or all-space input shows a red warning for 10 seconds and leaves the current
            ' grid unchanged.
            If String.IsNullOrWhiteSpace(Txt_CodArticulo.Text.Trim) Then
                MensajeLocal("Debe indicar un codigo de articulo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Empties the old DataSet before it is replaced by the new result.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If

            CodArticulo = Txt_CodArticulo.Text.Trim

            DatosCabecera = Ws.GetListadoPromocionesActivasByArticulo(CodArticulo)
            Grd_Promos.DataSource = DatosCabecera.Tables(0)
            Grd_Promos.Update()
            DarFormato()
            PosicionarCursorEnGrilla()

        Catch ex As Exception
            ' Any failure from the service call or from DarFormato ends up in this message box.
            MsgBox("Error: " & ex.Message)
        End Try

    End Sub


    Private Sub PosicionarCursorEnGrilla()
        Me.Grd_Promos.Focus()
        Me.Grd_Promos.Select()
    End Sub

    Private Sub DarFormato()

        ' Every column is hidden first, so only the seven named below stay visible. The returned
        ' table must contain all seven names.
        For I = 0 To Grd_Promos.ColumnCount - 1
            Grd_Promos.Columns(I).Visible = False
        Next

        Grd_Promos.Columns("CodPromo").Visible = True
        Grd_Promos.Columns("Descripcion").Visible = True
        Grd_Promos.Columns("FechaInicio").Visible = True
        Grd_Promos.Columns("FechaFin").Visible = True
        Grd_Promos.Columns("HoraInicio").Visible = True
        Grd_Promos.Columns("HoraFin").Visible = True
        Grd_Promos.Columns("DiasValidos").Visible = True


        Grd_Promos.Columns("CodPromo").HeaderText = "Cod.Promoción"
        Grd_Promos.Columns("Descripcion").HeaderText = "Nombre"
        Grd_Promos.Columns("FechaInicio").HeaderText = "Fecha de Inicio"
        Grd_Promos.Columns("FechaFin").HeaderText = "Fecha de Finalización"
        Grd_Promos.Columns("HoraInicio").HeaderText = "Hora de Inicio"
        Grd_Promos.Columns("HoraFin").HeaderText = "Hora de Finalización"
        Grd_Promos.Columns("DiasValidos").HeaderText = "Dias Validos"

        ' "d" and "t" are the short date and short time patterns of the current culture.
        Grd_Promos.Columns("FechaInicio").DefaultCellStyle.Format = "d"
        Grd_Promos.Columns("FechaFin").DefaultCellStyle.Format = "d"

        Grd_Promos.Columns("HoraInicio").DefaultCellStyle.Format = "t"
        Grd_Promos.Columns("HoraFin").DefaultCellStyle.Format = "t"

        Grd_Promos.Columns("Descripcion").AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill

    End Sub


    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Any Tipo other than the two handled values shows nothing.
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
    ''' A single tick hides the panel and stops the timer, so each message appears once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_busqueda_Click(sender As Object, e As EventArgs) Handles Btn_busqueda.Click

        Dim busqueda As New Frm_Busqueda()
        busqueda.StartPosition = FormStartPosition.CenterScreen
        busqueda.Caso = "BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS"
        busqueda.Text = "Buscar producto"
        busqueda.Lbl_Buscar.Text = "Código/Nombre"

        ' The search form opens non-modally, so this handler returns at once.
        busqueda.Show()
        busqueda.Txt_Filtro.Focus()
    End Sub

End Class
