' Maintains payment method records through a web service. A new record takes its code from
' GetNextFormasPagoNumber, an existing one is loaded by BuscarFormaPago, and Btn_Guardar_Click
' writes the form back through CreateUpdateCondicionPago. DatosFormaPago is the shared state that
' decides between insert and update: LimpiarControles replaces it with an empty search result,
' BuscarFormaPago fills it with the chosen record, and saving either edits its first HDR row or
' adds one. The payment type combo controls which fields are editable and which currency is
' stored. Lookups open a shared search window non-modally, and outcomes appear in a timed coloured
' banner through MensajeLocal.
Imports DevComponents.DotNetBar
Imports InterconectadosLib

Public Class Frm_FormasPago
    Private Resultado As String
    Private Datos As New DataSet
    Private DatosFormaPago As New DataSet
    ''' <summary>
    ''' Holds the last code returned by the web service. Correlativos copies it into Txt_codfpago so
    ''' a new record starts with that code.
    ''' </summary>
    Private Correlativo As String
    ''' <summary>
    ''' Backs Cbo_Moneda with display names in Valor and currency codes in Index, so SelectedValue
    ''' yields a code such as USD that is saved in the Moneda column.
    ''' </summary>
    Dim Dt_CboMoneada As New DataTable
    ''' <summary>
    ''' Has no control of its own on this form. It is written to the IdFPagoSAP column on save,
    ''' cleared by LimpiarControles and reloaded by BuscarFormaPago.
    ''' </summary>
    Public IdFPagoSAP As String
    ''' <summary>
    ''' Set by the payment type handler to Tarjeta for credit and debit cards and to Otro for every
    ''' other type; nothing in this form reads it back.
    ''' </summary>
    Public TipoPago As String
    ''' <summary>
    ''' Handled like IdFPagoSAP: saved to the TarjetaCredito column, cleared on reset and loaded on
    ''' search.
    ''' </summary>
    Public TarjetaCredito As String


    ''' <summary>
    ''' Returns the cursor to the description each time the form becomes active, for example after a
    ''' search window closes.
    ''' </summary>
    Private Sub Frm_FormasPago_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Txt_descripcion.Focus()

    End Sub

    ''' <summary>
    ''' Shortcuts go through PerformClick, so the same validation and handlers run as for a mouse
    ''' click.
    ''' </summary>
    Private Sub Frm_Usuarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                'Guardar
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Fetches and shows the next payment code. LimpiarControles calls it last, so after any reset
    ''' the code box already holds a fresh number.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Globales.Ws.GetNextFormasPagoNumber
        Txt_codfpago.Text = Correlativo
    End Sub

    ''' <summary>
    ''' One handler serves the four text boxes; FocoTexto gets 1 here on gaining focus and 2 in
    ''' DejarFoco on losing it.
    ''' </summary>
    Private Sub ObtenerFoco(sender As Object, e As EventArgs) _
        Handles Txt_descripcion.GotFocus, Txt_CodCtaSAP.GotFocus, Txt_ISLR.GotFocus, Txt_PorcDBancario.GotFocus
        FocoTexto(CType(sender, TextBox), 1)
    End Sub

    ''' <summary>
    ''' Both percentage boxes send their keys to SoloNum. The save still converts them with CDec, so
    ''' any non-numeric text that reaches the save ends in its Catch.
    ''' </summary>
    Private Sub Txt_PorcDBancario_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcDBancario.KeyDown
        SoloNum(sender, e)
    End Sub
    Private Sub Txt_ISLR_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_ISLR.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub DejarFoco(sender As Object, e As EventArgs) _
        Handles Txt_descripcion.LostFocus, Txt_CodCtaSAP.LostFocus, Txt_ISLR.LostFocus, Txt_PorcDBancario.LostFocus
        FocoTexto(CType(sender, TextBox), 2)
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so the user moves to the next field, and marks the key handled so it
    ''' goes no further. Txt_PorcDBancario is not in this list, so Enter there is not converted.
    ''' </summary>
    Private Sub CamposEnter(sender As Object, e As KeyPressEventArgs) _
        Handles Txt_descripcion.KeyPress, Txt_CodCtaSAP.KeyPress, Txt_ISLR.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub
    Private Sub Frm_Usuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For any ERP other than PROFIT, the form is fixed at 380 by 285 and the bank account and
        ' card lookups are hidden, so those values stay empty and are saved as empty strings.
        If ConfigPOS.TipoERP <> "PROFIT" Then
            Me.Size = New Size(380, 285)
            Me.MaximumSize = New Size(380, 285)
            Me.MinimumSize = New Size(380, 285)
            Label1.Visible = False
            btn_cuentaBancaria.Visible = False
            txt_cuentaBancaria.Visible = False

            Label5.Visible = False
            btn_tarjeta.Visible = False
            Txt_tarjeta.Visible = False
        End If

        ' LimpiarControles at the end of this method also ends by calling Correlativos, so the
        ' code shown after loading comes from that second call.
        Correlativos()

        ' Only the first table of the result is read, and each row's TipoFormaPago text becomes a
        ' combo item. The handlers and the save compare these texts literally, for example
        ' Efectivo OM.
        Dim Datos As DataSet = New DataSet
        Datos = Globales.Ws.GetTipoFormaPagoAll()
        For Each Renglon As DataRow In Datos.Tables(0).Rows
            Cbo_formapago.Items.Add(Renglon.Item("TipoFormaPago"))
        Next

        ' Reset removes any existing columns and rows, so adding the two columns cannot clash with
        ' columns of the same name.
        Dt_CboMoneada.Reset()
        Dt_CboMoneada.Columns.Add("Valor", GetType(String)) ' Create the Description Column
        Dt_CboMoneada.Columns.Add("Index", GetType(String)) ' Create the Value Column
        Dt_CboMoneada.Rows.Add("DOLARES", "USD")
        Dt_CboMoneada.Rows.Add("EUROS", "EUR")
        Dt_CboMoneada.Rows.Add("PESOS", "COP")


        Cbo_Moneda.DataSource = Dt_CboMoneada
        Cbo_Moneda.DisplayMember = Trim(Dt_CboMoneada.Columns("Valor").ColumnName)
        Cbo_Moneda.ValueMember = Trim(Dt_CboMoneada.Columns("Index").ColumnName)

        ' The reset also loads the empty DatosFormaPago the first save needs. Clearing
        ' Cbo_formapago runs its change handler, which disables the percentage and currency
        ' fields.
        LimpiarControles()
        Txt_descripcion.Focus()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            ' The checks run in this order and stop at the first empty field, which gets the
            ' focus. Non-card types already hold 0 in both percentage boxes from the type handler,
            ' so only card types need them typed.
            If Txt_descripcion.TextLength = 0 Then
                MensajeLocal("Debe ingresar una descripción", Globales.TipoMensaje.Advertencia)
                Txt_descripcion.Focus()
                Exit Sub
            End If

            If Cbo_formapago.Text = "" Then
                MensajeLocal("Debe ingresar una forma de pago", Globales.TipoMensaje.Advertencia)
                Cbo_formapago.Focus()
                Exit Sub
            End If

            If Txt_CodCtaSAP.TextLength = 0 Then
                MensajeLocal("Debe ingresar una cuenta SAP", Globales.TipoMensaje.Advertencia)
                Txt_CodCtaSAP.Focus()
                Exit Sub
            End If

            If Txt_ISLR.TextLength = 0 Then
                MensajeLocal("Debe ingresar el porcentaje ISLR", Globales.TipoMensaje.Advertencia)
                Txt_ISLR.Focus()
                Exit Sub
            End If
            If Txt_PorcDBancario.TextLength = 0 Then
                MensajeLocal("Debe ingresar el porcentaje del débito bancario", Globales.TipoMensaje.Advertencia)
                Txt_PorcDBancario.Focus()
                Exit Sub
            End If
            ' BS is stored for every type outside the four OM types. For those four, a currency is
            ' required and its code from Index is stored; for example, choosing DOLARES stores
            ' USD.
            Dim value As String = "BS"
            If (Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Tarjeta OM" Or Cbo_formapago.Text = "Pago Rapido OM" Or Cbo_formapago.Text = "Transferencia OM") Then
                If Cbo_Moneda.SelectedIndex = -1 Then
                    MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
                    Cbo_Moneda.Focus()
                    Exit Sub
                End If
                value = Cbo_Moneda.SelectedValue
            End If


            ' The HDR table has a row only after BuscarFormaPago loaded a record, so that path
            ' updates it in place. After LimpiarControles a new row is appended instead, so one
            ' service call covers both insert and update.
            If DatosFormaPago.Tables("HDR").Rows.Count > 0 Then
                DatosFormaPago.Tables("HDR").Rows(0).Item("CodFPago") = Txt_codfpago.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("Descripcion") = Txt_descripcion.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("TipoFPago") = Cbo_formapago.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("CuentaSAP") = Lbl_CuentaSap.Text
                ' CDec accepts only numeric text. A failed conversion jumps to Catch, which shows
                ' the message in both the banner and a dialog.
                DatosFormaPago.Tables("HDR").Rows(0).Item("PorcRetISLR") = CDec(Txt_ISLR.Text)
                DatosFormaPago.Tables("HDR").Rows(0).Item("PorcDebBanc") = CDec(Txt_PorcDBancario.Text)
                ' The flag is stored inverted: a checked box writes 0 and an unchecked box writes
                ' 1. BuscarFormaPago negates it again when loading.
                DatosFormaPago.Tables("HDR").Rows(0).Item("Activo") = If(Chk_activo.CheckState <> CheckState.Unchecked, 0, 1)
                DatosFormaPago.Tables("HDR").Rows(0).Item("CodCtaSAP") = Txt_CodCtaSAP.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("IdFPagoSAP") = IdFPagoSAP
                DatosFormaPago.Tables("HDR").Rows(0).Item("TarjetaCredito") = TarjetaCredito
                ' The bank account box feeds both CodigoBanco and CodigoCuentaBancaria, and the
                ' two ERP columns are sent as empty strings in both branches.
                DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoBanco") = txt_cuentaBancaria.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoTarjeta") = Txt_tarjeta.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoCuentaBancaria") = txt_cuentaBancaria.Text
                DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoCajaERP") = ""
                DatosFormaPago.Tables("HDR").Rows(0).Item("FormaPagoERP") = ""
                DatosFormaPago.Tables("HDR").Rows(0).Item("Moneda") = value
            Else
                Dim NuevaFila As DataRow = DatosFormaPago.Tables("HDR").NewRow
                NuevaFila("CodFPago") = Txt_codfpago.Text
                NuevaFila("Descripcion") = Txt_descripcion.Text
                NuevaFila("TipoFPago") = Cbo_formapago.Text
                NuevaFila("CuentaSAP") = Lbl_CuentaSap.Text
                NuevaFila("PorcRetISLR") = CDec(Txt_ISLR.Text)
                NuevaFila("PorcDebBanc") = CDec(Txt_PorcDBancario.Text)
                NuevaFila("Activo") = If(Chk_activo.CheckState <> CheckState.Unchecked, 0, 1)
                NuevaFila("CodCtaSAP") = Txt_CodCtaSAP.Text
                NuevaFila("IdFPagoSAP") = IdFPagoSAP
                NuevaFila("TarjetaCredito") = TarjetaCredito
                NuevaFila("CodigoBanco") = txt_cuentaBancaria.Text
                NuevaFila("CodigoTarjeta") = Txt_tarjeta.Text
                NuevaFila("CodigoCuentaBancaria") = txt_cuentaBancaria.Text
                NuevaFila("CodigoCajaERP") = ""
                NuevaFila("FormaPagoERP") = ""
                NuevaFila("Moneda") = value

                DatosFormaPago.Tables("HDR").Rows.Add(NuevaFila)
            End If

            ' The service returns the text "0" on success. Any other value shows the save error
            ' and leaves the form as it is, so the user can retry.
            Resultado = Globales.Ws.CreateUpdateCondicionPago(DatosFormaPago)

            If (Resultado = "0") Then
                ' After a successful save, an audit entry records the code, then the form is reset
                ' and a new code is fetched for the next record.
                CreateAuditoria(Usuario, Me.Text, "Guardó/Actualizó Forma de pago: " + Txt_codfpago.Text, Date.Now(), "Agregar/Actualizar", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()
                Correlativos()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back in new-record mode: DatosFormaPago becomes the result of an empty search
    ''' so the next save inserts, the code box is editable again, delete is disabled, and a new code
    ''' is fetched at the end.
    ''' </summary>
    Private Sub LimpiarControles()
        DatosFormaPago = Globales.Ws.GetFormaPagoSelect("")
        Txt_codfpago.Text = ""
        Txt_descripcion.Text = ""
        Txt_CodCtaSAP.Text = ""
        ' The integer 0 assigned to Text becomes "0", which passes the save's empty checks.
        Txt_ISLR.Text = 0
        Txt_PorcDBancario.Text = 0
        Lbl_CuentaSap.Text = ""
        IdFPagoSAP = ""
        TarjetaCredito = ""
        txt_cuentaBancaria.Text = ""
        Txt_tarjeta.Text = ""
        Label3.Text = ""
        lbl_tarjeta.Text = ""

        ' Setting the index to -1 runs Cbo_formapago's SelectedIndexChanged handler when the
        ' selection changes. That handler disables and zeroes the percentage boxes and disables
        ' the currency combo.
        Cbo_formapago.SelectedIndex = -1
        Cbo_Moneda.SelectedIndex = -1

        Chk_activo.Checked = False
        Txt_codfpago.ReadOnly = False
        Btn_Eliminar.Enabled = False
        Txt_descripcion.Focus()
        Correlativos()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        ' Button2 makes No the default, so pressing Enter cancels the delete.
        Dim Result = MessageBox.Show("Esta acción borrará la forma de pago seleccionada. ¿Desea continuar?",
        msg_soft,
        MessageBoxButtons.YesNo,
        MessageBoxIcon.Question,
        MessageBoxDefaultButton.Button2)

        If Result <> DialogResult.Yes Then
            Exit Sub
        End If

        ' Deletes by whatever code is in the box. The button is enabled only after
        ' BuscarFormaPago, which also makes that box read-only.
        Resultado = Globales.Ws.DeleteFormaPago(Txt_codfpago.Text)

        If Resultado = "0" Then
            CreateAuditoria(Usuario, Me.Text, "Elimino forma de pago: " + Txt_codfpago.Text, Date.Now(), "Eliminar/Anular", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
            Correlativos()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Loads one payment method by code into the form, turning each DBNull into empty text or no
    ''' selection. When no row comes back, only the focus changes and DatosFormaPago keeps the empty
    ''' result, so a later save inserts.
    ''' </summary>
    Sub BuscarFormaPago(CodFPago As String)
        DatosFormaPago = Globales.Ws.GetFormaPagoSelect(CodFPago)

        If DatosFormaPago.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("CodFPago")) Then
                Txt_codfpago.Text = ""
            Else
                Txt_codfpago.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("CodFPago")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("Descripcion")) Then
                Txt_descripcion.Text = ""
            Else
                Txt_descripcion.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("Descripcion")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("TipoFPago")) Then
                Cbo_formapago.Text = ""
            Else
                ' Assigning the type text selects the matching item and runs the type handler,
                ' which may zero the percentages or set the currency to USD. The percentages and
                ' currency are loaded after this line, so the stored values replace those
                ' defaults.
                Cbo_formapago.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("TipoFPago")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("CuentaSAP")) Then
                Lbl_CuentaSap.Text = ""
            Else
                Lbl_CuentaSap.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("CuentaSAP")
            End If


            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("PorcRetISLR")) Then
                ' An empty value here fails the save's required check until the user types a
                ' number.
                Txt_ISLR.Text = ""
            Else
                Txt_ISLR.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("PorcRetISLR")
            End If


            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("PorcDebBanc")) Then
                Txt_PorcDBancario.Text = ""
            Else
                Txt_PorcDBancario.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("PorcDebBanc")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("Activo")) Then
                Chk_activo.Checked = False
            Else
                ' The box shows the negation of the stored flag, matching the inverted value
                ' written on save.
                Chk_activo.Checked = Not DatosFormaPago.Tables("HDR").Rows(0).Item("Activo")
            End If


            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("CodCtaSAP")) Then
                Txt_CodCtaSAP.Text = ""
            Else
                Txt_CodCtaSAP.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("CodCtaSAP")
            End If


            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("IdFPagoSAP")) Then
                IdFPagoSAP = ""
            Else
                IdFPagoSAP = DatosFormaPago.Tables("HDR").Rows(0).Item("IdFPagoSAP")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("TarjetaCredito")) Then
                TarjetaCredito = ""
            Else
                TarjetaCredito = DatosFormaPago.Tables("HDR").Rows(0).Item("TarjetaCredito")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoTarjeta")) Then
                Txt_tarjeta.Text = ""
            Else
                Txt_tarjeta.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoTarjeta")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoCuentaBancaria")) Then
                txt_cuentaBancaria.Text = ""
            Else
                txt_cuentaBancaria.Text = DatosFormaPago.Tables("HDR").Rows(0).Item("CodigoCuentaBancaria")
            End If

            If IsDBNull(DatosFormaPago.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cbo_Moneda.SelectedIndex = -1
            Else
                ' BS is the value saved for non-OM types and has no entry in the combo, so it
                ' shows as no selection. Other codes are matched against the Index column; for
                ' example, EUR selects EUROS.
                If DatosFormaPago.Tables("HDR").Rows(0).Item("Moneda") = "BS" Then
                    Cbo_Moneda.SelectedIndex = -1
                Else
                    Cbo_Moneda.SelectedValue = DatosFormaPago.Tables("HDR").Rows(0).Item("Moneda")
                End If

            End If

            ' A read-only code and an enabled delete button mark edit mode until LimpiarControles
            ' reverses both.
            Txt_codfpago.ReadOnly = True
            Txt_descripcion.Focus()
            Btn_Eliminar.Enabled = True

        Else
            Txt_descripcion.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Opens the shared search window non-modally, with a Caso key that selects what it searches.
    ''' This form keeps running without waiting for a result.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim NewFrm As New Frm_Busqueda

        With NewFrm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARFORMAPAGO"
            .Text = "Buscar forma pago"
            .Lbl_Buscar.Text = "Id. forma pago/Descripción"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' The banner is shown once: the first tick hides it and stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The parameter named Mensaje hides the banner control of the same name, so the control is
    ''' reached through Me.Mensaje. Warnings show red for 10 seconds and successes green for 5; any
    ''' other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'success
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub

    Private Sub Btn_BusVenSap_Click(sender As Object, e As EventArgs)
        Dim NewFrm As New Frm_Busqueda

        With NewFrm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARVENDEDORSAP"
            .Text = "Buscar empleado de ventas SAP"
            .Lbl_Buscar.Text = "Id. vendedor/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub


    ''' <summary>
    ''' Opens the search window with case BUSCARCUENTAFORMAPAGO, non-modally like the other lookups.
    ''' </summary>
    Private Sub Btn_CtaSAP_Click(sender As Object, e As EventArgs) Handles Btn_CtaSAP.Click
        Dim NewFrm As New Frm_Busqueda

        With NewFrm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARCUENTAFORMAPAGO"
            .Text = "Buscar empleado de ventas SAP"
            .Lbl_Buscar.Text = "Id. vendedor/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Credit, debit and food cards keep the ISLR and bank debit percentages editable; every other
    ''' type disables them and forces 0. OM types default the currency to USD, where cash and quick
    ''' payment may change it and transfer and card OM are locked to it. Any other type clears and
    ''' disables the currency, so the save stores BS.
    ''' </summary>
    Private Sub Cbo_formapago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_formapago.SelectedIndexChanged

        If Cbo_formapago.Text = "Tarjeta crédito" Or Cbo_formapago.Text = "Tarjeta débito" Or Cbo_formapago.Text = "Tarjeta alimentación" Then
            Txt_ISLR.Enabled = True
            Txt_PorcDBancario.Enabled = True
        Else
            Txt_ISLR.Enabled = False
            Txt_PorcDBancario.Enabled = False
            Txt_ISLR.Text = 0
            Txt_PorcDBancario.Text = 0
        End If
        If Cbo_formapago.Text = "Tarjeta crédito" Or Cbo_formapago.Text = "Tarjeta débito" Then
            TipoPago = "Tarjeta"
        Else
            TipoPago = "Otro"
        End If

        If (Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Tarjeta OM" Or Cbo_formapago.Text = "Pago Rapido OM" Or Cbo_formapago.Text = "Transferencia OM") Then

            Cbo_Moneda.SelectedValue = "USD"
            If Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Pago Rapido OM" Then
                Cbo_Moneda.Enabled = True
            ElseIf Cbo_formapago.Text = "Transferencia OM" Or Cbo_formapago.Text = "Tarjeta OM" Then
                Cbo_Moneda.Enabled = False
            End If
        Else
            Cbo_Moneda.Enabled = False
            Cbo_Moneda.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' This lookup and the card lookup below are visible only when the ERP is PROFIT.
    ''' </summary>
    Private Sub btn_cuentaBancaria_Click(sender As Object, e As EventArgs) Handles btn_cuentaBancaria.Click
        Dim NewFrm As New Frm_Busqueda

        With NewFrm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARCUENTABANCARIA"
            .Text = "Buscar cuenta bancaria"
            .Lbl_Buscar.Text = "Codigo/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub
    Private Sub btn_tarjeta_Click(sender As Object, e As EventArgs) Handles btn_tarjeta.Click
        Dim NewFrm As New Frm_Busqueda

        With NewFrm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARTARJETA"
            .Text = "Buscar tarjeta"
            .Lbl_Buscar.Text = "Codigo/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Repeats the currency part of the index handler for selections the user commits; the
    ''' percentage and TipoPago logic exists only in SelectedIndexChanged.
    ''' </summary>
    Private Sub Cbo_formapago_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cbo_formapago.SelectionChangeCommitted
        If (Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Tarjeta OM" Or Cbo_formapago.Text = "Pago Rapido OM" Or Cbo_formapago.Text = "Transferencia OM") Then

            Cbo_Moneda.SelectedValue = "USD"
            If Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Pago Rapido OM" Then
                Cbo_Moneda.Enabled = True
            ElseIf Cbo_formapago.Text = "Transferencia OM" Or Cbo_formapago.Text = "Tarjeta OM" Then
                Cbo_Moneda.Enabled = False
            End If
        Else
            Cbo_Moneda.Enabled = False
            Cbo_Moneda.SelectedIndex = -1
        End If

    End Sub
End Class
