''' <summary>
''' Lists anticipo records for a date range, either for one client or for a caja, in the
''' Data_Auditoria grid, and passes the same data to a report window. Btn_Aceptar_Click validates
''' the inputs, picks the client or caja query on Ws from the radio buttons, stores the result in
''' the shared datos field with a copy in Globales.Data_Reporte, and then DarFormato relabels the
''' columns by position. Load and Btn_Salir_Click reset the controls and rebind the grid with a
''' fixed 1900-01-01 query. The caja choice lives in two parallel combos kept in step by index, and
''' warnings go through MensajeLocal, whose banner Timer1 hides.
''' </summary>
Public Class Frm_ListadoAnticipos

    ''' <summary>
    ''' Holds the last fetched DataSet. The grid binds to its first table and Btn_Imprimir_Click
    ''' copies it for the report, so printing reflects whatever query last filled it.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    ''' <summary>
    ''' fecha1 and fecha2 keep the range read in Btn_Aceptar_Click and are passed unchanged to the
    ''' query.
    ''' </summary>
    Dim fecha1 As DateTime
    Dim fecha2 As DateTime

    ''' <summary>
    ''' Refuses to print an empty grid. Otherwise it prints the contents of datos as they are,
    ''' without running a fresh query.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If


        Globales.Show_Progress(msg_loading, 30)

        Globales.Data_Reporte = Nothing
        ' Copy gives the report its own DataSet, so later clearing datos.Tables in
        ' Btn_Aceptar_Click or Btn_Salir_Click does not empty what the report reads.
        Globales.Data_Reporte = datos.Copy
        ' If neither radio is checked, the caja report name is used.
        If Rd_cliente.Checked Then
            Globales.Reporte = "Listado Anticipos Por Cliente"
        Else
            Globales.Reporte = "Listado Anticipos Por Caja"
        End If

        ' An existing ReportsLaunch is closed and shown again, so the window opens anew after
        ' Globales.Reporte and Data_Reporte have been set.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Any error from closing the splash is swallowed, so the report window stays open even if
        ' that step fails.
        Try
            CerrarSplashRobusto()
        Catch

        End Try

        Try
            CerrarSplashRobusto()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Both dates start at today and are capped at today, so no future range can be picked. Both
    ''' radios start unchecked, with the client and caja inputs disabled.
    ''' </summary>
    Private Sub Frm_ListadoAnticipos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        DateDesde.MaxDate = Date.Today
        DateHasta.MaxDate = Date.Today
        llenarcombo()
        ' Index 0 is TODAS, and cbo_nombre_SelectedIndexChanged copies it to cbo_caja, which
        ' DarFormato reads to decide whether the Caja column is shown.
        cbo_nombre.SelectedIndex = 0
        Rd_Caja.Checked = False
        Rd_cliente.Checked = False
        Txt_RifCliente.Enabled = False
        Btn_Busqueda.Enabled = False
        Cmb_Prefijo.Enabled = False
        cbo_nombre.Enabled = False
        ' DarFormato addresses columns up to index 14, so the first table returned here must have
        ' at least 15 columns or the formatting throws.
        datos = Ws.GetListadoAnticiposPorCaja("1900-01-01", "1900-01-01", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    ''' <summary>
    ''' Both combos start with TODAS and then get column 0 and column 1 of each row, in the same
    ''' order. Index k therefore means row k-1 in both combos, and index 0 means TODAS.
    ''' </summary>
    Private Sub llenarcombo()
        Dim DS_usuarios As New DataSet

        DS_usuarios = Ws.GetCajaSelectAll
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")

        For I As Integer = 0 To DS_usuarios.Tables(0).Rows.Count - 1
            cbo_caja.Items.Add(DS_usuarios.Tables(0).Rows(I)(0))
            cbo_nombre.Items.Add(DS_usuarios.Tables(0).Rows(I)(1))
        Next

    End Sub

    ''' <summary>
    ''' Does not close the form. It returns the filters and grid to the state Load leaves them in,
    ''' and also sets Txt_OM and Txt_bs to 0.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        ' Through the index sync, this also puts cbo_caja back on TODAS.
        cbo_nombre.SelectedIndex = 0
        Cmb_Prefijo.SelectedIndex = -1
        Txt_RifCliente.Text = ""
        Rd_Caja.Checked = False
        Rd_cliente.Checked = False
        Txt_RifCliente.Enabled = False
        Btn_Busqueda.Enabled = False
        Cmb_Prefijo.Enabled = False
        cbo_nombre.Enabled = False
        Txt_OM.Text = 0
        Txt_bs.Text = 0
        datos = Ws.GetListadoAnticiposPorCaja("1900-01-01", "1900-01-01", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
    ''' <summary>
    ''' Each failed check shows a red banner through MensajeLocal and returns without touching datos
    ''' or the grid.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' Equal dates pass, so a single day is a valid range; only a start date after the end date
        ' is rejected.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial debe ser menor a la fecha final", Globales.TipoMensaje.Advertencia)
            DateDesde.Focus()
            Exit Sub
        End If

        If Rd_cliente.Checked = False And Rd_Caja.Checked = False Then
            MensajeLocal("Debe seleccionar una opción", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Rd_Caja.Checked = True Then
            ' TODAS passes this check and becomes an empty caja argument through
            ' ObtenerCajaSeleccionada.
            If cbo_caja.Text = "" Then
                MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        If Rd_cliente.Checked = True Then
            If Txt_RifCliente.Text = "" Then
                MensajeLocal("Debe seleccionar un cliente", Globales.TipoMensaje.Advertencia)
                Txt_RifCliente.Focus()
                Exit Sub
            End If
            If Cmb_Prefijo.Text = "" Then
                MensajeLocal("Debe completar los datos del cliente", Globales.TipoMensaje.Advertencia)
                Cmb_Prefijo.Focus()
                Cmb_Prefijo.DroppedDown = True
                Exit Sub
            End If
        End If

        Dim cliente As String
        ' Joins prefix, dash and number: prefix V with number 12345678 gives V-12345678. The value
        ' is built in caja mode too but used only by the client query.
        cliente = Cmb_Prefijo.Text + "-" + Txt_RifCliente.Text

        Dim caja As String
        caja = ObtenerCajaSeleccionada()

        ' Clearing the old tables also empties the table the grid is still bound to.
        ' Globales.Data_Reporte is unaffected because it holds a copy.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If

        If Rd_cliente.Checked = True Then
            datos = Ws.GetListadoAnticiposPorCliente(fecha1, fecha2, cliente)
        Else
            datos = Ws.GetListadoAnticiposPorCaja(fecha1, fecha2, caja)
        End If

        Globales.Data_Reporte = datos.Copy
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    ''' <summary>
    ''' TODAS becomes an empty string, the same caja value that Load and Btn_Salir_Click pass. Any
    ''' other text is returned as it is.
    ''' </summary>
    Private Function ObtenerCajaSeleccionada() As String
        If cbo_caja.Text = "TODAS" Then
            Return ""
        Else
            Return cbo_caja.Text
        End If
    End Function
    ''' <summary>
    ''' Works purely by column position: 9, 13 and 14 are hidden, and columns 3 to 7 get the
    ''' two-decimal N2 format, right aligned. If the query's column order changes, the grid headings
    ''' become wrong.
    ''' </summary>
    Sub DarFormato()

        Data_Auditoria.Columns(9).Visible = False
        Data_Auditoria.Columns(13).Visible = False
        Data_Auditoria.Columns(14).Visible = False

        ' An empty text is treated like TODAS, so the Caja column is hidden only when a specific
        ' caja name is shown in the combo.
        If cbo_caja.Text = "TODAS" Or cbo_caja.Text = "" Then
            Data_Auditoria.Columns(12).Visible = True
        Else
            Data_Auditoria.Columns(12).Visible = False
        End If

        Data_Auditoria.Columns(0).HeaderText = "Nro.Recibo"
        Data_Auditoria.Columns(1).HeaderText = "Cédula"
        Data_Auditoria.Columns(2).HeaderText = "Nombre"
        Data_Auditoria.Columns(3).HeaderText = "Monto Abonado USD"
        Data_Auditoria.Columns(4).HeaderText = "Saldo Anterior USD"
        Data_Auditoria.Columns(5).HeaderText = "Monto Abonado Bs."
        Data_Auditoria.Columns(6).HeaderText = "Saldo Anterior Bs."
        Data_Auditoria.Columns(7).HeaderText = "Tasa"
        Data_Auditoria.Columns(8).HeaderText = "Fecha"
        Data_Auditoria.Columns(10).HeaderText = "Comentario"
        Data_Auditoria.Columns(11).HeaderText = "Vendedor"
        Data_Auditoria.Columns(12).HeaderText = "Caja"

        Data_Auditoria.Columns(3).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(4).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(5).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(6).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(7).DefaultCellStyle.Format = "N2"

        ' Fecha appears in second place on screen but keeps index 8, so the index-based lines
        ' around it still refer to the same column.
        Data_Auditoria.Columns(8).DisplayIndex = 1

        Data_Auditoria.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(12).Width = 80

        Data_Auditoria.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' Pressing Enter in either combo moves focus to DateDesde, then to DateHasta, and then
    ''' triggers Btn_Aceptar, so the whole filter can be entered from the keyboard.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cbo_caja.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If

    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If

    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbo_nombre.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Relies on llenarcombo filling both combos in the same order. An index of -1 here clears
        ' cbo_caja as well.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    Private Sub Txt_RifCliente_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_RifCliente.KeyDown

        Dim Rif As String

        ' Only Enter (key code 13) acts, and only after a prefix has been chosen.
        Select Case e.KeyCode
            Case Is = 13
                If Cmb_Prefijo.Text = "" Then
                    MensajeLocal("Debe completar los datos del cliente", Globales.TipoMensaje.Advertencia)
                    Cmb_Prefijo.Focus()
                    Cmb_Prefijo.DroppedDown = True
                    Exit Sub
                End If
                Rif = Txt_RifCliente.Text
                ' buscarcliente may rewrite Txt_RifCliente and Cmb_Prefijo from the stored RIF
                ' before focus moves to the dates.
                buscarcliente(Rif)
                DateDesde.Focus()

        End Select

    End Sub

    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click

        ' The search form is shown non-modally, and nothing here reads a result after Show
        ' returns.
        Dim Frm_BusquedaNew As New Frm_Busqueda
        Frm_BusquedaNew.StartPosition = FormStartPosition.CenterScreen
        Frm_BusquedaNew.Caso = "BUSCARCLIENTELISTADOANTICIPOS"
        Frm_BusquedaNew.Text = "Buscar cliente"
        Frm_BusquedaNew.Lbl_Buscar.Text = "Código/Nombre"
        Frm_BusquedaNew.Show()
        Frm_BusquedaNew.Txt_Filtro.Focus()

    End Sub
    Sub buscarcliente(ByVal Codigo As String)

        Dim rif As String
        ' A code that already starts with V, J, G or E is used as the full RIF. Otherwise the
        ' prefix and a dash are added: 12345678 with prefix J becomes J-12345678.
        If Mid(Codigo, 1, 1) = "V" Or Mid(Codigo, 1, 1) = "J" Or Mid(Codigo, 1, 1) = "G" Or Mid(Codigo, 1, 1) = "E" Then
            rif = Codigo
        Else
            rif = Cmb_Prefijo.Text + "-" + Codigo
        End If

        Dim dts_cliente As New DataSet
        dts_cliente = Ws.GetClienteSelectRif(rif)
        ' Only the first matching row is used.
        If dts_cliente.Tables(0).Rows.Count > 0 Then
            If dts_cliente.Tables(0).Rows.Count > 0 Then
                If IsDBNull(dts_cliente.Tables(0).Rows(0)("RifCliente")) Then
                    Txt_RifCliente.Text = ""
                Else
                    Dim RifCliente As String = dts_cliente.Tables(0).Rows(0)("RifCliente")
                    ' Splits the stored RIF into one prefix character, one separator and the rest:
                    ' J-12345678 puts 12345678 in the text box and J in the prefix combo.
                    Txt_RifCliente.Text = RifCliente.Substring(2)
                    Cmb_Prefijo.Text = RifCliente.Substring(0, 1)

                End If
                If IsDBNull(dts_cliente.Tables(0).Rows(0)("NomCliente")) Then
                    lbl_nomcliente.Text = ""
                Else
                    lbl_nomcliente.Text = dts_cliente.Tables(0).Rows(0)("NomCliente")
                End If
            End If
        Else
            MensajeLocal("Cliente no existente, por favor verifique", Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    ''' <summary>
    ''' Advertencia shows a red banner for 10000 ms and Exito a green one for 5000 ms. Any other
    ''' Tipo value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub
    ''' <summary>
    ''' The first tick hides the banner and stops the timer, so each message is shown for a single
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    Private Sub Rd_Caja_CheckedChanged(sender As Object, e As System.EventArgs) Handles Rd_Caja.CheckedChanged
        ' The Checked test means only the newly selected radio acts; the unchecking event of the
        ' other radio does nothing.
        If Rd_Caja.Checked Then
            Txt_RifCliente.Enabled = False
            cbo_caja.Enabled = True
            cbo_nombre.Enabled = True
            Txt_RifCliente.Text = ""
            Cmb_Prefijo.SelectedIndex = -1
            Cmb_Prefijo.Enabled = False
            Btn_Busqueda.Enabled = False
        End If
    End Sub

    Private Sub Rd_cliente_CheckedChanged(sender As Object, e As System.EventArgs) Handles Rd_cliente.CheckedChanged
        If Rd_cliente.Checked Then
            Txt_RifCliente.Enabled = True
            ' Clearing both caja combos to -1 means that a later switch back to caja mode starts
            ' with no caja chosen.
            cbo_caja.SelectedIndex = -1
            cbo_nombre.SelectedIndex = -1
            cbo_nombre.Enabled = False
            cbo_caja.Enabled = False
            Btn_Busqueda.Enabled = True
            Cmb_Prefijo.Enabled = True
        End If
    End Sub
End Class
