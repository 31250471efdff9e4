' Collects one mobile-payment entry and hands it to the supplier payment form through
' Frm_PagoProveedores.AgregarPago. On load it keeps only the parent's DatosFormaPago rows whose
' TipoFPago matches MedioPago. It fills recipient banks from Ws.GetBancoAll and pre-fills the ID
' and phone from InfoProveedor. Accept checks the fields in a fixed order and stops at the first
' failure, showing a timed banner through MensajeLocal. It then converts the amount with the
' parent's Txt_TasaUsd rate. The parent's DatosFormaPago, InfoProveedor and Txt_TasaUsd must be
' ready before this form loads.
Imports System.Text.RegularExpressions
Public Class Frm_PagoMovil
    Private ReadOnly MedioPago As String = "Pago móvil"
    Private DtBancosEmisores As New DataTable
    Private Sub Frm_PagoMovil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clone copies only the schema, so ImportRow can add the matching rows without altering
        ' the parent's table.
        DtBancosEmisores = Frm_PagoProveedores.DatosFormaPago.Tables(0).Clone
        For Each row As DataRow In Frm_PagoProveedores.DatosFormaPago.Tables(0).Rows
            ' Both sides are upper-cased, so "PAGO MÓVIL" matches but an unaccented "Pago movil"
            ' does not.
            If row.Item("TipoFPago").ToString.ToUpper = MedioPago.ToUpper Then
                DtBancosEmisores.ImportRow(row)
            End If
        Next
        Cbo_BancoEmisor.DataSource = DtBancosEmisores
        Cbo_BancoEmisor.DisplayMember = Trim(DtBancosEmisores.Columns("Descripcion").ColumnName)
        Cbo_BancoEmisor.ValueMember = Trim(DtBancosEmisores.Columns("CodFPago").ColumnName)
        ' Starting with no selection forces the user to pick a bank, and the accept handler
        ' rejects an index below zero.
        Cbo_BancoEmisor.SelectedIndex = -1

        Dim Ds As New DataSet
        Ds = Ws.GetBancoAll
        Cbo_BancoDestinatario.DataSource = Ds.Tables(0)
        Cbo_BancoDestinatario.DisplayMember = Trim(Ds.Tables(0).Columns("NombreBanco").ColumnName)
        Cbo_BancoDestinatario.ValueMember = Trim(Ds.Tables(0).Columns("CodigoBanco").ColumnName)
        Cbo_BancoDestinatario.SelectedIndex = -1


        Dt_fecha.Value = Date.Today
        ' Only the digits of the Rif are kept, so "V-12345678" becomes "12345678". The next line
        ' takes "V" as the prefix, and an empty Rif makes Substring throw.
        Txt_cedula.Text = Regex.Replace(Frm_PagoProveedores.InfoProveedor.Rif, "[^0-9]", "")
        Cbo_Prefijo.SelectedItem = Frm_PagoProveedores.InfoProveedor.Rif.Substring(0, 1)
        Txt_telefono.Text = Frm_PagoProveedores.InfoProveedor.Telefono

    End Sub


    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Btn_procesar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try

            ' The checks return at the first failure, so only one warning shows at a time.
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

            If String.IsNullOrWhiteSpace(Txt_telefono.Text) Then
                MensajeLocal("Debe indicar el telefono", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The number passes if IsValidPhoneNumber accepts it with either "3" or "7". Or
            ' evaluates both calls.
            If Not (IsValidPhoneNumber(Trim(Txt_telefono.Text), "3") Or IsValidPhoneNumber(Trim(Txt_telefono.Text), "7")) Then
                MensajeLocal("Formato de Telefono no valido", Globales.TipoMensaje.Advertencia)
                Txt_telefono.Focus()
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_monto.Text) Then
                MensajeLocal("Debe indicar el monto", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Non-numeric text makes CDec throw, and the outer Catch shows the error in a message
            ' box.
            If CDec(Txt_monto.Text) <= 0 Then
                MensajeLocal("Debe indicar un monto valido", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_referencia.Text) Then
                MensajeLocal("Debe indicar la referencia", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The trimmed reference must have at least six characters, so "12345" is rejected and
            ' "123456" passes.
            If Txt_referencia.Text.Trim.Length < 6 Then
                MensajeLocal("El número de transacción del pago móvil debe contener minimo 6 digitos.", Globales.TipoMensaje.Advertencia)
                Txt_referencia.Focus()
                Exit Sub
            End If

            If Cbo_BancoDestinatario.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un banco destinatario", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            Dim BancoEmisor As String
            BancoEmisor = CStr(Cbo_BancoEmisor.SelectedValue)
            Try
                BancoEmisor = CStr(Cbo_BancoEmisor.SelectedValue)
            Catch ex As Exception
            End Try

            Dim InfoBanco As DataRow
            ' FirstOrDefault yields Nothing when no row has this CodFPago, and that Nothing is
            ' passed on to AgregarPago unchanged.
            InfoBanco = DtBancosEmisores.AsEnumerable().Where(Function(r) r.Field(Of String)("CodFPago") = BancoEmisor).FirstOrDefault()

            Dim BancoDestinatario As String
            BancoDestinatario = CStr(Cbo_BancoDestinatario.SelectedValue)
            Try
                BancoDestinatario = CStr(Cbo_BancoDestinatario.SelectedValue)
            Catch ex As Exception
            End Try

            Dim MontoUsd, MontoCop As Decimal
            ' The amount in Bs is divided by the parent's USD rate, e.g. 3650 / 36.5 = 100.
            ' MontoCop on the next line uses the same rate, so both values are equal. A zero rate
            ' raises DivideByZeroException, which the outer Catch handles.
            MontoUsd = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
            MontoCop = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)

            ' The ID is sent as "prefix-digits", e.g. "V-12345678". When AgregarPago returns False
            ' the form stays open so the user can correct the entry.
            If Frm_PagoProveedores.AgregarPago(MedioPago, InfoBanco, "Bs", CDec(Txt_monto.Text), MontoUsd, MontoCop, Txt_referencia.Text, Dt_fecha.Value,
                                                $"{Cbo_Prefijo.Text}-{Txt_cedula.Text}", Txt_telefono.Text, "", "", BancoDestinatario, Cbo_BancoDestinatario.Text, 0D, 0D) = False Then

                Exit Sub
            End If
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

    End Sub 'Procesar

    ''' <summary>
    ''' Escape and F2 act as Cancel and Accept by clicking those buttons.
    ''' </summary>
    Private Sub Frm_PagoMovil_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
            Case Keys.F2
                Btn_Aceptar.PerformClick()
            Case Else
        End Select
    End Sub
    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown

        SoloNum(sender, e)
        ' Enter moves focus to the phone field, and Handled stops any further processing of the
        ' key.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_telefono.Focus()
        End If
    End Sub

    Private Sub Frm_PagoMovilSitef_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing while closing releases the form, so each payment opens a fresh instance.
        Me.Dispose()
    End Sub

    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_telefono.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Txt_cedula_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cedula.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Txt_referencia_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_referencia.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    ''' <summary>
    ''' Hides the banner once, then stops the timer so it does not fire again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    'Proceso Para los Mensajes
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds, each
        ' hidden later by Timer1_Tick. Any other Tipo value shows nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito 'EXITO 
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub 'ManejoMensajes
End Class 'Class
