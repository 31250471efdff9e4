''' <summary>
''' Debits a whole wallet group. Frm_MaestroGrupoWallet fills the group's code, name, balance and
''' currency before it shows this dialog.
''' </summary>
Public Class Frm_DebitoGrupoWallet

    ''' <summary>
    ''' F2 saves the debit, F4 only resets the amount and comment, and Escape closes the dialog
    ''' without posting anything.
    ''' </summary>
    Private Sub Frm_DebitoGrupoWallet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' The group fields filled in by Frm_MaestroGrupoWallet are left alone here; only the debit
    ''' inputs start blank.
    ''' </summary>
    Private Sub Frm_DebitoGrupoWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Resets just the amount and comment, so the group code survives both Cancelar and a
    ''' successful debit. A second debit on the same group can then be typed right away.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_MontoDebitar.Text = FormatNumber(0, 2)
        Txt_Comentario.Text = ""
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first one that fails shows its message and stops the save.
    ''' Example: 0,0000005 passes the greater-than-zero test but is refused by the 0,000001 floor.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_Codigo.Text) = "" Then
            MensajeLocal("Debe seleccionar un grupo de Wallets", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf CDec(Txt_MontoDebitar.Text) <= 0 Then
            MensajeLocal("El monto a debitar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Convert.ToDouble(CDec(Txt_MontoDebitar.Text)) <= 0.000001 Then
            MensajeLocal("El monto a debitar debe ser mayor a 0,000001", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The group's balance is read again from the service, as Frm_RecargaWallet does before it
        ' tops up a wallet, so a debit larger than what the group holds is refused before it posts.
        Dim saldoDisponible As DataSet = Ws.GetGrupoWalletByCodigo(Txt_Codigo.Text)
        ' An empty answer is refused too, so no debit is posted without a balance to compare it
        ' with.
        If saldoDisponible.Tables.Count > 0 AndAlso saldoDisponible.Tables(0).Rows.Count > 0 Then
            If CDec(Txt_MontoDebitar.Text) > saldoDisponible.Tables(0).Rows(0).Item("Saldo") Then
                MensajeLocal("El monto a debitar es mayor al saldo disponible en el grupo de wallet", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        Else
            MensajeLocal("Error comprobando saldo del grupo de wallet", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The debit is posted under the signed-in Usuario. Any answer other than "0" is shown as
        ' the warning text itself.
        Dim Resultado As String = Ws.InsertDebitoGrupoWallet(Txt_Codigo.Text, CDec(Txt_MontoDebitar.Text), Txt_Comentario.Text, Usuario)
        If Resultado = "0" Then
            MensajeLocal("Nota de debito del grupo de Wallet generada satisfactoriamente", Globales.TipoMensaje.Exito)
            ' The balance is refreshed before the inputs are cleared. Both steps use the group
            ' code, which LimpiarControles keeps.
            BuscarSaldo()
            LimpiarControles()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Shows the group's balance as the service has it after the debit.
    ''' </summary>
    Private Sub BuscarSaldo()
        Dim Datos As DataSet = Ws.GetGrupoWalletByCodigo(Txt_Codigo.Text)
        If Datos.Tables.Count > 0 AndAlso Datos.Tables(0).Rows.Count > 0 Then
            ' A null balance is shown as 0,00 rather than left blank.
            If IsDBNull(Datos.Tables(0).Rows(0).Item("Saldo")) Then
                Txt_SaldoActual.Text = FormatNumber(0, 2)
            Else
                Txt_SaldoActual.Text = FormatNumber(Datos.Tables(0).Rows(0).Item("Saldo"), 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keystrokes in the amount box go through the shared input helpers, both on KeyDown and on
    ''' KeyPress.
    ''' </summary>
    Private Sub Txt_MontoDebitar_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_MontoDebitar.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_MontoDebitar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MontoDebitar.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_MontoDebitar_Leave(sender As Object, e As EventArgs) Handles Txt_MontoDebitar.Leave
        ' A blank box goes back to zero so the CDec in Btn_Guardar_Click gets a number.
        If Trim(sender.Text).Length = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Hides the banner once the interval chosen by MensajeLocal has passed. Stopping the timer
    ''' makes it fire only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Advertencia shows the text in red for 10 seconds and Exito in green for 5 seconds. Any other
    ''' Tipo changes nothing on screen.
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
End Class
