''' <summary>
''' Shows a report of merchant responses, filtered by date range and response code, in a grid,
''' fetched from the Ws service, and hands it to the report form for printing. On load, the date
''' pickers are set to today and bounded, the response combo is filled from the service with a
''' leading "TODAS" entry, and an initial query fills the grid. Btn_Aceptar validates the range,
''' reads the combo's code and runs Consultar. DarFormato then relabels and formats whichever
''' columns came back. Datos holds the latest result and is shared by querying, resetting and
''' printing, and Consultar must run before DarFormato so the grid has columns to format.
''' </summary>
Public Class Frm_ListadoRespuestaMerchant

    ''' <summary>
    ''' Holds the latest query result; Consultar clears its tables before replacing it, and
    ''' Btn_Imprimir copies it for the report.
    ''' </summary>
    Public Datos As New DataSet
    Private FechaDesde As DateTime
    Private FechaHasta As DateTime
    Private Loaded As Boolean = False


    Private Sub Frm_ListadoRespuestaMerchant_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Loaded = True
            FormatearGrid(Data_Auditoria)

            DateDesde.Value = DateTime.Today
            DateHasta.Value = DateTime.Today
            ' Only the end date is capped at today; the start date may still be set after the end
            ' date, which ValidarConsultar rejects when Aceptar is pressed.
            DateHasta.MaxDate = DateTime.Today
            ' When the flag is on, both pickers get the configured lower bound; a DateTimePicker
            ' whose Value is below a new MinDate has its Value raised to it.
            If ConfigPOS.FiltroSENIAT = True Then
                DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
                DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            End If

            ' Llenar ComboBox con todas las respuestas cargadas
            LlenarComboBoxRespuestas()

            ' The first query passes a fixed code instead of the combo's value, and Consultar
            ' reads the picker dates set just above.
            Consultar("XXXX")
            DarFormato()
        Catch ex As Exception
            ' Any failure lands here, including the rewrapped one from LlenarComboBoxRespuestas,
            ' and the remaining steps are skipped.
            MsgBox(ex.Message, , "Error de Inicialización")
        End Try
    End Sub


    ' LLENAR COMBO CON TODAS LAS RESPUESTAS CARGADAS
    Private Sub LlenarComboBoxRespuestas()
        Try
            Dim Dt As New DataSet
            Dt = Ws.GetRespuestasAll()

            ' Adds a synthetic row whose display text and value are both "TODAS"; Btn_Aceptar also
            ' maps an empty selection to this value.
            Dim Opcion1 As DataRow = Dt.Tables(0).NewRow()
            Opcion1.Item("MensajeRespuesta") = "TODAS"
            Opcion1.Item("CodRespuesta") = "TODAS"

            ' Inserting at position 0 and then selecting index 0 makes this entry the default
            ' choice.
            Dt.Tables(0).Rows.InsertAt(Opcion1, 0)

            Cbo_Respuesta.DataSource = Dt.Tables(0)
            Cbo_Respuesta.DisplayMember = Trim(Dt.Tables(0).Columns("MensajeRespuesta").ColumnName)
            Cbo_Respuesta.ValueMember = Trim(Dt.Tables(0).Columns("CodRespuesta").ColumnName)
            Cbo_Respuesta.SelectedIndex = 0
        Catch ex As Exception
            ' Rethrown with context so the Load handler's catch shows it to the user.
            Throw New Exception("Error en Llenar Combo: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Queries the service for the picker range and the given code, then binds the first returned
    ''' table to the grid; an empty result or a failure leaves the grid unbound. Errors are shown
    ''' here and not rethrown, so callers go on to DarFormato regardless.
    ''' </summary>
    Private Sub Consultar(ByVal codSeleccionado As String)
        Try
            If (Datos IsNot Nothing AndAlso Datos.Tables.Count > 0) Then
                ' This empties the same DataSet instance the grid was bound to, before the
                ' reference is replaced.
                Datos.Tables.Clear()
            End If

            ' .Date strips the time of day, so the service receives midnight values; these
            ' overwrite the full timestamps Btn_Aceptar stored.
            FechaDesde = DateDesde.Value.Date
            FechaHasta = DateHasta.Value.Date

            ' CONSULTA CON EL CODIGO SELECCIONADO
            Datos = Ws.GetReporteRespuestasMerchant(FechaDesde, FechaHasta, codSeleccionado)

            If (Datos IsNot Nothing AndAlso Datos.Tables.Count > 0) Then
                Data_Auditoria.DataSource = Datos.Tables(0)
            Else
                Data_Auditoria.DataSource = Nothing
            End If

        Catch ex As Exception
            Data_Auditoria.DataSource = Nothing
            MsgBox("Error al realizar la consulta: " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try
            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value

            ' The query runs only when validation returns "0"; otherwise MensajeLocal has already
            ' shown the warning.
            If ValidarConsultar() = "0" Then

                ' OBTENER EL VALOR DE LA RESPUESTA SELECCIONADA
                Dim CodRespuesta As String = CStr(Cbo_Respuesta.SelectedValue)
                ' CStr of a Nothing SelectedValue yields an empty string, so having no selection
                ' falls back to "TODAS".
                If String.IsNullOrEmpty(CodRespuesta) OrElse CodRespuesta = "TODAS" Then
                    CodRespuesta = "TODAS"
                End If

                ' REALIZAR CONSULTA CON EL CÓDIGO SELECCIONADO
                Consultar(CodRespuesta)
                DarFormato()

                Data_Auditoria.Focus()
                Data_Auditoria.Select()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a coloured banner with white text and starts Timer1: red for 10000 ms for Advertencia,
    ''' green for 5000 ms for Exito. Any other Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito ' Mensaje de Operación Exitosa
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
    ''' Returns "0" for a valid range and "1" when the start date is after the end date, comparing
    ''' dates only. For example, a start on the 10th and an end on the 9th gives "1" and a warning,
    ''' while the same day with different times gives "0".
    ''' </summary>
    Private Function ValidarConsultar() As String

        Dim Resultado As String = "0"

        If DateDesde.Value.Date > DateHasta.Value.Date Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Resultado = "1"
            Return Resultado
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Relabels and formats the grid's columns by name; each change is guarded by Contains, so any
    ''' missing column is skipped, and a grid with no columns is left alone.
    ''' </summary>
    Private Sub DarFormato()

        If Not Data_Auditoria.Columns.Count = 0 Then

            If Data_Auditoria.Columns.Contains("CodRespuesta") Then
                Data_Auditoria.Columns("CodRespuesta").HeaderText = "Cód. Resp."
            End If

            If Data_Auditoria.Columns.Contains("MensajeRespuesta") Then
                Data_Auditoria.Columns("MensajeRespuesta").HeaderText = "Mensaje Respuesta"
            End If

            If Data_Auditoria.Columns.Contains("NumSeq") Then
                Data_Auditoria.Columns("NumSeq").HeaderText = "Secuencia"
            End If

            If Data_Auditoria.Columns.Contains("Cedula") Then
                Data_Auditoria.Columns("Cedula").HeaderText = "Cédula / RIF"
            End If

            If Data_Auditoria.Columns.Contains("MontoTransaccion") Then
                Data_Auditoria.Columns("MontoTransaccion").HeaderText = "Monto Transacción"
            End If

            If Data_Auditoria.Columns.Contains("TipoCuenta") Then
                Data_Auditoria.Columns("TipoCuenta").HeaderText = "Tipo Cuenta"
            End If

            If Data_Auditoria.Columns.Contains("TipoTarjeta") Then
                Data_Auditoria.Columns("TipoTarjeta").HeaderText = "Tipo Tarjeta"
            End If

            If Data_Auditoria.Columns.Contains("CodigoAfiliacion") Then
                Data_Auditoria.Columns("CodigoAfiliacion").HeaderText = "Cód. Afiliación"
            End If

            If Data_Auditoria.Columns.Contains("CodigoAdquiriente") Then
                Data_Auditoria.Columns("CodigoAdquiriente").HeaderText = "Cód. Adquirente"
            End If

            If Data_Auditoria.Columns.Contains("VTID") Then
                Data_Auditoria.Columns("VTID").HeaderText = "VTID / Term. Virtual"
            End If

            If Data_Auditoria.Columns.Contains("NumeroReferencia") Then
                Data_Auditoria.Columns("NumeroReferencia").HeaderText = "N° Referencia"
            End If

            If Data_Auditoria.Columns.Contains("NumeroLote") Then
                Data_Auditoria.Columns("NumeroLote").HeaderText = "N° Lote"
            End If

            If Data_Auditoria.Columns.Contains("TipoProducto") Then
                Data_Auditoria.Columns("TipoProducto").HeaderText = "Tipo Producto"
            End If

            If Data_Auditoria.Columns.Contains("FechaTransaccion") Then
                Data_Auditoria.Columns("FechaTransaccion").HeaderText = "Fecha Trans."
            End If

            If Data_Auditoria.Columns.Contains("HoraTransaccion") Then
                Data_Auditoria.Columns("HoraTransaccion").HeaderText = "Hora Trans."
            End If

            If Data_Auditoria.Columns.Contains("FechaRegistro") Then
                Data_Auditoria.Columns("FechaRegistro").HeaderText = "Fecha Reg."
            End If

            If Data_Auditoria.Columns.Contains("HoraRegistro") Then
                Data_Auditoria.Columns("HoraRegistro").HeaderText = "Hora Reg."
            End If

            If Data_Auditoria.Columns.Contains("MontoTransaccion") Then
                With Data_Auditoria.Columns("MontoTransaccion")
                    ' N2 shows two decimals with group separators for the current culture, e.g.
                    ' 1234.5 as 1,234.50 under en-US.
                    .DefaultCellStyle.Format = "N2"
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
            End If

            If Data_Auditoria.Columns.Contains("FechaTransaccion") Then
                ' The "d" and "t" formats take effect only when the cell values are DateTime;
                ' string values display unchanged.
                Data_Auditoria.Columns("FechaTransaccion").DefaultCellStyle.Format = "d"
            End If

            If Data_Auditoria.Columns.Contains("FechaRegistro") Then
                Data_Auditoria.Columns("FechaRegistro").DefaultCellStyle.Format = "d"
            End If

            If Data_Auditoria.Columns.Contains("HoraRegistro") Then
                Data_Auditoria.Columns("HoraRegistro").DefaultCellStyle.Format = "t"
            End If

            If Data_Auditoria.Columns.Contains("HoraTransaccion") Then
                Data_Auditoria.Columns("HoraTransaccion").DefaultCellStyle.Format = "t"
            End If

            If Data_Auditoria.Columns.Contains("MensajeRespuesta") Then
                ' Fill lets the message column take the leftover width, with 200 pixels as a
                ' floor.
                Data_Auditoria.Columns("MensajeRespuesta").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                Data_Auditoria.Columns("MensajeRespuesta").MinimumWidth = 200
            End If

        End If

    End Sub

    ''' <summary>
    ''' Resets both pickers to today and the combo to its first entry, then rebinds the grid to a
    ''' query over a fixed single-day range with an empty code. Tables(0) is read directly, so the
    ''' call needs a result with at least one table.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = DateTime.Today
        DateHasta.Value = DateTime.Today

        Datos = Ws.GetReporteRespuestasMerchant(CDate("1999-01-01"), CDate("1999-01-01"), "")
        Data_Auditoria.DataSource = Datos.Tables(0)
        Cbo_Respuesta.SelectedIndex = 0
        DarFormato()
    End Sub


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Return
        End If

        ' Preparar Datos para Impresión
        Show_Progress(msg_loading, 30)
        ' Reporte names the report and Data_Reporte gets a copy of Datos; Copy duplicates the
        ' structure and rows, so the next Consultar clearing Datos's tables does not empty the
        ' printed data.
        Data_Reporte = Nothing
        Reporte = "Reporte_Respuestas_Merchant"
        Data_Reporte = Datos.Copy

        ' If the report form already exists it is closed and shown again, so My.Forms supplies a
        ' new instance that picks up the new report settings.
        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If

        ' Errors while closing the progress splash are ignored so printing is not interrupted.
        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub
End Class
