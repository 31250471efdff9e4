' Windows form that shows a grid of records from Ws.GetReporteVueltos, filtered by a date range, a
' register and a currency code, and sends the same data to a report viewer. Load fills the combos
' and binds an initial result so the grid has its columns. Btn_Aceptar queries again, rebinds and
' fills one total box per currency. The shared datos field always holds the latest result, and
' Btn_Imprimir copies it into Data_Reporte before opening ReportsLaunch. The two register combos
' are filled side by side and kept on the same index, and so are the two currency combos.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient


Public Class Frm_ListadoVueltos

    ''' <summary>
    ''' Replaced by each query in Load, Btn_Salir and Btn_Aceptar, and copied for printing, so it
    ''' always matches what the grid is bound to.
    ''' </summary>
    Private datos As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Filled from the date pickers at the start of each search and passed straight to the web
    ''' service.
    ''' </summary>
    Dim fecha1 As Date
    Dim fecha2 As Date

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click


        ' Checks the grid rather than datos, so printing is refused whenever nothing is bound or
        ' shown.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            If (Not rb_Caja.Checked And Not rb_TipoCobro.Checked) = True Then
                MsgBox("Seleccione una opcion de agrupacion del reporte", MsgBoxStyle.Information)
            Else

                Globales.Show_Progress(msg_loading, 30)

                ' A copy is taken so the printed data does not change when Btn_Aceptar later
                ' clears datos.Tables.
                Data_Reporte = Nothing
                Data_Reporte = datos.Copy

                Globales.Reporte = "Reporte Vueltos"


                ' If the viewer form already exists, it is closed and shown again, so it opens
                ' anew for this report and does not stay as the old window.
                If ReportsLaunch.Created = False Then
                    ReportsLaunch.Show()
                Else
                    ReportsLaunch.Close()
                    ReportsLaunch.Show()
                End If

                ' Any exception from closing the progress splash is swallowed, so a splash failure
                ' cannot stop the report from opening.
                Try
                    CerrarSplashRobusto()
                Catch
                End Try


                Try
                    CerrarSplashRobusto()
                Catch
                End Try

            End If

        End If

    End Sub

    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today()
        DateHasta.Value = Date.Today()
        ' With MaxDate set to today, neither end of the range can be a future date.
        DateHasta.MaxDate = Date.Today()

        ' With the filter on, both pickers refuse dates before the configured date.
        ' Convert.ToDateTime throws if that setting cannot be parsed as a date.
        If ConfigPOS.FiltroSENIAT = True Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        If ConfigPOS.Interfaces.VisibleCOP = False Then
            Txt_COP.Visible = False
            Lbl_TCOP.Visible = False
        End If

        llenarcombo()

        ' Index 0 is "TODAS". Its SelectedIndexChanged handler also moves cbo_caja to index 0.
        cbo_nombre.SelectedIndex = 0

        ' Fixed 1900-01-01 dates and blank register and currency codes, so the grid gets columns
        ' before any search. DarFormato needs columns 0 to 12 to exist.
        datos = Ws.GetReporteVueltos("1900-01-01", "1900-01-01", "", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Puts column 0 of each register row into cbo_caja and column 1 into cbo_nombre, in the same
    ''' order and each after "TODAS", so index i names the same register in both combos.
    ''' </summary>
    Private Sub llenarcombo()
        Dim Ds As New DataSet

        Ds = Ws.GetCajaSelectAll()

        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")

        For i As Integer = 0 To (Ds.Tables(0).Rows.Count - 1)

            cbo_caja.Items.Add(Ds.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(Ds.Tables(0).Rows(i).Item(1))

        Next

        ' cbo_moneda holds display names and Cbo_Codmoneda the matching codes at the same indexes:
        ' BOLIVARES pairs with "", DOLARES with USD, EUROS with EUR. PESOS and COP are added only
        ' together, so both lists stay the same length.
        cbo_moneda.Items.Add("TODAS")
        cbo_moneda.Items.Add("BOLIVARES")
        cbo_moneda.Items.Add("DOLARES")
        cbo_moneda.Items.Add("EUROS")

        If ConfigPOS.Interfaces.VisibleCOP = True Then cbo_moneda.Items.Add("PESOS")

        Cbo_Codmoneda.Items.Add("TODAS")
        Cbo_Codmoneda.Items.Add("")
        Cbo_Codmoneda.Items.Add("USD")
        Cbo_Codmoneda.Items.Add("EUR")
        If ConfigPOS.Interfaces.VisibleCOP = True Then Cbo_Codmoneda.Items.Add("COP")

        cbo_moneda.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Resets the filters and totals and reloads the baseline query; it does not close the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today()
        DateHasta.Value = Date.Today()
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        cbo_nombre.SelectedIndex = 0
        Txt_USD.Text = "0,00"
        Txt_COP.Text = "0,00"
        Txt_EUR.Text = "0,00"
        Txt_bs.Text = "0,00"

        datos = Ws.GetReporteVueltos("1900-01-01", "1900-01-01", "", "")

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click

        If datos.Tables.Count > 0 Then datos.Tables.Clear()

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' Maps "TODAS" to an empty code.
        Dim caja As String = ObtenerCajaSeleccionada()

        ' A literal "TODAS" is sent when all names are chosen. Otherwise the code from cbo_caja is
        ' sent, which the index link keeps on the same register.
        If cbo_nombre.Text = "TODAS" Then
            datos = Ws.GetReporteVueltos(fecha1, fecha2, "TODAS", Cbo_Codmoneda.Text)
        Else

            datos = Ws.GetReporteVueltos(fecha1, fecha2, caja, Cbo_Codmoneda.Text)
        End If


        Data_Reporte = datos.Copy

        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

        ' The totals read the grid, so they must run after the new table is bound.
        totalizarUSD()
        totalizarBs()
        totalizarCOP()
        totalizarEUR()

    End Sub

    Private Function ObtenerCajaSeleccionada() As String
        Return If(cbo_caja.Text = "TODAS", "", cbo_caja.Text)
    End Function

    ''' <summary>
    ''' Hides and titles columns by position, so a change in the service's column order gives wrong
    ''' headers without any error. Column 12 is hidden as well.
    ''' </summary>
    Sub DarFormato()

        Data_Auditoria.Columns(4).Visible = False
        Data_Auditoria.Columns(5).Visible = False
        Data_Auditoria.Columns(6).Visible = False
        Data_Auditoria.Columns(7).Visible = False
        Data_Auditoria.Columns(12).Visible = False

        Data_Auditoria.Columns(0).HeaderText = "Fecha Factura"
        Data_Auditoria.Columns(1).HeaderText = "Num. factura"
        Data_Auditoria.Columns(2).HeaderText = "Cod. Cliente"
        Data_Auditoria.Columns(3).HeaderText = "Nombre"
        Data_Auditoria.Columns(4).HeaderText = "Nro.cobro"
        Data_Auditoria.Columns(5).HeaderText = "Cod.caja"
        Data_Auditoria.Columns(6).HeaderText = "Caja"
        Data_Auditoria.Columns(7).HeaderText = "Cod.apertura"
        Data_Auditoria.Columns(8).HeaderText = "Monto vuelto"
        Data_Auditoria.Columns(9).HeaderText = "Tasa"
        Data_Auditoria.Columns(10).HeaderText = "Total OM"
        Data_Auditoria.Columns(11).HeaderText = "Tipo Cobro"

        Data_Auditoria.Columns(8).DefaultCellStyle.Format() = "N2"
        Data_Auditoria.Columns(9).DefaultCellStyle.Format() = "N2"
        Data_Auditoria.Columns(10).DefaultCellStyle.Format() = "N2"

        Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    ''' <summary>
    ''' Adds column 10 over the rows whose TIPOMONEDA is "USD". Val turns a missing or non-numeric
    ''' value into 0. Example: two USD rows of 10 and 5 give 15, shown with two decimals.
    ''' </summary>
    Private Sub totalizarUSD()

        Dim total As Decimal = 0.0
        For fila = 0 To Data_Auditoria.RowCount - 1
            If (Data_Auditoria.Rows(fila).Cells("TIPOMONEDA").Value = "USD") Then
                total += Val(Data_Auditoria.Rows(fila).Cells(10).Value)
            End If
        Next

        Txt_USD.Text = FormatNumber(total, 2)

    End Sub

    Private Sub totalizarEUR()

        Dim total As Decimal = 0.0
        For fila = 0 To Data_Auditoria.RowCount - 1
            If (Data_Auditoria.Rows(fila).Cells("TIPOMONEDA").Value = "EUR") Then
                total += Val(Data_Auditoria.Rows(fila).Cells(10).Value)
            End If
        Next

        Txt_EUR.Text = FormatNumber(total, 2)

    End Sub

    ''' <summary>
    ''' Takes rows with an empty TIPOMONEDA. Unlike the USD, EUR and COP totals, it adds column 8
    ''' (Monto vuelto), not column 10.
    ''' </summary>
    Private Sub totalizarBs()

        Dim total As Decimal = 0.0
        For fila = 0 To Data_Auditoria.RowCount - 1
            If (Data_Auditoria.Rows(fila).Cells("TIPOMONEDA").Value = "") Then
                total += Val(Data_Auditoria.Rows(fila).Cells(8).Value)
            End If
        Next

        Txt_bs.Text = FormatNumber(total, 2)

    End Sub


    Private Sub totalizarCOP()

        Dim total As Decimal = 0.0
        For fila = 0 To Data_Auditoria.RowCount - 1
            If (Data_Auditoria.Rows(fila).Cells("TIPOMONEDA").Value = "COP") Then
                total += Val(Data_Auditoria.Rows(fila).Cells(10).Value)
            End If
        Next

        Txt_COP.Text = FormatNumber(total, 2)

    End Sub

    ''' <summary>
    ''' Enter moves through register, start date and end date, and on the end date it runs the
    ''' search. e.Handled stops the key's default handling.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbo_caja.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbo_nombre.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the hidden code combo on the same register as the chosen name, which
    ''' ObtenerCajaSeleccionada reads.
    ''' </summary>
    Private Sub cbo_nombre_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo_nombre.SelectedIndexChanged

        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex

    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Data_Auditoria.CellContentClick

    End Sub

    Private Sub rb_Caja_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rb_Caja.CheckedChanged

    End Sub

    ''' <summary>
    ''' Picks the currency code at the same index as the chosen name, so Btn_Aceptar sends the code
    ''' and not the display name.
    ''' </summary>
    Private Sub cbo_moneda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo_moneda.SelectedIndexChanged
        Cbo_Codmoneda.SelectedIndex = cbo_moneda.SelectedIndex
    End Sub
End Class
