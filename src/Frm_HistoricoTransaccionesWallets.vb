' Shows a wallet's transaction history for a chosen date range and transaction type. Consultar
' asks Globales.Ws for a DataSet whose first table fills the grid and whose second table gives the
' opening and current balances. DarFormato then picks the visible columns and a currency culture;
' it runs again on every resize once the form has loaded. The same DataSet is copied for printing,
' and MensajeLocal shows a coloured banner that Timer1 hides.
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevComponents.DotNetBar

Public Class Frm_HistoricoTransaccionesWallets
    ''' <summary>
    ''' Holds the last service result. The grid is bound to its first table, and printing copies it.
    ''' </summary>
    Dim DatosListado As New DataSet
    ''' <summary>
    ''' Set at load so that Resize events raised before loading do not call DarFormato.
    ''' </summary>
    Dim Loaded As Boolean = False


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Grd_Wallets.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Return
        Else
            ' An empty grid returns before this point, so the report is never launched without
            ' rows.
            Show_Progress(msg_loading, 30)

            Data_Reporte = Nothing
            Reporte = "Histrorico_de_Transacciones_Wallets"
            ' Copy snapshots both structure and rows, so a later Consultar that clears
            ' DatosListado does not empty the report's data.
            Data_Reporte = DatosListado.Copy


            ' If the report window already exists, it is closed first and then shown again, rather
            ' than only brought forward.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()


            End If
            Try
                ' Any failure while closing the splash is ignored, so printing still counts as
                ' done.
                CerrarSplashRobusto()

            Catch

            End Try

        End If
    End Sub


    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set before the first query. A Resize in between runs DarFormato on columns that may not
        ' exist yet, and the Try in the resize handler swallows that error.
        Loaded = True
        LlenarCombo()
        ' The first query is today only (PorFecha True, both bounds today), for type "TODAS",
        ' because LlenarCombo has just selected index 0.
        Call Consultar(Txt_CodWallet.Text, Date.Today, Date.Today, True, Cbo_TipoTransaccion.SelectedValue)
    End Sub
    ''' <summary>
    ''' Value and Display are the same text, so the service receives the shown label, for example
    ''' "NOTA DE DEBITO".
    ''' </summary>
    Private Sub LlenarCombo()
        Dim dt As New DataTable
        dt.TableName = "TipoTransacciones"
        dt.Columns.Add("Value", GetType(String))
        dt.Columns.Add("Display", GetType(String))
        dt.Rows.Add("TODAS", "TODAS")
        dt.Rows.Add("CREACION", "CREACION")
        dt.Rows.Add("RECARGA", "RECARGA")
        dt.Rows.Add("CONSUMO", "CONSUMO")
        dt.Rows.Add("NOTA DE DEBITO", "NOTA DE DEBITO")


        Cbo_TipoTransaccion.DataSource = dt
        Cbo_TipoTransaccion.DisplayMember = Trim(dt.Columns("Display").ColumnName)
        Cbo_TipoTransaccion.ValueMember = Trim(dt.Columns("Value").ColumnName)
        Cbo_TipoTransaccion.SelectedIndex = 0
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        ' Neither radio button is checked by default here, so the user must pick a date mode
        ' before searching.
        If (Me.Rb_FechaEspec.Checked = False) And (Me.Rb_FechaTodas.Checked = False) Then

            MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
            Return

        End If

        Dim FechaInicio As Date
        Dim FechaFin As Date

        If Me.Rb_FechaEspec.Checked Then
            FechaInicio = Me.DateDesde.Value
            FechaFin = Me.DateHasta.Value
            ' Equal dates pass, so a one-day range such as today to today is valid.
            If FechaInicio > FechaFin Then
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Return
            End If
        End If

        ' With "all dates" checked, both dates keep their default value (Date.MinValue) and
        ' PorFecha is False, so the bounds are sent but not applied as a date filter.
        Call Consultar(Txt_CodWallet.Text, FechaInicio, FechaFin, Me.Rb_FechaEspec.Checked, Cbo_TipoTransaccion.SelectedValue)
    End Sub

    Sub Consultar(CodWallet As String, FechaInicio As Date, FechaFin As Date, PorFecha As Boolean, TipoTransaccion As String)

        Try

            ' Clears the old set's tables, which the grid is still bound to, before the new set
            ' replaces the field.
            If DatosListado.Tables.Count > 0 Then
                DatosListado.Clear()
            End If

            DatosListado = Globales.Ws.GetHistoricoTransaccionesWallets(CodWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion)

            ' Assumes at least one table comes back. Any exception, such as a missing table, ends
            ' in the MsgBox below.
            Me.Grd_Wallets.DataSource = DatosListado.Tables(0)
            Me.Grd_Wallets.Update()
            Call FormatearGrid(Me.Grd_Wallets)
            Call DarFormato()

            PosicionarCursorEnGrilla()
            ' Tables(1) holds one summary row. With no row, both boxes show zero in US format:
            ' "$0.00".
            If DatosListado.Tables(1).Rows.Count > 0 Then
                ' The currency check ignores case. "usd" with SaldoActual 1234.5 shows
                ' "$1,234.50"; any other currency uses VenezuelaFormat.
                If DatosListado.Tables(1).Rows(0)("Moneda").ToString.ToUpper = "USD" Then
                    Me.Txt_Balance.Text = CDec(DatosListado.Tables(1).Rows(0)("SaldoActual")).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                    Me.Txt_SaldoInicial.Text = CDec(DatosListado.Tables(1).Rows(0)("SaldoInicial")).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                Else
                    Me.Txt_Balance.Text = CDec(DatosListado.Tables(1).Rows(0)("SaldoActual")).ToString("C2", VenezuelaFormat)
                    Me.Txt_SaldoInicial.Text = CDec(DatosListado.Tables(1).Rows(0)("SaldoInicial")).ToString("C2", VenezuelaFormat)
                End If

            Else
                Me.Txt_Balance.Text = Decimal.Zero.ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                Me.Txt_SaldoInicial.Text = Decimal.Zero.ToString("C2", CultureInfo.GetCultureInfo("en-US"))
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

        ' Hides every column returned, so only the eight listed below appear, whatever extra
        ' columns the service adds.
        For i = 0 To Me.Grd_Wallets.ColumnCount - 1
            Me.Grd_Wallets.Columns(i).Visible = False
        Next

        Me.Grd_Wallets.Columns("FechaTransaccion").Visible = True
        Me.Grd_Wallets.Columns("NumRefencia").Visible = True
        Me.Grd_Wallets.Columns("IdSucursal").Visible = True
        Me.Grd_Wallets.Columns("Usuario").Visible = True
        Me.Grd_Wallets.Columns("Accion").Visible = True
        Me.Grd_Wallets.Columns("Comentario").Visible = True
        Me.Grd_Wallets.Columns("MontoTransaccion").Visible = True
        Me.Grd_Wallets.Columns("Moneda").Visible = True

        Me.Grd_Wallets.Columns("FechaTransaccion").HeaderText = "Fecha Transaccion"
        Me.Grd_Wallets.Columns("NumRefencia").HeaderText = "Nro. Refencia"
        Me.Grd_Wallets.Columns("IdSucursal").HeaderText = "Cod.Sucursal"
        Me.Grd_Wallets.Columns("Usuario").HeaderText = "Usuario/Caja"
        Me.Grd_Wallets.Columns("Accion").HeaderText = "Tipo Transaccion"
        Me.Grd_Wallets.Columns("Comentario").HeaderText = "Comentario"
        Me.Grd_Wallets.Columns("MontoTransaccion").HeaderText = "Monto"
        Me.Grd_Wallets.Columns("Moneda").HeaderText = "Moneda Wallet"

        Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' This en-US default is replaced just below, but it shows the column's baseline format.
        Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"

        If Me.Grd_Wallets.RowCount > 0 Then

            ' The first row's currency sets the format for the whole column, so every amount is
            ' shown in that row's culture.
            If Me.Grd_Wallets.Rows(0).Cells("Moneda").Value.ToString.ToUpper = "USD" Then
                Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Else
                Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = VenezuelaFormat
            End If
            Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"
        Else
            Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Me.Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"
        End If

        ' The format uses a 12-hour clock with AM/PM, for example "05/03/2024 02:15 PM".
        Me.Grd_Wallets.Columns("FechaTransaccion").DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"

        Me.Grd_Wallets.Columns("NumRefencia").Width = 200
        Me.Grd_Wallets.Columns("Comentario").Width = 200
        ' Adds up the widths of the visible columns. If they are wider than the grid, Comentario
        ' stays at a fixed 200 so the grid can scroll; otherwise it fills the space left over.
        If Me.Grd_Wallets.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Me.Grd_Wallets.Width Then
            Me.Grd_Wallets.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Me.Grd_Wallets.Columns("Comentario").Width = 200
        Else
            Me.Grd_Wallets.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub


    ''' <summary>
    ''' Only Advertencia (red, 10 s) and Exito (green, 5 s) do anything. Any other Tipo value leaves
    ''' the banner as it is.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                ' Setting Interval after enabling restarts the countdown, so a new message gets
                ' its full display time.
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Mensaje.Visible = False
        ' Stopping the timer on its first tick makes each banner hide only once.
        Timer1.Stop()

    End Sub

    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If (Me.Rb_FechaEspec.Checked) Then
            Me.DateDesde.Enabled = True
            Me.DateHasta.Enabled = True
            ' Checking this option always resets both pickers to today, so earlier dates are lost.
            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today
        End If
    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If (Me.Rb_FechaTodas.Checked) Then
            ' The pickers are disabled and reset to today. Btn_Aceptar does not read them in this
            ' mode.
            Me.DateDesde.Enabled = False
            Me.DateHasta.Enabled = False
            Me.DateDesde.Value = Date.Today
            Me.DateHasta.Value = Date.Today
        End If
    End Sub



    Private Sub Frm_AuditoriaTransaccionesWallets_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Re-checks the Comentario fill rule against the new grid width. Any formatting error
            ' during resizing is ignored.
            If Loaded Then
                DarFormato()
            End If

        Catch ex As Exception

        End Try
    End Sub


End Class
