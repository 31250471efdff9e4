''' <summary>
''' Collects the details of a bank transfer payment and hands them to Frm_PagoProveedores. On load,
''' it fills the issuing-bank list with only the payment-method rows from
''' Frm_PagoProveedores.DatosFormaPago whose TipoFPago is a transfer, and fills the destination-bank
''' list from Ws.GetBancoAll. It also presets the ID prefix and digits from the supplier's Rif.
''' Accepting checks the fields in order, converts the bolívar amount with
''' Frm_PagoProveedores.Txt_TasaUsd, and calls AgregarPago. The form closes only when AgregarPago
''' does not return False. Validation messages appear in a panel that Timer1 hides after a delay.
''' </summary>
Public Class Frm_PagoTranferencia
    ''' <summary>
    ''' Compared without regard to case against each row's TipoFPago, and passed as the first
    ''' argument to AgregarPago.
    ''' </summary>
    Private ReadOnly MedioPago As String = "Transferencia"
    ''' <summary>
    ''' Holds only the transfer rows. Btn_Aceptar_Click searches it for the row that matches the
    ''' selected issuing bank.
    ''' </summary>
    Dim DtBancosEmisores As New DataTable
    Private Sub Frm_PagoTranferencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Clone copies the columns but no rows, so ImportRow can then add just the matching rows
        ' with the same schema.
        DtBancosEmisores = Frm_PagoProveedores.DatosFormaPago.Tables(0).Clone

        For Each dr As DataRow In Frm_PagoProveedores.DatosFormaPago.Tables(0).Rows
            ' Both sides are upper-cased, so "TRANSFERENCIA" and "transferencia" both match.
            If dr.Item("TipoFPago").ToString.ToUpper = MedioPago.ToUpper Then
                DtBancosEmisores.ImportRow(dr)
            End If
        Next

        Cbo_BancoEmisor.DataSource = DtBancosEmisores
        Cbo_BancoEmisor.DisplayMember = Trim(DtBancosEmisores.Columns("Descripcion").ColumnName)
        Cbo_BancoEmisor.ValueMember = Trim(DtBancosEmisores.Columns("CodFPago").ColumnName)
        ' Starts with no selection, so the user must pick a bank; Btn_Aceptar_Click rejects an
        ' index below zero.
        Cbo_BancoEmisor.SelectedIndex = -1

        Dim DtBancos As New DataSet
        DtBancos = Ws.GetBancoAll()

        Cbo_BancoDestinatario.DataSource = DtBancos.Tables(0)
        Cbo_BancoDestinatario.DisplayMember = Trim(DtBancos.Tables(0).Columns("NombreBanco").ColumnName)
        Cbo_BancoDestinatario.ValueMember = Trim(DtBancos.Tables(0).Columns("CodigoBanco").ColumnName)
        Cbo_BancoDestinatario.SelectedIndex = -1

        Dt_fecha.Value = Date.Today
        ' Every non-digit is removed, e.g. "J-12345678-9" becomes "123456789".
        Txt_cedula.Text = System.Text.RegularExpressions.Regex.Replace(Frm_PagoProveedores.InfoProveedor.Rif, "[^0-9]", "")
        ' The first character of Rif, such as "J", selects the prefix. Substring(0, 1) needs Rif
        ' to have at least one character.
        Cbo_Prefijo.SelectedItem = Frm_PagoProveedores.InfoProveedor.Rif.Substring(0, 1)


    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try

            ' Checks run top to bottom. The first one that fails shows its message and ends the
            ' handler.
            If Cbo_BancoEmisor.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un banco emisor", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Cbo_Prefijo.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un prefijo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_cedula.Text) Then
                MensajeLocal("Debe ingresar el número de cedula/rif", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_monto.Text) Then
                MensajeLocal("Debe indicar el monto", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' CDec throws on text that is not a number; the outer Catch then shows the message
            ' box.
            If CDec(Txt_monto.Text) <= 0 Then
                MensajeLocal("Debe indicar un monto valido", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_referencia.Text) Then
                MensajeLocal("Debe indicar la referencia", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Length is measured after trimming, so "12345" is rejected and "123456" is accepted.
            If Txt_referencia.Text.Trim.Length < 6 Then
                MensajeLocal("La referencia debe contener minimo 6 digitos.", Globales.TipoMensaje.Advertencia)
                Txt_referencia.Focus()
                Exit Sub
            End If

            If Cbo_BancoDestinatario.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un banco destinatario", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim CodBanco As String = Cbo_BancoEmisor.SelectedValue
            Try
                CodBanco = Cbo_BancoEmisor.SelectedValue
            Catch ex As Exception
            End Try

            ' Finds the transfer row whose CodFPago equals the selected value. FirstOrDefault
            ' gives Nothing when no row matches.
            Dim RowFpago = (From r In DtBancosEmisores
                            Where r.Field(Of String)("CodFPago") = CodBanco).FirstOrDefault


            Dim CodBancoDestino As String = Cbo_BancoDestinatario.SelectedValue
            Try
                CodBancoDestino = Cbo_BancoDestinatario.SelectedValue
            Catch ex As Exception
            End Try

            'MONTO EN DIVISA
            Dim MontoDiv As Decimal = 0
            ' Amount divided by the rate, e.g. 3650 / 36.5 = 100. A zero rate throws a
            ' DivideByZeroException, which the outer Catch reports.
            MontoDiv = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)

            'MONTO EN EQUIVALENTE
            Dim MontoEq As Decimal = 0
            MontoEq = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)

            ' The ID is sent as prefix, hyphen and digits, e.g. "J-123456789", in currency "Bs". A
            ' False result leaves the form open for correction.
            If Frm_PagoProveedores.AgregarPago(MedioPago, RowFpago, "Bs", CDec(Txt_monto.Text), MontoDiv, MontoEq, Txt_referencia.Text,
                                               Dt_fecha.Value, Cbo_Prefijo.Text & "-" & Txt_cedula.Text,
                                               "", "", "", CodBancoDestino, Cbo_BancoDestinatario.Text, 0, 0) = False Then Exit Sub


            Me.Close()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Frm_PagoTranferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape and F2 act as shortcuts that fire the Cancel and Accept buttons.
        Select Case e.KeyCode
            Case Keys.Escape
                Btn_Cancelar.PerformClick()


            Case Keys.F2
                Btn_Aceptar.PerformClick()

        End Select
    End Sub

    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        Call SoloNum(sender, e)

        ' Enter is marked handled and moves focus to the ID field.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_cedula.Focus()
        End If
    End Sub

    Private Sub Frm_TranferenciaSitef_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MyBase.Dispose()
    End Sub

    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        Call DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_cedula_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cedula.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Txt_referencia_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_referencia.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the message panel once the interval set by MensajeLocal has passed. Stopping the
        ' timer makes each message hide only once.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows red for 10 seconds and Exito shows green for 5 seconds. Any other Tipo
    ''' changes nothing. A new message restarts Timer1.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Informativo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()

        End Select

    End Sub

End Class
