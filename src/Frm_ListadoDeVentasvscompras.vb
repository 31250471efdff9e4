''' <summary>
''' Lets the user pick a date range, fetches a sales-versus-cost DataSet for it from the web service
''' held in Globales.Ws, and shows its first table in Grd_Articulos with summed totals in four text
''' boxes. CargarDatos stores the result in DatosListado and then calls DarFormato, which reshapes
''' the grid; Totalizar and Imprimir both read DatosListado rather than the grid. So a reload must
''' come before totals or printing to keep them matching what is on screen. Validation warnings show
''' in a banner that Timer1 hides after five seconds.
''' </summary>
Public Class Frm_ListadoDeVentasvscompras

    Dim DatosListado As New DataSet
    Dim Loaded As Boolean = False


    Private Sub Imprimir()
        Try
            ' An empty grid ends printing before the progress splash or the report form is opened,
            ' so there is nothing to close on this path.
            If Grd_Articulos.Rows.Count = 0 Then
                MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Show_Progress(msg_loading, 30)

            Globales.Data_Reporte = Nothing
            Reporte = "Reporte de Venta Vs Compra"
            ' The report gets its own copy of the DataSet, so a later reload that replaces
            ' DatosListado does not change the data the open report was given.
            Data_Reporte = DatosListado.Copy

            ' When a report form already exists it is closed and shown again, so the report is
            ' reopened with the data just assigned rather than left showing an earlier run.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If

            ' Closing the splash has its own empty handler so that a failure there is not reported
            ' as a printing error.
            Try
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ' The splash is closed here as well, so an error shown below is not left behind the
            ' progress window.
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(String.Format("Error en Imprimir: {0}", ex.Message), vbCritical)
        End Try
    End Sub


    Private Sub Frm_ListadoDeArticulosNoExhibidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        ' Both pickers start on today, and DateHasta cannot go past today, so a range can never
        ' end in the future.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today
        FormatearGrid(Grd_Articulos)
        ' Loads a range that starts and ends on 1900-01-01 before the user has chosen one, which
        ' binds the grid and applies DarFormato on first display; no totals are computed at this
        ' point.
        CargarDatos("1900-01-01", "1900-01-01")
    End Sub

    Private Sub Frm_ListadoDeArticulosNoExhibidos_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' DarFormato looks columns up by name, so it only runs once Load has begun; a resize
            ' raised while the form is still being built is skipped.
            If Loaded Then
                DarFormato()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Dim Fecha1 As Date
        Dim Fecha2 As Date
        Fecha1 = DateDesde.Value
        Fecha2 = DateHasta.Value
        ' An inverted range is rejected with the red banner instead of a dialog, and nothing is
        ' reloaded, so the grid and totals keep their previous values.
        If Fecha2 < Fecha1 Then
            MensajeLocal("La fecha inicial no puede ser mayor que la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        CargarDatos(Fecha1, Fecha2)
        Totalizar()
    End Sub

    Private Sub CargarDatos(FechaI As Date, FechaF As Date)
        Try
            ' The whole DataSet is replaced on every call; DarFormato below needs the bound table
            ' to contain the five named columns.
            DatosListado = Globales.Ws.Get_ReporteDeVentasVsCompras(FechaI, FechaF)
            Grd_Articulos.DataSource = DatosListado.Tables(0)
            DarFormato()
        Catch ex As Exception
            MsgBox(String.Format("Error en CargarDatos: {0}", ex.Message), MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub DarFormato()
        Try

            ' Every column is hidden first, so any extra column the service returns stays out of
            ' view; only the five named below are shown.
            For i = 0 To Grd_Articulos.Columns.Count - 1
                Grd_Articulos.Columns(i).Visible = False
            Next

            Grd_Articulos.Columns("VentaNBs").Visible = True
            Grd_Articulos.Columns("VentaNUSD").Visible = True
            Grd_Articulos.Columns("CostoNBs").Visible = True
            Grd_Articulos.Columns("CostoNUSD").Visible = True
            Grd_Articulos.Columns("porcentaje").Visible = True

            ' DisplayIndex fixes the on-screen order from left to right regardless of the column
            ' order in the source table.
            Grd_Articulos.Columns("VentaNBs").DisplayIndex = 0
            Grd_Articulos.Columns("VentaNUSD").DisplayIndex = 1
            Grd_Articulos.Columns("CostoNBs").DisplayIndex = 2
            Grd_Articulos.Columns("CostoNUSD").DisplayIndex = 3
            Grd_Articulos.Columns("porcentaje").DisplayIndex = 4

            Grd_Articulos.Columns("VentaNBs").HeaderText = "Venta Bs"
            Grd_Articulos.Columns("VentaNUSD").HeaderText = "Venta USD"
            Grd_Articulos.Columns("CostoNBs").HeaderText = "Costo Bs"
            Grd_Articulos.Columns("CostoNUSD").HeaderText = "Costo USD"
            Grd_Articulos.Columns("porcentaje").HeaderText = "Porcentaje %"

            Grd_Articulos.Columns("VentaNBs").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("VentaNUSD").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("CostoNBs").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("porcentaje").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            Grd_Articulos.Columns("VentaNBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("VentaNUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("CostoNBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("CostoNUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Articulos.Columns("porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


            Grd_Articulos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' "C2" formats a value as currency with two decimals using the given provider's symbol
            ' and separators; under USAFormat, 1234.5 would appear as $1,234.50 if that provider
            ' is US-style. The percentage uses "N2", so 12.5 shows as 12.50 with no symbol.
            Grd_Articulos.Columns("VentaNBs").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Grd_Articulos.Columns("VentaNUSD").DefaultCellStyle.FormatProvider = Globales.USAFormat
            Grd_Articulos.Columns("CostoNBs").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Grd_Articulos.Columns("CostoNUSD").DefaultCellStyle.FormatProvider = Globales.USAFormat
            Grd_Articulos.Columns("VentaNBs").DefaultCellStyle.Format = "C2"
            Grd_Articulos.Columns("VentaNUSD").DefaultCellStyle.Format = "C2"
            Grd_Articulos.Columns("CostoNBs").DefaultCellStyle.Format = "C2"
            Grd_Articulos.Columns("CostoNUSD").DefaultCellStyle.Format = "C2"
            Grd_Articulos.Columns("porcentaje").DefaultCellStyle.Format = "N2"
            Dim Total As Integer = (From Col As DataGridViewColumn In Grd_Articulos.Columns Where Col.Visible = True Select Col.Width).Sum
        Catch ex As Exception
            MsgBox(String.Format("Error en DarFormato: {0}", ex.Message), MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub Totalizar()

        Dim TotalVentaBs As Decimal = 0
        Dim TotalVentaUSD As Decimal = 0

        Dim TotalCostoBs As Decimal = 0
        Dim TotalCostoUSD As Decimal = 0
        Dim datatable As EnumerableRowCollection(Of DataRow)
        ' Sums come from DatosListado, not from the grid. Field(Of Decimal) throws on DBNull, so
        ' every row needs a value in each of the four columns, and this method has no handler of
        ' its own.
        datatable = DatosListado.Tables(0).AsEnumerable
        TotalVentaBs = (From S As DataRow In datatable Select S.Field(Of Decimal)("VentaNBs")).Sum()
        TotalVentaUSD = (From S As DataRow In datatable Select S.Field(Of Decimal)("VentaNUSD")).Sum()
        TotalCostoBs = (From S As DataRow In datatable Select S.Field(Of Decimal)("CostoNBs")).Sum()
        TotalCostoUSD = (From S As DataRow In datatable Select S.Field(Of Decimal)("CostoNUSD")).Sum()

        ' Bolívar totals use VenezuelaFormat as the grid does, while dollar totals format with the
        ' en-US culture directly rather than with Globales.USAFormat.
        txt_TotalVentaBs.Text = TotalVentaBs.ToString("C2", VenezuelaFormat)
        txt_TotalVentaUSD.Text = TotalVentaUSD.ToString("C2", System.Globalization.CultureInfo.GetCultureInfo("en-US"))
        txt_TotalCostoBs.Text = TotalCostoBs.ToString("C2", VenezuelaFormat)
        txt_TotalCostoUSD.Text = TotalCostoUSD.ToString("C2", System.Globalization.CultureInfo.GetCultureInfo("en-US"))
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Resets both pickers to today before reloading the placeholder range.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The grid is reloaded and the totals are recomputed from it.
        CargarDatos("1900-01-01", "1900-01-01")
        Totalizar()
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        Imprimir()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, Tipo As Int32)
        ' Only Advertencia and Exito show a banner; any other Tipo value leaves the form
        ' unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' The banner stays up for 5000 ms, after which Timer1_Tick hides it.
                Timer1.Enabled = True
                Timer1.Interval = 5000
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping the timer makes it fire once per message instead of repeating every five
        ' seconds.
        Timer1.Stop()
    End Sub

End Class
