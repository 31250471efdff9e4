''' <summary>
''' Lists wallets returned by the web service, filtered by customer, status, currency and wallet
''' group, and lets the user print the result. Each query replaces DatosListado, binds its first
''' table to Grd_Wallets, and then FormatearGrid and DarFormato style the grid. Load fills the three
''' combos before running the first query. The print handler hands a copy of the last result to
''' ReportsLaunch through the shared Data_Reporte and Reporte values. Loaded keeps Resize from
''' formatting the grid until Load has run.
''' </summary>
Public Class Frm_ListadoWallets
    ''' <summary>
    ''' Holds the last query result. Consultar replaces it on every query, and Btn_Imprimir copies
    ''' it for the report.
    ''' </summary>
    Dim DatosListado As New DataSet
    ''' <summary>
    ''' Resize can fire before Load has bound any columns, so DarFormato is only called once this is
    ''' True.
    ''' </summary>
    Dim Loaded As Boolean = False

#Region "Eventos Botones"
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' The grid is bound to DatosListado, so an empty grid means there is nothing to hand to
        ' the report.
        If Grd_Wallets.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            Show_Progress(msg_loading, 30)
            ' Data_Reporte and Reporte are read by the report form, so both must be set before it
            ' is shown. The copy keeps the report data intact when a later Consultar clears
            ' DatosListado.
            Data_Reporte = Nothing
            Reporte = "Listado_Wallets"
            Data_Reporte = DatosListado.Copy
            ' An already open report form is closed and shown again, so it opens afresh with the
            ' values just set.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
            ' Any error while closing the progress splash is ignored so the report stays open.
            Try
                CerrarSplashRobusto()
            Catch
            End Try
        End If
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        LlenarCombos()
        Consultar("XOXOXOX", "2", "Todas", "Todos")
    End Sub

    Private Sub LlenarCombos()
        Try
            Dim DatosComboBox As New DataSet
            DatosComboBox = Ws.GetGrupoWalletByUsuario(Usuario)

            Dim Row As DataRow
            Row = DatosComboBox.Tables(0).NewRow
            Row("GrpWallet") = "Todos"
            Row("Nombre") = "Todos"
            DatosComboBox.Tables(0).Rows.InsertAt(Row, 0)

            Cbo_GrpWallets.DataSource = DatosComboBox.Tables(0)
            Cbo_GrpWallets.DisplayMember = Trim((DatosComboBox.Tables(0).Columns("Nombre").ColumnName))
            Cbo_GrpWallets.ValueMember = Trim((DatosComboBox.Tables(0).Columns("GrpWallet").ColumnName))
            Cbo_GrpWallets.SelectedIndex = 0

            Dim Tabla_Moneda As New DataTable
            Tabla_Moneda.Reset()
            Tabla_Moneda.Columns.Add("Display", GetType(String))
            Tabla_Moneda.Columns.Add("Value", GetType(String))
            ' Fixed currency list. The Value column is what Btn_Aceptar passes to the query.
            Tabla_Moneda.Rows.Add("Todas", "Todas")
            Tabla_Moneda.Rows.Add("USD", "USD")
            Tabla_Moneda.Rows.Add("Bs", "Bs")
            Cbo_Moneda.DataSource = Tabla_Moneda
            Cbo_Moneda.DisplayMember = Trim((Tabla_Moneda.Columns("Display").ColumnName))
            Cbo_Moneda.ValueMember = Trim((Tabla_Moneda.Columns("Value").ColumnName))
            Cbo_Moneda.SelectedIndex = 0

            Dim Tabla_Estatus As New DataTable
            Tabla_Estatus.Reset()
            Tabla_Estatus.Columns.Add("Display", GetType(String))
            Tabla_Estatus.Columns.Add("Value", GetType(String))
            ' Status codes sent to the service: Todas is "2", Activas is "0" and Inactivas is "1".
            Tabla_Estatus.Rows.Add("Todas", "2")
            Tabla_Estatus.Rows.Add("Activas", "0")
            Tabla_Estatus.Rows.Add("Inactivas", "1")
            Cbo_Estatus.DataSource = Tabla_Estatus
            Cbo_Estatus.DisplayMember = Trim((Tabla_Estatus.Columns("Display").ColumnName))
            Cbo_Estatus.ValueMember = Trim((Tabla_Estatus.Columns("Value").ColumnName))
            Cbo_Estatus.SelectedIndex = 0
        Catch ex As Exception
            ' On failure the message is shown and any combo not yet reached stays unbound.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Resets every filter to its first entry and reruns the same default query as Load.
        txt_cedula.Text = ""
        Lbl_nombre.Text = ""
        Cbo_Estatus.SelectedIndex = 0
        Cbo_Moneda.SelectedIndex = 0
        Cbo_GrpWallets.SelectedIndex = 0
        Consultar("XOXOXOX", "2", "Todas", "Todos")
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' Passes each combo's SelectedValue, taken from its Value or GrpWallet column, together
        ' with the typed customer code.
        Consultar(txt_cedula.Text, Cbo_Estatus.SelectedValue, Cbo_Moneda.SelectedValue, Cbo_GrpWallets.SelectedValue)
    End Sub

    Sub Consultar(ByVal CodCliente As String, ByVal Estatus As String, ByVal Moneda As String, ByVal GrpWallet As String)
        Try
            ' Empties the old tables before the reference is replaced by the service's new
            ' DataSet.
            If DatosListado.Tables.Count > 0 Then
                DatosListado.Clear()
            End If

            DatosListado = Ws.GetReporteWallets(CodCliente, Estatus, Moneda, GrpWallet, Usuario)

            ' Expects at least one table in the result. A missing table raises an error, which is
            ' reported below.
            Grd_Wallets.DataSource = DatosListado.Tables(0)
            Grd_Wallets.Update()

            ' DarFormato runs after FormatearGrid, so its visibility, headers and widths take
            ' precedence.
            Call FormatearGrid(Grd_Wallets)
            DarFormato()
            PosicionarCursorEnGrilla()

        Catch Ex As Exception
            ' On any error the grid keeps whatever binding it had before.
            MsgBox("Error: " & Ex.Message)
        End Try
    End Sub

    Private Sub PosicionarCursorEnGrilla()
        Grd_Wallets.Focus()
        Grd_Wallets.Select()
    End Sub

#End Region

    Private Sub DarFormato()
        ' Every column is hidden first, then exactly twelve are shown. FechaActivacion and
        ' FechaVencimiento get headers and date formats but stay hidden. A column name missing
        ' from the result throws.
        For i As Integer = 0 To Grd_Wallets.ColumnCount - 1
            Grd_Wallets.Columns(i).Visible = False
        Next

        Grd_Wallets.Columns("CodCliente").Visible = True
        Grd_Wallets.Columns("NomCliente").Visible = True
        Grd_Wallets.Columns("Telefono").Visible = True
        Grd_Wallets.Columns("Correo").Visible = True
        Grd_Wallets.Columns("CodWallet").Visible = True
        Grd_Wallets.Columns("Moneda").Visible = True
        Grd_Wallets.Columns("GrpWallet").Visible = True
        Grd_Wallets.Columns("NomGrpWallet").Visible = True
        Grd_Wallets.Columns("Saldo").Visible = True
        Grd_Wallets.Columns("SaldoUsd").Visible = True
        Grd_Wallets.Columns("FechaCreacion").Visible = True
        Grd_Wallets.Columns("Estado").Visible = True

        Grd_Wallets.Columns("CodCliente").HeaderText = "Cedula/Rif"
        Grd_Wallets.Columns("NomCliente").HeaderText = "Nombre/Razón Social"
        Grd_Wallets.Columns("Telefono").HeaderText = "Telefono"
        Grd_Wallets.Columns("Correo").HeaderText = "Correo"
        Grd_Wallets.Columns("CodWallet").HeaderText = "Cod.Wallet"
        Grd_Wallets.Columns("Moneda").HeaderText = "Moneda Wallet"
        Grd_Wallets.Columns("GrpWallet").HeaderText = "Cod.Grp.Wallet"
        Grd_Wallets.Columns("NomGrpWallet").HeaderText = "Grp.Wallet"
        Grd_Wallets.Columns("Saldo").HeaderText = "Saldo"
        Grd_Wallets.Columns("SaldoUsd").HeaderText = "Saldo Usd"
        Grd_Wallets.Columns("FechaCreacion").HeaderText = "Fecha Creación"
        Grd_Wallets.Columns("FechaActivacion").HeaderText = "Fecha Activación"
        Grd_Wallets.Columns("FechaVencimiento").HeaderText = "Fecha Vencimiento"
        Grd_Wallets.Columns("Estado").HeaderText = "Estado"

        Grd_Wallets.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Wallets.Columns("SaldoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Saldo is shown as currency using VenezuelaFormat, and SaldoUsd using en-US. Both use two
        ' decimals.
        Grd_Wallets.Columns("Saldo").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Wallets.Columns("Saldo").DefaultCellStyle.Format = "C2"
        Grd_Wallets.Columns("SaldoUsd").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Grd_Wallets.Columns("SaldoUsd").DefaultCellStyle.Format = "C2"
        Grd_Wallets.Columns("FechaCreacion").DefaultCellStyle.Format = "d"
        Grd_Wallets.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
        Grd_Wallets.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"

        Grd_Wallets.Columns("NomCliente").Width = 200
        Grd_Wallets.Columns("Correo").Width = 200
        Grd_Wallets.Columns("CodWallet").Width = 150
        Grd_Wallets.Columns("NomGrpWallet").Width = 150

        ' Sums the widths of the visible columns. If, for example, they total 1400 pixels in a
        ' grid 1000 pixels wide, NomCliente is fixed at 200 and the grid scrolls sideways.
        ' Otherwise NomCliente is set to fill the spare width.
        If Grd_Wallets.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Grd_Wallets.Width Then
            Grd_Wallets.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Wallets.Columns("NomCliente").Width = 200
        Else
            Grd_Wallets.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds. Any
        ' other type leaves the banner unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Success, Ok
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
        ' Stopping on the first tick makes the timer one-shot, so the banner hides once per
        ' message.
        Timer1.Stop()
    End Sub

    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click
        Dim Frm = New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCAR_CLIENTE_LISTADO_WALLETS"
        Frm.Text = "Buscar clientes"
        Frm.Lbl_Buscar.Text = "Cedula/Descripción"
        ' Show is non-modal, so this handler returns at once and reads no result from the search
        ' form.
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_QuitarFiltroCliente_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroCliente.Click
        ' Clears only the customer filter. The grid is not queried again until Aceptar is pressed.
        txt_cedula.Text = ""
        Lbl_nombre.Text = ""
    End Sub

    Private Sub Frm_ListadoWallets_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Reapplies formatting so the fixed or fill decision for NomCliente follows the new
            ' width. Errors are ignored.
            If Loaded Then DarFormato()
        Catch ex As Exception
        End Try
    End Sub
End Class
