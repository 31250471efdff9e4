''' <summary>
''' A Windows form that lists a customer's advance-balance statement between two dates, totals two
''' of its balance columns and passes the rows to a report viewer. The grid first gets its columns
''' from a web service call made with an empty customer code and a fixed 1999-01-01 date, and the
''' Salir button repeats that call to reset the form. Aceptar checks the date range, the RIF text
''' and the prefix, then queries by "prefix-RIF", binds the result, formats it and fills the totals.
''' The shared DataSet datos is replaced on every query and copied into Globales.Data_Reporte for
''' printing. DarFormato addresses columns by position, so every result must have at least 13
''' columns.
''' </summary>
Public Class Frm_ListadoEstadoCuentaAnticipoCliente
    ''' <summary>
    ''' Holds the last web service result bound to the grid; each query replaces the whole object
    ''' rather than refilling it.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde, fechahasta As New Date
    Dim fecha1, fecha2 As Date
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' The check counts the grid's rows, not the tables in datos.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Globales.Show_Progress(Globales.msg_loading, 30)
        Globales.Data_Reporte = Nothing
        ' DataSet.Copy duplicates schema and data, so a later datos.Tables.Clear() in Salir or
        ' Aceptar leaves the report's data intact.
        Globales.Data_Reporte = datos.Copy
        Globales.Reporte = "Estado Cuenta Anticipo por Cliente"
        ' A viewer form that already exists is closed and shown again instead of being reused as
        ' it stands.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        Try
            Globales.CerrarSplashRobusto()
            'Coloco esto debido a que hay un splash que no se esta cerrando
        Catch ex As Exception

        End Try
        Try
            Globales.CerrarSplashRobusto()
            'Coloco esto debido a que hay un splash que no se esta cerrando
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_ListadoEstadoCuentaAnticipoCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' With MaxDate set to today, neither picker can select a future date; Value is set first
        ' and equals today, so it is within range.
        DateDesde.MaxDate = Date.Today
        DateHasta.MaxDate = Date.Today
        ' Both dates are 1999-01-01 and the code is empty. This call exists to give Tables(0) its
        ' columns before any search, since DarFormato would fail on a table with fewer than 13
        ' columns.
        datos = Globales.Ws.GetSaldoAFavorCliente_EstadoCuenta_Listado("", CDate("1999-01-01"), CDate("1999-01-01"))
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        ' These literals use a comma decimal separator, while totalizar writes through
        ' FormatNumber with the current culture.
        Txt_OM.Text = "0,00"
        Txt_bs.Text = "0,00"
        ' Same reset query as Load, so the grid returns to its initial state with its column
        ' layout.
        datos = Globales.Ws.GetSaldoAFavorCliente_EstadoCuenta_Listado("", CDate("1999-01-01"), CDate("1999-01-01"))
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        ' Only a start date later than the end date is rejected; equal dates pass, which allows a
        ' single-day range.
        If Date.Compare(fecha1, fecha2) > 0 Then
            MensajeLocal("La fecha inicial debe ser menor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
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
        ' Tables are cleared only after validation, so a check that stops the search keeps the
        ' data the grid shows.
        If datos.Tables.Count > 0 Then datos.Tables.Clear()
        ' For example, prefix "J" and text "123" give "J-123".
        Dim rifcliente As String = Cmb_Prefijo.Text + "-" + Txt_RifCliente.Text
        datos = Globales.Ws.GetSaldoAFavorCliente_EstadoCuenta_Listado(rifcliente, fecha1, fecha2)
        ' Btn_Imprimir copies datos again before printing, so the report always reflects the
        ' latest search.
        Globales.Data_Reporte = datos.Copy
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
        ' totalizar runs after binding because it reads the grid's cells, not the DataSet.
        totalizar()
    End Sub
    ''' <summary>
    ''' Column indexes match the result's column order: 4 to 6 are shown as en-US currency and 7 to
    ''' 9 as es-VE currency, and 7 to 10 are then hidden.
    ''' </summary>
    Sub DarFormato()
        Data_Auditoria.Columns(0).HeaderText = "Cod. Cliente"
        Data_Auditoria.Columns(1).HeaderText = "Nombre"
        Data_Auditoria.Columns(2).HeaderText = "N° Doc."
        Data_Auditoria.Columns(3).HeaderText = "Tipo Doc."
        Data_Auditoria.Columns(4).HeaderText = "Monto"
        Data_Auditoria.Columns(5).HeaderText = "Saldo Anterior USD"
        Data_Auditoria.Columns(6).HeaderText = "Saldo Disponible USD"
        Data_Auditoria.Columns(7).HeaderText = "Monto USD"
        Data_Auditoria.Columns(8).HeaderText = "Saldo Anterior"
        Data_Auditoria.Columns(9).HeaderText = "Saldo Disponible"
        Data_Auditoria.Columns(10).HeaderText = "Tasa"
        Data_Auditoria.Columns(11).HeaderText = "Fecha"
        Data_Auditoria.Columns(12).HeaderText = "Hora"

        Data_Auditoria.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns(10).Width = 90
        Data_Auditoria.Columns(11).Width = 90
        Data_Auditoria.Columns(12).Width = 90

        Data_Auditoria.Columns(4).DefaultCellStyle.FormatProvider = (System.Globalization.CultureInfo.GetCultureInfo("en-US"))
        Data_Auditoria.Columns(4).DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(5).DefaultCellStyle.FormatProvider = (System.Globalization.CultureInfo.GetCultureInfo("en-US"))
        Data_Auditoria.Columns(5).DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(6).DefaultCellStyle.FormatProvider = (System.Globalization.CultureInfo.GetCultureInfo("en-US"))
        Data_Auditoria.Columns(6).DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(7).DefaultCellStyle.FormatProvider = (System.Globalization.CultureInfo.GetCultureInfo("es-VE"))
        Data_Auditoria.Columns(7).DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(8).DefaultCellStyle.FormatProvider = (System.Globalization.CultureInfo.GetCultureInfo("es-VE"))
        Data_Auditoria.Columns(8).DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(9).DefaultCellStyle.FormatProvider = (System.Globalization.CultureInfo.GetCultureInfo("es-VE"))
        Data_Auditoria.Columns(9).DefaultCellStyle.Format = "C2"
        Data_Auditoria.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(10).DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(11).DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns(12).DefaultCellStyle.Format = "hh:mm:ss tt"
        Data_Auditoria.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Hidden columns remain in the grid, so totalizar can still read cell 9 after it is hidden
        ' here.
        Data_Auditoria.Columns(7).Visible = False
        Data_Auditoria.Columns(8).Visible = False
        Data_Auditoria.Columns(9).Visible = False
        Data_Auditoria.Columns(10).Visible = False
    End Sub
    ''' <summary>
    ''' Sums, row by row, column 9 (Saldo Disponible) into Txt_bs and column 6 (Saldo Disponible
    ''' USD) into Txt_OM. With no rows, both boxes show zero formatted to two decimals.
    ''' </summary>
    Private Sub totalizar()
        Dim Total_bs, total_usd As Decimal
        Total_bs = 0
        total_usd = 0
        For i As Integer = 0 To Data_Auditoria.RowCount - 1 Step 1
            ' Val returns a Double, which is added into the Decimal accumulators.
            Total_bs = Total_bs + Val(Data_Auditoria.Rows(i).Cells(9).Value)
            total_usd = total_usd + Val(Data_Auditoria.Rows(i).Cells(6).Value)
        Next
        Txt_OM.Text = FormatNumber(total_usd, 2)
        Txt_bs.Text = FormatNumber(Total_bs, 2)
    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        ' Enter moves focus from the start date to the end date, and e.Handled keeps the key from
        ' also reaching the picker.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the end date runs the same validation and search as pressing Aceptar.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub Txt_RifCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_RifCliente.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim Cli As String
                ' The prefix must be chosen before a lookup, because buscarcliente may need it to
                ' build the RIF.
                If Cmb_Prefijo.Text = "" Then
                    MensajeLocal("Debe completar los datos del cliente", Globales.TipoMensaje.Advertencia)
                    Cmb_Prefijo.Focus()
                    Cmb_Prefijo.DroppedDown = True
                    Exit Sub
                End If
                Cli = Txt_RifCliente.Text
                buscarcliente(Cli)
                DateDesde.Focus()
        End Select
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' The search form opens non-modally, so this handler returns right after showing it; Caso
        ' tells that form which search to run.
        Dim cliente As New Frm_Busqueda
        cliente.StartPosition = FormStartPosition.CenterScreen
        cliente.Caso = "BUSCARCLIENTEESTADOCUENTA"
        cliente.Text = "Buscar cliente"
        cliente.Lbl_Buscar.Text = "Código/Nombre"
        cliente.Show()
        cliente.Txt_Filtro.Focus()
    End Sub
    Sub buscarcliente(ByVal Codigo As String)
        Dim new_rif As String
        ' A code that already starts with V, J, G or E is sent unchanged, for example "J-456". Any
        ' other code gets the combo's prefix, so "123" with prefix "V" becomes "V-123".
        If Mid(Codigo, 1, 1) = "V" Or Mid(Codigo, 1, 1) = "J" Or Mid(Codigo, 1, 1) = "G" Or Mid(Codigo, 1, 1) = "E" Then
            new_rif = Codigo
        Else
            new_rif = Cmb_Prefijo.Text + "-" + Codigo
        End If
        Dim Clientes As New DataSet
        Clientes = Globales.Ws.GetClienteSelectRif(new_rif)
        ' An empty first table means no match, which shows the warning and leaves the fields as
        ' the user typed them.
        If Clientes.Tables(0).Rows.Count > 0 Then
            If Clientes.Tables(0).Rows.Count > 0 Then
                If IsDBNull(Clientes.Tables(0).Rows(0).Item("RifCliente")) Then
                    Txt_RifCliente.Text = ""
                Else
                    Dim rifcliente As String = CStr(Clientes.Tables(0).Rows(0).Item("RifCliente"))
                    ' Substring(2) drops the prefix letter and the dash, and Substring(0, 1) keeps
                    ' the letter, so "J-456" gives "456" and "J". This requires the stored RIF to
                    ' have at least two characters.
                    Txt_RifCliente.Text = rifcliente.Substring(2)
                    Cmb_Prefijo.Text = rifcliente.Substring(0, 1)
                End If
                If IsDBNull(Clientes.Tables(0).Rows(0).Item("NomCliente")) Then
                    lbl_nomcliente.Text = ""
                Else
                    lbl_nomcliente.Text = CStr(Clientes.Tables(0).Rows(0).Item("NomCliente"))
                End If
            End If
        Else
            MensajeLocal("Cliente no existente, por favor verifique", Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    ''' <summary>
    ''' Tipo is compared with the TipoMensaje values; any other value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Warnings stay visible for 10 seconds and success messages for 5 before
                ' Timer1_Tick hides the banner.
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping the timer makes each message hide only once, until MensajeLocal starts it
        ' again.
        Timer1.Stop()
    End Sub
End Class
