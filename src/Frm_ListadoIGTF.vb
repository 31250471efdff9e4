''' <summary>
''' Shows payment records from the web service's IGTF payment report in a grid, filtered by date
''' range, cash register and payment method, and hands the result to the shared report viewer for
''' printing. On load and on reset the grid is bound to a query with placeholder dates, so its
''' columns exist before DarFormato sets them by position 0 to 15. The accept button runs the real
''' query, stores a copy in the shared Data_Reporte, formats the grid and then sums the amount
''' columns into the total boxes. The print button reuses the dataset held in datos.
''' </summary>
Public Class Frm_ListadoIGTF
    ''' <summary>
    ''' Holds the last result from the web service. The grid binds to its first table and printing
    ''' copies it, so each search replaces it.
    ''' </summary>
    Dim datos As New DataSet
    'Fechas
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    ''' <summary>
    ''' Filled from the date pickers on each search and passed straight to the service.
    ''' </summary>
    Dim fecha1 As DateTime
    Dim fecha2 As DateTime

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ' This checks the grid's rows, not datos, so an empty search result stops here before the
        ' report viewer opens.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' The copy gives the report its own dataset, so a later search that clears datos does not
        ' empty the report.
        Data_Reporte = datos.Copy

        Reporte = "IGTF"

        ' An open viewer is closed and reopened so it loads again with the new Data_Reporte and
        ' Reporte values.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Errors while closing the splash are swallowed so they cannot stop printing.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        ' Formatear fecha

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date cannot go past today.
        DateHasta.MaxDate = Date.Today
        If (ConfigPOS.FiltroSENIAT) Then
            ' When the SENIAT filter is on, neither picker can go below the configured date.
            ' Convert.ToDateTime throws if that setting is not a parseable date.
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        If (Not ConfigPOS.Interfaces.VisibleCOP) Then
            txt_COP.Visible = False
            Lbl_TCOP.Visible = False
        End If
        ' The combos must be filled before SelectedIndex = 0 is set, since index 0 is the "TODAS"
        ' entry each filler adds first. Setting cbo_nombre's index also moves cbo_caja through its
        ' SelectedIndexChanged handler.
        llenarcombo()
        llenarcomboFpago()
        Cbo_fpago.SelectedIndex = 0
        cbo_nombre.SelectedIndex = 0
        ' Placeholder dates and empty filters are used only to get the table's column layout
        ' before DarFormato indexes columns.
        datos = Ws.Get_ReportePagosIGTF("1900-01-01", "1900-01-01", "", "")

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub llenarcombo()

        Dim caja As New DataSet
        caja = Ws.GetCajaSelectAll
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        ' Both combos receive rows in the same order after "TODAS", so cbo_nombre index i and
        ' cbo_caja index i refer to the same register. cbo_nombre_SelectedIndexChanged relies on
        ' that pairing.
        For i As Integer = 0 To caja.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(caja.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(caja.Tables(0).Rows(i).Item(1))
        Next

    End Sub

    Private Sub llenarcomboFpago()
        Dim Fpago As New DataSet
        Fpago = Ws.GetFpagoAll
        Cbo_fpago.Items.Add("TODAS")
        For i As Integer = 0 To Fpago.Tables(0).Rows.Count - 1
            Cbo_fpago.Items.Add(Fpago.Tables(0).Rows(i).Item(0))
        Next
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' Reset clears the current result and totals, then rebinds the placeholder query so
        ' DarFormato still finds its columns.
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        cbo_nombre.SelectedIndex = 0
        txt_COP.Text = "0,00"
        Txt_USD.Text = "0,00"
        Txt_bs.Text = "0,00"
        datos = Ws.Get_ReportePagosIGTF("1900-01-01", "1900-01-01", "", "")

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        ' The helpers turn "TODAS" into an empty string.
        Dim Caja As String = ObtenerCajaSeleccionada()
        Dim FormaPago As String = ObtenerFormaPago()
        datos = Ws.Get_ReportePagosIGTF(fecha1, fecha2, Caja, FormaPago)
        Data_Reporte = datos.Copy()
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        ' The totals read the grid cells, so they must run after the new DataSource is bound.
        totalizarOM()
        totalizarBs()
    End Sub

    'SECCION DE FUNCIONES

    Private Function ObtenerCajaSeleccionada() As String
        ' Text is compared, so a value typed into the combo that is not in the list is sent as is.
        If cbo_caja.Text <> "TODAS" Then
            Return cbo_caja.Text
        Else
            Return ""
        End If
    End Function

    Private Function ObtenerFormaPago() As String
        If Cbo_fpago.Text <> "TODAS" Then
            Return Cbo_fpago.Text
        Else
            Return ""
        End If
    End Function


    Sub DarFormato()
        ' Hidden columns stay in the grid and keep their indexes, so the positions below still
        ' line up with the table.
        Data_Auditoria.Columns(1).Visible() = False
        Data_Auditoria.Columns(3).Visible() = False  ' Tienda
        Data_Auditoria.Columns(8).Visible() = False
        If Not ConfigPOS.Interfaces.VisibleCOP Then
            ' Column 13 holds the COP amount. It is hidden here, together with the COP total box
            ' on load.
            Data_Auditoria.Columns(13).Visible() = False
        End If


        Data_Auditoria.Columns(0).HeaderText = "Nro.factura"
        Data_Auditoria.Columns(1).HeaderText = "Nro.cobro"
        Data_Auditoria.Columns(2).HeaderText = "Caja"
        Data_Auditoria.Columns(4).HeaderText = "Fecha factura"
        Data_Auditoria.Columns(5).HeaderText = "Cédula"
        Data_Auditoria.Columns(6).HeaderText = "Nombre"
        Data_Auditoria.Columns(7).HeaderText = "Forma de pago"
        Data_Auditoria.Columns(8).HeaderText = "TipoCobro"
        Data_Auditoria.Columns(9).HeaderText = "Nro. Transacción"
        Data_Auditoria.Columns(10).HeaderText = "Nro. Lote"
        Data_Auditoria.Columns(11).HeaderText = "Monto"
        Data_Auditoria.Columns(12).HeaderText = "Monto USD"
        Data_Auditoria.Columns(13).HeaderText = "Monto COP"
        Data_Auditoria.Columns(14).HeaderText = "Tasa"
        Data_Auditoria.Columns(15).HeaderText = "Moneda"


        Data_Auditoria.Columns(0).Width = 80
        Data_Auditoria.Columns(1).Width = 60
        Data_Auditoria.Columns(2).Width = 70
        Data_Auditoria.Columns(4).Width = 80
        Data_Auditoria.Columns(5).Width = 70
        Data_Auditoria.Columns(6).Width = 100
        Data_Auditoria.Columns(7).Width = 100
        Data_Auditoria.Columns(8).Width = 100
        Data_Auditoria.Columns(9).Width = 100
        Data_Auditoria.Columns(10).Width = 60
        Data_Auditoria.Columns(11).Width = 100
        Data_Auditoria.Columns(12).Width = 100
        Data_Auditoria.Columns(13).Width = 100
        Data_Auditoria.Columns(14).Width = 70
        Data_Auditoria.Columns(15).Width = 80

        ' Formatear columnas
        Data_Auditoria.Columns(4).DefaultCellStyle.Format = "d"
        ' N2 shows two decimals with the current culture's separators.
        Data_Auditoria.Columns(11).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(12).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(13).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(14).DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub


    Private Sub totalizarOM()
        Dim tot As Decimal = 0
        Dim tot2 As Decimal = 0
        For row As Integer = 0 To Data_Auditoria.RowCount - 1
            ' Column 12 is summed into the USD total and column 13 into the COP total. For
            ' example, USD cells of 10.5 and 4.25 show 14.75 with two decimals.
            tot = tot + Val(Data_Auditoria.Rows(row).Cells(12).Value)
            tot2 = tot2 + Val(Data_Auditoria.Rows(row).Cells(13).Value)
        Next
        Txt_USD.Text = FormatNumber(tot, 2)
        txt_COP.Text = FormatNumber(tot2, 2)
    End Sub

    Private Sub totalizarBs()
        Dim tot As Decimal = 0

        For row As Integer = 0 To Data_Auditoria.RowCount - 1
            ' Column 11, the main amount, is summed into Txt_bs.
            tot = tot + Val(Data_Auditoria.Rows(row).Cells(11).Value)
        Next
        Txt_bs.Text = FormatNumber(tot, 2)
    End Sub


    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        'Chr(13)= ENTER
        If e.KeyCode = Keys.Enter Then
            ' Marking the key as handled keeps the combo from acting on Enter itself, so Enter
            ' only moves focus.
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        'Chr(13)= ENTER
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        'Chr(13)= ENTER
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the end date runs the search as if Accept had been clicked.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        'Chr(13)= ENTER
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Keeps the register code combo on the same entry as the name combo, which depends on the
        ' matching fill order in llenarcombo.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
