''' <summary>
''' Lets an operator recharge a gift card: a code typed and confirmed with Enter is looked up, its
''' fields are shown and the card is checked before any recharge is allowed. DatosGiftCard keeps the
''' looked-up row, and the save step reads its expiry date again, so saving depends on an earlier
''' successful lookup. Saving checks the amount against the card's maximum and current balances,
''' sends the recharge and clears the form when the result is "0". Messages appear in a coloured
''' panel that Timer1 hides later, and F2, F3, F4 and Escape act as save, search, cancel and close.
''' </summary>
Public Class Frm_RecargaGiftCard
    ''' <summary>
    ''' Result of the last card lookup; BuscarGiftCard fills it, ValidarGiftCard and
    ''' Btn_Guardar_Click read row 0 of its first table, and LimpiarControles empties it.
    ''' </summary>
    Dim DatosGiftCard As New DataSet


#Region "MANEJO DE MENSAJE"

    ''' <summary>
    ''' Runs once per message: it hides the panel and stops the timer, so the panel stays hidden
    ''' until MensajeLocal shows it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'OCULTAR PANEL DE MENSAJE
        Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'MUESTRA UN MENSAJE EN LA BARRA DE MENSAJE PARA SER MOSTRADA AL USUARIO
        'TIPO: Indica el tipo de Mensaje que se va a mostrar, 1) Error, 2) Notificación
        '------------------------------------------------------------------------
        Select Case Tipo
            ' Warnings stay on screen for 10 seconds and successes for 5; a Tipo matching neither
            ' case changes nothing on screen.
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red 'Color de Error
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White

                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000 '10 segundos
                Me.Timer1.Start()

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green 'Color de Notificación
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White

                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000 '5 segundos
                Me.Timer1.Start()
        End Select
        '-------------------------------------------------------------------------
    End Sub
#End Region

    ''' <summary>
    ''' Fills the form from the first returned row, shows DBNull text fields as empty and DBNull
    ''' balances as 0 with two decimals, and locks the code box. If the card then fails validation,
    ''' the form is cleared but the warning from ValidarGiftCard stays visible.
    ''' </summary>
    Sub BuscarGiftCard(ByVal Codigo As String)
        DatosGiftCard = Globales.Ws.GetGitfCardSelect(Codigo)

        If DatosGiftCard.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("CodTarjeta")) = True Then
                Me.Txt_CodTarjeta.Text = ""
            Else
                Me.Txt_CodTarjeta.Text = DatosGiftCard.Tables(0).Rows(0).Item("CodTarjeta")
            End If

            If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("CodCliente")) = True Then
                Me.Txt_Cliente.Text = ""
            Else
                Me.Txt_Cliente.Text = DatosGiftCard.Tables(0).Rows(0).Item("CodCliente")
            End If

            If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("Descripcion")) = True Then
                Me.Txt_Descripcion.Text = ""
            Else
                Me.Txt_Descripcion.Text = DatosGiftCard.Tables(0).Rows(0).Item("Descripcion")
            End If

            If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("saldo")) = True Then
                Me.Txt_Saldo.Text = FormatNumber(0, 2)
            Else
                Me.Txt_Saldo.Text = FormatNumber(DatosGiftCard.Tables(0).Rows(0).Item("saldo"), 2)
            End If

            If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("SaldoActual")) = True Then
                Me.Txt_SaldoActual.Text = FormatNumber(0, 2)
            Else
                Me.Txt_SaldoActual.Text = FormatNumber(DatosGiftCard.Tables(0).Rows(0).Item("SaldoActual"), 2)
            End If

            ' A new lookup always starts with a zero recharge amount.
            Me.Txt_MontoRecarga.Text = FormatNumber(0, 2)

            Me.Txt_CodTarjeta.Enabled = False

            ' Validation reads the text boxes just filled, so it has to run after them.
            If ValidarGiftCard() = False Then
                LimpiarControles()
                Exit Sub
            End If

        Else
            MensajeLocal(String.Format("GiftCard '{0}' no encontrada", Codigo), Globales.TipoMensaje.Advertencia)
            LimpiarControles()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows its own warning:
    ''' code, client, maximum balance, expiry, assignment, then status.
    ''' </summary>
    Private Function ValidarGiftCard() As Boolean
        If Len(Trim(Me.Txt_CodTarjeta.Text)) = 0 Then
            MensajeLocal("Error en codigo de giftcard", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        If Len(Trim(Me.Txt_Cliente.Text)) = 0 Then
            MensajeLocal("La GiftCard seleccionada no se encuentra asignada", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        ' Txt_Saldo holds the card's maximum balance, so a zero maximum leaves no room for any
        ' recharge.
        If CDec(Me.Txt_Saldo.Text) = 0 Then
            MensajeLocal("La GiftCard seleccionada no posee un saldo asignado", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        Dim Fecha As New Date
        Fecha = GetServerTimeOrDefault()

        ' A card with no expiry date is treated as expired.
        If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("FechaAnulacion")) = True Then
            MensajeLocal("La GiftCard seleccionada se encuentra vencida", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        ' Only dates are compared, and the test is strict: a card expiring on today's server date
        ' still passes, while one that expired yesterday fails.
        If CDate(DatosGiftCard.Tables(0).Rows(0).Item("FechaAnulacion")).Date < Fecha.Date Then
            MensajeLocal("La GiftCard seleccionada se encuentra vencida", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("Asignada")) = True Then
            MensajeLocal("La GiftCard no se encuentra asignada", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        If CBool(DatosGiftCard.Tables(0).Rows(0).Item("Asignada")) = False Then
            MensajeLocal("La GiftCard no se encuentra asignada", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        If IsDBNull(DatosGiftCard.Tables(0).Rows(0).Item("Estado")) = True Then
            MensajeLocal("GiftCard Inactiva", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        If CBool(DatosGiftCard.Tables(0).Rows(0).Item("Estado")) = False Then
            MensajeLocal("GiftCard Inactiva", Globales.TipoMensaje.Advertencia)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Resets every field to its empty or zero state and unlocks the code box so another card can
    ''' be entered. DataSet.Clear removes the rows but keeps the tables.
    ''' </summary>
    Private Sub LimpiarControles()
        Me.Txt_CodTarjeta.Text = ""
        Me.Txt_Cliente.Text = ""
        Me.Txt_Descripcion.Text = ""
        Me.Txt_Saldo.Text = FormatNumber(0, 2)
        Me.Txt_SaldoActual.Text = FormatNumber(0, 2)
        Me.Txt_MontoRecarga.Text = FormatNumber(0, 2)
        Me.Txt_CodTarjeta.Enabled = True
        DatosGiftCard.Clear()
    End Sub

    ''' <summary>
    ''' Function-key shortcuts reuse the buttons' Click handlers through PerformClick, so keyboard
    ''' and mouse follow the same path.
    ''' </summary>
    Private Sub Frm_RecargaGiftCard_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'OBTIENE EL TIPO DE TECLA PULSADA (FUNCIONES O ATAJOS)
        Select Case e.KeyCode
            Case Keys.F2 'GUARDAR
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3 'BUSQUEDA
                Me.Btn_BuscarTarjeta.PerformClick()
            Case Keys.F4 'CANCELAR
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape 'SALIR
                Me.Close()
        End Select
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Validation order matters: later checks call CDec on the amount, and the first check stops
    ''' blank text before any conversion.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_CodTarjeta.Text) = "" Then
            MensajeLocal("Debe ingresar el codigo de la tarjeta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Trim(Me.Txt_MontoRecarga.Text) = "" OrElse CDec(Me.Txt_MontoRecarga.Text) <= 0 Then
            MensajeLocal("El monto de la recarga debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Coming after the "> 0" check, this only rejects amounts from just above 0 up to
        ' 0.000001.
        If CDec(Me.Txt_MontoRecarga.Text) <= 0.000001 Then
            MensajeLocal("El monto de la recarga debe ser mayor a 0,000001", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' A single recharge may not be larger than the card's maximum balance.
        If CDec(Me.Txt_Saldo.Text) < CDec(Me.Txt_MontoRecarga.Text) Then
            MensajeLocal("El monto de la recarga es mayor al saldo maximo de la GiftCard", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The new total may not pass the maximum. Example: maximum 100, current 70, recharge 40
        ' gives 110 and is rejected; a recharge of 30 gives exactly 100 and is accepted.
        If CDec(Me.Txt_Saldo.Text) < (CDec(Me.Txt_SaldoActual.Text) + CDec(Me.Txt_MontoRecarga.Text)) Then
            MensajeLocal("El monto de la recarga sobrepasa el saldo maximo de la GiftCard", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The expiry date comes from DatosGiftCard, not from the form, so this needs the row
        ' loaded by BuscarGiftCard.
        Dim Resultado As String = Globales.Ws.UpdateRecargaGiftCard(Me.Txt_CodTarjeta.Text,
                                                                    Me.Txt_Cliente.Text,
                                                                    CDec(Me.Txt_MontoRecarga.Text),
                                                                    CDate(DatosGiftCard.Tables(0).Rows(0).Item("FechaAnulacion")).Date)

        ' "0" means success; any other returned string is shown to the user as the warning text.
        If Resultado = "0" Then
            MensajeLocal("GiftCard generada satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Opens the search form without blocking (Show, not ShowDialog), so this method returns at
    ''' once and reads no result itself.
    ''' </summary>
    Private Sub Btn_BuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New Frm_Busqueda

        With frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "CLIENTE_GIFTCARD"
            .Text = "Buscar cliente"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Fills only the client code, and only when the lookup returns at least one row; otherwise the
    ''' form is left as it was and no message is shown.
    ''' </summary>
    Sub BuscarCliente(ByVal CodCliente As String)
        Dim ds As DataSet
        ds = Globales.Ws.GetClienteSelectRif(CodCliente)

        If ds.Tables(0).Rows.Count > 0 Then
            Me.Txt_Cliente.Text = ds.Tables(0).Rows(0).Item("CodCliente")
        End If
    End Sub

    Private Sub Txt_Saldo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Saldo.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_SaldoActual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_SaldoActual.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Frm_RecargaGiftCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' ShowDialog blocks this form until the bulk-recharge window is closed.
    ''' </summary>
    Private Sub Btn_CargaMasiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CargaMasiva.Click
        Dim frm As New Frm_RecargaMasivaGiftCard

        With frm
            .StartPosition = FormStartPosition.CenterScreen
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Opens the search form with the "GIFTCARD_RECARGA" case; like the client search, it does not
    ''' block and this method reads no result.
    ''' </summary>
    Private Sub Btn_BuscarTarjeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarTarjeta.Click
        Dim frm As New Frm_Busqueda

        With frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "GIFTCARD_RECARGA"
            .Text = "Buscar giftcard"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    Private Sub Txt_MontoRecarga_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_MontoRecarga.KeyDown
        SoloNum(sender, e)
    End Sub

    ''' <summary>
    ''' KeyDown and KeyPress filtering both apply to the amount box: SoloNum on key codes and
    ''' DecimalPointComa on characters.
    ''' </summary>
    Private Sub Txt_MontoRecarga_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_MontoRecarga.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_CodTarjeta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_CodTarjeta.KeyDown
        ' Once the box holds any text, every key is marked handled; only Enter starts the lookup,
        ' and an empty box never triggers a search.
        If Me.Txt_CodTarjeta.TextLength > 0 Then
            e.Handled = True

            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                BuscarGiftCard(Me.Txt_CodTarjeta.Text)
            End If
        End If
    End Sub
End Class
