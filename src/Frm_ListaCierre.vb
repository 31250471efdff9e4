' Lists cash register closings for a register code and date range, and opens a closing report for
' the row the user picks. On load the form fills the register combos and runs DarFormato to bind
' and format the grid before any search. Btn_Aceptar replaces the shared datos set with the search
' result. Btn_Imprimir reads key columns from the chosen row, fetches the closing and its
' breakdown, and fills Data_Reporte, Data_Reporte2 and Reporte before showing ReportsLaunch.
Imports ClosedXML.Excel

Public Class Frm_ListaCierre
    Dim datos As New DataSet
    Dim fechadesde, fechahasta, fecha1, fecha2 As Date
    Dim str_CodApertura As String
    Dim str_CodCaja As String
    Public str_CodSucursal As String
    Public str_Sucursal As String
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count() <> 0 Then
            Dim fila As Integer

            ' With a single row, row 0 is used directly instead of reading CurrentCell.
            If Data_Auditoria.Rows.Count = 1 Then
                fila = 0
            Else
                fila = Data_Auditoria.CurrentCell.RowIndex
            End If

            Show_Progress(msg_loading, 30)
                Data_Reporte = Nothing
                Reporte = "CIERRE"

                Dim DatosCierre As New DataSet
                ' Columns 4 and 5 are hidden in the grid but still hold the keys passed here,
                ' along with the closing number in column 0.
                DatosCierre = Ws.GetCierreCajaSelect(Data_Auditoria.Rows(fila).Cells(0).Value, Data_Auditoria.Rows(fila).Cells(5).Value, Data_Auditoria.Rows(fila).Cells(4).Value)
                Data_Reporte = DatosCierre.Copy
                    Dim DatosDesglose As New DataSet
                Data_Reporte2 = Nothing
                ' If the breakdown query fails, DatosDesglose stays the empty DataSet and the report
                ' opens with no breakdown instead of stopping.
                Try
                    ' The breakdown query takes column 4 first and then column 5, the reverse of
                    ' the order used in the closing query above.
                    DatosDesglose = Ws.GetReporteCierreCajaDesglose(Data_Auditoria.Rows(fila).Cells(4).Value, Data_Auditoria.Rows(fila).Cells(5).Value)
                Catch
                End Try
                Data_Reporte2 = DatosDesglose.Copy

                ' A report window that was already created is closed and shown again, not just
                ' shown.
                If Not ReportsLaunch.Created Then
                    ReportsLaunch.Show()
                Else
                    ReportsLaunch.Close()
                    ReportsLaunch.Show()
                End If

                ' Any error while closing the splash is ignored, so the report window stays open.
                Try
                    CerrarSplashRobusto()
                Catch
                End Try
        End If
    End Sub

    Private Sub GetSucursal()
        Dim ds As New DataSet
        ' Only the first row of the branch settings is read; an empty table makes Rows(0) throw.
        ds = Ws.GetParametrizacionesSucursalAll
        str_CodSucursal = ds.Tables(0).Rows(0)("CodigoSucursal")
        str_Sucursal = ds.Tables(0).Rows(0)("NombreSucursal")
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' End dates after today cannot be picked.
        DateHasta.MaxDate = Date.Today

        ' When FiltroSENIAT is set, neither picker can go before FechaFiltroSENIAT.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        llenarcombo()
        DarFormato()

    End Sub

    ''' <summary>
    ''' Each row adds its code (column 0) and its name (column 1) at the same index in the two
    ''' combos, which the SelectedIndexChanged handlers rely on to keep them paired.
    ''' </summary>
    Private Sub llenarcombo()
        Dim ds As New DataSet
        Dim i As Integer
        ds = Ws.GetCajaSelectAll

        For i = 0 To ds.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(ds.Tables(0).Rows(i)(0))
            cbo_nombre.Items.Add(ds.Tables(0).Rows(i)(1))
        Next
    End Sub

    ''' <summary>
    ''' Resets the filters and clears the grid; the form stays open.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Data_Auditoria.DataSource = Nothing
        cbo_caja.Text = ""
        cbo_nombre.Text = ""
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        ' cbo_caja.Text is sent as typed, so a code missing from the list is also queried. The
        ' last argument tells the query whether rb_FechaCierre is checked.
        datos = Ws.GetListadoCierresFecha(cbo_caja.Text, fechadesde, fechahasta, rb_FechaCierre.Checked)
        Data_Auditoria.DataSource = datos.Tables(0)
        Data_Auditoria.Columns(4).Visible = False
        Data_Auditoria.Columns(5).Visible = False
        Data_Auditoria.Columns(0).HeaderText = "N° Cierre"
        Data_Auditoria.Columns(1).HeaderText = "Fecha"
        Data_Auditoria.Columns(2).HeaderText = "Total"
        Data_Auditoria.Columns(3).HeaderText = "Caja"

        ' "c" formats the total as currency in the current culture.
        Data_Auditoria.Columns(2).DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus from the register to the start date, then to the end date, and
    ''' then runs the search.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub cbo_caja_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_caja.SelectedIndexChanged
        ' ComboBox raises SelectedIndexChanged only when the index really changes, so this handler
        ' and the one for cbo_nombre stop after a single round trip.
        cbo_nombre.SelectedIndex = cbo_caja.SelectedIndex
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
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

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub
    Public Sub DarFormato()
        ' Both dates are 01/01/1990, so day and month read the same whatever the culture. The call
        ' returns the result columns, which fixes the grid layout before the first search.
        datos = Ws.GetListadoCierresFecha("0001", CDate("01/01/1990"), CDate("01/01/1990"), True)
        Data_Auditoria.DataSource = datos.Tables(0)
        Data_Auditoria.Columns(4).Visible = False
        Data_Auditoria.Columns(5).Visible = False

        Data_Auditoria.Columns(0).HeaderText = "N° Cierre"
        Data_Auditoria.Columns(1).HeaderText = "Fecha"
        Data_Auditoria.Columns(2).HeaderText = "Total"
        Data_Auditoria.Columns(3).HeaderText = "Caja"

        ' These alignments are set only here, so later searches keep them only if the columns are
        ' rebuilt the same way.
        Data_Auditoria.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(2).DefaultCellStyle.Format = "c"

        Data_Auditoria.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

End Class
