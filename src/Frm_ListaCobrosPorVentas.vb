''' <summary>
''' Collections per sale document between two dates, shown in the grid and printed through
''' ReportsLaunch.
''' </summary>
Public Class Frm_ListaCobrosPorVentas
    Dim datos As New DataSet

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' AllowUserToAddRows is False, so the count holds only data rows.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado_CobrosPorDocumento"
        Data_Reporte = datos.Copy

        ' Closing and showing again brings the report form back up with the new Reporte and
        ' Data_Reporte.
        If ReportsLaunch.Created = True Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_ListaCobrosPorVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today

        ' When enabled, neither picker can go before FechaFiltroSENIAT.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If DateDesde.Value.Date > DateHasta.Value.Date Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        End If

        datos = Ws.GetListadoCobrosPorDocumento(DateDesde.Value.Date, DateHasta.Value.Date)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Amount columns are right-aligned with two decimals; the last column fills the spare width.
    ''' </summary>
    Private Sub DarFormato()
        For Each Columna As DataGridViewColumn In Data_Auditoria.Columns
            If Columna.ValueType Is GetType(Decimal) OrElse Columna.ValueType Is GetType(Double) Then
                Columna.DefaultCellStyle.Format = "N2"
                Columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        Next
        If Data_Auditoria.Columns.Count > 0 Then
            Data_Auditoria.Columns(Data_Auditoria.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
End Class
