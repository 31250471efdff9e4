''' <summary>
''' Gift card master: creates a card or edits the one looked up, and deletes it. The bulk load
''' (Frm_CargaMasivaGiftCard) opens from here.
''' </summary>
Public Class Frm_GiftCard
    ''' <summary>
    ''' True while a stored card is loaded: the save then keeps its creation date and current
    ''' balance, and the code can no longer be changed.
    ''' </summary>
    Private Recuperada As Boolean = False
    ''' <summary>
    ''' Holds the last lookup result. When Recuperada is True, Guardar reads FechaCreacion from its
    ''' first row; LimpiarControles empties it.
    ''' </summary>
    Dim DatosGiftCard As New DataSet

    ''' <summary>
    ''' F2 saves, F3 opens the card search, F4 resets to new-card mode, and Escape closes the form.
    ''' </summary>
    Private Sub Frm_GiftCard_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarTarjeta.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_GiftCard_Load(sender As Object, e As EventArgs) Handles Me.Load
        LimpiarControles()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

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

    ''' <summary>
    ''' Opens the shared search dialog in its "GIFTCARD" case and waits for it to close. Nothing is
    ''' read back from it here.
    ''' </summary>
    Private Sub Btn_BuscarTarjeta_Click(sender As Object, e As EventArgs) Handles Btn_BuscarTarjeta.Click
        Dim Frm_Busq As New Frm_Busqueda
        With Frm_Busq
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "GIFTCARD"
            .Text = "Buscar giftcard"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Loads the first row returned for the code. An unknown code leaves the typed code in place,
    ''' so Guardar creates a card with it.
    ''' </summary>
    Sub BuscarGiftCard(ByVal Codigo As String)
        ' The lookup result replaces DatosGiftCard whether or not a card is found.
        DatosGiftCard = Ws.GetGitfCardSelect(Codigo)

        ' Only the first returned row is used.
        If DatosGiftCard.Tables(0).Rows.Count > 0 Then
            Recuperada = True
            ' While a stored card is loaded, neither the code box nor serial generation can change
            ' its code.
            Btn_GeneraSerial.Enabled = False
            Txt_CodTarjeta.Text = DatosGiftCard.Tables(0).Rows(0).Item("CodTarjeta")
            ' Null customer, description, state and balance fields become "", False and 0,00.
            Txt_Cliente.Text = If(IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("CodCliente")), "", DatosGiftCard.Tables(0).Rows(0).Item("CodCliente"))
            Txt_Descripcion.Text = If(IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("Descripcion")), "", DatosGiftCard.Tables(0).Rows(0).Item("Descripcion"))
            Chk_Estado.Checked = If(IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("Estado")), False, DatosGiftCard.Tables(0).Rows(0).Item("Estado"))
            Txt_Saldo.Text = FormatNumber(If(IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("saldo")), 0, DatosGiftCard.Tables(0).Rows(0).Item("saldo")), 2)
            Txt_SaldoActual.Text = FormatNumber(If(IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("SaldoActual")), 0, DatosGiftCard.Tables(0).Rows(0).Item("SaldoActual")), 2)
            ' A null date leaves its picker at whatever it showed before the lookup.
            If Not IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("FechaActivacion")) Then
                Dt_FechaDesde.Value = DatosGiftCard.Tables(0).Rows(0).Item("FechaActivacion")
            End If
            If Not IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("FechaAnulacion")) Then
                Dt_FechaHasta.Value = DatosGiftCard.Tables(0).Rows(0).Item("FechaAnulacion")
            End If

            ' The name label is cleared first, so a customer code that BuscarCliente cannot find
            ' leaves no name behind.
            Lbl_Cliente.Text = ""
            If Txt_Cliente.Text <> "" Then BuscarCliente(Txt_Cliente.Text)

            Txt_CodTarjeta.Enabled = False
            Btn_Eliminar.Enabled = True
            Txt_Descripcion.Focus()
        Else
            MensajeLocal(String.Format("GiftCard '{0}' no encontrada", Codigo), Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Same search dialog, opened in its "CLIENTE_GIFTCARD" case.
    ''' </summary>
    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click
        Dim Frm_Busq As New Frm_Busqueda
        With Frm_Busq
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "CLIENTE_GIFTCARD"
            .Text = "Buscar cliente"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' On a match, the code box takes the stored CodCliente and the label shows the customer's
    ''' name. With no match, both are left unchanged.
    ''' </summary>
    Sub BuscarCliente(ByVal CodCliente As String)
        Dim FacClientes As New DataSet
        FacClientes = Ws.GetClienteSelectRif(CodCliente)
        If FacClientes.Tables(0).Rows.Count > 0 Then
            Txt_Cliente.Text = FacClientes.Tables(0).Rows(0).Item("CodCliente")
            Lbl_Cliente.Text = FacClientes.Tables(0).Rows(0).Item("NomCliente")
            Lbl_Cliente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Drops whatever is on screen and returns to an empty new card.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Returns the form to new-card mode.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_CodTarjeta.Text = ""
        Txt_Cliente.Text = ""
        Lbl_Cliente.Text = ""
        Txt_Descripcion.Text = ""
        ' A new card starts active, with both dates set to today. Equal dates pass the check in
        ' Btn_Guardar_Click.
        Chk_Estado.Checked = True
        Txt_Saldo.Text = FormatNumber(0, 2)
        Txt_SaldoActual.Text = FormatNumber(0, 2)
        Dt_FechaDesde.Value = Date.Today
        Dt_FechaHasta.Value = Date.Today
        Txt_CodTarjeta.Enabled = True
        Btn_GeneraSerial.Enabled = True
        Btn_Eliminar.Enabled = False
        Recuperada = False
        ' Emptying the rows keeps a stale card from feeding FechaCreacion to the next save.
        DatosGiftCard.Clear()
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first failure shows its warning and stops the save.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_CodTarjeta.Text) = "" Then
            MensajeLocal("Debe ingresar el codigo de la tarjeta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Trim(Txt_Descripcion.Text) = "" Then
            MensajeLocal("Debe de ingresar una descripcion", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' A zero balance, including the 0,00 written on Leave, is refused.
        If CDec(Txt_Saldo.Text) <= 0 Then
            MensajeLocal("La GiftCard debe tener un saldo asignado", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Only the dates are compared, so expiring on the activation day is allowed.
        If Dt_FechaHasta.Value.Date < Dt_FechaDesde.Value.Date Then
            MensajeLocal("La fecha de vencimiento no puede ser menor a la fecha de activacion", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' A new card starts with its whole balance available, as the bulk load gives it. A stored
        ' card keeps its creation date and whatever balance it has left.
        Dim FechaCreacion As Date = Date.Today
        ' Example: a new card with Saldo 50,00 sends 50 twice. A stored card showing Saldo 50,00
        ' and SaldoActual 20,00 sends 50 and 20.
        Dim SaldoActual As Decimal = CDec(Txt_Saldo.Text)
        If Recuperada Then
            SaldoActual = CDec(Txt_SaldoActual.Text)
            ' A stored card with no creation date is sent with today's date instead.
            If Not IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("FechaCreacion")) Then
                FechaCreacion = DatosGiftCard.Tables(0).Rows(0).Item("FechaCreacion")
            End If
        End If

        ' The card counts as assigned once it has a customer code.
        Dim Resultado As String = Ws.CreateUpdateGiftCard(Txt_CodTarjeta.Text, Txt_Cliente.Text, Txt_Descripcion.Text, (Len(Trim(Txt_Cliente.Text)) > 0), Chk_Estado.Checked, FechaCreacion, Dt_FechaDesde.Value.Date, Dt_FechaHasta.Value.Date, CDec(Txt_Saldo.Text), SaldoActual, "")
        ' Any answer other than "0" is shown as the warning text, and the form keeps its data so
        ' it can be corrected.
        If Resultado = "0" Then
            MensajeLocal("GiftCard generada satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' The confirmation defaults to No, so Enter alone does not delete.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Borrar As System.Windows.Forms.DialogResult
        Borrar = MessageBox.Show("Esta acción borrara la GiftCard seleccionada. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Borrar <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        ' The code box is locked while a card is loaded, so this deletes the card that was looked
        ' up.
        Dim Resultado As String = Ws.DeleteGiftCard(Txt_CodTarjeta.Text)
        If Resultado = "0" Then
            ' The audit entry is written only after the service confirms the delete.
            CreateAuditoria(Usuario, Me.Text, "Elimino la GiftCard: " & Txt_CodTarjeta.Text, Date.Now, "Eliminar/Anular", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Enter with a non-empty code looks it up. The code stays in the box when no card matches.
    ''' </summary>
    Private Sub Txt_CodTarjeta_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodTarjeta.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Txt_CodTarjeta.TextLength > 0 Then
            e.Handled = True
            BuscarGiftCard(Txt_CodTarjeta.Text)
        End If
    End Sub

    Private Sub Txt_Saldo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Saldo.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Saldo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Saldo.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' A blank balance goes back to 0,00 so the CDec calls in Btn_Guardar_Click get a number.
    ''' </summary>
    Private Sub Txt_Saldo_Leave(sender As Object, e As EventArgs) Handles Txt_Saldo.Leave
        If Trim(sender.Text).Length = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Keeps generating serials until the service reports one that does not exist yet. The result
    ''' only fills the code box; nothing is saved until Guardar.
    ''' </summary>
    Private Sub Btn_GeneraSerial_Click(sender As Object, e As EventArgs) Handles Btn_GeneraSerial.Click
        Dim SerialGiftCard As String = ""
        Do
            SerialGiftCard = CodeBars.GenerarSerialGiftCard()
        Loop While Ws.GetGitfCardVerifyExists(SerialGiftCard)
        Txt_CodTarjeta.Text = SerialGiftCard
    End Sub

    ''' <summary>
    ''' The bulk load opens as a modal dialog and leaves this form's fields as they were.
    ''' </summary>
    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click
        Dim FrmCarga As New Frm_CargaMasivaGiftCard
        FrmCarga.StartPosition = FormStartPosition.CenterScreen
        FrmCarga.ShowDialog()
    End Sub

End Class
