''' <summary>
''' Lists the cash change given per invoice between two dates, optionally for a single cash
''' register, and totals it by currency. On load the two register combos are filled in parallel and
''' the grid is bound to a result with the report's column layout, so DarFormato can address columns
''' by position. Btn_Aceptar queries Ws.GetReporteVueltosEfectivoDecimal into the shared datos set,
''' rebinds the grid, reformats it, then recomputes every total from the grid rows. Btn_Imprimir
''' hands a copy of datos to ReportsLaunch through Data_Reporte and Reporte, and the Enter key walks
''' focus through the filters to the query.
''' </summary>
Public Class Frm_ListadoVueltosEfectivoDecimal

    ''' <summary>
    ''' Holds the latest report result; each query replaces it, and Btn_Imprimir copies it for
    ''' printing.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    ''' <summary>
    ''' Set from the date pickers on each query and passed to the web service as the range.
    ''' </summary>
    Dim fecha1 As Date, fecha2 As Date

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Nothing is printed when the grid has no rows.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Return
        End If

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing

        ' DataSet.Copy copies both schema and rows, so clearing or replacing datos later does not
        ' change the data the report was given.
        Data_Reporte = datos.Copy

        Reporte = "Reporte Vueltos Efectivo Bs"

        ' Reporte and Data_Reporte are set before ReportsLaunch is shown; an already created
        ' instance is closed and shown again rather than reused as is.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()

        End If

        ' Exceptions from closing the splash are swallowed so they cannot abort the click once the
        ' report window is open.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try

        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date can never be later than today.
        DateHasta.MaxDate = Date.Today


        ' With the SENIAT filter on, neither picker can go earlier than the configured date.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        If ConfigPOS.Interfaces.VisibleCOP = 0 Then
            Me.Txt_COP.Visible = 0
            Me.Lbl_TCOP.Visible = 0
        End If
        llenarcombo()
        ' Must follow llenarcombo; selecting "TODAS" fires cbo_nombre_SelectedIndexChanged, which
        ' also moves cbo_caja to index 0.
        cbo_nombre.SelectedIndex = 0
        ' Both dates are 1900-01-01 and the register is empty, giving the grid columns for
        ' DarFormato to format.
        datos = Ws.GetReporteVueltosEfectivoDecimal(CDate("1900-01-01"), CDate("1900-01-01"), "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Both combos get "TODAS" at index 0 and then one entry per register row in the same order,
    ''' code (column 0) in cbo_caja and name (column 1) in cbo_nombre, so index i means the same
    ''' register in both; with 3 rows cant is 2 and each combo ends with 4 items.
    ''' </summary>
    Private Sub llenarcombo()

        Dim ds_cajas As New DataSet
        Dim cant As Integer
        ds_cajas = Ws.GetCajaSelectAll
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        cant = ds_cajas.Tables(0).Rows.Count - 1
        For i As Integer = 0 To cant Step 1
            cbo_caja.Items.Add(ds_cajas.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(ds_cajas.Tables(0).Rows(i).Item(1))
        Next
    End Sub

    ''' <summary>
    ''' Resets the screen instead of closing the form: dates back to today, selection back to
    ''' "TODAS", totals zeroed and the grid emptied.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        cbo_nombre.SelectedIndex = 0
        Me.Txt_USD.Text = "0,00"
        Me.Txt_COP.Text = "0,00"
        Me.Txt_EUR.Text = "0,00"
        Me.Txt_bs.Text = "0,00"
        Me.Txt_DiferenciaDecimal.Text = "0,00"
        ' The fetched rows are cleared right after, leaving an empty table whose columns still
        ' match what DarFormato expects.
        datos = Ws.GetReporteVueltosEfectivoDecimal(CDate("2019-01-01"), CDate("2019-01-01"), "")
        datos.Tables(0).Rows.Clear()
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        ' Old tables are removed before datos is replaced by the new result.
        If datos.Tables.Count > 0 Then datos.Tables.Clear()
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        Dim selectedCaja As String = ObtenerCajaSeleccionada()

        ' Llamada al método GetReporteVueltosEfectivoDecimal con el parámetro selectedCaja
        datos = Ws.GetReporteVueltosEfectivoDecimal(fecha1, fecha2, selectedCaja)

        Data_Reporte = datos.Copy

        ' DarFormato must run after binding because the grid columns are rebuilt from the new
        ' table; the totals read grid rows, so they come last.
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        totalizarUSD()
        totalizarBs()
        totalizarCOP()
        totalizarEUR()
        totalizarDifDecimal()
    End Sub
    ''' <summary>
    ''' Reads the code combo, not the name combo; since the name combo keeps both on the same index,
    ''' choosing a name sends that register's code.
    ''' </summary>
    Private Function ObtenerCajaSeleccionada() As String
        ' Caja seleccionada en el ComboBox
        Dim selectedCaja As String = cbo_caja.Text

        ' Comprueba si selectedCaja es "TODAS"
        If cbo_caja.Text = "TODAS" Then
            ' Si la selección es "TODAS", asigna una cadena vacía en lugar de "TODAS"
            selectedCaja = ""
        End If

        Return selectedCaja
    End Function
    ''' <summary>
    ''' Addresses columns by position and needs at least 15; columns 4 to 7 and 11 to 13 are hidden,
    ''' and the visible ones are reordered so "Dif. decimal" (14) sits between "Monto vuelto" (8)
    ''' and "Tasa" (9).
    ''' </summary>
    Sub DarFormato()
        Me.Data_Auditoria.Columns(4).Visible = False
        Me.Data_Auditoria.Columns(5).Visible = False
        Me.Data_Auditoria.Columns(6).Visible = False
        Me.Data_Auditoria.Columns(7).Visible = False
        Me.Data_Auditoria.Columns(11).Visible = False
        Me.Data_Auditoria.Columns(12).Visible = False
        Me.Data_Auditoria.Columns(13).Visible = False

        Me.Data_Auditoria.Columns(0).HeaderText = "Fecha Factura"
        Me.Data_Auditoria.Columns(1).HeaderText = "Num. factura"
        Me.Data_Auditoria.Columns(2).HeaderText = "Cod. Cliente"
        Me.Data_Auditoria.Columns(3).HeaderText = "Nombre"
        Me.Data_Auditoria.Columns(4).HeaderText = "Nro.cobro"
        Me.Data_Auditoria.Columns(5).HeaderText = "Cod.caja"
        Me.Data_Auditoria.Columns(6).HeaderText = "Caja"
        Me.Data_Auditoria.Columns(7).HeaderText = "Cod.apertura"
        Me.Data_Auditoria.Columns(8).HeaderText = "Monto vuelto"
        Me.Data_Auditoria.Columns(9).HeaderText = "Tasa"
        Me.Data_Auditoria.Columns(10).HeaderText = "Total OM"
        Me.Data_Auditoria.Columns(11).HeaderText = "Tipo Cobro"
        Me.Data_Auditoria.Columns(14).HeaderText = "Dif. decimal"

        Me.Data_Auditoria.Columns(8).DefaultCellStyle.Format = "N2"
        Me.Data_Auditoria.Columns(9).DefaultCellStyle.Format = "N2"
        Me.Data_Auditoria.Columns(10).DefaultCellStyle.Format = "N2"

        Me.Data_Auditoria.Columns(14).DefaultCellStyle.Format = "N2"

        Me.Data_Auditoria.Columns(0).DisplayIndex = 0
        Me.Data_Auditoria.Columns(1).DisplayIndex = 1
        Me.Data_Auditoria.Columns(2).DisplayIndex = 2
        Me.Data_Auditoria.Columns(3).DisplayIndex = 3
        Me.Data_Auditoria.Columns(8).DisplayIndex = 4
        Me.Data_Auditoria.Columns(14).DisplayIndex = 5
        Me.Data_Auditoria.Columns(9).DisplayIndex = 6
        Me.Data_Auditoria.Columns(10).DisplayIndex = 7
        Me.Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub

    ' total en la columnas total factura de las facturas en dolares
    Private Sub totalizarUSD()
        Dim monto As Decimal = 0

        ' Sums column 10 ("Total OM") over rows whose TIPOMONEDA is "USD"; two such rows of 10.50
        ' and 4.25 give 14.75, shown with two decimals.
        For i = 0 To Data_Auditoria.RowCount - 1 Step 1

            If Data_Auditoria.Rows(i).Cells("TIPOMONEDA").Value = "USD" Then
                monto += Val(Data_Auditoria.Rows(i).Cells(10).Value)
            End If
        Next
        Txt_USD.Text = FormatNumber(monto, 2)
    End Sub
    ' total en la columnas total factura de las facturas en euros
    Private Sub totalizarEUR()
        Dim monto As Decimal = 0

        For i = 0 To Data_Auditoria.RowCount - 1 Step 1
            ' Same pattern as the USD total, filtering on "EUR".
            If Data_Auditoria.Rows(i).Cells("TIPOMONEDA").Value = "EUR" Then
                monto += Val(Data_Auditoria.Rows(i).Cells(10).Value)
            End If
        Next
        Txt_EUR.Text = FormatNumber(monto, 2)
    End Sub
    ' total en la columna monto vuelto de las facturas en bolivares
    Private Sub totalizarBs()
        Dim monto As Decimal = 0

        For i = 0 To Data_Auditoria.RowCount - 1 Step 1
            ' Rows with an empty currency code are summed from column 8 ("Monto vuelto") rather
            ' than column 10.
            If Data_Auditoria.Rows(i).Cells("TIPOMONEDA").Value = System.String.Empty Then
                monto += Val(Data_Auditoria.Rows(i).Cells(8).Value)
            End If
        Next
        Txt_bs.Text = FormatNumber(monto, 2)
    End Sub
    ' total en la columnas total factura de las facturas en pesos
    Private Sub totalizarCOP()
        Dim monto As Decimal = 0

        For i = 0 To Data_Auditoria.RowCount - 1 Step 1
            ' Same pattern as the USD total, filtering on "COP"; the result is written even when
            ' the COP box is hidden.
            If Data_Auditoria.Rows(i).Cells("TIPOMONEDA").Value = "COP" Then
                monto += Val(Data_Auditoria.Rows(i).Cells(10).Value)
            End If
        Next
        Txt_COP.Text = FormatNumber(monto, 2)
    End Sub
    ' total en la columna diferencia decimal
    Private Sub totalizarDifDecimal()
        Dim monto As Decimal = 0

        For i = 0 To Data_Auditoria.RowCount - 1 Step 1

            ' Adds column 14 for every row, whatever its currency.
            monto += Val(Data_Auditoria.Rows(i).Cells(14).Value)

        Next
        Txt_DiferenciaDecimal.Text = FormatNumber(monto, 2)
    End Sub
    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        ' Enter is marked handled and moves focus from the register to the start date.
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()

        End If


    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            ' Enter on the start date moves to the end date.
            DateHasta.Focus()

        End If
    End Sub
    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown


        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            ' Enter on the end date runs the same query as clicking Btn_Aceptar.
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            ' Enter on the name combo also jumps to the start date.
            DateDesde.Focus()

        End If
    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Keeps the code combo on the same index as the name combo; picking the third name (index
        ' 2) selects the third code, relying on the parallel fill in llenarcombo.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub

    Private Sub rb_Caja_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
