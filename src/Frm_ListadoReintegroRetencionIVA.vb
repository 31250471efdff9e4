' Builds a filtered listing of IVA retention refund records and hands it to a shared report viewer
' for printing. The web service call Ws.GetReporteReintegroRetencionIVA takes a register, a date
' range, a status and a lot number, and its first table is bound to Grd_Datos. DarFormato then
' hides every column except a fixed set, formats them and sizes the name column. The field datos
' holds the current result, and the print button copies it. The loaded flag keeps resize events
' from reformatting the grid until Load has bound it once.
Imports DevComponents.Editors.DateTimeAdv
Imports System.Data.SqlClient

Public Class Frm_ListadoReintegroRetencionIVA
    ''' <summary>
    ''' Holds the data set currently bound to the grid. Each accepted query replaces it, and
    ''' printing copies it.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' Together with fechahasta, holds the date range read by the most recent click on Btn_Aceptar.
    ''' </summary>
    Private fechadesde As Date
    Private fechahasta As Date

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' The check counts grid rows rather than rows in datos, so an empty result blocks printing
        ' with a critical message box.
        If Grd_Datos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical)
            Exit Sub
        End If

        ' Shows a progress splash that CerrarSplashRobusto closes once the viewer has been shown.
        Show_Progress(msg_loading, 30)

        ' Reporte and Data_Reporte are shared values that ReportsLaunch reads. Data_Reporte gets a
        ' copy, so a later query that clears the tables of datos leaves the printed data
        ' untouched.
        Data_Reporte = Nothing
        Reporte = "ListadoReintegroRetencionIVA"
        Data_Reporte = datos.Copy

        ' An already open viewer is closed and shown again, so it appears afresh after Reporte and
        ' Data_Reporte have changed.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Any failure while closing the splash is ignored so that printing still counts as done.
        Try
            CerrarSplashRobusto()

        Catch
        End Try

    End Sub

    Private Sub Frm_ListadoReintegroRetencionIVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Both dates start at today, and MaxDate keeps the end date from reaching into the future.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today

        ' With the filter setting on, neither date can be set earlier than the configured date.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' The combos are filled before LimpiarControles, which selects index 0 only when a combo
        ' has items. The grid is formatted before binding.
        LlenarCombo()
        LimpiarControles()
        FormatearGrid(Grd_Datos)

        ' This call with empty filters and 1900-01-01 dates gives the grid the columns that
        ' DarFormato addresses by name.
        datos = Ws.GetReporteReintegroRetencionIVA("", CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        Grd_Datos.DataSource = datos.Tables(0)
        DarFormato()

        ' Set last, so that a Resize raised during Load does not run DarFormato before the grid
        ' has its columns.
        loaded = True
    End Sub

    Private Sub LlenarCombo()

        Try
            Dim Dataset As New DataSet

            'CARGANDO COMBO DE CAJA
            Dataset = Ws.GetCajaSelectAll
            ' A "TODAS" row is inserted at index 0. When it is selected, "TODAS" is the register
            ' value passed to the query.
            Dim lrow As DataRow = Dataset.Tables(0).NewRow()
            lrow("CodCaja") = "TODAS"
            lrow("NomCaja") = "TODAS"
            Dataset.Tables(0).Rows.InsertAt(lrow, 0)
            Cbo_Caja.DataSource = Dataset.Tables(0)
            Cbo_Caja.DisplayMember = Trim(Dataset.Tables(0).Columns("NomCaja").ColumnName)
            Cbo_Caja.ValueMember = Trim(Dataset.Tables(0).Columns("CodCaja").ColumnName)
            Cbo_Caja.SelectedIndex = 0


            ' In this local status table, the empty value means all statuses, "N" means pending
            ' and "P" means processed. The selected value is passed as the status filter.
            Dim StatusDB As New DataTable
            StatusDB.Columns.Add("Value")
            StatusDB.Columns.Add("Display")
            StatusDB.Rows.Add("", "TODOS")
            StatusDB.Rows.Add("N", "Pendiente")
            StatusDB.Rows.Add("P", "Procesado")
            Cbo_Estatus.DataSource = StatusDB
            Cbo_Estatus.DisplayMember = Trim(StatusDB.Columns("Display").ColumnName)
            Cbo_Estatus.ValueMember = Trim(StatusDB.Columns("Value").ColumnName)
            Cbo_Estatus.SelectedIndex = 0



        Catch ex As Exception
            ' A failure here shows the warning banner and can leave a combo unbound.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every filter and rebinds the grid to the same empty-filter query used at load.
    ''' </summary>
    Private Sub LimpiarControles()


        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        If Cbo_Caja.Items.Count > 0 Then Cbo_Caja.SelectedIndex = 0
        If Cbo_Estatus.Items.Count > 0 Then Cbo_Estatus.SelectedIndex = 0

        Txt_NroLote.Text = ""

        FormatearGrid(Grd_Datos)
        datos = Ws.GetReporteReintegroRetencionIVA("", CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        Grd_Datos.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' The exit button clears the screen rather than closing the form.
        LimpiarControles()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Try
            fechadesde = DateDesde.Value
            fechahasta = DateHasta.Value
            ' Equal dates pass this check, so today to today is a valid one-day range. A start
            ' date later than the end date stops the query.
            If fechadesde > fechahasta Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Checks the displayed text, so a register combo with no text is rejected before the
            ' service is called.
            If Cbo_Caja.Text = "" Then
                MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Previous results are dropped only once the new query has returned.
            Dim resultado As DataSet = Ws.GetReporteReintegroRetencionIVA(Cbo_Caja.SelectedValue, fechadesde, fechahasta, Cbo_Estatus.SelectedValue, Txt_NroLote.Text)
            ' If the query threw, control has already gone to the Catch, and the previous grid
            ' contents stay visible.
            If datos.Tables.Count > 0 Then
                datos.Tables.Clear()
            End If
            datos = resultado
            Grd_Datos.DataSource = datos.Tables(0)
            DarFormato()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            Exit Sub
        End Try
    End Sub

    Private Sub DarFormato()

        ' Every column is hidden first, so any column the service adds beyond the 17 shown below
        ' stays invisible. Each of those 17 must exist, or the named access fails.
        For Col As Integer = 0 To Grd_Datos.Columns.Count - 1 Step 1
            Grd_Datos.Columns(Col).Visible = False
        Next

        Grd_Datos.Columns("FechaDoc").Visible = True
        Grd_Datos.Columns("TipoDoc").Visible = True
        Grd_Datos.Columns("NumTicketFiscal").Visible = True
        Grd_Datos.Columns("CodCliente").Visible = True
        Grd_Datos.Columns("NomCliente").Visible = True
        Grd_Datos.Columns("Telefono").Visible = True
        Grd_Datos.Columns("CuentaBanco").Visible = True
        Grd_Datos.Columns("SubTotal").Visible = True
        Grd_Datos.Columns("MontoDescuento").Visible = True
        Grd_Datos.Columns("MontoImpuesto").Visible = True
        Grd_Datos.Columns("PorcRet").Visible = True
        Grd_Datos.Columns("Retencion").Visible = True
        Grd_Datos.Columns("Total").Visible = True
        Grd_Datos.Columns("MontoRetencionADevolver").Visible = True
        Grd_Datos.Columns("Comprobante").Visible = True
        Grd_Datos.Columns("LoteOperacion").Visible = True
        Grd_Datos.Columns("Estatus").Visible = True

        Grd_Datos.Columns("FechaDoc").HeaderText = "Fecha Doc."
        Grd_Datos.Columns("TipoDoc").HeaderText = "Tipo Doc."
        Grd_Datos.Columns("NumTicketFiscal").HeaderText = "Nro. Documento"
        Grd_Datos.Columns("CodCliente").HeaderText = "Rif"
        Grd_Datos.Columns("NomCliente").HeaderText = "Nombre"
        Grd_Datos.Columns("Telefono").HeaderText = "Telefono"
        Grd_Datos.Columns("CuentaBanco").HeaderText = "Nro.Cuenta"
        Grd_Datos.Columns("SubTotal").HeaderText = "SubTotal"
        Grd_Datos.Columns("MontoDescuento").HeaderText = "Descuento"
        Grd_Datos.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Grd_Datos.Columns("PorcRet").HeaderText = "% Ret."
        Grd_Datos.Columns("Retencion").HeaderText = "Retencion Doc."
        Grd_Datos.Columns("Total").HeaderText = "Total"
        Grd_Datos.Columns("MontoRetencionADevolver").HeaderText = "Monto Ret. Reintegrar"
        Grd_Datos.Columns("Comprobante").HeaderText = "Comprobante"
        Grd_Datos.Columns("LoteOperacion").HeaderText = "Lote"
        Grd_Datos.Columns("Estatus").HeaderText = "Estatus"


        ' The six amount columns use VenezuelaFormat with "C2", so their currency symbol and
        ' separators come from that provider. PorcRet uses "N2" with the grid's default
        ' formatting.
        Grd_Datos.Columns("SubTotal").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("Retencion").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("MontoRetencionADevolver").DefaultCellStyle.FormatProvider = VenezuelaFormat

        Grd_Datos.Columns("SubTotal").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("MontoDescuento").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("MontoImpuesto").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("PorcRet").DefaultCellStyle.Format = "N2"
        Grd_Datos.Columns("Retencion").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("Total").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("MontoRetencionADevolver").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("FechaDoc").DefaultCellStyle.Format = "d"


        Grd_Datos.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("PorcRet").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("MontoRetencionADevolver").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Adds up the widths of the visible columns to decide whether the name column should
        ' stretch.
        Dim sum As Integer = Grd_Datos.Columns.OfType(Of DataGridViewColumn).Where(Function(Column) Column.Visible).Select(Function(Column) Column).Sum(Function(c) c.Width)


        ' For example, a 1200-pixel grid with visible columns totalling 1000 makes NomCliente fill
        ' the spare space. If the total were 1400, NomCliente would be fixed at 300 and the grid
        ' would scroll.
        If Grd_Datos.Width > sum Then
            Grd_Datos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Grd_Datos.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Datos.Columns("NomCliente").Width = 300
        End If


    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        ' Pressing Enter in the start date moves focus to the end date, and pressing Enter there
        ' runs the query, so the filter can be used from the keyboard.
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

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds. Any
        ' other type leaves the banner unchanged.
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer on its first tick makes each banner hide only once.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Becomes True only at the end of Load.
    ''' </summary>
    Dim loaded As Boolean = False
    ''' <summary>
    ''' Reformats on each resize so that the fill-or-fixed choice for NomCliente follows the new
    ''' grid width. Errors during this reformatting are swallowed.
    ''' </summary>
    Private Sub Frm_ListadoReintegroRetencionIVA_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If loaded Then
                DarFormato()
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
