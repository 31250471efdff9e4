' Shows a date-filtered listing from the Ws service in the Data_Auditoria grid, totals its amount
' columns into text boxes, and passes a copy of the result to ReportsLaunch for printing. The
' datos DataSet is shared state: Load, Btn_Salir and Btn_Aceptar replace it, and the grid binds to
' its first table. DarFormato and both totalizing routines read the grid by column position, so
' each must run only after the grid has been bound. The two combos are filled by the same loop, so
' an index in one matches the same row in the other.
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Public Class Frm_ListadoSobrante
    ''' <summary>
    ''' Latest query result; the grid shows Tables(0), and printing sends a copy of the whole set.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Mostrar Splash
        Show_Progress(Globales.msg_loading, 30)
        ' DataSet.Copy gives the report its own structure and data, so later clears of datos in
        ' Btn_Aceptar or Btn_Salir do not empty what the report shows.
        Globales.Data_Reporte = Nothing
        Globales.Data_Reporte = datos.Copy

        Reporte = "Listado_Sobrante"

        ' If the report form already exists, it is closed and shown again, so it opens fresh with
        ' the new data rather than just coming to the front.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        'cerrar splash

        Try

            ' Closes the splash opened by Show_Progress; the empty Catch ignores any error from
            ' closing it.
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
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' No upper date can be later than today.
        DateHasta.MaxDate = Date.Today

        ' When ConfigPOS.FiltroSENIAT is set, neither picker can go below
        ' ConfigPOS.FechaFiltroSENIAT.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        If ConfigPOS.Interfaces.VisibleCOP = False Then
            Txt_COP.Visible = False
            Label1.Visible = False
        End If

        ' Must come before cbo_nombre.SelectedIndex = 0, because an empty ComboBox throws when
        ' index 0 is selected.
        llenarcombo()

        Cbo_fpago.Items.Add("TODAS")
        Cbo_fpago.Items.Add("Efectivo OM")
        Cbo_fpago.Items.Add("Transferencia OM")
        Cbo_fpago.Items.Add("Tarjeta OM")
        Cbo_fpago.SelectedIndex = 0

        cbo_nombre.SelectedIndex = 0

        ' Binds a result for the fixed 1900-01-01 range, so the grid has its columns before
        ' DarFormato indexes them 0 to 11.
        datos = Ws.GetListadoReporteSobranteTodas(CDate("1900-01-01"), CDate("1900-01-01"))
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    ''' <summary>
    ''' Puts "TODAS" at index 0 of both combos, then row i at index i+1: column 0 goes to cbo_caja
    ''' and column 1 to cbo_nombre.
    ''' </summary>
    Private Sub llenarcombo()

        Dim dt As New DataSet

        dt = Ws.GetCajaSelectAll


        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")

        For i = 0 To dt.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(dt.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(dt.Tables(0).Rows(i).Item(1))
        Next


    End Sub
    ''' <summary>
    ''' Resets the filters, totals and grid to the same starting state as Load; it does not close
    ''' the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing

        ' Raises SelectedIndexChanged, which also sets cbo_caja back to "TODAS".
        cbo_nombre.SelectedIndex = 0


        Txt_USD.Text = "0,00"
        Txt_COP.Text = "0,00"
        Txt_bs.Text = "0,00"

        datos = Ws.GetListadoReporteSobranteTodas(CDate("1900-01-01"), CDate("1900-01-01"))
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' si manda a llamar nuevamente la consulta se limpia el dataset dado que se puede variar los resultados y se usara el mismo objeto
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If


        If ConfigPOS.Interfaces.VisibleCOP = False Then
            Txt_COP.Visible = False
            Label1.Visible = False
        End If


        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        ' For example, "TODAS" becomes "" and any other entry is passed as its own text.
        Dim _Caja As String = ObtenerCajaSeleccionada()
        Dim _FormaPago As String = ObtenerFormaPago()

        'TODAS
        If cbo_nombre.Text = "TODAS" Then

            datos = Ws.GetListadoReporteSobranteTodas(fecha1, fecha2)
        Else
            datos = Ws.GetListadoReporteSobrante(fecha1, fecha2, _Caja)

        End If


        ' Copia hecha el 29022020 para que la consulta de excel espere la copia echa y funcione al darle clic en exportar a excel despues de la consulta

        Globales.Data_Reporte = datos.Copy
        ' Formatting and totals read the grid, so they must come after it is bound.
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        totalizarOM()
        totalizarBs()

    End Sub

    Private Function ObtenerCajaSeleccionada() As String
        Return If(cbo_caja.Text = "TODAS", "", cbo_caja.Text)
    End Function

    Private Function ObtenerFormaPago() As String
        Return If(Cbo_fpago.Text = "TODAS", "", Cbo_fpago.Text)
    End Function

    ''' <summary>
    ''' Formats columns by position, so the query must return at least 12 columns in this order;
    ''' columns 4 to 7 stay bound but hidden.
    ''' </summary>
    Public Sub DarFormato()

        'Modificamos elementos del DataGrid
        Data_Auditoria.Columns(4).Visible = False
        Data_Auditoria.Columns(5).Visible = False
        Data_Auditoria.Columns(6).Visible = False
        Data_Auditoria.Columns(7).Visible = False

        ' Hides column 11 when the COP text box is hidden in Load.
        If ConfigPOS.Interfaces.VisibleCOP = False Then
            Data_Auditoria.Columns(11).Visible = False
        End If
        Data_Auditoria.Columns(0).HeaderText = "Nro.factura"
        Data_Auditoria.Columns(1).HeaderText = "Fecha factura"
        Data_Auditoria.Columns(2).HeaderText = "Cédula"
        Data_Auditoria.Columns(3).HeaderText = "Nombre"
        Data_Auditoria.Columns(4).HeaderText = "Nro.cobro"
        Data_Auditoria.Columns(5).HeaderText = "Cod.caja"
        Data_Auditoria.Columns(6).HeaderText = "Caja"
        Data_Auditoria.Columns(7).HeaderText = "Cod.apertura"
        Data_Auditoria.Columns(8).HeaderText = "Monto"
        Data_Auditoria.Columns(9).HeaderText = "Tasa"
        Data_Auditoria.Columns(10).HeaderText = "Total.Usd"
        Data_Auditoria.Columns(11).HeaderText = "Total.COP"

        ' "N2" shows two decimals with group separators in the current culture.
        Data_Auditoria.Columns(8).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(9).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(10).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(11).DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' Sums the grid's columns 10 and 11 row by row; with rows of 10.50 and 4.25 in column 10,
    ''' Txt_USD shows 14.75 formatted to two decimals.
    ''' </summary>
    Private Sub totalizarOM()

        Dim Totusd As Decimal = 0
        Dim Totcop As Decimal = 0


        For i As Integer = 0 To Data_Auditoria.RowCount - 1
            ' Val returns a Double, which is widened into the Decimal running total.
            Totusd = Totusd + Val(Data_Auditoria.Rows(i).Cells(10).Value)
            Totcop = Totcop + Val(Data_Auditoria.Rows(i).Cells(11).Value)
        Next


        Txt_USD.Text = FormatNumber(Totusd, 2)
        Txt_COP.Text = FormatNumber(Totcop, 2)

    End Sub

    ''' <summary>
    ''' Sums the amount column (8) of every grid row into Txt_bs.
    ''' </summary>
    Private Sub totalizarBs()

        Dim Totmon As Decimal = 0


        For i As Integer = 0 To Data_Auditoria.RowCount - 1
            Totmon = Totmon + Val(Data_Auditoria.Rows(i).Cells(8).Value)

        Next


        Txt_bs.Text = FormatNumber(Totmon, 2)


    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        ' Enter moves focus from a combo to DateDesde, then to DateHasta, and then runs the query;
        ' Handled stops the default key handling.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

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

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Keeps cbo_caja on the same row; for example, choosing the name at index 2 selects the
        ' caja code from that row.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex

    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
