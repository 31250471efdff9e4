' Shows the active promotions in the header grid and, for the selected promotion, its articles in
' the detail grid, both fetched through Ws as DataSets. DatosCabecera and DatosLinea hold the
' current data and are bound to Grd_Promos and Grd_PromosDetalle. Each time the header selection
' changes, the detail is fetched again using that row's CodPromo and CodGrupoPromo. Printing
' copies the header data into Data_Reporte, sets Reporte and then opens ReportsLaunch. Status
' messages appear in a coloured panel that Timer1 hides after a set time.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Public Class Frm_ListadoPromocionesActivas
    ''' <summary>
    ''' Header DataSet; its first table is the data source of Grd_Promos.
    ''' </summary>
    Dim DatosCabecera As New DataSet
    ''' <summary>
    ''' Detail DataSet for the selected promotion; its first table is the data source of
    ''' Grd_PromosDetalle.
    ''' </summary>
    Dim DatosLinea As New DataSet

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' With no rows the method exits before the progress indicator is shown, so there is
        ' nothing to close.
        If Grd_Promos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Dim DataRep As New DataSet
        DataRep = DatosCabecera.Copy

        ' Reporte and Data_Reporte are set before ReportsLaunch is shown. Data_Reporte gets its
        ' own copy, so later reloads of DatosCabecera leave it unchanged.
        Data_Reporte = Nothing 'liberando memoria de var publica
        Reporte = "Listado_PromocionesActivas"
        Data_Reporte = DataRep.Copy
        ' An instance that already exists is closed and shown again, not just brought forward.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        ' Errors from closing the splash are ignored so they never block the report.
        Try
            CerrarSplashRobusto()
        Catch

        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call FormatearGrid(Grd_Promos)
        ' Only the header is loaded here. The detail grid is filled by Grd_Promos_SelectionChanged
        ' when the selection changes.
        DatosCabecera = Ws.GetListadoPromocionesActivas
        Grd_Promos.DataSource = DatosCabecera.Tables(0)
        DarFormato()
        PosicionarCursorEnGrilla()
    End Sub
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        Call FormatearGrid(Grd_Promos)
        DatosCabecera = Ws.GetListadoPromocionesActivas
        Grd_Promos.DataSource = DatosCabecera.Tables(0)
        DarFormato()

        Call FormatearGrid(Grd_PromosDetalle)
        ' Empty codes are passed, so the detail is reloaded without a selected promotion.
        DatosLinea = Ws.GetListadoPromocionesActivasDetalle("", "")
        Grd_PromosDetalle.DataSource = DatosLinea.Tables(0)
        DarFormatoLinea()

        PosicionarCursorEnGrilla()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Try
            ' The old tables are emptied before the DataSet reference is replaced by the new
            ' result.
            If DatosCabecera.Tables.Count > 0 Then
                DatosCabecera.Tables.Clear()
                DatosCabecera.Clear()
            End If
            DatosCabecera = Ws.GetListadoPromocionesActivas
            Grd_Promos.DataSource = DatosCabecera.Tables(0)
            Grd_Promos.Update()
            DarFormato()
            PosicionarCursorEnGrilla()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub
    Private Sub PosicionarCursorEnGrilla()
        Grd_Promos.Focus()
        Grd_Promos.Select()
    End Sub
    Private Sub DarFormato()
        ' Every column is hidden first, so only the seven named below show. Each of those names
        ' must exist in the table.
        For I As Integer = 0 To Grd_Promos.ColumnCount - 1
            'Dejar invisible todas las columnas
            Grd_Promos.Columns.Item(I).Visible = False
        Next
        Grd_Promos.Columns.Item("CodPromo").Visible = True
        Grd_Promos.Columns.Item("Descripcion").Visible = True
        Grd_Promos.Columns.Item("FechaInicio").Visible = True
        Grd_Promos.Columns.Item("FechaFin").Visible = True
        Grd_Promos.Columns.Item("HoraInicio").Visible = True
        Grd_Promos.Columns.Item("HoraFin").Visible = True
        Grd_Promos.Columns.Item("DiasValidos").Visible = True
        Grd_Promos.Columns.Item("CodPromo").HeaderText = "Cod.Promoción"
        Grd_Promos.Columns.Item("Descripcion").HeaderText = "Nombre"
        Grd_Promos.Columns.Item("FechaInicio").HeaderText = "Fecha de Inicio"
        Grd_Promos.Columns.Item("FechaFin").HeaderText = "Fecha de Finalización"
        Grd_Promos.Columns.Item("HoraInicio").HeaderText = "Hora de Inicio"
        Grd_Promos.Columns.Item("HoraFin").HeaderText = "Hora de Finalización"
        Grd_Promos.Columns.Item("DiasValidos").HeaderText = "Dias Validos"

        ' "d" and "t" are the standard short date and short time formats of the current culture.
        Grd_Promos.Columns("FechaInicio").DefaultCellStyle.Format = "d"
        Grd_Promos.Columns("FechaFin").DefaultCellStyle.Format = "d"

        Grd_Promos.Columns("HoraInicio").DefaultCellStyle.Format = "t"
        Grd_Promos.Columns("HoraFin").DefaultCellStyle.Format = "t"

        Grd_Promos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Advertencia shows red for 10000 ms and Exito shows green for 5000 ms. Any other Tipo
        ' does nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                'El mensaje de error permanece por 10 segundos
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 1000 * 10
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Info
                '5 segundos
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 1000 * 5
                Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping on the first tick makes the timer fire only once per message.
        Timer1.Stop()
    End Sub

    Private Sub Grd_Promos_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd_Promos.SelectionChanged
        Try
            ' When no cell is current, this throws, and the Catch branch below loads the detail
            ' with empty codes.
            Dim i As Integer = Grd_Promos.CurrentCell.RowIndex
            If DatosLinea.Tables.Count > 0 Then
                DatosLinea.Tables.Clear()
            End If
            DatosLinea = Ws.GetListadoPromocionesActivasDetalle(CStr(Grd_Promos.Rows(i).Cells("CodPromo").Value), CStr(Grd_Promos.Rows(i).Cells("CodGrupoPromo").Value))
            Grd_PromosDetalle.DataSource = DatosLinea.Tables(0)
            Call FormatearGrid(Grd_PromosDetalle)
            DarFormatoLinea()

        Catch ex As Exception
            ' A current cell means the fetch itself failed. The detail grid is then unbound and a
            ' red message shows for 10 seconds.
            If Grd_Promos.CurrentCell IsNot Nothing Then
                Grd_PromosDetalle.DataSource = Nothing
                MensajeLocal("Error: " & ex.Message, Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            Try
                Call FormatearGrid(Grd_PromosDetalle)
                DatosLinea = Ws.GetListadoPromocionesActivasDetalle("", "")
                Grd_PromosDetalle.DataSource = DatosLinea.Tables(0)
                DarFormatoLinea()
            Catch

            End Try

        End Try
    End Sub
    Sub DarFormatoLinea()
        ' Same pattern as DarFormato: every column is hidden, then CodArticulo and NomArticulo are
        ' shown, so both must exist.
        For I As Integer = 0 To Grd_PromosDetalle.ColumnCount - 1
            'Dejar invisible todas las columnas
            Grd_PromosDetalle.Columns.Item(I).Visible = False
        Next
        Grd_PromosDetalle.Columns.Item("CodArticulo").Visible = True
        Grd_PromosDetalle.Columns.Item("NomArticulo").Visible = True

        Grd_PromosDetalle.Columns.Item("CodArticulo").HeaderText = "Cod. Articulo"
        Grd_PromosDetalle.Columns.Item("NomArticulo").HeaderText = "Descripción"
        Grd_PromosDetalle.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub


End Class
