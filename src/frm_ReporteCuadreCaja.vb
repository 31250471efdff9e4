''' <summary>
''' Windows form that asks the Ws service for a cash-reconciliation report over a date range and
''' cash register, shows it in a grid and passes a copy to the ReportsLaunch viewer form. On load it
''' reads the branch from the first parameter row, resets the filters (which runs one query with
''' fixed arguments so the grid is bound and formatted), and fills the register combo. The ds_Datos
''' field links the steps: Consultar replaces it with each result and Imprimir copies it for
''' printing. The public str_ fields hold the branch and the last queried period.
''' </summary>
Public Class frm_ReporteCuadreCaja
    Dim ds_Datos As New DataSet
    Public str_Periodo As String
    Public str_CodSucursal As String
    Public str_Sucursal As String

    Private Sub frm_ReporteCuadreCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetSucursal()
        LimpiarCampos()
        FormatearGrid(dgv_Datos)
        LlenarComboCaja()
    End Sub
    Private Sub GetSucursal()
        Dim dsx As New DataSet
        dsx = Ws.GetParametrizacionesSucursalAll()
        ' Only row 0 is read, and Load has no Try, so an empty parameter table raises an exception
        ' here.
        str_CodSucursal = CStr(dsx.Tables(0).Rows(0)("CodigoSucursal"))
        str_Sucursal = CStr(dsx.Tables(0).Rows(0)("NombreSucursal"))
    End Sub
    Private Sub Consultar(ByVal FechaI As Date, ByVal FechaF As Date, ByVal CodCaja As String)
        Try
            ds_Datos = Ws.GetReporteCuadreCaja(FechaI, FechaF, CodCaja)
            ' Set after the query, so it changes only when the query succeeds.
            str_Periodo = "Del " & CStr(FechaI) & " al " & CStr(FechaF)
            ' Rows.Count is never negative, so any returned table is bound and formatted, even one
            ' with zero rows.
            If ds_Datos.Tables.Count > 0 AndAlso ds_Datos.Tables(0).Rows.Count >= 0 Then
                dgv_Datos.DataSource = ds_Datos.Tables(0)
                DarFormato()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub LimpiarCampos()
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        cmb_Caja.SelectedIndex = -1
        ' This query uses fixed arguments just to bind the grid, so str_Periodo afterwards shows
        ' those 1900 dates.
        Consultar(CDate("1900-01-01"), CDate("1900-01-01"), "zzzzzzz")
    End Sub
    Private Sub Imprimir(ByVal NombreReporte As String)
        Try
            If dgv_Datos.Rows.Count = 0 Then
                MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Show_Progress(msg_loading, 30)

            ' Reporte and the copied data are set before the viewer opens; the copy keeps the
            ' printed data unchanged when a later query replaces ds_Datos.
            Data_Reporte = Nothing
            Reporte = NombreReporte
            Data_Reporte = ds_Datos.Copy

            ' An already open viewer is closed and shown again; My.Forms then creates a new
            ' instance, which reads the current report.
            If My.Forms.ReportsLaunch.Created = False Then
                My.Forms.ReportsLaunch.Show()
            Else
                My.Forms.ReportsLaunch.Close()
                My.Forms.ReportsLaunch.Show()
            End If
            Try
                CerrarSplashRobusto()
            Catch
            End Try
        Catch ex As Exception
            ' The splash is closed before the error message so the progress display does not stay
            ' open behind it.
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "0" or "1" as text; the caller compares it with the number 1 through VB conversion.
    ''' The date check runs first, so only one message is shown.
    ''' </summary>
    Private Function ValidarConsulta() As String
        Dim str_cod As String
        If DateDesde.Value > DateHasta.Value Then
            Mensaje("La fecha de inicio no puede ser mayor a la final", 1)
            str_cod = "0"
        ElseIf cmb_Caja.SelectedIndex = -1 Then
            Mensaje("Debe seleccionar una caja", 1)
            str_cod = "0"
        Else
            str_cod = "1"
        End If
        Return str_cod
    End Function
    Private Sub LlenarComboCaja()
        Dim dsx As New DataSet()
        dsx = Ws.GetCajaSelectAll()
        ' Values fill the columns in table order, so this assumes the code column comes first;
        ' choosing "Todas" sends an empty code to Consultar.
        dsx.Tables(0).Rows.Add("", "Todas")

        cmb_Caja.DataSource = dsx.Tables(0)
        cmb_Caja.DisplayMember = Trim(dsx.Tables(0).Columns("NomCaja").ColumnName)
        cmb_Caja.ValueMember = Trim(dsx.Tables(0).Columns("CodCaja").ColumnName)
        ' No preselection, so ValidarConsulta makes the user pick a register.
        cmb_Caja.SelectedIndex = -1
    End Sub
    Private Sub DarFormato()
        ' A missing column gives Nothing here and throws; Consultar's Catch shows that message.
        dgv_Datos.Columns("CodCaja").HeaderText = "CodCaja"
        dgv_Datos.Columns("NomCaja").HeaderText = "Caja"
        dgv_Datos.Columns("Cliente").HeaderText = "Cliente"
        dgv_Datos.Columns("Nfactura").HeaderText = "N° Factura"
        dgv_Datos.Columns("Fecha").HeaderText = "Fecha"
        dgv_Datos.Columns("Tasa").HeaderText = "Tasa"
        dgv_Datos.Columns("NTransaccion").HeaderText = "NTransaccion"
        dgv_Datos.Columns("NTransaccionUSD").HeaderText = "NTransaccion USD"
        dgv_Datos.Columns("FormadePagoIGTF").HeaderText = "Forma de Pago IGTF"
        dgv_Datos.Columns("FormadePago").HeaderText = "Forma de Pago"
        dgv_Datos.Columns("MontoUsd").HeaderText = "Monto"
        dgv_Datos.Columns("ComentarioUSD").HeaderText = "Moneda"
        dgv_Datos.Columns("CodCaja").Visible = False
        dgv_Datos.Columns("ComentarioUSD").Visible = False

        ' N2 shows two decimals, for example 1234.5 as 1,234.50 in the current culture; d is the
        ' short date.
        dgv_Datos.Columns("MontoUsd").DefaultCellStyle.Format = "N2"
        dgv_Datos.Columns("Tasa").DefaultCellStyle.Format = "N2"
        dgv_Datos.Columns("Fecha").DefaultCellStyle.Format = "d"

        dgv_Datos.Columns("MontoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgv_Datos.Columns("Tasa").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgv_Datos.Columns("NomCaja").Width = 60
        dgv_Datos.Columns("Nfactura").Width = 70
        dgv_Datos.Columns("Fecha").Width = 70
        dgv_Datos.Columns("Tasa").Width = 60
        dgv_Datos.Columns("ComentarioUSD").Width = 60
    End Sub
    '--- BOTONES
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If ValidarConsulta() = 1 Then
            Consultar(DateDesde.Value, DateHasta.Value, CStr(cmb_Caja.SelectedValue))
        End If
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        Imprimir("Reporte_CuadreCaja")
    End Sub
End Class
