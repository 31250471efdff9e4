' Tops up the balance of one wallet from a Windows Forms screen. A wallet is loaded when its code
' is typed and Enter is pressed; BuscarWallet can also be called from outside, since it is public.
' BuscarWallet fills the fields from the web service, keeps the row in DatosWallet and clears the
' form if the wallet is unassigned or blocked. Saving checks the amount against the wallet group's
' balance, works out both the bolivar and the dollar amount from the configured rate, and sends
' the recharge. Messages appear in a coloured panel that Timer1 hides.
Imports System.Globalization
Public Class Frm_RecargaWallet
    ''' <summary>
    ''' Holds the last wallet lookup. ValidarWallet and Btn_Guardar read Tables(0).Rows(0) from it,
    ''' and LimpiarControles empties it instead of replacing it.
    ''' </summary>
    Dim DatosWallet As New DataSet

    ''' <summary>
    ''' Each shortcut goes through PerformClick, so it runs the same handler and validation as a
    ''' mouse click on that button.
    ''' </summary>
    Private Sub Frm_RecargaWallet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F3 : Btn_BuscarTarjeta.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' The combo is filled first so that LimpiarControles can then clear its selection.
    ''' </summary>
    Private Sub Frm_RecargaWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarComboMoneda()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Value and Display hold the same text, so BuscarWallet can set SelectedValue straight from
    ''' the wallet's Moneda field.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Dim dt As New DataTable
        dt.TableName = "Monedas"

        dt.Columns.Add("Value", GetType(String))
        dt.Columns.Add("Display", GetType(String))

        dt.Rows.Add("USD", "USD")
        dt.Rows.Add("Bs", "Bs")

        Cbo_Moneda.DataSource = dt

        Cbo_Moneda.DisplayMember = Trim(dt.Columns.Item("Display").ColumnName)
        Cbo_Moneda.ValueMember = Trim(dt.Columns.Item("Value").ColumnName)

        ' Leaves no currency selected until a wallet is loaded.
        Cbo_Moneda.SelectedIndex = -1
    End Sub

    Public Sub BuscarWallet(Codigo As String)
        DatosWallet = Ws.GetWalletSelect(Codigo)
        If DatosWallet.Tables(0).Rows.Count > 0 Then
            Txt_CodWallet.Text = DatosWallet.Tables(0).Rows(0).Item("CodWallet")
            Txt_Cliente.Text = DatosWallet.Tables(0).Rows(0).Item("CodCliente")
            Txt_GrpWallet.Text = DatosWallet.Tables(0).Rows(0).Item("GrpWallet")
            Lbl_GrpWallet.Text = DatosWallet.Tables(0).Rows(0).Item("NomGrpWallet")
            Cbo_Moneda.SelectedValue = DatosWallet.Tables(0).Rows(0).Item("Moneda")
            ' UCase makes the match ignore case. Any currency other than USD, including Bs, shows
            ' the Saldo column in Venezuelan format. For example, Moneda "usd" with SaldoUsd 12.5
            ' shows "$12.50".
            Select Case UCase(DatosWallet.Tables(0).Rows(0).Item("Moneda"))
                Case "USD"
                    Txt_SaldoActual.Text = CDec(DatosWallet.Tables(0).Rows(0).Item("SaldoUsd")).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
                Case Else
                    Txt_SaldoActual.Text = CDec(DatosWallet.Tables(0).Rows(0).Item("Saldo")).ToString("C2", VenezuelaFormat)
            End Select
            ' If the client exists, its record overwrites Txt_Cliente and its name is shown. If it
            ' does not, Txt_Cliente keeps the wallet's CodCliente.
            BuscarCliente(DatosWallet.Tables(0).Rows(0).Item("CodCliente"))
            Txt_MontoRecarga.Text = FormatNumber(0, 2)
            Txt_CodWallet.Enabled = False
            Btn_HistoricoTransacciones.Enabled = True
            ' This runs after the fields are filled because ValidarWallet reads the text boxes. On
            ' failure, the form and DatosWallet are cleared.
            If ValidarWallet() = False Then
                LimpiarControles()
            End If
        Else
            MensajeLocal(String.Format("Wallet '{0}' no encontrada", Codigo), Globales.TipoMensaje.Advertencia)
            LimpiarControles()
        End If
    End Sub

    Sub BuscarCliente(CodCliente As String)
        Dim Datos = Ws.GetClienteSelectRif(CodCliente)
        If Datos.Tables(0).Rows.Count > 0 Then
            Txt_Cliente.Text = Datos.Tables(0).Rows(0).Item("CodCliente")
            Lbl_Cliente.Text = Datos.Tables(0).Rows(0).Item("NomCliente")
            Lbl_Cliente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first failure shows its message and returns False. The
    ''' DBNull test must come before the Boolean test on Bloqueado, because a null cannot be read as
    ''' True or False.
    ''' </summary>
    Private Function ValidarWallet() As Boolean
        If Len(Trim(Txt_CodWallet.Text)) = 0 Then
            MensajeLocal("Error en codigo de Wallet", Globales.TipoMensaje.Advertencia)
            Return False
        ElseIf Len(Trim(Txt_Cliente.Text)) = 0 Then
            MensajeLocal("La Wallet seleccionada no se encuentra asignada", Globales.TipoMensaje.Advertencia)
            Return False
        ElseIf IsDBNull(DatosWallet.Tables(0).Rows(0).Item("Bloqueado")) Then
            MensajeLocal("Wallet Inactiva", Globales.TipoMensaje.Advertencia)
            Return False
        ElseIf DatosWallet.Tables(0).Rows(0).Item("Bloqueado") Then
            MensajeLocal("Wallet Inactiva", Globales.TipoMensaje.Advertencia)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the form to its entry state: code entry is enabled again, history is disabled, and
    ''' the cached wallet rows are dropped.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_CodWallet.Text = ""
        Txt_GrpWallet.Text = ""
        Lbl_GrpWallet.Text = ""
        Txt_Comentario.Text = ""
        Cbo_Moneda.SelectedIndex = -1
        Txt_Cliente.Text = ""
        Lbl_Cliente.Text = ""
        Txt_SaldoActual.Text = FormatNumber(0, 2)
        Txt_MontoRecarga.Text = FormatNumber(0, 2)
        Txt_CodWallet.Enabled = True
        Btn_HistoricoTransacciones.Enabled = False
        DatosWallet.Clear()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_CodWallet.Text) = "" Then
            MensajeLocal("Debe ingresar el codigo de la tarjeta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Trim(Txt_MontoRecarga.Text) = "" OrElse CDec(Txt_MontoRecarga.Text) <= 0 Then
            MensajeLocal("El monto de la recarga debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Convert.ToDouble(CDec(Txt_MontoRecarga.Text)) <= 0.000001 Then
            MensajeLocal("El monto de la recarga debe ser mayor a 0,000001", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim saldoDisponible = New DataSet
        saldoDisponible = Ws.GetGrupoWalletByCodigo(Txt_GrpWallet.Text)

        ' The save is blocked if the amount exceeds the group's Saldo, or if the group lookup
        ' returns no table or no row.
        If saldoDisponible.Tables.Count > 0 AndAlso saldoDisponible.Tables(0).Rows.Count > 0 Then
            If CDec(Txt_MontoRecarga.Text) > saldoDisponible.Tables(0).Rows(0).Item("Saldo") Then
                MensajeLocal("El monto de la recarga es mayor al saldo disponible en el grupo de wallet", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        Else
            MensajeLocal("Error comprobando saldo del grupo de wallet", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim MontoBs As Decimal = 0
        Dim MontoUsd As Decimal = 0

        ' The amount is entered in the wallet's currency and the other currency is derived from
        ' it. With a rate of 40, a USD wallet topped up by 10 gives MontoUsd 10 and MontoBs 400. A
        ' Bs wallet topped up by 400 gives MontoBs 400 and MontoUsd 10.
        Select Case UCase(DatosWallet.Tables(0).Rows(0).Item("Moneda"))
            Case "USD"
                MontoUsd = CDec(Txt_MontoRecarga.Text)
                MontoBs = CDec(Txt_MontoRecarga.Text) * ConfigPOS.TasaCambio.TasaUsd
            Case Else
                MontoBs = CDec(Txt_MontoRecarga.Text)
                MontoUsd = CDec(Txt_MontoRecarga.Text) / ConfigPOS.TasaCambio.TasaUsd
        End Select

        ' The wallet's existing expiry date is sent with its time part removed. The service
        ' returns "0" on success; any other text is shown to the user as the warning.
        Dim Resultado As String = Ws.UpdateRecargaWallet(Txt_CodWallet.Text, Txt_Cliente.Text, MontoBs, MontoUsd, CDate(DatosWallet.Tables(0).Rows(0).Item("FechaVencimiento")).Date, Txt_Comentario.Text, Usuario)
        If Resultado = "0" Then
            MensajeLocal("Recarga de Wallet generada satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    ''' <summary>
    ''' Opens the bulk recharge screen modally and disposes of it once it is closed.
    ''' </summary>
    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click
        Dim Frm = New Frm_RecargaMasivaWallet
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog in WALLET_RECARGA mode and disposes of it after it closes.
    ''' </summary>
    Private Sub Btn_BuscarTarjeta_Click(sender As Object, e As EventArgs) Handles Btn_BuscarTarjeta.Click
        Dim frm_vendedores As Frm_Busqueda
        frm_vendedores = New Frm_Busqueda
        frm_vendedores.StartPosition = FormStartPosition.CenterScreen
        frm_vendedores.Caso = "WALLET_RECARGA"
        frm_vendedores.Text = "Buscar Wallet"
        frm_vendedores.Txt_Filtro.Focus()
        frm_vendedores.ShowDialog()
        frm_vendedores.Dispose()
    End Sub

    Private Sub Txt_MontoRecarga_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_MontoRecarga.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_MontoRecarga_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MontoRecarga.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Once the box has text, every key is marked handled, and only Enter starts the lookup. On an
    ''' empty box, Enter does nothing.
    ''' </summary>
    Private Sub Txt_CodTarjeta_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodWallet.KeyDown
        If Txt_CodWallet.TextLength > 0 Then
            e.Handled = True
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                BuscarWallet(Txt_CodWallet.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the message panel when the interval chosen by MensajeLocal ends, and stops the timer
    ''' so it fires only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show white text on red for 10 seconds; successes show it on green for 5 seconds.
    ''' Any other Tipo shows nothing. Each call restarts the timer, so a new message gets its full
    ''' display time.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje$, ByVal Tipo As Integer)
        Select Case (Tipo)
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
    ''' Uses the My.Forms default instance, so only one history window exists. If it is already
    ''' open, it is just brought to the front and keeps the wallet code it was opened with.
    ''' </summary>
    Private Sub Btn_HistoricoTransacciones_Click(sender As Object, e As EventArgs) Handles Btn_HistoricoTransacciones.Click
        If Not My.Forms.Frm_HistoricoTransaccionesWallets.Created Then
            My.Forms.Frm_HistoricoTransaccionesWallets.Txt_CodWallet.Text = Txt_CodWallet.Text
            My.Forms.Frm_HistoricoTransaccionesWallets.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_HistoricoTransaccionesWallets.Show()
        Else
            My.Forms.Frm_HistoricoTransaccionesWallets.BringToFront()
        End If
    End Sub
End Class
