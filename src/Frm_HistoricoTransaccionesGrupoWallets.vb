' Queries a wallet group's transaction history through Ws and shows it in a grid with the group's
' current and initial balances, filtered by the group text, an optional date range and a
' transaction type. Load fills the type combo and then queries today's transactions, and
' Btn_Aceptar validates the date choice before calling Consultar again. Consultar replaces the
' shared DatosListado, binds its first table to the grid and lays it out through DarFormato. It
' reads the balances from the first row of the second table, using en-US currency format for USD
' and VenezuelaFormat otherwise. Printing hands a copy of that same DataSet to the report form,
' and Resize reapplies the column layout once Loaded is set.
Imports System.Globalization

Public Class Frm_HistoricoTransaccionesGrupoWallets

    ''' <summary>
    ''' Holds the last query result: table 0 is the transaction list bound to the grid and table 1
    ''' holds the balance row, and printing works from whatever it holds at that moment.
    ''' </summary>
    Dim DatosListado As New DataSet
    ''' <summary>
    ''' Set at the start of Load so that Resize reformats the grid only from then on.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If Me.Grd_Wallets.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' DataSet.Copy copies structure and data, so a later query that replaces DatosListado
        ' leaves the report's data unchanged.
        Call Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Histrorico_de_Transacciones_GrupoWallets"
        Data_Reporte = DatosListado.Copy

        ' An already created report form is closed and shown again instead of just being brought
        ' forward.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' A failure while closing the progress splash is ignored so it cannot interrupt printing.
        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaded = True
        Call LlenarCombo()
        ' LlenarCombo must run first, otherwise SelectedValue would be Nothing instead of "TODAS"
        ' and PorFecha True limits this first query to today.
        Call Consultar(Me.Txt_GrpWallet.Text, Date.Today, Date.Today, True, Me.Cbo_TipoTransaccion.SelectedValue)
    End Sub

    Private Sub LlenarCombo()

        'LLENAR COMBO TIPO TRANSACCION

        Dim dw As New DataTable()
        dw.TableName = "TipoTransacciones"
        dw.Columns.Add("Value", GetType(String))
        dw.Columns.Add("Display", GetType(String))

        ' Value and Display are the same strings, so the value passed to Consultar is exactly the
        ' shown text, with "TODAS" at index 0 as the default.
        dw.Rows.Add("TODAS", "TODAS")
        dw.Rows.Add("CREACION", "CREACION")
        dw.Rows.Add("RECARGA", "RECARGA")
        dw.Rows.Add("CONSUMO", "CONSUMO")
        dw.Rows.Add("REINTEGRO", "REINTEGRO")
        dw.Rows.Add("NOTA DE DEBITO", "NOTA DE DEBITO")

        Me.Cbo_TipoTransaccion.DataSource = dw
        Me.Cbo_TipoTransaccion.DisplayMember = Trim(dw.Columns("Display").ColumnName)
        Me.Cbo_TipoTransaccion.ValueMember = Trim(dw.Columns("Value").ColumnName)
        Me.Cbo_TipoTransaccion.SelectedIndex = 0

    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Dim FechaInicio As Date
        Dim FechaFin As Date
        ' Neither radio button checked means no date mode was chosen, so the form warns and does
        ' not query.
        If Me.Rb_FechaEspec.Checked = False And Me.Rb_FechaTodas.Checked = False Then
            Call MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' When Rb_FechaTodas is checked, both dates keep the default Date value and PorFecha is
        ' passed as False.
        If Me.Rb_FechaEspec.Checked = True Then
            FechaInicio = Me.DateDesde.Value
            FechaFin = Me.DateHasta.Value

            ' For example, a start on the 10th and an end on the 5th shows the red warning and
            ' skips the query.
            If FechaInicio > FechaFin Then
                Call MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

        End If

        Call Consultar(Me.Txt_GrpWallet.Text, FechaInicio, FechaFin, Me.Rb_FechaEspec.Checked, Me.Cbo_TipoTransaccion.SelectedValue)
    End Sub

    Sub Consultar(ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String)


        Try


            ' Old tables are cleared before the variable is replaced by the new result.
            If DatosListado.Tables.Count > 0 Then DatosListado.Clear()

            DatosListado = Ws.GetHistoricoTransaccionesGrupoWallets(GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion)

            ' Any failure here, such as a result without the expected tables or columns, is caught
            ' below and shown as a message box.
            Grd_Wallets.DataSource = DatosListado.Tables(0)
            Grd_Wallets.Update()
            FormatearGrid(Grd_Wallets)
            DarFormato()
            PosicionarCursorEnGrilla()

            ' With no balance row, both boxes show zero in en-US currency whatever the wallet's
            ' currency.
            If DatosListado.Tables(1).Rows.Count > 0 Then

                ' The comparison ignores case, so "usd" also selects en-US, where 1234.5 is shown
                ' as $1,234.50.
                If DatosListado.Tables(1).Rows(0).Item("Moneda").ToString.ToUpper = "USD" Then
                    Txt_Balance.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoActual")).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                    Txt_SaldoInicial.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoInicial")).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                Else
                    Txt_Balance.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoActual")).ToString("C2", VenezuelaFormat)
                    Txt_SaldoInicial.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoInicial")).ToString("C2", VenezuelaFormat)
                End If


            Else

                Txt_Balance.Text = Decimal.Zero.ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                Txt_SaldoInicial.Text = Decimal.Zero.ToString("C2", CultureInfo.GetCultureInfo("en-US"))


            End If

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub

    Private Sub PosicionarCursorEnGrilla()
        Me.Grd_Wallets.Focus()
        Me.Grd_Wallets.Select()
    End Sub

    Private Sub DarFormato()

        ' Every column is hidden first so only the eight named below show; each of those names
        ' must exist in table 0.
        For i = 0 To Grd_Wallets.ColumnCount - 1
            Grd_Wallets.Columns(i).Visible = False
        Next

        Grd_Wallets.Columns("FechaTransaccion").Visible = True
        Grd_Wallets.Columns("NumRefencia").Visible = True
        Grd_Wallets.Columns("IdSucursal").Visible = True
        Grd_Wallets.Columns("Usuario").Visible = True
        Grd_Wallets.Columns("Accion").Visible = True
        Grd_Wallets.Columns("Comentario").Visible = True
        Grd_Wallets.Columns("MontoTransaccion").Visible = True
        Grd_Wallets.Columns("Moneda").Visible = True

        Grd_Wallets.Columns("FechaTransaccion").HeaderText = "Fecha Transaccion"
        Grd_Wallets.Columns("NumRefencia").HeaderText = "Nro. Refencia"
        Grd_Wallets.Columns("IdSucursal").HeaderText = "Cod.Sucursal"
        Grd_Wallets.Columns("Usuario").HeaderText = "Usuario"
        Grd_Wallets.Columns("Accion").HeaderText = "Tipo Transaccion"
        Grd_Wallets.Columns("Comentario").HeaderText = "Comentario"
        Grd_Wallets.Columns("MontoTransaccion").HeaderText = "Monto"
        Grd_Wallets.Columns("Moneda").HeaderText = "Moneda Wallet"

        Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"
        ' The format for the whole amount column follows only the first row's Moneda, so if that
        ' row is USD every amount is shown in en-US currency.
        If Grd_Wallets.RowCount > 0 Then
            If Grd_Wallets.Rows(0).Cells("Moneda").Value.ToString.ToUpper = "USD" Then
                Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Else
                Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = VenezuelaFormat
            End If
            Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"
        Else
            Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"
        End If

        ' hh together with tt gives a 12-hour clock with AM/PM.
        Grd_Wallets.Columns("FechaTransaccion").DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"
        Grd_Wallets.Columns("NumRefencia").Width = 200
        Grd_Wallets.Columns("Comentario").Width = 200

        ' If the visible columns together are wider than the grid, Comentario stays fixed at 200
        ' so the grid scrolls; otherwise Fill lets it take the remaining space.
        If Grd_Wallets.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Grd_Wallets.Width Then
            Grd_Wallets.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Wallets.Columns("Comentario").Width = 200
        Else
            Grd_Wallets.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds, while any
    ''' other Tipo changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub

    ''' <summary>
    ''' Stopping on the first tick means each message hides once after its interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Choosing a date mode in either handler resets both pickers to today, and only Rb_FechaEspec
    ''' makes them editable.
    ''' </summary>
    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Me.Rb_FechaEspec.Checked = True Then
            Me.DateDesde.Enabled = True
            Me.DateHasta.Enabled = True
            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today
        End If
    End Sub
    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Me.Rb_FechaTodas.Checked = True Then
            Me.DateDesde.Enabled = False
            Me.DateHasta.Enabled = False
            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today
        End If
    End Sub
    ''' <summary>
    ''' Re-running DarFormato lets the Fill or fixed-width choice for Comentario follow the new form
    ''' width, and errors, such as a grid with no bound columns, are ignored.
    ''' </summary>
    Private Sub Frm_HistoricoTransaccionesGrupoWallets_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
