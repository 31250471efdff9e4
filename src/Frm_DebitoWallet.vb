' Windows Forms screen that debits an amount from a wallet. Pressing Enter in the code box calls
' BuscarWallet. It loads the wallet through the web service into the form-level DatosWallet
' dataset, fills the controls, looks up the client and then validates the wallet. Saving reads the
' currency and expiry from that same loaded row, so a successful lookup must come before saving.
' Results and errors appear in a coloured banner that Timer1 hides.
Imports System.Globalization
Imports GReader.Clases
Imports NORVALOR_ComponentesVisuales

Public Class Frm_DebitoWallet
    ''' <summary>
    ''' Holds the last wallet lookup. A new DataSet has no tables, and after LimpiarControles it
    ''' keeps its tables but no rows, so Btn_Guardar_Click checks both cases.
    ''' </summary>
    Private DatosWallet As New DataSet

    ''' <summary>
    ''' F2, F3 and F4 go through PerformClick, so the shortcuts run exactly the same handlers and
    ''' validations as the buttons.
    ''' </summary>
    Private Sub Frm_DebitoWallet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F2
                Btn_Guardar.PerformClick()
            Case System.Windows.Forms.Keys.F3
                Btn_BuscarTarjeta.PerformClick()
            Case System.Windows.Forms.Keys.F4
                Btn_Cancelar.PerformClick()
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_DebitoWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarComboMoneda()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Value and Display are the same text, so a wallet's Moneda value assigned to SelectedValue
    ''' selects the matching row directly.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Dim table As New DataTable
        table.TableName = "Monedas"
        table.Columns.Add("Value", GetType(String))
        table.Columns.Add("Display", GetType(String))

        table.Rows.Add("USD", "USD")
        table.Rows.Add("Bs", "Bs")

        Cbo_Moneda.DataSource = table
        Cbo_Moneda.DisplayMember = Trim(table.Columns("Display").ColumnName)
        Cbo_Moneda.ValueMember = Trim(table.Columns("Value").ColumnName)

        ' Starts with no currency selected until a wallet is loaded.
        Cbo_Moneda.SelectedIndex = -1
    End Sub

    Public Sub BuscarWallet(ByVal Codigo As String)

        ' The first table is assumed to exist; only its row count decides whether the wallet was
        ' found.
        DatosWallet = Globales.Ws.GetWalletSelect(Codigo)

        If DatosWallet.Tables(0).Rows.Count > 0 Then

            Txt_CodWallet.Text = DatosWallet.Tables(0).Rows(0).Item("CodWallet")
            Txt_Cliente.Text = DatosWallet.Tables(0).Rows(0).Item("CodCliente")
            Txt_GrpWallet.Text = DatosWallet.Tables(0).Rows(0).Item("GrpWallet")
            Lbl_GrpWallet.Text = DatosWallet.Tables(0).Rows(0).Item("NomGrpWallet")
            Cbo_Moneda.SelectedValue = DatosWallet.Tables(0).Rows(0).Item("Moneda")

            ' The currency picks the balance column. "usd" in any case shows SaldoUsd in US
            ' format, and any other value, such as "Bs", shows Saldo with
            ' Globales.VenezuelaFormat.
            Select Case UCase(DatosWallet.Tables(0).Rows(0).Item("Moneda"))
                Case "USD"
                    Txt_SaldoActual.Text = CDec(DatosWallet.Tables(0).Rows(0).Item("SaldoUsd")).ToString("C2", CultureInfo.GetCultureInfo("en-US"))

                Case Else
                    Txt_SaldoActual.Text = CDec(DatosWallet.Tables(0).Rows(0).Item("Saldo")).ToString("C2", Globales.VenezuelaFormat)
            End Select

            ' Replaces Txt_Cliente with the looked-up code and shows the name. If the client is
            ' not found, the wallet's CodCliente stays in the box.
            BuscarCliente(DatosWallet.Tables(0).Rows(0).Item("CodCliente"))

            Txt_MontoDebitar.Text = FormatNumber(0, 2)

            Txt_CodWallet.Enabled = False
            Btn_HistoricoTransacciones.Enabled = True

            ' Validation runs last because it reads the text boxes just filled. A failure clears
            ' everything, including DatosWallet, so a save cannot follow.
            If Not ValidarWallet() Then
                LimpiarControles()
                Exit Sub
            End If

        Else
            MensajeLocal(String.Format("Wallet '{0}' no encontrada", Codigo), Globales.TipoMensaje.Advertencia)
            LimpiarControles()
        End If
    End Sub

    Public Sub BuscarCliente(ByVal CodCliente As String)

        Dim DatosCliente As DataSet

        DatosCliente = Globales.Ws.GetClienteSelectRif(CodCliente)

        If DatosCliente.Tables(0).Rows.Count > 0 Then
            Txt_Cliente.Text = DatosCliente.Tables(0).Rows(0).Item("CodCliente")
            Lbl_Cliente.Text = DatosCliente.Tables(0).Rows(0).Item("NomCliente")
            Lbl_Cliente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Rejects an empty wallet code, a wallet with no client, and a wallet whose Bloqueado cell is
    ''' DBNull or True. A null flag is treated the same as blocked.
    ''' </summary>
    Private Function ValidarWallet() As Boolean
        If Len(Trim(Txt_CodWallet.Text)) = 0 Then
            MensajeLocal("Error en codigo de Wallet", Globales.TipoMensaje.Advertencia)

            Return False
        End If

        If Len(Trim(Txt_Cliente.Text)) = 0 Then
            MensajeLocal("La Wallet seleccionada no se encuentra asignada", Globales.TipoMensaje.Advertencia)

            Return False
        End If

        If IsDBNull(DatosWallet.Tables(0).Rows(0).Item("Bloqueado")) Then
            MensajeLocal("Wallet Inactiva", Globales.TipoMensaje.Advertencia)
            Return False
        Else
            ' The cell is converted implicitly to Boolean.
            If DatosWallet.Tables(0).Rows(0).Item("Bloqueado") Then
                MensajeLocal("Wallet Inactiva", Globales.TipoMensaje.Advertencia)
                Return False
            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns the form to its search state: the code box is editable again and the history button
    ''' is disabled.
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
        Txt_MontoDebitar.Text = FormatNumber(0, 2)
        Txt_CodWallet.Enabled = True
        Btn_HistoricoTransacciones.Enabled = False
        ' Clear removes rows but keeps the tables, which is why saving checks Rows.Count as well
        ' as Tables.Count.
        DatosWallet.Clear()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Dim ret As String
        Dim MontoBs As Decimal
        Dim MontoUsd As Decimal

        If Trim(Txt_CodWallet.Text) = "" Then
            MensajeLocal("Debe ingresar el codigo de la tarjeta", Globales.TipoMensaje.Advertencia)

            Exit Sub
        End If

        If DatosWallet.Tables.Count = 0 OrElse DatosWallet.Tables(0).Rows.Count = 0 Then
            MensajeLocal("Debe buscar la Wallet antes de guardar", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The amount is parsed with the current culture, and text that is not a number is refused
        ' here.
        Dim MontoDebitar As Decimal
        If Not Decimal.TryParse(Txt_MontoDebitar.Text, NumberStyles.Any, CultureInfo.CurrentCulture, MontoDebitar) OrElse MontoDebitar <= 0 Then
            MensajeLocal("El monto a debitar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' A second floor on top of the TryParse check. For example, 0.0000005 passes the
        ' greater-than-zero test but stops here.
        If Convert.ToDouble(CDec(Txt_MontoDebitar.Text)) <= 0.000001 Then
            MensajeLocal("El monto a debitar debe ser mayor a 0,000001", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        'identificamos los montos a debitar
        MontoBs = 0
        MontoUsd = 0

        ' Both amounts are always sent. Example with TasaUsd 36.5: a USD wallet debited 10 sends
        ' MontoUsd 10 and MontoBs 365, and a Bs wallet debited 365 sends MontoBs 365 and MontoUsd
        ' 10.
        Select Case UCase(DatosWallet.Tables(0).Rows(0).Item("Moneda"))
            Case "USD"
                MontoUsd = CDec(Txt_MontoDebitar.Text)
                MontoBs = CDec(Txt_MontoDebitar.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
            Case Else
                MontoBs = CDec(Txt_MontoDebitar.Text)
                MontoUsd = CDec(Txt_MontoDebitar.Text) / Globales.ConfigPOS.TasaCambio.TasaUsd
        End Select

        ' The expiry date comes from the loaded row with its time part dropped, and Txt_Cliente
        ' carries the client code set by BuscarCliente.
        ret = Globales.Ws.UpdateDebitoWallet(Txt_CodWallet.Text, Txt_Cliente.Text, MontoBs, MontoUsd, CDate(DatosWallet.Tables(0).Rows(0).Item("FechaVencimiento")).Date, Txt_Comentario.Text, Globales.Usuario)

        ' The service returns "0" on success. Any other string is shown as the warning text, and
        ' the form keeps its data so the user can retry.
        If ret = "0" Then
            MensajeLocal("Nota de debito de Wallet generada satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(ret, Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click
        Using Ventana As New Frm_DebitoMasivoWallet
            Ventana.StartPosition = FormStartPosition.CenterScreen
            Ventana.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Caso tells the search dialog what to look for. This handler reads nothing back after the
    ''' dialog closes.
    ''' </summary>
    Private Sub Btn_BuscarTarjeta_Click(sender As Object, e As EventArgs) Handles Btn_BuscarTarjeta.Click
        Using f As New Frm_Busqueda

            f.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            f.Caso = "WALLET_DEBITO"
            f.Text = "Buscar Wallet"
            f.Txt_Filtro.Focus()
            f.ShowDialog()
        End Using
    End Sub

    Private Sub Txt_MontoDebitar_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_MontoDebitar.KeyDown
        ' Key filtering and the decimal separator handling are left to the shared Globales
        ' helpers.
        Globales.SoloNum(sender, e)

    End Sub

    Private Sub Txt_MontoDebitar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MontoDebitar.KeyPress
        Globales.DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_CodTarjeta_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodWallet.KeyDown
        ' With an empty box nothing happens. Only Enter with some text starts a lookup.
        If Txt_CodWallet.TextLength > 0 Then

            e.Handled = True

            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                'Verificar si existe la Wallet
                BuscarWallet(Txt_CodWallet.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' One-shot: the banner hides once and the timer stops until MensajeLocal starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds. Any other
    ''' Tipo value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' si tipo es 1 es un error, si es dos es exito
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

    Private Sub Btn_HistoricoTransacciones_Click(sender As Object, e As EventArgs) Handles Btn_HistoricoTransacciones.Click
        ' Uses the form's default instance. If it is already open, it is only brought forward, and
        ' its wallet code is not replaced with the current one.
        If Frm_HistoricoTransaccionesWallets.Created = False Then
            Frm_HistoricoTransaccionesWallets.Txt_CodWallet.Text = Txt_CodWallet.Text
            Frm_HistoricoTransaccionesWallets.StartPosition = FormStartPosition.CenterScreen
            Frm_HistoricoTransaccionesWallets.Show()
        Else
            Frm_HistoricoTransaccionesWallets.BringToFront()
        End If

    End Sub
End Class
