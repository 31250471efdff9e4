''' <summary>
''' Lists payments grouped by payment method for a date range and, optionally, a single cash
''' register, shows them in Data_Auditoria, and hands the same data to the report viewer. The field
''' datos holds the current result. Load, reset and Aceptar each replace it from Globales.Ws, and
''' DarFormato binds its second table to the grid. Aceptar also stores the range in fechadesde and
''' fechahasta, which the bank filter reuses. Imprimir copies whichever dataset is current into
''' Globales.Data_Reporte before opening ReportsLaunch.
''' </summary>
Public Class Frm_ListadoVentasFormaPago
    ''' <summary>
    ''' Shared result set: each query replaces it, DarFormato binds it, and printing copies it.
    ''' </summary>
    Dim datos As New DataSet

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        Else


            ' The report name and a copy of datos are stored in Globales before ReportsLaunch
            ' opens. Because it is a copy, the later datos.Tables.Clear in Aceptar cannot empty
            ' the report's data.
            Globales.Show_Progress(Globales.msg_loading, 30)
            Globales.Data_Reporte = Nothing
            Globales.Reporte = "PagosFormaPago"
            Globales.Data_Reporte = datos.Copy

            ' A viewer that already exists is closed and shown again, not just shown.
            If ReportsLaunch.Created = True Then
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Show()

            End If

            ' Any exception from closing the splash is caught and ignored, so printing continues.
            Try
                Globales.CerrarSplashRobusto()
            Catch


            End Try

            Try
                Globales.CerrarSplashRobusto()
            Catch

            End Try


        End If
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today

        DateHasta.Value = Date.Today
        DateHasta.MaxDate = Date.Today

        ' With the fiscal filter on, neither picker accepts a date before the configured one.
        ' Convert.ToDateTime throws if that setting does not parse.
        If Globales.ConfigPOS.FiltroSENIAT = True Then

            DateDesde.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)


        End If

        lbl_Bancos.Visible = False
        cbo_Bancos.Visible = False
        Rbtn_Si.Enabled = False
        Rbtn_No.Enabled = False

        Llenarcombo()

        ' The first query sends an empty caja and the same placeholder date for both ends. The
        ' grid is bound to the FormaPago table, then DarFormato rebinds it to table index 1.
        datos = Globales.Ws.ConsultarPagosFormaPago("", "01-01-1900", "01-01-1900", "")


        Data_Auditoria.DataSource = datos.Tables("FormaPago")
        DarFormato()

    End Sub

    ''' <summary>
    ''' Fills cbo_caja from column 0 and cbo_nombre from column 1 of each register row, both
    ''' starting with TODAS. The same index therefore names the same register in both lists, which
    ''' cbo_nombre_SelectedIndexChanged relies on. The local datos hides the form field.
    ''' </summary>
    Private Sub Llenarcombo()
        Dim datos As New DataSet
        datos = Globales.Ws.GetCajaSelectAll()
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        For i As Integer = 0 To datos.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(datos.Tables(0).Rows(i).Item(0))
            cbo_nombre.Items.Add(datos.Tables(0).Rows(i).Item(1))
        Next

    End Sub

    ''' <summary>
    ''' Resets the dates, register text and bank controls and reloads the default query; the form
    ''' stays open.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        cbo_nombre.Text = ""
        cbo_caja.Text = ""
        Rbtn_Si.Enabled = False
        Rbtn_No.Enabled = False
        lbl_Bancos.Visible = False
        cbo_Bancos.Visible = False
        datos = Globales.Ws.ConsultarPagosFormaPago("", "01-01-1900", "01-01-1900", "")
        Data_Auditoria.DataSource = datos.Tables("FormaPago")
        DarFormato()

    End Sub
    ''' <summary>
    ''' fechadesde and fechahasta keep the range of the last Aceptar for cbo_Bancos. Until Aceptar
    ''' runs they hold the default Date value.
    ''' </summary>
    Dim fecha1 As Date
    Dim fecha2 As Date
    Dim fechadesde As Date
    Dim fechahasta As Date
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        fechadesde = fecha1
        fechahasta = fecha2

        ' Equal dates pass, so today to today is a valid one-day range.
        If fecha1 > fecha2 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        ' TODAS is sent as an empty caja code.
        Dim cajaSeleccionada As String = ObtenerCajaSeleccionada()

        datos = Globales.Ws.ConsultarPagosFormaPago(cajaSeleccionada, fechadesde, fechahasta, "")


        Data_Auditoria.DataSource = datos.Tables(1)
        DarFormato()

        ' Only this path refreshes the total; load and reset leave txt_bi unchanged.
        totalizar()

    End Sub
    Private Function ObtenerCajaSeleccionada() As String
        If cbo_caja.Text <> "TODAS" Then
            Return cbo_caja.Text
        Else
            Return ""
        End If
    End Function

    Private Sub totalizar()
        Dim total_importe As Decimal
        total_importe = 0.0


        ' Sums as Decimal. For example, cells 10.5 and 20 give 30.5, shown as 30.50 with the
        ' culture's separators. A DBNull or non-numeric cell makes CDec throw.
        For i = 0 To Data_Auditoria.RowCount - 1
            ' Reads column 5 by position, so a different column order changes what is summed.
            total_importe = total_importe + CDec(Data_Auditoria.Rows(i).Cells(5).Value)
        Next

        txt_bi.Text = total_importe.ToString("N2")

    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        ' Enter moves through the chain register, Desde, Hasta, then clicks Aceptar. Setting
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
        ' Mirrors the name choice onto the code list, which works only because both lists were
        ' filled in the same order.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    Private Sub Rbtn_Si_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn_Si.CheckedChanged
        If Rbtn_Si.Checked = True Then

            lbl_Bancos.Visible = True
            cbo_Bancos.Visible = True

        End If
    End Sub

    Private Sub Rbtn_No_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn_No.CheckedChanged

        If Rbtn_No.Checked = True Then
            lbl_Bancos.Visible = False
            cbo_Bancos.Visible = False
        End If


    End Sub

    Private Sub cbo_Bancos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Bancos.SelectedIndexChanged

        ' TODAS picks the all-registers bank query, any other text the single-register one. Both
        ' use the range saved by the last Aceptar.
        If cbo_caja.Text = "TODAS" Then

            datos = Globales.Ws.GetListadoVentasXFormaPagoTodasCajasBancos(fechadesde, fechahasta, cbo_Bancos.Text)

        Else

            datos = Globales.Ws.GetListadoVentasXFormaPagoXCajaBanco(cbo_caja.Text, fechadesde, fechahasta, cbo_Bancos.Text)

        End If

        ' The report copy is taken before rows without a bank name are deleted, so printing
        ' afterwards includes those rows while the grid does not.
        Globales.Data_Reporte = datos.Copy()


        For i As Integer = 0 To datos.Tables("FormaPago").Rows.Count - 1

            ' Rows whose NOMBREBANCO equals an empty string are deleted so the grid leaves them
            ' out.
            If datos.Tables("FormaPago").Rows(i)("NOMBREBANCO") = "" Then
                datos.Tables("FormaPago").Rows(i).Delete()
            End If

        Next

        datos.Tables("FormaPago").GetChanges()


        Data_Auditoria.DataSource = datos.Tables("FormaPago")
        ' This result is formatted by position rather than through DarFormato: columns 0 and 1 are
        ' labelled, and 2 and 3 are hidden.
        Data_Auditoria.Columns(0).HeaderText = "Forma de Pago"
        Data_Auditoria.Columns(1).HeaderText = "Monto"

        Data_Auditoria.Columns(2).Visible = False
        Data_Auditoria.Columns(3).Visible = False

        Data_Auditoria.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
    ''' <summary>
    ''' Always rebinds the grid to table index 1 of datos and finds columns by name. If a name is
    ''' missing, the lookup returns Nothing and setting its property fails. Monto and Retencion are
    ''' shown as currency in the current culture and right-aligned.
    ''' </summary>
    Private Sub DarFormato()
        Data_Auditoria.DataSource = datos.Tables(1)
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("CodCaja").HeaderText = "Cod Caja"
        Data_Auditoria.Columns("NomCaja").HeaderText = "Nom Caja"
        Data_Auditoria.Columns("FormadePago").HeaderText = "Forma Pago"
        Data_Auditoria.Columns("CuentaContable").HeaderText = "Cuenta Contable"
        Data_Auditoria.Columns("Monto").HeaderText = "Monto"
        Data_Auditoria.Columns("Retencion").HeaderText = "Retencion"
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Retencion").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Retencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("CodCaja").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("NomCaja").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("FormadePago").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("CuentaContable").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
End Class
