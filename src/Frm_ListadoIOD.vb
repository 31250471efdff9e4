''' <summary>
''' Builds a report from a date range, currency, cash register and optional user, fetches one main
''' dataset and two sub-report datasets from the web service, and hands copies of them to
''' ReportsLaunch through shared report variables. The load handler limits the date pickers and
''' fills the currency and register combos, so those selections exist before printing reads them.
''' Enter in a date picker moves focus forward, and the user buttons open a search popup or clear
''' the user filter.
''' </summary>
Public Class Frm_ListadoIOD
    Dim datos As New DataSet
    Dim DatosSubReporte As DataSet
    Dim DatosSubReporte1 As DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    Public Moneda As String = ""
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        Show_Progress(msg_loading, 30)
        Try

        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        fechadesde = DateDesde.Value
        fechahasta = DateHasta.Value

        Data_Reporte = Nothing
        Moneda = cmb_Moneda.Text
        Dim CodCaja As String = ""
        ' If no register is selected the code is sent as an empty string; picking the first row
        ' sends its value "TODAS".
        CodCaja = If(IsNothing(Cbo_Caja.SelectedValue), "", Cbo_Caja.SelectedValue)
        ' All three queries get the same six filter values, so the main report and both
        ' sub-reports always cover the same selection.
        datos = Ws.GetListadoReporteIOD(fechadesde, fechahasta, rb_FechaCierre.Checked, CodCaja, Txt_IdUsuario.Text, Moneda)
        DatosSubReporte = Ws.GetListadoSubReporteIOD(fechadesde, fechahasta, rb_FechaCierre.Checked, CodCaja, Txt_IdUsuario.Text, Moneda)
        DatosSubReporte1 = Ws.GetListadoSubReporte1IOD(fechadesde, fechahasta, rb_FechaCierre.Checked, CodCaja, Txt_IdUsuario.Text, Moneda)

        Reporte = "Listado IOD"
        Reporte1 = "SubReporteIOD"
        Reporte2 = "SubReporte1IOD"
        ' The report name variables are set first, then copies of each dataset are stored in the
        ' shared report variables before the report window is opened.
        Data_Reporte = datos.Copy

        Data_Reporte1 = DatosSubReporte.Copy
        Data_Reporte2 = DatosSubReporte1.Copy
        ' An already created report window is closed and shown again rather than only brought
        ' forward.
        If Not ReportsLaunch.Created Then ReportsLaunch.Show() Else : ReportsLaunch.Close() : ReportsLaunch.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Each splash-close call has its own empty catch, so an error while closing it is
            ' dropped and cannot replace the print result or error message.
            Try : CerrarSplashRobusto() : Catch : End Try

            Try : CerrarSplashRobusto() : Catch : End Try
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date cannot pass today, and with FiltroSENIAT on, neither date can fall before
        ' the configured filter date.
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        LlenarComboMoneda()
        LlenarComboCaja()
    End Sub
    Private Sub LlenarComboMoneda()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.Items.Add("EUR")
        cmb_Moneda.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboCaja()
        Dim dataset As New DataSet
        dataset = Ws.GetCajaSelectAll()

        Dim datasetNew As New DataSet
        ' Clone copies only the table schema, so the "TODAS" row added next sits at index 0, ahead
        ' of every imported register row.
        datasetNew = dataset.Clone

        ' The two values fill the first two columns in order.
        datasetNew.Tables(0).Rows.Add({"TODAS", "TODAS"})

        For Each row In dataset.Tables(0).Rows
            datasetNew.Tables(0).ImportRow(row)
        Next

        Cbo_Caja.DataSource = datasetNew.Tables(0)
        Cbo_Caja.DisplayMember = Trim(datasetNew.Tables(0).Columns("NomCaja").ColumnName)
        Cbo_Caja.ValueMember = Trim(datasetNew.Tables(0).Columns("CodCaja").ColumnName)

        Cbo_Caja.SelectedIndex = 0
    End Sub


    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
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
        End If
    End Sub

    Private Sub Btn_BuscarUsuario_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUsuario.Click
        Dim oPopup As New Frm_Busqueda
        With oPopup
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "USUARIO_LISTADO_IOD"
            .Text = "Buscar Usuario"
            .Lbl_Buscar.Text = "Id/Nombre"
        End With
        ' The popup is not modal, so this method returns right away without reading what the user
        ' picks.
        oPopup.Show()
        oPopup.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_QuitarFiltroUsuario_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroUsuario.Click
        ' An empty user id is passed as-is to all three report queries on the next print.
        Txt_IdUsuario.Text = ""
        Lbl_nombre.Text = ""
    End Sub
End Class
