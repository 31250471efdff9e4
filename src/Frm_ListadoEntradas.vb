' Lists stock-entry audit records in a grid, filtered by a date range and by either an article
' code, a user id, or neither. Btn_Aceptar_Click and the Txt_usuario key handler replace the
' form-level datos with a fresh Ws result, copy it into Data_Reporte, bind its first table to
' Data_Auditoria and reapply headers through DarFormatoGrid. Btn_Imprimir_Click then hands datos
' to ReportsLaunch. The radio buttons decide which filter text box is read and which search form
' can be opened. DarFormatoGrid indexes columns 0 to 5, so every bound table needs at least six
' columns.
Imports BELRINIA.Globales

Public Class Frm_ListadoEntradas
    Dim datos As New DataSet
    Dim datos1 As New DataSet
    Dim datos2 As New DataSet
    Dim fechadesde, fechahasta As Date
    Dim fecha1 As Date
    Dim fecha2 As Date
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Printing needs at least one visible row. Otherwise it warns and leaves before the
        ' splash-closing calls below run.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        Else
            Show_Progress(msg_loading, 30)

            Data_Reporte = Nothing
            Data_Reporte = datos.Copy
            Reporte = "Auditoria entradas"
            ' An already-created ReportsLaunch is closed and shown again so that it opens anew
            ' with the current Reporte and Data_Reporte.
            If ReportsLaunch.Created Then
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Show()
            End If
        End If
        ' Failures while closing the splash are swallowed, so printing never ends in an exception
        ' from this step.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        'Fecha inicio
        DateDesde.Value = System.DateTime.Today
        'Fecha fin
        DateHasta.Value = System.DateTime.Today
        'Fecha maxima
        DateHasta.MaxDate = System.DateTime.Today
        ' When the setting is on, neither picker can go below the configured date, which
        ' Convert.ToDateTime parses from ConfigPOS.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        cbo_caja.Items.Add("TODAS")
        cbo_caja.SelectedIndex = 0

        ' The load query uses the same fixed date for both bounds and an empty filter, which gives
        ' the grid its columns before DarFormatoGrid sets their headers.
        datos = Ws.GetAuditoriaActualizaExistenciaAll(CDate("1999-01-01"), CDate("1999-01-01"), "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormatoGrid()
    End Sub
    ''' <summary>
    ''' Resets dates, filters, radio buttons and the total to their load-time state and reruns the
    ''' load query. It does not close the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = System.DateTime.Today
        DateHasta.Value = System.DateTime.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        datos = Ws.GetAuditoriaActualizaExistenciaAll(CDate("01-01-1999"), CDate("01-01-1999"), "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormatoGrid()
        Txt_RifCliente.Text = ""
        Txt_usuario.Text = ""
        Txt_bs.Text = 0
        Rd_articulo.Checked = False
        Rd_usuario.Checked = False
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' With neither radio checked, only the "TODAS" entry triggers a date-only query. These
        ' checks run in order, so any later match replaces datos again.
        If Not Rd_articulo.Checked = True And Not Rd_usuario.Checked = True Then

            If cbo_caja.Text = "TODAS" Then
                datos = Ws.GetAuditoriaActualizaExistenciaUsuarioAll1(fecha1, fecha2)
                Data_Reporte = datos.Copy
                Data_Auditoria.DataSource = datos.Tables(0)
            End If
        End If
        If Rd_articulo.Checked = True Then
            ' The article filter is read from Txt_RifCliente, which the article radio leaves in
            ' use.
            datos = Ws.GetAuditoriaActualizaExistenciaAll(fecha1, fecha2, Txt_RifCliente.Text)
            Data_Reporte = datos.Copy
            Data_Auditoria.DataSource = datos.Tables(0)
        End If
        If Rd_usuario.Checked = True Then
            datos = Ws.GetAuditoriaActualizaExistenciaUsuarioAll(fecha1, fecha2, Txt_usuario.Text)
            Data_Reporte = datos.Copy
            Data_Auditoria.DataSource = datos.Tables(0)
        End If

        DarFormatoGrid()
        ' The total is recomputed only here, so key-press searches in Txt_usuario leave Txt_bs
        ' unchanged.
        totalizarBs()

    End Sub

    ''' <summary>
    ''' Sums column 2 (Cantidad) over the grid rows after RemCurSymbol. Val reads only a leading
    ''' number with a period as the decimal mark, so cells "3" and "1.5" give 4.5, shown as "4.50",
    ''' and text that does not start with a number adds 0.
    ''' </summary>
    Private Sub totalizarBs()
        Dim total As Decimal = 0
        For x As Integer = 0 To Data_Auditoria.RowCount - 1 Step 1
            total = total + Val(RemCurSymbol(Data_Auditoria.Rows(x).Cells(2).Value))
        Next
        Me.Txt_bs.Text = (total).ToString("N2")
    End Sub

    ''' <summary>
    ''' Headers and formats are set by position, so they must be reapplied after every rebind. A
    ''' table with fewer than six columns throws here.
    ''' </summary>
    Sub DarFormatoGrid()
        Data_Auditoria.Columns(0).HeaderText = "Código artículo"
        Data_Auditoria.Columns(1).HeaderText = "Fecha"
        Data_Auditoria.Columns(2).HeaderText = "Cantidad"
        Data_Auditoria.Columns(3).HeaderText = "Cod.barra"
        Data_Auditoria.Columns(4).HeaderText = "Descripción"
        Data_Auditoria.Columns(5).HeaderText = "Aprobado"
        Data_Auditoria.Columns(2).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_caja.KeyDown
        ' Enter moves focus along cbo_caja, DateDesde, DateHasta and then runs the search. Setting
        ' Handled stops the key from being processed further.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so this runs only if wired up elsewhere.
    ''' </summary>
    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub Btn_busqueda_Click(sender As Object, e As EventArgs) Handles Btn_busqueda.Click
        ' The search form is shown modelessly, so this method returns at once. The Caso value
        ' selects its search mode.
        Dim busqueda As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen,
                                                     .Caso = "BUSCARLISTADOENTRADA",
                                                     .Text = "Buscar producto"}
        busqueda.Lbl_Buscar.Text = "Código/Nombre"
        busqueda.Show()
        ' Focus is requested after Show because a control can take focus only once it is visible.
        busqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' KeyPress fires before the key reaches Text, so the query is posted to run once this key
    ''' has reached Text.
    ''' </summary>
    Private Sub Txt_usuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_usuario.KeyPress
        Me.BeginInvoke(New MethodInvoker(Sub()
        ' Each key press reruns the user query only while the user radio is checked. The headers
        ' are reapplied in every case.
        If Rd_usuario.Checked = True AndAlso datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        If Rd_usuario.Checked = True Then
            datos = Ws.GetAuditoriaActualizaExistenciaUsuarioAll(fecha1, fecha2, Txt_usuario.Text)
            Data_Reporte = datos.Copy
            Data_Auditoria.DataSource = datos.Tables(0)
        End If
        DarFormatoGrid()
                                         End Sub))
    End Sub

    Private Sub Rd_articulo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_articulo.CheckedChanged
        ' Choosing article enables its search button, disables the user one and clears the user
        ' text, so only one filter text is ever filled.
        If Rd_articulo.Checked = True Then
            Btn_busqueda.Enabled = True
            btn_busqueda1.Enabled = False
            Txt_usuario.Text = ""
        End If
    End Sub

    Private Sub Rd_usuario_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_usuario.CheckedChanged
        ' This mirrors the article case: the user search button is enabled and the article filter
        ' text is cleared.
        If Rd_usuario.Checked = True Then
            Btn_busqueda.Enabled = False
            btn_busqueda1.Enabled = True
            Txt_RifCliente.Text = ""
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub btn_busqueda1_Click(sender As Object, e As EventArgs) Handles btn_busqueda1.Click
        ' This opens the same search form in user mode, relabelled for user ids and names.
        Dim busqueda As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen,
                                                     .Caso = "USUARIO_REPORTE",
                                                     .Text = "Buscar Usuarios"}
        busqueda.Lbl_Buscar.Text = "Id. Usuario/Nombre"
        busqueda.Show()
        busqueda.Txt_Filtro.Focus()
    End Sub
End Class
