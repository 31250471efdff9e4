''' <summary>
''' Tops up a whole wallet group. Frm_MaestroGrupoWallet fills the group's code, name, balance and
''' currency before it shows this dialog.
''' </summary>
Public Class Frm_RecargaGrupoWallet

    Private Sub Frm_RecargaGrupoWallet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub Frm_RecargaGrupoWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        Txt_MontoRecarga.Text = FormatNumber(0, 2)
        Txt_Comentario.Text = ""
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_Codigo.Text) = "" Then
            MensajeLocal("Debe seleccionar un grupo de Wallets", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Trim(Txt_MontoRecarga.Text) = "" OrElse CDec(Txt_MontoRecarga.Text) <= 0 Then
            MensajeLocal("El monto de la recarga debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Convert.ToDouble(CDec(Txt_MontoRecarga.Text)) <= 0.000001 Then
            MensajeLocal("El monto de la recarga debe ser mayor a 0,000001", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim Resultado As String = Ws.InsertRecargaGrupoWallet(Txt_Codigo.Text, CDec(Txt_MontoRecarga.Text), Txt_Comentario.Text, Usuario)
        ' "0" means success. Any other returned text is shown as the error.
        If Resultado = "0" Then
            MensajeLocal("Recarga del grupo de Wallet generada satisfactoriamente", Globales.TipoMensaje.Exito)
            BuscarSaldo()
            LimpiarControles()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Shows the group's balance as the service has it after the top-up.
    ''' </summary>
    Private Sub BuscarSaldo()
        Dim Datos As DataSet = Ws.GetGrupoWalletByCodigo(Txt_Codigo.Text)
        If Datos.Tables.Count > 0 AndAlso Datos.Tables(0).Rows.Count > 0 Then
            If IsDBNull(Datos.Tables(0).Rows(0).Item("Saldo")) Then
                Txt_SaldoActual.Text = FormatNumber(0, 2)
            Else
                Txt_SaldoActual.Text = FormatNumber(Datos.Tables(0).Rows(0).Item("Saldo"), 2)
            End If
        End If
    End Sub

    Private Sub Txt_MontoRecarga_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_MontoRecarga.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_MontoRecarga_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_MontoRecarga.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_MontoRecarga_Leave(sender As Object, e As EventArgs) Handles Txt_MontoRecarga.Leave
        ' A blank box goes back to zero. F2 saves without leaving the box, so Btn_Guardar_Click
        ' checks for a blank amount itself.
        If Trim(sender.Text).Length = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje$, ByVal Tipo As Integer)
        ' Errors stay visible for 10 seconds and successes for 5. Any other Tipo shows nothing.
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
