''' <summary>
''' Windows form that lists wallet transactions fetched from a web service and prints them as a
''' report. On load it fills the transaction type and report format combos, then queries today's
''' transactions with empty wallet and group filters. The accept button validates the filters and
''' calls Consultar again. Consultar replaces the shared DatosListado, binds its first table to the
''' grid and shows balances from its second table. DarFormato styles the grid after each query and
''' on every resize, and the print button hands a copy of DatosListado to the report window.
''' </summary>
Public Class Frm_ListadoTransaccionesWallets

    ''' <summary>
    ''' Holds the last result from Consultar: table 0 holds the transaction rows bound to the grid,
    ''' and table 1 holds a balance summary. The print button copies this set, so a report always
    ''' reflects the last query.
    ''' </summary>
    Dim DatosListado As New DataSet
    ''' <summary>
    ''' Set on load before any formatting runs, so the Resize handler skips DarFormato until the
    ''' grid can be formatted.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click

        ' Checks the grid and not DatosListado, so an empty result stops here before the progress
        ' indicator appears.
        If Grd_Wallets.Rows.Count = 0 Then

            MsgBox("No existe ninguna información para imprimir", vbCritical + vbOKOnly)
            Exit Sub

        End If

        Call Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing

        Reporte = "Lista_Transacciones_Wallets"

        ' DataSet.Copy gives the report its own copy of schema and rows, so a later query that
        ' clears DatosListado does not empty the report data.
        Data_Reporte = DatosListado.Copy

        ' When a report window already exists, it is closed and shown again, so it opens with the
        ' new Reporte and Data_Reporte values.
        If ReportsLaunch.Created Then

            ReportsLaunch.Close()
            ReportsLaunch.Show()

        Else

            ReportsLaunch.Show()

        End If

        ' A failure while closing the splash is swallowed, so the report window stays open.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set first, so a resize during the combo and grid setup below can already reformat the
        ' grid.
        Loaded = True
        LlenarCombo()
        LlenarComboFormatoReporte()

        ' SelectedIndex was set to 0 in LlenarCombo, so the first query asks for "TODAS"
        ' transactions dated today, with no wallet or group filter.
        Call Consultar("", "", Date.Today, Date.Today, True, Cbo_TipoTransaccion.SelectedValue)

    End Sub

    ''' <summary>
    ''' Builds the transaction type list in code. Value and Display hold the same text, so
    ''' SelectedValue is the label itself, e.g. "NOTA DE DEBITO", and that text goes to the service
    ''' unchanged.
    ''' </summary>
    Private Sub LlenarCombo()

        Dim Tabla_Tipos As New DataTable
        Dim Fila As DataRow
        Dim Column1 As DataColumn
        Dim Column2 As DataColumn

        Tabla_Tipos.TableName = "TipoTransacciones"

        Column1 = New DataColumn
        Column1.DataType = System.Type.GetType("System.String")
        Column1.ColumnName = "Value"
        Tabla_Tipos.Columns.Add(Column1)

        Column2 = New DataColumn
        Column2.DataType = System.Type.GetType("System.String")
        Column2.ColumnName = "Display"
        Tabla_Tipos.Columns.Add(Column2)

        Fila = Tabla_Tipos.NewRow()
        Fila("Value") = "TODAS"
        Fila("Display") = "TODAS"
        Tabla_Tipos.Rows.Add(Fila)

        Fila = Tabla_Tipos.NewRow()
        Fila("Value") = "CREACION"
        Fila("Display") = "CREACION"
        Tabla_Tipos.Rows.Add(Fila)

        Fila = Tabla_Tipos.NewRow()
        Fila("Value") = "RECARGA"
        Fila("Display") = "RECARGA"
        Tabla_Tipos.Rows.Add(Fila)

        Fila = Tabla_Tipos.NewRow()
        Fila("Value") = "CONSUMO"
        Fila("Display") = "CONSUMO"
        Tabla_Tipos.Rows.Add(Fila)

        Fila = Tabla_Tipos.NewRow()
        Fila("Value") = "NOTA DE DEBITO"
        Fila("Display") = "NOTA DE DEBITO"
        Tabla_Tipos.Rows.Add(Fila)

        Cbo_TipoTransaccion.DataSource = Tabla_Tipos
        Cbo_TipoTransaccion.DisplayMember = Trim(Tabla_Tipos.Columns("Display").ColumnName)
        Cbo_TipoTransaccion.ValueMember = Trim(Tabla_Tipos.Columns("Value").ColumnName)
        Cbo_TipoTransaccion.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Report format options. "Agrupado" maps to value "0" and "Detallado" to "1". Index 0 makes
    ''' the grouped format the default.
    ''' </summary>
    Private Sub LlenarComboFormatoReporte()

        Dim Tabla_Tipos As New DataSet

        Tabla_Tipos.Tables.Add()

        Tabla_Tipos.Tables(0).Columns.Add("Display", System.Type.GetType("System.String"))
        Tabla_Tipos.Tables(0).Columns.Add("Value", System.Type.GetType("System.String"))

        Tabla_Tipos.Tables(0).Rows.Add("Agrupado", "0")
        Tabla_Tipos.Tables(0).Rows.Add("Detallado", "1")

        Cbo_FormatoReporte.DataSource = Tabla_Tipos.Tables(0)
        Cbo_FormatoReporte.DisplayMember = Trim(Tabla_Tipos.Tables(0).Columns("Display").ColumnName)
        Cbo_FormatoReporte.ValueMember = Trim(Tabla_Tipos.Tables(0).Columns("Value").ColumnName)
        Cbo_FormatoReporte.SelectedIndex = 0

    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click

        ' The form is closed first and then disposed, so a later open needs a new instance.
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        ' Either the specific range or the all dates option must be chosen before any other check
        ' runs.
        If Not Rb_FechaEspec.Checked And Not Rb_FechaTodas.Checked Then

            MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If

        Dim Fecha_Ini As Date
        Dim Fecha_Fin As Date

        ' With "all dates", Fecha_Ini and Fecha_Fin keep their default Date value. PorFecha is
        ' then False, so the service gets a flag not to filter by date.
        If Rb_FechaEspec.Checked Then
            Fecha_Ini = DateDesde.Value
            Fecha_Fin = DateHasta.Value

            ' Only the order of the dates is checked, so equal dates are allowed and query a
            ' single day.
            If Fecha_Ini > Fecha_Fin Then

                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub

            End If

        End If

        ' A group or a wallet code is required, and either one alone passes. Whitespace-only text
        ' counts as empty.
        If (Trim(Txt_GrpWallet.Text).Length = 0) And (Trim(Txt_CodWallet.Text).Length = 0) Then

            MensajeLocal("Debe seleccionar un Grupo de Wallets o indicar un Codigo de Wallet", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If

        If Cbo_TipoTransaccion.SelectedIndex < 0 Then

            MensajeLocal("Debe seleccionar un tipo de transaccion", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If

        ' The raw TextBox contents are passed, not the trimmed text that was validated above.
        Call Consultar(Txt_CodWallet.Text, Txt_GrpWallet.Text, Fecha_Ini, Fecha_Fin, Rb_FechaEspec.Checked, Cbo_TipoTransaccion.SelectedValue)

    End Sub

    ''' <summary>
    ''' Any failure in the service call, in binding, or from a result without a second table is
    ''' caught and shown as a message box. The grid and balance boxes then keep whatever state they
    ''' had reached.
    ''' </summary>
    Public Sub Consultar(ByVal CodWallet As String, ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date,
                         ByVal PorFecha As Boolean, ByVal TipoTransaccion As String)

        Try

            ' The old rows are cleared before the variable is replaced by the new service result.
            If DatosListado.Tables.Count > 0 Then
                DatosListado.Clear()
            End If

            DatosListado = Ws.GetListaTransaccionesWallets(CodWallet, GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion, Usuario)

            Grd_Wallets.DataSource = DatosListado.Tables(0)
            Grd_Wallets.Update()

            Call FormatearGrid(Grd_Wallets)
            Call DarFormato()
            Call PosicionarCursorEnGrilla()

            ' The currency of the first summary row decides the format of both balances. For
            ' example, Moneda "usd" becomes "USD" after ToUpper and uses en-US, so 1234.5 shows as
            ' "$1,234.50". Any other currency uses VenezuelaFormat.
            If DatosListado.Tables(1).Rows.Count > 0 Then

                If DatosListado.Tables(1).Rows(0).Item("Moneda").ToString.ToUpper = "USD" Then

                    Txt_Balance.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoActual")).ToString("C2", System.Globalization.CultureInfo.GetCultureInfo("en-US"))
                    Txt_SaldoInicial.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoInicial")).ToString("C2", System.Globalization.CultureInfo.GetCultureInfo("en-US"))

                Else

                    Txt_Balance.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoActual")).ToString("C2", VenezuelaFormat)
                    Txt_SaldoInicial.Text = CDec(DatosListado.Tables(1).Rows(0).Item("SaldoInicial")).ToString("C2", VenezuelaFormat)

                End If

            Else

                ' With no summary row, both balances show zero in en-US currency format.
                Txt_Balance.Text = Decimal.Zero.ToString("C2", System.Globalization.CultureInfo.GetCultureInfo("en-US"))
                Txt_SaldoInicial.Text = Decimal.Zero.ToString("C2", System.Globalization.CultureInfo.GetCultureInfo("en-US"))

            End If

        Catch Ex As Exception

            MsgBox("Error: " & Ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Gives the grid keyboard focus after each query.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()

        Grd_Wallets.Focus()
        Grd_Wallets.Select()

    End Sub

    Private Sub DarFormato()

        Dim Contador As Integer

        ' All columns are hidden first, so any extra column the service returns stays out of view.
        ' Only the thirteen columns named below are shown.
        For Contador = 0 To Grd_Wallets.ColumnCount - 1
            Grd_Wallets.Columns(Contador).Visible = False
        Next

        Grd_Wallets.Columns("CodWallet").Visible = True
        Grd_Wallets.Columns("CodCliente").Visible = True
        Grd_Wallets.Columns("NomCliente").Visible = True
        Grd_Wallets.Columns("GrpWallet").Visible = True
        Grd_Wallets.Columns("NomGrpWallet").Visible = True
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
        Grd_Wallets.Columns("Usuario").HeaderText = "Usuario/Caja"
        Grd_Wallets.Columns("Accion").HeaderText = "Tipo Transaccion"
        Grd_Wallets.Columns("Comentario").HeaderText = "Comentario"
        Grd_Wallets.Columns("MontoTransaccion").HeaderText = "Monto"
        Grd_Wallets.Columns("Moneda").HeaderText = "Moneda Wallet"

        Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' en-US is the starting format. It is replaced below when rows exist.
        Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
        Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"

        If Grd_Wallets.RowCount > 0 Then

            ' Only the first row's Moneda is read, and it sets the format for the whole amount
            ' column. A listing that mixes currencies shows every amount with that one format.
            If Grd_Wallets.Rows(0).Cells("Moneda").Value.ToString.ToUpper = "USD" Then

                Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")

            Else

                Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = VenezuelaFormat

            End If

            Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"

        Else

            Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            Grd_Wallets.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"

        End If

        ' Shows the day first and the hour in 12-hour form with an AM/PM marker.
        Grd_Wallets.Columns("FechaTransaccion").DefaultCellStyle.Format = "dd/MM/yyyy hh:mm tt"
        Grd_Wallets.Columns("NumRefencia").Width = 200
        Grd_Wallets.Columns("Comentario").Width = 200

        ' Adds up the widths of visible columns. If they exceed the grid width, for example 1200
        ' px of columns in a 1000 px grid, Comentario is fixed at 200 and the grid scrolls.
        ' Otherwise Comentario fills the spare width. This runs again on every resize.
        If (From Col As DataGridViewColumn In Grd_Wallets.Columns.OfType(Of DataGridViewColumn)()
            Where Col.Visible
            Select Col.Width).Sum() > Grd_Wallets.Width Then

            Grd_Wallets.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Wallets.Columns("Comentario").Width = 200

        Else

            Grd_Wallets.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End If

    End Sub
    ''' <summary>
    ''' Shows a colored banner that hides itself when Timer1 ticks. Warnings are red and stay 10
    ''' seconds, success is green and stays 5 seconds. Any other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Stopping the timer on its first tick makes each banner show once. A new MensajeLocal
        ' call restarts the countdown.
        Mensaje.Visible = False
        Timer1.Stop()

    End Sub

    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged

        If Rb_FechaEspec.Checked Then

            DateDesde.Enabled = True
            DateHasta.Enabled = True

            ' Switching to a specific range always resets both pickers to today, so earlier
            ' choices are lost.
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today

        End If

    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged

        If Rb_FechaTodas.Checked Then

            ' The pickers are disabled and reset to today. Btn_Aceptar does not read them while
            ' this option is checked.
            DateDesde.Enabled = False
            DateHasta.Enabled = False

            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today

        End If

    End Sub

    Private Sub Frm_ListadoTransaccionesWallets_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        Try

            ' Errors during resize formatting are ignored. A failed layout pass does not interrupt
            ' resizing.
            If Loaded Then

                Call DarFormato()

            End If

        Catch ex As Exception


        End Try

    End Sub

    Private Sub Btn_GrpWallet_Click(sender As Object, e As EventArgs) Handles Btn_GrpWallet.Click

        ' Opens a modal search dialog. Caso tells the dialog which search to run, and the dialog
        ' is disposed once it closes.
        Dim Busqueda = New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "GRUPO_WALLET_LISTADO_TRANSACCIONES"
        Busqueda.Text = "Buscar Grupo de Wallets"
        Busqueda.Txt_Filtro.Focus()
        Busqueda.ShowDialog()
        Busqueda.Dispose()

    End Sub

    Private Sub Btn_QuitarFiltroCliente_Click(sender As Object, e As EventArgs) Handles Btn_QuitarFiltroCliente.Click

        ' Only the group filter is cleared. The wallet code box keeps its text.
        Txt_GrpWallet.Text = ""

    End Sub

End Class
