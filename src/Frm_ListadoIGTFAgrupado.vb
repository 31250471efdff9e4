''' <summary>
''' Lists IGTF payments grouped by payment method for a date range and a cash register, using the
''' web service Ws, shows totals in Bs, USD and COP, and hands the result to the report viewer. Load
''' fills both register combos and binds a first result so the grid has columns. Aceptar queries
''' with the chosen dates and register, rebinds the grid, reapplies DarFormato and recomputes the
''' totals. Imprimir copies the current dataset into the shared Data_Reporte and opens
''' ReportsLaunch. The two combos are kept on the same index, so picking a name also picks its
''' register.
''' </summary>
Public Class Frm_ListadoIGTFAgrupado
    ''' <summary>
    ''' Holds the last result from Ws; each query replaces it, and Imprimir copies it for the
    ''' report.
    ''' </summary>
    Dim datos As New DataSet

    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ' Checks the grid's rows rather than the dataset, so nothing is printed while the grid has
        ' no rows.
        If Data_Auditoria.Rows().Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical)
        Else
            Show_Progress(msg_loading, 30)

            Data_Reporte = Nothing
            ' Copy gives the report its own DataSet, so later queries that clear datos do not
            ' empty the report's data.
            Data_Reporte = datos.Copy

            Reporte = "IGTF_AgrupadoFpago"

            ' Closing an open instance before Show makes the default form instance be created
            ' again instead of only reactivating the existing window.
            If Not My.Forms.ReportsLaunch.Created Then
                My.Forms.ReportsLaunch.Show()
            Else
                My.Forms.ReportsLaunch.Close()
                My.Forms.ReportsLaunch.Show()

            End If

            ' Errors while closing the splash are ignored so they cannot interrupt printing.
            Try
                CerrarSplashRobusto()

            Catch ex As Exception

            End Try


            Try
                CerrarSplashRobusto()

            Catch ex As Exception

            End Try

        End If
    End Sub
    Private Sub Frm_ListadoIGTFAgrupado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today()
        DateHasta.Value = Date.Today()


        ' Future dates cannot be picked, and with FiltroSENIAT on, neither date can go before the
        ' configured date.
        DateHasta.MaxDate = Date.Today()

        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If


        If ConfigPOS.Interfaces.VisibleCOP = False Then
            txt_COP.Visible = False
            Lbl_TCOP.Visible = False
        End If

        llenarcombo()
        ' Index 0 is "TODAS"; the SelectedIndexChanged handler moves cbo_caja to index 0 as well.
        cbo_nombre.SelectedIndex = 0

        ' Queries the single day 1900-01-01 with no register filter so the grid has its columns,
        ' which DarFormato needs, before any search.
        datos = Ws.Get_ReportePagosIGTFAgrupadoFormapago(CDate("1900-01-01"), CDate("1900-01-01"), "")

        Data_Auditoria.DataSource = datos.Tables(0)

        DarFormato()
    End Sub
    Private Sub llenarcombo()
        Dim ds As New DataSet
        ds = Ws.GetCajaSelectAll
        ' Both combos get the same entries in the same order: index 0 "TODAS", index 1 "AGRUPADO",
        ' then one entry per register row, with column 0 going to cbo_caja and column 1 to
        ' cbo_nombre.
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")

        cbo_caja.Items.Add("AGRUPADO")
        cbo_nombre.Items.Add("AGRUPADO")


        For i = 0 To ds.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(ds.Tables(0).Rows(i)(0))
            cbo_nombre.Items.Add(ds.Tables(0).Rows(i)(1))
        Next

    End Sub
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()

        Data_Auditoria.DataSource = Nothing
        cbo_nombre.SelectedIndex = 0
        ' Resets the total boxes to zero in comma-decimal text; the grid is then rebound to the
        ' 1900-01-01 result as on Load.
        txt_COP.Text = "0,00"
        Txt_USD.Text = "0,00"
        Txt_bs.Text = "0,00"

        datos = Ws.Get_ReportePagosIGTFAgrupadoFormapago(CDate("1900-01-01"), CDate("1900-01-01"), "")

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        Dim cajaSeleccionada As String = ObtenerCajaSeleccionada()

        datos = Ws.Get_ReportePagosIGTFAgrupadoFormapago(fecha1, fecha2, cajaSeleccionada)
        Data_Reporte = datos.Copy

        Data_Auditoria.DataSource = datos.Tables(0)

        DarFormato()
        totalizarOM()
        totalizarBs()

    End Sub

    Private Function ObtenerCajaSeleccionada() As String
        ' "TODAS" becomes an empty string, which is what Load and Salir also pass for no register
        ' filter; "AGRUPADO" and register names are passed as they are.
        Return If(cbo_caja.Text = "TODAS", "", cbo_caja.Text)
    End Function

    Public Sub DarFormato()
        ' Relies on a fixed column order: 0 register, 2 invoice date, 3 payment method, 4 amount,
        ' 5 USD, 6 COP. A result with fewer than seven columns makes these lookups throw.
        Data_Auditoria.Columns(1).Visible = False
        If ConfigPOS.Interfaces.VisibleCOP = False Then
            Data_Auditoria.Columns(6).Visible = False
        End If
        ' With "TODAS" or "AGRUPADO" selected, the register column is hidden.
        If cbo_caja.Text = "TODAS" Or cbo_caja.Text = "AGRUPADO" Then
            Data_Auditoria.Columns(0).Visible = False
        End If

        Data_Auditoria.Columns(0).HeaderText = "Caja"
        Data_Auditoria.Columns(2).HeaderText = "Fecha factura"
        Data_Auditoria.Columns(3).HeaderText = "Forma de pago"
        Data_Auditoria.Columns(4).HeaderText = "Monto"
        Data_Auditoria.Columns(5).HeaderText = "Monto USD"
        Data_Auditoria.Columns(6).HeaderText = "Monto COP"


        Data_Auditoria.Columns(2).DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns(4).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(5).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(6).DefaultCellStyle.Format = "N2"


        Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub

    Private Sub totalizarOM()
        Dim Total As Decimal = 0
        Dim total_cop As Decimal = 0
        For Reg = 0 To Data_Auditoria.RowCount - 1

            ' Sums the bound grid rows with Val. For example, USD cells of 10.5 and 4.5 give 15,
            ' shown with two decimals.
            Total = Total + Val(Data_Auditoria.Rows(Reg).Cells(5).Value)
            total_cop = total_cop + Val(Data_Auditoria.Rows(Reg).Cells(6).Value)
        Next
        Txt_USD.Text = FormatNumber(Total, 2)
        txt_COP.Text = FormatNumber(total_cop, 2)
    End Sub
    Private Sub totalizarBs()
        Dim Total As Decimal = 0
        For Reg = 0 To Data_Auditoria.RowCount - 1
            Total = Total + Val(Data_Auditoria.Rows(Reg).Cells(4).Value)
        Next
        Txt_bs.Text = FormatNumber(Total, 2)

    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        ' Enter moves from either combo to DateDesde, then to DateHasta, and from there it runs
        ' the search; Handled stops the key's default handling.
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Works because both combos were filled in the same order, so equal indexes refer to the
        ' same register.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex

    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub


End Class
