' Lists cash-count results per payment method for shift closings, fetched from the Ws service for
' a date range and shown in Grd_Cierres. Load and Btn_Salir run Consultar with 1900-01-01 for both
' bounds. Btn_Aceptar first validates the pickers' range and records Periodo, then queries with
' rb_FechaCierre.Checked as the closing-date flag. Consultar stores the result in DatosCabecera,
' binds its first table and calls DarFormato, which decides which columns show and how each row's
' amounts are formatted; resizing the form reruns DarFormato. Btn_Imprimir hands a copy of
' DatosCabecera to ReportsLaunch through Reporte and Data_Reporte.
Imports BELRINIA.Globales

Public Class Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado
    ''' <summary>
    ''' Last result from Consultar, cleared by Btn_Aceptar before a new query and copied by
    ''' Btn_Imprimir, so printing uses the data the grid was last bound to.
    ''' </summary>
    Dim DatosCabecera As New DataSet
    Dim FechaInicio As Date
    Dim FechaFinal As Date
    ''' <summary>
    ''' Text of the last accepted range, built from the pickers' formatted Text; Load and Btn_Salir
    ''' do not set it.
    ''' </summary>
    Public Periodo As String
    Public Moneda As String = ""
    ''' <summary>
    ''' Set at the start of Load so Resize reformats only once the form has loaded; nothing resets
    ''' it.
    ''' </summary>
    Dim Loaded As Boolean = False


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Grd_Cierres.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Refuses an empty grid, then shows progress and assigns Reporte and Data_Reporte before
        ' ReportsLaunch is shown; an already created ReportsLaunch is closed and shown again.
        Show_Progress(msg_loading, 30)
        Dim ReporteData As New DataSet
        ' Copy duplicates structure and rows, so clearing DatosCabecera in a later Btn_Aceptar
        ' does not touch the data handed to the report.
        ReporteData = DatosCabecera.Copy


        Data_Reporte = Nothing
        Reporte = "Listado_DenominacionesCierreTurnoAgrupado"
        Data_Reporte = ReporteData.Copy
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Any error while closing the splash is ignored so the handler still finishes quietly.
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaded = True
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' MaxDate blocks future dates; with FiltroSENIAT on, both pickers also cannot go before
        ' FechaFiltroSENIAT.
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        ' The first query ignores the pickers and passes 1900-01-01 for both bounds in
        ' closing-date mode.
        Consultar(CDate("1900-01-01"), CDate("1900-01-01"), True)
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Does not close the form: it resets both pickers to today and reruns the same query as
        ' Load.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Consultar(CDate("1900-01-01"), CDate("1900-01-01"), True)
    End Sub


    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Try
            FechaInicio = DateDesde.Value
            FechaFinal = DateHasta.Value

            ' Only a start after the end is rejected; equal dates, such as today to today, pass.
            ' The warning goes to the inline banner, not a dialog.
            If (FechaInicio > FechaFinal) Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Dropped only after validation, so a rejected range leaves DatosCabecera matching
            ' the grid.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If

            Periodo = "Desde " & DateDesde.Text & " Hasta " & DateHasta.Text
            Consultar(FechaInicio, FechaFinal, rb_FechaCierre.Checked)
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub Consultar(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal PorFechaCierre As Boolean)
        Try
            ' A failed service call empties the grid and reports the error to the user.
            DatosCabecera = Ws.GetListadoCierreDeTurnoFormaPagoAgrupado(FechaDesde, FechaHasta, PorFechaCierre)

            ' Order matters: DarFormato addresses columns by name, so it runs after the table is
            ' bound; an exception from it, for example a missing VueltosOM column, lands in the
            ' same catch and clears the grid.
            Grd_Cierres.DataSource = DatosCabecera.Tables(0)
            Grd_Cierres.Update()
            Call FormatearGrid(Grd_Cierres)

            DarFormato()

            PosicionarCursorEnGrilla()

        Catch ex As Exception
            Grd_Cierres.DataSource = Nothing
            ' Keeps DatosCabecera non-null so Btn_Aceptar can still read its Tables afterwards.
            If DatosCabecera Is Nothing Then DatosCabecera = New DataSet
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub PosicionarCursorEnGrilla()
        Grd_Cierres.Focus()
        Grd_Cierres.Select()

    End Sub
    Private Sub DarFormato()

        ' Every column is hidden first and only six are shown again, so any extra column from the
        ' service stays hidden; headers and providers are still set on the hidden Teorico, Arqueo
        ' and Diferencia.
        For Col As Integer = 0 To Grd_Cierres.ColumnCount - 1
            Grd_Cierres.Columns(Col).Visible = False
        Next

        Grd_Cierres.Columns("FechaCierre").Visible = True
        Grd_Cierres.Columns("FormaPago").Visible = True
        Grd_Cierres.Columns("TasaDeCambio").Visible = True
        Grd_Cierres.Columns("TeoricoOM").Visible = True
        Grd_Cierres.Columns("ArqueoOM").Visible = True
        Grd_Cierres.Columns("DiferenciaOM").Visible = True

        Grd_Cierres.Columns("FechaCierre").HeaderText = "Fecha"
        Grd_Cierres.Columns("FormaPago").HeaderText = "Medio de Pago"
        Grd_Cierres.Columns("TasaDeCambio").HeaderText = "Tasa de Cambio"

        Grd_Cierres.Columns("Teorico").HeaderText = "Recaudado"
        Grd_Cierres.Columns("Arqueo").HeaderText = "Declarado"
        Grd_Cierres.Columns("Diferencia").HeaderText = "Diferencia"

        Grd_Cierres.Columns("TeoricoOM").HeaderText = "Recaudado OM"
        Grd_Cierres.Columns("ArqueoOM").HeaderText = "Declarado OM"
        Grd_Cierres.Columns("DiferenciaOM").HeaderText = "Diferencia OM"

        Grd_Cierres.Columns("Teorico").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Cierres.Columns("Arqueo").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Cierres.Columns("Diferencia").DefaultCellStyle.FormatProvider = VenezuelaFormat

        ' Each row gets its own provider for the OM amounts, chosen by FormaPago compared in upper
        ' case, so "dolares" and "DOLARES" both match. The cell provider overrides the column
        ' default and combines with C2 below: 1234.5 shows as $1,234.50 under en-US, with the euro
        ' sign under fr-FR, and any unlisted method uses VenezuelaFormat. The placeholder new row
        ' is skipped.
        For Each Row As DataGridViewRow In Grd_Cierres.Rows
            If Not Row.IsNewRow Then
                Dim CellValue = Row.Cells("FormaPago").Value
                If CellValue IsNot Nothing AndAlso Not IsDBNull(CellValue) Then
                    Dim FormaPagoValue As String = CellValue.ToString().ToUpper()

                    Select Case FormaPagoValue
                        Case "Dolares".ToUpper(),
                             "Transferencia USD".ToUpper(),
                             "Transferencia Merchant".ToUpper(),
                             "Cashea".ToUpper()
                            Row.Cells("TeoricoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
                            Row.Cells("ArqueoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
                            Row.Cells("DiferenciaOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
                            Row.Cells("VueltosOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")

                        Case "Euros".ToUpper()
                            Row.Cells("TeoricoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")
                            Row.Cells("ArqueoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")
                            Row.Cells("DiferenciaOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")
                            Row.Cells("VueltosOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("fr-FR")

                        Case "Pesos".ToUpper()
                            Row.Cells("TeoricoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("es-CO")
                            Row.Cells("ArqueoOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("es-CO")
                            Row.Cells("DiferenciaOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("es-CO")
                            Row.Cells("VueltosOM").Style.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("es-CO")

                        Case Else
                            Row.Cells("TeoricoOM").Style.FormatProvider = VenezuelaFormat
                            Row.Cells("ArqueoOM").Style.FormatProvider = VenezuelaFormat
                            Row.Cells("DiferenciaOM").Style.FormatProvider = VenezuelaFormat
                            Row.Cells("VueltosOM").Style.FormatProvider = VenezuelaFormat

                    End Select
                End If
            End If
        Next


        ' "d" shows the short date using the current culture, since no provider is set on this
        ' column.
        Grd_Cierres.Columns("FechaCierre").DefaultCellStyle.Format = "d"

        For Each columnName In {"TasaDeCambio", "Teorico", "Arqueo", "Diferencia", "TeoricoOM", "ArqueoOM", "DiferenciaOM"}
            ' C2 is currency with two decimals in each cell's provider, so TasaDeCambio uses the
            ' current culture, Teorico, Arqueo and Diferencia use VenezuelaFormat, and the OM
            ' columns use the row's culture.
            Grd_Cierres.Columns(columnName).DefaultCellStyle.Format = "C2"
            Grd_Cierres.Columns(columnName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        Grd_Cierres.Columns("FormaPago").Width = 200

        ' If the visible widths overflow the grid, FormaPago keeps a fixed 200; otherwise it fills
        ' the leftover space. For example, visible columns totalling 900 in an 800-wide grid keep
        ' the fixed 200.
        If Grd_Cierres.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible). _
       Select(Function(Col) Col.Width). _
       Sum() > Grd_Cierres.Width Then
            Grd_Cierres.Columns("FormaPago").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Cierres.Columns("FormaPago").Width = 200
        Else
            Grd_Cierres.Columns("FormaPago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If


    End Sub

    ''' <summary>
    ''' Shows the Mensaje banner with Etiqueta's text, red for ten seconds on Advertencia and green
    ''' for five on Exito; any other Tipo does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping on the first tick makes the banner one-shot; the next MensajeLocal call
        ' restarts the timer.
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Reformats on each resize after loading so FormaPago's fixed or fill sizing follows
            ' the new width; any error, such as columns not yet bound, is swallowed.
            If Loaded Then
                Call DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
